' Holds four identifier strings for a document, each starting as an empty string, and moves them
' to and from XML child elements named after the properties. Option Compare Text makes the
' element-name matching in LoadXml case-insensitive, so an element written as USER_ID still fills
' user_id. The owning document reference is marked NonSerialized so serialization leaves it out,
' and Dispose drops it.
Option Compare Text

Namespace DocumentObjects
    <Serializable()> Public Class DocumentBasicInfo
        Implements IDisposable

#Region " private フィールド "
        Protected disposed As Boolean = False

        <NonSerialized()>
        Protected document As Document = Nothing
#End Region

#Region " コンストラクタ/デストラクタ "
        ''' <summary>
        ''' Initialize runs before the document is assigned, so an override of it sees document as
        ''' Nothing.
        ''' </summary>
        Public Sub New(document As Document)
            ' 初期化
            Me.Initialize()

            ' プロパティセット
            Me.document = document
        End Sub

        Protected Overrides Sub Finalize()
            Dispose(False)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Only the document reference is released; the disposed flag makes a second call do
        ''' nothing.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If disposed = False Then
                ' プロパティ解放
                Me.document = Nothing

                ' disposedセット
                disposed = True
            End If
        End Sub
#End Region

#Region " プロパティ "

        Public Overridable Sub Initialize()
        End Sub

        ''' <summary>
        ''' 申請依頼番号
        ''' </summary>
        ''' <remarks></remarks>
        Public Property application_id() As String = ""

        ''' <summary>
        ''' 枝番
        ''' </summary>
        ''' <remarks></remarks>
        Public Property branch_id() As String = ""

        ''' <summary>
        ''' 証明依頼番号
        ''' </summary>
        ''' <remarks></remarks>
        Public Property application_file_id() As String = ""

        ''' <summary>
        ''' ユーザidd
        ''' </summary>
        ''' <remarks></remarks>
        Public Property user_id() As String = ""

#End Region

#Region " ルーチン "

        ''' <summary>
        ''' xmlデータの読み込み
        ''' </summary>
        ''' <param name="parent">xmlのデータ</param>
        ''' <remarks></remarks>
        Public Overridable Sub LoadXml(parent As System.Xml.XmlElement)
            ' Each child is cast to XmlElement, so a text or comment child directly under parent
            ' raises InvalidCastException; unknown element names are skipped, and a missing
            ' element leaves that property at its previous value.
            For Each node As System.Xml.XmlElement In parent.ChildNodes
                Select Case node.Name
                    Case "application_id"
                        application_id = node.InnerText
                    Case "branch_id"
                        branch_id = node.InnerText
                    Case "application_file_id"
                        application_file_id = node.InnerText
                    Case "user_id"
                        user_id = node.InnerText
                End Select
            Next
        End Sub

        ''' <summary>
        ''' XMLに書き込む
        ''' </summary>
        ''' <param name="parent">XmlElement</param>
        ''' <remarks></remarks>
        Public Overridable Sub AppendXml(parent As System.Xml.XmlElement)
            ' Elements are written in this fixed order, but LoadXml matches by name, so the order
            ' does not matter when reading them back.
            Belsara.Utilitys.XmlTools.AppendElement(parent, "application_id", application_id, True)
            Belsara.Utilitys.XmlTools.AppendElement(parent, "branch_id", branch_id, True)
            Belsara.Utilitys.XmlTools.AppendElement(parent, "application_file_id", application_file_id, True)
            Belsara.Utilitys.XmlTools.AppendElement(parent, "user_id", user_id, True)
        End Sub

#End Region

    End Class
End Namespace
