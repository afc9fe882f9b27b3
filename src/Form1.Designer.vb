<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mmenu As System.Windows.Forms.MenuStrip
    Friend WithEvents fmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents omenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sta As System.Windows.Forms.StatusStrip
    Friend WithEvents row As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rval As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents col As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cval As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents newfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents savefile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents asfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents exitfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents findedit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents replaceedit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents data As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents tab1 As System.Windows.Forms.TabPage
    Friend WithEvents tab2 As System.Windows.Forms.TabPage
    Friend WithEvents autocomplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents refhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents source As System.Windows.Forms.RichTextBox
    Friend WithEvents open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents import As System.Windows.Forms.OpenFileDialog
    Friend WithEvents autoident As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents scr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents recg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents idt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents idnt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sathelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents objhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents armhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lookfor As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents replace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents replacetext As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents pic As System.Windows.Forms.PictureBox
    Friend WithEvents status As System.Windows.Forms.Label
    Friend WithEvents cmenu As System.Windows.Forms.MenuStrip
    Friend WithEvents icode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ifile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents grob4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grob2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pf2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pf3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pf4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pf5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gmask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents export As System.Windows.Forms.SaveFileDialog
    Friend WithEvents passlabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pass As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents progr As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents spacer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dataimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hpimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents strimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents codimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents groimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dataexport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showdiag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents entryhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents html As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents home As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tab3 As System.Windows.Forms.TabPage
    Friend WithEvents screen As System.Windows.Forms.Panel
    Friend WithEvents prop2 As System.Windows.Forms.GroupBox
    Friend WithEvents prop3 As System.Windows.Forms.GroupBox
    Friend WithEvents formstat As System.Windows.Forms.Label
    Friend WithEvents prop4 As System.Windows.Forms.GroupBox
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents titlebar As System.Windows.Forms.Label
    Friend WithEvents prop0 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents titleinput As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents prop1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents posy1 As System.Windows.Forms.TextBox
    Friend WithEvents posx1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dmenu As System.Windows.Forms.MenuStrip
    Friend WithEvents formtocode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents additem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents item1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents item2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents item3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents item4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents item5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents item6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents posx2 As System.Windows.Forms.TextBox
    Friend WithEvents posy2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents height2 As System.Windows.Forms.TextBox
    Friend WithEvents width2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents init2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents help2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents reset2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ticks2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents allow2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents posx3 As System.Windows.Forms.TextBox
    Friend WithEvents posy3 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents init3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents help3 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents doinputform As System.Windows.Forms.RadioButton
    Friend WithEvents ifmain As System.Windows.Forms.RadioButton
    Friend WithEvents inform As System.Windows.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents layout1 As System.Windows.Forms.RadioButton
    Friend WithEvents layout2 As System.Windows.Forms.RadioButton
    Friend WithEvents posx4 As System.Windows.Forms.TextBox
    Friend WithEvents posy4 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents height4 As System.Windows.Forms.TextBox
    Friend WithEvents width4 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents init4 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents help4 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents choose4 As System.Windows.Forms.TextBox
    Friend WithEvents prop5 As System.Windows.Forms.GroupBox
    Friend WithEvents reset4 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents handler As System.Windows.Forms.RichTextBox
    Friend WithEvents formtofile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents reset3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents height1 As System.Windows.Forms.TextBox
    Friend WithEvents width1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents allow4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents help As System.Windows.Forms.Label
    Friend WithEvents menu As System.Windows.Forms.Label
    Friend WithEvents lform As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sform As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cform As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sarm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents remap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents creverse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents batch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents folder As System.Windows.Forms.FolderBrowserDialog

End Class
