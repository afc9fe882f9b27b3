<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.help = New System.Windows.Forms.RichTextBox
        Me.web = New System.Windows.Forms.WebBrowser
        Me.pdf = New AxAcroPDFLib.AxAcroPDF
        Me.SuspendLayout()
        '
        'help
        '
        Me.help.Dock = System.Windows.Forms.DockStyle.Fill
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.TabIndex = 0
        '
        'web
        '
        Me.web.Dock = System.Windows.Forms.DockStyle.Fill
        Me.web.Name = "web"
        Me.web.TabIndex = 1
        Me.web.Visible = False
        '
        'pdf
        '
        Me.pdf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pdf.Name = "pdf"
        Me.pdf.TabIndex = 2
        Me.pdf.Visible = False
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 480)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.web)
        Me.Controls.Add(Me.pdf)
        Me.Name = "Form3"
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents help As System.Windows.Forms.RichTextBox
    Friend WithEvents web As System.Windows.Forms.WebBrowser
    Friend WithEvents pdf As AxAcroPDFLib.AxAcroPDF
End Class
