Imports System.Runtime.InteropServices
Friend Class DataPass32
#Region "Public Members, Enums, and Structs"

  ' --- delegate declarations ---
  ' These are callback functions that can be passed to gsdll in the intGSInstanceHandle.
  'The stdio callbacks can simply call Console.Read, Console.Write, Console.Error.Write
  ' or you can handle IO to the console window yourself.
  ' (If running under a debugger in Visual Studio, IO is not available in the console window.)

  <StructLayout(LayoutKind.Sequential)>
  Private Structure GS_Revision
    Private strProduct As IntPtr
    Private strCopyright As IntPtr
    Private intRevision As Integer
    Private intRevisionDate As Integer
  End Structure

  Private Delegate Function StdioCallBack(
    ByVal handle As IntPtr,
    ByVal strptr As IntPtr,
    ByVal count As Integer
    ) As Integer

  ' --- declarations for interacting with the gs dll ---
  ' This version is for use with the function in gsdll32.dll

  'GSDLLEXPORT gs_main_instance * GSDLLAPI gsapi_new_instance
  '    (
  '    gs_main_instance * *pinstance, /* pointer to place to put instance ptr */
  '    void *
  '        caller_handle         /* will be passed to some callbacks as a handle
  '                                 so that they can locate the application
  '                                 instance's data */
  '    );

  Private Declare Function gsapi_new_instance Lib "gsdll32.dll" (ByRef lngGSInstance As IntPtr, ByVal lngCallerHandle As IntPtr) As Integer

  'GSDLLEXPORT void GSDLLAPI gsapi_delete_instance(gs_main_instance *instance);
  Private Declare Sub gsapi_delete_instance Lib "gsdll32.dll" (ByVal lngGSInstance As IntPtr)

  'GSDLLEXPORT int GSDLLAPI gsapi_init_with_args(  gs_main_instance * instance, int argc, char **argv   );
  Private Declare Function gsapi_init_with_args Lib "gsdll32.dll" (ByVal lngGSInstance As IntPtr, ByVal lngArgumentCount As Integer, ByVal lngArguments As IntPtr) As Integer

  'GSDLLEXPORT int GSDLLAPI gsapi_exit(gs_main_instance *instance);
  Private Declare Function gsapi_exit Lib "gsdll32.dll" (ByVal lngGSInstance As IntPtr) As Integer

#End Region

#Region "Public Enums, Structures & Delegates"

#End Region

#Region "Private Members"

#End Region

  ''' <summary>
  ''' Pass File to GSDLL32.DLL
  ''' </summary>
  ''' <param name="pPDFFilePath"></param>
  ''' <remarks></remarks>
  Public Sub Convert(ByVal pPDFFilePath As String)
    Try
      Dim args(0) As String
      Dim OutputDirectory As String
      If My.Settings.S_SaveAsSource Then
        OutputDirectory = IO.Path.GetDirectoryName(pPDFFilePath)
      Else
        OutputDirectory = My.Settings.S_OutputFolder
      End If
      ReDim args(8)
      args(0) = "PDFtoImage"
      args(1) = "-dNOPAUSE"
      args(2) = "-dBATCH"
      args(3) = "-dSAFER"
      args(4) = "-r" & My.Settings.S_JPGResolutionX & "x" & My.Settings.S_JPGResolutionY
      args(5) = "-dJPEGQ=" & My.Settings.S_Quality
      Select Case My.Settings.S_JPGColor
        Case ColorDepth.Color
          args(6) = "-sDEVICE=jpeg"
        Case ColorDepth.Gray
          args(6) = "-sDEVICE=jpeggray"
      End Select
      'When working with multiple pages use %d. The %d represents the page number.
      args(7) = "-sOutputFile=" & OutputDirectory & "\" & IO.Path.GetFileNameWithoutExtension(pPDFFilePath) & "%d.jpg"
      args(8) = pPDFFilePath
      CallGS(args)
    Catch ex As Exception
      __Fail = True
    End Try
  End Sub

#Region "Methods to process stdio callbacks"
  ' The methods here handle passing data to/from the console during stdin/stdout/stderr callbacks
  ' Like this version of gsdll, most of these methods use the Windows API to copy onto/from the heap

  ' this version of stdin reads a char from the console
  ' returns 0 if EOF, 1 if successful
  ' for some odd reason, the original used to crash in a finally clause,
  ' though that error should have been encountered on startup.
  ' showed up as a bad image error, and the only effect was a
  '  spurious error dialog after everything else had completed.
  Private Function gsdll_stdin(ByVal intGSInstanceHandle As IntPtr,
                                ByVal strz As IntPtr,
                                ByVal intBytes As Integer) As Integer
    If intBytes = 0 Then Return 0
    Dim i As Integer = Console.Read
    If i = -1 Then Return 0
    Dim b As Byte = CByte(i)
    Dim gch As GCHandle = GCHandle.Alloc(b, GCHandleType.Pinned)
    Dim _ptr As IntPtr = gch.AddrOfPinnedObject
    CopyMemory(strz, _ptr, 1) 'copy one byte
    _ptr = IntPtr.Zero
    gch.Free()
    Return 1
  End Function

  Private Function gsdll_stdout(ByVal intGSInstanceHandle As IntPtr,
                                 ByVal strz As IntPtr,
                                 ByVal intBytes As Integer) As Integer
    Dim l_baData() As Byte
    Dim i As Integer
    Dim s As String
    Dim gch As GCHandle = Nothing
    Dim _ptr As IntPtr = Nothing
    ReDim l_baData(intBytes)
    gch = GCHandle.Alloc(l_baData, GCHandleType.Pinned)
    _ptr = gch.AddrOfPinnedObject
    CopyMemory(_ptr, strz, intBytes)
    _ptr = IntPtr.Zero
    gch.Free()
    For i = 0 To intBytes - 1  ' convert the raw bytes to text in s
      s = s & Chr(l_baData(i))
    Next
    Console.Write(s)   'write text to the console
    Return intBytes
  End Function

  ' this version ignores the intGSInstanceHandle and sends the error text to 
  ' the stdout routine.
  Private Function gsdll_stderr(ByVal intGSInstanceHandle As IntPtr,
                                      ByVal strz As IntPtr,
                                      ByVal intBytes As Integer) As Integer
    Return gsdll_stdout(intGSInstanceHandle, strz, intBytes)
  End Function

#End Region

#Region "Methods to call to gsdll"

  'convert the string to a zero-terminated array of bytes
  Private Function StringToAnsiZ(ByVal str As String) As Byte()
    Dim intLen As Integer, i As Integer
    Dim by As Byte
    Dim bytebuf() As Byte ' for the ANSI string
    intLen = Len(str)
    ReDim bytebuf(intLen + 1) ' DON'T Subtract one to leave room for a terminator.
    'when you Redim bytebuf(1), you get two array items, not 1!
    For i = 0 To intLen - 1
      by = CByte(Asc(Mid(str, i + 1, 1)))
      bytebuf(i) = by
    Next i
    bytebuf(intLen) = 0 'zero-terminate the buffer
    Return bytebuf
  End Function

  'convert a zero terminated string to a Visual Basic String.
  'when passing a C/C++ string to VB.NET it becomes
  'a System.IntPTR .
  Private Function AnsiZtoString(strz As IntPtr) As String
    Dim bytebuf(1) As Byte
    Dim strTemp As String = Nothing
    Dim gch As GCHandle
    Dim _ptr As IntPtr
    Dim more_data As Boolean = True
    Dim i As Integer = 0
    gch = GCHandle.Alloc(bytebuf, GCHandleType.Pinned)
    _ptr = gch.AddrOfPinnedObject
    Do While more_data
      Dim _srcptr As New IntPtr(strz.ToInt64 + CLng(i)) 'go byte-by-byte thru strz
      CopyMemory(_ptr, _srcptr, 1) 'copy one byte to the local buffer
      If bytebuf(0) = 0 Then
        more_data = False
      Else
        strTemp = strTemp & Chr(bytebuf(0))
      End If
      i = i + 1
    Loop
    gch.Free()
    Return strTemp
  End Function

  ' Show use of gsapi_init_with_args
  ' astrGSArgs() is a string array whose values are the command line switches
  ' that you would use with Ghostscript if you were executing it directly from the
  ' command line. The first string (i.e. astrGSArgs(0)) is usually, but not always,
  ' the name of the executable.

  Private Function CallGS(ByVal astrGSArgs() As String) As Boolean
    Dim boolSuccess As Boolean
    Dim lngDllHandle As Long
    Dim intStatus As Integer
    Dim lngGSInstance As IntPtr
    Dim lngCallerHandle As IntPtr 'used by callbacks if you need it
    lngDllHandle = LoadLibrary(DataActions.__GSPath)
    If lngDllHandle = 0 Then 'can't find the dll
      __Fail = True
    Else
      intStatus = gsapi_new_instance(lngGSInstance, lngCallerHandle)
      If intStatus < 0 Then 'can't create instance
        boolSuccess = False
        FreeLibrary(lngDllHandle) ' unload dll
        __Fail = True
      Else
        'gsapi_init_with_args expects a character** type variable
        Dim i, intArgumentCount As Integer
        intArgumentCount = UBound(astrGSArgs) ' UBound is equivalent to argc
        Dim pins(intArgumentCount) As GCHandle
        Dim obj(intArgumentCount) As Object
        ' during the next several lines, this complex type gets built up:
        Dim argP(intArgumentCount) As IntPtr
        ' strings will be converted to arrays of byte, 
        ' then char**, then pointer to char** by the following
        For i = 0 To intArgumentCount
          obj(i) = StringToAnsiZ(astrGSArgs(i)) ' convert strings to zero-term byte arrays
          pins(i) = GCHandle.Alloc(obj(i), GCHandleType.Pinned) 'pin it in memory
          argP(i) = pins(i).AddrOfPinnedObject() ' leave argP(i) pointing there
        Next
        ' now (char**) argP gets pinned. This object is an array of 
        ' pointers to zero-terminated byte arrays (i.e. an array of char*)
        Dim pinarray As GCHandle = GCHandle.Alloc(argP, GCHandleType.Pinned)
        Dim dataptr As IntPtr = pinarray.AddrOfPinnedObject() ' should also point to first element of argP()
        lngCallerHandle = IntPtr.Zero ' used by caller for callbacks, if needed
        intStatus = gsapi_init_with_args(lngGSInstance, intArgumentCount + 1, dataptr)
        'cleanup. These must be freed, or a memory leak will result.
        For i = 0 To intArgumentCount
          pins(i).Free()  ' be nice, free the pinned memory
        Next
        pinarray.Free() ' free the array of pointers
        gsapi_exit(lngGSInstance)
        gsapi_delete_instance(lngGSInstance)
        If intStatus >= 0 Then 'should be zero for successful run
          boolSuccess = True
        Else
          boolSuccess = False
        End If
        FreeLibrary(lngDllHandle) ' unload dll
        lngDllHandle = 0
        __Success = boolSuccess
        __Fail = Not boolSuccess
      End If
    End If
    Return boolSuccess
  End Function

#End Region


#Region "Properties"
  Public ReadOnly Property Fail As Boolean
    Get
      Return __Fail
    End Get
  End Property
  Public ReadOnly Property Success As Boolean
    Get
      Return __Success
    End Get
  End Property
#End Region

#Region "Variables"
  Private __Fail As Boolean = False
  Private __Success As Boolean = False
#End Region

#Region "DllImports"
  Public Declare Auto Function LoadLibrary Lib "kernel32.dll" (ByVal lpFileName As String) As IntPtr
  Public Declare Function FreeLibrary Lib "kernel32" (ByVal hLibModule As IntPtr) As Long
  Private Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal dest As IntPtr, ByVal source As IntPtr, ByVal bytes As Long)
#End Region

End Class
