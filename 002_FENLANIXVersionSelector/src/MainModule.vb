' Starts one of up to three installed program versions, found through HKLM registry values, and
' passes it an optional document path from the command line. Main resolves each version's
' executable through GetRegistry and counts how many exist on disk. When more than one does, it
' calls TELLARADocumentVersionDiscriminate so that a "2.0" document opens in the 2.0 program.
' Otherwise a fixed priority of 2.0, then 1.2, then the base value decides. StartProcess then
' starts the chosen program with the quoted document path. A missing program, an unreadable
' document or a failed start is reported in a message box.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.Xml
Imports System.Diagnostics
Imports Microsoft.Win32
Imports System.IO
Module MainModule
    ''' <summary>
    ''' The 32-bit key is read first and the Wow6432Node key second. When both point to existing
    ''' files, the first one wins.
    ''' </summary>
    Private Const _KeyTELLARA32 As String = "SOFTWARE\FENLANIX\ERITOOL"
    Private Const _KeyTELLARA64 As String = "SOFTWARE\Wow6432Node\FENLANIX\ERITOOL"
    ''' <summary>
    ''' There are three value names, one per program version, and each is expected to hold an
    ''' executable path.
    ''' </summary>
    Private Const _ValueTELLARA As String = "ZALRETRA"
    Private Const _ValueTELLARA12 As String = "ZALRETRA 1.20"
    Private Const _ValueTELLARA20 As String = "ZALRETRA 2.0"

    Public Sub Main(args() As String)
        ' アプリケーションのすべてのフォームの視覚スタイルを有効にする
        Application.EnableVisualStyles()

        ' ホスト コントロールが VB の現在のレンダリング ウィンドウから取得する既定の幅を使ってテキストをレンダリングするには、False を設定する必要があります
        Application.SetCompatibleTextRenderingDefault(False)

        ' Only the presence of a first argument is checked; its value is not read. The second
        ' argument, if present, is the document path.
        If args.Length > 0 Then
            Dim _pathTELLARA As String = ""
            Dim _pathTELLARA12 As String = ""
            Dim _pathTELLARA20 As String = ""
            ' A registry path whose file is missing on disk counts as not installed. The count
            ' decides whether the document's version is read.
            Dim _selectableProgramCount As Integer = 0

            ' TELLARA (ver1.0or1.2) のパスを取得
            ' 32bit
            Dim _res As String = GetRegistry(_KeyTELLARA32, _ValueTELLARA)
            ' 64bit
            Dim _res2 As String = GetRegistry(_KeyTELLARA64, _ValueTELLARA)

            ' TELLARA (ver1.0or1.2) のパスを設定
            If _res.Length > 0 AndAlso System.IO.File.Exists(_res) Then
                _pathTELLARA = _res
            ElseIf _res2.Length > 0 AndAlso System.IO.File.Exists(_res2) Then
                _pathTELLARA = _res2
            End If
            ' 申請支援の選択肢追加条件をクリア
            If _pathTELLARA.Length > 0 Then
                _selectableProgramCount += 1
            End If

            ' TELLARA (ver1.2) のパスを取得
            ' 32bit
            _res = GetRegistry(_KeyTELLARA32, _ValueTELLARA12)
            ' 64bit
            _res2 = GetRegistry(_KeyTELLARA64, _ValueTELLARA12)

            ' TELLARA (ver1.2) のパスを設定
            If _res.Length > 0 AndAlso System.IO.File.Exists(_res) Then
                _pathTELLARA12 = _res
            ElseIf _res2.Length > 0 AndAlso System.IO.File.Exists(_res2) Then
                _pathTELLARA12 = _res2
            End If
            ' 申請支援の選択肢追加条件をクリア
            If _pathTELLARA12.Length > 0 Then
                _selectableProgramCount += 1
            End If

            ' TELLARA (ver2.0) のパスを取得
            ' 32bit
            _res = GetRegistry(_KeyTELLARA32, _ValueTELLARA20)
            ' 64bit
            _res2 = GetRegistry(_KeyTELLARA64, _ValueTELLARA20)

            ' TELLARA (ver2.0) のパスを設定
            If _res.Length > 0 AndAlso System.IO.File.Exists(_res) Then
                _pathTELLARA20 = _res
            ElseIf _res2.Length > 0 AndAlso System.IO.File.Exists(_res2) Then
                _pathTELLARA20 = _res2
            End If
            ' 申請支援の選択肢追加条件をクリア
            If _pathTELLARA20.Length > 0 Then
                _selectableProgramCount += 1
            End If

            Dim _docPath As String = ""
            If args.Length > 1 Then
                ' 第二引数が存在する場合、それはドキュメントのパスと判断
                _docPath = args(1)
            End If
            Dim _selectedPath As String = ""
            If _selectableProgramCount > 1 Then
                If _docPath.Length > 0 AndAlso System.IO.File.Exists(_docPath) Then
                    ' ドキュメントが指定されている
                    ' バージョンを確認する
                    Select case TELLARADocumentVersionDiscriminate(_docPath)
                        ' Only "2.0" selects a program. The results "1.0", "1.2" and the empty
                        ' result of a failed read all fall through to the priority order.
                        Case "2.0"
                            _selectedPath = _pathTELLARA20
                    End Select
                End If
                ' This branch also runs when no document was given or the file does not exist.
                If _selectedPath.Length = 0 Then
                    ' 選択プログラムが決定していない
                    Select Case True
                        Case _pathTELLARA20.Length > 0
                            _selectedPath = _pathTELLARA20
                        Case _pathTELLARA12.Length > 0
                            _selectedPath = _pathTELLARA12
                        Case _pathTELLARA.Length > 0
                            _selectedPath = _pathTELLARA
                    End Select
                End If
            Else
                ' The one installed program, if any, is chosen on this branch.
                If _pathTELLARA20.Length > 0 Then
                    ' TELLARA20が選択されている
                    _selectedPath = _pathTELLARA20
                ElseIf _pathTELLARA12.Length > 0 Then
                    _selectedPath = _pathTELLARA12
                ElseIf _pathTELLARA.Length > 0 Then
                    _selectedPath = _pathTELLARA
                End If
            End If

            If _selectedPath.Length > 0 Then
                ' プログラムが選択されている
                ' 必要ならば引用符でくくる
                If _docPath.Length > 0 Then
                    ' Quotes keep a path with spaces as one argument. For example, C:\My
                    ' Docs\a.xml becomes "C:\My Docs\a.xml".
                    _docPath = """"c + _docPath + """"c
                End If
                StartProcess(_selectedPath, _docPath)
            Else
                ' プログラムが選択されていない (起動出来ない)
                Dim message = "起動情報を取得できませんでした。" & vbCrLf & "正しくインストールされているか確認してください。"
                MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            ' 期待値のコマンドラインが与えられていないとき，実行条件なし
            Dim message = "コマンドラインオプションを指定してください。" & vbCrLf & vbCrLf _
                        & "共同 = AST" & "  " & "戸建て = TELLARA"
            MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ' ==============================================================================
    ' ドキュメントのバージョンを判別します.
    ' ==============================================================================
    Private Function TELLARADocumentVersionDiscriminate(path As String) As String
        ' This stays empty if loading or parsing throws.
        Dim _res As String = ""

        Try
            Dim _doc As New System.Xml.XmlDocument
            ' With no resolver, external DTDs and entities are not fetched while loading.
            _doc.XmlResolver = Nothing
            _doc.Load(path)

            ' 属性を判定に使用します
            Dim _node As System.Xml.XmlElement = _doc.DocumentElement
            ' Only a root element with two or more attributes is checked for DataVersion.
            If _node.Attributes.Count > 1 Then
                ' 2つ以上あれば、 Version2.0.0.3以降
                ' <TELLARADocument DataVersion="2.0.n.m">とバージョン情報が分かれているはず
                ' n.m は任意行う変更のバージョン番号なので 2.0 のみの先頭3文字から一致確認行う
                Dim _version As String = _node.GetAttribute("DataVersion")
                If _version.Length >= 3 AndAlso Mid(_version, 1, 3) = "2.0" Then
                    _res = "2.0"
                End If
            End If

            ' GetElementsByTagName searches every descendant of the root. Any Version element
            ' therefore marks the document as 1.2, and none marks it as 1.0.
            If _res.Length = 0 Then
                ' まだ確定ならず
                If (_node.GetElementsByTagName("Version").Count = 0) Then
                    _res = "1.0"
                Else
                    _res = "1.2"
                End If
            End If
        Catch ex As Exception
            ' After the message the function returns an empty string, so Main falls back to the
            ' priority order.
            MessageBox.Show("error : " & ex.Message)
        End Try

        Return _res
    End Function

    ' ==============================================================================
    '  指定されたパスのプロセスを起動します.
    ' ==============================================================================
    Private Sub StartProcess(path As String, Optional commandLineOption As String = "")
        Try
            ' The path is the executable and the option string is its argument list. The started
            ' process is not waited on.
            Dim _psi As New System.Diagnostics.ProcessStartInfo(path, commandLineOption)
            Dim _proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(_psi)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ' ==============================================================================
    ' レジストリキーから値を取得します.
    ' ==============================================================================
    Private Function GetRegistry(keyRegistry As String, valueRegistry As String) As String
        Dim _res As String
        Try
            ' OpenSubKey opens the key read-only and returns Nothing for a missing key.
            Using _key As RegistryKey = Registry.LocalMachine.OpenSubKey(keyRegistry)
                ' A missing key or a missing value makes this line throw a NullReferenceException,
                ' which gives an empty result. Other exceptions are not caught and pass to Main.
                _res = _key.GetValue(valueRegistry).ToString
                _key.Close()
            End Using
        Catch ex As System.NullReferenceException
            ' NULL値の参照
            _res = String.Empty
        End Try
        Return _res
    End Function
End Module
