Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Tracks a trial-or-registered state in an encrypted marker file under the local application-data
''' folder and exposes the result through DL and IsTrial. CheckCopy reads the file through
''' CheckDataSources and ReadMyFile, picks a branch from its first eight characters, and may rewrite
''' it through EnterTrial or EndTrial. Both of those go through WriteMyFile with the same TripleDES
''' key and __iv that reading uses. RegTrial stores a user value behind a "ger" marker, and
''' ValidateKey checks a key by rebuilding its tail from an MD5 hash of its first nine characters.
''' Until CheckCopy runs, DL and IsTrial hold their field defaults of 0 and True.
''' </summary>
Class DataActions

#Region "Variables"
  ''' <summary>
  ''' Holds the decrypted file text between CheckDataSources, which sets it only after a non-empty
  ''' read, and CheckCopy, which inspects it.
  ''' </summary>
  Private Shared __FinalData As String

  ''' <summary>
  ''' Exactly 32 characters, so any value taken Mod 32 plus one is a valid 1-based position for Mid
  ''' in ValidateKey.
  ''' </summary>
  Private Const VALID_CHARS As String = "0123456789ABCDEFGHJKLMNPQRTUVWXY"
  Private Const RANDOM_LOWER As Long = 0
  Private Const RANDOM_UPPER As Long = 31
  'Paths
  Public Shared __GSPath As String
  'Keys
  ' Placeholder key: replace with the product's own 24-byte key
  Private Shared __LetMeIn() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
  ''' <summary>
  ''' Appended to the first nine key characters before hashing in ValidateKey; changing it changes
  ''' every derived tail, so previously issued keys would stop matching.
  ''' </summary>
  Private Shared __LetMeInString As String = "YOUR_KEY_SALT"
  ''' <summary>
  ''' File name of the marker; EnterTrial, EndTrial, RegTrial and CheckDataSources all build the
  ''' same path from it and __AppDataFolder.
  ''' </summary>
  Private Shared __SubFile As String = "FTS_PTJC"
  ''' <summary>
  ''' Five characters long, so it plus three marker letters is exactly the eight characters
  ''' CheckCopy takes with Mid; CalculateTrial and CheckUserData also split on it.
  ''' </summary>
  Private Shared __SplitKey As String = "(&$!^"

  'Version
  Public Shared __Version As String = "1.5"
  'Data
  Private Shared __TD As Integer = 15
  ''' <summary>
  ''' Eight bytes, the TripleDES block size; the same array goes to every encryptor and decryptor,
  ''' so files written by WriteMyFile only read back with this value.
  ''' </summary>
  Private Shared __iv() As Byte = New Byte(7) {}

#Region "Info"
  Public Shared __ProductName As String = "PDF to JPG Converter"
  Public Shared __ProductWebsite As String = "https://www.imagetool.example"
  Public Shared __Purchase As String = "https://www.imagetool.example/purchase.html"
  Public Shared __Contact As String = "https://www.imagetool.example/contact.html"
  ''' <summary>
  ''' Built when the class is first used, from the current user's Documents folder.
  ''' </summary>
  Public Shared __DefaultOutputFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\BelvoVio Softwares\PDF to JPG Converter\Output"
  Public Shared __ProductHelp As String = "Help.pdf"
  ''' <summary>
  ''' FileStream does not create this folder; if it is missing, WriteMyFile catches the error and
  ''' returns False.
  ''' </summary>
  Public Shared __AppDataFolder As String = "BelvoVio_Softwares"
  Public Shared __Copyright As String = "Copyright © BelvoVio Softwares. All rights reserved."

  'Ghostscript
  Public Shared __GhostscriptVersion As String = "10.00"
  Public Shared __GhostscriptInstaller As String = "gs1000"
  Public Shared __SubKeyGS As String = "SOFTWARE\GPL Ghostscript\10.00.0"
#End Region

#End Region

#Region "Trial and Keys"
  'Trial Degree
  Private Shared __DL As Integer = 0
  ''' <summary>
  ''' Starts as True, so the program counts as in trial until CheckCopy accepts a "ger" file.
  ''' </summary>
  Private Shared __IsTrial As Boolean = True
#End Region

#Region "Properties"
  '------------------------------------------------------------
  ' Trial degree
  '------------------------------------------------------------
  Public Shared ReadOnly Property DL As Integer
    Get
      ' Remaining trial days as last set by CheckCopy: __TD (15) for a fresh trial, the
      ' CalculateTrial result for a dated file, otherwise 0.
      Return __DL
    End Get
  End Property
  '------------------------------------------------------------
  '------------------------------------------------------------
  ' Mode
  '------------------------------------------------------------
  Public Shared Property IsTrial As Boolean
    Get
      Return __IsTrial
    End Get
    Set(value As Boolean)
      ' Writable from outside, so a caller can override what CheckCopy decided.
      __IsTrial = value
    End Set
  End Property
  '------------------------------------------------------------
#End Region

  'Methods 
#Region "Methods"
  '------------------------------------------------------------
  Private Shared Function EnterTrial() As Boolean
    Try
      ' Stored as ticks so CalculateTrial can rebuild the exact DateTime; with no marker letters
      ' after __SplitKey, CheckCopy's Case Else handles this file on later runs.
      Dim _NowTick As Long = Now.Ticks
      'rnu = regusaeage
      WriteMyFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & __AppDataFolder & "\" & __SubFile, __SplitKey & _NowTick)
      Return True
    Catch ex As Exception
      Return False
    End Try
  End Function
  Private Shared Function EndTrial() As Boolean
    Try
      ' The "pxe" marker makes CheckCopy set DL to 0 on every later run without any date math, so
      ' moving the clock back does not reopen the trial.
      WriteMyFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & __AppDataFolder & "\" & __SubFile, __SplitKey & "pxe")
      Return True
    Catch ex As Exception
      Return False
    End Try
  End Function
  '------------------------------------------------------------
  Private Shared Function CheckDataSources() As Boolean
    Try
      ' ReadMyFile returns Nothing for a missing or undecryptable file, which lands on the False
      ' branches below.
      Dim _FileData As String = ReadMyFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & __AppDataFolder & "\" & __SubFile)
      If Not _FileData Is Nothing Then
        If Not _FileData = String.Empty Then
          __FinalData = _FileData
          Return True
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
  '------------------------------------------------------------
  Private Shared Function WriteMyFile(ByVal pFilePath As String, ByVal pData As String) As Boolean
    Try
      ' FileMode.Create truncates any existing marker, so each write replaces the whole state
      ' rather than appending.
      Dim _FS As FileStream = New FileStream(pFilePath, FileMode.Create, FileAccess.Write)
      Dim _TripleDES As TripleDES = New TripleDESCryptoServiceProvider
      Dim _CryptoStream As New CryptoStream(_FS, _TripleDES.CreateEncryptor(__LetMeIn, __iv), CryptoStreamMode.Write)
      'get the real data
      Dim _InfoFile() As Byte = Encoding.ASCII.GetBytes(pData)
      'write data to file
      _CryptoStream.Write(_InfoFile, 0, _InfoFile.Length)
      'mark the end of data.
      _CryptoStream.WriteByte(0)
      'close the needed streams
      _CryptoStream.Close()
      ' The CryptoStream must be closed before the FileStream so its final padded block reaches
      ' the file.
      _FS.Close()
      'return true if everything is okay...
      Return True
    Catch ex As Exception
      'if we get any errors, return false
      Return False
    End Try
  End Function
  'This function will read data from any file
  Private Shared Function ReadMyFile(ByVal pFilePath As String) As String
    Try
      Dim _FI As New FileInfo(pFilePath)
      If _FI.Exists Then
        Dim _FS As FileStream = New FileStream(pFilePath, FileMode.Open, FileAccess.Read)
        Dim _TripleDES As TripleDES = New TripleDESCryptoServiceProvider
        Dim _CryptoStream As New CryptoStream(_FS, _TripleDES.CreateDecryptor(__LetMeIn, __iv), CryptoStreamMode.Read)
        'now read all the data in a while loop
        Dim _Reading As Integer
        Dim _FinalData As New StringBuilder
        ' The bound is the ciphertext length, which TripleDES padding makes at least the text plus
        ' its zero terminator, e.g. 10 characters plus terminator give 16 bytes; the loop normally
        ' stops at the terminator.
        For idx As Integer = 0 To _FS.Length - 1
          _Reading = _CryptoStream.ReadByte
          ' The zero byte WriteMyFile appends marks the end of the text; anything after it is
          ' ignored.
          If _Reading = 0 Then
            Exit For 'exit the loop we don't need it since it's encrypted.
          Else
            ' Each byte becomes one character directly, matching the ASCII encoding WriteMyFile
            ' used.
            _FinalData.Append(Convert.ToChar(_Reading))
          End If
        Next
        'once we get all the data close the objects and return the string
        _CryptoStream.Close()
        _FS.Close()
        Return _FinalData.ToString
      Else
        'file did not exit
        Return Nothing
      End If
    Catch ex As Exception
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Uses the same key and __iv as the file routines; output length is the ASCII length rounded up
  ''' to the next multiple of 8, e.g. 5 characters give 8 bytes and 8 characters give 16.
  ''' </summary>
  Private Shared Function EncryptMyString(ByVal pString As String) As Byte()
    Try
      'Set up the two necessary objects
      Dim _Data() As Byte = Encoding.ASCII.GetBytes(pString)
      Dim _TripleDES As New TripleDESCryptoServiceProvider
      Dim _Encryptor As ICryptoTransform = _TripleDES.CreateEncryptor(__LetMeIn, __iv)
      Dim _MemoryStream As New MemoryStream
      Dim _CryptoStream As New CryptoStream(_MemoryStream, _Encryptor, CryptoStreamMode.Write)
      'Encrypt a string into a byte array
      _CryptoStream.Write(_Data, 0, _Data.Length)
      ' Writes the padded last block so the memory stream holds the complete ciphertext before it
      ' is copied out.
      _CryptoStream.FlushFinalBlock()
      _MemoryStream.Position = 0
      Dim _ReturnBytes(CInt(_MemoryStream.Length - 1)) As Byte
      _MemoryStream.Read(_ReturnBytes, 0, CInt(_MemoryStream.Length))
      'Close _CryptoStream and _MemoryStream
      _CryptoStream.Close()
      'Return the encrypted byte array
      Return _ReturnBytes
    Catch ex As Exception
      'If any failure, return nothing
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Reverses EncryptMyString; input with a wrong length or bad padding makes FlushFinalBlock
  ''' throw, and the Catch returns Nothing.
  ''' </summary>
  Private Shared Function DecryptMyBytes(ByVal pBytes() As Byte) As String
    Try
      'Set up the encryption objects
      Dim _TripleDES As New TripleDESCryptoServiceProvider
      Dim _Decryptor As ICryptoTransform = _TripleDES.CreateDecryptor(__LetMeIn, __iv)
      Dim _MemoryStream As New MemoryStream
      Dim _CryptoStream As New CryptoStream(_MemoryStream, _Decryptor, CryptoStreamMode.Write)
      'Write the byte array into the crypto stream
      'It will unencrypt it
      _CryptoStream.Write(pBytes, 0, pBytes.Length)
      _CryptoStream.FlushFinalBlock()
      'Read the memory stream and convert it back into a string
      _MemoryStream.Position = 0
      ' A zero-length result gives an upper bound of -1, which VB treats as an empty array, so
      ' empty plaintext returns an empty string.
      Dim _ReturnBytes(CInt(_MemoryStream.Length - 1)) As Byte
      _MemoryStream.Read(_ReturnBytes, 0, CInt(_MemoryStream.Length))
      'Close the IO Stream
      _CryptoStream.Close()
      'Return the unencrypted byte array as a string
      Return Encoding.ASCII.GetString(_ReturnBytes)
    Catch ex As Exception
      'If any failure, return nothing
      Return Nothing
    End Try
  End Function
#End Region

#Region "Offline Structure"
  ''' <summary>
  ''' Counts remaining trial days from text of the form __SplitKey followed by ticks, as EnterTrial
  ''' writes it.
  ''' </summary>
  Private Shared Function CalculateTrial(pFileData As String) As Integer
    Try
      Dim _fileData() As String = pFileData.Split(New String() {__SplitKey}, StringSplitOptions.None)
      ' Splitting that text yields an empty first part and the ticks, hence two parts; a "ger"
      ' file splits into three and returns 0.
      If _fileData.Length = 2 Then
        Dim _DateDiff As Long
        Dim _DateRegistered As DateTime = New DateTime(Convert.ToInt64(_fileData(1)))
        ' Compares dates only, so the time of day never changes the count.
        _DateDiff = DateDiff(DateInterval.Day, _DateRegistered.Date, Date.Now.Date, FirstDayOfWeek.Saturday, FirstWeekOfYear.FirstFullWeek)
        ' A negative difference, with the clock earlier than the stored date, also ends the trial
        ' with 0.
        If _DateDiff >= 0 Then
          ' Registered 3 days ago gives 15 - 3 = 12; on day 15 or later the result is 0 or less
          ' and is clamped to 0.
          Dim CalculatedResult As Integer = __TD - Convert.ToInt32(_DateDiff)
          If CalculatedResult > 0 Then
            Return CalculatedResult
          Else
            Return 0
          End If
        Else
          Return 0
        End If
      Else
        Return 0
      End If
    Catch ex As Exception
      Return 0
    End Try
  End Function
  ''' <summary>
  ''' Returns the 16-byte MD5 of the UTF-8 text as 32 hex digits, each byte padded to two so
  ''' ValidateKey's two-character reads stay aligned.
  ''' </summary>
  Private Shared Function EncryptStringMD5(pStrToEncrypt As String) As String
    Try
      Dim _Bytes() As Byte = (New UTF8Encoding).GetBytes(pStrToEncrypt)
      Dim _MD5 As New MD5CryptoServiceProvider
      Dim _Enc() As Byte = _MD5.ComputeHash(_Bytes)
      Dim _EncStr As String = ""
      For i As Integer = 0 To _Enc.Length - 1 Step +1
        _EncStr &= Convert.ToString(_Enc(i), 16).PadLeft(2, "0"c)
      Next
      ' The loop already produced 32 characters, so this pad leaves the result unchanged.
      Return _EncStr.PadLeft(32, "0"c)
    Catch ex As Exception
      Return ""
    End Try
  End Function
  ''' <summary>
  ''' Accepts any text that splits into exactly three parts, as RegTrial writes them: empty, "ger"
  ''' and the user value; a user value containing __SplitKey gives more parts and fails.
  ''' </summary>
  Private Shared Function CheckUserData(pFileData As String) As Boolean
    Try
      Dim _UserData() As String = pFileData.Split(New String() {__SplitKey}, StringSplitOptions.None)
      If _UserData.Length = 3 Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
    End Try
  End Function
#End Region

#Region "64Bit or 32bit"
  '------------------------------------------------------------
  Public Shared Function Is64BitProcess() As Boolean
    Try
      ' IntPtr is 8 bytes only in a 64-bit process, so a 32-bit process on a 64-bit OS gets False.
      If IntPtr.Size = 8 Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      Return False
    End Try
  End Function
  '------------------------------------------------------------
#End Region

#Region "Activations"
  '------------------------------------------------------------
  Public Shared Function RegTrial(pUser As String) As Boolean
    Try
      ' Splits into three parts, which is all CheckUserData requires; the user value itself is not
      ' checked later.
      WriteMyFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & __AppDataFolder & "\" & __SubFile, __SplitKey & "ger" & __SplitKey & pUser)
      Return True
    Catch ex As Exception
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Sets __DL and __IsTrial from the marker file; a missing file, an unreadable file or an
  ''' exception leaves trial mode with 0 days.
  ''' </summary>
  Public Shared Sub CheckCopy()
    Try
      'STRUCTURE OF FILE ---------------------------------------------------
      'FineData (__SplitKey)(&$!^)
      'rnu     = regusaeage
      '.! ^rnu(15)(DATE-IN-TICKS)

      'ger     = regkey
      '-----------------------------------------------------------------------------------------------------
      If CheckDataSources() Then
        'We have the data lets calculate it
        Dim _DecryptedFinalData As String = Mid(__FinalData, 1, 8)
        ' Markers are __SplitKey plus three letters; a ticks file starts with __SplitKey and
        ' digits, so it never matches and falls to Case Else.
        Select Case _DecryptedFinalData
          Case __SplitKey & "rnu"
            __IsTrial = True
            ' Replaces the "rnu" marker with a start time, so later runs count down through
            ' CalculateTrial instead of granting the full period again.
            If EnterTrial() Then
              __DL = __TD
              __IsTrial = True
            Else
              '' Fail this
              __DL = 0
              __IsTrial = False
            End If
          Case __SplitKey & "ger"
            If CheckUserData(__FinalData) Then
              '' Nothing to see here. Carry on...
              __IsTrial = False
            Else
              '' Maybe has been tampered with... Fail it
              __DL = 0
              ' __DL was just set to 0, so EndTrial always runs here and the file becomes "pxe".
              If __DL = 0 Then
                EndTrial()
              End If
              __IsTrial = True
            End If
          Case __SplitKey & "pxe"
            __DL = 0
            ' Yes sir... just turn away like the others...
            __IsTrial = True
          ' Handles the ticks file from EnterTrial; any other content makes CalculateTrial return
          ' 0.
          Case Else
            __IsTrial = True
            __DL = CalculateTrial(__FinalData)
            ' Once days reach 0, the file is rewritten as "pxe" so later runs take the fixed
            ' expired branch.
            If __DL = 0 Then
              'Do Delete Trial
              EndTrial()
            End If
        End Select
      Else
        ' No file is created here, so without a readable file DL stays 0.
        __DL = 0
        __IsTrial = True
      End If
    Catch ex As Exception
      __DL = 0
      __IsTrial = True
    End Try
  End Sub

  ''' <summary>
  ''' A key is valid when it equals its first nine characters followed by 16 characters derived from
  ''' the MD5 of those nine plus __LetMeInString, so a valid key is 25 characters long.
  ''' </summary>
  Public Shared Function ValidateKey(pKey As String) As Boolean
    Try
      Dim _KeyA As String = Mid(pKey, 1, 9)
      Dim _A As String = EncryptStringMD5(_KeyA & __LetMeInString)
      Dim _KeyB As String = _KeyA
      Dim _I As Long
      For Idx As Integer = 1 To 16
        ' Reads hex pair number Idx and reduces it to 0–31, e.g. "a7" = 167, 167 Mod 32 = 7, which
        ' selects the 8th character of VALID_CHARS, "7"; "ff" = 255 gives 31 and the last
        ' character, "Y".
        _I = CLng("&H" & Mid(_A, Idx * 2 - 1, 2)) Mod 32
        _KeyB = _KeyB & Mid(VALID_CHARS, CInt(_I + 1), 1)
      Next
      If _KeyB = pKey Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      Return False
    End Try
  End Function
#End Region

End Class
