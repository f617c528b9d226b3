<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Test item", 0)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.cmbFontSize = New System.Windows.Forms.ComboBox()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.btnUnderline = New System.Windows.Forms.Button()
        Me.btnItalic = New System.Windows.Forms.Button()
        Me.btnBold = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInfo = New System.Windows.Forms.RichTextBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.btnClearSearch = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.lvInfo = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pbAd = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOpenBox = New System.Windows.Forms.Button()
        Me.btnNewBox = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.pbAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.BoxToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewBoxToolStripMenuItem, Me.OpenBoxToolStripMenuItem, Me.CloseBoxToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewBoxToolStripMenuItem
        '
        Me.NewBoxToolStripMenuItem.Image = My.Resources.Resources.asterisk_yellow
        Me.NewBoxToolStripMenuItem.Name = "NewBoxToolStripMenuItem"
        Me.NewBoxToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.NewBoxToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.NewBoxToolStripMenuItem.Text = "New &Box"
        '
        'OpenBoxToolStripMenuItem
        '
        Me.OpenBoxToolStripMenuItem.Image = My.Resources.Resources.folder_explore
        Me.OpenBoxToolStripMenuItem.Name = "OpenBoxToolStripMenuItem"
        Me.OpenBoxToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenBoxToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.OpenBoxToolStripMenuItem.Text = "&Open Box..."
        '
        'CloseBoxToolStripMenuItem
        '
        Me.CloseBoxToolStripMenuItem.Image = My.Resources.Resources.cancel
        Me.CloseBoxToolStripMenuItem.Name = "CloseBoxToolStripMenuItem"
        Me.CloseBoxToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseBoxToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CloseBoxToolStripMenuItem.Text = "&Close Box"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.door_in
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'BoxToolStripMenuItem
        '
        Me.BoxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.mnuSave, Me.ToolStripSeparator3, Me.ChangePasswordToolStripMenuItem})
        Me.BoxToolStripMenuItem.Name = "BoxToolStripMenuItem"
        Me.BoxToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.BoxToolStripMenuItem.Text = "&Box"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.page_add
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem1.Text = "&New Info"
        '
        'mnuSave
        '
        Me.mnuSave.Image = My.Resources.Resources.disk
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(168, 22)
        Me.mnuSave.Text = "&Save Info"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(165, 6)
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Image = My.Resources.Resources.textfield_rename
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change &Password"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem2})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.help
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem3.Text = "How to &use InfoBox?"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.comment
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem2.Text = "&About InfoBox"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewInfoToolStripMenuItem, Me.DeleteInfoToolStripMenuItem, Me.ToolStripSeparator4, Me.CloseInfoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(148, 76)
        '
        'AddNewInfoToolStripMenuItem
        '
        Me.AddNewInfoToolStripMenuItem.Image = My.Resources.Resources.page_add
        Me.AddNewInfoToolStripMenuItem.Name = "AddNewInfoToolStripMenuItem"
        Me.AddNewInfoToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.AddNewInfoToolStripMenuItem.Text = "Add New &Info"
        '
        'DeleteInfoToolStripMenuItem
        '
        Me.DeleteInfoToolStripMenuItem.Image = My.Resources.Resources.page_delete
        Me.DeleteInfoToolStripMenuItem.Name = "DeleteInfoToolStripMenuItem"
        Me.DeleteInfoToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DeleteInfoToolStripMenuItem.Text = "&Delete Info"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(144, 6)
        '
        'CloseInfoToolStripMenuItem
        '
        Me.CloseInfoToolStripMenuItem.Image = My.Resources.Resources.cancel
        Me.CloseInfoToolStripMenuItem.Name = "CloseInfoToolStripMenuItem"
        Me.CloseInfoToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.CloseInfoToolStripMenuItem.Text = "&Close Box"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "page.png")
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnColor)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmbFontSize)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmbFont)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnUnderline)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnItalic)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnBold)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnSave)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtTitle)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtInfo)
        Me.SplitContainer2.Size = New System.Drawing.Size(704, 704)
        Me.SplitContainer2.SplitterDistance = 75
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(343, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnColor
        '
        Me.btnColor.Image = My.Resources.Resources.color_swatch
        Me.btnColor.Location = New System.Drawing.Point(312, 46)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(24, 24)
        Me.btnColor.TabIndex = 9
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'cmbFontSize
        '
        Me.cmbFontSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFontSize.FormattingEnabled = True
        Me.cmbFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "13", "14", "15", "16", "18", "20", "22", "24"})
        Me.cmbFontSize.Location = New System.Drawing.Point(263, 46)
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(43, 23)
        Me.cmbFontSize.TabIndex = 8
        Me.cmbFontSize.Text = "9"
        '
        'cmbFont
        '
        Me.cmbFont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(96, 46)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(161, 23)
        Me.cmbFont.TabIndex = 7
        '
        'btnUnderline
        '
        Me.btnUnderline.Image = My.Resources.Resources.text_underline
        Me.btnUnderline.Location = New System.Drawing.Point(66, 46)
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(24, 24)
        Me.btnUnderline.TabIndex = 6
        Me.btnUnderline.UseVisualStyleBackColor = True
        '
        'btnItalic
        '
        Me.btnItalic.Image = My.Resources.Resources.text_italic
        Me.btnItalic.Location = New System.Drawing.Point(36, 46)
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(24, 24)
        Me.btnItalic.TabIndex = 5
        Me.btnItalic.UseVisualStyleBackColor = True
        '
        'btnBold
        '
        Me.btnBold.Image = My.Resources.Resources.text_bold
        Me.btnBold.Location = New System.Drawing.Point(6, 46)
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(24, 24)
        Me.btnBold.TabIndex = 1
        Me.btnBold.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = My.Resources.Resources.disk
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(446, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(106, 33)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "&Save Info"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.ForeColor = System.Drawing.Color.Blue
        Me.txtTitle.Location = New System.Drawing.Point(66, 12)
        Me.txtTitle.MaxLength = 200
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(358, 21)
        Me.txtTitle.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Info Title"
        '
        'txtInfo
        '
        Me.txtInfo.AcceptsTab = True
        Me.txtInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInfo.EnableAutoDragDrop = True
        Me.txtInfo.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.HideSelection = False
        Me.txtInfo.Location = New System.Drawing.Point(0, 0)
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(704, 628)
        Me.txtInfo.TabIndex = 0
        Me.txtInfo.Text = ""
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnClearSearch)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnSearch)
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtFind)
        Me.SplitContainer3.Panel1.Controls.Add(Me.btnNew)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(300, 704)
        Me.SplitContainer3.SplitterDistance = 45
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'btnClearSearch
        '
        Me.btnClearSearch.Image = My.Resources.Resources.eraser
        Me.btnClearSearch.Location = New System.Drawing.Point(261, 9)
        Me.btnClearSearch.Name = "btnClearSearch"
        Me.btnClearSearch.Size = New System.Drawing.Size(24, 24)
        Me.btnClearSearch.TabIndex = 3
        Me.btnClearSearch.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.magnifier
        Me.btnSearch.Location = New System.Drawing.Point(231, 9)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 24)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind.ForeColor = System.Drawing.Color.Blue
        Me.txtFind.Location = New System.Drawing.Point(114, 11)
        Me.txtFind.MaxLength = 200
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(111, 22)
        Me.txtFind.TabIndex = 1
        Me.txtFind.Text = "Find..."
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = My.Resources.Resources.page_add
        Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew.Location = New System.Drawing.Point(3, 5)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(101, 33)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "New &Info"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.lvInfo)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.pbAd)
        Me.SplitContainer4.Size = New System.Drawing.Size(300, 658)
        Me.SplitContainer4.SplitterDistance = 96
        Me.SplitContainer4.TabIndex = 0
        '
        'lvInfo
        '
        Me.lvInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvInfo.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvInfo.FullRowSelect = True
        Me.lvInfo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvInfo.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lvInfo.Location = New System.Drawing.Point(0, 0)
        Me.lvInfo.MultiSelect = False
        Me.lvInfo.Name = "lvInfo"
        Me.lvInfo.Size = New System.Drawing.Size(300, 96)
        Me.lvInfo.SmallImageList = Me.ImageList1
        Me.lvInfo.TabIndex = 2
        Me.lvInfo.UseCompatibleStateImageBehavior = False
        Me.lvInfo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Info"
        Me.ColumnHeader1.Width = 221
        '
        'pbAd
        '
        Me.pbAd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAd.ErrorImage = Nothing
        Me.pbAd.Location = New System.Drawing.Point(4, 4)
        Me.pbAd.Name = "pbAd"
        Me.pbAd.Size = New System.Drawing.Size(300, 250)
        Me.pbAd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbAd.TabIndex = 0
        Me.pbAd.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.SplitContainer1.Panel1MinSize = 200
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.SplitContainer1.Size = New System.Drawing.Size(1008, 708)
        Me.SplitContainer1.SplitterDistance = 300
        Me.SplitContainer1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnOpenBox)
        Me.Panel1.Controls.Add(Me.btnNewBox)
        Me.Panel1.Location = New System.Drawing.Point(319, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(516, 82)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Visible = False
        '
        'btnOpenBox
        '
        Me.btnOpenBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenBox.Image = My.Resources.Resources.folder_explore
        Me.btnOpenBox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenBox.Location = New System.Drawing.Point(280, 13)
        Me.btnOpenBox.Name = "btnOpenBox"
        Me.btnOpenBox.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnOpenBox.Size = New System.Drawing.Size(223, 54)
        Me.btnOpenBox.TabIndex = 6
        Me.btnOpenBox.Text = "&Open a Box"
        Me.btnOpenBox.UseVisualStyleBackColor = True
        '
        'btnNewBox
        '
        Me.btnNewBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewBox.Image = My.Resources.Resources.asterisk_yellow
        Me.btnNewBox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewBox.Location = New System.Drawing.Point(15, 13)
        Me.btnNewBox.Name = "btnNewBox"
        Me.btnNewBox.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnNewBox.Size = New System.Drawing.Size(223, 54)
        Me.btnNewBox.TabIndex = 5
        Me.btnNewBox.Text = "Create a &New Box"
        Me.btnNewBox.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 732)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Landaren InfoBox"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.pbAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnBold As System.Windows.Forms.Button
    Friend WithEvents txtInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnItalic As System.Windows.Forms.Button
    Friend WithEvents btnUnderline As System.Windows.Forms.Button
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnClearSearch As System.Windows.Forms.Button
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvInfo As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbAd As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOpenBox As System.Windows.Forms.Button
    Friend WithEvents btnNewBox As System.Windows.Forms.Button

End Class
