Imports System.Runtime.InteropServices
Imports System.IO
''' <summary>
''' Runs one Ghostscript instance per Convert call and exposes the outcome through Fail and Success.
''' </summary>
Class DataPass64


    'DLLs die für die Ansteuerung der GhostScript.dll benötigt werden
    Public Declare Auto Function LoadLibrary Lib "kernel32.dll" (ByVal lpFileName As String) As IntPtr


    'Um die DLL wieder frei zu geben
    Public Declare Function FreeLibrary Lib "kernel32" (ByVal hLibModule As Long) As Long
    'Struktur für die Versionsinformationen von Ghostscript
    Private Structure GS_Revision
        Private strProduct As IntPtr
        Private strCopyright As IntPtr
        Private intRevision As Integer
        Private intRevisionDate As Integer
    End Structure


    'Um die Banddaten für den "Stdio" Callback zu kopieren. Dafür wird
    'die RtlMoveMemory Windows API-Funktion verwendet.
    Private Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (
        ByVal dest As IntPtr, ByVal source As IntPtr, ByVal bytes As Long)
    'Um eine GS-Instanz zu erzeugen. Ein Handle wird als Rückgabe erwartet
    'Ein Callerhandle ist wohl vom Caller abhängig, ist hier nicht zu setzen
    Private Declare Function gsapi_new_instance Lib "gsdll64.dll" (ByRef lngGSInstance As IntPtr, ByVal lngCallerHandle As IntPtr) As Integer
    'Um eine GS-Instanz zu beenden
    Private Declare Sub gsapi_delete_instance Lib "gsdll64.dll" (ByVal lngGSInstance As IntPtr)
    'Um die Argumente einzutragen. Das Handle wird mit übergeben. Die Anzahl bedarf keiner
    'weiteren Erklärung. Die Liste ist ein Pointer auf eine durch den Aufrufer bereitgestellte
    'Liste von Speicheradressen.
    'Mit StringToAnsiZ entsteht ein Bytearray, das dann für die Aufrufargumentliste benötigt wird
    Private Declare Function gsapi_init_with_args Lib "gsdll64.dll" (ByVal lngGSInstance As IntPtr, ByVal lngArgumentCount As Integer, ByVal lngArguments As IntPtr) As Integer
    'Um die Instanz zu beenden. Das Argument ist das Handle
    Private Declare Function gsapi_exit Lib "gsdll64.dll" (ByVal lngGSInstance As IntPtr) As Integer

    'Read, Write and Error Delegates
    Private Delegate Function StdioCallBack(ByVal handle As IntPtr, ByVal strptr As IntPtr, ByVal count As Integer) As Integer


    'Kann gelesen werden und gibt Auskunft darüber ob die Konvertierung erfolgreich war
    Private __Fail As Boolean = False
    Private __Success As Boolean = False
    Public ReadOnly Property Fail() As Boolean
        Get
            Return __Fail
        End Get
    End Property
    Public ReadOnly Property Success() As Boolean
        Get
            Return __Success
        End Get
    End Property

    'Startet die Konvertierung
    Public Sub Convert(pPDFFilePath As String)
        Try
            'Die Parameter für Ghostscript legen fest, welche Bilder in welcher Auflösung und Qualität als welches Format erzeugt werden 
            Dim StrArr(0) As String
            Dim OutputDirectory As String
            'Prüfen ob das Bild im Quellordner des PDFs gespeichert werden soll
            If My.Settings.S_SaveAsSource Then
                OutputDirectory = Path.GetDirectoryName(pPDFFilePath)
            Else
                OutputDirectory = My.Settings.S_OutputFolder
            End If

            ReDim StrArr(8)
            ' Ghostscript treats the first argument as the program name and does not interpret it
            ' as an option.
            StrArr(0) = "PDFtoImage"
            StrArr(1) = "-dNOPAUSE"
            StrArr(2) = "-dBATCH"
            StrArr(3) = "-dSAFER"
            StrArr(4) = "-r" & My.Settings.S_JPGResolutionX & "x" & My.Settings.S_JPGResolutionY
            StrArr(5) = "-dJPEGQ=" & My.Settings.S_Quality
            ' Any other colour setting leaves element 6 as Nothing, which is then passed as an
            ' empty argument.
            Select Case My.Settings.S_JPGColor
                Case Is = ColorDepth.Color
                    StrArr(6) = "-sDEVICE=jpeg"
                Case Is = ColorDepth.Gray
                    StrArr(6) = "-sDEVICE=jpeggray"
            End Select
            ' %d makes Ghostscript write one file per page, numbered from 1, so "a.pdf" yields
            ' a1.jpg, a2.jpg and so on in the output folder.
            StrArr(7) = "-sOutputFile=" & OutputDirectory & "\" & Path.GetFileNameWithoutExtension(pPDFFilePath) & "%d" & ".jpg"
            StrArr(8) = pPDFFilePath
            'Konvertierung ausführen
            CallGS(StrArr)
        Catch ex As Exception
            ' Only exceptions thrown while building the arguments or calling Ghostscript reach
            ' this point. Ghostscript error codes do not.
            __Fail = True
        End Try
    End Sub


    Private Function gsdll_stdin(ByVal intGSInstanceHandle As IntPtr, ByVal strz As IntPtr, ByVal intBytes As Integer) As Integer
        ' A request for zero bytes returns 0 without touching the console.
        If (intBytes = 0) Then
            gsdll_stdin = 0
            Exit Function
        End If
        Dim IntVal As Integer
        Dim Pointer As GCHandle
        Dim Address As IntPtr

        IntVal = Console.Read()

        ' Returning 0 signals end of input to Ghostscript. Otherwise exactly one byte is delivered
        ' per call.
        If (IntVal = -1) Then
            gsdll_stdin = 0
            Exit Function
        Else
            Pointer = GCHandle.Alloc(CType((IntVal), Byte), GCHandleType.Pinned)
            Address = Pointer.AddrOfPinnedObject()
            CopyMemory(strz, Address, 1)
            Pointer.Free()
            gsdll_stdin = 1
            Exit Function
        End If

    End Function
    Private Function gsdll_stdout(ByVal intGSInstanceHandle As IntPtr, ByVal strz As IntPtr, ByVal intBytes As Integer) As Integer
        ' The array has intBytes + 1 elements, but only the first intBytes are filled and printed.
        Dim strFiller(intBytes) As Byte
        Dim Pointer As GCHandle
        Pointer = GCHandle.Alloc(strFiller, GCHandleType.Pinned)
        CopyMemory(Pointer.AddrOfPinnedObject(), strz, intBytes)
        Pointer.Free()
        Dim strMsg As String
        Dim i As Integer
        For i = 0 To intBytes - 1
            strMsg = strMsg & Chr(strFiller(i))
        Next i

        System.Console.Write(strMsg)

        ' Returning intBytes tells Ghostscript that all bytes were consumed.
        Return intBytes

    End Function

    ''' <summary>
    ''' Error output goes to the console together with normal output.
    ''' </summary>
    Private Function gsdll_stderr(ByVal intGSInstanceHandle As IntPtr, ByVal strz As IntPtr, ByVal intBytes As Integer) As Integer
        Return gsdll_stdout(intGSInstanceHandle, strz, intBytes)
    End Function

    '* Function: StringToAnsiZ
    '* Input Arguments: str - String to convert
    '* Purpose: This function takes a VB String and converts it to a
    '*          NULL terminated Ansi byte array.
    '*          The string is copied over a character at a time
    Private Function StringToAnsiZ(ByVal str As String) As Byte()

        Dim lngSize As Integer = Len(str)
        Dim i As Integer

        Dim mybyt As Byte
        ' The array has lngSize + 2 elements. Each character becomes one byte, and index lngSize
        ' holds the terminating zero. An empty or Nothing string gives just the terminator.
        Dim bytAnsi((lngSize + 1)) As Byte

        For i = 0 To lngSize - 1
            mybyt = Asc(Mid(str, i + 1, 1))
            bytAnsi(i) = mybyt
        Next i

        bytAnsi(lngSize) = 0
        StringToAnsiZ = bytAnsi

    End Function
    '*
    '* Function: AnsiZtoString
    '* Input Arguments: strz - Pointer to a null terminated AnsiZ String
    '* Purpose: This function takes a pointer to a null terminated Ansi C String
    '*          Next the string is copied over a character at a time converting it to
    '*          to a VB (Unicode) string.
    Private Function AnsiZtoString(ByVal strz As System.IntPtr) As String
        Dim TempStr As String
        Dim Filler(1) As Byte
        Dim Temp As Boolean
        Temp = True
        Dim i As Integer
        Dim pntFiller As GCHandle
        pntFiller = GCHandle.Alloc(Filler, GCHandleType.Pinned)
        Dim lpFiller As IntPtr
        lpFiller = pntFiller.AddrOfPinnedObject()
        Dim lngTempStrz As IntPtr
        While Temp <> False
            ' Reads one byte at a time until a zero byte, so strz must point to a NUL-terminated
            ' string.
            lngTempStrz = New System.IntPtr(strz.ToInt64() + i)
            CopyMemory(lpFiller, lngTempStrz, 1)
            If Filler(0) = 0 Then
                Temp = False
            Else
                TempStr = TempStr & Chr(Filler(0))
            End If
            i = i + 1
        End While
        Return TempStr
    End Function
    '*
    '* Function: CallGS
    '* Input Arguments: astrGSArgs - array of string arguments to send to Ghostscript
    '* Purpose: This subroutine takes a series of strings and sends them to Ghostscript.
    '*          This version calls gsapi_init_with_args to send all the arguments directly
    '*          to Ghostscript.  See the C source code for details.
    Private Function CallGS(ByVal astrGSArgs() As String) As Boolean
        Dim lngRetCode As Integer
        Dim i As Integer
        Dim lngGSInstance As IntPtr
        Dim lngCallerHandle As IntPtr

        'GhostScript DLL laden
        Dim lngDllHandle As Long
        lngDllHandle = LoadLibrary(DataActions.__GSPath)
        ' A zero handle means the library could not be loaded, and only Fail is set.
        If lngDllHandle <> 0 Then
            lngRetCode = gsapi_new_instance(lngGSInstance, lngCallerHandle)
            ' Frees the library, sets Fail and returns False.
            If lngRetCode < 0 Then
                FreeLibrary(lngDllHandle)
                __Fail = True
                Return False
            End If
            'Paramter
            Dim intArgCount As Integer
            intArgCount = UBound(astrGSArgs)
            Dim lngArgs(intArgCount) As System.Object
            Dim intArgPtrs(intArgCount) As IntPtr
            Dim gch(intArgCount) As GCHandle

            'Paramter einlesen
            For i = 0 To intArgCount

                lngArgs(i) = StringToAnsiZ(astrGSArgs(i))
                ' Each byte array is pinned so the garbage collector cannot move it while
                ' Ghostscript holds its address. The handles are freed only after
                ' gsapi_init_with_args has returned.
                gch(i) = GCHandle.Alloc(lngArgs(i), GCHandleType.Pinned)

                intArgPtrs(i) = gch(i).AddrOfPinnedObject()
            Next i

            'Pointer zur Parameterliste
            Dim gchPtrPtr As GCHandle
            gchPtrPtr = GCHandle.Alloc(intArgPtrs, GCHandleType.Pinned)

            Dim lngArgVPtr As IntPtr
            lngArgVPtr = gchPtrPtr.AddrOfPinnedObject()

            'Handle für den Speicher
            lngCallerHandle = System.IntPtr.Zero

            ' UBound gives the last index, so the count passed is UBound + 1, which is 9 for the
            ' nine arguments built in Convert.
            lngRetCode = gsapi_init_with_args(lngGSInstance, intArgCount + 1, lngArgVPtr)

            For i = 0 To intArgCount
                gch(i).Free()
            Next i

            gchPtrPtr.Free()
            ' The instance is exited before it is deleted, as the Ghostscript API requires.
            gsapi_exit(lngGSInstance)
            gsapi_delete_instance(lngGSInstance)

            ' The return value, Success and Fail carry Ghostscript's result.
            If lngRetCode >= 0 Then
                CallGS = True
            Else
                CallGS = False
            End If

            FreeLibrary(lngDllHandle)  'free GhostScript DLL
            lngDllHandle = 0
            'Erfolg ausgeben
            __Success = lngRetCode >= 0
            __Fail = lngRetCode < 0
        Else
            'Error ausgeben
            __Fail = True
        End If
    End Function
End Class
