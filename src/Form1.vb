Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Showing and then hiding creates the popup windows up front, so later code can position
        ' and fill them before their first real display.
        Form2.Show() : Form2.Hide()
        Form4.Show() : Form4.Hide()
        load_options()
        '-- keyboad ----------------------------------------------
        source.AllowDrop = True
        ' Scroll Lock being on at startup starts the program with autocomplete off.
        If My.Computer.Keyboard.ScrollLock Then
            autocomplete.CheckState = CheckState.Unchecked
            recg.Enabled = False
        End If
        '-- command line read ------------------------------------
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Only the last four characters are compared, so a five-character extension such as
            ' ".JPEG" falls through to load_from_file.
            Select Case UCase(Strings.Right(My.Application.CommandLineArgs(0), 4))
                Case ".GIF", ".JPG", ".BMP", ".WMF", ".PNG", ".DIB", ".EMF", ".ICO", ".CUR"
                    load_image(My.Application.CommandLineArgs(0))
                Case Else
                    load_from_file(My.Application.CommandLineArgs(0))
            End Select
        End If
    End Sub

    Private Sub autocomplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autocomplete.Click
        update_status()
    End Sub

    Private Sub autoident_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoident.Click
        update_status()
    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        tab.Height = Me.Height - tab.Top * 2 - mmenu.Height
        ' The factor 2.5 leaves a right margin wider than the left one.
        tab.Width = Me.Width - tab.Left * 2.5
        source.Height = tab1.Height - source.Top - 2
        source.Width = tab1.Width
        formstat.Width = tab3.Width - formstat.Left
    End Sub

    Private Sub source_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles source.DragDrop
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            ' Extract the data from the DataObject-Container into a string list
            Dim fileList() As String
            fileList = e.Data.GetData("FileDrop", False)
            Select Case UCase(Strings.Right(fileList(0), 4))
                Case ".GIF", ".JPG", ".BMP", ".WMF", ".PNG", ".DIB", ".EMF", ".ICO", ".CUR"
                    ' Image drops are handed to the image tab's handler, which also takes only the
                    ' first file.
                    tab2_DragDrop(sender, e)
                Case Else
                    ' The file is loaded only when ask_to_save returns False. Only the first
                    ' dropped file is used.
                    If Not ask_to_save("OPEN :") Then load_from_file(fileList(0))
            End Select
        End If
        ' Text drops are inserted at the caret, replacing any selection.
        If (e.Data.GetDataPresent(DataFormats.Text)) Then
            source.SelectedText = e.Data.GetData(DataFormats.Text)
        End If
    End Sub

    Private Sub source_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles source.DragEnter
        If ((e.Data.GetDataPresent(DataFormats.FileDrop)) Or (e.Data.GetDataPresent(DataFormats.Text))) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub source_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles source.GotFocus
        Form2.Hide() : Form4.Hide()
    End Sub

    ''' <summary>
    ''' The same handlers serve source and handler. sender is late bound and must support Find,
    ''' SelectedText and the selection properties.
    ''' </summary>
    Private Sub source_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles source.KeyDown, handler.KeyDown
        Select Case e.KeyCode
            Case Keys.Tab
                ' Tab inserts two spaces, and suppressing the key press keeps a tab character out
                ' of the text.
                sender.SelectedText = "  "
                e.SuppressKeyPress = True
            Case Keys.F3
                ' The search starts at the end of the current selection, so repeated F3 presses
                ' move forward. If nothing is found, Find returns -1.
                sender.Find(lookfor.Text, sender.SelectionStart + sender.SelectionLength, RichTextBoxFinds.None)
            Case Keys.F4
                ' The replace happens only on a hit, because Find has just selected the match.
                If (sender.Find(lookfor.Text, sender.SelectionStart + sender.SelectionLength, RichTextBoxFinds.None) > -1) Then
                    sender.SelectedText = replacetext.Text
                End If
            Case Keys.Scroll
                ' Xor 1 flips CheckState between Unchecked (0) and Checked (1). This mirrors the
                ' Scroll Lock check made at load.
                autocomplete.CheckState = autocomplete.CheckState Xor 1
                update_status()
        End Select
    End Sub

    Private Sub source_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles source.KeyPress, handler.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.Enter
                If autoident.CheckState = CheckState.Checked Then
                    ' Under Mono the new line is in the text only after KeyPress, so the indent is
                    ' added once the key has been handled.
                    BeginInvoke(Sub()
                        Dim current_line, char_ptr, this_line, blank, trimmed
                        ' The line above the caret is the one whose leading spaces are copied onto the
                        ' new line.
                        current_line = sender.GetLineFromCharIndex(sender.SelectionStart) - 1
                        If current_line < sender.Lines.Length Then
                            this_line = sender.Lines(current_line)
                            trimmed = LTrim(this_line)
                            ' Leading spaces are counted as the length difference, e.g. "   ld" (5)
                            ' minus "ld" (2) gives 3. LTrim strips spaces only, so tabs are not
                            ' counted.
                            char_ptr = Len(this_line) - Len(trimmed)
                            blank = ""
                            Do While char_ptr > 0
                                blank = blank & " "
                                char_ptr = char_ptr - 1
                            Loop
                            sender.SelectedText = blank
                        End If
                    End Sub)
                End If
        End Select
    End Sub

    Sub sourcebox_switch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles source.Click, handler.Click
        ' The last clicked editor becomes sourcebox, and reverse_Click acts on it.
        sourcebox = sender
        rval.Text = koji_red()
        cval.Text = koji_stup()
    End Sub

    Private Sub source_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles source.SelectionChanged, handler.SelectionChanged
        If autocomplete.CheckState = CheckState.Checked Then
            Dim sword As String = source_word(sender)
            ' The comparison is true for any non-empty word.
            If sword > "" Then
                ' The popup is placed at the caret's screen position.
                pos = sender.GetPositionFromCharIndex(sender.SelectionStart)
                Form2.Left = sender.PointToScreen(pos).X
                Form2.Top = sender.PointToScreen(pos).Y
                Form2.mmx.Text = sword
                ' Focus moves into the popup with the caret after the word, so typing continues
                ' there.
                Form2.mmx.Focus()
                Form2.mmx.SelectionStart = Form2.mmx.Text.Length
                Form2.mmx.SelectionLength = 0
                Form2.Show()
            Else
                ' With no word, focus returns to the editor that raised the event.
                Form2.Hide() : Form4.Hide() : sender.Focus()
            End If
        End If
        rval.Text = koji_red()
        cval.Text = koji_stup()
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Form1_Resize(sender, e)
        ' In the default "::" LF LF ";" LF "@" text, index 3 is the second LF, which puts the
        ' caret on the empty line between "::" and ";".
        source.SelectionStart = 3 : source.SelectionLength = 0 : source.Focus()
        ' back is reset whenever source.Text is replaced as a whole.
        back = source.Text
    End Sub

    Private Sub newfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newfile.Click
        If MsgBox("This will close the current project" & ControlChars.Lf & "and start new..." & ControlChars.Lf & ControlChars.Lf & "Are you sure ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New project :") = MsgBoxResult.Yes Then
            If Not ask_to_save("NEW :") Then
                source.Focus()
                ' Keep this template in step with the SelectionStart of 3 below and in
                ' Form1_Shown.
                source.Text = "::" & ControlChars.Lf & ControlChars.Lf & ";" & ControlChars.Lf & "@"
                ' back is reset whenever source.Text is replaced as a whole.
                back = source.Text
                source.SelectionStart = 3 : source.SelectionLength = 0
                tab1.Text = "Code View"
                ' A new text has no file yet, so Save asks for a name.
                open.FileName = "" : save.FileName = ""
            End If
        End If
    End Sub

    Private Sub openfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openfile.Click
        If Not ask_to_save("OPEN :") Then
            If open.ShowDialog = Windows.Forms.DialogResult.OK Then
                load_from_file(open.FileName)
            End If
        End If
    End Sub

    Private Sub savefile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savefile.Click
        ' An empty FileName means no save target yet, so Save As is used instead.
        If save.FileName <> "" Then
            save_to_file(save.FileName)
        Else
            asfile_Click(sender, e)
        End If
    End Sub

    Private Sub asfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles asfile.Click
        If save.ShowDialog = Windows.Forms.DialogResult.OK Then
            save_to_file(save.FileName)
        End If
    End Sub

    Private Sub exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitfile.Click
        Close()
    End Sub

    Private Sub source_VScroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles source.VScroll, handler.VScroll
        Form2.Hide() : Form4.Hide()
    End Sub

    Private Sub refhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refhelp.Click
        show_help("Lyrics - HELP", "docs\help.rtf")
    End Sub

    Private Sub sathelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sathelp.Click
        show_help("Lyrics - Saturn CPU", "docs\saturn.pdf")
    End Sub

    Private Sub armhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles armhelp.Click
        show_help("Lyrics - ARM CPU", "docs\arm.pdf")
    End Sub

    Private Sub objhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles objhelp.Click
        show_help("Lyrics - HP Object refference", "docs\sysrpl.pdf")
    End Sub

    Private Sub about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles about.Click
        AboutBox.Show()
    End Sub

    Private Sub reverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creverse.Click
        sourcebox.SelectedText = reverse(sourcebox.SelectedText)
    End Sub

    Private Sub replaceedit_DropDownOpened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replaceedit.DropDownOpened
        replacetext.SelectionStart = 0 : replacetext.SelectionLength = replacetext.Text.Length : replacetext.Focus()
    End Sub

    Private Sub findedit_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findedit.DropDownClosed, replaceedit.DropDownClosed
        ' The boxes took the focus when the menu opened; the editor has the keys again.
        sourcebox.Focus()
    End Sub

    Private Sub findedit_DropDownOpened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findedit.DropDownOpened
        lookfor.SelectionStart = 0 : lookfor.SelectionLength = lookfor.Text.Length : lookfor.Focus()
    End Sub

    Private Sub replacetext_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles replacetext.KeyPress
        ' Keys.Enter is 13, the same code as a carriage return character.
        If Asc(e.KeyChar) = Keys.Enter Then search_replace()
    End Sub

    Private Sub replace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replace.Click
        search_replace()
    End Sub

    Private Sub search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles search.Click
        search_for()
    End Sub

    Private Sub lookfor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lookfor.KeyPress
        If Asc(e.KeyChar) = Keys.Return Then search_for()
    End Sub

    Private Sub tab2_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tab2.DragDrop
        ' Extract the data from the DataObject-Container into a string list
        Dim fileList() As String
        fileList = e.Data.GetData("FileDrop", False)
        load_image(fileList(0))
    End Sub

    Private Sub tab2_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tab2.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Extract the data from the DataObject-Container into a string list
            Dim fileList() As String
            fileList = e.Data.GetData("FileDrop", False)

            Select Case UCase(Strings.Right(fileList(0), 4))
                Case ".GIF", ".JPG", ".BMP", ".WMF", ".PNG", ".DIB", ".EMF", ".ICO", ".CUR"
                    e.Effect = DragDropEffects.All
                Case Else
                    ' Non-image files get no drop effect here, so tab2_DragDrop only ever sees
                    ' accepted image files.
                    e.Effect = DragDropEffects.None
            End Select
        End If
    End Sub

    Private Sub icode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icode.Click
        import_to_code()
    End Sub

    Private Sub cfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cfile.Click
        export.Title = "Image Converter Export :"
        ' Any gtype outside 1 to 7 leaves the previous filter and extension in place.
        Select Case gtype
            Case 1
                export.Filter = "4-bit OpenFire|*.gro4|Other|*.*"
                export.DefaultExt = "gro4"
            Case 2
                export.Filter = "2-bit OpenFire|*.gro2|Other|*.*"
                export.DefaultExt = "gro2"
            Case 3
                export.Filter = "Standard GROB|*.gro|Other|*.*"
                export.DefaultExt = "gro"
            Case 4
                export.Filter = "2pgs. page-flipping|*.pf2|Other|*.*"
                export.DefaultExt = "pf2"
            Case 5
                export.Filter = "3pgs. page-flipping|*.pf3|Other|*.*"
                export.DefaultExt = "pf3"
            Case 6
                export.Filter = "4pgs. page-flipping|*.pf4|Other|*.*"
                export.DefaultExt = "pf4"
            Case 7
                export.Filter = "5pgs. page-flipping|*.pf5|Other|*.*"
                export.DefaultExt = "pf5"
        End Select
        convert_to_file()
    End Sub

    Private Sub options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp48.Click, hp49.Click, grob4.Click, grob2.Click, grob.Click, pf2.Click, pf3.Click, pf4.Click, pf5.Click
        ' dtype and gtype are independent settings. Each menu item changes only one of them.
        If sender.Equals(hp48) Then dtype = 1
        If sender.Equals(hp49) Then dtype = 2
        If sender.Equals(grob4) Then gtype = 1
        If sender.Equals(grob2) Then gtype = 2
        If sender.Equals(grob) Then gtype = 3
        If sender.Equals(pf2) Then gtype = 4
        If sender.Equals(pf3) Then gtype = 5
        If sender.Equals(pf4) Then gtype = 6
        If sender.Equals(pf5) Then gtype = 7
        refresh_options()
        ' The list opens again once the choice has closed it, so the next one can be made.
        BeginInvoke(New MethodInvoker(AddressOf ifile.ShowDropDown))
    End Sub

    Private Sub gmask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gmask.Click
        ' mask toggles between 0 and 1.
        mask = mask Xor 1
        refresh_options()
        BeginInvoke(New MethodInvoker(AddressOf ifile.ShowDropDown))
    End Sub

    Private Sub imgimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgimport.Click
        import_image()
    End Sub

    Private Sub entryhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entryhelp.Click
        show_help("Lyrics - HP entry points", "docs\entries.pdf")
    End Sub

    Private Sub External_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles html.Click
        ' Form3's width is set before show_help so the page opens at that size.
        Form3.Width = 640
        ' CurDir is the working directory, which the path depends on.
        show_help("Lyrics - External HTML tools", "file://" & CurDir() & "\docs\html\index.html")
    End Sub

    Private Sub OpenFire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles home.Click
        Form3.Width = 900
        show_help("Lyrics - HOME", "http://home.example/openfire/index.html")
    End Sub

    Private Sub add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item1.Click, item2.Click, item3.Click, item4.Click, item5.Click, item6.Click
        If sender.Equals(item1) Then add_form_element("Label")
        If sender.Equals(item2) Then add_form_element("Data Field")
        If sender.Equals(item3) Then add_form_element("Extended Data")
        If sender.Equals(item4) Then add_form_element("Check Field")
        If sender.Equals(item5) Then add_form_element("Choose Field")
        If sender.Equals(item6) Then add_form_element("Combo Field")
    End Sub

    Private Sub layout1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles layout1.CheckedChanged
        If layout1.Checked Then
            ' In both layouts help sits 50 px and menu 26 px above the bottom of the screen
            ' (240-190, 240-214, 192-142, 192-166). Keep that spacing when changing a height.
            screen.Height = 240
            help.Top = 190
            menu.Top = 214
        Else
            screen.Height = 192
            help.Top = 142
            menu.Top = 166
        End If
    End Sub

    Private Sub titleinput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles titleinput.TextChanged
        title.Text = titleinput.Text
        ' Integer division centres the title, e.g. (131 - 40) \ 2 = 45.
        title.Left = (screen.Width - title.Width) \ 2
    End Sub

    Private Sub formtocode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles formtocode.Click
        form_to_code()
    End Sub

    Private Sub lform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lform.Click
        form_from_file()
    End Sub

    Private Sub sform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sform.Click
        form_to_file()
    End Sub

    Private Sub cform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cform.Click
        clear_form()
    End Sub

    ' Each box of a properties panel hands its value to the selected element, n being the panel.
    Private Sub prop1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text1.KeyUp, posx1.KeyUp, posy1.KeyUp, width1.KeyUp, height1.KeyUp
        set_properties(sender, 1)
    End Sub

    Private Sub prop2_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles init2.KeyUp, posx2.KeyUp, posy2.KeyUp, width2.KeyUp, height2.KeyUp, help2.KeyUp, reset2.KeyUp, ticks2.Click
        set_properties(sender, 2)
    End Sub

    Private Sub prop3_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles posx3.KeyUp, posy3.KeyUp, help3.KeyUp, reset3.Click, init3.Click
        set_properties(sender, 3)
    End Sub

    Private Sub prop4_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles posx4.KeyUp, posy4.KeyUp, width4.KeyUp, height4.KeyUp, help4.KeyUp, choose4.KeyUp, reset4.KeyUp, init4.KeyUp
        set_properties(sender, 4)
    End Sub

    Private Sub handler_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles handler.TextChanged
        ' InitializeComponent sets this text too, before the form designer can use the form.
        If Created Then set_properties(sender, 5)
    End Sub

    Private Sub screen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen.Click, title.Click, titlebar.Click
        ' Back to the form's own properties and Form Handler.
        unselect_items()
        show_prop(0)
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' An element on the designer's screen takes no focus, so the window hands it the keys
        ' (arrows move it, Delete removes it) while no text box has them.
        If tab.SelectedTab Is tab3 And selected_idx > -1 And Not TypeOf ActiveControl Is TextBoxBase Then
            labels_KeyDown(selected, e)
            labels_KeyUp(selected, e)
            If e.KeyCode = Keys.Delete Then screen_Click(sender, e)
            e.Handled = True
        End If
    End Sub

    Private Sub batch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles batch.Click
        If folder.ShowDialog = Windows.Forms.DialogResult.OK Then batch_convert(folder.SelectedPath)
    End Sub

End Class
