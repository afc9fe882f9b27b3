''' <summary>
''' The reference tip beside the autocomplete popup; it never takes the focus from the popup.
''' </summary>
Public Class Form4
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property
End Class
