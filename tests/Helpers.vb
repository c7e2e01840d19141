Imports System.Reflection

''' <summary>
''' Drives the program's own forms under Xvfb: the trial file through DataActions' own reader and
''' writer, modal dialogs and message boxes answered from a timer, and the message loop pumped
''' while the background workers run.
''' </summary>
Module Helpers
  Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance

  Function FieldOf(owner As Object, name As String) As Object
    Dim t As Type = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
    Return t.GetField(name, Hidden).GetValue(If(TypeOf owner Is Type, Nothing, owner))
  End Function

  Function Run(owner As Object, name As String, ParamArray args() As Object) As Object
    Dim t As Type = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
    Return t.GetMethod(name, Hidden).Invoke(If(TypeOf owner Is Type, Nothing, owner), args)
  End Function

  ReadOnly Property TrialFile As String
    Get
      Return Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & DataActions.__AppDataFolder & "\" & CStr(FieldOf(GetType(DataActions), "__SubFile"))
    End Get
  End Property

  ReadOnly Property SplitKey As String
    Get
      Return CStr(FieldOf(GetType(DataActions), "__SplitKey"))
    End Get
  End Property

  ''' <summary>Writes the trial file as the installer or the program would, through WriteMyFile.</summary>
  Sub WriteTrial(data As String)
    Directory.CreateDirectory(Path.GetDirectoryName(TrialFile.Replace("\", "/")))
    Run(GetType(DataActions), "WriteMyFile", TrialFile, data)
  End Sub

  Function ReadTrial() As String
    Return CStr(Run(GetType(DataActions), "ReadMyFile", TrialFile))
  End Function

  Function NewFolder() As String
    Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Directory.CreateDirectory(folder)
    Return folder
  End Function

  ''' <summary>Makes a PDF of blank letter-size pages with Ghostscript's pdfwrite.</summary>
  Function MakePdf(folder As String, name As String, pages As Integer) As String
    Dim file As String = Path.Combine(folder, name)
    Dim script As String = String.Join(" ", Enumerable.Repeat("showpage", pages))
    Process.Start("gs", "-q -sPAPERSIZE=letter -sDEVICE=pdfwrite -o """ & file & """ -c """ & script & """").WaitForExit()
    Return file
  End Function

  ''' <summary>Width, height and colour components from a JPEG's frame header.</summary>
  Function JpegFrame(file As String) As Integer()
    Dim b() As Byte = IO.File.ReadAllBytes(file)
    Dim i As Integer = 2
    While b(i + 1) <> &HC0 AndAlso b(i + 1) <> &HC2
      i += 2 + b(i + 2) * 256 + b(i + 3)
    End While
    Return {b(i + 7) * 256 + b(i + 8), b(i + 5) * 256 + b(i + 6), b(i + 9)}
  End Function

  ''' <summary>Pumps the message loop until the condition holds, for 60 seconds at most.</summary>
  Sub WaitFor(condition As Func(Of Boolean))
    Dim until As Date = Now.AddSeconds(60)
    Do Until condition()
      If Now > until Then Throw New TimeoutException()
      Application.DoEvents()
      Threading.Thread.Sleep(20)
    Loop
  End Sub

  ''' <summary>
  ''' Answers the next modal dialog or message box: picks the file where one is given (or types
  ''' the name of one to be made), clicks the button (or closes it, given none) and returns what
  ''' the dialog was (its form, and a message box's text).
  ''' </summary>
  Function Answer(Optional button As String = Nothing, Optional fileName As String = Nothing) As Dictionary(Of String, Object)
    Dim seen As New Dictionary(Of String, Object)
    Dim timer As New Timer With {.Interval = 100}
    AddHandler timer.Tick,
      Sub()
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Exit Sub
        timer.Stop()
        seen("Form") = dialog
        Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", Hidden)
        If message IsNot Nothing Then seen("Message") = message.GetValue(dialog)
        Dim all As List(Of Control) = Controls(dialog)
        Dim typed As ComboBox = all.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        Dim press As Action(Of String) = Sub(text) all.OfType(Of Button)().First(Function(c) c.Text.Replace("&", "") = text).PerformClick()
        If fileName IsNot Nothing AndAlso Not IO.File.Exists(fileName) Then
          typed.Text = fileName
        ElseIf fileName IsNot Nothing AndAlso Not seen.ContainsKey("Folder") Then
          ' An existing file is picked from the dialog's listing of its folder, as a user would
          seen("Folder") = Path.GetDirectoryName(fileName)
          typed.Text = CStr(seen("Folder"))
          press(button)
          timer.Start()
          Exit Sub
        ElseIf fileName IsNot Nothing Then
          Dim listed As ListViewItem = all.OfType(Of ListView)().Single().Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.Text = Path.GetFileName(fileName))
          If listed Is Nothing Then button = "Cancel" Else listed.Selected = True
        End If
        If button Is Nothing Then dialog.Close() Else press(button)
      End Sub
    timer.Start()
    Return seen
  End Function

  Function Controls(parent As Control) As List(Of Control)
    Dim all As New List(Of Control)
    For Each c As Control In parent.Controls
      all.Add(c)
      all.AddRange(Controls(c))
    Next
    Return all
  End Function

  ''' <summary>
  ''' Starts FormMain as the program does, behind the licence dialog: a fresh trial marker, the
  ''' trial check of the start, and Try Now on the dialog; the settings start from their defaults
  ''' unless kept from the last start.
  ''' </summary>
  Function OpenMain(Optional keepSettings As Boolean = False) As FormMain
    WriteTrial(SplitKey & "rnu")
    DataActions.CheckCopy()
    If Not keepSettings Then My.Settings.Reset()
    Dim form As New FormMain()
    Answer("Try Now")
    form.Show()
    WaitFor(Function() form.Visible)
    Return form
  End Function

  ''' <summary>Drops files and folders on the list, as Explorer would.</summary>
  Sub Drop(form As FormMain, ParamArray paths() As String)
    Dim data As New DataObject(DataFormats.FileDrop, paths)
    Run(form, "ListViewMain_DragDrop", form.ListViewMain, New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    WaitFor(Function() Not Busy(form))
  End Sub

  ''' <summary>Clicks a toolbar button and waits while the background worker that it starts runs.</summary>
  Sub ClickAndWait(form As FormMain, button As ToolStripItem)
    button.PerformClick()
    WaitFor(Function() Not Busy(form))
  End Sub

  Function Names(form As FormMain) As String()
    Return form.ListViewMain.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
  End Function

  Function Busy(form As FormMain) As Boolean
    Return CBool(FieldOf(form, "__Processing"))
  End Function
End Module
