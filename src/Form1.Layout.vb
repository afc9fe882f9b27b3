Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "init form"
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.mmenu = New System.Windows.Forms.MenuStrip
        Me.fmenu = New System.Windows.Forms.ToolStripMenuItem
        Me.newfile = New System.Windows.Forms.ToolStripMenuItem
        Me.openfile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.savefile = New System.Windows.Forms.ToolStripMenuItem
        Me.asfile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.exitfile = New System.Windows.Forms.ToolStripMenuItem
        Me.emenu = New System.Windows.Forms.ToolStripMenuItem
        Me.findedit = New System.Windows.Forms.ToolStripMenuItem
        Me.search = New System.Windows.Forms.ToolStripMenuItem
        Me.lookfor = New System.Windows.Forms.ToolStripTextBox
        Me.replaceedit = New System.Windows.Forms.ToolStripMenuItem
        Me.replace = New System.Windows.Forms.ToolStripMenuItem
        Me.replacetext = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.creverse = New System.Windows.Forms.ToolStripMenuItem
        Me.sarm = New System.Windows.Forms.ToolStripMenuItem
        Me.remap = New System.Windows.Forms.ToolStripMenuItem
        Me.data = New System.Windows.Forms.ToolStripMenuItem
        Me.dataimport = New System.Windows.Forms.ToolStripMenuItem
        Me.hpimport = New System.Windows.Forms.ToolStripMenuItem
        Me.groimport = New System.Windows.Forms.ToolStripMenuItem
        Me.strimport = New System.Windows.Forms.ToolStripMenuItem
        Me.codimport = New System.Windows.Forms.ToolStripMenuItem
        Me.imgimport = New System.Windows.Forms.ToolStripMenuItem
        Me.dataexport = New System.Windows.Forms.ToolStripMenuItem
        Me.omenu = New System.Windows.Forms.ToolStripMenuItem
        Me.showdiag = New System.Windows.Forms.ToolStripMenuItem
        Me.autocomplete = New System.Windows.Forms.ToolStripMenuItem
        Me.autoident = New System.Windows.Forms.ToolStripMenuItem
        Me.hmenu = New System.Windows.Forms.ToolStripMenuItem
        Me.refhelp = New System.Windows.Forms.ToolStripMenuItem
        Me.objhelp = New System.Windows.Forms.ToolStripMenuItem
        Me.entryhelp = New System.Windows.Forms.ToolStripMenuItem
        Me.sathelp = New System.Windows.Forms.ToolStripMenuItem
        Me.armhelp = New System.Windows.Forms.ToolStripMenuItem
        Me.html = New System.Windows.Forms.ToolStripMenuItem
        Me.home = New System.Windows.Forms.ToolStripMenuItem
        Me.about = New System.Windows.Forms.ToolStripMenuItem
        Me.sta = New System.Windows.Forms.StatusStrip
        Me.row = New System.Windows.Forms.ToolStripStatusLabel
        Me.rval = New System.Windows.Forms.ToolStripStatusLabel
        Me.col = New System.Windows.Forms.ToolStripStatusLabel
        Me.cval = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.scr = New System.Windows.Forms.ToolStripStatusLabel
        Me.recg = New System.Windows.Forms.ToolStripStatusLabel
        Me.idt = New System.Windows.Forms.ToolStripStatusLabel
        Me.idnt = New System.Windows.Forms.ToolStripStatusLabel
        Me.passlabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.pass = New System.Windows.Forms.ToolStripStatusLabel
        Me.spacer = New System.Windows.Forms.ToolStripStatusLabel
        Me.progr = New System.Windows.Forms.ToolStripProgressBar
        Me.tab = New System.Windows.Forms.TabControl
        Me.tab1 = New System.Windows.Forms.TabPage
        Me.source = New System.Windows.Forms.RichTextBox
        Me.tab2 = New System.Windows.Forms.TabPage
        Me.pic = New System.Windows.Forms.PictureBox
        Me.status = New System.Windows.Forms.Label
        Me.cmenu = New System.Windows.Forms.MenuStrip
        Me.icode = New System.Windows.Forms.ToolStripMenuItem
        Me.cfile = New System.Windows.Forms.ToolStripMenuItem
        Me.batch = New System.Windows.Forms.ToolStripMenuItem
        Me.ifile = New System.Windows.Forms.ToolStripMenuItem
        Me.hp48 = New System.Windows.Forms.ToolStripMenuItem
        Me.hp49 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.grob4 = New System.Windows.Forms.ToolStripMenuItem
        Me.grob2 = New System.Windows.Forms.ToolStripMenuItem
        Me.grob = New System.Windows.Forms.ToolStripMenuItem
        Me.pf2 = New System.Windows.Forms.ToolStripMenuItem
        Me.pf3 = New System.Windows.Forms.ToolStripMenuItem
        Me.pf4 = New System.Windows.Forms.ToolStripMenuItem
        Me.pf5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.gmask = New System.Windows.Forms.ToolStripMenuItem
        Me.tab3 = New System.Windows.Forms.TabPage
        Me.prop5 = New System.Windows.Forms.GroupBox
        Me.handler = New System.Windows.Forms.RichTextBox
        Me.screen = New System.Windows.Forms.Panel
        Me.help = New System.Windows.Forms.Label
        Me.menu = New System.Windows.Forms.Label
        Me.title = New System.Windows.Forms.Label
        Me.titlebar = New System.Windows.Forms.Label
        Me.dmenu = New System.Windows.Forms.MenuStrip
        Me.formtocode = New System.Windows.Forms.ToolStripMenuItem
        Me.formtofile = New System.Windows.Forms.ToolStripMenuItem
        Me.lform = New System.Windows.Forms.ToolStripMenuItem
        Me.sform = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cform = New System.Windows.Forms.ToolStripMenuItem
        Me.additem = New System.Windows.Forms.ToolStripMenuItem
        Me.item1 = New System.Windows.Forms.ToolStripMenuItem
        Me.item2 = New System.Windows.Forms.ToolStripMenuItem
        Me.item3 = New System.Windows.Forms.ToolStripMenuItem
        Me.item4 = New System.Windows.Forms.ToolStripMenuItem
        Me.item5 = New System.Windows.Forms.ToolStripMenuItem
        Me.item6 = New System.Windows.Forms.ToolStripMenuItem
        Me.formstat = New System.Windows.Forms.Label
        Me.prop0 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.ifmain = New System.Windows.Forms.RadioButton
        Me.doinputform = New System.Windows.Forms.RadioButton
        Me.inform = New System.Windows.Forms.RadioButton
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.layout1 = New System.Windows.Forms.RadioButton
        Me.layout2 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.titleinput = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.prop1 = New System.Windows.Forms.GroupBox
        Me.posx1 = New System.Windows.Forms.TextBox
        Me.posy1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.height1 = New System.Windows.Forms.TextBox
        Me.width1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.text1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.prop3 = New System.Windows.Forms.GroupBox
        Me.reset3 = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.init3 = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.help3 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.posx3 = New System.Windows.Forms.TextBox
        Me.posy3 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.prop2 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ticks2 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.allow2 = New System.Windows.Forms.CheckedListBox
        Me.help2 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.reset2 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.posx2 = New System.Windows.Forms.TextBox
        Me.posy2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.height2 = New System.Windows.Forms.TextBox
        Me.width2 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.init2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.prop4 = New System.Windows.Forms.GroupBox
        Me.allow4 = New System.Windows.Forms.CheckedListBox
        Me.reset4 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.choose4 = New System.Windows.Forms.TextBox
        Me.init4 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.help4 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.posx4 = New System.Windows.Forms.TextBox
        Me.posy4 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.height4 = New System.Windows.Forms.TextBox
        Me.width4 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.open = New System.Windows.Forms.OpenFileDialog
        Me.save = New System.Windows.Forms.SaveFileDialog
        Me.import = New System.Windows.Forms.OpenFileDialog
        Me.export = New System.Windows.Forms.SaveFileDialog
        Me.folder = New System.Windows.Forms.FolderBrowserDialog
        Me.mmenu.SuspendLayout()
        Me.sta.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.tab2.SuspendLayout()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmenu.SuspendLayout()
        Me.tab3.SuspendLayout()
        Me.prop5.SuspendLayout()
        Me.screen.SuspendLayout()
        Me.dmenu.SuspendLayout()
        Me.prop0.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.prop1.SuspendLayout()
        Me.prop3.SuspendLayout()
        Me.prop2.SuspendLayout()
        Me.prop4.SuspendLayout()
        Me.SuspendLayout()
        '
        'mmenu
        '
        Me.mmenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fmenu, Me.emenu, Me.data, Me.omenu, Me.hmenu})
        Me.mmenu.Location = New System.Drawing.Point(0, 0)
        Me.mmenu.Name = "mmenu"
        Me.mmenu.Padding = New System.Windows.Forms.Padding(11, 2, 0, 2)
        Me.mmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mmenu.Size = New System.Drawing.Size(610, 24)
        Me.mmenu.TabIndex = 3
        Me.mmenu.Text = "MenuStrip1"
        '
        'fmenu
        '
        Me.fmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newfile, Me.openfile, Me.ToolStripSeparator3, Me.savefile, Me.asfile, Me.ToolStripSeparator1, Me.exitfile})
        Me.fmenu.Name = "fmenu"
        Me.fmenu.Size = New System.Drawing.Size(42, 20)
        Me.fmenu.Text = "&File"
        '
        'newfile
        '
        Me.newfile.Image = My.Resources.Resources.rnew
        Me.newfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.newfile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.newfile.Name = "newfile"
        Me.newfile.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.newfile.Size = New System.Drawing.Size(152, 26)
        Me.newfile.Text = "&New"
        '
        'openfile
        '
        Me.openfile.Image = My.Resources.Resources.open
        Me.openfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.openfile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.openfile.Name = "openfile"
        Me.openfile.Size = New System.Drawing.Size(152, 26)
        Me.openfile.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(149, 6)
        '
        'savefile
        '
        Me.savefile.Image = My.Resources.Resources.save
        Me.savefile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.savefile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.savefile.Name = "savefile"
        Me.savefile.Size = New System.Drawing.Size(152, 26)
        Me.savefile.Text = "&Save"
        '
        'asfile
        '
        Me.asfile.Image = My.Resources.Resources.ras
        Me.asfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.asfile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.asfile.Name = "asfile"
        Me.asfile.Size = New System.Drawing.Size(152, 26)
        Me.asfile.Text = "Save &As"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'exitfile
        '
        Me.exitfile.Image = My.Resources.Resources.rexit
        Me.exitfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.exitfile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.exitfile.Name = "exitfile"
        Me.exitfile.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.exitfile.Size = New System.Drawing.Size(152, 26)
        Me.exitfile.Text = "E&xit"
        '
        'emenu
        '
        Me.emenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.findedit, Me.replaceedit, Me.ToolStripSeparator4, Me.creverse, Me.sarm, Me.remap})
        Me.emenu.Name = "emenu"
        Me.emenu.Size = New System.Drawing.Size(45, 20)
        Me.emenu.Text = "&Edit"
        '
        'findedit
        '
        Me.findedit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.search, Me.lookfor})
        Me.findedit.Image = My.Resources.Resources.binocular
        Me.findedit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.findedit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.findedit.Name = "findedit"
        Me.findedit.Size = New System.Drawing.Size(209, 26)
        Me.findedit.Text = "&Find"
        '
        'search
        '
        Me.search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.search.Name = "search"
        Me.search.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.search.Size = New System.Drawing.Size(260, 22)
        Me.search.Text = "Search for :"
        '
        'lookfor
        '
        Me.lookfor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lookfor.Name = "lookfor"
        Me.lookfor.Size = New System.Drawing.Size(200, 23)
        '
        'replaceedit
        '
        Me.replaceedit.BackColor = System.Drawing.SystemColors.Control
        Me.replaceedit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.replaceedit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.replace, Me.replacetext})
        Me.replaceedit.Image = My.Resources.Resources.repl
        Me.replaceedit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.replaceedit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.replaceedit.Name = "replaceedit"
        Me.replaceedit.Size = New System.Drawing.Size(209, 26)
        Me.replaceedit.Text = "&Replace"
        '
        'replace
        '
        Me.replace.BackColor = System.Drawing.SystemColors.Control
        Me.replace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.replace.Name = "replace"
        Me.replace.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.replace.Size = New System.Drawing.Size(260, 22)
        Me.replace.Text = "Replace with :"
        '
        'replacetext
        '
        Me.replacetext.BackColor = System.Drawing.SystemColors.Window
        Me.replacetext.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.replacetext.Name = "replacetext"
        Me.replacetext.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(206, 6)
        '
        'creverse
        '
        Me.creverse.Image = My.Resources.Resources.repl
        Me.creverse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.creverse.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.creverse.Name = "creverse"
        Me.creverse.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.creverse.Size = New System.Drawing.Size(209, 26)
        Me.creverse.Text = "Re&verse"
        '
        'sarm
        '
        Me.sarm.Enabled = False
        Me.sarm.Image = My.Resources.Resources.repl
        Me.sarm.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.sarm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sarm.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.sarm.Name = "sarm"
        Me.sarm.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.sarm.Size = New System.Drawing.Size(209, 26)
        Me.sarm.Text = "&Saturn>ARM"
        '
        'remap
        '
        Me.remap.Enabled = False
        Me.remap.Image = My.Resources.Resources.repl
        Me.remap.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.remap.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.remap.Name = "remap"
        Me.remap.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.remap.Size = New System.Drawing.Size(209, 26)
        Me.remap.Text = "&MMU remap"
        '
        'data
        '
        Me.data.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dataimport, Me.dataexport})
        Me.data.Name = "data"
        Me.data.Size = New System.Drawing.Size(51, 20)
        Me.data.Text = "&Data"
        '
        'dataimport
        '
        Me.dataimport.BackColor = System.Drawing.SystemColors.Control
        Me.dataimport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hpimport, Me.imgimport})
        Me.dataimport.Image = My.Resources.Resources.hpob
        Me.dataimport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.dataimport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.dataimport.Name = "dataimport"
        Me.dataimport.Size = New System.Drawing.Size(190, 26)
        Me.dataimport.Text = "&Import"
        '
        'hpimport
        '
        Me.hpimport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.groimport, Me.strimport, Me.codimport})
        Me.hpimport.Image = My.Resources.Resources.hp
        Me.hpimport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hpimport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.hpimport.Name = "hpimport"
        Me.hpimport.Size = New System.Drawing.Size(152, 26)
        Me.hpimport.Text = "&HP object"
        '
        'groimport
        '
        Me.groimport.AutoSize = False
        Me.groimport.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.groimport.BackgroundImage = My.Resources.Resources.horiz
        Me.groimport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.groimport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.groimport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.groimport.Name = "groimport"
        Me.groimport.ShowShortcutKeys = False
        Me.groimport.Size = New System.Drawing.Size(110, 24)
        Me.groimport.Text = "&GROB"
        '
        'strimport
        '
        Me.strimport.AutoSize = False
        Me.strimport.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.strimport.BackgroundImage = My.Resources.Resources.horiz
        Me.strimport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.strimport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.strimport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.strimport.Name = "strimport"
        Me.strimport.ShowShortcutKeys = False
        Me.strimport.Size = New System.Drawing.Size(110, 24)
        Me.strimport.Text = "&String"
        '
        'codimport
        '
        Me.codimport.AutoSize = False
        Me.codimport.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.codimport.BackgroundImage = My.Resources.Resources.horiz
        Me.codimport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.codimport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.codimport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.codimport.Name = "codimport"
        Me.codimport.ShowShortcutKeys = False
        Me.codimport.Size = New System.Drawing.Size(110, 24)
        Me.codimport.Text = "&Code"
        '
        'imgimport
        '
        Me.imgimport.Image = My.Resources.Resources.iimage
        Me.imgimport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.imgimport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.imgimport.Name = "imgimport"
        Me.imgimport.Size = New System.Drawing.Size(152, 26)
        Me.imgimport.Text = "&Image"
        '
        'dataexport
        '
        Me.dataexport.Image = My.Resources.Resources.export
        Me.dataexport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.dataexport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.dataexport.Name = "dataexport"
        Me.dataexport.Size = New System.Drawing.Size(190, 26)
        Me.dataexport.Text = "&Export selection"
        '
        'omenu
        '
        Me.omenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.showdiag, Me.autocomplete, Me.autoident})
        Me.omenu.Name = "omenu"
        Me.omenu.Size = New System.Drawing.Size(70, 20)
        Me.omenu.Text = "&Options"
        '
        'showdiag
        '
        Me.showdiag.Checked = True
        Me.showdiag.CheckOnClick = True
        Me.showdiag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.showdiag.Name = "showdiag"
        Me.showdiag.Size = New System.Drawing.Size(205, 22)
        Me.showdiag.Text = "Show &Reference tip"
        '
        'autocomplete
        '
        Me.autocomplete.Checked = True
        Me.autocomplete.CheckOnClick = True
        Me.autocomplete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.autocomplete.Name = "autocomplete"
        Me.autocomplete.Size = New System.Drawing.Size(205, 22)
        Me.autocomplete.Text = "Auto &Complete"
        '
        'autoident
        '
        Me.autoident.Checked = True
        Me.autoident.CheckOnClick = True
        Me.autoident.CheckState = System.Windows.Forms.CheckState.Checked
        Me.autoident.Name = "autoident"
        Me.autoident.Size = New System.Drawing.Size(205, 22)
        Me.autoident.Text = "Auto &Ident"
        '
        'hmenu
        '
        Me.hmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.refhelp, Me.objhelp, Me.entryhelp, Me.sathelp, Me.armhelp, Me.html, Me.home, Me.about})
        Me.hmenu.Name = "hmenu"
        Me.hmenu.ShortcutKeyDisplayString = ""
        Me.hmenu.Size = New System.Drawing.Size(48, 20)
        Me.hmenu.Text = "&Help"
        '
        'refhelp
        '
        Me.refhelp.BackColor = System.Drawing.SystemColors.ControlDark
        Me.refhelp.BackgroundImage = My.Resources.Resources.verti
        Me.refhelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.refhelp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.refhelp.Image = My.Resources.Resources.help
        Me.refhelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.refhelp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.refhelp.Name = "refhelp"
        Me.refhelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.refhelp.Size = New System.Drawing.Size(222, 28)
        Me.refhelp.Text = "&Lyrics help"
        '
        'objhelp
        '
        Me.objhelp.BackColor = System.Drawing.SystemColors.Control
        Me.objhelp.BackgroundImage = My.Resources.Resources.verti
        Me.objhelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.objhelp.Image = My.Resources.Resources.book3
        Me.objhelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.objhelp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.objhelp.Name = "objhelp"
        Me.objhelp.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.objhelp.Size = New System.Drawing.Size(222, 28)
        Me.objhelp.Text = "System &RPL"
        '
        'entryhelp
        '
        Me.entryhelp.BackColor = System.Drawing.SystemColors.Control
        Me.entryhelp.BackgroundImage = My.Resources.Resources.verti
        Me.entryhelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.entryhelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.entryhelp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.entryhelp.Name = "entryhelp"
        Me.entryhelp.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.entryhelp.Size = New System.Drawing.Size(222, 28)
        Me.entryhelp.Text = "&Entry points"
        '
        'sathelp
        '
        Me.sathelp.BackColor = System.Drawing.SystemColors.Control
        Me.sathelp.BackgroundImage = My.Resources.Resources.verti
        Me.sathelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.sathelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sathelp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.sathelp.Name = "sathelp"
        Me.sathelp.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.sathelp.Size = New System.Drawing.Size(222, 28)
        Me.sathelp.Text = "&Saturn CPU / ML"
        '
        'armhelp
        '
        Me.armhelp.BackColor = System.Drawing.SystemColors.Control
        Me.armhelp.BackgroundImage = My.Resources.Resources.verti
        Me.armhelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.armhelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.armhelp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.armhelp.Name = "armhelp"
        Me.armhelp.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.armhelp.Size = New System.Drawing.Size(222, 28)
        Me.armhelp.Text = "&ARM CPU"
        '
        'html
        '
        Me.html.BackColor = System.Drawing.SystemColors.ControlLight
        Me.html.BackgroundImage = My.Resources.Resources.verti
        Me.html.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.html.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.html.Image = My.Resources.Resources.globe
        Me.html.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.html.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.html.Name = "html"
        Me.html.Size = New System.Drawing.Size(222, 28)
        Me.html.Text = "&HTML tools / links"
        '
        'home
        '
        Me.home.BackColor = System.Drawing.SystemColors.ControlLight
        Me.home.BackgroundImage = My.Resources.Resources.verti
        Me.home.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.home.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.home.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.home.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.home.Name = "home"
        Me.home.Size = New System.Drawing.Size(222, 28)
        Me.home.Text = "&OpenFire Home"
        '
        'about
        '
        Me.about.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.about.Name = "about"
        Me.about.Size = New System.Drawing.Size(222, 28)
        Me.about.Text = "About"
        '
        'sta
        '
        Me.sta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.row, Me.rval, Me.col, Me.cval, Me.ToolStripSplitButton1, Me.scr, Me.recg, Me.idt, Me.idnt, Me.passlabel, Me.pass, Me.spacer, Me.progr})
        Me.sta.Location = New System.Drawing.Point(0, 614)
        Me.sta.Name = "sta"
        Me.sta.Size = New System.Drawing.Size(610, 25)
        Me.sta.TabIndex = 1
        Me.sta.Text = "StatusStrip1"
        '
        'row
        '
        Me.row.Name = "row"
        Me.row.Size = New System.Drawing.Size(35, 20)
        Me.row.Text = "Row"
        '
        'rval
        '
        Me.rval.AutoSize = False
        Me.rval.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rval.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.rval.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rval.Name = "rval"
        Me.rval.Size = New System.Drawing.Size(42, 20)
        Me.rval.Text = "0"
        Me.rval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'col
        '
        Me.col.Name = "col"
        Me.col.Size = New System.Drawing.Size(28, 20)
        Me.col.Text = "Col"
        '
        'cval
        '
        Me.cval.AutoSize = False
        Me.cval.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cval.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.cval.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cval.Name = "cval"
        Me.cval.Size = New System.Drawing.Size(42, 20)
        Me.cval.Text = "0"
        Me.cval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(0, 20)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'scr
        '
        Me.scr.BackColor = System.Drawing.SystemColors.Control
        Me.scr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.scr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.scr.Name = "scr"
        Me.scr.Size = New System.Drawing.Size(40, 20)
        Me.scr.Text = "Sens"
        '
        'recg
        '
        Me.recg.AutoSize = False
        Me.recg.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.recg.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.recg.Font = New System.Drawing.Font("Marlett", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.recg.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.recg.Name = "recg"
        Me.recg.Size = New System.Drawing.Size(21, 20)
        Me.recg.Text = "a"
        '
        'idt
        '
        Me.idt.BackColor = System.Drawing.SystemColors.Control
        Me.idt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.idt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.idt.Name = "idt"
        Me.idt.Size = New System.Drawing.Size(35, 20)
        Me.idt.Text = "Idnt"
        '
        'idnt
        '
        Me.idnt.AutoSize = False
        Me.idnt.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.idnt.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.idnt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.idnt.Font = New System.Drawing.Font("Marlett", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.idnt.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.idnt.Name = "idnt"
        Me.idnt.Size = New System.Drawing.Size(21, 20)
        Me.idnt.Text = "a"
        '
        'passlabel
        '
        Me.passlabel.Name = "passlabel"
        Me.passlabel.Size = New System.Drawing.Size(38, 20)
        Me.passlabel.Text = "Pass"
        '
        'pass
        '
        Me.pass.AutoSize = False
        Me.pass.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pass.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.pass.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(21, 20)
        Me.pass.Text = "1"
        '
        'spacer
        '
        Me.spacer.AutoSize = False
        Me.spacer.Name = "spacer"
        Me.spacer.Size = New System.Drawing.Size(13, 20)
        Me.spacer.Text = " "
        '
        'progr
        '
        Me.progr.AutoSize = False
        Me.progr.Name = "progr"
        Me.progr.Size = New System.Drawing.Size(150, 19)
        '
        'tab
        '
        Me.tab.Controls.Add(Me.tab1)
        Me.tab.Controls.Add(Me.tab2)
        Me.tab.Controls.Add(Me.tab3)
        Me.tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tab.Location = New System.Drawing.Point(12, 26)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(587, 554)
        Me.tab.TabIndex = 2
        '
        'tab1
        '
        Me.tab1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tab1.Controls.Add(Me.source)
        Me.tab1.Location = New System.Drawing.Point(4, 25)
        Me.tab1.Name = "tab1"
        Me.tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.tab1.Size = New System.Drawing.Size(579, 525)
        Me.tab1.TabIndex = 0
        Me.tab1.Text = "Code View"
        '
        'source
        '
        Me.source.AcceptsTab = True
        Me.source.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.source.DetectUrls = False
        Me.source.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.source.HideSelection = False
        Me.source.Location = New System.Drawing.Point(0, 0)
        Me.source.Name = "source"
        Me.source.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.source.Size = New System.Drawing.Size(579, 390)
        Me.source.TabIndex = 1
        Me.source.Text = "::" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & ";" & Global.Microsoft.VisualBasic.ChrW(10) & "@"
        Me.source.WordWrap = False
        '
        'tab2
        '
        Me.tab2.AllowDrop = True
        Me.tab2.AutoScroll = True
        Me.tab2.BackColor = System.Drawing.SystemColors.Control
        Me.tab2.Controls.Add(Me.pic)
        Me.tab2.Controls.Add(Me.status)
        Me.tab2.Controls.Add(Me.cmenu)
        Me.tab2.Location = New System.Drawing.Point(4, 25)
        Me.tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.tab2.Name = "tab2"
        Me.tab2.Size = New System.Drawing.Size(579, 525)
        Me.tab2.TabIndex = 1
        Me.tab2.Text = "Image converter"
        '
        'pic
        '
        Me.pic.BackColor = System.Drawing.Color.Ivory
        Me.pic.Location = New System.Drawing.Point(0, 48)
        Me.pic.Margin = New System.Windows.Forms.Padding(0)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(300, 250)
        Me.pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic.TabIndex = 3
        Me.pic.TabStop = False
        Me.pic.WaitOnLoad = True
        '
        'status
        '
        Me.status.AutoSize = True
        Me.status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.status.Location = New System.Drawing.Point(0, 29)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(129, 16)
        Me.status.TabIndex = 4
        Me.status.Text = "Drag image file here"
        '
        'cmenu
        '
        Me.cmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.icode, Me.cfile, Me.ifile, Me.batch})
        Me.cmenu.Location = New System.Drawing.Point(0, 0)
        Me.cmenu.Name = "cmenu"
        Me.cmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.cmenu.Size = New System.Drawing.Size(579, 28)
        Me.cmenu.TabIndex = 5
        Me.cmenu.Text = "MenuStrip1"
        '
        'icode
        '
        Me.icode.Image = My.Resources.Resources.hpob
        Me.icode.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.icode.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.icode.Name = "icode"
        Me.icode.Size = New System.Drawing.Size(96, 24)
        Me.icode.Text = "to &Code"
        Me.icode.ToolTipText = "Import to code"
        '
        'cfile
        '
        Me.cfile.Image = My.Resources.Resources.save
        Me.cfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cfile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cfile.Name = "cfile"
        Me.cfile.Size = New System.Drawing.Size(85, 24)
        Me.cfile.Text = "to &File"
        Me.cfile.ToolTipText = "Convert to file"
        '
        'batch
        '
        Me.batch.Image = My.Resources.Resources.element
        Me.batch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.batch.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.batch.Name = "batch"
        Me.batch.Size = New System.Drawing.Size(140, 24)
        Me.batch.Text = "Batch Convert"
        '
        'ifile
        '
        Me.ifile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hp48, Me.hp49, Me.ToolStripSeparator6, Me.grob4, Me.grob2, Me.grob, Me.pf2, Me.pf3, Me.pf4, Me.pf5, Me.ToolStripSeparator7, Me.gmask})
        Me.ifile.Image = My.Resources.Resources.options2
        Me.ifile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ifile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ifile.Name = "ifile"
        Me.ifile.Size = New System.Drawing.Size(125, 24)
        Me.ifile.Text = "&GROB format"
        Me.ifile.ToolTipText = "GROB format options"
        '
        'hp48
        '
        Me.hp48.Name = "hp48"
        Me.hp48.Size = New System.Drawing.Size(216, 22)
        Me.hp48.Text = "HP-48"
        '
        'hp49
        '
        Me.hp49.Checked = True
        Me.hp49.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hp49.Name = "hp49"
        Me.hp49.Size = New System.Drawing.Size(216, 22)
        Me.hp49.Text = "HP-49 / 49G+ / 50G+"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(213, 6)
        '
        'grob4
        '
        Me.grob4.Checked = True
        Me.grob4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.grob4.Name = "grob4"
        Me.grob4.Size = New System.Drawing.Size(216, 22)
        Me.grob4.Text = "4-bit OpenFire"
        '
        'grob2
        '
        Me.grob2.Name = "grob2"
        Me.grob2.Size = New System.Drawing.Size(216, 22)
        Me.grob2.Text = "2-bit OpenFire"
        '
        'grob
        '
        Me.grob.Name = "grob"
        Me.grob.Size = New System.Drawing.Size(216, 22)
        Me.grob.Text = "1-bit standard GROB"
        '
        'pf2
        '
        Me.pf2.Name = "pf2"
        Me.pf2.Size = New System.Drawing.Size(216, 22)
        Me.pf2.Text = "2 pgs. page-flipping"
        '
        'pf3
        '
        Me.pf3.Name = "pf3"
        Me.pf3.Size = New System.Drawing.Size(216, 22)
        Me.pf3.Text = "3 pgs. page-flipping"
        '
        'pf4
        '
        Me.pf4.Name = "pf4"
        Me.pf4.Size = New System.Drawing.Size(216, 22)
        Me.pf4.Text = "4 pgs. page-flipping"
        '
        'pf5
        '
        Me.pf5.Name = "pf5"
        Me.pf5.Size = New System.Drawing.Size(216, 22)
        Me.pf5.Text = "5 pgs. page-flipping"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(213, 6)
        '
        'gmask
        '
        Me.gmask.Name = "gmask"
        Me.gmask.Size = New System.Drawing.Size(216, 22)
        Me.gmask.Text = "sprite/transparency"
        '
        'tab3
        '
        Me.tab3.BackColor = System.Drawing.SystemColors.Window
        Me.tab3.Controls.Add(Me.prop5)
        Me.tab3.Controls.Add(Me.screen)
        Me.tab3.Controls.Add(Me.dmenu)
        Me.tab3.Controls.Add(Me.formstat)
        Me.tab3.Controls.Add(Me.prop0)
        Me.tab3.Controls.Add(Me.prop1)
        Me.tab3.Controls.Add(Me.prop3)
        Me.tab3.Controls.Add(Me.prop2)
        Me.tab3.Controls.Add(Me.prop4)
        Me.tab3.Location = New System.Drawing.Point(4, 25)
        Me.tab3.Margin = New System.Windows.Forms.Padding(0)
        Me.tab3.Name = "tab3"
        Me.tab3.Size = New System.Drawing.Size(579, 525)
        Me.tab3.TabIndex = 2
        Me.tab3.Text = "Form Designer"
        '
        'prop5
        '
        Me.prop5.BackColor = System.Drawing.SystemColors.Window
        Me.prop5.Controls.Add(Me.handler)
        Me.prop5.Location = New System.Drawing.Point(0, 294)
        Me.prop5.Name = "prop5"
        Me.prop5.Size = New System.Drawing.Size(401, 201)
        Me.prop5.TabIndex = 14
        Me.prop5.TabStop = False
        Me.prop5.Text = "Form Handler"
        '
        'handler
        '
        Me.handler.AcceptsTab = True
        Me.handler.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.handler.DetectUrls = False
        Me.handler.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.handler.Location = New System.Drawing.Point(6, 16)
        Me.handler.Name = "handler"
        Me.handler.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.handler.Size = New System.Drawing.Size(395, 178)
        Me.handler.TabIndex = 0
        Me.handler.Text = "'DROPFALSE "
        '
        'screen
        '
        Me.screen.BackColor = System.Drawing.Color.Ivory
        Me.screen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.screen.Controls.Add(Me.help)
        Me.screen.Controls.Add(Me.menu)
        Me.screen.Controls.Add(Me.title)
        Me.screen.Controls.Add(Me.titlebar)
        Me.screen.Location = New System.Drawing.Point(0, 48)
        Me.screen.Margin = New System.Windows.Forms.Padding(0)
        Me.screen.Name = "screen"
        Me.screen.Size = New System.Drawing.Size(396, 240)
        Me.screen.TabIndex = 0
        '
        'help
        '
        Me.help.BackColor = System.Drawing.SystemColors.Control
        Me.help.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.help.ForeColor = System.Drawing.SystemColors.GrayText
        Me.help.Location = New System.Drawing.Point(0, 190)
        Me.help.Name = "help"
        Me.help.Size = New System.Drawing.Size(396, 24)
        Me.help.TabIndex = 6
        Me.help.Text = "Help display area"
        Me.help.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menu
        '
        Me.menu.BackColor = System.Drawing.SystemColors.GrayText
        Me.menu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.menu.ForeColor = System.Drawing.SystemColors.Control
        Me.menu.Location = New System.Drawing.Point(0, 214)
        Me.menu.Name = "menu"
        Me.menu.Size = New System.Drawing.Size(396, 24)
        Me.menu.TabIndex = 5
        Me.menu.Text = "Menu area"
        Me.menu.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'title
        '
        Me.title.AutoSize = True
        Me.title.BackColor = System.Drawing.Color.Ivory
        Me.title.Font = New System.Drawing.Font("Lucida Console", 14.0!)
        Me.title.Location = New System.Drawing.Point(161, 2)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(64, 19)
        Me.title.TabIndex = 3
        Me.title.Text = "title"
        Me.title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'titlebar
        '
        Me.titlebar.BackColor = System.Drawing.SystemColors.GrayText
        Me.titlebar.Location = New System.Drawing.Point(0, 0)
        Me.titlebar.Name = "titlebar"
        Me.titlebar.Size = New System.Drawing.Size(396, 24)
        Me.titlebar.TabIndex = 4
        '
        'dmenu
        '
        Me.dmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.formtocode, Me.formtofile, Me.additem})
        Me.dmenu.Location = New System.Drawing.Point(0, 0)
        Me.dmenu.Name = "dmenu"
        Me.dmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.dmenu.Size = New System.Drawing.Size(579, 28)
        Me.dmenu.TabIndex = 13
        Me.dmenu.Text = "MenuStrip1"
        '
        'formtocode
        '
        Me.formtocode.Image = My.Resources.Resources.hpob
        Me.formtocode.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.formtocode.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.formtocode.Name = "formtocode"
        Me.formtocode.Size = New System.Drawing.Size(96, 24)
        Me.formtocode.Text = "to &Code"
        '
        'formtofile
        '
        Me.formtofile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lform, Me.sform, Me.ToolStripSeparator2, Me.cform})
        Me.formtofile.Image = My.Resources.Resources.options
        Me.formtofile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.formtofile.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.formtofile.Name = "formtofile"
        Me.formtofile.Size = New System.Drawing.Size(77, 24)
        Me.formtofile.Text = "&Form"
        '
        'lform
        '
        Me.lform.AutoSize = False
        Me.lform.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lform.Image = My.Resources.Resources.open
        Me.lform.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lform.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.lform.Name = "lform"
        Me.lform.ShowShortcutKeys = False
        Me.lform.Size = New System.Drawing.Size(110, 26)
        Me.lform.Text = "&Open"
        '
        'sform
        '
        Me.sform.AutoSize = False
        Me.sform.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.sform.Image = My.Resources.Resources.save
        Me.sform.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sform.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.sform.Name = "sform"
        Me.sform.ShowShortcutKeys = False
        Me.sform.Size = New System.Drawing.Size(110, 26)
        Me.sform.Text = "&Save"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(107, 6)
        '
        'cform
        '
        Me.cform.AutoSize = False
        Me.cform.Image = My.Resources.Resources.rnew
        Me.cform.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cform.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cform.Name = "cform"
        Me.cform.ShowShortcutKeys = False
        Me.cform.Size = New System.Drawing.Size(110, 26)
        Me.cform.Text = "&Clear"
        '
        'additem
        '
        Me.additem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.item1, Me.item2, Me.item3, Me.item4, Me.item5, Me.item6})
        Me.additem.Image = My.Resources.Resources.element
        Me.additem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.additem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.additem.Name = "additem"
        Me.additem.Size = New System.Drawing.Size(105, 24)
        Me.additem.Text = "Add Item"
        '
        'item1
        '
        Me.item1.Image = My.Resources.Resources.label
        Me.item1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.item1.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.item1.Name = "item1"
        Me.item1.ShowShortcutKeys = False
        Me.item1.Size = New System.Drawing.Size(174, 26)
        Me.item1.Text = "&Label"
        '
        'item2
        '
        Me.item2.Image = My.Resources.Resources.data
        Me.item2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.item2.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.item2.Name = "item2"
        Me.item2.ShowShortcutKeys = False
        Me.item2.Size = New System.Drawing.Size(174, 26)
        Me.item2.Text = "&Data Field"
        '
        'item3
        '
        Me.item3.Image = My.Resources.Resources.extended
        Me.item3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.item3.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.item3.Name = "item3"
        Me.item3.ShowShortcutKeys = False
        Me.item3.Size = New System.Drawing.Size(174, 26)
        Me.item3.Text = "&Extended Data"
        '
        'item4
        '
        Me.item4.Image = My.Resources.Resources.check
        Me.item4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.item4.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.item4.Name = "item4"
        Me.item4.ShowShortcutKeys = False
        Me.item4.Size = New System.Drawing.Size(174, 26)
        Me.item4.Text = "&Check Field"
        '
        'item5
        '
        Me.item5.Image = My.Resources.Resources.list
        Me.item5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.item5.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.item5.Name = "item5"
        Me.item5.ShowShortcutKeys = False
        Me.item5.Size = New System.Drawing.Size(174, 26)
        Me.item5.Text = "C&hoose Field"
        '
        'item6
        '
        Me.item6.Image = My.Resources.Resources.combo
        Me.item6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.item6.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.item6.Name = "item6"
        Me.item6.ShowShortcutKeys = False
        Me.item6.Size = New System.Drawing.Size(174, 26)
        Me.item6.Text = "Co&mbo Field"
        '
        'formstat
        '
        Me.formstat.BackColor = System.Drawing.SystemColors.Control
        Me.formstat.Location = New System.Drawing.Point(0, 28)
        Me.formstat.Name = "formstat"
        Me.formstat.Size = New System.Drawing.Size(579, 21)
        Me.formstat.TabIndex = 15
        Me.formstat.Text = "Form Layout"
        '
        'prop0
        '
        Me.prop0.BackColor = System.Drawing.SystemColors.Window
        Me.prop0.Controls.Add(Me.FlowLayoutPanel2)
        Me.prop0.Controls.Add(Me.FlowLayoutPanel1)
        Me.prop0.Controls.Add(Me.Label2)
        Me.prop0.Controls.Add(Me.titleinput)
        Me.prop0.Controls.Add(Me.Label4)
        Me.prop0.Controls.Add(Me.Label3)
        Me.prop0.Location = New System.Drawing.Point(400, 48)
        Me.prop0.Margin = New System.Windows.Forms.Padding(0)
        Me.prop0.Name = "prop0"
        Me.prop0.Padding = New System.Windows.Forms.Padding(0)
        Me.prop0.Size = New System.Drawing.Size(148, 447)
        Me.prop0.TabIndex = 16
        Me.prop0.TabStop = False
        Me.prop0.Text = "Form Properties"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.ifmain)
        Me.FlowLayoutPanel2.Controls.Add(Me.doinputform)
        Me.FlowLayoutPanel2.Controls.Add(Me.inform)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(7, 174)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(131, 75)
        Me.FlowLayoutPanel2.TabIndex = 0
        '
        'ifmain
        '
        Me.ifmain.AutoSize = True
        Me.ifmain.Checked = True
        Me.ifmain.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ifmain.Location = New System.Drawing.Point(3, 3)
        Me.ifmain.Name = "ifmain"
        Me.ifmain.Size = New System.Drawing.Size(81, 17)
        Me.ifmain.TabIndex = 0
        Me.ifmain.TabStop = True
        Me.ifmain.Text = "^IfMain"
        Me.ifmain.UseVisualStyleBackColor = True
        '
        'doinputform
        '
        Me.doinputform.AutoSize = True
        Me.doinputform.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.doinputform.Location = New System.Drawing.Point(3, 26)
        Me.doinputform.Name = "doinputform"
        Me.doinputform.Size = New System.Drawing.Size(113, 17)
        Me.doinputform.TabIndex = 1
        Me.doinputform.Text = "DoInputForm"
        Me.doinputform.UseVisualStyleBackColor = True
        '
        'inform
        '
        Me.inform.AutoSize = True
        Me.inform.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inform.Location = New System.Drawing.Point(3, 49)
        Me.inform.Name = "inform"
        Me.inform.Size = New System.Drawing.Size(137, 17)
        Me.inform.TabIndex = 2
        Me.inform.Text = "InForm Builder"
        Me.inform.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.layout1)
        Me.FlowLayoutPanel1.Controls.Add(Me.layout2)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(7, 92)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(104, 50)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'layout1
        '
        Me.layout1.AutoSize = True
        Me.layout1.Checked = True
        Me.layout1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layout1.Location = New System.Drawing.Point(3, 3)
        Me.layout1.Name = "layout1"
        Me.layout1.Size = New System.Drawing.Size(89, 17)
        Me.layout1.TabIndex = 0
        Me.layout1.TabStop = True
        Me.layout1.Text = "132 X 80"
        Me.layout1.UseVisualStyleBackColor = True
        '
        'layout2
        '
        Me.layout2.AutoSize = True
        Me.layout2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layout2.Location = New System.Drawing.Point(3, 26)
        Me.layout2.Name = "layout2"
        Me.layout2.Size = New System.Drawing.Size(89, 17)
        Me.layout2.TabIndex = 1
        Me.layout2.Text = "132 X 64"
        Me.layout2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 156)
        Me.Label2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Style :"
        '
        'titleinput
        '
        Me.titleinput.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titleinput.Location = New System.Drawing.Point(7, 40)
        Me.titleinput.Name = "titleinput"
        Me.titleinput.Size = New System.Drawing.Size(142, 20)
        Me.titleinput.TabIndex = 3
        Me.titleinput.Text = "title"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 23)
        Me.Label4.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "TITLE:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 74)
        Me.Label3.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Size :"
        '
        'prop1
        '
        Me.prop1.BackColor = System.Drawing.SystemColors.Window
        Me.prop1.Controls.Add(Me.posx1)
        Me.prop1.Controls.Add(Me.posy1)
        Me.prop1.Controls.Add(Me.Label10)
        Me.prop1.Controls.Add(Me.Label11)
        Me.prop1.Controls.Add(Me.Label9)
        Me.prop1.Controls.Add(Me.Label8)
        Me.prop1.Controls.Add(Me.height1)
        Me.prop1.Controls.Add(Me.width1)
        Me.prop1.Controls.Add(Me.Label7)
        Me.prop1.Controls.Add(Me.Label6)
        Me.prop1.Controls.Add(Me.text1)
        Me.prop1.Controls.Add(Me.Label5)
        Me.prop1.Location = New System.Drawing.Point(400, 48)
        Me.prop1.Margin = New System.Windows.Forms.Padding(0)
        Me.prop1.Name = "prop1"
        Me.prop1.Padding = New System.Windows.Forms.Padding(0)
        Me.prop1.Size = New System.Drawing.Size(148, 240)
        Me.prop1.TabIndex = 17
        Me.prop1.TabStop = False
        Me.prop1.Text = "Label"
        Me.prop1.Visible = False
        '
        'posx1
        '
        Me.posx1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posx1.Location = New System.Drawing.Point(24, 85)
        Me.posx1.Name = "posx1"
        Me.posx1.Size = New System.Drawing.Size(40, 20)
        Me.posx1.TabIndex = 0
        Me.posx1.Text = "0"
        Me.posx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'posy1
        '
        Me.posy1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posy1.Location = New System.Drawing.Point(87, 85)
        Me.posy1.Name = "posy1"
        Me.posy1.Size = New System.Drawing.Size(40, 20)
        Me.posy1.TabIndex = 1
        Me.posy1.Text = "0"
        Me.posy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label10.Location = New System.Drawing.Point(7, 151)
        Me.Label10.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "height"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label11.Location = New System.Drawing.Point(13, 132)
        Me.Label11.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "width"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(71, 88)
        Me.Label9.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Y"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 88)
        Me.Label8.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "X"
        '
        'height1
        '
        Me.height1.Enabled = False
        Me.height1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.height1.Location = New System.Drawing.Point(61, 151)
        Me.height1.Name = "height1"
        Me.height1.ReadOnly = True
        Me.height1.Size = New System.Drawing.Size(50, 20)
        Me.height1.TabIndex = 6
        Me.height1.Text = "0"
        Me.height1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'width1
        '
        Me.width1.Enabled = False
        Me.width1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.width1.Location = New System.Drawing.Point(61, 130)
        Me.width1.Name = "width1"
        Me.width1.ReadOnly = True
        Me.width1.Size = New System.Drawing.Size(50, 20)
        Me.width1.TabIndex = 7
        Me.width1.Text = "0"
        Me.width1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(7, 112)
        Me.Label7.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Size :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 67)
        Me.Label6.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Position :"
        '
        'text1
        '
        Me.text1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text1.Location = New System.Drawing.Point(7, 40)
        Me.text1.Name = "text1"
        Me.text1.Size = New System.Drawing.Size(142, 20)
        Me.text1.TabIndex = 10
        Me.text1.Text = "Label"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 21)
        Me.Label5.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "TEXT:"
        '
        'prop3
        '
        Me.prop3.BackColor = System.Drawing.SystemColors.Window
        Me.prop3.Controls.Add(Me.reset3)
        Me.prop3.Controls.Add(Me.Label36)
        Me.prop3.Controls.Add(Me.init3)
        Me.prop3.Controls.Add(Me.Label27)
        Me.prop3.Controls.Add(Me.help3)
        Me.prop3.Controls.Add(Me.Label26)
        Me.prop3.Controls.Add(Me.posx3)
        Me.prop3.Controls.Add(Me.posy3)
        Me.prop3.Controls.Add(Me.Label23)
        Me.prop3.Controls.Add(Me.Label24)
        Me.prop3.Controls.Add(Me.Label25)
        Me.prop3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.prop3.Location = New System.Drawing.Point(400, 48)
        Me.prop3.Margin = New System.Windows.Forms.Padding(0)
        Me.prop3.Name = "prop3"
        Me.prop3.Padding = New System.Windows.Forms.Padding(0)
        Me.prop3.Size = New System.Drawing.Size(148, 447)
        Me.prop3.TabIndex = 18
        Me.prop3.TabStop = False
        Me.prop3.Text = "Check Field"
        Me.prop3.Visible = False
        '
        'reset3
        '
        Me.reset3.AutoSize = True
        Me.reset3.Location = New System.Drawing.Point(24, 128)
        Me.reset3.Name = "reset3"
        Me.reset3.Size = New System.Drawing.Size(79, 20)
        Me.reset3.TabIndex = 0
        Me.reset3.Text = "checked"
        Me.reset3.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 107)
        Me.Label36.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(95, 16)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Reset value:"
        '
        'init3
        '
        Me.init3.AutoSize = True
        Me.init3.Location = New System.Drawing.Point(24, 85)
        Me.init3.Name = "init3"
        Me.init3.Size = New System.Drawing.Size(79, 20)
        Me.init3.TabIndex = 2
        Me.init3.Text = "checked"
        Me.init3.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 66)
        Me.Label27.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(91, 16)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Initial value:"
        '
        'help3
        '
        Me.help3.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.help3.Location = New System.Drawing.Point(6, 170)
        Me.help3.Name = "help3"
        Me.help3.Size = New System.Drawing.Size(143, 20)
        Me.help3.TabIndex = 4
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 152)
        Me.Label26.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 16)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Help:"
        '
        'posx3
        '
        Me.posx3.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posx3.Location = New System.Drawing.Point(24, 38)
        Me.posx3.Name = "posx3"
        Me.posx3.Size = New System.Drawing.Size(40, 20)
        Me.posx3.TabIndex = 6
        Me.posx3.Text = "0"
        Me.posx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'posy3
        '
        Me.posy3.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posy3.Location = New System.Drawing.Point(87, 38)
        Me.posy3.Name = "posy3"
        Me.posy3.Size = New System.Drawing.Size(40, 20)
        Me.posy3.TabIndex = 7
        Me.posy3.Text = "0"
        Me.posy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.Location = New System.Drawing.Point(71, 41)
        Me.Label23.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 16)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Y"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 41)
        Me.Label24.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 16)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "X"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.Location = New System.Drawing.Point(5, 21)
        Me.Label25.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Position :"
        '
        'prop2
        '
        Me.prop2.BackColor = System.Drawing.SystemColors.Window
        Me.prop2.Controls.Add(Me.Label19)
        Me.prop2.Controls.Add(Me.ticks2)
        Me.prop2.Controls.Add(Me.Label22)
        Me.prop2.Controls.Add(Me.allow2)
        Me.prop2.Controls.Add(Me.help2)
        Me.prop2.Controls.Add(Me.Label21)
        Me.prop2.Controls.Add(Me.reset2)
        Me.prop2.Controls.Add(Me.Label20)
        Me.prop2.Controls.Add(Me.posx2)
        Me.prop2.Controls.Add(Me.posy2)
        Me.prop2.Controls.Add(Me.Label12)
        Me.prop2.Controls.Add(Me.Label13)
        Me.prop2.Controls.Add(Me.Label14)
        Me.prop2.Controls.Add(Me.Label15)
        Me.prop2.Controls.Add(Me.height2)
        Me.prop2.Controls.Add(Me.width2)
        Me.prop2.Controls.Add(Me.Label16)
        Me.prop2.Controls.Add(Me.Label17)
        Me.prop2.Controls.Add(Me.init2)
        Me.prop2.Controls.Add(Me.Label18)
        Me.prop2.Location = New System.Drawing.Point(400, 48)
        Me.prop2.Margin = New System.Windows.Forms.Padding(0)
        Me.prop2.Name = "prop2"
        Me.prop2.Padding = New System.Windows.Forms.Padding(0)
        Me.prop2.Size = New System.Drawing.Size(148, 447)
        Me.prop2.TabIndex = 19
        Me.prop2.TabStop = False
        Me.prop2.Text = "Data Field"
        Me.prop2.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 125)
        Me.Label19.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Allow types :"
        '
        'ticks2
        '
        Me.ticks2.AutoSize = True
        Me.ticks2.Location = New System.Drawing.Point(9, 289)
        Me.ticks2.Name = "ticks2"
        Me.ticks2.Size = New System.Drawing.Size(108, 20)
        Me.ticks2.TabIndex = 1
        Me.ticks2.Text = "include "" ticks"
        Me.ticks2.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 270)
        Me.Label22.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 16)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Algebaric:"
        '
        'allow2
        '
        Me.allow2.CheckOnClick = True
        Me.allow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.allow2.FormattingEnabled = True
        Me.allow2.Items.AddRange(New Object() {"* all types *", "Real" & Global.Microsoft.VisualBasic.ChrW(9) & "%", "Compl" & Global.Microsoft.VisualBasic.ChrW(9) & "C%", "Binary" & Global.Microsoft.VisualBasic.ChrW(9) & "HXS", "Bint" & Global.Microsoft.VisualBasic.ChrW(9) & "BINT", "Integer" & Global.Microsoft.VisualBasic.ChrW(9) & "ZINT", "String" & Global.Microsoft.VisualBasic.ChrW(9) & "STR", "Unit", "List" & Global.Microsoft.VisualBasic.ChrW(9) & "{ }", "Array" & Global.Microsoft.VisualBasic.ChrW(9) & "[ ]", "ALG" & Global.Microsoft.VisualBasic.ChrW(9) & "SYMB", "Global" & Global.Microsoft.VisualBasic.ChrW(9) & "ID", "Local" & Global.Microsoft.VisualBasic.ChrW(9) & "LAM"})
        Me.allow2.Location = New System.Drawing.Point(8, 142)
        Me.allow2.Name = "allow2"
        Me.allow2.Size = New System.Drawing.Size(142, 116)
        Me.allow2.TabIndex = 3
        '
        'help2
        '
        Me.help2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.help2.Location = New System.Drawing.Point(7, 420)
        Me.help2.Name = "help2"
        Me.help2.Size = New System.Drawing.Size(142, 20)
        Me.help2.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 403)
        Me.Label21.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 16)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Help:"
        '
        'reset2
        '
        Me.reset2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reset2.Location = New System.Drawing.Point(7, 377)
        Me.reset2.Name = "reset2"
        Me.reset2.Size = New System.Drawing.Size(142, 20)
        Me.reset2.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 360)
        Me.Label20.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Reset value:"
        '
        'posx2
        '
        Me.posx2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posx2.Location = New System.Drawing.Point(24, 38)
        Me.posx2.Name = "posx2"
        Me.posx2.Size = New System.Drawing.Size(40, 20)
        Me.posx2.TabIndex = 8
        Me.posx2.Text = "0"
        Me.posx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'posy2
        '
        Me.posy2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posy2.Location = New System.Drawing.Point(87, 38)
        Me.posy2.Name = "posy2"
        Me.posy2.Size = New System.Drawing.Size(40, 20)
        Me.posy2.TabIndex = 9
        Me.posy2.Text = "0"
        Me.posy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 100)
        Me.Label12.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 16)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "height"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 81)
        Me.Label13.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "width"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(71, 41)
        Me.Label14.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 16)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Y"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 41)
        Me.Label15.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "X"
        '
        'height2
        '
        Me.height2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.height2.Location = New System.Drawing.Point(61, 100)
        Me.height2.Name = "height2"
        Me.height2.Size = New System.Drawing.Size(50, 20)
        Me.height2.TabIndex = 14
        Me.height2.Text = "0"
        Me.height2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'width2
        '
        Me.width2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.width2.Location = New System.Drawing.Point(61, 79)
        Me.width2.Name = "width2"
        Me.width2.Size = New System.Drawing.Size(50, 20)
        Me.width2.TabIndex = 15
        Me.width2.Text = "0"
        Me.width2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 61)
        Me.Label16.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 16)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Size :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 21)
        Me.Label17.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Position :"
        '
        'init2
        '
        Me.init2.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.init2.Location = New System.Drawing.Point(7, 335)
        Me.init2.Name = "init2"
        Me.init2.Size = New System.Drawing.Size(142, 20)
        Me.init2.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 318)
        Me.Label18.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 16)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Initial value:"
        '
        'prop4
        '
        Me.prop4.BackColor = System.Drawing.SystemColors.Window
        Me.prop4.Controls.Add(Me.allow4)
        Me.prop4.Controls.Add(Me.reset4)
        Me.prop4.Controls.Add(Me.Label35)
        Me.prop4.Controls.Add(Me.Label34)
        Me.prop4.Controls.Add(Me.choose4)
        Me.prop4.Controls.Add(Me.init4)
        Me.prop4.Controls.Add(Me.Label42)
        Me.prop4.Controls.Add(Me.help4)
        Me.prop4.Controls.Add(Me.Label40)
        Me.prop4.Controls.Add(Me.posx4)
        Me.prop4.Controls.Add(Me.posy4)
        Me.prop4.Controls.Add(Me.Label28)
        Me.prop4.Controls.Add(Me.Label29)
        Me.prop4.Controls.Add(Me.Label30)
        Me.prop4.Controls.Add(Me.Label31)
        Me.prop4.Controls.Add(Me.height4)
        Me.prop4.Controls.Add(Me.width4)
        Me.prop4.Controls.Add(Me.Label32)
        Me.prop4.Controls.Add(Me.Label33)
        Me.prop4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.prop4.Location = New System.Drawing.Point(400, 48)
        Me.prop4.Margin = New System.Windows.Forms.Padding(0)
        Me.prop4.Name = "prop4"
        Me.prop4.Padding = New System.Windows.Forms.Padding(0)
        Me.prop4.Size = New System.Drawing.Size(148, 447)
        Me.prop4.TabIndex = 20
        Me.prop4.TabStop = False
        Me.prop4.Text = "List Field"
        Me.prop4.Visible = False
        '
        'allow4
        '
        Me.allow4.CheckOnClick = True
        Me.allow4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.allow4.FormattingEnabled = True
        Me.allow4.Items.AddRange(New Object() {"* all types *", "Real" & Global.Microsoft.VisualBasic.ChrW(9) & "%", "Compl" & Global.Microsoft.VisualBasic.ChrW(9) & "C%", "Binary" & Global.Microsoft.VisualBasic.ChrW(9) & "HXS", "Bint" & Global.Microsoft.VisualBasic.ChrW(9) & "BINT", "Integer" & Global.Microsoft.VisualBasic.ChrW(9) & "ZINT", "String" & Global.Microsoft.VisualBasic.ChrW(9) & "STR", "Unit", "List" & Global.Microsoft.VisualBasic.ChrW(9) & "{ }", "Array" & Global.Microsoft.VisualBasic.ChrW(9) & "[ ]", "ALG" & Global.Microsoft.VisualBasic.ChrW(9) & "SYMB", "Global" & Global.Microsoft.VisualBasic.ChrW(9) & "ID", "Local" & Global.Microsoft.VisualBasic.ChrW(9) & "LAM"})
        Me.allow4.Location = New System.Drawing.Point(8, 232)
        Me.allow4.Name = "allow4"
        Me.allow4.Size = New System.Drawing.Size(141, 84)
        Me.allow4.TabIndex = 0
        '
        'reset4
        '
        Me.reset4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reset4.Location = New System.Drawing.Point(8, 379)
        Me.reset4.Name = "reset4"
        Me.reset4.Size = New System.Drawing.Size(141, 20)
        Me.reset4.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.Location = New System.Drawing.Point(7, 362)
        Me.Label35.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 16)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Reset value:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 122)
        Me.Label34.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 16)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "List content:"
        '
        'choose4
        '
        Me.choose4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.choose4.Location = New System.Drawing.Point(8, 139)
        Me.choose4.Multiline = True
        Me.choose4.Name = "choose4"
        Me.choose4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.choose4.Size = New System.Drawing.Size(141, 88)
        Me.choose4.TabIndex = 4
        Me.choose4.Text = """label"", value"
        '
        'init4
        '
        Me.init4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.init4.Location = New System.Drawing.Point(8, 338)
        Me.init4.Name = "init4"
        Me.init4.Size = New System.Drawing.Size(141, 20)
        Me.init4.TabIndex = 5
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.Location = New System.Drawing.Point(8, 321)
        Me.Label42.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(91, 16)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Initial value:"
        '
        'help4
        '
        Me.help4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.help4.Location = New System.Drawing.Point(8, 420)
        Me.help4.Name = "help4"
        Me.help4.Size = New System.Drawing.Size(141, 20)
        Me.help4.TabIndex = 7
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 403)
        Me.Label40.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 16)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Help:"
        '
        'posx4
        '
        Me.posx4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posx4.Location = New System.Drawing.Point(24, 37)
        Me.posx4.Name = "posx4"
        Me.posx4.Size = New System.Drawing.Size(40, 20)
        Me.posx4.TabIndex = 9
        Me.posx4.Text = "0"
        Me.posx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'posy4
        '
        Me.posy4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posy4.Location = New System.Drawing.Point(87, 37)
        Me.posy4.Name = "posy4"
        Me.posy4.Size = New System.Drawing.Size(40, 20)
        Me.posy4.TabIndex = 10
        Me.posy4.Text = "0"
        Me.posy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(7, 100)
        Me.Label28.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 16)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "height"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.Location = New System.Drawing.Point(13, 81)
        Me.Label29.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 16)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "width"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.Location = New System.Drawing.Point(71, 40)
        Me.Label30.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 16)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Y"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 40)
        Me.Label31.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 16)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "X"
        '
        'height4
        '
        Me.height4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.height4.Location = New System.Drawing.Point(61, 100)
        Me.height4.Name = "height4"
        Me.height4.Size = New System.Drawing.Size(50, 20)
        Me.height4.TabIndex = 15
        Me.height4.Text = "0"
        Me.height4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'width4
        '
        Me.width4.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.width4.Location = New System.Drawing.Point(61, 79)
        Me.width4.Name = "width4"
        Me.width4.Size = New System.Drawing.Size(50, 20)
        Me.width4.TabIndex = 16
        Me.width4.Text = "0"
        Me.width4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 61)
        Me.Label32.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 16)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "Size :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(8, 21)
        Me.Label33.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "Position :"
        '
        'open
        '
        Me.open.Filter = "RPL files|*.rpl|ASM files|*.asm|TXT files|*.txt|Other|*.*"
        Me.open.RestoreDirectory = True
        Me.open.Title = "sysRPL OPEN :"
        '
        'save
        '
        Me.save.DefaultExt = "rpl"
        Me.save.Filter = "RPL files|*.rpl|ASM files|*.asm|TXT files|*.txt|Other|*.*"
        Me.save.RestoreDirectory = True
        Me.save.Title = "sysRPL SAVE :"
        '
        'import
        '
        Me.import.Title = "sysRPL Import :"
        '
        'export
        '
        Me.export.Title = "Image converter Export :"
        '
        'folder
        '
        Me.folder.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.folder.ShowNewFolderButton = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(610, 639)
        Me.Controls.Add(Me.sta)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.mmenu)
        Me.MainMenuStrip = Me.mmenu
        Me.Name = "Form1"
        Me.KeyPreview = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "sysRPL Lyrics 3"
        Me.mmenu.ResumeLayout(False)
        Me.mmenu.PerformLayout()
        Me.sta.ResumeLayout(False)
        Me.sta.PerformLayout()
        Me.tab.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.tab2.ResumeLayout(False)
        Me.tab2.PerformLayout()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmenu.ResumeLayout(False)
        Me.cmenu.PerformLayout()
        Me.tab3.ResumeLayout(False)
        Me.tab3.PerformLayout()
        Me.prop5.ResumeLayout(False)
        Me.screen.ResumeLayout(False)
        Me.screen.PerformLayout()
        Me.dmenu.ResumeLayout(False)
        Me.dmenu.PerformLayout()
        Me.prop0.ResumeLayout(False)
        Me.prop0.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.prop1.ResumeLayout(False)
        Me.prop1.PerformLayout()
        Me.prop3.ResumeLayout(False)
        Me.prop3.PerformLayout()
        Me.prop2.ResumeLayout(False)
        Me.prop2.PerformLayout()
        Me.prop4.ResumeLayout(False)
        Me.prop4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
