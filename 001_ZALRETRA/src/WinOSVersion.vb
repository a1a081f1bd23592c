' Captures the OS bitness and Environment.OSVersion once at construction. Each IsWindows property
' requires the Win32NT platform and an exact major and minor pair, and Text maps the platform and
' version numbers to a display name.
Option Compare Text

Public Class WinOSVersion

    ''' <summary>
    ''' Friend, so other code in the assembly can read the raw version directly.
    ''' </summary>
    Friend _osInfo As OperatingSystem = Nothing
    Private _is64BitOS As Boolean

    Public Sub New()
        ' True on 64-bit Windows even when this process runs as 32-bit.
        _is64BitOS = Environment.Is64BitOperatingSystem
        _osInfo = Environment.OSVersion
    End Sub

    Public ReadOnly Property Is32BitOS() As Boolean
        Get
            Return _is64BitOS = False
        End Get
    End Property
    Public ReadOnly Property Is64BitOS() As Boolean
        Get
            Return _is64BitOS
        End Get
    End Property
    ''' <summary>
    ''' Vista is 6.0; in the properties below Windows 7 is 6.1, 8 is 6.2, 8.1 is 6.3 and 10 is 10.0.
    ''' </summary>
    Public ReadOnly Property IsWindowsVista() As Boolean
        Get
            Return (_osInfo.Platform = PlatformID.Win32NT AndAlso _osInfo.Version.Major = 6 AndAlso _osInfo.Version.Minor = 0)
        End Get
    End Property
    Public ReadOnly Property IsWindows7() As Boolean
        Get
            Return (_osInfo.Platform = PlatformID.Win32NT AndAlso _osInfo.Version.Major = 6 AndAlso _osInfo.Version.Minor = 1)
        End Get
    End Property
    Public ReadOnly Property IsWindows8() As Boolean
        Get
            Return (_osInfo.Platform = PlatformID.Win32NT AndAlso _osInfo.Version.Major = 6 AndAlso _osInfo.Version.Minor = 2)
        End Get
    End Property
    Public ReadOnly Property IsWindows8_1() As Boolean
        Get
            Return (_osInfo.Platform = PlatformID.Win32NT AndAlso _osInfo.Version.Major = 6 AndAlso _osInfo.Version.Minor = 3)
        End Get
    End Property

    Public ReadOnly Property IsWindows10() As Boolean
        Get
            Return (_osInfo.Platform = PlatformID.Win32NT AndAlso _osInfo.Version.Major = 10 AndAlso _osInfo.Version.Minor = 0)
        End Get
    End Property

    Public ReadOnly Property Text() As String
        Get
            Dim sResult As String = ""

            ' The Win32Windows branch keys on the minor number only: 0 gives 95, 10 gives 98, or
            ' 98 Second Edition for build 2222, and 90 gives Me.
            Select Case _osInfo.Platform
                Case PlatformID.Win32Windows
                    Select Case _osInfo.Version.Minor
                        Case 0
                            sResult = "Windows 95"
                        Case 10
                            If _osInfo.Version.Build = 2222 Then
                                sResult = "Windows 98 Second Edition"
                            Else
                                sResult = "Windows 98"
                            End If
                        Case 90
                            sResult = "Windows Me"
                    End Select

                Case PlatformID.Win32NT
                    Select Case _osInfo.Version.Major
                        ' NT major 3 is named 3.51 whatever the minor number.
                        Case 3
                            sResult = "Windows NT 3.51"
                        Case 4
                            sResult = "Windows NT 4"
                        Case 5
                            Select Case _osInfo.Version.Minor
                                Case 0
                                    sResult = "Windows 2000"
                                Case 1
                                    sResult = "Windows XP"
                                Case 2
                                    sResult = "Windows XP 64-Bit Edition/Windows Server 2003/Windows Server 2003 R2"
                            End Select
                        ' Major 6 needs its minor: 6.1 gives the Windows 7 name, and minors above
                        ' 3 give no name.
                        Case 6
                            Select Case _osInfo.Version.Minor
                                Case 0
                                    sResult = "Windows Vista / Windows Server 2008"
                                Case 1
                                    sResult = "Windows 7 / Windows Server 2008 R2"
                                Case 2
                                    sResult = "Windows 8 / Windows Server 2012"
                                Case 3
                                    sResult = "Windows 8.1 / Windows Server 2012 R2"
                            End Select
                        ' Any major 10 version takes this name regardless of minor or build.
                        Case 10
                            sResult = "Windows 10 / Windows Server 2016 Technical Previes"
                    End Select

            End Select

            ' Unmatched versions, such as major 11 or a platform other than the two handled,
            ' return the initial value of sResult.
            Return sResult
        End Get
    End Property

End Class
