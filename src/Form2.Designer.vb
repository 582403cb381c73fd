<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components created with Me.components are disposed here. These are the timers, the tool
        ' tip and the context menu, so disposing also stops the timers.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose runs even if disposing a component throws.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AbortButton1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanCancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScanSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.TUndoT1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PathTexBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.WidthBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HeightBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ReportBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.LabelT3 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox0 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AbortButton1
        '
        Me.AbortButton1.Enabled = False
        Me.AbortButton1.Location = New System.Drawing.Point(100, 91)
        Me.AbortButton1.Name = "AbortButton1"
        Me.AbortButton1.Size = New System.Drawing.Size(66, 23)
        Me.AbortButton1.TabIndex = 7
        Me.AbortButton1.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.AbortButton1, "Click to abort scanning color pixels")
        Me.AbortButton1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ScanToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.QuitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Enabled = False
        Me.UndoToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Enabled = False
        Me.RedoToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(159, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(159, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.View10ToolStripMenuItem, Me.View20ToolStripMenuItem, Me.View30ToolStripMenuItem, Me.View40ToolStripMenuItem, Me.View50ToolStripMenuItem, Me.View60ToolStripMenuItem, Me.View70ToolStripMenuItem, Me.View80ToolStripMenuItem, Me.View90ToolStripMenuItem, Me.View100ToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'View10ToolStripMenuItem
        '
        Me.View10ToolStripMenuItem.Name = "View10ToolStripMenuItem"
        Me.View10ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View10ToolStripMenuItem.Text = "10%"
        '
        'View20ToolStripMenuItem
        '
        Me.View20ToolStripMenuItem.Name = "View20ToolStripMenuItem"
        Me.View20ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View20ToolStripMenuItem.Text = "20%"
        '
        'View30ToolStripMenuItem
        '
        Me.View30ToolStripMenuItem.Name = "View30ToolStripMenuItem"
        Me.View30ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View30ToolStripMenuItem.Text = "30%"
        '
        'View40ToolStripMenuItem
        '
        Me.View40ToolStripMenuItem.Name = "View40ToolStripMenuItem"
        Me.View40ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View40ToolStripMenuItem.Text = "40%"
        '
        'View50ToolStripMenuItem
        '
        Me.View50ToolStripMenuItem.Name = "View50ToolStripMenuItem"
        Me.View50ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View50ToolStripMenuItem.Text = "50%"
        '
        'View60ToolStripMenuItem
        '
        Me.View60ToolStripMenuItem.Name = "View60ToolStripMenuItem"
        Me.View60ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View60ToolStripMenuItem.Text = "60%"
        '
        'View70ToolStripMenuItem
        '
        Me.View70ToolStripMenuItem.Name = "View70ToolStripMenuItem"
        Me.View70ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View70ToolStripMenuItem.Text = "70%"
        '
        'View80ToolStripMenuItem
        '
        Me.View80ToolStripMenuItem.Name = "View80ToolStripMenuItem"
        Me.View80ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View80ToolStripMenuItem.Text = "80%"
        '
        'View90ToolStripMenuItem
        '
        Me.View90ToolStripMenuItem.Name = "View90ToolStripMenuItem"
        Me.View90ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View90ToolStripMenuItem.Text = "90%"
        '
        'View100ToolStripMenuItem
        '
        Me.View100ToolStripMenuItem.Name = "View100ToolStripMenuItem"
        Me.View100ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.View100ToolStripMenuItem.Text = "100%"
        '
        'ScanToolStripMenuItem
        '
        Me.ScanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScanStartToolStripMenuItem, Me.ScanCancelToolStripMenuItem, Me.ToolStripSeparator4, Me.ScanSaveToolStripMenuItem})
        Me.ScanToolStripMenuItem.Name = "ScanToolStripMenuItem"
        Me.ScanToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ScanToolStripMenuItem.Text = "&Scan"
        '
        'ScanStartToolStripMenuItem
        '
        Me.ScanStartToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.ScanStart16
        Me.ScanStartToolStripMenuItem.Name = "ScanStartToolStripMenuItem"
        Me.ScanStartToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ScanStartToolStripMenuItem.Text = "Start Scanning Image"
        '
        'ScanCancelToolStripMenuItem
        '
        Me.ScanCancelToolStripMenuItem.Enabled = False
        Me.ScanCancelToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.ScanStop16
        Me.ScanCancelToolStripMenuItem.Name = "ScanCancelToolStripMenuItem"
        Me.ScanCancelToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ScanCancelToolStripMenuItem.Text = "Abort Scanning Image"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        'ScanSaveToolStripMenuItem
        '
        Me.ScanSaveToolStripMenuItem.Enabled = False
        Me.ScanSaveToolStripMenuItem.Image = Global.SwatchAble.My.Resources.Resources.saveHS
        Me.ScanSaveToolStripMenuItem.Name = "ScanSaveToolStripMenuItem"
        Me.ScanSaveToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ScanSaveToolStripMenuItem.Text = "Save Pixel Colors"
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Enabled = False
        Me.UndoToolStripMenuItem1.Image = Global.SwatchAble.My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Enabled = False
        Me.RedoToolStripMenuItem1.Image = Global.SwatchAble.My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(115, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Image = Global.SwatchAble.My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Image = Global.SwatchAble.My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Image = Global.SwatchAble.My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(115, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'MenuItems1
        '
        Me.MenuItems1.Enabled = True
        '
        'TUndoT1
        '
        Me.TUndoT1.Enabled = True
        Me.TUndoT1.Interval = 250
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(634, 352)
        Me.Panel1.TabIndex = 7
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(345, 6)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(135, 277)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.TabStop = False
        Me.ListBox1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(339, 95)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 474)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(634, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel1.Text = "   "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Tomato
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel2.Text = "   "
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel3.Text = "   "
        Me.ToolStripStatusLabel3.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Dimensions: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "File: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PathTexBoxF1
        '
        Me.PathTexBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PathTexBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PathTexBoxF1.Location = New System.Drawing.Point(100, 40)
        Me.PathTexBoxF1.Mandatory = False
        Me.PathTexBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.PathTexBoxF1.Name = "PathTexBoxF1"
        Me.PathTexBoxF1.NumbersOnly = False
        Me.PathTexBoxF1.ReadOnly = True
        Me.PathTexBoxF1.Size = New System.Drawing.Size(510, 20)
        Me.PathTexBoxF1.TabIndex = 1
        '
        'WidthBoxF1
        '
        Me.WidthBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.WidthBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WidthBoxF1.Location = New System.Drawing.Point(100, 65)
        Me.WidthBoxF1.Mandatory = False
        Me.WidthBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.WidthBoxF1.Name = "WidthBoxF1"
        Me.WidthBoxF1.NumbersOnly = False
        Me.WidthBoxF1.ReadOnly = True
        Me.WidthBoxF1.Size = New System.Drawing.Size(50, 20)
        Me.WidthBoxF1.TabIndex = 5
        Me.WidthBoxF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(150, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "x"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeightBoxF1
        '
        Me.HeightBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.HeightBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeightBoxF1.Location = New System.Drawing.Point(170, 65)
        Me.HeightBoxF1.Mandatory = False
        Me.HeightBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.HeightBoxF1.Name = "HeightBoxF1"
        Me.HeightBoxF1.NumbersOnly = False
        Me.HeightBoxF1.ReadOnly = True
        Me.HeightBoxF1.Size = New System.Drawing.Size(50, 20)
        Me.HeightBoxF1.TabIndex = 6
        Me.HeightBoxF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Report: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReportBoxF1
        '
        Me.ReportBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ReportBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReportBoxF1.Location = New System.Drawing.Point(300, 65)
        Me.ReportBoxF1.Mandatory = False
        Me.ReportBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.ReportBoxF1.Multiline = True
        Me.ReportBoxF1.Name = "ReportBoxF1"
        Me.ReportBoxF1.NumbersOnly = False
        Me.ReportBoxF1.ReadOnly = True
        Me.ReportBoxF1.Size = New System.Drawing.Size(310, 45)
        Me.ReportBoxF1.TabIndex = 15
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'LabelT3
        '
        Me.LabelT3.Interval = 5000
        '
        'PictureBox0
        '
        Me.PictureBox0.Location = New System.Drawing.Point(0, 30)
        Me.PictureBox0.Name = "PictureBox0"
        Me.PictureBox0.Size = New System.Drawing.Size(634, 90)
        Me.PictureBox0.TabIndex = 9
        Me.PictureBox0.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(634, 496)
        Me.Controls.Add(Me.AbortButton1)
        Me.Controls.Add(Me.ReportBoxF1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.HeightBoxF1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.WidthBoxF1)
        Me.Controls.Add(Me.PathTexBoxF1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox0)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(650, 240)
        Me.Name = "Form2"
        Me.Opacity = 0R
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Runs at the default 100 ms interval and refreshes the edit commands.
    ''' </summary>
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Ticks every 50 ms and is enabled at start. It drives the fade-in from the designer's Opacity
    ''' of 0.
    ''' </summary>
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    ''' <summary>
    ''' Runs at the default interval and enables Save once xIsComplete is set.
    ''' </summary>
    Friend WithEvents MenuItems1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TUndoT1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScanStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScanCancelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Sits inside Panel1 with AutoScroll. OpenImage sizes it to the image.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PathTexBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents WidthBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HeightBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Hidden. It holds the distinct hex colours that ScanSave writes out.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' WorkerReportsProgress and WorkerSupportsCancellation are set in InitializeComponent. Without
    ''' them, ReportProgress and CancelAsync throw InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReportBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ScanSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Interval of 5000 ms. It is started after a save to hide ToolStripStatusLabel3.
    ''' </summary>
    Friend WithEvents LabelT3 As System.Windows.Forms.Timer
    Friend WithEvents AbortButton1 As System.Windows.Forms.Button

End Class
