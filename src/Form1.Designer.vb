Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button3 = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.SetsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WallpaperDataSet = New WallPaper.wallpaperDataSet
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.frequency = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Wallpapername = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Wallpaperpath = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Filedate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Filesize = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Randomsort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Setnumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertiesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeCurrentWallpaperToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BlankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddWallpaperToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ThumbnailsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RandomToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageModifiedDateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSizeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.UnsortedDbOrderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.DecendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReRandomizeOrderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PaperdataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PaperdataTableAdapter = New WallPaper.wallpaperDataSetTableAdapters.paperdataTableAdapter
        Me.SetsTableAdapter = New WallPaper.wallpaperDataSetTableAdapters.setsTableAdapter
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.SetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeCurrentSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.WallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeCurrentWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlankWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckWallpapersAreOnHDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RandomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageModifiedDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WallpaperFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnsortedDbOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.DescendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReRandomizeOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoPositioningSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThumbnailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoStartTimerOnProgramLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        CType(Me.SetsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WallpaperDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PaperdataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(628, 255)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(23, 23)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "R"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoCheck = False
        Me.RadioButton1.BackColor = System.Drawing.Color.LightBlue
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SetsBindingSource, "setdefault", True))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.Location = New System.Drawing.Point(560, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(92, 17)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Default Set"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'SetsBindingSource
        '
        Me.SetsBindingSource.DataMember = "sets"
        Me.SetsBindingSource.DataSource = Me.WallpaperDataSet
        '
        'WallpaperDataSet
        '
        Me.WallpaperDataSet.DataSetName = "wallpaperDataSet"
        Me.WallpaperDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(422, 258)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Filter:"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(455, 255)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(167, 22)
        Me.TextBox1.TabIndex = 21
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.White
        Me.Frame1.Controls.Add(Me.frequency)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.ForeColor = System.Drawing.Color.Blue
        Me.Frame1.Location = New System.Drawing.Point(419, 283)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(232, 112)
        Me.Frame1.TabIndex = 19
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Change Wallpaper"
        '
        'frequency
        '
        Me.frequency.ForeColor = System.Drawing.Color.Black
        Me.frequency.Location = New System.Drawing.Point(48, 62)
        Me.frequency.Name = "frequency"
        Me.frequency.Size = New System.Drawing.Size(32, 20)
        Me.frequency.TabIndex = 5
        Me.frequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(11, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Every"
        '
        'Option3
        '
        Me.Option3.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Option3.ForeColor = System.Drawing.Color.Black
        Me.Option3.Location = New System.Drawing.Point(163, 62)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(48, 40)
        Me.Option3.TabIndex = 2
        Me.Option3.Text = "Days"
        Me.Option3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Option2
        '
        Me.Option2.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Option2.ForeColor = System.Drawing.Color.Black
        Me.Option2.Location = New System.Drawing.Point(131, 62)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(40, 40)
        Me.Option2.TabIndex = 1
        Me.Option2.Text = "Hours"
        Me.Option2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Option1
        '
        Me.Option1.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Option1.ForeColor = System.Drawing.Color.Black
        Me.Option1.Location = New System.Drawing.Point(86, 62)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(48, 40)
        Me.Option1.TabIndex = 0
        Me.Option1.Text = "Minutes"
        Me.Option1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.ForeColor = System.Drawing.Color.Black
        Me.Check1.Location = New System.Drawing.Point(432, 311)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(181, 17)
        Me.Check1.TabIndex = 20
        Me.Check1.Text = "Automatically change wallpaper?"
        Me.Check1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(419, 220)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Seq, Me.Wallpapername, Me.Wallpaperpath, Me.Filedate, Me.Filesize, Me.Randomsort, Me.Setnumber})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.DataSource = Me.PaperdataBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(4, 27)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 20
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(400, 373)
        Me.DataGridView1.TabIndex = 32
        '
        'Seq
        '
        Me.Seq.DataPropertyName = "seq"
        Me.Seq.HeaderText = "seq"
        Me.Seq.Name = "seq"
        Me.Seq.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Seq.Visible = False
        '
        'Wallpapername
        '
        Me.Wallpapername.DataPropertyName = "wallpapername"
        Me.Wallpapername.HeaderText = "wallpapername"
        Me.Wallpapername.Name = "wallpapername"
        Me.Wallpapername.ReadOnly = True
        Me.Wallpapername.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Wallpapername.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Wallpapername.Width = 400
        '
        'Wallpaperpath
        '
        Me.Wallpaperpath.DataPropertyName = "wallpaperpath"
        Me.Wallpaperpath.HeaderText = "wallpaperpath"
        Me.Wallpaperpath.Name = "wallpaperpath"
        Me.Wallpaperpath.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Wallpaperpath.Visible = False
        '
        'Filedate
        '
        Me.Filedate.DataPropertyName = "filedate"
        Me.Filedate.HeaderText = "filedate"
        Me.Filedate.Name = "filedate"
        Me.Filedate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Filedate.Visible = False
        '
        'Filesize
        '
        Me.Filesize.DataPropertyName = "filesize"
        Me.Filesize.HeaderText = "filesize"
        Me.Filesize.Name = "filesize"
        Me.Filesize.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Filesize.Visible = False
        '
        'Randomsort
        '
        Me.Randomsort.DataPropertyName = "randomsort"
        Me.Randomsort.HeaderText = "randomsort"
        Me.Randomsort.Name = "randomsort"
        Me.Randomsort.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Randomsort.Visible = False
        '
        'Setnumber
        '
        Me.Setnumber.DataPropertyName = "setnumber"
        Me.Setnumber.HeaderText = "setnumber"
        Me.Setnumber.Name = "setnumber"
        Me.Setnumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Setnumber.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewToolStripMenuItem, Me.PropertiesToolStripMenuItem1, Me.DeleteToolStripMenuItem, Me.MakeCurrentWallpaperToolStripMenuItem1, Me.BlankToolStripMenuItem, Me.AddWallpaperToolStripMenuItem1, Me.ThumbnailsToolStripMenuItem1, Me.SortingToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(140, 180)
        Me.ContextMenuStrip1.Text = "WallPaper"
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PreviewToolStripMenuItem.Text = "Preview"
        '
        'PropertiesToolStripMenuItem1
        '
        Me.PropertiesToolStripMenuItem1.Name = "PropertiesToolStripMenuItem1"
        Me.PropertiesToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.PropertiesToolStripMenuItem1.Text = "Properties"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'MakeCurrentWallpaperToolStripMenuItem1
        '
        Me.MakeCurrentWallpaperToolStripMenuItem1.Name = "MakeCurrentWallpaperToolStripMenuItem1"
        Me.MakeCurrentWallpaperToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.MakeCurrentWallpaperToolStripMenuItem1.Text = "Make Current"
        '
        'BlankToolStripMenuItem
        '
        Me.BlankToolStripMenuItem.Name = "BlankToolStripMenuItem"
        Me.BlankToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.BlankToolStripMenuItem.Text = "Blank"
        '
        'AddWallpaperToolStripMenuItem1
        '
        Me.AddWallpaperToolStripMenuItem1.Name = "AddWallpaperToolStripMenuItem1"
        Me.AddWallpaperToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.AddWallpaperToolStripMenuItem1.Text = "Add"
        '
        'ThumbnailsToolStripMenuItem1
        '
        Me.ThumbnailsToolStripMenuItem1.Name = "ThumbnailsToolStripMenuItem1"
        Me.ThumbnailsToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.ThumbnailsToolStripMenuItem1.Text = "Thumbnails"
        '
        'SortingToolStripMenuItem
        '
        Me.SortingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RandomToolStripMenuItem1, Me.ImageModifiedDateToolStripMenuItem1, Me.FilenameToolStripMenuItem, Me.FileSizeToolStripMenuItem1, Me.UnsortedDbOrderToolStripMenuItem1, Me.ToolStripSeparator3, Me.DecendToolStripMenuItem, Me.ReRandomizeOrderToolStripMenuItem1})
        Me.SortingToolStripMenuItem.Name = "SortingToolStripMenuItem"
        Me.SortingToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.SortingToolStripMenuItem.Text = "Sorting"
        '
        'RandomToolStripMenuItem1
        '
        Me.RandomToolStripMenuItem1.Name = "RandomToolStripMenuItem1"
        Me.RandomToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.RandomToolStripMenuItem1.Text = "Random"
        '
        'ImageModifiedDateToolStripMenuItem1
        '
        Me.ImageModifiedDateToolStripMenuItem1.Name = "ImageModifiedDateToolStripMenuItem1"
        Me.ImageModifiedDateToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ImageModifiedDateToolStripMenuItem1.Text = "Image modified date"
        '
        'FilenameToolStripMenuItem
        '
        Me.FilenameToolStripMenuItem.Name = "FilenameToolStripMenuItem"
        Me.FilenameToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FilenameToolStripMenuItem.Text = "File name"
        '
        'FileSizeToolStripMenuItem1
        '
        Me.FileSizeToolStripMenuItem1.Name = "FileSizeToolStripMenuItem1"
        Me.FileSizeToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.FileSizeToolStripMenuItem1.Text = "File size"
        '
        'UnsortedDbOrderToolStripMenuItem1
        '
        Me.UnsortedDbOrderToolStripMenuItem1.Name = "UnsortedDbOrderToolStripMenuItem1"
        Me.UnsortedDbOrderToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.UnsortedDbOrderToolStripMenuItem1.Text = "Unsorted Db order"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        'DecendToolStripMenuItem
        '
        Me.DecendToolStripMenuItem.Name = "DecendToolStripMenuItem"
        Me.DecendToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DecendToolStripMenuItem.Text = "Descending"
        '
        'ReRandomizeOrderToolStripMenuItem1
        '
        Me.ReRandomizeOrderToolStripMenuItem1.Name = "ReRandomizeOrderToolStripMenuItem1"
        Me.ReRandomizeOrderToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ReRandomizeOrderToolStripMenuItem1.Text = "Re Randomize order"
        '
        'PaperdataBindingSource
        '
        Me.PaperdataBindingSource.DataMember = "paperdata"
        Me.PaperdataBindingSource.DataSource = Me.WallpaperDataSet
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PaperdataTableAdapter
        '
        Me.PaperdataTableAdapter.ClearBeforeFill = True
        '
        'SetsTableAdapter
        '
        Me.SetsTableAdapter.ClearBeforeFill = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetsToolStripMenuItem, Me.WallpaperToolStripMenuItem, Me.SortToolStripMenuItem, Me.ViewToolStripMenuItem, Me.TimerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(659, 24)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SetsToolStripMenuItem
        '
        Me.SetsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSetToolStripMenuItem, Me.DeleteSetToolStripMenuItem, Me.MakeCurrentSetToolStripMenuItem, Me.ChangeSetToolStripMenuItem})
        Me.SetsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SetsToolStripMenuItem.Name = "SetsToolStripMenuItem"
        Me.SetsToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.SetsToolStripMenuItem.Text = "Sets"
        '
        'NewSetToolStripMenuItem
        '
        Me.NewSetToolStripMenuItem.Name = "NewSetToolStripMenuItem"
        Me.NewSetToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.NewSetToolStripMenuItem.Text = "New Set"
        '
        'DeleteSetToolStripMenuItem
        '
        Me.DeleteSetToolStripMenuItem.Name = "DeleteSetToolStripMenuItem"
        Me.DeleteSetToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.DeleteSetToolStripMenuItem.Text = "Delete Set"
        '
        'MakeCurrentSetToolStripMenuItem
        '
        Me.MakeCurrentSetToolStripMenuItem.Name = "MakeCurrentSetToolStripMenuItem"
        Me.MakeCurrentSetToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.MakeCurrentSetToolStripMenuItem.Text = "Make Default Set"
        '
        'ChangeSetToolStripMenuItem
        '
        Me.ChangeSetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1})
        Me.ChangeSetToolStripMenuItem.Name = "ChangeSetToolStripMenuItem"
        Me.ChangeSetToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ChangeSetToolStripMenuItem.Text = "Change Set"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.AutoSize = False
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(200, 21)
        '
        'WallpaperToolStripMenuItem
        '
        Me.WallpaperToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddWallpaperToolStripMenuItem, Me.RemoveWallpaperToolStripMenuItem, Me.MakeCurrentWallpaperToolStripMenuItem, Me.PropertiesToolStripMenuItem, Me.BlankWallpaperToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckWallpapersAreOnHDToolStripMenuItem})
        Me.WallpaperToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.WallpaperToolStripMenuItem.Name = "WallpaperToolStripMenuItem"
        Me.WallpaperToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.WallpaperToolStripMenuItem.Text = "Wallpaper"
        '
        'AddWallpaperToolStripMenuItem
        '
        Me.AddWallpaperToolStripMenuItem.Name = "AddWallpaperToolStripMenuItem"
        Me.AddWallpaperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AddWallpaperToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.AddWallpaperToolStripMenuItem.Text = "Add Wallpaper"
        '
        'RemoveWallpaperToolStripMenuItem
        '
        Me.RemoveWallpaperToolStripMenuItem.Name = "RemoveWallpaperToolStripMenuItem"
        Me.RemoveWallpaperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RemoveWallpaperToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.RemoveWallpaperToolStripMenuItem.Text = "Remove Wallpaper"
        '
        'MakeCurrentWallpaperToolStripMenuItem
        '
        Me.MakeCurrentWallpaperToolStripMenuItem.Name = "MakeCurrentWallpaperToolStripMenuItem"
        Me.MakeCurrentWallpaperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MakeCurrentWallpaperToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.MakeCurrentWallpaperToolStripMenuItem.Text = "Make Current Wallpaper"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.PropertiesToolStripMenuItem.Text = "Wallpaper Properties"
        '
        'BlankWallpaperToolStripMenuItem
        '
        Me.BlankWallpaperToolStripMenuItem.Name = "BlankWallpaperToolStripMenuItem"
        Me.BlankWallpaperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BlankWallpaperToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.BlankWallpaperToolStripMenuItem.Text = "Blank Wallpaper"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(227, 6)
        '
        'CheckWallpapersAreOnHDToolStripMenuItem
        '
        Me.CheckWallpapersAreOnHDToolStripMenuItem.Name = "CheckWallpapersAreOnHDToolStripMenuItem"
        Me.CheckWallpapersAreOnHDToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CheckWallpapersAreOnHDToolStripMenuItem.Text = "Check Wallpapers exist on disk"
        '
        'SortToolStripMenuItem
        '
        Me.SortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RandomToolStripMenuItem, Me.ImageModifiedDateToolStripMenuItem, Me.WallpaperFilenameToolStripMenuItem, Me.FileSizeToolStripMenuItem, Me.UnsortedDbOrderToolStripMenuItem, Me.ToolStripSeparator1, Me.DescendingToolStripMenuItem, Me.ReRandomizeOrderToolStripMenuItem})
        Me.SortToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SortToolStripMenuItem.Name = "SortToolStripMenuItem"
        Me.SortToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.SortToolStripMenuItem.Text = "Sort"
        '
        'RandomToolStripMenuItem
        '
        Me.RandomToolStripMenuItem.Name = "RandomToolStripMenuItem"
        Me.RandomToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RandomToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.RandomToolStripMenuItem.Text = "Random"
        '
        'ImageModifiedDateToolStripMenuItem
        '
        Me.ImageModifiedDateToolStripMenuItem.Name = "ImageModifiedDateToolStripMenuItem"
        Me.ImageModifiedDateToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ImageModifiedDateToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ImageModifiedDateToolStripMenuItem.Text = "Image Modified Date"
        '
        'WallpaperFilenameToolStripMenuItem
        '
        Me.WallpaperFilenameToolStripMenuItem.Name = "WallpaperFilenameToolStripMenuItem"
        Me.WallpaperFilenameToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WallpaperFilenameToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.WallpaperFilenameToolStripMenuItem.Text = "File name"
        '
        'FileSizeToolStripMenuItem
        '
        Me.FileSizeToolStripMenuItem.Name = "FileSizeToolStripMenuItem"
        Me.FileSizeToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.FileSizeToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.FileSizeToolStripMenuItem.Text = "File Size"
        '
        'UnsortedDbOrderToolStripMenuItem
        '
        Me.UnsortedDbOrderToolStripMenuItem.Name = "UnsortedDbOrderToolStripMenuItem"
        Me.UnsortedDbOrderToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UnsortedDbOrderToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.UnsortedDbOrderToolStripMenuItem.Text = "Unsorted Db Order"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(240, 6)
        '
        'DescendingToolStripMenuItem
        '
        Me.DescendingToolStripMenuItem.Name = "DescendingToolStripMenuItem"
        Me.DescendingToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DescendingToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.DescendingToolStripMenuItem.Text = "Descending"
        '
        'ReRandomizeOrderToolStripMenuItem
        '
        Me.ReRandomizeOrderToolStripMenuItem.Name = "ReRandomizeOrderToolStripMenuItem"
        Me.ReRandomizeOrderToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ReRandomizeOrderToolStripMenuItem.Text = "Re Randomize order"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoPositioningSettingsToolStripMenuItem, Me.ThumbnailsToolStripMenuItem})
        Me.ViewToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AutoPositioningSettingsToolStripMenuItem
        '
        Me.AutoPositioningSettingsToolStripMenuItem.Name = "AutoPositioningSettingsToolStripMenuItem"
        Me.AutoPositioningSettingsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.AutoPositioningSettingsToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.AutoPositioningSettingsToolStripMenuItem.Text = "Auto Positioning Settings"
        '
        'ThumbnailsToolStripMenuItem
        '
        Me.ThumbnailsToolStripMenuItem.Name = "ThumbnailsToolStripMenuItem"
        Me.ThumbnailsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.ThumbnailsToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ThumbnailsToolStripMenuItem.Text = "Thumbnails"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoStartTimerOnProgramLoadToolStripMenuItem, Me.StopStartToolStripMenuItem})
        Me.TimerToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.TimerToolStripMenuItem.Text = "Timer"
        '
        'AutoStartTimerOnProgramLoadToolStripMenuItem
        '
        Me.AutoStartTimerOnProgramLoadToolStripMenuItem.Name = "AutoStartTimerOnProgramLoadToolStripMenuItem"
        Me.AutoStartTimerOnProgramLoadToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.AutoStartTimerOnProgramLoadToolStripMenuItem.Text = "Auto start timer on program load"
        '
        'StopStartToolStripMenuItem
        '
        Me.StopStartToolStripMenuItem.Name = "StopStartToolStripMenuItem"
        Me.StopStartToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.StopStartToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.StopStartToolStripMenuItem.Text = "Stop / Start"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 403)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(659, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 30
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(659, 425)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WallPaper Manager"
        CType(Me.SetsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WallpaperDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PaperdataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
