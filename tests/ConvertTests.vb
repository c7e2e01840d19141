''' <summary>Convert (toolbar): Ghostscript through DataPass64 (DataPass32 in a 32-bit process) and the stand-ins in stubs/.</summary>
Public Class ConvertTests

  ''' <summary>The main window, with the output folder set on the Settings tab.</summary>
  Private Shared Function OpenMainInto(output As String) As FormMain
    Dim form As FormMain = OpenMain()
    form.TextBoxOutputFolder.Text = output
    ' Going to the Settings tab and back to the list tab is what stores the typed folder, since
    ' leaving the Settings tab saves the settings, as
    ' TheSettingsTabSavesLoadsAndRestoresTheDefaults checks.
    form.TabControlMain.SelectedIndex = 1
    form.TabControlMain.SelectedIndex = 0
    Return form
  End Function

  <Fact>
  Public Sub EachPageBecomesAJpgAndAOnePageResultLosesItsNumber()
    Dim source As String = NewFolder(), output As String = NewFolder()
    Dim form As FormMain = OpenMainInto(output)
    ' A two-page file gives one JPG per page with the page number after its name (two1, two2),
    ' while a one-page file keeps its bare name (one.jpg).
    Drop(form, MakePdf(source, "two.pdf", 2), MakePdf(source, "one.pdf", 1))
    ClickAndWait(form, form.ToolStripButtonConvert)
    ' Directory.GetFiles promises no order, so the names are sorted before they are compared.
    Assert.Equal({"one.jpg", "two1.jpg", "two2.jpg"}, Directory.GetFiles(output).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
    form.Close()
  End Sub

  <Fact>
  Public Sub TheSettingsReachTheImages()
    Dim source As String = NewFolder(), output As String = NewFolder()
    Dim form As FormMain = OpenMain()
    form.TabControlMain.SelectedIndex = 1
    form.TextBoxOutputFolder.Text = output
    form.RadioButtonGrayscale.Checked = True
    form.NumericUpDownJPGResolutionX.Value = 72
    form.NumericUpDownJPGResolutionY.Value = 100
    form.TabControlMain.SelectedIndex = 0
    Drop(form, MakePdf(source, "page.pdf", 1))
    ClickAndWait(form, form.ToolStripButtonConvert)
    ' JpegFrame gives width, height and components. A letter page is 612 by 792 points, so 72 dpi
    ' across keeps 612 and 100 dpi down gives 792 × 100 / 72 = 1100. Grayscale leaves one
    ' component.
    Assert.Equal({612, 1100, 1}, JpegFrame(Path.Combine(output, "page.jpg")))
    form.TabControlMain.SelectedIndex = 1
    form.RadioButtonHighColor.Checked = True
    ' Same-as-source sends the images beside the PDF, so the second result is read from the source
    ' folder, now with three colour components.
    form.CheckBoxSameAsSource.Checked = True
    form.TabControlMain.SelectedIndex = 0
    ClickAndWait(form, form.ToolStripButtonConvert)
    Assert.Equal({612, 1100, 3}, JpegFrame(Path.Combine(source, "page.jpg")))
    form.Close()
  End Sub

  <Fact>
  Public Sub WithoutGhostscriptInTheRegistryTheGhostscriptDialogOpens()
    Dim source As String = NewFolder(), output As String = NewFolder()
    Dim key As String = DataActions.__SubKeyGS
    ' A subkey that does not exist, with the remembered Ghostscript path emptied, leaves no
    ' Ghostscript to find, so Convert shows FormGhostScript and writes nothing.
    DataActions.__SubKeyGS = key & "\missing"
    DataActions.__GSPath = ""
    Try
      Dim form As FormMain = OpenMainInto(output)
      Drop(form, MakePdf(source, "one.pdf", 1))
      Dim dialog As Dictionary(Of String, Object) = Answer("OK")
      ClickAndWait(form, form.ToolStripButtonConvert)
      Assert.IsType(Of FormGhostScript)(dialog("Form"))
      Assert.Empty(Directory.GetFiles(output))
      form.Close()
    Finally
      ' This runs even when an assertion fails, putting the subkey back and leaving the remembered
      ' path empty.
      DataActions.__SubKeyGS = key
      DataActions.__GSPath = ""
    End Try
  End Sub

  <Fact>
  Public Sub AMissingPdfConvertsToNothingAndTheNextStillConverts()
    Dim source As String = NewFolder(), output As String = NewFolder()
    Dim form As FormMain = OpenMainInto(output)
    Drop(form, MakePdf(source, "gone.pdf", 1), MakePdf(source, "one.pdf", 1))
    ' The file is deleted after it was listed, so the list holds a path that no longer exists. It
    ' yields no image, and one.pdf after it still converts.
    IO.File.Delete(Path.Combine(source, "gone.pdf"))
    ClickAndWait(form, form.ToolStripButtonConvert)
    Assert.Equal({Path.Combine(output, "one.jpg")}, Directory.GetFiles(output))
    form.Close()
  End Sub

  <Fact>
  Public Sub GhostscriptsResultIsTheSuccessOrFailOfBothPasses()
    Dim source As String = NewFolder(), output As String = NewFolder()
    Dim form As FormMain = OpenMainInto(output)
    Run(form, "IsGS")
    Dim bad As String = Path.Combine(source, "bad.pdf")
    File.WriteAllText(bad, "not a pdf")
    Dim results As New List(Of Boolean)
    For Each pdf As String In {MakePdf(source, "good.pdf", 1), bad}
      Dim pass64 As New DataPass64(), pass32 As New DataPass32()
      pass64.Convert(pdf)
      pass32.Convert(pdf)
      results.AddRange({pass64.Success, pass64.Fail, pass32.Success, pass32.Fail})
    Next
    ' Each file adds Success and Fail of the 64-bit pass, then of the 32-bit pass. good.pdf gives
    ' True, False, True, False, and the text file gives the reverse.
    Assert.Equal({True, False, True, False, False, True, False, True}, results)
    form.Close()
  End Sub
End Class
