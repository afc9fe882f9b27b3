''' <summary>The Form Designer.</summary>
Public Class DesignerTests

    ''' <summary>Clicks an element on the screen, as a user would.</summary>
    Private Sub click(ByVal element As Label)
        ' The handler is called directly with a left button at 0, 0, as a single click on the
        ' element would be.
        labels_MouseDown(element, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Types in a property box: the key goes up once the text is in.</summary>
    Private Sub type(ByVal box As TextBox, ByVal handler As String, ByVal text As String)
        ' The text is set before the handler is raised, so the handler sees the new value.
        box.Text = text
        raise(Forms.Form1, handler, box, New KeyEventArgs(Keys.A))
    End Sub

    ''' <summary>The Form Designer tab, with an empty form.</summary>
    Private Function designer() As Form1
        Forms.Form1.tab.SelectTab(2)
        ' cform clears the designer, so each test starts with no elements.
        Forms.Form1.cform.PerformClick()
        Return Forms.Form1
    End Function

    <Fact>
    Public Sub add_item_puts_each_kind_of_element_on_the_screen()
        run(Sub()
                Dim f1 = designer()
                For Each item In {f1.item1, f1.item2, f1.item3, f1.item4, f1.item5, f1.item6}
                    item.PerformClick()
                Next
                ' After six adds there are six labels, while total_elements counts seven, one more
                ' than the labels.
                Assert.Equal(6, labels.Count)
                Assert.Equal(7, total_elements)
                Assert.True(f1.screen.Controls.Contains(labels(6)))
                ' Each element kind is recorded as a different number in column 1 of
                ' elements_data.
                Assert.Equal({0, 1, 23, 32, 12, 2}, Enumerable.Range(1, 6).Select(Function(i) CInt(elements_data(i, 1))).ToArray())
                ' Each element's text has room for its line inside the border.
                For Each element As Label In labels
                    Assert.InRange(element.Font.Height, 1, element.ClientSize.Height)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub a_selected_element_drags_on_whole_pixels_arrows_move_it_and_delete_removes_it()
        run(Sub()
                Dim f1 = designer()
                f1.item1.PerformClick()
                f1.item2.PerformClick()
                Dim field As Label = labels(2)
                click(field)
                Assert.Equal(2, selected_idx)
                Assert.True(f1.prop2.Visible)
                ' Dragging places the field at 30, a multiple of 3, and the X box shows that
                ' position divided by 3, which is 10.
                labels_MouseMove(field, New MouseEventArgs(MouseButtons.Left, 0, 31, 40, 0))
                Assert.Equal(30, field.Left)
                Assert.Equal("10", f1.posx2.Text)
                raise(f1, "Form1_KeyDown", f1, New KeyEventArgs(Keys.Right))
                ' One Right arrow moves the field by 3 pixels, from 30 to 33, and the X box goes
                ' from 10 to 11.
                Assert.Equal(33, field.Left)
                ' The boxes follow the arrow keys, so typing in the panel keeps the new place.
                Assert.Equal("11", f1.posx2.Text)
                type(f1.help2, "prop2_Changed", "Hi")
                Assert.Equal(33, field.Left)
                ' The code gives positions in the same thirds: X 11 and Top divided by 3.
                Assert.Contains("'DROPFALSE  11 " & field.Top \ 3 & " ", compile_form())
                ' Delete asks first, so the answer is set up before the key is raised.
                answer_dialog()
                raise(f1, "Form1_KeyDown", f1, New KeyEventArgs(Keys.Delete))
                Assert.Equal(-1, selected_idx)
                Assert.Equal(1, labels.Count)
                Assert.False(f1.screen.Controls.Contains(field))
                ' Slot 1 of elements_data still holds the kind 0 Label, which stays after the
                ' field is removed.
                Assert.Equal(0, elements_data(1, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub typed_properties_reach_the_element_and_the_code()
        run(Sub()
                Dim f1 = designer()
                f1.item1.PerformClick()
                f1.item5.PerformClick()
                click(labels(1))
                type(f1.text1, "prop1_Changed", "Name:")
                type(f1.posx1, "prop1_Changed", "20")
                Assert.Equal("Name:", labels(1).Text)
                ' An X of 20 typed in the box places the Label at 60 pixels, three to each unit.
                Assert.Equal(60, labels(1).Left)
                click(labels(2))
                type(f1.help4, "prop4_Changed", "Pick one")
                f1.handler.Text = "'DROPTRUE "
                Assert.Equal("Pick one", f1.help.Text)
                Dim code As String = compile_form()
                ' The Label's code gives its text followed by X 20 and Y 8.
                Assert.Contains("""Name:"" 20 8", code)
                Assert.Contains("'DROPTRUE  0 8 ", code)
                Assert.Contains("""Pick one""", code)
                ' Clicking the empty screen goes back to the form's own properties and handler.
                raise(f1, "screen_Click", f1.screen, EventArgs.Empty)
                Assert.Equal(-1, selected_idx)
                Assert.True(f1.prop0.Visible)
                Assert.Equal("Form Handler", f1.prop5.Text)
                f1.handler.Text = "'DROPFALSE "
                Assert.Equal("'DROPFALSE ", formhandler)
            End Sub)
    End Sub

    <Fact>
    Public Sub to_code_writes_the_list_style_form_at_the_caret()
        run(Sub()
                Dim f1 = designer()
                f1.item1.PerformClick()
                f1.item2.PerformClick()
                f1.titleinput.Text = "Input"
                f1.doinputform.Checked = True
                edit("::" & vbLf & vbLf & ";", 3)
                f1.formtocode.PerformClick()
                ' The list-style form puts one line per element, then the counts and form handler
                ' with the quoted title, then DoInputForm.
                Assert.Equal("::" & vbLf &
                             """Label"" 0 8 " & vbLf &
                             "'DROPFALSE  0 8 " & labels(2).Width \ 3 & " " & labels(2).Height \ 3 & " 1 MINUSONE BINT4 """" MINUSONE MINUSONE """" ""Data Field""" & vbLf &
                             "1 1 'DROPFALSE  ""Input"" " & vbLf &
                             "DoInputForm " & vbLf & ";", f1.source.Text)
                Assert.Equal(0, f1.tab.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub inform_style_counts_the_elements_and_quotes_the_title()
        run(Sub()
                Dim f1 = designer()
                f1.item4.PerformClick()
                f1.titleinput.Text = "Flags"
                f1.inform.Checked = True
                ' The inform style wraps the one element in braces and puts the element count 1
                ' first and the quoted title last.
                Assert.Equal("{ 1 { { 4 GROB 0001C 9000060000F3F3F2722383D302F3 0 8 " & labels(1).Width \ 3 & " " & labels(1).Height \ 3 & " """" FALSE } } ""Flags"" } ", compile_form())
            End Sub)
    End Sub

    <Fact>
    Public Sub clear_leaves_nothing_picked_and_no_value_of_the_cleared_elements()
        run(Sub()
                Dim f1 = designer()
                f1.item2.PerformClick()
                click(labels(1))
                type(f1.help2, "prop2_Changed", "Old help")
                f1.cform.PerformClick()
                Assert.Equal(-1, selected_idx)
                Assert.True(f1.prop0.Visible)
                ' An arrow key with nothing selected must change nothing.
                raise(f1, "Form1_KeyDown", f1, New KeyEventArgs(Keys.Right))
                ' A field added after Clear starts with no help of its own.
                f1.item2.PerformClick()
                click(labels(1))
                Assert.Equal("", f1.help2.Text)
                Assert.Equal("Help display area", f1.help.Text)
                Assert.DoesNotContain("Old help", compile_form())
            End Sub)
    End Sub

    <Fact>
    Public Sub a_saved_form_opens_again_as_it_was_and_clear_empties_it()
        Dim name As String = Path.Combine(windir, "form.frm")
        run(Sub()
                Dim f1 = designer()
                f1.item2.PerformClick()
                f1.item5.PerformClick()
                f1.item1.PerformClick()
                Dim size As Drawing.Size = labels(3).Size
                click(labels(1))
                ' Width 40 and height 10 in thirds make a 120 x 30 pixel element once the form is
                ' loaded again.
                type(f1.width2, "prop2_Changed", "40")
                type(f1.height2, "prop2_Changed", "10")
                f1.ticks2.Checked = True
                raise(f1, "prop2_Changed", f1.ticks2, EventArgs.Empty)
                click(labels(2))
                ' Each line of the choose box becomes one pair in the code's list.
                type(f1.choose4, "prop4_Changed", """Red"",1" & vbLf & """Blue"",2")
                f1.titleinput.Text = "Saved"
                f1.layout2.Checked = True
                f1.inform.Checked = True
                Dim code As String = compile_form()
                Assert.Contains(" 40 10 TRUE ", code)
                Assert.Contains("{ { ""Red"" 1 } { ""Blue"" 2 } }", code)
                answer_dialog(name)
                f1.sform.PerformClick()
                ' Clear after saving resets the title to "title" and the layout to layout1, so the
                ' load below has to bring them back.
                f1.cform.PerformClick()
                Assert.Equal(0, labels.Count)
                Assert.Equal("title", f1.title.Text)
                Assert.True(f1.layout1.Checked)
                answer_dialog(name)
                f1.lform.PerformClick()
                Assert.Equal("Saved", f1.title.Text)
                Assert.True(f1.layout2.Checked)
                Assert.Equal(New Drawing.Size(120, 30), labels(1).Size)
                ' A Label that was never resized still shows its whole text.
                Assert.Equal(size, labels(3).Size)
                ' After loading, the compiled code matches what it was before saving.
                Assert.Equal(code, compile_form())
            End Sub)
    End Sub
End Class
