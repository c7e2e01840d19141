<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListViewMain = New System.Windows.Forms.ListView()
        Me.chlv1FileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chlv1FilePath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageListForFileList = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonAddFiles = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonAddFolders = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonConvert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonMoveUp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonMoveDown = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonRemove = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonRemoveAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSaveList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonLoadList = New System.Windows.Forms.ToolStripButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ButtonRestoreDefaults = New System.Windows.Forms.Button()
        Me.GroupBoxSettings = New System.Windows.Forms.GroupBox()
        Me.LabelDPIY = New System.Windows.Forms.Label()
        Me.LabelDPIX = New System.Windows.Forms.Label()
        Me.LabelJPGResolutionY = New System.Windows.Forms.Label()
        Me.LabelJPGResolutionX = New System.Windows.Forms.Label()
        Me.NumericUpDownJPGResolutionY = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownJPGResolutionX = New System.Windows.Forms.NumericUpDown()
        Me.RadioButtonGrayscale = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHighColor = New System.Windows.Forms.RadioButton()
        Me.LabelColors = New System.Windows.Forms.Label()
        Me.lblQuality = New System.Windows.Forms.Label()
        Me.TrackBarJPGQuality = New System.Windows.Forms.TrackBar()
        Me.LabelQuality = New System.Windows.Forms.Label()
        Me.LabelResolution = New System.Windows.Forms.Label()
        Me.CheckBoxViewAfterConversion = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSameAsSource = New System.Windows.Forms.CheckBox()
        Me.ButtonOpen = New System.Windows.Forms.Button()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.TextBoxOutputFolder = New System.Windows.Forms.TextBox()
        Me.LabelOutputDirectory = New System.Windows.Forms.Label()
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelFileCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelSpring = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelProcessText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBarProcessing = New System.Windows.Forms.ToolStripProgressBar()
        Me.NotifyIconMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStripMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemHideWhenMinimizedContextMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator0 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExitContextMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialogForLoadList = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialogForSaveList = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialogForOutputFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialogForFileList = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialogForFileList = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorkerForAddingFiles = New System.ComponentModel.BackgroundWorker()
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItemFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemShowSystemTrayIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHideWhenMinimized = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemProductWebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemBuyLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemActivateLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemContactUs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorkerForConverting = New System.ComponentModel.BackgroundWorker()
        Me.TabControlMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ToolStripMain.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxSettings.SuspendLayout()
        CType(Me.NumericUpDownJPGResolutionY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownJPGResolutionX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarJPGQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStripMain.SuspendLayout()
        Me.ContextMenuStripMain.SuspendLayout()
        Me.MenuStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPage1)
        Me.TabControlMain.Controls.Add(Me.TabPage2)
        Me.TabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlMain.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlMain.HotTrack = True
        Me.TabControlMain.ItemSize = New System.Drawing.Size(100, 30)
        Me.TabControlMain.Location = New System.Drawing.Point(0, 24)
        Me.TabControlMain.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlMain.Multiline = True
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(754, 391)
        Me.TabControlMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControlMain.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage1.Controls.Add(Me.ListViewMain)
        Me.TabPage1.Controls.Add(Me.ToolStripMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(746, 353)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Converter"
        '
        'ListViewMain
        '
        Me.ListViewMain.AllowDrop = True
        Me.ListViewMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewMain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chlv1FileName, Me.chlv1FilePath})
        Me.ListViewMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewMain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewMain.FullRowSelect = True
        Me.ListViewMain.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewMain.HideSelection = False
        Me.ListViewMain.Location = New System.Drawing.Point(0, 25)
        Me.ListViewMain.Name = "ListViewMain"
        Me.ListViewMain.ShowItemToolTips = True
        Me.ListViewMain.Size = New System.Drawing.Size(746, 328)
        Me.ListViewMain.SmallImageList = Me.ImageListForFileList
        Me.ListViewMain.TabIndex = 1
        Me.ListViewMain.UseCompatibleStateImageBehavior = False
        Me.ListViewMain.View = System.Windows.Forms.View.List
        '
        'chlv1FileName
        '
        Me.chlv1FileName.Text = "Name"
        Me.chlv1FileName.Width = 300
        '
        'chlv1FilePath
        '
        Me.chlv1FilePath.Text = "Location"
        Me.chlv1FilePath.Width = 400
        '
        'ImageListForFileList
        '
        Me.ImageListForFileList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListForFileList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListForFileList.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStripMain
        '
        Me.ToolStripMain.AllowMerge = False
        Me.ToolStripMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonAddFiles, Me.ToolStripSeparator4, Me.ToolStripButtonAddFolders, Me.ToolStripSeparator5, Me.ToolStripButtonConvert, Me.ToolStripSeparator6, Me.ToolStripButtonMoveUp, Me.ToolStripSeparator7, Me.ToolStripButtonMoveDown, Me.ToolStripSeparator8, Me.ToolStripButtonRemove, Me.ToolStripSeparator9, Me.ToolStripButtonRemoveAll, Me.ToolStripSeparator10, Me.ToolStripButtonSaveList, Me.ToolStripSeparator11, Me.ToolStripButtonLoadList})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ToolStripMain.Size = New System.Drawing.Size(746, 25)
        Me.ToolStripMain.TabIndex = 2
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'ToolStripButtonAddFiles
        '
        Me.ToolStripButtonAddFiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonAddFiles.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonAddFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonAddFiles.Image = CType(resources.GetObject("ToolStripButtonAddFiles.Image"), System.Drawing.Image)
        Me.ToolStripButtonAddFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAddFiles.Name = "ToolStripButtonAddFiles"
        Me.ToolStripButtonAddFiles.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButtonAddFiles.Text = "&Add Files"
        Me.ToolStripButtonAddFiles.ToolTipText = "Add files to the list"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonAddFolders
        '
        Me.ToolStripButtonAddFolders.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonAddFolders.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonAddFolders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonAddFolders.Image = CType(resources.GetObject("ToolStripButtonAddFolders.Image"), System.Drawing.Image)
        Me.ToolStripButtonAddFolders.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAddFolders.Name = "ToolStripButtonAddFolders"
        Me.ToolStripButtonAddFolders.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripButtonAddFolders.Text = "Add &Folders"
        Me.ToolStripButtonAddFolders.ToolTipText = "Add folders to the list"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonConvert
        '
        Me.ToolStripButtonConvert.BackColor = System.Drawing.SystemColors.Window
        Me.ToolStripButtonConvert.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonConvert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonConvert.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButtonConvert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonConvert.Name = "ToolStripButtonConvert"
        Me.ToolStripButtonConvert.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButtonConvert.Text = "&Convert"
        Me.ToolStripButtonConvert.ToolTipText = "Start conversion"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonMoveUp
        '
        Me.ToolStripButtonMoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonMoveUp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonMoveUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonMoveUp.Image = CType(resources.GetObject("ToolStripButtonMoveUp.Image"), System.Drawing.Image)
        Me.ToolStripButtonMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMoveUp.Name = "ToolStripButtonMoveUp"
        Me.ToolStripButtonMoveUp.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripButtonMoveUp.Text = "Move &Up"
        Me.ToolStripButtonMoveUp.ToolTipText = "Move up selected file"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonMoveDown
        '
        Me.ToolStripButtonMoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonMoveDown.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonMoveDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonMoveDown.Image = CType(resources.GetObject("ToolStripButtonMoveDown.Image"), System.Drawing.Image)
        Me.ToolStripButtonMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMoveDown.Name = "ToolStripButtonMoveDown"
        Me.ToolStripButtonMoveDown.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripButtonMoveDown.Text = "Move &Down"
        Me.ToolStripButtonMoveDown.ToolTipText = "Move down selected file"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRemove
        '
        Me.ToolStripButtonRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonRemove.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonRemove.Image = CType(resources.GetObject("ToolStripButtonRemove.Image"), System.Drawing.Image)
        Me.ToolStripButtonRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRemove.Name = "ToolStripButtonRemove"
        Me.ToolStripButtonRemove.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButtonRemove.Text = "&Remove"
        Me.ToolStripButtonRemove.ToolTipText = "Remove selected files from the list"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRemoveAll
        '
        Me.ToolStripButtonRemoveAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonRemoveAll.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonRemoveAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonRemoveAll.Image = CType(resources.GetObject("ToolStripButtonRemoveAll.Image"), System.Drawing.Image)
        Me.ToolStripButtonRemoveAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRemoveAll.Name = "ToolStripButtonRemoveAll"
        Me.ToolStripButtonRemoveAll.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripButtonRemoveAll.Text = "Re&move All"
        Me.ToolStripButtonRemoveAll.ToolTipText = "Remove all files from the list"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonSaveList
        '
        Me.ToolStripButtonSaveList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSaveList.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSaveList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonSaveList.Image = CType(resources.GetObject("ToolStripButtonSaveList.Image"), System.Drawing.Image)
        Me.ToolStripButtonSaveList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSaveList.Name = "ToolStripButtonSaveList"
        Me.ToolStripButtonSaveList.Size = New System.Drawing.Size(68, 22)
        Me.ToolStripButtonSaveList.Text = "Sav&e List"
        Me.ToolStripButtonSaveList.ToolTipText = "Save list to text file"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonLoadList
        '
        Me.ToolStripButtonLoadList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonLoadList.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonLoadList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonLoadList.Image = CType(resources.GetObject("ToolStripButtonLoadList.Image"), System.Drawing.Image)
        Me.ToolStripButtonLoadList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLoadList.Name = "ToolStripButtonLoadList"
        Me.ToolStripButtonLoadList.Size = New System.Drawing.Size(68, 22)
        Me.ToolStripButtonLoadList.Text = "&Load List"
        Me.ToolStripButtonLoadList.ToolTipText = "Load list from text file"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage2.Controls.Add(Me.ButtonRestoreDefaults)
        Me.TabPage2.Controls.Add(Me.GroupBoxSettings)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(746, 353)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Settings"
        '
        'ButtonRestoreDefaults
        '
        Me.ButtonRestoreDefaults.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRestoreDefaults.Location = New System.Drawing.Point(609, 310)
        Me.ButtonRestoreDefaults.Name = "ButtonRestoreDefaults"
        Me.ButtonRestoreDefaults.Size = New System.Drawing.Size(117, 32)
        Me.ButtonRestoreDefaults.TabIndex = 1
        Me.ButtonRestoreDefaults.Text = "&Restore Defaults"
        Me.ButtonRestoreDefaults.UseVisualStyleBackColor = True
        '
        'GroupBoxSettings
        '
        Me.GroupBoxSettings.Controls.Add(Me.LabelDPIY)
        Me.GroupBoxSettings.Controls.Add(Me.LabelDPIX)
        Me.GroupBoxSettings.Controls.Add(Me.LabelJPGResolutionY)
        Me.GroupBoxSettings.Controls.Add(Me.LabelJPGResolutionX)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownJPGResolutionY)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownJPGResolutionX)
        Me.GroupBoxSettings.Controls.Add(Me.RadioButtonGrayscale)
        Me.GroupBoxSettings.Controls.Add(Me.RadioButtonHighColor)
        Me.GroupBoxSettings.Controls.Add(Me.LabelColors)
        Me.GroupBoxSettings.Controls.Add(Me.lblQuality)
        Me.GroupBoxSettings.Controls.Add(Me.TrackBarJPGQuality)
        Me.GroupBoxSettings.Controls.Add(Me.LabelQuality)
        Me.GroupBoxSettings.Controls.Add(Me.LabelResolution)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxViewAfterConversion)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxSameAsSource)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonOpen)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonBrowse)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxOutputFolder)
        Me.GroupBoxSettings.Controls.Add(Me.LabelOutputDirectory)
        Me.GroupBoxSettings.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSettings.Location = New System.Drawing.Point(17, 20)
        Me.GroupBoxSettings.Name = "GroupBoxSettings"
        Me.GroupBoxSettings.Size = New System.Drawing.Size(709, 284)
        Me.GroupBoxSettings.TabIndex = 0
        Me.GroupBoxSettings.TabStop = False
        Me.GroupBoxSettings.Text = "Settings"
        '
        'LabelDPIY
        '
        Me.LabelDPIY.AutoSize = True
        Me.LabelDPIY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDPIY.Location = New System.Drawing.Point(493, 165)
        Me.LabelDPIY.Name = "LabelDPIY"
        Me.LabelDPIY.Size = New System.Drawing.Size(28, 13)
        Me.LabelDPIY.TabIndex = 24
        Me.LabelDPIY.Text = "DPI"
        '
        'LabelDPIX
        '
        Me.LabelDPIX.AutoSize = True
        Me.LabelDPIX.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDPIX.Location = New System.Drawing.Point(493, 137)
        Me.LabelDPIX.Name = "LabelDPIX"
        Me.LabelDPIX.Size = New System.Drawing.Size(28, 13)
        Me.LabelDPIX.TabIndex = 23
        Me.LabelDPIX.Text = "DPI"
        '
        'LabelJPGResolutionY
        '
        Me.LabelJPGResolutionY.AutoSize = True
        Me.LabelJPGResolutionY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJPGResolutionY.Location = New System.Drawing.Point(399, 165)
        Me.LabelJPGResolutionY.Name = "LabelJPGResolutionY"
        Me.LabelJPGResolutionY.Size = New System.Drawing.Size(14, 13)
        Me.LabelJPGResolutionY.TabIndex = 22
        Me.LabelJPGResolutionY.Text = "Y"
        '
        'LabelJPGResolutionX
        '
        Me.LabelJPGResolutionX.AutoSize = True
        Me.LabelJPGResolutionX.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJPGResolutionX.Location = New System.Drawing.Point(398, 137)
        Me.LabelJPGResolutionX.Name = "LabelJPGResolutionX"
        Me.LabelJPGResolutionX.Size = New System.Drawing.Size(15, 13)
        Me.LabelJPGResolutionX.TabIndex = 21
        Me.LabelJPGResolutionX.Text = "X"
        '
        'NumericUpDownJPGResolutionY
        '
        Me.NumericUpDownJPGResolutionY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownJPGResolutionY.Location = New System.Drawing.Point(419, 163)
        Me.NumericUpDownJPGResolutionY.Maximum = New Decimal(New Integer() {2400, 0, 0, 0})
        Me.NumericUpDownJPGResolutionY.Minimum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.NumericUpDownJPGResolutionY.Name = "NumericUpDownJPGResolutionY"
        Me.NumericUpDownJPGResolutionY.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDownJPGResolutionY.TabIndex = 20
        Me.NumericUpDownJPGResolutionY.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'NumericUpDownJPGResolutionX
        '
        Me.NumericUpDownJPGResolutionX.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownJPGResolutionX.Location = New System.Drawing.Point(419, 135)
        Me.NumericUpDownJPGResolutionX.Maximum = New Decimal(New Integer() {2400, 0, 0, 0})
        Me.NumericUpDownJPGResolutionX.Minimum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.NumericUpDownJPGResolutionX.Name = "NumericUpDownJPGResolutionX"
        Me.NumericUpDownJPGResolutionX.Size = New System.Drawing.Size(68, 21)
        Me.NumericUpDownJPGResolutionX.TabIndex = 19
        Me.NumericUpDownJPGResolutionX.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'RadioButtonGrayscale
        '
        Me.RadioButtonGrayscale.AutoSize = True
        Me.RadioButtonGrayscale.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonGrayscale.Location = New System.Drawing.Point(139, 161)
        Me.RadioButtonGrayscale.Name = "RadioButtonGrayscale"
        Me.RadioButtonGrayscale.Size = New System.Drawing.Size(121, 17)
        Me.RadioButtonGrayscale.TabIndex = 18
        Me.RadioButtonGrayscale.Text = "Grayscale (8 bit)"
        Me.RadioButtonGrayscale.UseVisualStyleBackColor = True
        '
        'RadioButtonHighColor
        '
        Me.RadioButtonHighColor.AutoSize = True
        Me.RadioButtonHighColor.Checked = True
        Me.RadioButtonHighColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonHighColor.Location = New System.Drawing.Point(139, 134)
        Me.RadioButtonHighColor.Name = "RadioButtonHighColor"
        Me.RadioButtonHighColor.Size = New System.Drawing.Size(131, 17)
        Me.RadioButtonHighColor.TabIndex = 17
        Me.RadioButtonHighColor.TabStop = True
        Me.RadioButtonHighColor.Text = "High Color (24 bit)"
        Me.RadioButtonHighColor.UseVisualStyleBackColor = True
        '
        'LabelColors
        '
        Me.LabelColors.AutoSize = True
        Me.LabelColors.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelColors.Location = New System.Drawing.Point(66, 134)
        Me.LabelColors.Name = "LabelColors"
        Me.LabelColors.Size = New System.Drawing.Size(49, 13)
        Me.LabelColors.TabIndex = 15
        Me.LabelColors.Text = "Colors:"
        '
        'lblQuality
        '
        Me.lblQuality.AutoSize = True
        Me.lblQuality.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuality.Location = New System.Drawing.Point(298, 226)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(37, 13)
        Me.lblQuality.TabIndex = 13
        Me.lblQuality.Text = "75 %"
        '
        'TrackBarJPGQuality
        '
        Me.TrackBarJPGQuality.LargeChange = 2
        Me.TrackBarJPGQuality.Location = New System.Drawing.Point(131, 226)
        Me.TrackBarJPGQuality.Maximum = 100
        Me.TrackBarJPGQuality.Minimum = 1
        Me.TrackBarJPGQuality.Name = "TrackBarJPGQuality"
        Me.TrackBarJPGQuality.Size = New System.Drawing.Size(153, 45)
        Me.TrackBarJPGQuality.TabIndex = 12
        Me.TrackBarJPGQuality.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarJPGQuality.Value = 75
        '
        'LabelQuality
        '
        Me.LabelQuality.AutoSize = True
        Me.LabelQuality.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQuality.Location = New System.Drawing.Point(31, 226)
        Me.LabelQuality.Name = "LabelQuality"
        Me.LabelQuality.Size = New System.Drawing.Size(84, 13)
        Me.LabelQuality.TabIndex = 11
        Me.LabelQuality.Text = "JPEG Quality:"
        '
        'LabelResolution
        '
        Me.LabelResolution.AutoSize = True
        Me.LabelResolution.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResolution.Location = New System.Drawing.Point(324, 137)
        Me.LabelResolution.Name = "LabelResolution"
        Me.LabelResolution.Size = New System.Drawing.Size(71, 13)
        Me.LabelResolution.TabIndex = 6
        Me.LabelResolution.Text = "Resolution:"
        '
        'CheckBoxViewAfterConversion
        '
        Me.CheckBoxViewAfterConversion.AutoSize = True
        Me.CheckBoxViewAfterConversion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxViewAfterConversion.Location = New System.Drawing.Point(290, 69)
        Me.CheckBoxViewAfterConversion.Name = "CheckBoxViewAfterConversion"
        Me.CheckBoxViewAfterConversion.Size = New System.Drawing.Size(150, 17)
        Me.CheckBoxViewAfterConversion.TabIndex = 5
        Me.CheckBoxViewAfterConversion.Text = "View after conversion"
        Me.CheckBoxViewAfterConversion.UseVisualStyleBackColor = True
        '
        'CheckBoxSameAsSource
        '
        Me.CheckBoxSameAsSource.AutoSize = True
        Me.CheckBoxSameAsSource.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSameAsSource.Location = New System.Drawing.Point(139, 69)
        Me.CheckBoxSameAsSource.Name = "CheckBoxSameAsSource"
        Me.CheckBoxSameAsSource.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxSameAsSource.TabIndex = 4
        Me.CheckBoxSameAsSource.Text = "Same as input folder"
        Me.CheckBoxSameAsSource.UseVisualStyleBackColor = True
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOpen.Location = New System.Drawing.Point(591, 39)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(87, 25)
        Me.ButtonOpen.TabIndex = 3
        Me.ButtonOpen.Text = "&Open"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBrowse.Location = New System.Drawing.Point(498, 38)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(87, 25)
        Me.ButtonBrowse.TabIndex = 2
        Me.ButtonBrowse.Text = "&Browse..."
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'TextBoxOutputFolder
        '
        Me.TextBoxOutputFolder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutputFolder.Location = New System.Drawing.Point(139, 42)
        Me.TextBoxOutputFolder.Name = "TextBoxOutputFolder"
        Me.TextBoxOutputFolder.Size = New System.Drawing.Size(348, 21)
        Me.TextBoxOutputFolder.TabIndex = 1
        '
        'LabelOutputDirectory
        '
        Me.LabelOutputDirectory.AutoSize = True
        Me.LabelOutputDirectory.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutputDirectory.Location = New System.Drawing.Point(26, 45)
        Me.LabelOutputDirectory.Name = "LabelOutputDirectory"
        Me.LabelOutputDirectory.Size = New System.Drawing.Size(89, 13)
        Me.LabelOutputDirectory.TabIndex = 0
        Me.LabelOutputDirectory.Text = "Output Folder:"
        '
        'StatusStripMain
        '
        Me.StatusStripMain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelFileCount, Me.ToolStripStatusLabelSpring, Me.ToolStripStatusLabelProcessText, Me.ToolStripProgressBarProcessing})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 415)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStripMain.Size = New System.Drawing.Size(754, 22)
        Me.StatusStripMain.TabIndex = 2
        Me.StatusStripMain.Text = "ss1"
        '
        'ToolStripStatusLabelFileCount
        '
        Me.ToolStripStatusLabelFileCount.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabelFileCount.Name = "ToolStripStatusLabelFileCount"
        Me.ToolStripStatusLabelFileCount.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabelFileCount.Text = "0 Item"
        '
        'ToolStripStatusLabelSpring
        '
        Me.ToolStripStatusLabelSpring.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabelSpring.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabelSpring.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabelSpring.Name = "ToolStripStatusLabelSpring"
        Me.ToolStripStatusLabelSpring.Size = New System.Drawing.Size(499, 17)
        Me.ToolStripStatusLabelSpring.Spring = True
        Me.ToolStripStatusLabelSpring.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabelProcessText
        '
        Me.ToolStripStatusLabelProcessText.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabelProcessText.Name = "ToolStripStatusLabelProcessText"
        Me.ToolStripStatusLabelProcessText.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabelProcessText.Text = "Progressing..."
        '
        'ToolStripProgressBarProcessing
        '
        Me.ToolStripProgressBarProcessing.MarqueeAnimationSpeed = 50
        Me.ToolStripProgressBarProcessing.Name = "ToolStripProgressBarProcessing"
        Me.ToolStripProgressBarProcessing.Size = New System.Drawing.Size(105, 16)
        '
        'NotifyIconMain
        '
        Me.NotifyIconMain.ContextMenuStrip = Me.ContextMenuStripMain
        Me.NotifyIconMain.Icon = CType(resources.GetObject("NotifyIconMain.Icon"), System.Drawing.Icon)
        Me.NotifyIconMain.Text = "PDF Split Merge"
        '
        'ContextMenuStripMain
        '
        Me.ContextMenuStripMain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemHideWhenMinimizedContextMenu, Me.ToolStripSeparator0, Me.ToolStripMenuItemShow, Me.ToolStripMenuItemExitContextMenu})
        Me.ContextMenuStripMain.Name = "ContextMenuStrip1"
        Me.ContextMenuStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStripMain.ShowCheckMargin = True
        Me.ContextMenuStripMain.ShowImageMargin = False
        Me.ContextMenuStripMain.Size = New System.Drawing.Size(196, 76)
        '
        'ToolStripMenuItemHideWhenMinimizedContextMenu
        '
        Me.ToolStripMenuItemHideWhenMinimizedContextMenu.Name = "ToolStripMenuItemHideWhenMinimizedContextMenu"
        Me.ToolStripMenuItemHideWhenMinimizedContextMenu.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItemHideWhenMinimizedContextMenu.Text = "Hide when minimized"
        '
        'ToolStripSeparator0
        '
        Me.ToolStripSeparator0.Name = "ToolStripSeparator0"
        Me.ToolStripSeparator0.Size = New System.Drawing.Size(192, 6)
        '
        'ToolStripMenuItemShow
        '
        Me.ToolStripMenuItemShow.Name = "ToolStripMenuItemShow"
        Me.ToolStripMenuItemShow.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItemShow.Text = "Show"
        '
        'ToolStripMenuItemExitContextMenu
        '
        Me.ToolStripMenuItemExitContextMenu.Name = "ToolStripMenuItemExitContextMenu"
        Me.ToolStripMenuItemExitContextMenu.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItemExitContextMenu.Text = "Exit"
        '
        'OpenFileDialogForLoadList
        '
        Me.OpenFileDialogForLoadList.Filter = "Text file (*.txt)|*.txt"
        '
        'SaveFileDialogForSaveList
        '
        Me.SaveFileDialogForSaveList.Filter = "Text file (.txt)|*.txt"
        '
        'OpenFileDialogForFileList
        '
        Me.OpenFileDialogForFileList.Filter = "PDF Files (*.PDF)|*.PDF;*.pdf"
        Me.OpenFileDialogForFileList.InitialDirectory = "Environment.SpecialFolder.Desktop"
        Me.OpenFileDialogForFileList.Multiselect = True
        Me.OpenFileDialogForFileList.RestoreDirectory = True
        Me.OpenFileDialogForFileList.Title = "Select Files"
        '
        'BackgroundWorkerForAddingFiles
        '
        Me.BackgroundWorkerForAddingFiles.WorkerReportsProgress = True
        Me.BackgroundWorkerForAddingFiles.WorkerSupportsCancellation = True
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFile, Me.ToolStripMenuItemView, Me.ToolStripMenuItemHelp})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = "MenuStripMain"
        Me.MenuStripMain.Size = New System.Drawing.Size(754, 24)
        Me.MenuStripMain.TabIndex = 3
        Me.MenuStripMain.Text = "MenuStrip1"
        '
        'ToolStripMenuItemFile
        '
        Me.ToolStripMenuItemFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSettings, Me.ToolStripSeparator1, Me.ToolStripMenuItemExit})
        Me.ToolStripMenuItemFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItemFile.Name = "ToolStripMenuItemFile"
        Me.ToolStripMenuItemFile.Size = New System.Drawing.Size(38, 20)
        Me.ToolStripMenuItemFile.Text = "&File"
        '
        'ToolStripMenuItemSettings
        '
        Me.ToolStripMenuItemSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemSettings.Name = "ToolStripMenuItemSettings"
        Me.ToolStripMenuItemSettings.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripMenuItemSettings.Text = "&Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(117, 6)
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripMenuItemExit.Text = "&Exit"
        '
        'ToolStripMenuItemView
        '
        Me.ToolStripMenuItemView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemShowSystemTrayIcon, Me.ToolStripMenuItemHideWhenMinimized})
        Me.ToolStripMenuItemView.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItemView.Name = "ToolStripMenuItemView"
        Me.ToolStripMenuItemView.Size = New System.Drawing.Size(46, 20)
        Me.ToolStripMenuItemView.Text = "&View"
        '
        'ToolStripMenuItemShowSystemTrayIcon
        '
        Me.ToolStripMenuItemShowSystemTrayIcon.Name = "ToolStripMenuItemShowSystemTrayIcon"
        Me.ToolStripMenuItemShowSystemTrayIcon.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItemShowSystemTrayIcon.Text = "&Show System Tray Icon"
        '
        'ToolStripMenuItemHideWhenMinimized
        '
        Me.ToolStripMenuItemHideWhenMinimized.Name = "ToolStripMenuItemHideWhenMinimized"
        Me.ToolStripMenuItemHideWhenMinimized.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItemHideWhenMinimized.Text = "&Hide When Minimized"
        '
        'ToolStripMenuItemHelp
        '
        Me.ToolStripMenuItemHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemProductWebsite, Me.ToolStripMenuItemBuyLicense, Me.ToolStripMenuItemActivateLicense, Me.ToolStripMenuItemContactUs, Me.ToolStripSeparator3, Me.ToolStripMenuItemAbout})
        Me.ToolStripMenuItemHelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItemHelp.Text = "&Help"
        '
        'ToolStripMenuItemProductWebsite
        '
        Me.ToolStripMenuItemProductWebsite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemProductWebsite.Name = "ToolStripMenuItemProductWebsite"
        Me.ToolStripMenuItemProductWebsite.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItemProductWebsite.Text = "Product &Website"
        '
        'ToolStripMenuItemBuyLicense
        '
        Me.ToolStripMenuItemBuyLicense.Name = "ToolStripMenuItemBuyLicense"
        Me.ToolStripMenuItemBuyLicense.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItemBuyLicense.Text = "&Buy License"
        '
        'ToolStripMenuItemActivateLicense
        '
        Me.ToolStripMenuItemActivateLicense.Name = "ToolStripMenuItemActivateLicense"
        Me.ToolStripMenuItemActivateLicense.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItemActivateLicense.Text = "Activate &License"
        '
        'ToolStripMenuItemContactUs
        '
        Me.ToolStripMenuItemContactUs.Name = "ToolStripMenuItemContactUs"
        Me.ToolStripMenuItemContactUs.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItemContactUs.Text = "&Contact Us"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'ToolStripMenuItemAbout
        '
        Me.ToolStripMenuItemAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemAbout.Name = "ToolStripMenuItemAbout"
        Me.ToolStripMenuItemAbout.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItemAbout.Text = "&About..."
        '
        'BackgroundWorkerForConverting
        '
        Me.BackgroundWorkerForConverting.WorkerReportsProgress = True
        Me.BackgroundWorkerForConverting.WorkerSupportsCancellation = True
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(754, 437)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.MenuStripMain)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.MinimumSize = New System.Drawing.Size(770, 470)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JPG to PDF Converter (Non-Commercial Use Only)"
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxSettings.ResumeLayout(False)
        Me.GroupBoxSettings.PerformLayout()
        CType(Me.NumericUpDownJPGResolutionY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownJPGResolutionX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarJPGQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ContextMenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents StatusStripMain As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelSpring As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelProcessText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBarProcessing As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents NotifyIconMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents OpenFileDialogForLoadList As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialogForSaveList As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStripMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExitContextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialogForOutputFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripMenuItemHideWhenMinimizedContextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBoxSettings As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxViewAfterConversion As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSameAsSource As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents TextBoxOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents LabelOutputDirectory As System.Windows.Forms.Label
    Friend WithEvents LabelResolution As System.Windows.Forms.Label
    Friend WithEvents LabelQuality As System.Windows.Forms.Label
    Friend WithEvents ButtonRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents TrackBarJPGQuality As System.Windows.Forms.TrackBar
    Friend WithEvents ListViewMain As System.Windows.Forms.ListView
    Friend WithEvents chlv1FileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chlv1FilePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpenFileDialogForFileList As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageListForFileList As System.Windows.Forms.ImageList
    Friend WithEvents FolderBrowserDialogForFileList As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BackgroundWorkerForAddingFiles As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripStatusLabelFileCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonAddFiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonAddFolders As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonConvert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonMoveUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonMoveDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRemoveAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonSaveList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonLoadList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItemFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemShowSystemTrayIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHideWhenMinimized As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProductWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemBuyLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemActivateLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemContactUs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorkerForConverting As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabelDPIY As System.Windows.Forms.Label
    Friend WithEvents LabelDPIX As System.Windows.Forms.Label
    Friend WithEvents LabelJPGResolutionY As System.Windows.Forms.Label
    Friend WithEvents LabelJPGResolutionX As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownJPGResolutionY As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownJPGResolutionX As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButtonGrayscale As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHighColor As System.Windows.Forms.RadioButton
    Friend WithEvents LabelColors As System.Windows.Forms.Label

End Class
