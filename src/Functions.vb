Imports System.IO

Module functions

    Public sourcebox As RichTextBox = Form1.source
    Private windir As String = Environ("WINDIR")
    Public lastsearch As Integer = 1

'   cursor position
    Public pos As New Point

    Public back As String
    Public autotmp As Integer

'   search and replace text
    Public Sub search_replace()
        Dim tmp As Integer = 0
        ' After a find (lastsearch 1) the search starts at the selection start, so the match the
        ' find just selected is the one replaced; after a replace it starts past the current
        ' selection.
        If lastsearch = 2 Then tmp = sourcebox.SelectionLength
        If find_text(Form1.lookfor.Text, sourcebox.SelectionStart + tmp) > -1 Then
            sourcebox.SelectedText = Form1.replacetext.Text
            lastsearch = 2
        Else
            Form2.Hide()
            Form4.Hide()
            MsgBox("Search-Replace term not found !" & vbLf & ">> " & Form1.lookfor.Text & " <<", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Replace :")
        End If
    End Sub

'   look for some text
    Public Sub search_for()
        ' Searching from the end of the selection makes repeated finds step to the next match
        ' instead of finding the same one again.
        ' A find resets the mode, so the next replace starts at the selection start again.
        lastsearch = 1
        If find_text(Form1.lookfor.Text, sourcebox.SelectionStart + sourcebox.SelectionLength) = -1 Then
            Form2.Hide()
            Form4.Hide()
            MsgBox("Search term not found !" & vbLf & ">> " & Form1.lookfor.Text & " <<", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Find :")
        End If
    End Sub

'   find text in sourcebox and select it, as RichTextBox.Find does on Windows; Mono's Find only
'   returns where it is. The length goes first, so the one SelectionChanged sees the whole match.
    Public Function find_text(ByVal text As String, ByVal start As Integer) As Integer
        ' An empty term finds nothing (Mono's Find throws on it).
        If text = "" Then Return -1
        find_text = sourcebox.Find(text, start, RichTextBoxFinds.None)
        If find_text > -1 Then
            sourcebox.SelectionLength = text.Length
            sourcebox.SelectionStart = find_text
        End If
    End Function

'   help file procedure
    Public Sub show_help(ByRef title As String, ByRef name As String)
        Dim test
        ' Paths are written with "\"; this platform's separator lets File.Exists find them here too.
        name = name.Replace("\", Path.DirectorySeparatorChar)
        ' Names starting with HTTP or FILE are taken as addresses and skip the File.Exists test.
        test = UCase(Left(name, 4))
        If File.Exists(name) Or test = "HTTP" Or test = "FILE" Then
            Form3.Text = title
            ' The last three letters pick the viewer, so "TML" covers .html; any other ending
            ' still shows the form with the viewers left as they were.
            test = UCase(Right(name, 3))
            Select Case test
                Case "PDF"
                    Form3.help.Visible = False
                    Form3.web.Visible = False
                    Form3.pdf.LoadFile(name)
                    Form3.pdf.Visible = True
                    Form3.WindowState = FormWindowState.Maximized
                Case "RTF"
                    Form3.pdf.Visible = False
                    Form3.web.Visible = False
                    Form3.help.LoadFile(name)
                    Form3.help.Visible = True
                    Form3.WindowState = FormWindowState.Normal
                Case "TML", "HTM"
                    Form3.pdf.Visible = False
                    Form3.help.Visible = False
                    Form3.web.Navigate(name)
                    Form3.web.Visible = True
                    Form3.WindowState = FormWindowState.Normal
            End Select
            Form3.Show()
        Else
            MsgBox("Missing external document !" & vbLf & ">> " & name & " <<", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Lyrics Book Reader :")
        End If
    End Sub

'   update STATUS BAR
    Public Sub update_status()
        If Form1.autocomplete.CheckState = CheckState.Checked Then
            Form1.recg.Enabled = True
        Else
            Form1.recg.Enabled = False
        End If
        If Form1.autoident.CheckState = CheckState.Checked Then
            Form1.idnt.Enabled = True
        Else
            Form1.idnt.Enabled = False
        End If
    End Sub

'   SAVE OPTIONS
    Public Sub save_options()
        ' load_options reads these lines back in this exact order, so any change here must be made
        ' there too.
        Dim tmp As New StreamWriter(windir & "\T9002.ini", False)
        tmp.WriteLine(Form1.Left)
        tmp.WriteLine(Form1.Top)
        tmp.WriteLine(Form1.Width)
        tmp.WriteLine(Form1.Height)
        tmp.WriteLine(Form1.autocomplete.CheckState)
        tmp.WriteLine(Form1.autoident.CheckState)
        tmp.WriteLine(Form1.showdiag.CheckState)
        tmp.WriteLine(dtype)
        tmp.WriteLine(gtype)
        tmp.WriteLine(mask)
        tmp.Close()
    End Sub

'   LOAD OPTIONS
    Public Sub load_options()
        If File.Exists(windir & "\T9002.ini") Then
            Dim tmp As New StreamReader(windir & "\T9002.ini", False)
            Form1.Left = CInt(tmp.ReadLine())
            Form1.Top = CInt(tmp.ReadLine())
            Form1.Width = CInt(tmp.ReadLine())
            Form1.Height = CInt(tmp.ReadLine())
            Form1.autocomplete.CheckState = CInt(tmp.ReadLine())
            Form1.autoident.CheckState = CInt(tmp.ReadLine())
            Form1.showdiag.CheckState = CInt(tmp.ReadLine())
            dtype = CInt(tmp.ReadLine())
            gtype = CInt(tmp.ReadLine())
            mask = CInt(tmp.ReadLine())
            ' Runs after the check boxes are restored so recg and idnt match them.
            update_status()
            refresh_options()
            tmp.Close()
        End If
    End Sub

'   LOAD
    Public Sub load_from_file(ByRef name As String)
        ' The tab shows only the part after the last path separator, or the whole name if there is
        ' none.
        Dim tmp As Array = Split(name, Path.DirectorySeparatorChar)
        Form1.tab1.Text = "Code View - [ " & tmp(tmp.Length - 1) & " ]"
        Form1.open.FileName = name
        Form1.save.FileName = name
        Dim fd As New StreamReader(name, False)
        Form1.source.Text = fd.ReadToEnd()
        fd.Close()
        Form1.source.Text = Replace(Form1.source.Text, vbCrLf, vbLf)
        back = Form1.source.Text
    End Sub

'   SAVE
    Public Sub save_to_file(ByRef name As String)
        Dim tmp As Array = Split(name, Path.DirectorySeparatorChar)
        Form1.tab1.Text = "Code View - [ " & tmp(tmp.Length - 1) & " ]"
        Dim sel_start As Integer = Form1.source.SelectionStart
        Dim sel_length As Integer = Form1.source.SelectionLength
        ' Files are always written with LF line endings.
        Form1.source.Text = Replace(Form1.source.Text, vbCrLf, vbLf)
        Dim fs As New StreamWriter(name, False)
        fs.Write(Form1.source.Text)
        fs.Close()
        ' Matching back to the saved text makes ask_to_save see no changes.
        back = Form1.source.Text
        ' The selection is put back because replacing Text moves it.
        Form1.source.SelectionStart = sel_start
        Form1.source.SelectionLength = sel_length
    End Sub

'   ULAZAK IZ PROGRAMA
    Public Function ask_to_save(ByRef title As String)
        ' Only Cancel, in the question or in the Save dialog, returns True; unmodified text falls
        ' through and returns Nothing.
        If back <> Form1.source.Text Then
            Select Case MsgBox("Project has been modified !" & vbLf & _
                                    "Save changes ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, title)
                Case MsgBoxResult.Yes
                    ' Cancelling the save dialog returns True, as Cancel does, so the text stays.
                    If Form1.open.FileName = "" Then
                        If Form1.save.ShowDialog = Windows.Forms.DialogResult.OK Then
                            save_to_file(Form1.save.FileName)
                        Else
                            Return True
                        End If
                    Else
                        save_to_file(Form1.open.FileName)
                    End If
                    Return False
                Case MsgBoxResult.No
                    Return False
                Case MsgBoxResult.Cancel
                    Return True
            End Select
        End If
    End Function

    '   get current line information
    Public Function koji_red()
        ' Lines count from 1, while the column below counts from 0.
        Return sourcebox.GetLineFromCharIndex(sourcebox.SelectionStart) + 1
    End Function

    '   column info
    Public Function koji_stup()
        Return (sourcebox.SelectionStart - sourcebox.GetFirstCharIndexOfCurrentLine)
    End Function

    '   get current word
    Public Function source_word(ByRef box) As Object
        ' With a selection or without focus the result is Nothing.
        If box.selectionlength = 0 And box.focused Then
            Dim ind As Integer = box.SelectionStart
            Dim i As Integer
            Dim n
            Dim end_found, found As Boolean
            Dim tmp As String
            ' The scan looks at most 24 characters either side of the caret, and any character
            ' below code 33 ends the word.
            i = ind - 24
            If i < 1 Then i = 0
            found = False
            end_found = False
            tmp = ""
            ' Later search and position calls now work on this box.
            sourcebox = box
            While ind > i And Not found
                ' Mid counts from 1, so this reads the character just before the caret and ind
                ' ends as the 0-based start of the word.
                If Asc(Mid(box.Text, ind, 1)) < 33 Then
                    found = True
                Else
                    ind = ind - 1
                End If
            End While
            i = box.SelectionStart
            n = ind + 24
            If n > box.Text.Length Then n = box.Text.Length
            While i < n And Not end_found
                i = i + 1
                If Asc(Mid(box.Text, i, 1)) < 33 Then
                    i = i - 1
                    end_found = True
                End If
            End While
            ' For "ab cd" with the caret at 4, ind is 3 and i is 5, giving "cd", which is then
            ' selected from 3 with length 2.
            If ind >= i Then tmp = "" Else tmp = Mid(box.Text, ind + 1, i - ind)
            If tmp > "" Then
                ' Mono raises SelectionChanged even when the start is set to the value it has,
                ' which would run this again without end.
                If box.SelectionStart <> ind Then box.SelectionStart = ind
                box.SelectionLength = i - ind
            End If
            Return tmp
        End If
    End Function
End Module
