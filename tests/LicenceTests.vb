''' <summary>The start and the trial gate (DataActions.CheckCopy) and the licence dialog.</summary>
Public Class LicenceTests

  <Fact>
  Public Sub StartReadsTheTrialMarkerBeforeTheMainForm()
    ' XDG_DATA_HOME is pointed at a new folder so that, under Mono, the program and this test's
    ' TrialFile both resolve LocalApplicationData there, leaving the shared trial file alone.
    Dim data As String = NewFolder()
    Dim home As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
    Environment.SetEnvironmentVariable("XDG_DATA_HOME", data)
    Dim program As Process = Nothing
    Try
      WriteTrial(SplitKey & "rnu")
      program = Process.Start(New ProcessStartInfo("mono", "PDFtoJPGConverter.exe") With {.UseShellExecute = False})
      ' The program's start replaces the marker with the split key and the ticks of the start day,
      ' without any dialog being answered.
      WaitFor(Function() ReadTrial() <> SplitKey & "rnu")
      Assert.Equal(Now.Date, New Date(CLng(ReadTrial().Substring(SplitKey.Length))).Date)
    Finally
      If program IsNot Nothing Then program.Kill()
      Environment.SetEnvironmentVariable("XDG_DATA_HOME", home)
    End Try
  End Sub

  <Fact>
  Public Sub WithoutATrialFileTheDialogShowsTheTrialExpired()
    IO.File.Delete(TrialFile.Replace("\", "/"))
    DataActions.CheckCopy()
    Assert.Equal(0, DataActions.DL)
    Assert.True(DataActions.IsTrial)
    Dim dialog As New FormLicenseActivation()
    ' Answer with no button closes the dialog, which shows the expired text and keeps Continue
    ' disabled when no trial file exists.
    Answer()
    dialog.ShowDialog()
    Assert.Equal("(Trial Expired)", dialog.LabelTrialCount.Text)
    Assert.False(dialog.ButtonContinue.Enabled)
  End Sub

  <Fact>
  Public Sub TheInstallersMarkerStartsAFifteenDayTrial()
    WriteTrial(SplitKey & "rnu")
    DataActions.CheckCopy()
    ' The marker starts a 15-day trial. The file is rewritten with today's ticks, and a second
    ' check reads that date back and still counts 15.
    Assert.Equal(15, DataActions.DL)
    Assert.Equal(Now.Date, New Date(CLng(ReadTrial().Substring(SplitKey.Length))).Date)
    DataActions.CheckCopy()
    Assert.Equal(15, DataActions.DL)
    Assert.True(DataActions.IsTrial)
    Dim dialog As New FormLicenseActivation()
    Answer("Try Now")
    dialog.ShowDialog()
    Assert.Equal("(15 days left)", dialog.LabelTrialCount.Text)
    Assert.False(dialog.__IsExitAll)
  End Sub

  <Fact>
  Public Sub ATrialStartedTwentyDaysAgoExpires()
    WriteTrial(SplitKey & Now.AddDays(-20).Ticks)
    ' Twenty days is past the 15-day trial, so the days left drop to 0. The file is rewritten to a
    ' marker that a later check also counts as expired.
    DataActions.CheckCopy()
    Assert.Equal(0, DataActions.DL)
    Assert.True(DataActions.IsTrial)
    Assert.Equal(SplitKey & "pxe", ReadTrial())
    DataActions.CheckCopy()
    Assert.Equal(0, DataActions.DL)
  End Sub

  <Fact>
  Public Sub ARegisteredFileEndsTheTrialAndATamperedOneExpires()
    DataActions.RegTrial("FWT")
    DataActions.CheckCopy()
    Assert.False(DataActions.IsTrial)
    ' Writing this value straight into the file, rather than through RegTrial, does not count as
    ' registered, and the copy goes back to an expired trial.
    WriteTrial(SplitKey & "ger")
    DataActions.CheckCopy()
    Assert.True(DataActions.IsTrial)
    Assert.Equal(0, DataActions.DL)
    Assert.Equal(SplitKey & "pxe", ReadTrial())
  End Sub

  <Fact>
  Public Sub AnEmptyOrInvalidKeyIsRefused()
    WriteTrial(SplitKey & "rnu")
    DataActions.CheckCopy()
    Dim dialog As New FormLicenseActivation()
    dialog.Show()
    dialog.TextBoxLicenseKey.Text = "   "
    ' Each message box is answered before the click, as PerformClick returns only once the box has
    ' closed. Neither key leaves trial mode or closes the dialog.
    Dim empty As Dictionary(Of String, Object) = Answer("OK")
    dialog.ButtonActivateLicense.PerformClick()
    dialog.TextBoxLicenseKey.Text = "ABCDEFGHJKLMNPQRTUVWXY0123"
    Dim invalid As Dictionary(Of String, Object) = Answer("OK")
    dialog.ButtonActivateLicense.PerformClick()
    Assert.Equal("Please, enter your License Key.", empty("Message"))
    Assert.Equal("Invalid License Key.", invalid("Message"))
    Assert.True(DataActions.IsTrial)
    Assert.True(dialog.Visible)
    dialog.Close()
  End Sub
End Class
