' Menu command that, once the user confirms, lets them pick an XML file and passes the loaded
' document to ReferenceXmlDocument.ReferDocument to carry values into the active document. Click
' asks for confirmation, and importFromxml then does the file selection, loading, transfer and
' page refresh. Load and transfer failures are shown in a message box and are not thrown.
' Visibility depends on the main window's MenuMode and OperationMode.
Imports System
Imports System.Windows.Forms
Imports Belsara.Utilitys.XmlTools
Imports System.Xml
Imports System.Xml.Schema
Imports Belsara.Utilitys

Namespace CommandObjects

''' <summary>
''' BELS性能評価書から、値を転用するための機能のコマンドオブジェクト
''' </summary>
Public Class BelsCommand
    Inherits Command

    Protected _document As DocumentObjects.Document = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="ownerCollection">所有者のコマンドオブジェクトコレクション</param>
    ''' <param name="image">ボタンに表示するイメージ</param>
    Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
        MyBase.New(ownerCollection, image)

    End Sub

    ''' <summary>
    ''' コマンドの表示名
    ''' </summary>
    ''' <returns></returns>
    Public Overrides ReadOnly Property Text() As String
        Get
            Return "BELS申請物件読込"
        End Get
    End Property

    ''' <summary>
    ''' コマンドが有効かどうかを示す値を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>コマンドが有効な場合 true、それ以外の場合は false</returns>
    Public Overrides ReadOnly Property Enabled() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' コマンドが表示されているかどうかを示す値を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>コマンドが表示されている場合 true、それ以外の場合は false</returns>
    Public Overrides ReadOnly Property Visible() As Boolean
        Get
            ' Shown only in the Basic menu and only for 設計評価 or 長期優良; any other combination, or no
            ' main window, leaves it hidden.
            Dim blnRes As Boolean = False
            If (Not (IsNothing(Root.MainWindow))) Then
                If Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Basic Then
                    '入力モード
                    Select Case Root.MainWindow.OperationMode
                        Case ZALRETRA.MainWindow.OperationModeKeys.設計評価, ZALRETRA.MainWindow.OperationModeKeys.長期優良
                            blnRes = True
                    End Select
                End If
            End If
            Return blnRes
        End Get
    End Property

    ''' <summary>
    ''' コマンドの実行処理
    ''' </summary>
    Public Overrides Sub Click()
        ' Cancelling the confirmation returns before the file dialog opens.
        If System.Windows.Forms.MessageBox.Show("転用可能なデータを読み込んでよろしいですか？", "確認", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
            importFromxml()
        End If
    End Sub

    ''' <summary>
    ''' 設計住宅性能評価書からのデータ転用を行う関数。
    ''' </summary>
    Private Sub importFromxml()
        '対象の設計住宅性能評価書
        Dim targetXML As String = ""
        'ファイル選択ダイアログ
        Dim fileDialog As New OpenFileDialog()
        fileDialog.InitialDirectory = Root.AppConfig.CurrentFolderPath
        fileDialog.Filter = "xmlファイル (*.xml)|*.xml"

        If (fileDialog.ShowDialog() = DialogResult.OK) Then
            targetXML = fileDialog.FileName
        End If
        ' The dialog is disposed once FileName has been read, and targetXML stays empty if the
        ' user cancelled.
        fileDialog.Dispose()
        fileDialog = Nothing

        ' An empty path means no file was chosen, so nothing is loaded and the page is not
        ' refreshed.
        If Not (targetXML.Length = 0) Then
            '指定されたXMLファイルをロード
            Dim seinouhyouka_xml As XmlDocument
            seinouhyouka_xml = XmlTools.CreateXmlDocument()
            ' With no XmlResolver, Load does not fetch external resources such as DTDs that the
            ' file refers to.
            seinouhyouka_xml.XmlResolver = Nothing
            Try
                seinouhyouka_xml.Load(targetXML)
            Catch ex As Exception
                MessageBox.Show(Root.MainWindow, "データのロードに失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' An unreadable or malformed file ends the import here, before the active document
                ' is touched.
                Return
            End Try

            Dim xmlSeinouHyoukaRoot As XmlElement = seinouhyouka_xml.DocumentElement
            Dim refFunc As New DocumentObjects.ReferenceXmlDocument(Root)
            Dim doc As DocumentObjects.Document = Root.ActiveDocument
            If Not (refFunc.ReferDocument(doc, String.Empty, seinouhyouka_xml)) Then
                MessageBox.Show(Root.MainWindow, "データのロードに失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The refresh runs even when ReferDocument reported a failure.
            Root.ActiveWorkPage.RefreshPage()
        End If

    End Sub

    ''' <summary>
    ''' Returns the inner text of the first descendant with the given tag name under xmlElement, or
    ''' an empty string if there is none.
    ''' </summary>
    Private Function getXmlContentsByElement(ByVal xmlElement As XmlElement, ByVal tagName As String) As String
        Dim element As String = ""
        Dim objectList As XmlNodeList
        objectList = xmlElement.GetElementsByTagName(tagName)
        If objectList.Count > 0 Then
            element = objectList.Item(0).InnerText
        End If
        Return element
    End Function
End Class
End Namespace
