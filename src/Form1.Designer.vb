Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuItemsT1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.LowercaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UppercaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpacityT1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItemsT2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SetButton1 = New System.Windows.Forms.Button()
        Me.ExeBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.DescrBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.FTypesBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.iNameBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.FTypesBoxF2 = New FocusedTBox.FocusedTexBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TUndoT1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyAppsWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMyAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CompanyBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton1a = New System.Windows.Forms.RadioButton()
        Me.RadioButton1b = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DirectoryBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.URLBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LicenseBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OutputBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SetupBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.VLabel8 = New System.Windows.Forms.Label()
        Me.VLabel7 = New System.Windows.Forms.Label()
        Me.VersionBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.VLabel6 = New System.Windows.Forms.Label()
        Me.VLabel5 = New System.Windows.Forms.Label()
        Me.VLabel2 = New System.Windows.Forms.Label()
        Me.VLabel3 = New System.Windows.Forms.Label()
        Me.VLabel4 = New System.Windows.Forms.Label()
        Me.VLabel1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AddButton2 = New System.Windows.Forms.Button()
        Me.AddButton1 = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VLabel12 = New System.Windows.Forms.Label()
        Me.VLabel11 = New System.Windows.Forms.Label()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.VLabel10 = New System.Windows.Forms.Label()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.VLabel9 = New System.Windows.Forms.Label()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.DeselectButton1 = New System.Windows.Forms.Button()
        Me.SelectButton1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ValidT1 = New System.Windows.Forms.Timer(Me.components)
        Me.LayoutT1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusT1 = New System.Windows.Forms.Timer(Me.components)
        Me.LayoutT2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuItemsT1
        '
        Me.MenuItemsT1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1, Me.ToolStripSeparator6, Me.LowercaseToolStripMenuItem, Me.UppercaseToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(163, 198)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Enabled = False
        Me.UndoToolStripMenuItem1.Image = My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Enabled = False
        Me.RedoToolStripMenuItem1.Image = My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(159, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Image = My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Image = My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Image = My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(159, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(159, 6)
        '
        'LowercaseToolStripMenuItem
        '
        Me.LowercaseToolStripMenuItem.Name = "LowercaseToolStripMenuItem"
        Me.LowercaseToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LowercaseToolStripMenuItem.Text = "Lowercase"
        '
        'UppercaseToolStripMenuItem
        '
        Me.UppercaseToolStripMenuItem.Name = "UppercaseToolStripMenuItem"
        Me.UppercaseToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UppercaseToolStripMenuItem.Text = "Uppercase"
        '
        'OpacityT1
        '
        Me.OpacityT1.Enabled = True
        Me.OpacityT1.Interval = 50
        '
        'MenuItemsT2
        '
        Me.MenuItemsT2.Enabled = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'SetButton1
        '
        Me.SetButton1.Location = New System.Drawing.Point(390, 222)
        Me.SetButton1.Name = "SetButton1"
        Me.SetButton1.Size = New System.Drawing.Size(70, 23)
        Me.SetButton1.TabIndex = 71
        Me.SetButton1.Text = "Select"
        Me.ToolTip1.SetToolTip(Me.SetButton1, "Click to select an output folder for the Setup file")
        Me.SetButton1.UseVisualStyleBackColor = True
        '
        'ExeBoxF1
        '
        Me.ExeBoxF1.AllowDrop = True
        Me.ExeBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ExeBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExeBoxF1.Location = New System.Drawing.Point(120, 250)
        Me.ExeBoxF1.Mandatory = False
        Me.ExeBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.ExeBoxF1.Name = "ExeBoxF1"
        Me.ExeBoxF1.NumbersOnly = False
        Me.ExeBoxF1.Size = New System.Drawing.Size(340, 20)
        Me.ExeBoxF1.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.ExeBoxF1, "File path application's executive file")
        '
        'DescrBoxF1
        '
        Me.DescrBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DescrBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DescrBoxF1.Location = New System.Drawing.Point(120, 185)
        Me.DescrBoxF1.Mandatory = False
        Me.DescrBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.DescrBoxF1.Name = "DescrBoxF1"
        Me.DescrBoxF1.NumbersOnly = False
        Me.DescrBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.DescrBoxF1.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.DescrBoxF1, "Digital description")
        '
        'FTypesBoxF1
        '
        Me.FTypesBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FTypesBoxF1.Enabled = False
        Me.FTypesBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FTypesBoxF1.Location = New System.Drawing.Point(120, 365)
        Me.FTypesBoxF1.Mandatory = False
        Me.FTypesBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.FTypesBoxF1.Name = "FTypesBoxF1"
        Me.FTypesBoxF1.NumbersOnly = False
        Me.FTypesBoxF1.Size = New System.Drawing.Size(80, 20)
        Me.FTypesBoxF1.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.FTypesBoxF1, "Enter a file type without a period")
        '
        'iNameBoxF1
        '
        Me.iNameBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.iNameBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iNameBoxF1.Location = New System.Drawing.Point(120, 235)
        Me.iNameBoxF1.Mandatory = False
        Me.iNameBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.iNameBoxF1.Name = "iNameBoxF1"
        Me.iNameBoxF1.NumbersOnly = False
        Me.iNameBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.iNameBoxF1.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.iNameBoxF1, "Internal name")
        '
        'FTypesBoxF2
        '
        Me.FTypesBoxF2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FTypesBoxF2.Location = New System.Drawing.Point(120, 390)
        Me.FTypesBoxF2.Mandatory = False
        Me.FTypesBoxF2.MandatoryColor = System.Drawing.Color.Empty
        Me.FTypesBoxF2.Multiline = True
        Me.FTypesBoxF2.Name = "FTypesBoxF2"
        Me.FTypesBoxF2.NumbersOnly = False
        Me.FTypesBoxF2.Size = New System.Drawing.Size(265, 40)
        Me.FTypesBoxF2.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.FTypesBoxF2, "Enter a string containing file types, each of which is separated by a comma (Exam" & _
        "ple: rtf,txt)")
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip3
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(120, 275)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(340, 110)
        Me.ListView1.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.ListView1, "Drag and drop to this field resource files to be included in the installer package")
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File paths"
        Me.ColumnHeader1.Width = 310
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem1, Me.RemoveAllToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(153, 48)
        '
        'RemoveToolStripMenuItem1
        '
        Me.RemoveToolStripMenuItem1.Name = "RemoveToolStripMenuItem1"
        Me.RemoveToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.RemoveToolStripMenuItem1.Text = "Remove File"
        '
        'RemoveAllToolStripMenuItem1
        '
        Me.RemoveAllToolStripMenuItem1.Name = "RemoveAllToolStripMenuItem1"
        Me.RemoveAllToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.RemoveAllToolStripMenuItem1.Text = "Remove All Files"
        '
        'TUndoT1
        '
        Me.TUndoT1.Enabled = True
        Me.TUndoT1.Interval = 250
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripButton1, Me.ToolStripLabel2, Me.ToolStripButton3, Me.ToolStripLabel3, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(974, 39)
        Me.ToolStrip1.TabIndex = 246
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 36)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.ToolPrefs1
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "PrefsToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Click to open Preferences"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(19, 36)
        Me.ToolStripLabel2.Text = "    "
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.Tooldefault
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Click to set default settings"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(13, 36)
        Me.ToolStripLabel3.Text = "  "
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.ToolScript
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Click to generate Inno script code"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(974, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(173, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.toolStripSeparator10, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.toolStripSeparator11, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem1.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Enabled = False
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Enabled = False
        Me.RedoToolStripMenuItem.Image = My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'toolStripSeparator10
        '
        Me.toolStripSeparator10.Name = "toolStripSeparator10"
        Me.toolStripSeparator10.Size = New System.Drawing.Size(159, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'toolStripSeparator11
        '
        Me.toolStripSeparator11.Name = "toolStripSeparator11"
        Me.toolStripSeparator11.Size = New System.Drawing.Size(159, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MyAppsWebsiteToolStripMenuItem, Me.UsersGuideToolStripMenuItem, Me.VersionHistoryToolStripMenuItem, Me.SupportToolStripMenuItem, Me.ToolStripSeparator1, Me.UpdatesToolStripMenuItem, Me.DownloadUpdatesToolStripMenuItem, Me.ToolStripSeparator4, Me.PreferencesToolStripMenuItem, Me.AboutMyAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'MyAppsWebsiteToolStripMenuItem
        '
        Me.MyAppsWebsiteToolStripMenuItem.Image = My.Resources.Resources.Web
        Me.MyAppsWebsiteToolStripMenuItem.Name = "MyAppsWebsiteToolStripMenuItem"
        Me.MyAppsWebsiteToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.MyAppsWebsiteToolStripMenuItem.Text = "isScript's &Website"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Image = My.Resources.Resources.usersguide16
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.UsersGuideToolStripMenuItem.Text = "&User's Guide"
        '
        'VersionHistoryToolStripMenuItem
        '
        Me.VersionHistoryToolStripMenuItem.Image = My.Resources.Resources.History16
        Me.VersionHistoryToolStripMenuItem.Name = "VersionHistoryToolStripMenuItem"
        Me.VersionHistoryToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.VersionHistoryToolStripMenuItem.Text = "&Version History"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = My.Resources.Resources.Help
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SupportToolStripMenuItem.Text = "&Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Enabled = False
        Me.UpdatesToolStripMenuItem.Image = My.Resources.Resources.software_update
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.UpdatesToolStripMenuItem.Text = "Check Software Updates"
        '
        'DownloadUpdatesToolStripMenuItem
        '
        Me.DownloadUpdatesToolStripMenuItem.Enabled = False
        Me.DownloadUpdatesToolStripMenuItem.Image = My.Resources.Resources.download_site
        Me.DownloadUpdatesToolStripMenuItem.Name = "DownloadUpdatesToolStripMenuItem"
        Me.DownloadUpdatesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.DownloadUpdatesToolStripMenuItem.Text = "Download Updates"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(190, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Image = My.Resources.Resources.OptionsHS
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PreferencesToolStripMenuItem.Text = "&Preferences"
        '
        'AboutMyAppToolStripMenuItem
        '
        Me.AboutMyAppToolStripMenuItem.Image = My.Resources.Resources.about16
        Me.AboutMyAppToolStripMenuItem.Name = "AboutMyAppToolStripMenuItem"
        Me.AboutMyAppToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AboutMyAppToolStripMenuItem.Text = "&About isScript"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Architecture"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompanyBoxF1
        '
        Me.CompanyBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CompanyBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CompanyBoxF1.Location = New System.Drawing.Point(120, 100)
        Me.CompanyBoxF1.Mandatory = False
        Me.CompanyBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.CompanyBoxF1.Name = "CompanyBoxF1"
        Me.CompanyBoxF1.NumbersOnly = False
        Me.CompanyBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.CompanyBoxF1.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Application name: "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButton1a
        '
        Me.RadioButton1a.Checked = True
        Me.RadioButton1a.Location = New System.Drawing.Point(120, 20)
        Me.RadioButton1a.Name = "RadioButton1a"
        Me.RadioButton1a.Size = New System.Drawing.Size(80, 20)
        Me.RadioButton1a.TabIndex = 10
        Me.RadioButton1a.TabStop = True
        Me.RadioButton1a.Text = "x64"
        Me.RadioButton1a.UseVisualStyleBackColor = True
        '
        'RadioButton1b
        '
        Me.RadioButton1b.Location = New System.Drawing.Point(200, 20)
        Me.RadioButton1b.Name = "RadioButton1b"
        Me.RadioButton1b.Size = New System.Drawing.Size(80, 20)
        Me.RadioButton1b.TabIndex = 11
        Me.RadioButton1b.Text = "x86"
        Me.RadioButton1b.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(120, 50)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox1.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Company name: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Directory name: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DirectoryBoxF1
        '
        Me.DirectoryBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DirectoryBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DirectoryBoxF1.Location = New System.Drawing.Point(120, 125)
        Me.DirectoryBoxF1.Mandatory = False
        Me.DirectoryBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.DirectoryBoxF1.Name = "DirectoryBoxF1"
        Me.DirectoryBoxF1.NumbersOnly = False
        Me.DirectoryBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.DirectoryBoxF1.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 250)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Files: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(330, 102)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox1.TabIndex = 31
        Me.CheckBox1.Text = "Update Directory"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'URLBoxF1
        '
        Me.URLBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.URLBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.URLBoxF1.Location = New System.Drawing.Point(120, 150)
        Me.URLBoxF1.Mandatory = False
        Me.URLBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.URLBoxF1.Name = "URLBoxF1"
        Me.URLBoxF1.NumbersOnly = False
        Me.URLBoxF1.Size = New System.Drawing.Size(340, 20)
        Me.URLBoxF1.TabIndex = 50
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Application URL: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LicenseBoxF1
        '
        Me.LicenseBoxF1.AllowDrop = True
        Me.LicenseBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LicenseBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LicenseBoxF1.Location = New System.Drawing.Point(120, 175)
        Me.LicenseBoxF1.Mandatory = False
        Me.LicenseBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.LicenseBoxF1.Name = "LicenseBoxF1"
        Me.LicenseBoxF1.NumbersOnly = False
        Me.LicenseBoxF1.Size = New System.Drawing.Size(340, 20)
        Me.LicenseBoxF1.TabIndex = 60
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "License file: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputBoxF1
        '
        Me.OutputBoxF1.AllowDrop = True
        Me.OutputBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.OutputBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OutputBoxF1.Location = New System.Drawing.Point(120, 200)
        Me.OutputBoxF1.Mandatory = False
        Me.OutputBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.OutputBoxF1.Name = "OutputBoxF1"
        Me.OutputBoxF1.NumbersOnly = False
        Me.OutputBoxF1.Size = New System.Drawing.Size(340, 20)
        Me.OutputBoxF1.TabIndex = 70
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Output folder: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 225)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Setup name: "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetupBoxF1
        '
        Me.SetupBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.SetupBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SetupBoxF1.Location = New System.Drawing.Point(120, 225)
        Me.SetupBoxF1.Mandatory = False
        Me.SetupBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.SetupBoxF1.Name = "SetupBoxF1"
        Me.SetupBoxF1.NumbersOnly = False
        Me.SetupBoxF1.Size = New System.Drawing.Size(120, 20)
        Me.SetupBoxF1.TabIndex = 75
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(330, 52)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox2.TabIndex = 251
        Me.CheckBox2.Text = "Update Directory"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(20, 395)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(244, 17)
        Me.CheckBox3.TabIndex = 110
        Me.CheckBox3.Text = "Allow the user to change the application folder"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(20, 420)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(313, 17)
        Me.CheckBox4.TabIndex = 111
        Me.CheckBox4.Text = "Allow the user to start the application after Setup has finished"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Location = New System.Drawing.Point(20, 470)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(265, 17)
        Me.CheckBox6.TabIndex = 113
        Me.CheckBox6.Text = "Allow the user to disable Start Menu folder creation"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(20, 445)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(274, 17)
        Me.CheckBox5.TabIndex = 112
        Me.CheckBox5.Text = "Allow the user to change the Start Menu folder name"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(20, 495)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(210, 17)
        Me.CheckBox7.TabIndex = 114
        Me.CheckBox7.Text = "Allow the user to create a desktop icon"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(20, 520)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(239, 17)
        Me.CheckBox8.TabIndex = 115
        Me.CheckBox8.Text = "Allow the user to create a Quick Launch icon"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Controls.Add(Me.SetButton1)
        Me.GroupBox1.Controls.Add(Me.VLabel8)
        Me.GroupBox1.Controls.Add(Me.VLabel7)
        Me.GroupBox1.Controls.Add(Me.VersionBoxF1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.VLabel6)
        Me.GroupBox1.Controls.Add(Me.ExeBoxF1)
        Me.GroupBox1.Controls.Add(Me.VLabel5)
        Me.GroupBox1.Controls.Add(Me.VLabel2)
        Me.GroupBox1.Controls.Add(Me.VLabel3)
        Me.GroupBox1.Controls.Add(Me.VLabel4)
        Me.GroupBox1.Controls.Add(Me.VLabel1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CompanyBoxF1)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.RadioButton1a)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.RadioButton1b)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DirectoryBoxF1)
        Me.GroupBox1.Controls.Add(Me.SetupBoxF1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.OutputBoxF1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.URLBoxF1)
        Me.GroupBox1.Controls.Add(Me.LicenseBoxF1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 560)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings 1"
        '
        'VLabel8
        '
        Me.VLabel8.ForeColor = System.Drawing.Color.Red
        Me.VLabel8.Location = New System.Drawing.Point(460, 150)
        Me.VLabel8.Name = "VLabel8"
        Me.VLabel8.Size = New System.Drawing.Size(16, 20)
        Me.VLabel8.TabIndex = 0
        Me.VLabel8.Text = "x"
        Me.VLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel8.Visible = False
        '
        'VLabel7
        '
        Me.VLabel7.ForeColor = System.Drawing.Color.Red
        Me.VLabel7.Location = New System.Drawing.Point(180, 75)
        Me.VLabel7.Name = "VLabel7"
        Me.VLabel7.Size = New System.Drawing.Size(16, 20)
        Me.VLabel7.TabIndex = 0
        Me.VLabel7.Text = "x"
        Me.VLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel7.Visible = False
        '
        'VersionBoxF1
        '
        Me.VersionBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.VersionBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VersionBoxF1.Location = New System.Drawing.Point(120, 75)
        Me.VersionBoxF1.Mandatory = False
        Me.VersionBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.VersionBoxF1.Name = "VersionBoxF1"
        Me.VersionBoxF1.NumbersOnly = False
        Me.VersionBoxF1.Size = New System.Drawing.Size(60, 20)
        Me.VersionBoxF1.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Version number: "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VLabel6
        '
        Me.VLabel6.ForeColor = System.Drawing.Color.Red
        Me.VLabel6.Location = New System.Drawing.Point(460, 250)
        Me.VLabel6.Name = "VLabel6"
        Me.VLabel6.Size = New System.Drawing.Size(16, 20)
        Me.VLabel6.TabIndex = 0
        Me.VLabel6.Text = "x"
        Me.VLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel6.Visible = False
        '
        'VLabel5
        '
        Me.VLabel5.ForeColor = System.Drawing.Color.Red
        Me.VLabel5.Location = New System.Drawing.Point(460, 175)
        Me.VLabel5.Name = "VLabel5"
        Me.VLabel5.Size = New System.Drawing.Size(16, 20)
        Me.VLabel5.TabIndex = 0
        Me.VLabel5.Text = "x"
        Me.VLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel5.Visible = False
        '
        'VLabel2
        '
        Me.VLabel2.ForeColor = System.Drawing.Color.Red
        Me.VLabel2.Location = New System.Drawing.Point(460, 200)
        Me.VLabel2.Name = "VLabel2"
        Me.VLabel2.Size = New System.Drawing.Size(16, 20)
        Me.VLabel2.TabIndex = 0
        Me.VLabel2.Text = "x"
        Me.VLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel2.Visible = False
        '
        'VLabel3
        '
        Me.VLabel3.ForeColor = System.Drawing.Color.Red
        Me.VLabel3.Location = New System.Drawing.Point(240, 225)
        Me.VLabel3.Name = "VLabel3"
        Me.VLabel3.Size = New System.Drawing.Size(16, 20)
        Me.VLabel3.TabIndex = 0
        Me.VLabel3.Text = "x"
        Me.VLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel3.Visible = False
        '
        'VLabel4
        '
        Me.VLabel4.ForeColor = System.Drawing.Color.Red
        Me.VLabel4.Location = New System.Drawing.Point(460, 275)
        Me.VLabel4.Name = "VLabel4"
        Me.VLabel4.Size = New System.Drawing.Size(16, 20)
        Me.VLabel4.TabIndex = 0
        Me.VLabel4.Text = "x"
        Me.VLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel4.Visible = False
        '
        'VLabel1
        '
        Me.VLabel1.ForeColor = System.Drawing.Color.Red
        Me.VLabel1.Location = New System.Drawing.Point(460, 50)
        Me.VLabel1.Name = "VLabel1"
        Me.VLabel1.Size = New System.Drawing.Size(16, 20)
        Me.VLabel1.TabIndex = 0
        Me.VLabel1.Text = "x"
        Me.VLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FTypesBoxF2)
        Me.GroupBox2.Controls.Add(Me.AddButton2)
        Me.GroupBox2.Controls.Add(Me.AddButton1)
        Me.GroupBox2.Controls.Add(Me.ListView2)
        Me.GroupBox2.Controls.Add(Me.VLabel12)
        Me.GroupBox2.Controls.Add(Me.VLabel11)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.iNameBoxF1)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.FTypesBoxF1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.VLabel10)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.DescrBoxF1)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.VLabel9)
        Me.GroupBox2.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox2.Controls.Add(Me.DeselectButton1)
        Me.GroupBox2.Controls.Add(Me.SelectButton1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(490, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 560)
        Me.GroupBox2.TabIndex = 254
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Settings 2"
        '
        'AddButton2
        '
        Me.AddButton2.Enabled = False
        Me.AddButton2.Location = New System.Drawing.Point(390, 390)
        Me.AddButton2.Name = "AddButton2"
        Me.AddButton2.Size = New System.Drawing.Size(70, 23)
        Me.AddButton2.TabIndex = 157
        Me.AddButton2.Text = "Add"
        Me.AddButton2.UseVisualStyleBackColor = True
        '
        'AddButton1
        '
        Me.AddButton1.Enabled = False
        Me.AddButton1.Location = New System.Drawing.Point(205, 363)
        Me.AddButton1.Name = "AddButton1"
        Me.AddButton1.Size = New System.Drawing.Size(70, 23)
        Me.AddButton1.TabIndex = 155
        Me.AddButton1.Text = "Add"
        Me.AddButton1.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListView2.Location = New System.Drawing.Point(120, 260)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(340, 100)
        Me.ListView2.TabIndex = 153
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.List
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem, Me.RemoveAllToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(202, 48)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove File Extension"
        '
        'RemoveAllToolStripMenuItem
        '
        Me.RemoveAllToolStripMenuItem.Name = "RemoveAllToolStripMenuItem"
        Me.RemoveAllToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RemoveAllToolStripMenuItem.Text = "Remove All File Extensions"
        '
        'VLabel12
        '
        Me.VLabel12.ForeColor = System.Drawing.Color.Red
        Me.VLabel12.Location = New System.Drawing.Point(460, 260)
        Me.VLabel12.Name = "VLabel12"
        Me.VLabel12.Size = New System.Drawing.Size(16, 20)
        Me.VLabel12.TabIndex = 0
        Me.VLabel12.Text = "x"
        Me.VLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel12.Visible = False
        '
        'VLabel11
        '
        Me.VLabel11.ForeColor = System.Drawing.Color.Red
        Me.VLabel11.Location = New System.Drawing.Point(460, 235)
        Me.VLabel11.Name = "VLabel11"
        Me.VLabel11.Size = New System.Drawing.Size(16, 20)
        Me.VLabel11.TabIndex = 0
        Me.VLabel11.Text = "x"
        Me.VLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel11.Visible = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(330, 237)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox12.TabIndex = 152
        Me.CheckBox12.Text = "Update Directory"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(120, 213)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox11.TabIndex = 150
        Me.CheckBox11.Text = "Enable"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(20, 210)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "File association:  "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VLabel10
        '
        Me.VLabel10.ForeColor = System.Drawing.Color.Red
        Me.VLabel10.Location = New System.Drawing.Point(460, 185)
        Me.VLabel10.Name = "VLabel10"
        Me.VLabel10.Size = New System.Drawing.Size(16, 20)
        Me.VLabel10.TabIndex = 0
        Me.VLabel10.Text = "x"
        Me.VLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel10.Visible = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(330, 187)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox10.TabIndex = 142
        Me.CheckBox10.Text = "Update Directory"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(120, 163)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox9.TabIndex = 140
        Me.CheckBox9.Text = "Enable"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Digital signing: "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VLabel9
        '
        Me.VLabel9.ForeColor = System.Drawing.Color.Red
        Me.VLabel9.Location = New System.Drawing.Point(460, 20)
        Me.VLabel9.Name = "VLabel9"
        Me.VLabel9.Size = New System.Drawing.Size(16, 20)
        Me.VLabel9.TabIndex = 0
        Me.VLabel9.Text = "x"
        Me.VLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VLabel9.Visible = False
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Items.AddRange(New Object() {"English", "Brazilian Portuguese", "Catalan", "Czech", "Danish", "Dutch", "Finnish", "French", "German", "Greek", "Hebrew", "Hungarian", "Italian", "Japanese", "Norwegian", "Polish", "Portuguese", "Russian", "Serbian Cyrillic", "Serbian Latin", "Slovenian", "Spanish", "Ukrainian"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(120, 20)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(340, 94)
        Me.CheckedListBox1.TabIndex = 132
        '
        'DeselectButton1
        '
        Me.DeselectButton1.Location = New System.Drawing.Point(210, 120)
        Me.DeselectButton1.Name = "DeselectButton1"
        Me.DeselectButton1.Size = New System.Drawing.Size(80, 23)
        Me.DeselectButton1.TabIndex = 131
        Me.DeselectButton1.Text = "Deselect all"
        Me.DeselectButton1.UseVisualStyleBackColor = True
        '
        'SelectButton1
        '
        Me.SelectButton1.Location = New System.Drawing.Point(120, 120)
        Me.SelectButton1.Name = "SelectButton1"
        Me.SelectButton1.Size = New System.Drawing.Size(80, 23)
        Me.SelectButton1.TabIndex = 130
        Me.SelectButton1.Text = "Select all"
        Me.SelectButton1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Languages: "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ValidT1
        '
        Me.ValidT1.Enabled = True
        Me.ValidT1.Interval = 500
        '
        'LayoutT1
        '
        Me.LayoutT1.Enabled = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 658)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(974, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 255
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(13, 17)
        Me.ToolStripStatusLabel1.Text = "  "
        Me.ToolStripStatusLabel1.Visible = False
        '
        'StatusT1
        '
        Me.StatusT1.Interval = 5000
        '
        'LayoutT2
        '
        Me.LayoutT2.Enabled = True
        Me.LayoutT2.Interval = 250
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(974, 680)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(990, 715)
        Me.MinimumSize = New System.Drawing.Size(990, 715)
        Me.Name = "Form1"
        Me.Opacity = 0R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Form1"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
