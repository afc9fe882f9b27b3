''' <summary>
''' Fills the caption and info text from the application's assembly metadata when the dialog loads,
''' and closes the dialog when ok is clicked.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "About " & My.Application.Info.Title
        info.Text = My.Application.Info.ProductName & vbLf & "Version " & My.Application.Info.Version.ToString() & vbLf & My.Application.Info.Description
    End Sub

    Private Sub ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ok.Click
        Close()
    End Sub
End Class
