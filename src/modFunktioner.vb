' Collects standalone helpers for the rest of the program: path splitting, saving and restoring
' window placement, clipboard and browser calls, an administrator check, registering a file type
' in the Windows registry, and password-based text encryption. The path helpers scan backward from
' the end of a string for a separator, and AppExeName and AppPath apply them to the running
' assembly's location. GemPosition and HentPosition are a pair that write and read the same keys
' under section "Indstillinger", named after the form. Encrypt and Decrypt both call AfledNøgle,
' so both derive the same 64 key bytes from the password and the salt stored in the output.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Security.Principal
Imports System.Security.Cryptography

Module modFunktioner

    ''' <summary>
    ''' Used only after the registry writes, so Explorer reloads its file associations and icons
    ''' without a logoff.
    ''' </summary>
    Private Declare Sub SHChangeNotify Lib "shell32.dll" (ByVal wEventId As Integer, ByVal uFlags As Integer, ByVal dwItem1 As IntPtr, ByVal dwItem2 As IntPtr)
    Private Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Private Const SHCNE_ASSOCCHANGED As Integer = &H8000000
    Private Const SHCNF_IDLIST As Integer = &H0
    Private Const MAX_PATH As Long = 260
    Private Const REG_SZ As Short = 1

    ''' <summary>
    ''' ANSI registry entry points: key names and values are passed as strings and marshalled to the
    ''' system code page.
    ''' </summary>
    Private Declare Function RegCreateKey Lib "advapi32.dll" Alias "RegCreateKeyA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
    Private Declare Function RegSetValue Lib "advapi32.dll" Alias "RegSetValueA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal dwType As Integer, ByVal lpData As String, ByVal cbData As Integer) As Integer
    Private Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Integer) As Integer

    ''' <summary>
    ''' Returns the text up to and including the last ':' or '\', so "C:\App\x.exe" gives "C:\App\"
    ''' and "C:x" gives "C:"; a string with neither gives "".
    ''' </summary>
    Function ParsePath(ByVal sPathIn As String) As String
        Dim iPos As Integer
        iPos = Len(sPathIn)

        Do While iPos >= 1
            'Check for :\ to indicate a path with a drive letter
            If InStr(":\", Mid(sPathIn, iPos, 1)) Then Exit Do
            iPos = iPos - 1
        Loop

        ' iPos is 0 when the scan found no separator, and Left(s, 0) is empty.
        ParsePath = Left(sPathIn, iPos)
    End Function

    ''' <summary>
    ''' Returns what follows the last '\', so "C:\App\x.exe" gives "x.exe"; with no '\' iPos ends at
    ''' 0 and the whole string is returned.
    ''' </summary>
    Function ParseFileName(ByVal sFileIn As String) As String
        Dim iPos As Integer
        iPos = Len(sFileIn)

        Do While iPos >= 1
            'Check for "\" to indicate the beginning of a filename
            If InStr("\", Mid(sFileIn, iPos, 1)) Then Exit Do
            iPos = iPos - 1
        Loop

        ' The length Len - iPos takes every character after the separator; for an empty input both
        ' arguments give "".
        ParseFileName = Mid(sFileIn, iPos + 1, Len(sFileIn) - iPos)
    End Function

    Function ParseInternetFileName(ByVal sFileIn As String) As String
        Dim iPos As Integer
        iPos = Len(sFileIn)

        Do While iPos >= 1
            'Check for "/" to indicate the beginning of a filename
            If InStr("/", Mid(sFileIn, iPos, 1)) Then Exit Do
            iPos = iPos - 1
        Loop

        ParseInternetFileName = Mid(sFileIn, iPos + 1, Len(sFileIn) - iPos)
    End Function

    ''' <summary>
    ''' The location is that of the assembly running this code, so the name comes from the file on
    ''' disk.
    ''' </summary>
    Function AppExeName(Optional FullPath As Boolean = False) As String
        If FullPath = True Then
            AppExeName = Reflection.Assembly.GetExecutingAssembly.Location
        Else
            AppExeName = ParseFileName(Reflection.Assembly.GetExecutingAssembly.Location)
        End If
    End Function

    ''' <summary>
    ''' Keeps the trailing '\' that ParsePath includes.
    ''' </summary>
    Function AppPath() As String
        AppPath = ParsePath(Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    ''' <summary>
    ''' Bounds are saved only from the normal state; a maximized form saves just the flag, so the
    ''' last normal bounds stay stored for when it is restored.
    ''' </summary>
    Public Sub GemPosition(ByVal ExeNavn As String, ByVal Form As Form)
        On Error Resume Next
        If Form.WindowState = FormWindowState.Normal Then
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Left", Form.Left)
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Top", Form.Top)
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Width", Form.Width)
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Height", Form.Height)
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Maksimeret", "Nej")

        ElseIf Form.WindowState = FormWindowState.Minimized Then
            ' A minimized form reports off-screen coordinates, so Left and Top are stored as 0 and
            ' Width and Height are left as they were.
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Left", 0)
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Top", 0)
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Maksimeret", "Nej")
        Else
            ''hvis maksimeret
            SaveSetting(ExeNavn, "Indstillinger", Form.Name & ".Maksimeret", "Ja")
        End If

    End Sub
    ''' <summary>
    ''' On Error Resume Next makes any failed line be skipped, so a missing setting leaves that
    ''' property unchanged.
    ''' </summary>
    Public Sub HentPosition(ByVal ExeNavn As String, ByVal Form As Form, Optional ByVal FormWidth As Integer = 848, Optional ByVal FormHeight As Integer = 480)
        On Error Resume Next
        Dim Maks As String
        '' Position
        Maks = GetSetting(ExeNavn, "Indstillinger", Form.Name & ".Maksimeret", "")
        If Maks = "Ja" Then
            Form.WindowState = FormWindowState.Maximized
        Else
            ' Top and Left default to "", and CInt("") raises an error, so on first run the
            ' skipped lines leave the form's own position in place.
            Form.Top = CInt(GetSetting(ExeNavn, "Indstillinger", Form.Name & ".Top", ""))
            Form.Left = CInt(GetSetting(ExeNavn, "Indstillinger", Form.Name & ".Left", ""))
            ' Width and Height fall back to FormWidth and FormHeight (848 by 480 unless given)
            ' when nothing is stored.
            Form.Width = CInt(GetSetting(ExeNavn, "Indstillinger", Form.Name & ".Width", FormWidth.ToString()))
            Form.Height = CInt(GetSetting(ExeNavn, "Indstillinger", Form.Name & ".Height", FormHeight.ToString()))
        End If
    End Sub
    Public Sub Hjemmeside(ByVal Url As String)
        Process.Start(Url)
    End Sub
    Public Sub Kopier(ByVal strText As String)
        ' Clipboard.SetText throws on an empty string, so an empty strText only clears the clipboard.
        Clipboard.Clear()
        If strText <> String.Empty Then Clipboard.SetText(strText)
    End Sub
    ''' <summary>
    ''' Resolves strPath against the current directory and normalizes "." and ".." segments, giving
    ''' an absolute path.
    ''' </summary>
    Public Function GetLongPathName(strPath As String) As String
        Return Path.GetFullPath(strPath)
    End Function
    ''' <summary>
    ''' Tests the token of the current process, so the answer reflects how the process was started,
    ''' not only the account.
    ''' </summary>
    Public Function IsAdministrator() As Boolean
        Dim identity = WindowsIdentity.GetCurrent()
        Dim principal = New WindowsPrincipal(identity)
        Return principal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function
    ''' <summary>
    ''' Builds a ProgID named Programnavn and points the extension FilEndelse at it; each step opens
    ''' or creates a key under HKEY_CLASSES_ROOT, sets a default value, and closes the handle.
    ''' </summary>
    Public Sub Registrer_Filtype(ByRef Programnavn As String, ByRef ProgramSti As String, ByRef FilEndelse As String, ByRef IkonFil As String)
        Dim lpSubKey As String
        Dim lpData As String
        Dim phkResult As Integer
        Dim RetVal As Integer

        lpSubKey = Programnavn
        lpData = Programnavn
        ' The ProgID key's own default value is set to its name, which Explorer shows as the type
        ' description.
        RetVal = RegCreateKey(HKEY_CLASSES_ROOT, lpSubKey, phkResult)
        RetVal = RegSetValue(phkResult, "", REG_SZ, lpData, 0)
        RetVal = RegCloseKey(phkResult)

        ' FilEndelse must be the extension key name, e.g. ".ktf"; its default value names the
        ' ProgID that handles it.
        lpSubKey = FilEndelse
        lpData = Programnavn
        RetVal = RegCreateKey(HKEY_CLASSES_ROOT, lpSubKey, phkResult)
        RetVal = RegSetValue(phkResult, "", REG_SZ, lpData, 0)
        RetVal = RegCloseKey(phkResult)

        '"Starter" programmet
        lpSubKey = Programnavn
        ' Quotes both the program path and %1 so paths with spaces reach the program as one
        ' argument, e.g. "C:\App\x.exe" "%1".
        lpData = """" & ProgramSti & """ ""%1"""
        RetVal = RegCreateKey(HKEY_CLASSES_ROOT, lpSubKey, phkResult)
        ' The value is written to the default value of the subkey shell\open\command, creating
        ' that subkey if needed.
        RetVal = RegSetValue(phkResult, "shell\open\command", REG_SZ, lpData, MAX_PATH)
        RetVal = RegCloseKey(phkResult)

        '"Starter" ikonet
        lpSubKey = Programnavn
        lpData = IkonFil
        RetVal = RegCreateKey(HKEY_CLASSES_ROOT, lpSubKey, phkResult)
        RetVal = RegSetValue(phkResult, "DefaultIcon", REG_SZ, lpData, MAX_PATH)
        RetVal = RegCloseKey(phkResult)

        ' Sent last, after all four keys exist, so the shell reads the finished association.
        SHChangeNotify(SHCNE_ASSOCCHANGED, SHCNF_IDLIST, IntPtr.Zero, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Encrypts Tekst with AES under a key derived from Kode over a random salt. The result is
    ''' Base64 of the HMAC, the salt, the IV and the cipher text, so WriteAllText and ReadAllText
    ''' keep it intact.
    ''' </summary>
    Public Function Encrypt(ByVal Tekst As String, ByVal Kode As String) As String
        ' A fresh 16-byte salt per call means the same text and password give a different result
        ' each time.
        Dim Salt(15) As Byte
        Using Rng = RandomNumberGenerator.Create()
            Rng.GetBytes(Salt)
        End Using
        Dim Nøgle As Byte() = AfledNøgle(Kode, Salt)
        Using Algoritme = Aes.Create()
            ' The first 32 derived bytes form an AES-256 key; Aes.Create has already made a random
            ' IV, which is stored in the output.
            Algoritme.Key = Nøgle.Take(32).ToArray()
            Dim Data As Byte() = System.Text.Encoding.UTF8.GetBytes(Tekst)
            ' Layout before the MAC is salt(16), IV(16), cipher text; with UTF-8 input "abc" the
            ' padded cipher is one 16-byte block, so Chiffer is 48 bytes.
            Dim Chiffer As Byte() = Salt.Concat(Algoritme.IV).Concat(Algoritme.CreateEncryptor().TransformFinalBlock(Data, 0, Data.Length)).ToArray()
            ' The MAC covers salt, IV and cipher text and is placed in front; for "abc" the total
            ' is 32 + 48 = 80 bytes, 108 Base64 characters.
            Using Mac As New HMACSHA256(Nøgle.Skip(32).ToArray())
                Return Convert.ToBase64String(Mac.ComputeHash(Chiffer).Concat(Chiffer).ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Reverses Encrypt. A wrong Kode, or text that Encrypt did not write, gives "+ERR": the HMAC
    ''' is checked before anything is decrypted.
    ''' </summary>
    Public Function Decrypt(ByVal Tekst As String, ByVal Kode As String) As String
        Try
            ' Bad Base64 throws here and is turned into "+ERR" by the Catch.
            Dim Data As Byte() = Convert.FromBase64String(Tekst)
            Dim Chiffer As Byte() = Data.Skip(32).ToArray()
            ' 48 bytes is the shortest output Encrypt can produce: salt, IV and one AES block.
            If Chiffer.Length < 48 Then Return "+ERR"
            ' The salt is taken from the stored data, so AfledNøgle rebuilds the same AES and HMAC
            ' keys only when Kode matches.
            Dim Nøgle As Byte() = AfledNøgle(Kode, Chiffer.Take(16).ToArray())
            Using Mac As New HMACSHA256(Nøgle.Skip(32).ToArray())
                ' The first 32 bytes of Data are the MAC that Encrypt wrote ahead of Chiffer.
                If Not Mac.ComputeHash(Chiffer).SequenceEqual(Data.Take(32)) Then Return "+ERR"
            End Using
            Using Algoritme = Aes.Create()
                Algoritme.Key = Nøgle.Take(32).ToArray()
                ' Cipher text starts at offset 32 of Chiffer, after salt and IV.
                Algoritme.IV = Chiffer.Skip(16).Take(16).ToArray()
                Return System.Text.Encoding.UTF8.GetString(Algoritme.CreateDecryptor().TransformFinalBlock(Chiffer, 32, Chiffer.Length - 32))
            End Using
        Catch
            ' Also reached when decryption fails or the bytes are not valid UTF-8.
            Return "+ERR"
        End Try
    End Function

    ''' <summary>
    ''' 32 bytes of AES key followed by 32 bytes of HMAC key.
    ''' </summary>
    Private Function AfledNøgle(ByVal Kode As String, ByVal Salt As Byte()) As Byte()
        ' PBKDF2 with 10000 iterations; the same Kode and Salt always give the same 64 bytes,
        ' which lets Decrypt reproduce the keys.
        Using Afledning As New Rfc2898DeriveBytes(Kode, Salt, 10000)
            Return Afledning.GetBytes(64)
        End Using
    End Function

End Module
