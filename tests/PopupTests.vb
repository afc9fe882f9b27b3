''' <summary>Auto Complete and the reference tip.</summary>
Public Class PopupTests

    ''' <summary>Types a word in the editor, as a user would, so that the popup opens for it.</summary>
    Private Sub type_word()
        ' The caret goes at 5, right after DU: two colons, one line feed and two letters make 5
        ' characters.
        edit("::" & vbLf & "DU" & vbLf & ";", 5)
        Forms.Form1.tab.SelectTab(0)
        Forms.Form1.Activate()
        Forms.Form1.source.Focus()
        ' The window manager, where there is one, hands the focus over in its own time.
        For wait = 1 To 20
            Application.DoEvents()
            If Forms.Form1.source.Focused Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The caret is put back right after DU once the editor has the focus.
        Forms.Form1.source.SelectionStart = 5
    End Sub

    Private Sub key(ByVal k As Keys)
        ' Keys go straight to Form2's mmx_KeyDown handler through raise, which also pumps messages
        ' so the effect shows before the next assert.
        raise(Forms.Form2, "mmx_KeyDown", Forms.Form2.mmx, New KeyEventArgs(k))
    End Sub

    <Fact>
    Public Sub the_chosen_entry_replaces_the_word_in_the_editor()
        run(Sub()
                type_word()
                Assert.True(Forms.Form2.Visible)
                Assert.Equal("DU", Forms.Form2.mmx.Text)
                ' Two entries start with DU; Down then Enter picks the one that replaces the typed
                ' DU with DUPDUP and closes both popups.
                Assert.Equal(2, Forms.Form2.names.Items.Count)
                key(Keys.Down)
                key(Keys.Enter)
                Assert.Equal("::" & vbLf & "DUPDUP" & vbLf & ";", Forms.Form1.source.Text)
                Assert.False(Forms.Form2.Visible)
                Assert.False(Forms.Form4.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub a_word_with_no_entry_or_ended_by_space_stays_as_typed()
        run(Sub()
                type_word()
                ' Setting the text directly filters the list; DUX matches nothing, so Enter leaves
                ' the word as typed.
                Forms.Form2.mmx.Text = "DUX"
                Assert.Equal(0, Forms.Form2.names.Items.Count)
                key(Keys.Enter)
                Assert.Equal("::" & vbLf & "DUX" & vbLf & ";", Forms.Form1.source.Text)
                type_word()
                Forms.Form2.mmx.Text = "dup"
                ' The lowercase dup followed by Space stays as typed with the space added, rather
                ' than being replaced by an entry.
                key(Keys.Space)
                Assert.Equal("::" & vbLf & "dup " & vbLf & ";", Forms.Form1.source.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub the_reference_tip_shows_the_highlighted_entry_only_while_checked()
        run(Sub()
                type_word()
                Assert.True(Forms.Form4.Visible)
                ' The tip starts with the entry's name and number, and its stack diagram follows
                ' on the next line.
                Assert.StartsWith("DUP   03188" & vbLf & "( ob --> ob ob )", Forms.Form4.tip.Text)
                ' With showdiag toggled, moving the highlight hides the tip; the Finally toggles
                ' it back and Escape closes the popup, so later tests start from the same state.
                Forms.Form1.showdiag.PerformClick()
                Try
                    key(Keys.Down)
                    Assert.False(Forms.Form4.Visible)
                Finally
                    Forms.Form1.showdiag.PerformClick()
                    key(Keys.Escape)
                End Try
            End Sub)
    End Sub
End Class
