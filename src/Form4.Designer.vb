<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.tip = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tip
        '
        Me.tip.BackColor = System.Drawing.SystemColors.Info
        Me.tip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tip.ForeColor = System.Drawing.SystemColors.InfoText
        Me.tip.Name = "tip"
        Me.tip.Padding = New System.Windows.Forms.Padding(4)
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 60)
        Me.Controls.Add(Me.tip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form4"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tip As System.Windows.Forms.Label
End Class
