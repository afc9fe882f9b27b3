''' <summary>Start, the File / Edit / Options menus and the editor.</summary>
Public Class CodeViewTests

    <Fact>
    Public Sub start_shows_the_template_with_the_caret_on_line_2()
        run(Sub()
                restart()
                ' The template is four lines, and the empty second line is where the caret is
                ' expected to start.
                Assert.Equal("::" & vbLf & vbLf & ";" & vbLf & "@", Forms.Form1.source.Text)
                Assert.Equal(2, koji_red())
                Assert.Equal(0, koji_stup())
            End Sub)
    End Sub

    <Fact>
    Public Sub a_file_named_on_the_command_line_opens_at_start()
        ' Each test file is written to disk before run, so the file already exists when the code
        ' under test reads it.
        Dim name As String = Path.Combine(windir, "start.rpl")
        File.WriteAllText(name, "ROT")
        run(Sub()
                ' Resetting in Finally means a failing assertion still leaves no file name behind
                ' for the restarts of later tests.
                command_line(name)
                Try
                    restart()
                    Assert.Equal("ROT", Forms.Form1.source.Text)
                    Assert.Equal("Code View - [ start.rpl ]", Forms.Form1.tab1.Text)
                Finally
                    command_line()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub open_turns_crlf_into_lf_and_names_the_tab()
        Dim name As String = Path.Combine(windir, "open.rpl")
        ' Every line break here is CRLF, and the editor is expected to hold only LF once the file
        ' is loaded.
        File.WriteAllText(name, "::" & vbCrLf & "  DUP" & vbCrLf & ";" & vbCrLf)
        run(Sub()
                load_from_file(name)
                Assert.Equal("::" & vbLf & "  DUP" & vbLf & ";" & vbLf, Forms.Form1.source.Text)
                Assert.Equal("Code View - [ open.rpl ]", Forms.Form1.tab1.Text)
                ' A file just opened counts as unchanged, so the next Open / New / Exit asks nothing.
                Assert.False(CBool(ask_to_save("OPEN :")))
            End Sub)
    End Sub

    <Fact>
    Public Sub save_writes_lf_endings_to_the_file_name_it_has()
        Dim name As String = Path.Combine(windir, "save.rpl")
        run(Sub()
                Forms.Form1.save.FileName = name
                ' The text is typed with CRLF endings, so the assertion below checks that saving
                ' turns them into LF.
                edit("::" & vbCrLf & "SWAP" & vbCrLf & ";", 0)
                Forms.Form1.savefile.PerformClick()
                Assert.Equal("::" & vbLf & "SWAP" & vbLf & ";", File.ReadAllText(name))
                ' Saved text counts as unchanged, so leaving asks nothing.
                Assert.False(CBool(ask_to_save("EXIT :")))
            End Sub)
    End Sub

    <Fact>
    Public Sub new_asks_then_starts_again_from_the_template_with_no_file_name()
        Dim name As String = Path.Combine(windir, "old.rpl")
        File.WriteAllText(name, "DUP")
        run(Sub()
                load_from_file(name)
                ' The answer is set up before the click because the question it answers opens
                ' while PerformClick is still running.
                answer_dialog()
                Forms.Form1.newfile.PerformClick()
                Assert.Equal("::" & vbLf & vbLf & ";" & vbLf & "@", Forms.Form1.source.Text)
                ' Offset 3 is just past "::" and its LF, which is the start of the empty second
                ' line.
                Assert.Equal(3, Forms.Form1.source.SelectionStart)
                Assert.Equal("Code View", Forms.Form1.tab1.Text)
                ' Save and the question at Exit go to Save As, not over the file opened before.
                Assert.Equal("", Forms.Form1.save.FileName)
                Assert.Equal("", Forms.Form1.open.FileName)
            End Sub)
    End Sub

    <Fact>
    Public Sub cancelling_the_save_dialog_at_exit_keeps_the_window_and_the_text()
        run(Sub()
                ' With no open file name and text changed away from what edit set, closing must
                ' ask to save and then go to Save As.
                Forms.Form1.open.FileName = ""
                edit("", 0)
                Forms.Form1.source.Text = "SWAP"
                ' Yes to "Save changes ?", then Cancel in the Save dialog.
                answer_dialog(cancel_next:=True)
                Forms.Form1.Close()
                ' DoEvents lets the close request and the FormClosing handler run before the
                ' window is checked.
                Application.DoEvents()
                ' The window still showing means FormClosing set Cancel after the Save dialog was
                ' cancelled.
                Assert.True(Forms.Form1.Visible)
                Assert.Equal("SWAP", Forms.Form1.source.Text)
                back = Forms.Form1.source.Text
            End Sub)
    End Sub

    <Fact>
    Public Sub save_without_a_name_asks_for_one()
        Dim name As String = Path.Combine(windir, "saveas.rpl")
        run(Sub()
                ' An empty save name makes Save show the dialog, and answer_dialog supplies the
                ' path. The tab title then shows only the file name.
                Forms.Form1.save.FileName = ""
                edit("ROT", 0)
                answer_dialog(name)
                Forms.Form1.savefile.PerformClick()
                Assert.Equal("ROT", File.ReadAllText(name))
                Assert.Equal("Code View - [ saveas.rpl ]", Forms.Form1.tab1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub a_dropped_source_file_opens_and_dropped_text_goes_in_at_the_caret()
        Dim name As String = Path.Combine(windir, "drop.rpl")
        File.WriteAllText(name, "DROP" & vbLf)
        run(Sub()
                edit("::" & vbLf & ";", 2)
                Dim f1 = Forms.Form1
                ' A file drop replaces the whole text with the file's contents, so the "::", LF,
                ' ";" that edit set is gone.
                raise(f1, "source_DragDrop", f1.source, New DragEventArgs(New DataObject(DataFormats.FileDrop, {name}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
                Assert.Equal("DROP" & vbLf, f1.source.Text)
                ' Offset 5 is just past "DROP" and its LF, so the dropped text "2" goes in at the
                ' end.
                f1.source.SelectionStart = 5
                raise(f1, "source_DragDrop", f1.source, New DragEventArgs(New DataObject(DataFormats.Text, "2"), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
                Assert.Equal("DROP" & vbLf & "2", f1.source.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub find_steps_to_each_match_and_replace_changes_the_found_one()
        run(Sub()
                ' "DUP" starts at offsets 0, 9, 13 and 17. The first search selects 0 and the
                ' second skips SWAP to select 9.
                edit("DUP SWAP DUP DUP DUP", 0)
                Forms.Form1.lookfor.Text = "DUP"
                Forms.Form1.search.PerformClick()
                Assert.Equal(0, Forms.Form1.source.SelectionStart)
                Forms.Form1.search.PerformClick()
                Assert.Equal(9, Forms.Form1.source.SelectionStart)
                Assert.Equal(3, Forms.Form1.source.SelectionLength)
                Forms.Form1.replacetext.Text = "DROP"
                Forms.Form1.replace.PerformClick()
                Assert.Equal("DUP SWAP DROP DUP DUP", Forms.Form1.source.Text)
                ' After a replace, F3 then F4 replaces the match that F3 selected.
                Forms.Form1.search.PerformClick()
                Forms.Form1.replace.PerformClick()
                Assert.Equal("DUP SWAP DROP DROP DUP", Forms.Form1.source.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub an_empty_search_term_is_not_found()
        run(Sub()
                edit("DUP", 0)
                Forms.Form1.lookfor.Text = ""
                ' Each click shows one message, so an answer is set up before each of the two
                ' clicks. The text must come out unchanged.
                answer_dialog()
                Forms.Form1.search.PerformClick()
                answer_dialog()
                Forms.Form1.replace.PerformClick()
                Assert.Equal("DUP", Forms.Form1.source.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub reverse_turns_the_selected_text_around()
        run(Sub()
                ' The caret at offset 3 plus a selection length of 4 covers exactly "0123".
                edit("ab 0123 cd", 3)
                Forms.Form1.source.SelectionLength = 4
                Forms.Form1.creverse.PerformClick()
                Assert.Equal("ab 3210 cd", Forms.Form1.source.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub tab_puts_two_spaces_and_enter_keeps_the_indent_of_the_line_above()
        run(Sub()
                Dim f1 = Forms.Form1
                ' Offset 11 is the end of the text, the start of the empty third line. Raising
                ' KeyPress does not type the key itself, so only the indent of "    DUP" is added.
                edit("::" & vbLf & "    DUP" & vbLf, 11)
                raise(f1, "source_KeyPress", f1.source, New KeyPressEventArgs(ChrW(13)))
                Assert.Equal("::" & vbLf & "    DUP" & vbLf & "    ", f1.source.Text)
                ' Tab adds two spaces to the four copied from the line above, giving six.
                raise(f1, "source_KeyDown", f1.source, New KeyEventArgs(Keys.Tab))
                Assert.Equal("::" & vbLf & "    DUP" & vbLf & "      ", f1.source.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub without_auto_ident_enter_adds_no_indent()
        run(Sub()
                Dim f1 = Forms.Form1
                ' The first click turns auto indent off and the click in Finally turns it back on
                ' for later tests.
                f1.autoident.PerformClick()
                Try
                    edit("  DUP" & vbLf, 6)
                    raise(f1, "source_KeyPress", f1.source, New KeyPressEventArgs(ChrW(13)))
                    Assert.Equal("  DUP" & vbLf, f1.source.Text)
                    Assert.False(f1.idnt.Enabled)
                Finally
                    f1.autoident.PerformClick()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub status_bar_follows_the_caret_and_scroll_lock_turns_auto_complete_off()
        run(Sub()
                Dim f1 = Forms.Form1
                ' Offset 6 is three characters into the second line ("::" plus LF take offsets 0
                ' to 2), so the row shows 2 and the column 3.
                edit("::" & vbLf & "  DUP" & vbLf & ";", 6)
                Assert.Equal("2", f1.rval.Text)
                Assert.Equal("3", f1.cval.Text)
                ' Scroll Lock toggles auto complete: the first press unchecks it and disables
                ' recg, and the second enables recg again.
                raise(f1, "source_KeyDown", f1.source, New KeyEventArgs(Keys.Scroll))
                Assert.Equal(CheckState.Unchecked, f1.autocomplete.CheckState)
                Assert.False(f1.recg.Enabled)
                raise(f1, "source_KeyDown", f1.source, New KeyEventArgs(Keys.Scroll))
                Assert.True(f1.recg.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub closing_saves_the_options_that_the_next_start_reads_back()
        run(Sub()
                ' Both options are changed before restart, which closes the window and saves them,
                ' then reads them back from the ini file.
                Forms.Form1.showdiag.PerformClick()
                gtype = 3
                restart()
                Dim ini As String() = File.ReadAllLines(Path.Combine(windir, "T9002.ini"))
                ' ini(6) and ini(8) are the seventh and ninth lines of the file, holding showdiag
                ' unchecked as "0" and gtype as "3".
                Assert.Equal("0", ini(6))
                Assert.Equal("3", ini(8))
                Assert.Equal(CheckState.Unchecked, Forms.Form1.showdiag.CheckState)
                Assert.Equal(CheckState.Checked, Forms.Form1.grob.CheckState)
                ' These two lines put back the values that other tests expect.
                Forms.Form1.showdiag.PerformClick()
                gtype = 1
            End Sub)
    End Sub
End Class
