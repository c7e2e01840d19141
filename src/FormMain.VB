Option Explicit On
Option Infer Off

Imports System.IO
Imports Microsoft.Win32

Friend Class FormMain

    Private __IsOptionsChanged As Boolean = False

    Private __LastWindowState As FormWindowState
    Private __LastWindowSize As Size
    Private __LastWindowLocation As Point

    Private __Processing As Boolean = False

    Private __IsRestoringFromTray As Boolean = False

    Private __SettingsLoaded As Boolean = False

    Private __ImageMagick_EXE As String

#Region " Form Behavior "

    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            AppStart()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            AppExit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TabControlMain_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControlMain.Selected
        If __IsOptionsChanged = True Then
            SaveSettings()
        End If
    End Sub

    Private Sub TabControlMain_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControlMain.Selecting
        Try
            If __Processing Then
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " File -> Menu "

    Private Sub ToolStripMenuItemSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSettings.Click
        Try
            TabControlMain.SelectedIndex = 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " View -> Menu "

    Private Sub ToolStripMenuItemShowSystemTrayIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemShowSystemTrayIcon.Click
        Try
            If ToolStripMenuItemShowSystemTrayIcon.Checked = True Then
                ToolStripMenuItemShowSystemTrayIcon.Checked = False
            Else
                ToolStripMenuItemShowSystemTrayIcon.Checked = True
            End If

            With My.Settings
                .ShowSystemTrayIcon = ToolStripMenuItemShowSystemTrayIcon.Checked
                If .ShowSystemTrayIcon = False Then
                    NotifyIconMain.Visible = False
                Else
                    NotifyIconMain.Visible = True
                End If
                .Save()
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemHideWhenMinimized_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemHideWhenMinimized.Click
        Try
            If ToolStripMenuItemHideWhenMinimized.Checked = True Then
                ToolStripMenuItemHideWhenMinimizedContextMenu.Checked = False
                ToolStripMenuItemHideWhenMinimized.Checked = False
            Else
                ToolStripMenuItemHideWhenMinimizedContextMenu.Checked = True
                ToolStripMenuItemHideWhenMinimized.Checked = True
            End If

            With My.Settings
                .HideToTray = ToolStripMenuItemHideWhenMinimized.Checked
                .Save()
            End With
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Help -> Menu "

    Private Sub ToolStripMenuItemProductWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemProductWebsite.Click
        Try
            Process.Start(DataActions.__ProductWebsite)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemBuyLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemBuyLicense.Click
        Try
            Process.Start(DataActions.__Purchase)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemActivateLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemActivateLicense.Click
        Try
            FormLicenseActivation.ShowDialog()
            If DataActions.IsTrial Then
                Me.Text = DataActions.__ProductName & " (Non-Commercial Use Only)"
                Me.ToolStripMenuItemBuyLicense.ToolTipText = DataActions.__Purchase
            Else
                Me.Text = DataActions.__ProductName
                Me.ToolStripMenuItemActivateLicense.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemContactUs.Click
        Try
            Process.Start(DataActions.__Contact)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAbout.Click
        Try
            FormAbout.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " ToolStrip "

    Private Sub ToolStripButtonAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAddFiles.Click
        Try

            OpenFileDialogForFileList.FileName = ""

            If OpenFileDialogForFileList.ShowDialog = Windows.Forms.DialogResult.OK Then
                LockScreen(True, "Adding files...")
                BackgroundWorkerForAddingFiles.RunWorkerAsync(OpenFileDialogForFileList.FileNames)
            End If

        Catch ex As Exception
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub ToolStripButtonAddFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAddFolders.Click
        Try

            If Directory.Exists(My.Settings.LastFolderSelected) Then
                FolderBrowserDialogForFileList.SelectedPath = My.Settings.LastFolderSelected
            End If

            If FolderBrowserDialogForFileList.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.LastFolderSelected = FolderBrowserDialogForFileList.SelectedPath
                LockScreen(True, "Adding files...")
                BackgroundWorkerForAddingFiles.RunWorkerAsync(New String() {FolderBrowserDialogForFileList.SelectedPath})
            End If

        Catch ex As Exception
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub ToolStripButtonConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonConvert.Click
        StartConvert()
    End Sub

    Private Sub ToolStripButtonMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonMoveUp.Click
        Try
            MoveUp()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButtonMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonMoveDown.Click
        Try
            MoveDown()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRemove.Click
        Try
            RemoveSelectedItems()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButtonRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRemoveAll.Click
        Try
            RemoveAllItems()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButtonSaveList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSaveList.Click
        Try
            SaveList()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButtonLoadList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLoadList.Click
        Try
            LoadList(ListViewMain)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " ListViewMain "

    Private Sub ListViewMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListViewMain.DragDrop
        Try
            Dim _pFilePath() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

            LockScreen(True, "Adding files...")
            BackgroundWorkerForAddingFiles.RunWorkerAsync(_pFilePath)
        Catch ex As Exception
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub ListViewMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListViewMain.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub ListViewMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewMain.KeyDown
        Try
            If __Processing = False Then
                If e.KeyCode = Keys.Delete Then
                    RemoveSelectedItems()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " ContextMenu "

    Private Sub ToolStripMenuItemHideWhenMinimizedContextMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemHideWhenMinimizedContextMenu.Click
        Try
            If ToolStripMenuItemHideWhenMinimizedContextMenu.Checked = True Then
                ToolStripMenuItemHideWhenMinimizedContextMenu.Checked = False
                ToolStripMenuItemHideWhenMinimized.Checked = False
            Else
                ToolStripMenuItemHideWhenMinimizedContextMenu.Checked = True
                ToolStripMenuItemHideWhenMinimized.Checked = True
            End If

            With My.Settings
                .HideToTray = ToolStripMenuItemHideWhenMinimizedContextMenu.Checked
                .Save()
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemShow.Click
        Try
            HideToTray(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemExitContextMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExitContextMenu.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NotifyIconMain_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIconMain.MouseDoubleClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                HideToTray(False)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " BackgroundWorkers "

#Region " BackgroundWorkerAddFiles "

    Private Sub BackgroundWorkerForAddingFiles_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerForAddingFiles.DoWork
        Try
            Dim _pPathList() As String = DirectCast(e.Argument, String())

            With BackgroundWorkerForAddingFiles

                For Each str As String In _pPathList
                    If Directory.Exists(str) = True Then
                        DirectorySearch(str)
                    Else
                        Dim info As New FileInfo(str)

                        If info Is Nothing = False Then
                            If LCase(info.Extension) = ".pdf" Then
                                .ReportProgress(0, str)
                            End If
                        End If
                    End If
                Next
            End With
        Catch ex As Exception
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub BackgroundWorkerForAddingFiles_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerForAddingFiles.ProgressChanged
        Try

            Dim fileInfo As New FileInfo(e.UserState.ToString)

            With fileInfo

                If Me.ImageListForFileList.Images.ContainsKey(fileInfo.Extension) = False Then
                    Me.ImageListForFileList.Images.Add(fileInfo.Extension, Icon.ExtractAssociatedIcon(fileInfo.FullName))
                End If

                Dim lvi As New ListViewItem(fileInfo.Name)
                lvi.ImageKey = fileInfo.Extension

                With lvi
                    .SubItems.Add(fileInfo.DirectoryName)
                    .Tag = fileInfo.FullName
                End With

                ListViewMain.Items.Add(lvi)

                Me.ListViewMain.View = View.Details

                If ListViewMain.Items.Count = 1 Then
                    ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Item"
                Else
                    ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Items"
                End If

            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BackgroundWorkerForAddingFiles_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerForAddingFiles.RunWorkerCompleted
        Try
            LockScreen(False, String.Empty)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region " AppStart "

    Private Sub AppStart()
        Try

            If DataActions.IsTrial Then
                FormLicenseActivation.ShowDialog()
                If FormLicenseActivation.__IsExitAll Then
                    Me.Close()
                    Exit Sub
                End If
            End If

            ReadyMainForm()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReadyMainForm()
        Try

            LoadSettings()

            Me.Text = DataActions.__ProductName

            If DataActions.IsTrial Then
                ToolStripMenuItemBuyLicense.ToolTipText = DataActions.__Purchase
            Else
                ToolStripMenuItemActivateLicense.Visible = False
            End If

            NotifyIconMain.Text = DataActions.__ProductName

            If My.Settings.ShowSystemTrayIcon = True Then
                NotifyIconMain.Visible = True
            End If

            If My.Settings.MainFormWindowState = FormWindowState.Maximized Then
                WindowState = My.Settings.MainFormWindowState
            Else
                If My.Settings.MainFormLocation.IsEmpty = False Then
                    ' Mono centres a CenterScreen form after Load, over the restored location
                    StartPosition = FormStartPosition.Manual
                    Location = My.Settings.MainFormLocation
                Else
                    StartPosition = My.Settings.MainFormStartPosition
                End If

                Size = My.Settings.MainFormSize

                If My.Settings.MainFormWindowState = FormWindowState.Minimized Then
                    WindowState = FormWindowState.Normal
                Else
                    WindowState = My.Settings.MainFormWindowState
                End If
            End If

            TabControlMain.SelectedIndex = My.Settings.MainFormTabNo

            If My.Settings.MainFormTabNo = 0 Then
                ListViewMain.Focus()
            Else
                GroupBoxSettings.Focus()
            End If

            ListViewMain.Columns(0).Width = My.Settings.ListviewCol1
            ListViewMain.Columns(1).Width = My.Settings.ListviewCol2

            ToolStripStatusLabelProcessText.Text = String.Empty
            ToolStripProgressBarProcessing.Visible = False
            ToolStripStatusLabelFileCount.Text = "Drop files or folders in the list"

            ToolStripMenuItemProductWebsite.ToolTipText = DataActions.__ProductWebsite
            ToolStripMenuItemBuyLicense.ToolTipText = DataActions.__Purchase
            ToolStripMenuItemContactUs.ToolTipText = DataActions.__Contact

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Load and Save Settings "

    Private Sub SaveSettings()
        Try
            With My.Settings
                .S_OutputFolder = Trim(TextBoxOutputFolder.Text)
                .S_SaveAsSource = CheckBoxSameAsSource.Checked
                .S_ViewAfterConversion = CheckBoxViewAfterConversion.Checked

                If RadioButtonHighColor.Checked = True Then
                    .S_JPGColor = ColorDepth.Color
                ElseIf RadioButtonGrayscale.Checked = True Then
                    .S_JPGColor = ColorDepth.Gray
                End If

                .S_JPGResolutionX = Convert.ToInt32(NumericUpDownJPGResolutionX.Value)
                .S_JPGResolutionY = Convert.ToInt32(NumericUpDownJPGResolutionY.Value)
                .S_Quality = TrackBarJPGQuality.Value
                .Save()
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RestoreDefaults()
        Try
            My.Settings.Reset()
            LoadSettings()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoadSettings()
        Try
            With My.Settings
                If My.Settings.S_OutputFolder = "Output" Then
                    My.Settings.S_OutputFolder = DataActions.__DefaultOutputFolder
                    My.Settings.Save()
                End If

                TextBoxOutputFolder.Text = .S_OutputFolder
                CheckBoxSameAsSource.Checked = .S_SaveAsSource
                CheckBoxViewAfterConversion.Checked = .S_ViewAfterConversion

                Select Case .S_JPGColor
                    Case ColorDepth.Color
                        RadioButtonHighColor.Checked = True
                    Case ColorDepth.Gray
                        RadioButtonGrayscale.Checked = True
                End Select

                NumericUpDownJPGResolutionX.Value = .S_JPGResolutionX
                NumericUpDownJPGResolutionY.Value = .S_JPGResolutionY
                TrackBarJPGQuality.Value = .S_Quality
                lblQuality.Text = TrackBarJPGQuality.Value & "%"

                ToolStripMenuItemShowSystemTrayIcon.Checked = .ShowSystemTrayIcon
                ToolStripMenuItemHideWhenMinimized.Checked = .HideToTray
                ToolStripMenuItemHideWhenMinimizedContextMenu.Checked = .HideToTray
            End With

            __SettingsLoaded = True
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " AppExit "

    Private Sub AppExit()
        Try

            If __SettingsLoaded = True Then
                With My.Settings
                    .MainFormStartPosition = StartPosition
                    .MainFormWindowState = WindowState
                    .MainFormSize = __LastWindowSize
                    .MainFormLocation = __LastWindowLocation
                    .ListviewCol1 = ListViewMain.Columns(0).Width
                    .ListviewCol2 = ListViewMain.Columns(1).Width
                    .MainFormTabNo = TabControlMain.SelectedIndex
                    SaveSettings()
                End With
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " HideToTray "

    Private Sub HideToTray(ByVal pIsHide As Boolean)
        Try
            If pIsHide = True Then
                Me.Visible = False
                NotifyIconMain.Visible = True
            Else
                __IsRestoringFromTray = True
                Me.Visible = True
                __IsRestoringFromTray = False

                If WindowState = FormWindowState.Minimized Then
                    WindowState = __LastWindowState
                Else
                    Activate()
                End If

                If My.Settings.ShowSystemTrayIcon = False Then
                    NotifyIconMain.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Files and Folders "

    Private Sub RemoveSelectedItems()
        Try

            With ListViewMain
                If .SelectedItems.Count > 0 Then
                    .BeginUpdate()
                    Dim _pIdx As Integer = .SelectedItems.Item(0).Index
                    For i As Integer = 0 To .SelectedItems.Count - 1
                        .SelectedItems.Item(0).Remove()
                    Next

                    If .Items.Count > 0 Then
                        If _pIdx <= .Items.Count - 1 Then
                            .Items.Item(_pIdx).Selected = True
                        Else
                            .Items.Item(_pIdx - 1).Selected = True
                        End If
                    End If

                    .EndUpdate()

                    If .Items.Count = 0 Then
                        ToolStripStatusLabelFileCount.Text = "Drop files or folders in the list"
                        .View = View.List
                    Else
                        If ListViewMain.Items.Count = 1 Then
                            ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Item"
                        Else
                            ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Items"
                        End If
                        .View = View.Details
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RemoveAllItems()
        Try
            If ListViewMain.Items.Count > 0 Then
                If MsgBox("Do you really want to clear the File List?", MsgBoxStyle.Exclamation + vbYesNo, "Warning") = MsgBoxResult.Yes Then
                    With ListViewMain
                        .BeginUpdate()
                        .Items.Clear()
                        .View = View.List
                        .EndUpdate()
                        ToolStripStatusLabelFileCount.Text = "Drop files or folders in the list"
                        .View = View.List
                    End With
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoadList(ByVal pListView As ListView)
        Try
            With OpenFileDialogForLoadList
                .Filter = "Text Files (*.txt)|*.txt"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim _filestoadd() As String = File.ReadAllLines(.FileName)

                    LockScreen(True, "Adding files...")
                    BackgroundWorkerForAddingFiles.RunWorkerAsync(_filestoadd)
                End If

            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveList()
        Try
            Dim _pData As String

            If ListViewMain.Items.Count > 0 Then
                If SaveFileDialogForSaveList.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    _pData = String.Empty

                    For Each item As ListViewItem In ListViewMain.Items
                        _pData += item.Tag & vbCrLf
                    Next

                    File.WriteAllText(SaveFileDialogForSaveList.FileName, _pData)
                End If
            Else
                MsgBox("File List is empty !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Message")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MoveUp()
        Try

            If ListViewMain.SelectedItems(0).Index > 0 Then
                Dim lvi As ListViewItem = ListViewMain.SelectedItems(0)

                With ListViewMain
                    Dim listIndex As Integer = .SelectedItems(0).Index
                    .MultiSelect = False
                    .Items.Remove(.SelectedItems(0))
                    .Items.Insert(listIndex - 1, lvi)
                    .MultiSelect = True
                End With
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MoveDown()
        Try

            If ListViewMain.SelectedItems(0).Index < (ListViewMain.Items.Count - 1) Then
                Dim lvi As ListViewItem = ListViewMain.SelectedItems(0)

                With ListViewMain
                    Dim listIndex As Integer = .SelectedItems(0).Index
                    .MultiSelect = False
                    .Items.Remove(.SelectedItems(0))
                    .Items.Insert(listIndex + 1, lvi)
                    .MultiSelect = True
                End With
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function BrowseFolder(ByVal pSelectedPath As Object) As String
        Try
            With FolderBrowserDialogForOutputFolder
                .SelectedPath = pSelectedPath

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return .SelectedPath
                Else
                    Return Nothing
                End If
            End With
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub OpenFolder(ByVal pFolderPath As String)
        Try
            Process.Start("explorer.exe", pFolderPath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OpenMyFile(ByVal pFileName As String)
        Try
            Process.Start(pFileName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region " Start Convert "

    Private Sub StartConvert()
        Try

            If ListViewMain.Items.Count > 0 Then
                If My.Settings.S_SaveAsSource = False Then

                    '-----------------------
                    ' Destination Directory
                    '-----------------------
                    If My.Settings.S_OutputFolder <> String.Empty Then

                        If Directory.Exists(My.Settings.S_OutputFolder) = False Then
                            Directory.CreateDirectory(My.Settings.S_OutputFolder)
                        End If

                        If ISAccessValid(My.Settings.S_OutputFolder) = False Then
                            Throw New UnauthorizedAccessException
                        End If

                    Else
                        MsgBox("Please, specify the correct Output Folder.", MsgBoxStyle.Exclamation, "Settings")
                        Exit Sub
                    End If
                    '------------------------
                End If

                If IsGS() = False Then
                    FormGhostScript.ShowDialog()
                    Exit Sub
                Else
                    StartConversionProcess()
                End If
            End If

        Catch ex As UnauthorizedAccessException
            MsgBox("Output Folder you specified requires admin rights to access it. Please, run this program with administrator rights or change the Output Folder." & vbCrLf & My.Settings.S_OutputFolder, MsgBoxStyle.Information, Nothing)
        End Try
    End Sub

#End Region

#Region " LockScreen - Processing = True/False "

    Private Function ISAccessValid(ByVal pPath As Object) As Boolean
        Try
            File.CreateText(pPath & "\Temp1").Close()
            File.Delete(pPath & "\Temp1")
            Return True
        Catch ex As UnauthorizedAccessException
            Return False
        End Try
    End Function

    Private Sub LockScreen(ByVal pIsLock As Boolean, ByVal pProcessingMessage As String)
        Try

            ToolStripStatusLabelProcessText.Text = pProcessingMessage

            If pIsLock = True Then
                __Processing = True
                ToolStripProgressBarProcessing.Visible = True
                ToolStripProgressBarProcessing.Style = ProgressBarStyle.Marquee
                ToolStripMenuItemSettings.Enabled = False
                ListViewMain.AllowDrop = False
                ToolStripButtonAddFiles.Enabled = False
                ToolStripButtonAddFolders.Enabled = False
                ToolStripButtonConvert.Enabled = False
                ToolStripButtonMoveUp.Enabled = False
                ToolStripButtonMoveDown.Enabled = False
                ToolStripButtonRemove.Enabled = False
                ToolStripButtonRemoveAll.Enabled = False
                ToolStripButtonSaveList.Enabled = False
                ToolStripButtonLoadList.Enabled = False
            Else
                __Processing = False
                ToolStripProgressBarProcessing.Visible = False
                ToolStripProgressBarProcessing.Style = ProgressBarStyle.Blocks
                ToolStripButtonAddFiles.Enabled = True
                ToolStripButtonAddFolders.Enabled = True
                ToolStripMenuItemSettings.Enabled = True
                ListViewMain.AllowDrop = True
                ToolStripButtonConvert.Enabled = True
                ToolStripButtonMoveUp.Enabled = True
                ToolStripButtonMoveDown.Enabled = True
                ToolStripButtonRemove.Enabled = True
                ToolStripButtonRemoveAll.Enabled = True
                ToolStripButtonSaveList.Enabled = True
                ToolStripButtonLoadList.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Conversion Process "

    Private Sub StartConversionProcess()
        Try
            LockScreen(True, "Converting files…")

            Dim _pPath(ListViewMain.Items.Count - 1) As String

            For _NewCounter As Integer = 0 To ListViewMain.Items.Count - 1
                _pPath(_NewCounter) = ListViewMain.Items.Item(_NewCounter).Tag
            Next

            BackgroundWorkerForConverting.RunWorkerAsync(_pPath)
        Catch ex As Exception
            LockScreen(False, String.Empty)
        End Try
    End Sub

#End Region

#Region " DirectorySearch "

    Private Sub DirectorySearch(ByVal pDirectory As String)
        Try

            For Each filename As String In Directory.GetFiles(pDirectory, "*.pdf")
                Dim fileInfo As New FileInfo(filename)

                BackgroundWorkerForAddingFiles.ReportProgress(0, fileInfo)
            Next

            For Each directoryName As String In Directory.GetDirectories(pDirectory)
                DirectorySearch(directoryName)
            Next

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Form Re-Size and Re-Location Handlers "

    Protected Overrides Sub OnLocationChanged(ByVal e As System.EventArgs)
        Try
            If Me.WindowState <> FormWindowState.Minimized Then
                __LastWindowLocation = Me.Location
            End If

            MyBase.OnLocationChanged(e)
        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        Try
            If Me.WindowState = FormWindowState.Minimized Then
                If My.Settings.HideToTray = True AndAlso __IsRestoringFromTray = False Then
                    HideToTray(True)
                    Exit Sub
                End If
            Else
                __LastWindowState = Me.WindowState
                __LastWindowSize = Me.Size
            End If

            MyBase.OnResize(e)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Settings "

    Private Sub ButtonRestoreDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRestoreDefaults.Click
        RestoreDefaults()
    End Sub

    Private Sub TextBoxOutputFolder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxOutputFolder.TextChanged
        Try
            __IsOptionsChanged = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBoxSameAsSource_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSameAsSource.CheckedChanged
        Try
            __IsOptionsChanged = True

            If CheckBoxSameAsSource.Checked = True Then
                TextBoxOutputFolder.Enabled = False
                CheckBoxViewAfterConversion.Checked = False
                CheckBoxViewAfterConversion.Enabled = False
            Else
                TextBoxOutputFolder.Enabled = True
                CheckBoxViewAfterConversion.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        Try
            Dim _pNewPath As String = BrowseFolder(TextBoxOutputFolder.Text)

            If _pNewPath Is Nothing = False Then
                TextBoxOutputFolder.Text = _pNewPath
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Try
            OpenFolder(TextBoxOutputFolder.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBoxViewAfterConversion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxViewAfterConversion.CheckedChanged
        Try
            __IsOptionsChanged = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButtonHighColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonHighColor.CheckedChanged
        Try
            __IsOptionsChanged = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButtonGrayscale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonGrayscale.CheckedChanged
        Try
            __IsOptionsChanged = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NumericUpDownJPGResolutionX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownJPGResolutionX.ValueChanged
        Try
            __IsOptionsChanged = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NumericUpDownJPGResolutionY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownJPGResolutionY.ValueChanged
        Try
            __IsOptionsChanged = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TrackBarJPGQuality_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarJPGQuality.Scroll
        Try
            __IsOptionsChanged = True
            lblQuality.Text = TrackBarJPGQuality.Value & "%"
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Fix Split Pages File Name "

    Private Sub RemoveONEFromFileName(ByVal pFileName As String)
        Try

            Dim _pOutputFolder As String

            If My.Settings.S_SaveAsSource = True Then
                _pOutputFolder = System.IO.Path.GetDirectoryName(pFileName)
            Else
                _pOutputFolder = My.Settings.S_OutputFolder
            End If

            If File.Exists(_pOutputFolder & "\" & Path.GetFileNameWithoutExtension(pFileName) & "2.jpg") = False Then
                Dim pFirstPageFileName As String = _pOutputFolder & "\" & Path.GetFileNameWithoutExtension(pFileName) & "1.jpg"

                If File.Exists(pFirstPageFileName) Then
                    My.Computer.FileSystem.RenameFile(pFirstPageFileName, Path.GetFileNameWithoutExtension(pFileName) & ".jpg")
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region " Check GS Installation "

    Private Sub ReadRegistryGS(ByVal pKeyName As String)
        Try

            Dim _pRegKey As RegistryKey = Registry.LocalMachine.OpenSubKey(DataActions.__SubKeyGS)

            If _pRegKey Is Nothing = False Then
                DataActions.__GSPath = _pRegKey.GetValue(pKeyName.ToUpper)
            Else
                DataActions.__GSPath = ""
            End If

            _pRegKey.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Function IsGS() As Boolean
        Try

            If DataActions.__GSPath = String.Empty Then
                ReadRegistryGS("GS_DLL")
            End If

            If DataActions.__GSPath = String.Empty Then
                Return False
            Else

                If File.Exists(DataActions.__GSPath) Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch ex As Exception

        End Try
    End Function

#End Region

#Region " Check ImageMagick Installation "

    Private Function Is_ImageMagick_Installed() As Boolean
        Try
            __ImageMagick_EXE = String.Empty
            Dim _pRegKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\ImageMagick\" & DataActions.__GhostscriptVersion & "\Q:16")

            If _pRegKey Is Nothing = False Then
                Dim _pImageMagickPath As String = _pRegKey.GetValue("ConfigurePath")

                If _pImageMagickPath <> String.Empty Then
                    __ImageMagick_EXE = _pImageMagickPath & "\magick.exe"

                    If IO.File.Exists(__ImageMagick_EXE) Then
                        Return True
                    Else
                        Return False
                    End If

                Else
                    Return False
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region " BackgroundWorkerForConverting "

    Private Sub BackgroundWorkerForConverting_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerForConverting.DoWork
        Try

            Dim _pFiles() As String = e.Argument
            Dim _pCounter As Integer = 1

            Dim Is64 As Boolean = DataActions.Is64BitProcess

            For Each Element As String In _pFiles

                With BackgroundWorkerForConverting
                    .ReportProgress(0, _pCounter)
                End With

                _pCounter = _pCounter + 1

                If Is64 = True Then
                    Dim Convert64 As New DataPass64
                    Convert64.Convert(Element)

                    RemoveONEFromFileName(Element)
                Else
                    Dim Convert32 As New DataPass32
                    Convert32.Convert(Element)

                    RemoveONEFromFileName(Element)
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, DataActions.__ProductName)
        End Try
    End Sub

    Private Sub BackgroundWorkerForConverting_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerForConverting.ProgressChanged
        Try
            ToolStripStatusLabelProcessText.Text = "Coverting " & e.UserState.ToString & "/" & ListViewMain.Items.Count & " ..."
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BackgroundWorkerForConverting_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerForConverting.RunWorkerCompleted
        Try
            LockScreen(False, String.Empty)

            If My.Settings.S_ViewAfterConversion Then
                If My.Settings.S_SaveAsSource = False Then
                    OpenFolder(My.Settings.S_OutputFolder)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
