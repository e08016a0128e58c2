Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form4HBox1 = New System.Windows.Forms.TextBox()
        Me.Form4Box1 = New System.Windows.Forms.TextBox()
        Me.Form4WBox1 = New System.Windows.Forms.TextBox()
        Me.Form4TBox1 = New System.Windows.Forms.TextBox()
        Me.Form4LBox1 = New System.Windows.Forms.TextBox()
        Me.Form3HBox1 = New System.Windows.Forms.TextBox()
        Me.Form3Box1 = New System.Windows.Forms.TextBox()
        Me.Form3WBox1 = New System.Windows.Forms.TextBox()
        Me.Form3TBox1 = New System.Windows.Forms.TextBox()
        Me.Form3LBox1 = New System.Windows.Forms.TextBox()
        Me.Form2HBox1 = New System.Windows.Forms.TextBox()
        Me.Form2Box1 = New System.Windows.Forms.TextBox()
        Me.Form2WBox1 = New System.Windows.Forms.TextBox()
        Me.Form2TBox1 = New System.Windows.Forms.TextBox()
        Me.Form2LBox1 = New System.Windows.Forms.TextBox()
        Me.FormPHBox1 = New System.Windows.Forms.TextBox()
        Me.FormPLBox1 = New System.Windows.Forms.TextBox()
        Me.FormPBox1 = New System.Windows.Forms.TextBox()
        Me.FormPWBox1 = New System.Windows.Forms.TextBox()
        Me.FormPTBox1 = New System.Windows.Forms.TextBox()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.Form6HBox1 = New System.Windows.Forms.TextBox()
        Me.Form6Box1 = New System.Windows.Forms.TextBox()
        Me.Form6WBox1 = New System.Windows.Forms.TextBox()
        Me.Form6TBox1 = New System.Windows.Forms.TextBox()
        Me.Form6LBox1 = New System.Windows.Forms.TextBox()
        Me.Form5HBox1 = New System.Windows.Forms.TextBox()
        Me.Form5Box1 = New System.Windows.Forms.TextBox()
        Me.Form5WBox1 = New System.Windows.Forms.TextBox()
        Me.Form5TBox1 = New System.Windows.Forms.TextBox()
        Me.Form5LBox1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBoxL1 = New System.Windows.Forms.PictureBox()
        Me.YBox1 = New System.Windows.Forms.TextBox()
        Me.XBox1 = New System.Windows.Forms.TextBox()
        Me.HeightBox2 = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.WidthBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PathBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HeightBox1 = New System.Windows.Forms.TextBox()
        Me.WidthBox1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label0a = New System.Windows.Forms.Label()
        Me.IndexBox1 = New System.Windows.Forms.TextBox()
        Me.Label0b = New System.Windows.Forms.Label()
        Me.LabelTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TSizeBox1 = New System.Windows.Forms.TextBox()
        Me.OpaBox1 = New System.Windows.Forms.TextBox()
        Me.ColorButton1b = New System.Windows.Forms.Button()
        Me.ColorButton1a = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TSizeTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpaTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxR1 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBoxB1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxI1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxU1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBoxS1 = New System.Windows.Forms.CheckBox()
        Me.Label0c = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox0 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagesOpenDropBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImagesOpenMiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImagesDeleteImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagesDeleteAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyAppsWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMyAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sColorBox1 = New System.Windows.Forms.PictureBox()
        Me.SetButton1 = New System.Windows.Forms.Button()
        Me.dXBox1 = New System.Windows.Forms.TextBox()
        Me.dYBox1 = New System.Windows.Forms.TextBox()
        Me.OpaBox2 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.sColorBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(121, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'Form4HBox1
        '
        Me.Form4HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4HBox1.Location = New System.Drawing.Point(421, 90)
        Me.Form4HBox1.Name = "Form4HBox1"
        Me.Form4HBox1.ReadOnly = True
        Me.Form4HBox1.ShortcutsEnabled = False
        Me.Form4HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4HBox1.TabIndex = 100
        Me.Form4HBox1.TabStop = False
        Me.Form4HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4HBox1.Visible = False
        '
        'Form4Box1
        '
        Me.Form4Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4Box1.Location = New System.Drawing.Point(321, 90)
        Me.Form4Box1.Name = "Form4Box1"
        Me.Form4Box1.ReadOnly = True
        Me.Form4Box1.ShortcutsEnabled = False
        Me.Form4Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form4Box1.TabIndex = 96
        Me.Form4Box1.TabStop = False
        Me.Form4Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4Box1.Visible = False
        '
        'Form4WBox1
        '
        Me.Form4WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4WBox1.Location = New System.Drawing.Point(396, 90)
        Me.Form4WBox1.Name = "Form4WBox1"
        Me.Form4WBox1.ReadOnly = True
        Me.Form4WBox1.ShortcutsEnabled = False
        Me.Form4WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4WBox1.TabIndex = 99
        Me.Form4WBox1.TabStop = False
        Me.Form4WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4WBox1.Visible = False
        '
        'Form4TBox1
        '
        Me.Form4TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4TBox1.Location = New System.Drawing.Point(371, 90)
        Me.Form4TBox1.Name = "Form4TBox1"
        Me.Form4TBox1.ReadOnly = True
        Me.Form4TBox1.ShortcutsEnabled = False
        Me.Form4TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4TBox1.TabIndex = 98
        Me.Form4TBox1.TabStop = False
        Me.Form4TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4TBox1.Visible = False
        '
        'Form4LBox1
        '
        Me.Form4LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4LBox1.Location = New System.Drawing.Point(346, 90)
        Me.Form4LBox1.Name = "Form4LBox1"
        Me.Form4LBox1.ReadOnly = True
        Me.Form4LBox1.ShortcutsEnabled = False
        Me.Form4LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4LBox1.TabIndex = 97
        Me.Form4LBox1.TabStop = False
        Me.Form4LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4LBox1.Visible = False
        '
        'Form3HBox1
        '
        Me.Form3HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3HBox1.Location = New System.Drawing.Point(421, 65)
        Me.Form3HBox1.Name = "Form3HBox1"
        Me.Form3HBox1.ReadOnly = True
        Me.Form3HBox1.ShortcutsEnabled = False
        Me.Form3HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3HBox1.TabIndex = 95
        Me.Form3HBox1.TabStop = False
        Me.Form3HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3HBox1.Visible = False
        '
        'Form3Box1
        '
        Me.Form3Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3Box1.Location = New System.Drawing.Point(321, 65)
        Me.Form3Box1.Name = "Form3Box1"
        Me.Form3Box1.ReadOnly = True
        Me.Form3Box1.ShortcutsEnabled = False
        Me.Form3Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form3Box1.TabIndex = 91
        Me.Form3Box1.TabStop = False
        Me.Form3Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3Box1.Visible = False
        '
        'Form3WBox1
        '
        Me.Form3WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3WBox1.Location = New System.Drawing.Point(396, 65)
        Me.Form3WBox1.Name = "Form3WBox1"
        Me.Form3WBox1.ReadOnly = True
        Me.Form3WBox1.ShortcutsEnabled = False
        Me.Form3WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3WBox1.TabIndex = 94
        Me.Form3WBox1.TabStop = False
        Me.Form3WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3WBox1.Visible = False
        '
        'Form3TBox1
        '
        Me.Form3TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3TBox1.Location = New System.Drawing.Point(371, 65)
        Me.Form3TBox1.Name = "Form3TBox1"
        Me.Form3TBox1.ReadOnly = True
        Me.Form3TBox1.ShortcutsEnabled = False
        Me.Form3TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3TBox1.TabIndex = 93
        Me.Form3TBox1.TabStop = False
        Me.Form3TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3TBox1.Visible = False
        '
        'Form3LBox1
        '
        Me.Form3LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3LBox1.Location = New System.Drawing.Point(346, 65)
        Me.Form3LBox1.Name = "Form3LBox1"
        Me.Form3LBox1.ReadOnly = True
        Me.Form3LBox1.ShortcutsEnabled = False
        Me.Form3LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3LBox1.TabIndex = 92
        Me.Form3LBox1.TabStop = False
        Me.Form3LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3LBox1.Visible = False
        '
        'Form2HBox1
        '
        Me.Form2HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2HBox1.Location = New System.Drawing.Point(421, 40)
        Me.Form2HBox1.Name = "Form2HBox1"
        Me.Form2HBox1.ReadOnly = True
        Me.Form2HBox1.ShortcutsEnabled = False
        Me.Form2HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2HBox1.TabIndex = 90
        Me.Form2HBox1.TabStop = False
        Me.Form2HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2HBox1.Visible = False
        '
        'Form2Box1
        '
        Me.Form2Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2Box1.Location = New System.Drawing.Point(321, 40)
        Me.Form2Box1.Name = "Form2Box1"
        Me.Form2Box1.ReadOnly = True
        Me.Form2Box1.ShortcutsEnabled = False
        Me.Form2Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form2Box1.TabIndex = 86
        Me.Form2Box1.TabStop = False
        Me.Form2Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2Box1.Visible = False
        '
        'Form2WBox1
        '
        Me.Form2WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2WBox1.Location = New System.Drawing.Point(396, 40)
        Me.Form2WBox1.Name = "Form2WBox1"
        Me.Form2WBox1.ReadOnly = True
        Me.Form2WBox1.ShortcutsEnabled = False
        Me.Form2WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2WBox1.TabIndex = 89
        Me.Form2WBox1.TabStop = False
        Me.Form2WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2WBox1.Visible = False
        '
        'Form2TBox1
        '
        Me.Form2TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2TBox1.Location = New System.Drawing.Point(371, 40)
        Me.Form2TBox1.Name = "Form2TBox1"
        Me.Form2TBox1.ReadOnly = True
        Me.Form2TBox1.ShortcutsEnabled = False
        Me.Form2TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2TBox1.TabIndex = 88
        Me.Form2TBox1.TabStop = False
        Me.Form2TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2TBox1.Visible = False
        '
        'Form2LBox1
        '
        Me.Form2LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2LBox1.Location = New System.Drawing.Point(346, 40)
        Me.Form2LBox1.Name = "Form2LBox1"
        Me.Form2LBox1.ReadOnly = True
        Me.Form2LBox1.ShortcutsEnabled = False
        Me.Form2LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2LBox1.TabIndex = 87
        Me.Form2LBox1.TabStop = False
        Me.Form2LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2LBox1.Visible = False
        '
        'FormPHBox1
        '
        Me.FormPHBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPHBox1.Location = New System.Drawing.Point(421, 15)
        Me.FormPHBox1.Name = "FormPHBox1"
        Me.FormPHBox1.ReadOnly = True
        Me.FormPHBox1.ShortcutsEnabled = False
        Me.FormPHBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPHBox1.TabIndex = 105
        Me.FormPHBox1.TabStop = False
        Me.FormPHBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPHBox1.Visible = False
        '
        'FormPLBox1
        '
        Me.FormPLBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPLBox1.Location = New System.Drawing.Point(346, 15)
        Me.FormPLBox1.Name = "FormPLBox1"
        Me.FormPLBox1.ReadOnly = True
        Me.FormPLBox1.ShortcutsEnabled = False
        Me.FormPLBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPLBox1.TabIndex = 102
        Me.FormPLBox1.TabStop = False
        Me.FormPLBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPLBox1.Visible = False
        '
        'FormPBox1
        '
        Me.FormPBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPBox1.Location = New System.Drawing.Point(321, 15)
        Me.FormPBox1.Name = "FormPBox1"
        Me.FormPBox1.ReadOnly = True
        Me.FormPBox1.ShortcutsEnabled = False
        Me.FormPBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPBox1.TabIndex = 101
        Me.FormPBox1.TabStop = False
        Me.FormPBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPBox1.Visible = False
        '
        'FormPWBox1
        '
        Me.FormPWBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPWBox1.Location = New System.Drawing.Point(396, 15)
        Me.FormPWBox1.Name = "FormPWBox1"
        Me.FormPWBox1.ReadOnly = True
        Me.FormPWBox1.ShortcutsEnabled = False
        Me.FormPWBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPWBox1.TabIndex = 104
        Me.FormPWBox1.TabStop = False
        Me.FormPWBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPWBox1.Visible = False
        '
        'FormPTBox1
        '
        Me.FormPTBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPTBox1.Location = New System.Drawing.Point(371, 15)
        Me.FormPTBox1.Name = "FormPTBox1"
        Me.FormPTBox1.ReadOnly = True
        Me.FormPTBox1.ShortcutsEnabled = False
        Me.FormPTBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPTBox1.TabIndex = 103
        Me.FormPTBox1.TabStop = False
        Me.FormPTBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPTBox1.Visible = False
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
        'Form6HBox1
        '
        Me.Form6HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6HBox1.Location = New System.Drawing.Point(421, 140)
        Me.Form6HBox1.Name = "Form6HBox1"
        Me.Form6HBox1.ReadOnly = True
        Me.Form6HBox1.ShortcutsEnabled = False
        Me.Form6HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6HBox1.TabIndex = 200
        Me.Form6HBox1.TabStop = False
        Me.Form6HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6HBox1.Visible = False
        '
        'Form6Box1
        '
        Me.Form6Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6Box1.Location = New System.Drawing.Point(321, 140)
        Me.Form6Box1.Name = "Form6Box1"
        Me.Form6Box1.ReadOnly = True
        Me.Form6Box1.ShortcutsEnabled = False
        Me.Form6Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form6Box1.TabIndex = 196
        Me.Form6Box1.TabStop = False
        Me.Form6Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6Box1.Visible = False
        '
        'Form6WBox1
        '
        Me.Form6WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6WBox1.Location = New System.Drawing.Point(396, 140)
        Me.Form6WBox1.Name = "Form6WBox1"
        Me.Form6WBox1.ReadOnly = True
        Me.Form6WBox1.ShortcutsEnabled = False
        Me.Form6WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6WBox1.TabIndex = 199
        Me.Form6WBox1.TabStop = False
        Me.Form6WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6WBox1.Visible = False
        '
        'Form6TBox1
        '
        Me.Form6TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6TBox1.Location = New System.Drawing.Point(371, 140)
        Me.Form6TBox1.Name = "Form6TBox1"
        Me.Form6TBox1.ReadOnly = True
        Me.Form6TBox1.ShortcutsEnabled = False
        Me.Form6TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6TBox1.TabIndex = 198
        Me.Form6TBox1.TabStop = False
        Me.Form6TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6TBox1.Visible = False
        '
        'Form6LBox1
        '
        Me.Form6LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6LBox1.Location = New System.Drawing.Point(346, 140)
        Me.Form6LBox1.Name = "Form6LBox1"
        Me.Form6LBox1.ReadOnly = True
        Me.Form6LBox1.ShortcutsEnabled = False
        Me.Form6LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6LBox1.TabIndex = 197
        Me.Form6LBox1.TabStop = False
        Me.Form6LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6LBox1.Visible = False
        '
        'Form5HBox1
        '
        Me.Form5HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5HBox1.Location = New System.Drawing.Point(421, 115)
        Me.Form5HBox1.Name = "Form5HBox1"
        Me.Form5HBox1.ReadOnly = True
        Me.Form5HBox1.ShortcutsEnabled = False
        Me.Form5HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5HBox1.TabIndex = 210
        Me.Form5HBox1.TabStop = False
        Me.Form5HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5HBox1.Visible = False
        '
        'Form5Box1
        '
        Me.Form5Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5Box1.Location = New System.Drawing.Point(321, 115)
        Me.Form5Box1.Name = "Form5Box1"
        Me.Form5Box1.ReadOnly = True
        Me.Form5Box1.ShortcutsEnabled = False
        Me.Form5Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form5Box1.TabIndex = 206
        Me.Form5Box1.TabStop = False
        Me.Form5Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5Box1.Visible = False
        '
        'Form5WBox1
        '
        Me.Form5WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5WBox1.Location = New System.Drawing.Point(396, 115)
        Me.Form5WBox1.Name = "Form5WBox1"
        Me.Form5WBox1.ReadOnly = True
        Me.Form5WBox1.ShortcutsEnabled = False
        Me.Form5WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5WBox1.TabIndex = 209
        Me.Form5WBox1.TabStop = False
        Me.Form5WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5WBox1.Visible = False
        '
        'Form5TBox1
        '
        Me.Form5TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5TBox1.Location = New System.Drawing.Point(371, 115)
        Me.Form5TBox1.Name = "Form5TBox1"
        Me.Form5TBox1.ReadOnly = True
        Me.Form5TBox1.ShortcutsEnabled = False
        Me.Form5TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5TBox1.TabIndex = 208
        Me.Form5TBox1.TabStop = False
        Me.Form5TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5TBox1.Visible = False
        '
        'Form5LBox1
        '
        Me.Form5LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5LBox1.Location = New System.Drawing.Point(346, 115)
        Me.Form5LBox1.Name = "Form5LBox1"
        Me.Form5LBox1.ReadOnly = True
        Me.Form5LBox1.ShortcutsEnabled = False
        Me.Form5LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5LBox1.TabIndex = 207
        Me.Form5LBox1.TabStop = False
        Me.Form5LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5LBox1.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBoxL1)
        Me.Panel1.Controls.Add(Me.YBox1)
        Me.Panel1.Controls.Add(Me.XBox1)
        Me.Panel1.Controls.Add(Me.HeightBox2)
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Controls.Add(Me.WidthBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.FormPBox1)
        Me.Panel1.Controls.Add(Me.Form2LBox1)
        Me.Panel1.Controls.Add(Me.Form2TBox1)
        Me.Panel1.Controls.Add(Me.Form2WBox1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Form2HBox1)
        Me.Panel1.Controls.Add(Me.Form3LBox1)
        Me.Panel1.Controls.Add(Me.Form3TBox1)
        Me.Panel1.Controls.Add(Me.Form3WBox1)
        Me.Panel1.Controls.Add(Me.Form3Box1)
        Me.Panel1.Controls.Add(Me.Form3HBox1)
        Me.Panel1.Controls.Add(Me.Form4LBox1)
        Me.Panel1.Controls.Add(Me.Form4TBox1)
        Me.Panel1.Controls.Add(Me.Form4WBox1)
        Me.Panel1.Controls.Add(Me.Form4Box1)
        Me.Panel1.Controls.Add(Me.Form5HBox1)
        Me.Panel1.Controls.Add(Me.Form4HBox1)
        Me.Panel1.Controls.Add(Me.Form5Box1)
        Me.Panel1.Controls.Add(Me.Form2Box1)
        Me.Panel1.Controls.Add(Me.Form5WBox1)
        Me.Panel1.Controls.Add(Me.FormPTBox1)
        Me.Panel1.Controls.Add(Me.Form5TBox1)
        Me.Panel1.Controls.Add(Me.FormPWBox1)
        Me.Panel1.Controls.Add(Me.Form5LBox1)
        Me.Panel1.Controls.Add(Me.FormPLBox1)
        Me.Panel1.Controls.Add(Me.Form6HBox1)
        Me.Panel1.Controls.Add(Me.FormPHBox1)
        Me.Panel1.Controls.Add(Me.Form6Box1)
        Me.Panel1.Controls.Add(Me.Form6WBox1)
        Me.Panel1.Controls.Add(Me.Form6TBox1)
        Me.Panel1.Controls.Add(Me.Form6LBox1)
        Me.Panel1.Location = New System.Drawing.Point(20, 140)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(844, 420)
        Me.Panel1.TabIndex = 249
        Me.Panel1.TabStop = True
        '
        'PictureBoxL1
        '
        Me.PictureBoxL1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxL1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxL1.Name = "PictureBoxL1"
        Me.PictureBoxL1.Size = New System.Drawing.Size(240, 40)
        Me.PictureBoxL1.TabIndex = 265
        Me.PictureBoxL1.TabStop = False
        '
        'YBox1
        '
        Me.YBox1.Location = New System.Drawing.Point(470, 40)
        Me.YBox1.Name = "YBox1"
        Me.YBox1.ReadOnly = True
        Me.YBox1.Size = New System.Drawing.Size(20, 20)
        Me.YBox1.TabIndex = 264
        Me.YBox1.TabStop = False
        Me.YBox1.Text = "0"
        Me.YBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.YBox1.Visible = False
        '
        'XBox1
        '
        Me.XBox1.Location = New System.Drawing.Point(445, 40)
        Me.XBox1.Name = "XBox1"
        Me.XBox1.ReadOnly = True
        Me.XBox1.Size = New System.Drawing.Size(20, 20)
        Me.XBox1.TabIndex = 263
        Me.XBox1.TabStop = False
        Me.XBox1.Text = "0"
        Me.XBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.XBox1.Visible = False
        '
        'HeightBox2
        '
        Me.HeightBox2.Location = New System.Drawing.Point(470, 15)
        Me.HeightBox2.Name = "HeightBox2"
        Me.HeightBox2.ReadOnly = True
        Me.HeightBox2.Size = New System.Drawing.Size(20, 20)
        Me.HeightBox2.TabIndex = 254
        Me.HeightBox2.TabStop = False
        Me.HeightBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HeightBox2.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(321, 280)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(389, 97)
        Me.ListView1.TabIndex = 211
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Path"
        Me.ColumnHeader1.Width = 42
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Width"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Height"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "File name"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "width (adj)"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Height (adj)"
        Me.ColumnHeader6.Width = 49
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Exists"
        '
        'WidthBox2
        '
        Me.WidthBox2.Location = New System.Drawing.Point(445, 15)
        Me.WidthBox2.Name = "WidthBox2"
        Me.WidthBox2.ReadOnly = True
        Me.WidthBox2.Size = New System.Drawing.Size(20, 20)
        Me.WidthBox2.TabIndex = 253
        Me.WidthBox2.TabStop = False
        Me.WidthBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WidthBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(264, 260)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"100%", "90%", "80%", "70%", "60%", "50%", "40%", "30%", "20%", "10%"})
        Me.ComboBox1.Location = New System.Drawing.Point(395, 166)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox1.TabIndex = 300
        Me.ComboBox1.TabStop = False
        Me.ComboBox1.Visible = False
        '
        'PathBox1
        '
        Me.PathBox1.Location = New System.Drawing.Point(80, 80)
        Me.PathBox1.Name = "PathBox1"
        Me.PathBox1.ReadOnly = True
        Me.PathBox1.Size = New System.Drawing.Size(140, 20)
        Me.PathBox1.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label5.Location = New System.Drawing.Point(40, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 246
        Me.Label5.Text = "File: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label2.Location = New System.Drawing.Point(40, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 245
        Me.Label2.Text = "Image size: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label3.Location = New System.Drawing.Point(162, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 13)
        Me.Label3.TabIndex = 241
        Me.Label3.Text = "x"
        '
        'HeightBox1
        '
        Me.HeightBox1.Location = New System.Drawing.Point(180, 50)
        Me.HeightBox1.Name = "HeightBox1"
        Me.HeightBox1.ReadOnly = True
        Me.HeightBox1.Size = New System.Drawing.Size(40, 20)
        Me.HeightBox1.TabIndex = 2
        Me.HeightBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WidthBox1
        '
        Me.WidthBox1.Location = New System.Drawing.Point(115, 50)
        Me.WidthBox1.Name = "WidthBox1"
        Me.WidthBox1.ReadOnly = True
        Me.WidthBox1.Size = New System.Drawing.Size(40, 20)
        Me.WidthBox1.TabIndex = 1
        Me.WidthBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(20, 565)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(844, 120)
        Me.Panel2.TabIndex = 211
        '
        'Label0a
        '
        Me.Label0a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label0a.Location = New System.Drawing.Point(724, 690)
        Me.Label0a.Name = "Label0a"
        Me.Label0a.Size = New System.Drawing.Size(140, 13)
        Me.Label0a.TabIndex = 0
        Me.Label0a.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IndexBox1
        '
        Me.IndexBox1.Location = New System.Drawing.Point(23, 50)
        Me.IndexBox1.Name = "IndexBox1"
        Me.IndexBox1.Size = New System.Drawing.Size(20, 20)
        Me.IndexBox1.TabIndex = 250
        Me.IndexBox1.TabStop = False
        Me.IndexBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IndexBox1.Visible = False
        '
        'Label0b
        '
        Me.Label0b.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label0b.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label0b.Location = New System.Drawing.Point(20, 690)
        Me.Label0b.Name = "Label0b"
        Me.Label0b.Size = New System.Drawing.Size(220, 13)
        Me.Label0b.TabIndex = 252
        Me.Label0b.Text = "Please select an image to watermark"
        Me.Label0b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label0b.Visible = False
        '
        'LabelTimer1
        '
        Me.LabelTimer1.Interval = 5000
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(245, 50)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox2.TabIndex = 10
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"- Text size -", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.ComboBox3.Location = New System.Drawing.Point(245, 80)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox3.TabIndex = 11
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"- Opacity -", "100%", "90%", "80%", "70%", "60%", "50%", "40%", "30%", "20%", "10%"})
        Me.ComboBox4.Location = New System.Drawing.Point(245, 110)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox4.TabIndex = 12
        '
        'TSizeBox1
        '
        Me.TSizeBox1.Location = New System.Drawing.Point(360, 80)
        Me.TSizeBox1.Name = "TSizeBox1"
        Me.TSizeBox1.Size = New System.Drawing.Size(40, 20)
        Me.TSizeBox1.TabIndex = 259
        Me.TSizeBox1.TabStop = False
        Me.TSizeBox1.Text = "48"
        Me.TSizeBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TSizeBox1.Visible = False
        '
        'OpaBox1
        '
        Me.OpaBox1.Location = New System.Drawing.Point(360, 110)
        Me.OpaBox1.Name = "OpaBox1"
        Me.OpaBox1.Size = New System.Drawing.Size(40, 20)
        Me.OpaBox1.TabIndex = 259
        Me.OpaBox1.TabStop = False
        Me.OpaBox1.Text = "100"
        Me.OpaBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OpaBox1.Visible = False
        '
        'ColorButton1b
        '
        Me.ColorButton1b.BackColor = System.Drawing.Color.Black
        Me.ColorButton1b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton1b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton1b.Location = New System.Drawing.Point(515, 48)
        Me.ColorButton1b.Name = "ColorButton1b"
        Me.ColorButton1b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton1b.TabIndex = 261
        Me.ColorButton1b.TabStop = False
        Me.ColorButton1b.UseVisualStyleBackColor = False
        Me.ColorButton1b.Visible = False
        '
        'ColorButton1a
        '
        Me.ColorButton1a.BackColor = System.Drawing.Color.Black
        Me.ColorButton1a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton1a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton1a.FlatAppearance.BorderSize = 0
        Me.ColorButton1a.Location = New System.Drawing.Point(460, 50)
        Me.ColorButton1a.Name = "ColorButton1a"
        Me.ColorButton1a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton1a.TabIndex = 20
        Me.ColorButton1a.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label8.Location = New System.Drawing.Point(410, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 262
        Me.Label8.Text = "Color:"
        '
        'TSizeTimer1
        '
        Me.TSizeTimer1.Enabled = True
        Me.TSizeTimer1.Interval = 250
        '
        'OpaTimer1
        '
        Me.OpaTimer1.Enabled = True
        Me.OpaTimer1.Interval = 250
        '
        'TextBoxR1
        '
        Me.TextBoxR1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TextBoxR1.Location = New System.Drawing.Point(460, 80)
        Me.TextBoxR1.Name = "TextBoxR1"
        Me.TextBoxR1.Size = New System.Drawing.Size(160, 52)
        Me.TextBoxR1.TabIndex = 21
        Me.TextBoxR1.Text = "Hello, World!"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label4.Location = New System.Drawing.Point(410, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 264
        Me.Label4.Text = "Text:"
        '
        'CheckBoxB1
        '
        Me.CheckBoxB1.AutoSize = True
        Me.CheckBoxB1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CheckBoxB1.Location = New System.Drawing.Point(700, 52)
        Me.CheckBoxB1.Name = "CheckBoxB1"
        Me.CheckBoxB1.Size = New System.Drawing.Size(33, 17)
        Me.CheckBoxB1.TabIndex = 30
        Me.CheckBoxB1.Text = "B"
        Me.CheckBoxB1.UseVisualStyleBackColor = False
        '
        'CheckBoxI1
        '
        Me.CheckBoxI1.AutoSize = True
        Me.CheckBoxI1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CheckBoxI1.Location = New System.Drawing.Point(740, 52)
        Me.CheckBoxI1.Name = "CheckBoxI1"
        Me.CheckBoxI1.Size = New System.Drawing.Size(29, 17)
        Me.CheckBoxI1.TabIndex = 31
        Me.CheckBoxI1.Text = "I"
        Me.CheckBoxI1.UseVisualStyleBackColor = False
        '
        'CheckBoxU1
        '
        Me.CheckBoxU1.AutoSize = True
        Me.CheckBoxU1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CheckBoxU1.Location = New System.Drawing.Point(780, 52)
        Me.CheckBoxU1.Name = "CheckBoxU1"
        Me.CheckBoxU1.Size = New System.Drawing.Size(34, 17)
        Me.CheckBoxU1.TabIndex = 32
        Me.CheckBoxU1.Text = "U"
        Me.CheckBoxU1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label6.Location = New System.Drawing.Point(640, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 268
        Me.Label6.Text = "Styles:"
        '
        'CheckBoxS1
        '
        Me.CheckBoxS1.AutoSize = True
        Me.CheckBoxS1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CheckBoxS1.Location = New System.Drawing.Point(820, 52)
        Me.CheckBoxS1.Name = "CheckBoxS1"
        Me.CheckBoxS1.Size = New System.Drawing.Size(33, 17)
        Me.CheckBoxS1.TabIndex = 33
        Me.CheckBoxS1.Text = "S"
        Me.CheckBoxS1.UseVisualStyleBackColor = False
        '
        'Label0c
        '
        Me.Label0c.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label0c.ForeColor = System.Drawing.Color.Tomato
        Me.Label0c.Location = New System.Drawing.Point(40, 115)
        Me.Label0c.Name = "Label0c"
        Me.Label0c.Size = New System.Drawing.Size(200, 13)
        Me.Label0c.TabIndex = 270
        Me.Label0c.Text = "Please select an image to watermark"
        Me.Label0c.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label0c.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label7.Location = New System.Drawing.Point(640, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 271
        Me.Label7.Text = "Shadow:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CheckBox1.Location = New System.Drawing.Point(700, 84)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox1.TabIndex = 34
        Me.CheckBox1.Text = "Enable"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'PictureBox0
        '
        Me.PictureBox0.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PictureBox0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox0.Location = New System.Drawing.Point(20, 40)
        Me.PictureBox0.Name = "PictureBox0"
        Me.PictureBox0.Size = New System.Drawing.Size(844, 100)
        Me.PictureBox0.TabIndex = 239
        Me.PictureBox0.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.BackgroundN
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.ImagesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1, Me.toolStripSeparator, Me.ExportToolStripMenuItem, Me.toolStripSeparator8, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Image = CType(resources.GetObject("OpenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem1.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(149, 6)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.exportHS
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportToolStripMenuItem.Text = "&Export"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        Me.toolStripSeparator8.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.toolStripSeparator10, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.toolStripSeparator11, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(40, 20)
        Me.EditToolStripMenuItem1.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'toolStripSeparator10
        '
        Me.toolStripSeparator10.Name = "toolStripSeparator10"
        Me.toolStripSeparator10.Size = New System.Drawing.Size(171, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'toolStripSeparator11
        '
        Me.toolStripSeparator11.Name = "toolStripSeparator11"
        Me.toolStripSeparator11.Size = New System.Drawing.Size(171, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ImagesToolStripMenuItem
        '
        Me.ImagesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImagesOpenDropBoxToolStripMenuItem, Me.ToolStripSeparator4, Me.ImagesOpenMiniToolStripMenuItem, Me.ToolStripSeparator2, Me.ImagesDeleteImageToolStripMenuItem, Me.ImagesDeleteAllToolStripMenuItem})
        Me.ImagesToolStripMenuItem.Name = "ImagesToolStripMenuItem"
        Me.ImagesToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.ImagesToolStripMenuItem.Text = "&Image"
        '
        'ImagesOpenDropBoxToolStripMenuItem
        '
        Me.ImagesOpenDropBoxToolStripMenuItem.Name = "ImagesOpenDropBoxToolStripMenuItem"
        Me.ImagesOpenDropBoxToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ImagesOpenDropBoxToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ImagesOpenDropBoxToolStripMenuItem.Text = "&Open Drop Box"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(227, 6)
        '
        'ImagesOpenMiniToolStripMenuItem
        '
        Me.ImagesOpenMiniToolStripMenuItem.Name = "ImagesOpenMiniToolStripMenuItem"
        Me.ImagesOpenMiniToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ImagesOpenMiniToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ImagesOpenMiniToolStripMenuItem.Text = "Open &Mini Window"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(227, 6)
        '
        'ImagesDeleteImageToolStripMenuItem
        '
        Me.ImagesDeleteImageToolStripMenuItem.Name = "ImagesDeleteImageToolStripMenuItem"
        Me.ImagesDeleteImageToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ImagesDeleteImageToolStripMenuItem.Text = "&Delete Image"
        '
        'ImagesDeleteAllToolStripMenuItem
        '
        Me.ImagesDeleteAllToolStripMenuItem.Name = "ImagesDeleteAllToolStripMenuItem"
        Me.ImagesDeleteAllToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ImagesDeleteAllToolStripMenuItem.Text = "Delete &All Images"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MyAppsWebsiteToolStripMenuItem, Me.UsersGuideToolStripMenuItem, Me.VersionHistoryToolStripMenuItem, Me.SupportToolStripMenuItem, Me.ToolStripSeparator1, Me.PreferencesToolStripMenuItem, Me.AboutMyAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'MyAppsWebsiteToolStripMenuItem
        '
        Me.MyAppsWebsiteToolStripMenuItem.Image = My.Resources.Resources.Web
        Me.MyAppsWebsiteToolStripMenuItem.Name = "MyAppsWebsiteToolStripMenuItem"
        Me.MyAppsWebsiteToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.MyAppsWebsiteToolStripMenuItem.Text = "ultramarks' &Website"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.UsersGuideToolStripMenuItem.Text = "&User's Guide"
        '
        'VersionHistoryToolStripMenuItem
        '
        Me.VersionHistoryToolStripMenuItem.Name = "VersionHistoryToolStripMenuItem"
        Me.VersionHistoryToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VersionHistoryToolStripMenuItem.Text = "&Version History"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = My.Resources.Resources.Help
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SupportToolStripMenuItem.Text = "&Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(179, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PreferencesToolStripMenuItem.Text = "&Preferences"
        '
        'AboutMyAppToolStripMenuItem
        '
        Me.AboutMyAppToolStripMenuItem.Name = "AboutMyAppToolStripMenuItem"
        Me.AboutMyAppToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AboutMyAppToolStripMenuItem.Text = "&About ultramarks"
        '
        'sColorBox1
        '
        Me.sColorBox1.BackColor = System.Drawing.Color.LightGray
        Me.sColorBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sColorBox1.Location = New System.Drawing.Point(720, 110)
        Me.sColorBox1.Name = "sColorBox1"
        Me.sColorBox1.Size = New System.Drawing.Size(40, 22)
        Me.sColorBox1.TabIndex = 275
        Me.sColorBox1.TabStop = False
        '
        'SetButton1
        '
        Me.SetButton1.Enabled = False
        Me.SetButton1.Location = New System.Drawing.Point(770, 79)
        Me.SetButton1.Name = "SetButton1"
        Me.SetButton1.Size = New System.Drawing.Size(46, 23)
        Me.SetButton1.TabIndex = 35
        Me.SetButton1.Text = "Set"
        Me.SetButton1.UseVisualStyleBackColor = True
        '
        'dXBox1
        '
        Me.dXBox1.Location = New System.Drawing.Point(645, 110)
        Me.dXBox1.Name = "dXBox1"
        Me.dXBox1.ReadOnly = True
        Me.dXBox1.Size = New System.Drawing.Size(20, 20)
        Me.dXBox1.TabIndex = 266
        Me.dXBox1.TabStop = False
        Me.dXBox1.Text = "0"
        Me.dXBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.dXBox1.Visible = False
        '
        'dYBox1
        '
        Me.dYBox1.Location = New System.Drawing.Point(670, 110)
        Me.dYBox1.Name = "dYBox1"
        Me.dYBox1.ReadOnly = True
        Me.dYBox1.Size = New System.Drawing.Size(20, 20)
        Me.dYBox1.TabIndex = 277
        Me.dYBox1.TabStop = False
        Me.dYBox1.Text = "0"
        Me.dYBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.dYBox1.Visible = False
        '
        'OpaBox2
        '
        Me.OpaBox2.Location = New System.Drawing.Point(770, 108)
        Me.OpaBox2.Name = "OpaBox2"
        Me.OpaBox2.Size = New System.Drawing.Size(40, 20)
        Me.OpaBox2.TabIndex = 266
        Me.OpaBox2.TabStop = False
        Me.OpaBox2.Text = "30"
        Me.OpaBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OpaBox2.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 715)
        Me.Controls.Add(Me.OpaBox2)
        Me.Controls.Add(Me.dYBox1)
        Me.Controls.Add(Me.dXBox1)
        Me.Controls.Add(Me.SetButton1)
        Me.Controls.Add(Me.sColorBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label0c)
        Me.Controls.Add(Me.CheckBoxS1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckBoxU1)
        Me.Controls.Add(Me.CheckBoxI1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBoxB1)
        Me.Controls.Add(Me.TextBoxR1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ColorButton1a)
        Me.Controls.Add(Me.ColorButton1b)
        Me.Controls.Add(Me.OpaBox1)
        Me.Controls.Add(Me.TSizeBox1)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label0b)
        Me.Controls.Add(Me.IndexBox1)
        Me.Controls.Add(Me.Label0a)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PathBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.HeightBox1)
        Me.Controls.Add(Me.WidthBox1)
        Me.Controls.Add(Me.PictureBox0)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 750)
        Me.Name = "Form1"
        Me.Opacity = 0.0R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Form1"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.sColorBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
