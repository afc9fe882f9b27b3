<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.mmx = New System.Windows.Forms.TextBox
        Me.names = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'mmx
        '
        Me.mmx.Dock = System.Windows.Forms.DockStyle.Top
        Me.mmx.Name = "mmx"
        Me.mmx.TabIndex = 0
        '
        'names
        '
        Me.names.DisplayMember = "name"
        Me.names.Dock = System.Windows.Forms.DockStyle.Fill
        Me.names.Name = "names"
        Me.names.TabIndex = 1
        Me.names.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(160, 120)
        Me.Controls.Add(Me.names)
        Me.Controls.Add(Me.mmx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mmx As System.Windows.Forms.TextBox
    Friend WithEvents names As System.Windows.Forms.ListBox
End Class
