''' <summary>The jobs of the main window and its dialogs, through FormMain's own handlers.</summary>
Public Class FormMainTests

  Private Shared Function ThreePdfs(form As FormMain) As String
    Dim folder As String = NewFolder()
    ' The three one-page PDFs share one new folder, returned so tests can build the full paths
    ' that the list holds.
    Drop(form, MakePdf(folder, "a.pdf", 1), MakePdf(folder, "b.pdf", 1), MakePdf(folder, "c.pdf", 1))
    Return folder
  End Function

  <Fact>
  Public Sub AddFilesAndDropListPdfsAndSkipOtherFiles()
    Dim folder As String = NewFolder()
    Dim form As FormMain = OpenMain()
    ' The open-file dialog is answered by going to the PDF's folder and picking it from the
    ' listing. The count label uses the singular for one item.
    Answer("Open", MakePdf(folder, "one.pdf", 1))
    ClickAndWait(form, form.ToolStripButtonAddFiles)
    Assert.Equal("1 Item", form.ToolStripStatusLabelFileCount.Text)
    Assert.Equal(folder, form.ListViewMain.Items(0).SubItems(1).Text)
    Directory.CreateDirectory(folder & "/sub")
    IO.File.WriteAllText(folder & "/notes.txt", "")
    ' A text file and a folder are dropped together. The text file is skipped, and the folder adds
    ' the PDF inside it, since MakePdf's path is cut back to its directory.
    Drop(form, folder & "/notes.txt", Path.GetDirectoryName(MakePdf(folder & "/sub", "nested.pdf", 2)))
    Assert.Equal({"one.pdf", "nested.pdf"}, Names(form))
    Assert.Equal("2 Items", form.ToolStripStatusLabelFileCount.Text)
    form.Close()
  End Sub

  <Fact>
  Public Sub AddFoldersListsThePdfsOfSubfoldersAndRemembersTheFolder()
    Dim folder As String = NewFolder()
    MakePdf(folder, "top.pdf", 1)
    Directory.CreateDirectory(folder & "/sub")
    MakePdf(folder & "/sub", "nested.pdf", 1)
    Dim form As FormMain = OpenMain()
    ' The folder browser starts at the folder and OK accepts it, so the folder and its subfolder
    ' are listed and the folder is remembered in the settings.
    form.FolderBrowserDialogForFileList.SelectedPath = folder
    Answer("OK")
    ClickAndWait(form, form.ToolStripButtonAddFolders)
    Assert.Equal({"nested.pdf", "top.pdf"}, Names(form).OrderBy(Function(n) n))
    Assert.Equal(folder, My.Settings.LastFolderSelected)
    form.Close()
  End Sub

  <Fact>
  Public Sub MoveUpAndMoveDownMoveTheSelectedItem()
    Dim form As FormMain = OpenMain()
    ThreePdfs(form)
    form.ListViewMain.Items(2).Selected = True
    ' Trace from a, b, c with c selected: up gives a, c, b; the next up gives c, a, b; the one
    ' after that, at the top, changes nothing; down then gives a, c, b again, so the selection
    ' follows the moved item.
    form.ToolStripButtonMoveUp.PerformClick()
    Assert.Equal({"a.pdf", "c.pdf", "b.pdf"}, Names(form))
    form.ToolStripButtonMoveUp.PerformClick()
    form.ToolStripButtonMoveUp.PerformClick()
    Assert.Equal({"c.pdf", "a.pdf", "b.pdf"}, Names(form))
    form.ToolStripButtonMoveDown.PerformClick()
    Assert.Equal({"a.pdf", "c.pdf", "b.pdf"}, Names(form))
    form.Close()
  End Sub

  <Fact>
  Public Sub RemoveSelectsTheNextItemAndRemoveAllAsksFirst()
    Dim form As FormMain = OpenMain()
    ThreePdfs(form)
    form.ListViewMain.Items(1).Selected = True
    ' Removing b at index 1 leaves a, c and selects c, which moved into index 1.
    form.ToolStripButtonRemove.PerformClick()
    Assert.Equal({"a.pdf", "c.pdf"}, Names(form))
    Assert.True(form.ListViewMain.Items(1).Selected)
    ' The Delete key removes in the same way. With no item after c, the selection falls back to a
    ' at index 0.
    Run(form, "ListViewMain_KeyDown", form.ListViewMain, New KeyEventArgs(Keys.Delete))
    Assert.Equal({"a.pdf"}, Names(form))
    Assert.True(form.ListViewMain.Items(0).Selected)
    Assert.Equal("1 Item", form.ToolStripStatusLabelFileCount.Text)
    ' Answering No to the question keeps the list. Yes clears it, and the status label goes back
    ' to the drop hint.
    Answer("No")
    form.ToolStripButtonRemoveAll.PerformClick()
    Assert.Equal({"a.pdf"}, Names(form))
    Dim question As Dictionary(Of String, Object) = Answer("Yes")
    form.ToolStripButtonRemoveAll.PerformClick()
    Assert.Equal("Do you really want to clear the File List?", question("Message"))
    Assert.Empty(Names(form))
    Assert.Equal("Drop files or folders in the list", form.ToolStripStatusLabelFileCount.Text)
    form.Close()
  End Sub

  <Fact>
  Public Sub SaveListWritesOnePathALineAndLoadListReadsItBack()
    Dim form As FormMain = OpenMain()
    Dim empty As Dictionary(Of String, Object) = Answer("OK")
    form.ToolStripButtonSaveList.PerformClick()
    ' Saving an empty list is met by this message box.
    Assert.Equal("File List is empty !", empty("Message"))
    Dim folder As String = ThreePdfs(form)
    Dim list As String = Path.Combine(NewFolder(), "list.txt")
    ' The list file does not exist yet, so Answer types its name into the save dialog instead of
    ' picking it.
    Answer("Save", list)
    form.ToolStripButtonSaveList.PerformClick()
    Assert.Equal({"a.pdf", "b.pdf", "c.pdf"}.Select(Function(n) Path.Combine(folder, n)), IO.File.ReadAllLines(list))
    Answer("Yes")
    form.ToolStripButtonRemoveAll.PerformClick()
    Answer("Open", list)
    ClickAndWait(form, form.ToolStripButtonLoadList)
    Assert.Equal({"a.pdf", "b.pdf", "c.pdf"}, Names(form))
    form.Close()
  End Sub

  <Fact>
  Public Sub TheSettingsTabSavesLoadsAndRestoresTheDefaults()
    Dim folder As String = NewFolder()
    Dim form As FormMain = OpenMain()
    Assert.Equal(DataActions.__DefaultOutputFolder, form.TextBoxOutputFolder.Text)
    form.TabControlMain.SelectedIndex = 1
    form.CheckBoxViewAfterConversion.Checked = True
    ' Same-as-source disables the output folder and the view-after-conversion box, and also
    ' unchecks the box that was just checked.
    form.CheckBoxSameAsSource.Checked = True
    Assert.False(form.TextBoxOutputFolder.Enabled)
    Assert.False(form.CheckBoxViewAfterConversion.Enabled)
    Assert.False(form.CheckBoxViewAfterConversion.Checked)
    form.CheckBoxSameAsSource.Checked = False
    Assert.True(form.TextBoxOutputFolder.Enabled)
    form.TextBoxOutputFolder.Text = folder
    form.RadioButtonGrayscale.Checked = True
    form.NumericUpDownJPGResolutionX.Value = 300
    form.NumericUpDownJPGResolutionY.Value = 200
    form.TrackBarJPGQuality.Value = 40
    ' Setting Value from code raises no Scroll event in Windows Forms, so the handler that writes
    ' the percentage label is called directly.
    Run(form, "TrackBarJPGQuality_Scroll", form.TrackBarJPGQuality, EventArgs.Empty)
    Assert.Equal("40%", form.lblQuality.Text)
    form.TabControlMain.SelectedIndex = 0
    ' Going back to the list tab saves the settings. Grayscale is stored as 1, the ColorDepth.Gray
    ' value.
    Assert.Equal({folder, "1", "300", "200", "40"}, {My.Settings.S_OutputFolder, CStr(My.Settings.S_JPGColor), CStr(My.Settings.S_JPGResolutionX), CStr(My.Settings.S_JPGResolutionY), CStr(My.Settings.S_Quality)})
    form.Close()

    form = OpenMain(keepSettings:=True)
    Assert.Equal(folder, form.TextBoxOutputFolder.Text)
    Assert.True(form.RadioButtonGrayscale.Checked)
    Assert.Equal({300D, 200D}, {form.NumericUpDownJPGResolutionX.Value, form.NumericUpDownJPGResolutionY.Value})
    Assert.Equal("40%", form.lblQuality.Text)
    Dim opened As String = Path.Combine(NewFolder(), "explorer.exe")
    ' An executable script named explorer.exe, placed first on PATH, writes the arguments it was
    ' started with to a .folder file, which shows what folder the Open button asks for.
    IO.File.WriteAllText(opened, "#!/bin/sh" & vbLf & "echo ""$*"" > """ & opened & ".folder""" & vbLf)
    Process.Start("chmod", "+x " & opened).WaitForExit()
    Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
    Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(opened) & ":" & searchPath)
    form.TabControlMain.SelectedIndex = 1
    form.ButtonOpen.PerformClick()
    ' PATH is put back at once. The script then runs on its own, so the test waits for its file to
    ' be written.
    Environment.SetEnvironmentVariable("PATH", searchPath)
    WaitFor(Function() IO.File.Exists(opened & ".folder") AndAlso IO.File.ReadAllText(opened & ".folder") <> "")
    Assert.Equal(folder, IO.File.ReadAllText(opened & ".folder").Trim())
    form.ButtonRestoreDefaults.PerformClick()
    Assert.Equal(DataActions.__DefaultOutputFolder, form.TextBoxOutputFolder.Text)
    Assert.True(form.RadioButtonHighColor.Checked)
    Assert.Equal({150D, 150D}, {form.NumericUpDownJPGResolutionX.Value, form.NumericUpDownJPGResolutionY.Value})
    Assert.Equal("75%", form.lblQuality.Text)
    form.Close()
  End Sub

  <Fact>
  Public Sub TheTrayIconAndHidingKeepTheirMenusInStepAndTheWindowComesBackAsItWas()
    Dim form As FormMain = OpenMain()
    form.Size = New Size(900, 600)
    form.Location = New Point(30, 40)
    form.ListViewMain.Columns(0).Width = 111
    form.TabControlMain.SelectedIndex = 1
    ' Leaving through the tray menu's Exit disposes the form after storing its size, place, column
    ' width and tab, which the reopened form takes back.
    form.ToolStripMenuItemExitContextMenu.PerformClick()
    Assert.True(form.IsDisposed)
    form = OpenMain(keepSettings:=True)
    Assert.Equal(New Size(900, 600), form.Size)
    Assert.Equal(New Point(30, 40), form.Location)
    Assert.Equal(111, form.ListViewMain.Columns(0).Width)
    Assert.Equal(1, form.TabControlMain.SelectedIndex)

    ' Each click flips the menu item. The first shows the tray icon and sets the setting, and the
    ' second clears both.
    form.ToolStripMenuItemShowSystemTrayIcon.PerformClick()
    Assert.True(form.NotifyIconMain.Visible And My.Settings.ShowSystemTrayIcon)
    form.ToolStripMenuItemShowSystemTrayIcon.PerformClick()
    Assert.False(form.NotifyIconMain.Visible Or My.Settings.ShowSystemTrayIcon)
    form.ToolStripMenuItemHideWhenMinimized.PerformClick()
    Assert.True(form.ToolStripMenuItemHideWhenMinimizedContextMenu.Checked And My.Settings.HideToTray)
    ' The Hide-when-minimized items of the main menu and of the tray menu stay checked alike, so a
    ' click on either clears both.
    form.ToolStripMenuItemHideWhenMinimizedContextMenu.PerformClick()
    Assert.False(form.ToolStripMenuItemHideWhenMinimized.Checked Or My.Settings.HideToTray)
    form.ToolStripMenuItemHideWhenMinimizedContextMenu.PerformClick()
    ' With hiding on again, minimizing hides the window and shows the tray icon, even though
    ' ShowSystemTrayIcon was turned off above. Show then brings the window back in the normal
    ' state.
    form.WindowState = FormWindowState.Minimized
    WaitFor(Function() Not form.Visible)
    Assert.True(form.NotifyIconMain.Visible)
    form.ToolStripMenuItemShow.PerformClick()
    WaitFor(Function() form.WindowState = FormWindowState.Normal)
    Assert.True(form.Visible)
    form.Close()
  End Sub

  <Fact>
  Public Sub TheFileMenuOpensTheSettingsAndExitsAndTabsStayWhileBusy()
    Dim form As FormMain = OpenMain()
    form.ToolStripMenuItemSettings.PerformClick()
    Assert.Equal(1, form.TabControlMain.SelectedIndex)
    ' While LockScreen holds the form busy, picking another tab is undone. After it is released,
    ' the tab change stays.
    Run(form, "LockScreen", True, "Converting files…")
    form.TabControlMain.SelectedIndex = 0
    Assert.Equal(1, form.TabControlMain.SelectedIndex)
    Run(form, "LockScreen", False, "")
    form.TabControlMain.SelectedIndex = 0
    Assert.Equal(0, form.TabControlMain.SelectedIndex)
    form.ToolStripMenuItemExit.PerformClick()
    Assert.True(form.IsDisposed)
  End Sub

  <Fact>
  Public Sub TheHelpMenuShowsAboutAndTheLicenceDialog()
    Dim form As FormMain = OpenMain()
    ' The About box is answered with OK and kept, so its labels can be read after it has closed.
    ' After OpenMain's trial start, the licence name reads Trial.
    Dim about As Dictionary(Of String, Object) = Answer("OK")
    form.ToolStripMenuItemAbout.PerformClick()
    Dim shown As FormAbout = DirectCast(about("Form"), FormAbout)
    Assert.Equal({DataActions.__ProductName, "Version 1.5", DataActions.__Copyright, DataActions.__ProductWebsite, DataActions.__Contact, "Trial"},
                 {shown.LabelProductName.Text, shown.LabelVersion.Text, shown.LabelCopyright.Text, shown.LinkLabelWebsite.Text, shown.LinkLabelContact.Text, shown.LabelLicenseName1.Text})
    Dim licence As Dictionary(Of String, Object) = Answer("Try Now")
    form.ToolStripMenuItemActivateLicense.PerformClick()
    ' Try Now on the licence dialog leaves the main window titled as a non-commercial copy.
    Assert.IsType(Of FormLicenseActivation)(licence("Form"))
    Assert.Equal(DataActions.__ProductName & " (Non-Commercial Use Only)", form.Text)
    form.Close()
  End Sub
End Class
