' Shows a dialog that lists programs as rows, each row an icon beside a radio button, and reports
' which row the user checked. A caller adds rows with AddItem, and each row's tag is a file path.
' SetIcon uses that path to fill the row's picture with the file's shell icon through
' SHGetFileInfo. Each row is placed from the previous picture box, so every call adds one picture
' and one radio button and the two lists stay in step. After OK or Cancel closes the dialog,
' SelectedPath gives the tag of the checked button.
Option Explicit On

Imports System.Runtime.InteropServices
Public Class MainForm
    ''' <summary>
    ''' Only SHGFI_ICON is passed, so hIcon is filled; because SHGFI_LARGEICON is zero, the large
    ''' icon is the default.
    ''' </summary>
    Private Const SHGFI_ICON = &H100
    Private Const SHGFI_LARGEICON = 0
    Private Const SHGFI_SMALLICON = 1

    ''' <summary>
    ''' The Ansi declaration marshals the path and the structure's fixed strings as ANSI. A zero
    ''' return means failure.
    ''' </summary>
    Private Declare Ansi Function SHGetFileInfo Lib "shell32.dll" ( _
        ByVal pszPath As String, _
        ByVal dwFileAttributes As Integer, _
        ByRef psfi As SHFILEINFO, _
        ByVal cbFileInfo As Integer, _
        ByVal uFlags As Integer) As IntPtr

    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    ''' <summary>
    ''' Sequential layout keeps the native field order. The two string sizes are the fixed buffer
    ''' lengths the native structure expects.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As IntPtr
        Public dwAttributes As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    Public Sub New()
        InitializeComponent()
        ' The lists are created here because AddItem reads them to place each new row.
        _pictureBoxList = New List(Of PictureBox)()
        _radioButtonList = New List(Of RadioButton)()
    End Sub

    Public Sub AddItem(text As String, tagValue As String)
        Dim pic As New PictureBox()
        Me.Controls.Add(pic)
        ' The first picture sits 12 px below the message label. Each later one goes 8 px below the
        ' previous one, so rows step 40 px with 32 px icons.
        If _pictureBoxList.Count = 0 Then
            pic.Location = New Point(33, _messageLabel.Bottom + 12)
        Else
            With _pictureBoxList(_pictureBoxList.Count - 1)
                pic.Location = New Point(.Left, .Bottom + 8)
            End With
        End If
        pic.Size = New Size(32, 32)
        pic.Visible = True
        SetIcon(pic, tagValue)
        _pictureBoxList.Add(pic)

        Dim radioButton As New RadioButton()
        Me.Controls.Add(radioButton)
        ' This centres the button on the picture. With pic.Top 100 and a button 24 px high: 100 +
        ' 16 - 12 = 104.
        radioButton.Location = New Point(pic.Right + 8, CInt((pic.Top + pic.Height / 2) - radioButton.Height / 2))
        ' The right margin equals the left offset. With pic at x 33, Left is 33 + 32 + 8 = 73, so
        ' a 400 px client gives 400 - 146 = 254.
        radioButton.Size = New Size(Me.ClientSize.Width - (radioButton.Left * 2), radioButton.Height)
        radioButton.Text = text
        ' SelectedPath reads this tag back as the chosen path.
        radioButton.Tag = tagValue
        radioButton.Visible = True
        _radioButtonList.Add(radioButton)
    End Sub

    Private _radioButtonList As List(Of RadioButton)
    Public ReadOnly Property RadioButtons() As List(Of RadioButton)
        Get
            Return _radioButtonList
        End Get
    End Property

    Private _pictureBoxList As List(Of PictureBox)
    Public ReadOnly Property PictureBoxes() As List(Of PictureBox)
        Get
            Return _pictureBoxList
        End Get
    End Property

    Private Sub SetIcon(pic As PictureBox, path As String)
        If System.IO.File.Exists(path) Then
            Dim _sfi As SHFILEINFO
            _sfi = New SHFILEINFO
            ' On a zero return the picture keeps whatever image it already had.
            If SHGetFileInfo(path, _
                             0, _
                             _sfi, _
                             System.Runtime.InteropServices.Marshal.SizeOf(_sfi), _
                             SHGFI_ICON).Equals(IntPtr.Zero) Then
             Else
                Dim _icon As System.Drawing.Icon = System.Drawing.Icon.FromHandle(_sfi.hIcon)
                pic.Image = _icon.ToBitmap()
                ' An Icon from FromHandle does not own the handle. After the bitmap copy,
                ' DestroyIcon releases the handle that SHGetFileInfo created.
                _icon.Dispose()
                DestroyIcon(_sfi.hIcon)
            End If
        Else
            pic.Image = Nothing
        End If
    End Sub

    Public ReadOnly Property SelectedPath As String
        Get
            ' This stays empty when nothing is checked. The first checked button in list order
            ' wins.
            Dim res As String = ""
            For Each rb As RadioButton In _radioButtonList
                If (rb.Checked = True) Then
                    res = rb.Tag.ToString()
                    Exit For
                End If
            Next
            Return res
        End Get
    End Property

    ''' <summary>
    ''' The property is untyped and passes the value straight through to the label text.
    ''' </summary>
    Public Property ProgramTitle()
        Get
            Return _programTitleLabel.Text
        End Get
        Set(value)
            _programTitleLabel.Text = value
        End Set
    End Property

    Private Sub _okButton_Click(sender As System.Object, e As System.EventArgs) Handles _okButton.Click
        ' DialogResult is set before Close, so a ShowDialog caller receives OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub _cancelButton_Click(sender As System.Object, e As System.EventArgs) Handles _cancelButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
