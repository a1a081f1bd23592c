' Reads and writes INI values through the Windows profile-string functions and gives the path of a
' per-user settings file under the local application data folder. GetIniString and WriteIniString
' wrap the two imported functions, and checkIniFolder creates the folder that m_strIniFile sits
' in.
Option Compare Text

Imports ZALRETRA

Module Compatiblility

    ''' <summary>
    ''' Same file name as CommonData.AuthorizedNumberMasterFile.
    ''' </summary>
    Public Const INI_FILE_NAME = "ZALRETRA_Ninsyou.ini"

    ''' <summary>
    ''' The "A" entry points take ANSI strings, so text outside the system code page may not survive
    ''' a write and read.
    ''' The inputs are plain LPStr: Mono's copy-back of a Declare's ByVal String fails on Nothing.
    ''' </summary>
    Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpAppName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpKeyName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer
    Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpAppName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpKeyName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    Public strAppName As String = "ZALRETRA_Path"
    Public strProductName As String = "ZALRETRA"
    Public strApplicationData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
    ''' <summary>
    ''' Resolves to LocalApplicationData\ZALRETRA\, and the settings file there is ZALRETRA_Path.ini.
    ''' </summary>
    Public m_strIniPath As String = strApplicationData + "\" + strProductName + "\"
    Public m_strIniFile As String = strApplicationData + "\" + strProductName + "\" + strAppName + ".ini"

    Public Function GetIniString(ByVal ApName As String, ByVal KeyName As String, ByVal Defaults As String, ByVal Filename As String) As String

        Dim S As String
        Dim Value As String
        Dim Copied As Integer

        ' The API writes a null-terminated value into this 255-character buffer and cuts longer
        ' values to fit. Defaults is returned when the key is missing.
        S = Space(255)
        Copied = GetPrivateProfileString(ApName, KeyName, Defaults, S, Len(S), Filename)
        ' Keeps the text before the first null: for "abc" followed by a null, InStr gives 4 and
        ' Left returns "abc".
        Value = Left(S, InStr(S, vbNullChar) - 1)
        GetIniString = Value
    End Function

    Public Sub WriteIniString(ByVal ApName As String, ByVal KeyName As String, ByVal Param As String, ByVal Filename As String)
        Dim Written As Integer

        Written = WritePrivateProfileString(ApName, KeyName, Param, Filename)

    End Sub

    ''' <summary>
    ''' The parameter has no type, so it is an Object converted to String for File.Exists, which
    ''' returns False for empty paths and for folders.
    ''' </summary>
    Public Function fileExists(ByVal strFilename) As Boolean
        Return System.IO.File.Exists(strFilename)
    End Function


    Public Sub checkIniFolder(ByVal root As Root)
        ' Because File.Exists is False for a folder, CreateDirectory runs on each call; it leaves
        ' an existing folder and its contents in place.
        If fileExists(m_strIniPath) = False Then
            System.IO.Directory.CreateDirectory(m_strIniPath)
        End If
    End Sub

End Module
