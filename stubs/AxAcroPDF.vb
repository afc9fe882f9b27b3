' Stand-in for Adobe's PDF ActiveX control (AxAcroPDFLib.AxAcroPDF), which can't be had here:
' a plain control that shows the name of the file it was given instead of the document.
Namespace AxAcroPDFLib
    Public Class AxAcroPDF
        Inherits System.Windows.Forms.Label

        Public Function LoadFile(ByVal fileName As String) As Boolean
            Text = "PDF document: " & fileName
            Return True
        End Function
    End Class
End Namespace
