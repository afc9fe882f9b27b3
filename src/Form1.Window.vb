Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Activated fires every time this window regains focus, not only at start-up, so coming back
    ''' here always hides the two other windows and moves focus to source.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Hide keeps the default instances and their state alive, unlike Close, so they can be
        ' shown again later without being rebuilt.
        Form2.Hide()
        Form4.Hide()
        source.Focus()
    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' True (Cancel) keeps the window open; False, or Nothing for unchanged text, lets it close.
        e.Cancel = ask_to_save("EXIT :")
        ' This runs whether or not the close was cancelled, so options are stored even when the
        ' user backs out of exiting.
        save_options()
    End Sub
End Class
