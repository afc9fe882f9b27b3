' Builds a screen form layout out of Label controls on Form1's screen, keeps each element's
' settings in one shared table row per element, and turns the layout into calculator source text
' or a saved design file. add_form_element appends a label and fills default values in the next
' row. The mouse and key handlers select, drag and nudge elements in three-pixel steps, while the
' property panels read and write the selected element's row. compile_form walks the labels and
' rows together to emit either a nested form description or header and field lines, depending on a
' checkbox. form_to_file and form_from_file write and read a file with one value per line, and
' screen positions are three times calculator positions, so output divides by 3 and input
' multiplies by 3.
Imports System.IO

Module form_designer

    ''' <summary>
    ''' Collection items are numbered from 1, and the label at position k owns row k of
    ''' elements_data, so any code that adds or removes one must change the other in step.
    ''' </summary>
    Public labels As New Collection          ' Form Object collection , use labels collection instead.. 
    ''' <summary>
    ''' Column use per row: 0 handler text, 1 type code, 3 help text, 4 choice list, 6 reset value,
    ''' 7 initial value or label text, 8 to 20 the allow flags shown in the allow lists (8 meaning
    ''' any), 21 the ticks flag; columns 2 and 5 get BINT4, BINT17 or MINUSONE defaults.
    ''' </summary>
    Public elements_data(50, 21) ' form elements data...
    '----------------------------------------------------------------------------------------------
    Public total_elements As Integer = 1              '   Total number of elements  ... 
    ''' <summary>
    ''' select_item sets this to the clicked label's position from 1, and it serves both as the row
    ''' into elements_data and as the index into labels.
    ''' </summary>
    Public selected_idx As Integer = -1               ' Index of selected item or -1 if none ...
    Public selected As Label                          ' Selected Element ...
    ''' <summary>
    ''' Created once, when the module is first used; find_alignment draws guides straight onto it,
    ''' and unselect_items and find_alignment wipe them with Clear.
    ''' </summary>
    Public canvas As Graphics = Form1.screen.CreateGraphics ' Graphics area ( screen ) ...
    ' Following are lines => show alignment !
    Public halign As Pen = Pens.Fuchsia         ' horizontal line alignment
    Public valign As Pen = Pens.SlateBlue         ' vertical line alignment (BLUE)
    ''' <summary>
    ''' Set by set_properties when nothing is selected, written into list output and the .frm
    ''' header, and loaded into the handler box when panel 0 is shown.
    ''' </summary>
    Public formhandler As String = "'DROPFALSE " ' form handler is on a seperate variable...
    '----------------------------------------------------------------------------------
    ' Form Designer Tooltips functions => try to be smart with propeties
    Public Function quote(ByRef s As String)
        quote = ControlChars.Quote + s + ControlChars.Quote ' Return s in quotes "" 
    End Function
    Public Function format_list(ByRef s As String)              ' add { } to a list 
        If s = " MINUSONE " Then          ' avoid be replaced with { MINUSONE }
            format_list = s
        Else
            ' Commas become spaces, and each line (LF or CR LF) becomes its own brace group. Two
            ' lines "a",0 and "b",1 give  { { "a" 0 } { "b" 1 } } .
            Dim l = Split(Replace(Replace(s, ",", " "), ControlChars.Cr, ""), ControlChars.Lf)
            ' An empty list still gives one empty group, since Split on an empty string returns a
            ' single empty piece, so "" becomes " { {  } } ".
            Dim r = " { "
            Dim i As String
            For Each i In l
                r = r + "{ " + i + " } "
            Next
            format_list = r + "} "
        End If
    End Function
    ''' <summary>
    ''' Builds an element's allow part: when column 8 is set, MINUSONE is returned; otherwise each
    ''' set column from 9 to 20 adds its code from the table below, in column order. Example:
    ''' columns 9 and 17 set give " { 0 3 4 29 } ", and no flags set give " { } ".
    ''' </summary>
    Public Function validate_allowed(ByVal n As Integer)
        If elements_data(n, 8) Then
            validate_allowed = " MINUSONE "
        Else
            Dim a = " { "
            Dim j As Integer
            ' Entry j is the code for column j + 9, which is item j + 1 of the allow lists in
            ' update_properties, so this order must follow those lists from their second item on.
            Dim i = {"0", "1", "10", "20", "28", "2", "13", "5", "3 4 29", "9", "6", "7"}
            For j = 0 To 11
                If elements_data(n, j + 9) Then
                    a = a + i(j) + " "
                End If
            Next
            validate_allowed = a + "} "
        End If
    End Function
    ''' <summary>
    ''' Walks labels and the rows in step, with x as the position, and returns one of two texts.
    ''' With the inform box ticked it returns { count { entries } "title" }; otherwise it returns
    ''' header and field lines followed by counts, form handler and title. Coordinates are divided
    ''' by 3, so a label at Left 30, Top 45, Width 60, Height 21 is written as 10 15 20 7.
    ''' </summary>
    Public Function compile_form()
        Dim x As Integer = 0
        Dim s As Label
        If Form1.inform.Checked Then                            ' Checked InForm here to compile...
            ' total_elements - 1 is the number of elements, written first as the entry count.
            Dim Code As String = "{ " + CStr(total_elements - 1) + " { "
            For Each s In labels                                                ' for each label . label ,points,width , height 
                x = x + 1
                ' Each supported type opens its entry with a kind number (0 label, 1 data field, 2
                ' extended data, 4 check, 3 list), then a fixed GROB image, then position and
                ' size.
                Select Case elements_data(x, 1)
                    Case 0 ''''''''' skip label
                        Dim p = "{ 0 GROB 0002E 6000041000123710155110173310155110753770000000 " + CStr(s.Left \ 3) + " " + CStr(s.Top \ 3) + " " + CStr(s.Width \ 3) + " " + CStr(s.Height \ 3) + " "
                        Code = Code & p & quote(s.Text) & " } "
                    Case 1  ''''''''' variable
                        Dim p = "{ 1 GROB 0002E 6000041000888EC0EDEEA0CDCEA0EDEEA0E888C0FFFFF0 " + CStr(s.Left \ 3) + " " + CStr(s.Top \ 3) + " " + CStr(s.Width \ 3) + " " + CStr(s.Height \ 3) + " "
                        ' A data field adds column 21 uppercased ("FALSE" unless ticks were set),
                        ' its allow part, its quoted help and the initial value from column 7 as
                        ' it stands.
                        Code = Code & p & UCase(elements_data(x, 21)) & validate_allowed(x) & quote(elements_data(x, 3)) & " " & elements_data(x, 7) & " } "
                    Case 23  ' Queue data
                        ' Extended data puts the allow part right after the size, followed by help
                        ' and initial value, and has no ticks flag.
                        Dim p = "{ 2 GROB 0002E 6000041000888EC0EDEEA0CDCEA0EDEEA0E888C0FFFFF0 " + CStr(s.Left \ 3) + " " + CStr(s.Top \ 3) + " " + CStr(s.Width \ 3) + " " + CStr(s.Height \ 3) & validate_allowed(x)
                        Code = Code & p & quote(elements_data(x, 3)) & " " & elements_data(x, 7) & " } "
                    Case 32  ''''' Check boxes 
                        Dim p = "{ 4 GROB 0001C 9000060000F3F3F2722383D302F3 " + CStr(s.Left \ 3) + " " + CStr(s.Top \ 3) + " " + CStr(s.Width \ 3) + " " + CStr(s.Height \ 3) + " "
                        ' The initial value is uppercased, so a stored "False" still comes out as
                        ' "FALSE".
                        Code = Code & p & quote(elements_data(x, 3)) & " " & UCase(elements_data(x, 7)) & " } "
                    Case 2, 12  ''''''''' list
                        Dim p = "{ 3 GROB 0002E 6000041000888EC0EDEEA0CDCEA0EDEEA0E888C0FFFFF0 " + CStr(s.Left \ 3) + " " + CStr(s.Top \ 3) + " " + CStr(s.Width \ 3) + " " + CStr(s.Height \ 3) + " "
                        ' format_list turns the choice lines of column 4 into brace groups before
                        ' the initial value.
                        Code = Code & p & quote(elements_data(x, 3)) & " " & format_list(elements_data(x, 4)) & elements_data(x, 7) & " } "
                    ' Any other type code adds no entry.
                    Case Else ''''''''   else not yet supported 

                End Select
            Next
            Code = Code + "} "
            ' The title from the title control closes the outer brace group.
            Code = Code & quote(Form1.title.Text) & " } "
            compile_form = Code
        Else                                               ' else not checking inform ? just a list designer...
            ' In list mode each type 0 element counts as a header and each other element as a
            ' field. Headers gather in keyhead and fields in code, so all headers come before all
            ' fields in the output, whatever their order on screen.
            Dim header_count As Integer = 0, field_count As Integer = 0
            Dim keyhead As String
            Dim code As String

            For Each s In labels                                    ' for each lable... look for type ( header or item) ... 1st KEy , KKEys 
                x = x + 1
                If elements_data(x, 1) = 0 Then
                    header_count = header_count + 1
                    ' A header line is its quoted text, x and y, ending in a line feed, e.g.
                    ' "Name" 10 15.
                    keyhead = keyhead & quote(s.Text) & " " & s.Left \ 3 & " " & s.Top \ 3 & " " & ControlChars.Lf
                Else
                    field_count = field_count + 1
                    ' One line per field: handler, position, size, type code, allow part, column
                    ' 2, quoted help, brace-formatted choices, then columns 5, 6 and 7, ending in
                    ' a line feed.
                    code = code & elements_data(x, 0) & " " _
                        & s.Left \ 3 & " " _
                        & s.Top \ 3 & " " _
                        & s.Width \ 3 & " " _
                        & s.Height \ 3 & " " _
                        & elements_data(x, 1) _
                        & validate_allowed(x) _
                        & elements_data(x, 2) & " "
                    code = code & quote(elements_data(x, 3))
                    code = code & format_list(elements_data(x, 4)) & elements_data(x, 5) & " " & elements_data(x, 6) & " " & elements_data(x, 7) & ControlChars.Lf
                End If
            Next
            ' After the lines come the header and field counts, then the form handler and the
            ' quoted title, in that order.
            keyhead = keyhead + code + CStr(header_count) + " " + CStr(field_count) + " " + formhandler + " " & quote(Form1.title.Text) & " " & ControlChars.Lf

            ' Ticked options append DoInputForm and then FPTR2 ^IfMain, in that order when both
            ' are ticked.
            If Form1.doinputform.Checked Then
                keyhead = keyhead + "DoInputForm "
            End If
            If Form1.ifmain.Checked Then
                keyhead = keyhead + "FPTR2 ^IfMain "
            End If
            compile_form = keyhead
        End If
    End Function
    ''' <summary>
    ''' Replaces the current selection in the source box with the compiled form, reports it, and
    ''' switches to the first tab.
    ''' </summary>
    Public Sub form_to_code()            ' To code :
        Form1.source.SelectedText = compile_form()
        With Form1.source
            ' Moves the caret to the end of the current selection and empties it, so the next
            ' insert does not overwrite text.
            .SelectionStart = .SelectionStart + .SelectionLength
        End With
        Form1.source.SelectionLength = 0
        Form1.formstat.Text = "DONE... Imported to code !"
        Form1.tab.SelectTab(0)
    End Sub
    Public Sub clear_form() ' Remove all items and set default active list ? couldn't remove Title ->remain ... 
        ' Nothing stays selected: the form's own properties show, and its title box takes the
        ' keys from the element that had them.
        unselect_items()
        show_prop(0)
        Form1.titleinput.Focus()
        ' Each label is taken off the screen before the collection is emptied; clearing the
        ' collection alone would leave the controls showing.
        For Each s As Label In labels
            Form1.screen.Controls.Remove(s)
        Next
        labels.Clear()
        ' The count and the rows start again, so a new element takes no value of a cleared one.
        total_elements = 1
        ' ReDim without Preserve sets every cell back to Nothing and keeps the same bounds.
        ReDim elements_data(50, 21)
        ' After a clear: list layout, IfMain ticked, the title reset, and both handler values back
        ' to 'DROPFALSE.
        Form1.layout1.Checked = True ' List mode...
        Form1.ifmain.Checked = True
        Form1.title.Text = "title"
        Form1.titleinput.Text = "title"
        Form1.handler.Text = "'DROPFALSE "
        formhandler = "'DROPFALSE "
    End Sub
    ''' <summary>
    ''' Filter index 1 writes a .frm design file that form_from_file reads back, and index 2 writes
    ''' compiled source ending in @. Both go through ASCII encoding, so any character outside ASCII
    ''' is written as ?.
    ''' </summary>
    Public Sub form_to_file()                    ' ask to export form given filename and approp extension ... 
        Form1.export.Title = "Form Designer Save :"
        Form1.export.Filter = "Form Design|*.frm|RPL files|*.rpl"
        Form1.export.DefaultExt = "frm"
        If Form1.export.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim code As String
            Select Case Form1.export.FilterIndex
                Case 2      ' save as rpl !!! get form list and puts it in a variable and save it as text ?
                    If Form1.inform.Checked Then
                        ' Inform output is written as it is, list output is wrapped in :: and ;
                        ' lines, and both end with a line holding @.
                        code = compile_form() & ControlChars.Lf & "@"
                    Else
                        code = "::" & ControlChars.Lf & compile_form() & ControlChars.Lf & ";" & ControlChars.Lf & "@"
                    End If
                    ' FileMode.Create replaces any existing file of that name.
                    Dim writer As New BinaryWriter(File.Open(Form1.export.FileName, FileMode.Create))
                    writer.Write(System.Text.ASCIIEncoding.ASCII.GetBytes(code))
                    writer.Close()
                Case 1 ' save as frm
                    Dim writer As New BinaryWriter(File.Open(Form1.export.FileName, FileMode.Create))
                    ' One value per line with CR LF ends: title, total_elements (one more than the
                    ' count), form handler, then 80 or 64 for the layout. Line feeds inside a
                    ' value become Chr(2), so a multi-line handler still fits on one line;
                    ' form_from_file turns them back.
                    code = Form1.title.Text + ControlChars.NewLine + CStr(total_elements) + ControlChars.NewLine + Replace(formhandler, ControlChars.Lf, Chr(2)) + ControlChars.NewLine
                    If Form1.layout1.Checked Then
                        code = code + "80" + ControlChars.NewLine
                    Else
                        code = code + "64" + ControlChars.NewLine
                    End If
                    ' Each ticked option adds its own line, 1, 2 or 3, so zero to three lines can
                    ' follow the layout line.
                    If Form1.ifmain.Checked Then
                        code = code + "1" + ControlChars.NewLine
                    End If
                    If Form1.doinputform.Checked Then
                        code = code + "2" + ControlChars.NewLine
                    End If
                    If Form1.inform.Checked Then
                        code = code + "3" + ControlChars.NewLine
                    End If
                    Dim s As Label
                    Dim x As Integer = 0
                    Dim a As Integer
                    For Each s In labels
                        x = x + 1
                        ' Each element then takes 26 lines: x, y, width and height in calculator
                        ' pixels, then columns 0 to 21 of its row in column order, with Booleans
                        ' written as True or False.
                        code = code + CStr(s.Left \ 3) + ControlChars.NewLine + CStr(s.Top \ 3) + ControlChars.NewLine + CStr(s.Width \ 3) + ControlChars.NewLine + CStr(s.Height \ 3) + ControlChars.NewLine
                        For a = 0 To 21
                            code = code + Replace(elements_data(x, a), ControlChars.Lf, Chr(2)) + ControlChars.NewLine
                        Next
                    Next
                    writer.Write(System.Text.ASCIIEncoding.ASCII.GetBytes(code))
                    writer.Close()
            End Select
            Form1.formstat.Text = "DONE... Saved to file!"
        End If
    End Sub
    ''' <summary>
    ''' Clears the designer, reads the header, then rebuilds each element with add_form_element and
    ''' overwrites the new row with the saved values, read in the order form_to_file wrote them.
    ''' </summary>
    Public Sub form_from_file()            'load file
        Form1.import.Title = "Form Designer Open Form :"
        Form1.import.Filter = "Form Design|*.frm"
        Form1.import.DefaultExt = "frm"
        If Form1.import.ShowDialog() = Windows.Forms.DialogResult.OK Then
            clear_form()
            Dim row
            ' An option line is read as an index into this array: 0 layout1, 1 ifmain, 2
            ' doinputform, 3 inform.
            Dim radio = {Form1.layout1, Form1.ifmain, Form1.doinputform, Form1.inform}
            Using reader As New StreamReader(Form1.import.FileName, False)
                Form1.title.Text = reader.ReadLine()
                Form1.titleinput.Text = Form1.title.Text
                ' The saved value is one more than the number of elements, so the loop below runs
                ' once per element.
                Dim total = Val(reader.ReadLine()) - 1
                formhandler = Replace(reader.ReadLine(), Chr(2), ControlChars.Lf)
                Form1.handler.Text = formhandler
                ' 80 means list layout; any other value picks layout2.
                If reader.ReadLine() = "80" Then
                    radio(0).Checked = True
                Else
                    Form1.layout2.Checked = True
                End If
                radio(Val(reader.ReadLine())).checked = True
                Dim x As Integer
                For x = 1 To total
                    Dim left As Integer = Val(reader.ReadLine())
                    Dim top As Integer = Val(reader.ReadLine())
                    Dim width As Integer = Val(reader.ReadLine())
                    Dim height As Integer = Val(reader.ReadLine())
                    ' The handler comes before the type code in the file, so it is read first and
                    ' stored once the element exists.
                    Dim element_handler As String = reader.ReadLine()
                    Dim type_code = Val(reader.ReadLine())
                    ' The type code picks which default element is built; a code outside these six
                    ' builds none.
                    Select Case type_code
                        Case 0
                            add_form_element("Label")
                        Case 1
                            add_form_element("Data Field")
                        Case 23
                            add_form_element("Extended Data")
                        Case 32
                            add_form_element("Check Field")
                        Case 2
                            add_form_element("Choose Field")
                        Case 12
                            add_form_element("Combo Field")
                    End Select
                    ' The element just added sits on row total_elements - 1 and is the last item
                    ' of labels; both are needed before its columns are filled.
                    row = total_elements - 1
                    selected = labels.Item(labels.Count)
                    elements_data(row, 0) = Replace(element_handler, Chr(2), ControlChars.Lf)
                    ' The saved type code replaces the one add_form_element set.
                    elements_data(row, 1) = type_code
                    Dim y As Integer
                    For y = 2 To 21
                        ' Columns 8 to 21 come back as Boolean, from "True" or the ticks' "TRUE".
                        ' Columns 2 to 7 stay text, with their line breaks back.
                        If y > 7 Then
                            If UCase(reader.ReadLine()) = "TRUE" Then
                                elements_data(row, y) = True
                            Else
                                elements_data(row, y) = False
                            End If
                        Else
                            elements_data(row, y) = Replace(reader.ReadLine(), Chr(2), ControlChars.Lf)
                        End If
                    Next
                    ' A check field shows a tick when its saved initial value is TRUE and a blank
                    ' otherwise; other elements show their initial value with quote marks removed,
                    ' so "Name" shows Name.
                    If elements_data(row, 1) = 32 Then
                        If elements_data(row, 7) = "TRUE" Then
                            selected.Text = "√"
                        Else
                            selected.Text = " "
                        End If
                    Else
                        selected.Text = Replace(elements_data(row, 7), ControlChars.Quote, "")
                    End If
                    ' Stored calculator pixels go back to screen pixels, so 33 becomes 99. An element
                    ' saved at its text's size keeps sizing itself to its text; for a size set in its
                    ' panel AutoSize goes off first, as in set_properties, so the saved size stays.
                    selected.Left = left * 3
                    selected.Top = top * 3
                    ' Example: a saved width of 20 for text that needs 60 pixels gives 60 \ 3 =
                    ' 20, a match, so AutoSize stays on.
                    If width <> selected.PreferredWidth \ 3 Or height <> selected.PreferredHeight \ 3 Then
                        selected.AutoSize = False
                        selected.Width = width * 3
                        selected.Height = height * 3
                    End If
                Next
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Appends a Label with a border, places it at the left edge just below the title bar, and
    ''' fills row total_elements with defaults for the given type name before total_elements moves
    ''' on. A name outside the six cases gets only the shared defaults and no type code in column 1.
    ''' </summary>
    Public Sub add_form_element(ByVal type As String)      ' add new lable and init it
        labels.Add(New Label)
        Dim pos = labels.Count
        labels.Item(pos).AutoSize = True
        ' Mono leaves out the border when it sizes a Label to its text with TextRenderer, and then
        ' draws no text in the bordered fields; the GDI+ sizing counts it.
        labels.Item(pos).UseCompatibleTextRendering = True
        labels.Item(pos).Font = New Font("Lucida Console", 14, FontStyle.Regular)
        labels.Item(pos).Text = type
        labels.Item(pos).Location = New Point(0, Form1.titlebar.Height)
        labels.Item(pos).borderstyle = BorderStyle.FixedSingle
        ' Defaults shared by every type; the cases below override some of them.
        elements_data(total_elements, 0) = "'DROPFALSE "
        elements_data(total_elements, 2) = "BINT4"
        elements_data(total_elements, 4) = " MINUSONE "
        elements_data(total_elements, 5) = "MINUSONE"
        elements_data(total_elements, 6) = quote("")
        Select Case type
            Case "Label"
                labels.Item(pos).borderstyle = BorderStyle.None
                elements_data(total_elements, 1) = 0
                elements_data(total_elements, 7) = type
            Case "Data Field", "Extended Data"
                elements_data(total_elements, 7) = quote(type)
                ' Column 8 set makes validate_allowed emit MINUSONE, so a new field allows any
                ' type until its allow list is changed.
                elements_data(total_elements, 8) = True
                elements_data(total_elements, 21) = "FALSE"
                If type = "Data Field" Then
                    elements_data(total_elements, 1) = 1
                Else
                    elements_data(total_elements, 1) = 23
                End If
            Case "Check Field"
                labels.Item(pos).Font = New Font("Lucida Console", 14, FontStyle.Underline Or FontStyle.Bold)
                labels.Item(pos).text = " "
                elements_data(total_elements, 6) = "FALSE"
                elements_data(total_elements, 7) = "FALSE"
                elements_data(total_elements, 8) = True
                elements_data(total_elements, 1) = 32
            Case "Combo Field", "Choose Field"
                elements_data(total_elements, 2) = "BINT17"
                ' A new list starts with one choice, "label",0, which format_list turns into { {
                ' "label" 0 } }.
                elements_data(total_elements, 4) = quote("label") & ",0"
                elements_data(total_elements, 5) = "BINT17"
                elements_data(total_elements, 8) = True
                If type = "Combo Field" Then
                    elements_data(total_elements, 1) = 2
                    elements_data(total_elements, 7) = quote(type)
                Else
                    elements_data(total_elements, 1) = 12
                    elements_data(total_elements, 7) = "{ " & quote("label") & " 0 }"
                End If
        End Select
        Form1.screen.Controls.Add(labels.Item(pos))
        labels.Item(pos).BringToFront()
        ' The tab order follows the position in labels.
        labels.Item(pos).tabindex = pos
        total_elements = total_elements + 1
        Dim element As Label
        element = labels.Item(pos)
        ' These handlers let each element be selected, dragged, nudged with the arrow keys and
        ' deleted with the Delete key.
        AddHandler element.MouseDown, AddressOf labels_MouseDown
        AddHandler element.MouseMove, AddressOf labels_MouseMove
        AddHandler element.KeyUp, AddressOf labels_KeyUp
        AddHandler element.KeyDown, AddressOf labels_KeyDown
        ' Once clicked the element has the keys: arrows move it instead of the focus.
        AddHandler element.PreviewKeyDown, Sub(o, k) k.IsInputKey = k.KeyCode >= Keys.Left And k.KeyCode <= Keys.Down
    End Sub
    ''' <summary>
    ''' The panel shown last, starting at 0; show_prop does nothing when asked for that panel again.
    ''' </summary>
    Private lastprop As Integer
    ''' <summary>
    ''' Panel n shows: 0 the form, 1 a label, 2 a data or extended field, 3 a check field, 4 a list.
    ''' Panel 5 is the handler box shown beside panels 0, 2, 3 and 4.
    ''' </summary>
    Private prop() = {Form1.prop0, Form1.prop1, Form1.prop2, Form1.prop3, Form1.prop4, Form1.prop5}
    '
    '   SHOW_PROP displays one element from array prop only (easier handler ... )
    '
    Public Sub show_prop(ByVal n)
        ' A repeat call for the panel already shown changes nothing, not even the handler box.
        If n <> lastprop Then
            prop(n).visible = True
            Dim x As Integer
            For x = 0 To 4
                If x <> n Then
                    prop(x).visible = False
                End If
            Next
            ' Labels have no handler, so panel 5 is hidden for panel 1 only. For panel 0 it shows
            ' the form handler, and for other panels it is captioned for the element's message
            ' handler.
            If n = 1 Then
                prop(5).visible = False
            Else
                If n = 0 Then
                    prop(5).text = "Form Handler"
                    Form1.handler.Text = formhandler
                Else
                    prop(5).text = "Message Handler"
                End If
                prop(5).visible = True
            End If
            lastprop = n
        End If
    End Sub
    ''' <summary>
    ''' Maps the selected row's type code to its panel, captions panels shared by two types, then
    ''' fills the boxes with update_properties. It indexes the table directly, so selected_idx must
    ''' not be -1 here.
    ''' </summary>
    Public Sub show_properties()    ' display properties depending on element type ...
        Dim o
        o = elements_data(selected_idx, 1)
        Select Case o
            Case 0
                show_prop(1)
            Case 1, 23
                show_prop(2)
                If o = 1 Then
                    prop(2).text = "Data Field"
                Else
                    prop(2).text = "Extended Data"
                End If
            Case 32
                show_prop(3)
            Case 2, 12
                show_prop(4)
                ' Type 12 gets a taller choice box and no allow list; type 2 gets a short box with
                ' the allow list shown.
                If o = 12 Then
                    prop(4).text = "Choose Field"
                    Form1.choose4.Height = 182
                    Form1.allow4.Visible = False
                Else
                    prop(4).text = "Combo Field"
                    Form1.choose4.Height = 88
                    Form1.allow4.Visible = True
                End If
        End Select
        update_properties()
    End Sub
    ''' <summary>
    ''' Shows the selected element's help text from column 3 in the title's colour. With nothing
    ''' selected, or an empty help text, it shows the placeholder in the menu's back colour.
    ''' </summary>
    Public Sub update_help_area()
        Dim p As String = "Help display area"
        Dim q As Color = Form1.menu.BackColor
        If selected_idx > -1 Then
            If elements_data(selected_idx, 3) <> "" Then
                p = elements_data(selected_idx, 3)
                q = Form1.title.ForeColor
            End If
        End If
        Form1.help.Text = p
        Form1.help.ForeColor = q
    End Sub
    ''' <summary>
    ''' Copies the selected row and the label's geometry into the boxes of its panel. Positions and
    ''' sizes are shown in calculator pixels, so a label at Left 99 shows 33; with no selection
    ''' nothing changes.
    ''' </summary>
    Public Sub update_properties()    'Update properties for selected_idx item from elements_data(x,y) values
        If selected_idx > -1 Then
            Dim o
            o = elements_data(selected_idx, 1)
            Select Case o
                Case 0
                    Form1.text1.Text = elements_data(selected_idx, 7)
                    Form1.posx1.Text = selected.Left \ 3
                    Form1.posy1.Text = selected.Top \ 3
                    Form1.width1.Text = selected.Width \ 3
                    Form1.height1.Text = selected.Height \ 3
                    update_help_area()
                Case 1, 23
                    Form1.init2.Text = selected.Text
                    Form1.posx2.Text = selected.Left \ 3
                    Form1.posy2.Text = selected.Top \ 3
                    Form1.width2.Text = selected.Width \ 3
                    Form1.height2.Text = selected.Height \ 3
                    ' The stored "TRUE" or "FALSE" text converts to Boolean here, as it does for
                    ' the check panel below.
                    Form1.ticks2.Checked = elements_data(selected_idx, 21)
                    Form1.handler.Text = elements_data(selected_idx, 0)
                    Form1.help2.Text = elements_data(selected_idx, 3)
                    update_help_area()
                    Form1.reset2.Text = elements_data(selected_idx, 6)
                    Form1.init2.Text = elements_data(selected_idx, 7)
                    Dim x As Integer
                    ' Allow item x shows column 8 + x, so item 0 is the allow-any flag and items 1
                    ' to 12 are the flags validate_allowed reads.
                    For x = 0 To 12
                        If elements_data(selected_idx, 8 + x) Then
                            Form1.allow2.SetItemChecked(x, True)
                        Else
                            Form1.allow2.SetItemChecked(x, False)
                        End If
                    Next
                Case 32
                    Form1.posx3.Text = selected.Left \ 3
                    Form1.posy3.Text = selected.Top \ 3
                    Form1.help3.Text = elements_data(selected_idx, 3)
                    update_help_area()
                    Form1.reset3.Checked = elements_data(selected_idx, 6)
                    Form1.init3.Checked = elements_data(selected_idx, 7)
                    Form1.handler.Text = elements_data(selected_idx, 0) ' object handler!...
                    ' The shown text follows the init box: √ when checked, a blank when not.
                    If Form1.init3.Checked Then
                        selected.Text = "√"
                    Else
                        selected.Text = " "
                    End If
                Case 2, 12
                    Form1.posx4.Text = selected.Left \ 3
                    Form1.posy4.Text = selected.Top \ 3
                    Form1.width4.Text = selected.Width \ 3
                    Form1.height4.Text = selected.Height \ 3
                    Form1.handler.Text = elements_data(selected_idx, 0)
                    Form1.help4.Text = elements_data(selected_idx, 3)
                    update_help_area()
                    Form1.choose4.Text = elements_data(selected_idx, 4)
                    Form1.reset4.Text = elements_data(selected_idx, 6)
                    Form1.init4.Text = elements_data(selected_idx, 7)
                    Dim x As Integer
                    For x = 0 To 12
                        If elements_data(selected_idx, 8 + x) Then
                            Form1.allow4.SetItemChecked(x, True)
                        Else
                            Form1.allow4.SetItemChecked(x, False)
                        End If
                    Next
            End Select
        End If
    End Sub
    '
    '   Set properties (elements_data) from given textbox and textbox number
    '
    Public Sub set_properties(ByRef sender As System.Object, ByVal n As Integer)
        ' n is the panel whose box changed. Position boxes are multiplied by 3, so 33 becomes 99
        ' screen pixels, and Val reads a blank or non-number as 0. Width and height apply only
        ' when the change came from a width or height box, which turns AutoSize off for that
        ' element.
        If selected_idx > -1 Then
            Select Case n
                Case 1
                    elements_data(selected_idx, 7) = Form1.text1.Text
                    selected.Text = elements_data(selected_idx, 7)
                    selected.Left = Val(Form1.posx1.Text) * 3
                    selected.Top = Val(Form1.posy1.Text) * 3
                    If sender.equals(Form1.width1) Or sender.equals(Form1.height1) Then
                        selected.AutoSize = False
                        selected.Width = Val(Form1.width1.Text) * 3
                        selected.Height = Val(Form1.height1.Text) * 3
                    End If
                Case 2
                    selected.Text = Replace(Form1.init2.Text, ControlChars.Quote, "")
                    selected.Left = Val(Form1.posx2.Text) * 3
                    selected.Top = Val(Form1.posy2.Text) * 3
                    elements_data(selected_idx, 3) = Form1.help2.Text
                    update_help_area()
                    elements_data(selected_idx, 6) = Form1.reset2.Text
                    elements_data(selected_idx, 7) = Form1.init2.Text
                    ' UCase of a Boolean stores "TRUE" or "FALSE", the form that compile_form
                    ' writes and form_from_file reads back.
                    elements_data(selected_idx, 21) = UCase(Form1.ticks2.Checked)
                    Dim x As Integer
                    For x = 0 To 12
                        elements_data(selected_idx, 8 + x) = Form1.allow2.GetItemChecked(x)
                    Next
                    If sender.equals(Form1.width2) Or sender.equals(Form1.height2) Then
                        selected.AutoSize = False
                        selected.Width = Val(Form1.width2.Text) * 3
                        selected.Height = Val(Form1.height2.Text) * 3
                    End If
                Case 3
                    selected.Left = Val(Form1.posx3.Text) * 3
                    selected.Top = Val(Form1.posy3.Text) * 3
                    elements_data(selected_idx, 3) = Form1.help3.Text
                    update_help_area()
                    ' Stored as "TRUE" or "FALSE", like the ticks flag of data fields.
                    elements_data(selected_idx, 6) = UCase(Form1.reset3.Checked)
                    elements_data(selected_idx, 7) = UCase(Form1.init3.Checked)
                    If Form1.init3.Checked Then
                        selected.Text = "√"
                    Else
                        selected.Text = " "
                    End If
                Case 4
                    selected.Left = Val(Form1.posx4.Text) * 3
                    selected.Top = Val(Form1.posy4.Text) * 3
                    selected.Text = Replace(Form1.init4.Text, ControlChars.Quote, "")
                    If sender.equals(Form1.width4) Or sender.equals(Form1.height4) Then
                        selected.AutoSize = False
                        selected.Width = Val(Form1.width4.Text) * 3
                        selected.Height = Val(Form1.height4.Text) * 3
                    End If
                    Dim x As Integer
                    For x = 0 To 12
                        elements_data(selected_idx, 8 + x) = Form1.allow4.GetItemChecked(x)
                    Next
                    elements_data(selected_idx, 3) = Form1.help4.Text
                    update_help_area()
                    elements_data(selected_idx, 4) = Form1.choose4.Text
                    elements_data(selected_idx, 6) = Form1.reset4.Text
                    elements_data(selected_idx, 7) = Form1.init4.Text
                ' Panel 5 is the handler box: with an element selected it sets that row's column
                ' 0, and with none selected it sets the form handler below.
                Case 5
                    elements_data(selected_idx, 0) = Form1.handler.Text
            End Select
        Else
            If n = 5 Then
                formhandler = Form1.handler.Text
            End If
        End If
    End Sub
    '
    '   Unselect any selected values ...
    '
    Public Sub unselect_items()      'unselect items
        ' Clears the highlight from every label, drops the selection and wipes the guides.
        Dim s As Label
        For Each s In labels
            s.BackColor = Color.Transparent
        Next
        selected_idx = -1
        canvas.Clear(Form1.screen.BackColor)
    End Sub
    ''' <summary>
    ''' Finds s's position by identity, highlights only s, and focuses it so the key handlers get
    ''' the arrows and Delete. If s is not in labels, selected_idx stays -1.
    ''' </summary>
    Public Sub select_item(ByRef s As Label)               ' perform required select of given item
        selected_idx = -1
        Dim x As Integer = 0
        Dim t As Label
        For Each t In labels
            x = x + 1
            t.BackColor = Color.Transparent
            If s.Equals(t) Then
                selected_idx = x
            End If
        Next
        s.backcolor = Color.AliceBlue
        selected = s
        s.focus()
    End Sub
    ''' <summary>
    ''' Each arrow moves the selected element one calculator pixel (3 screen pixels), but not past
    ''' the left edge, above the title bar, or past the right or bottom of the screen. The checks
    ''' use the position before the move.
    ''' </summary>
    Public Sub labels_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Left
                If labels.Item(selected_idx).left > 0 Then
                    labels.Item(selected_idx).left = labels.Item(selected_idx).left - 3
                End If
            Case Keys.Up
                If labels.Item(selected_idx).top > Form1.titlebar.height Then
                    labels.Item(selected_idx).top = labels.Item(selected_idx).top - 3
                End If
            Case Keys.Right
                If labels.Item(selected_idx).left + labels.Item(selected_idx).width < Form1.screen.width Then
                    labels.Item(selected_idx).left = labels.Item(selected_idx).left + 3
                End If
            Case Keys.Down
                If labels.Item(selected_idx).top + labels.Item(selected_idx).height < Form1.screen.height Then
                    labels.Item(selected_idx).top = labels.Item(selected_idx).top + 3
                End If
        End Select
        ' The boxes and the guides follow, as when dragging.
        update_properties()
        find_alignment()
    End Sub
    ''' <summary>
    ''' After a Yes, the rows after the deleted one move up by one, and the unused row past the end
    ''' is copied onto the old last row, leaving it empty. The control and the collection item go
    ''' too, so label k stays on row k.
    ''' </summary>
    Public Sub labels_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Delete
                If MsgBox("Delete the selected form element ?" + ControlChars.Lf + ">> " & sender.text & " <<", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Form Designer :") = MsgBoxResult.Yes Then
                    Dim x As Integer
                    For x = selected_idx + 1 To total_elements
                        Dim y As Integer
                        For y = 0 To 21
                            elements_data(x - 1, y) = elements_data(x, y)
                        Next
                    Next
                    Form1.screen.Controls.Remove(labels.Item(selected_idx))
                    labels.Remove(selected_idx)
                    total_elements = total_elements - 1
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Where the press landed inside the label, so a drag keeps that point under the pointer.
    ''' </summary>
    Private mousex As Integer
    Private mousey As Integer
    Public Sub labels_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mousex = e.X
        mousey = e.Y
        select_item(CType(sender, Label))
        show_properties()
        find_alignment()
    End Sub
    Public Sub labels_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' e.X is relative to the label, so the new left is its left plus how far the pointer
            ' moved since the press. Example: left 30, pressed at 5, pointer now at 12 gives 37,
            ' which round3 snaps to 36; each axis moves only while it stays inside the screen and
            ' below the title bar.
            Dim newx = sender.left + e.X - mousex
            Dim newy = sender.top + e.Y - mousey
            If newx > 0 And newx < Form1.screen.Width - sender.width Then
                sender.left = round3(newx)
            End If
            If newy > Form1.titlebar.height And newy < Form1.screen.Height - sender.height Then
                sender.top = round3(newy)
            End If
            update_properties()
            find_alignment()
        End If
    End Sub
    ''' <summary>
    ''' Redraws the guides for the selected element. For each other label it compares edges in
    ''' calculator pixels and draws a full-width line for equal tops, equal bottoms or meeting
    ''' edges, and full-height lines for the same cases on left and right. Example: tops 30 and 31
    ''' both give 10, so a line is drawn at y 30.
    ''' </summary>
    Public Function find_alignment()
        canvas.Clear(Form1.screen.BackColor)
        Dim s As Label
        Dim i As Boolean = False
        For Each s In labels
            ' selected must be set; the identity check skips the selected element itself.
            If Not selected.Equals(s) Then
                Dim v1 = s.Top \ 3 - selected.Top \ 3
                Dim v2 = s.Top \ 3 + s.Height \ 3 - (selected.Top \ 3 + selected.Height \ 3)
                Dim v22 = s.Top \ 3 + s.Height \ 3 - selected.Top \ 3
                Dim v23 = s.Top \ 3 - (selected.Top \ 3 + selected.Height \ 3)
                Dim h1 = s.Left \ 3 - selected.Left \ 3
                Dim h2 = s.Left \ 3 + s.Width \ 3 - (selected.Left \ 3 + selected.Width \ 3)

                Dim h22 = s.Left \ 3 + s.Width \ 3 - selected.Left \ 3
                Dim h23 = s.Left \ 3 - (selected.Left \ 3 + selected.Width \ 3)
                If v1 = 0 Then
                    canvas.DrawLine(halign, 0, s.Top, Form1.screen.Width, s.Top)
                    i = True
                End If
                If v2 = 0 Or v22 = 0 Then
                    canvas.DrawLine(halign, 0, s.Top + s.Height, Form1.screen.Width, s.Top + s.Height)
                    i = True
                End If
                If v23 = 0 Then
                    canvas.DrawLine(halign, 0, selected.Top + selected.Height, Form1.screen.Width, selected.Top + selected.Height)
                    i = True
                End If
                If h1 = 0 Then
                    canvas.DrawLine(valign, s.Left, 0, s.Left, Form1.screen.Height)
                    i = True
                End If
                If (h2 = 0) Or (h22 = 0) Then
                    canvas.DrawLine(valign, s.Left + s.Width, 0, s.Left + s.Width, Form1.screen.Height)
                    i = True
                End If
                If h23 = 0 Then
                    canvas.DrawLine(valign, selected.Left + selected.Width, 0, selected.Left + selected.Width, Form1.screen.Height)
                    i = True
                End If
            End If
        Next
    End Function
    ''' <summary>
    ''' Integer division drops the remainder, so 37 and 38 both give 36; a negative value moves
    ''' toward zero, so -4 gives -3.
    ''' </summary>
    Public Function round3(ByVal n As Integer)
        round3 = (n \ 3) * 3
    End Function
End Module
