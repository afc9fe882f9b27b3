Imports System.IO

''' <summary>
''' The autocomplete popup: lists the entry points whose name starts with the word typed in mmx,
''' and puts the chosen one back in place of the word selected in sourcebox.
''' </summary>
Public Class Form2
    Private entries As New T9002DataSet

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        entries.ReadXml(Path.Combine(My.Application.Info.DirectoryPath, "T9002.xml"))
    End Sub

    Private Sub mmx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mmx.TextChanged
        names.Items.Clear()
        For Each entry As T9002DataSet.orderedRow In entries.ordered
            If entry.name.StartsWith(mmx.Text, StringComparison.OrdinalIgnoreCase) Then names.Items.Add(entry)
        Next
        If names.Items.Count > 0 Then names.SelectedIndex = 0 Else show_tip()
    End Sub

    Private Sub mmx_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mmx.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                If names.SelectedIndex < names.Items.Count - 1 Then names.SelectedIndex += 1
            Case Keys.Up
                If names.SelectedIndex > 0 Then names.SelectedIndex -= 1
            Case Keys.Enter
                ' names.Text is the highlighted name, or empty when nothing matches.
                If names.SelectedIndex > -1 Then put_back(names.Text) Else put_back(mmx.Text)
            Case Keys.Escape
                put_back(mmx.Text)
            Case Keys.Space
                put_back(mmx.Text & " ")
            Case Else
                Return
        End Select
        e.SuppressKeyPress = True
    End Sub

    ' The word selected by source_word is replaced, then the editor has the focus again.
    Private Sub put_back(ByVal word As String)
        sourcebox.SelectedText = word
        Hide()
        Form4.Hide()
        sourcebox.Focus()
    End Sub

    ' The reference tip follows the highlighted entry, beside the popup, while Show Reference tip is checked.
    Private Sub show_tip() Handles names.SelectedIndexChanged, Me.VisibleChanged
        If Visible And Form1.showdiag.Checked And names.SelectedIndex > -1 Then
            Dim entry As T9002DataSet.orderedRow = names.SelectedItem
            Form4.tip.Text = entry.name & "   " & entry.addr & vbLf & entry.description
            Form4.Left = Right
            Form4.Top = Top
            Form4.Show()
        Else
            Form4.Hide()
        End If
    End Sub
End Class
