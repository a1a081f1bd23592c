' Holds the per-document project settings: subject and model names, selection, change and
' XML-created flags for the design, construction and long-term applications, receipt numbers,
' apply dates, and output folders. It moves the persisted subset to and from attributes of a
' single XML element. LoadXml and AppendXml together define that format: each attribute written by
' AppendXml is read by LoadXml under the same name, so a rename must be made in both. The default
' Item indexer reads indication values from the owning document and picks the design or
' construction set from the main window's operation mode. Option Compare Text makes string
' equality in this file a case-insensitive text comparison.
Option Compare Text

Imports ZALRETRA
Imports ZALRETRA.MainWindow.OperationModeKeys
Imports Belsara.Utilitys

Namespace DocumentObjects

''' <summary>
''' ドキュメントオブジェクトユーザーデータ
''' </summary>
''' <remarks></remarks>
<Serializable()> Public Class DocumentProperties
	' ドキュメントプロパティ
	Implements IDisposable	' Dispose定義

	Public Event BuildUseTypeChanged As EventHandler

	'------------------------------------------------------------------------------------------------------------
	' データメンバー
	' 二重解放防止
	Protected disposed As Boolean = False
	' 所有ドキュメント
	<NonSerialized()> _
	Protected document As Document = Nothing
	' 適用期日
	Protected _applyDate As String = Strings.Format(Now, DateFormatString)
	''' <summary>
	''' The _applyDate initializer above uses this constant. A Const is fixed at compile time, so
	''' declaring it afterwards still works. The stamped date is the time the object was created,
	''' formatted as four-digit year, month and day separated by slashes.
	''' </summary>
	Protected Const DateFormatString As String = "yyyy/MM/dd"
	' 表題
	Protected _classification As String = ""
	' 積算表題
	Protected _subjectNote As String = ""
	' メモ
	Protected _memo As String = ""
	' 延べ床面積
	Protected _totalFloorArea As String = ""
	' 受理年月日
	Protected _receiptDate As Date = Date.Today
	' 印刷条件(印刷余白：余白上 .Top)
	Protected _marginTop As Decimal = 15
	' 印刷条件(印刷余白：余白下 .Bottom)
	Protected _marginBottom As Decimal = 15
	' 印刷条件(印刷余白：余白左 .Left)
	Protected _marginLeft As Decimal = 15
	' 印刷条件(印刷余白：余白右 .Right)
	Protected _marginRight As Decimal = 15
	' 印刷条件(用紙サイズ：設計内容説明書)
	Protected _mapPaperSize As String = "A3"
	Protected _mapOrientation As String = "Landscape"
	' 印刷条件(用紙サイズ：計算書)
	Protected _evalPaperSize As String = "A3"
	' 提出部数コード
	Protected _submissionCode As String = ""
	' 保存回数
	Protected _saveCount As Integer = 0
	' チェック回数
	Protected _checkCount As Integer = 0
	' 		途中確認申請回数(再チェック回数)
	Protected _betweenCheckCount As Integer = 0
	' 申請変更回数
	Protected _modifyCount As Integer = 0
	'     「計算支援システムのバージョン」(データベース参照) 
	Protected _versionOfLastSaved As String = ""
	' 変更回数(施工計画書)
	Protected _modifyConstructionCount As Integer = 0
	' 提出部数コード更新可否
	Protected _updateSubmissionCode As Boolean = False
	'20141121 ADD START
	Protected _projectUniqueNumberText As String = ""
	''' <summary>
	''' This flag and _roomDecided start as False, and AppendXml does not write either of them to
	''' XML.
	''' </summary>
	Protected _evaluated As Boolean = False
	Protected _roomDecided As Boolean = False

	' エクセルの出力フォルダ
	Protected _excelExportFolder As String = ""

    '20141121 ADD END

    '施工計画書の追加（201910）
    Protected _constructionApplicationReportImported As Boolean = False

    ' 2016/08/24 高度版のみ
    ' 省エネ基準適合判定
    Protected _thermalStandardMode As ThermalStandardModeKeys = ThermalStandardModeKeys.None

    ' 2019/08/26
    ' プロジェクトタイプ
    Protected _projectFileMode As ProjectFileModeKeys = ProjectFileModeKeys.None

    ' 2020/05/15
    ' 住戸オーダー方式
    Protected _roomOrderType As RoomOrderTypeKeys = RoomOrderTypeKeys.住戸番号

    '------------------------------------------------------------------------------------------------------------
    ' コンストラクタ
    Public Sub New(ByVal document As Document)
        ' プロパティ初期化
        Me.Initialize()

        ' Initialize runs before the document is attached. Initialize and any override of it
        ' therefore see the document as Nothing and must not use it.
        Me.document = document
    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' デストラクタ
    Protected Overrides Sub Finalize()
        ' The finalizer passes False. In this class the flag and the reference clearing behave the
        ' same for either argument.
        Dispose(False)

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' Dispose定義
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' After an explicit Dispose the finalizer is suppressed. The disposed flag would make a
        ' later Dispose(False) a no-op anyway.
        GC.SuppressFinalize(Me)

    End Sub

    ''' <summary>
    ''' Overrides should call this base method so that the disposed flag is set. The flag, not the
    ''' disposing argument, decides whether any work is done.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If (disposed = False) Then
            '------------------------------------
            ' プロパティ参照の解除
            ' ドキュメント関連
            document = Nothing

            '------------------------------------
            ' 二重解放防止フラグ設定
            disposed = True
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' プロパティ初期化
    Public Overridable Sub Initialize()

        ' 表題
        Me._SubjectName = ""
        ' 積算表題
        Me._subjectNote = ""
        ' 受理年月日
        Me._receiptDate = Date.Today
        ' 設計受領番号
        Me._designReceiptNumber = ""
        ' 長期優良住宅受領番号
        Me._longTermReceiptNumber = ""
        ' チェック回数
        Me._checkCount = 0

    End Sub

    '---| 操作状態プロパティ |---------------------------------------------------------

    ''' <summary>
    ''' 保存状態
    ''' </summary>
    Public Overridable Property Saved() As Boolean

    '---| モデル図基本情報プロパティ |-------------------------------------------------

    ''' <summary>
    ''' 表題
    ''' </summary>
    ''' <value></value>
    Public Property SubjectName As String

    ''' <summary>
    ''' 仕上詳細表分類名称
    ''' </summary>
    ''' <value></value>
    Public Property ModelType As String

    ''' <summary>
    ''' 設計　申請対象
    ''' </summary>
    ''' <value></value>
    Public Property IsDesignSelected As Boolean

    ''' <summary>
    ''' 設計　変更申請対象
    ''' </summary>
    ''' <value></value>
    Public Property IsModifiedDesign As Boolean

    ''' <summary>
    ''' The XML-created flags are persisted as attributes named after the properties themselves.
    ''' </summary>
    Public Property IsDesignCreatedXML As Boolean

    ''' <summary>
    ''' 建設　申請対象
    ''' </summary>
    ''' <value></value>
    Public Property IsConstructionSelected As Boolean

    ''' <summary>
    ''' 建設　変更申請対象
    ''' </summary>
    ''' <value></value>
    Public Property IsModifiedConstruction As Boolean

    Public Property IsConstructionCreatedXML As Boolean

    ''' <summary>
    ''' 長期優良　申請対象
    ''' </summary>
    ''' <value></value>
    Public Property IsLongTermSelected As Boolean

    ''' <summary>
    ''' The default is True. LoadXml also forces it to True instead of reading its attribute, so the
    ''' stored value never changes it.
    ''' </summary>
    Public Property IsOnAndAfterH28_0401 As Boolean = True

    ''' <summary>
    ''' 長期優良　変更申請対象
    ''' </summary>
    ''' <value></value>
    Public Property IsModifiedLontTerm As Boolean

    Public Property IsLongTermCreatedXML As Boolean

    ''' <summary>
    ''' The output folder properties are not part of the XML written by AppendXml.
    ''' </summary>
    Public Property XMLFileOutputFolder As String = ""

    Public Property PDFFileOutputFolder As String = ""

    '---| 指標情報プロパティ |---------------------------------------------------------

    ''' <summary>
    ''' 指標選択状態
    ''' </summary>
    ''' <param name="dataKey">指標キー</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <lastupdate>2008/10/22</lastupdate>
    Default Public ReadOnly Property Item(dataKey As DocumentIndicationKeys) As Boolean
        Get
            ' If the operation mode matches neither case, value stays Nothing. Nothing compared
            ' with "1" behaves like "" compared with "1" and gives False, so every other mode
            ' reads as not selected.
            Dim value As String = Nothing
            ' Reaches the main window through document.Root, so the indexer needs an attached
            ' document and throws after Dispose.
            Select Case document.Root.MainWindow.OperationMode
                Case 設計評価
                    value = document.IndicationDesign.GetValue(dataKey)
                Case 建設評価
                    value = document.IndicationConstruction.GetValue(dataKey)
            End Select
            ' Only a stored value of exactly "1" gives True. Values such as "0", "" or "2" all
            ' give False.
            Return value = "1"
        End Get
    End Property

    '---| 申請詳細プロパティ |---------------------------------------------------------
    ''' <summary>
    ''' 工法区分
    ''' </summary>
    ''' <value></value>
    Public Property ConstructionMethod As ConstructionMethodKeys = ConstructionMethodKeys.None

    Public Property LongTermAuthorizationReportStyle As LongTermAuthorizationReportStyleKeys = LongTermAuthorizationReportStyleKeys.第1項
    ''' <summary>
    ''' This property and the other report-style values are persisted by AppendXml as their integer
    ''' value.
    ''' </summary>
    Public Property ApplicationDtStyle As ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.新基準6
    Public Property IsAndLongTerm As Boolean
    Public Property IsAndLongTermBk As Boolean

    Protected _designReceiptNumber As String = ""
    ''' <summary>
    ''' A plain pass-through. Nothing is accepted here, but IsRegisteredDegignReceiptNumber calls
    ''' Trim on this value and would then throw.
    ''' </summary>
    Public Property DesignReceiptNumber As String
        Get
            Return _designReceiptNumber
        End Get
        Set
            _designReceiptNumber = Value
        End Set
    End Property
    Public ReadOnly Property IsRegisteredDegignReceiptNumber As Boolean
        Get
            Dim result As Boolean = False
            ' Surrounding spaces do not count toward the length: " 12 " is checked as "12".
            Dim text As String = DesignReceiptNumber.Trim
            ' Both tests must pass: the trimmed length must equal the constant and IsNumeric must
            ' succeed. IsNumeric also accepts a sign or a decimal point, so "-1" of the right
            ' length counts as registered.
            If text.Length = ZALRETRA.ZALRETRAConstants.DesignReceiptNumberLength Then
                If IsNumeric(text) Then
                    result = True
                End If
            End If
            Return result
        End Get
    End Property

    Protected _longTermReceiptNumber As String = ""
    Public Property LongTermReceiptNumber As String
        Get
            Return _longTermReceiptNumber
        End Get
        Set
            _longTermReceiptNumber = Value
        End Set
    End Property
    Public ReadOnly Property IsRegisteredLongTermReceiptNumber As Boolean
        Get
            Dim result As Boolean = False
            ' The long-term number follows the same rule as the design number: it is trimmed, must
            ' have the exact length constant, and must pass IsNumeric.
            Dim text As String = LongTermReceiptNumber.Trim
            If text.Length = ZALRETRA.ZALRETRAConstants.LongTermReceiptNumberLength Then
                If IsNumeric(text) Then
                    result = True
                End If
            End If
            Return result
        End Get
    End Property
    ''' <summary>
    ''' The apply dates are kept as strings exactly as read or assigned, with no format check.
    ''' </summary>
    Public Property ApplyDateDesign As String
    Public Property ApplyDateConstruction As String
    Public Property ApplyDateLongTerm As String


    ''' <summary>
    ''' プロジェクトファイルの種類
    ''' </summary>
    ''' <returns></returns>
    ''' <value></value>
    ''' <remarks></remarks>
    ''' <lastupdate>20110406</lastupdate>
    Public Property ProjectFileMode() As ProjectFileModeKeys
        Get
            Return _projectFileMode
        End Get
        Set(ByVal value As ProjectFileModeKeys)
            _projectFileMode = value
        End Set
    End Property
    ''' <summary>
    ''' A pass-through to _versionOfLastSaved. AppendXml does not write it.
    ''' </summary>
    Public Property VersionOfLastSaved As String
        Get
            Return _versionOfLastSaved
        End Get
        Set
            _versionOfLastSaved = Value
        End Set
    End Property

    ''' <summary>
    ''' エクセルの出力先フォルダ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>2015/03/31</remarks>
    Public Property ExcelExportFolder As String
        Get
            Return _excelExportFolder
        End Get
        Set
            _excelExportFolder = Value
        End Set
    End Property

    ''' <summary>
    ''' The backing field for IsWarekiDate, which is persisted under the "IsWarekiDate" attribute.
    ''' </summary>
    Private _IsWarekiDate As Boolean

    Public Property IsWarekiDate As Boolean
        Get
            Return _IsWarekiDate
        End Get
        Set
            _IsWarekiDate = Value
        End Set
    End Property

#Region "xml 読込・出力 "

    ''' <summary>
    ''' DOMツリーを検索し対応する変数に順次値を代入する。
    ''' </summary>
    ''' <param name="parent">Xmlデータ</param>
    ''' <remarks>User</remarks>
    ''' <history>
    ''' </history>
    ''' <lastupdate>2008/11/08</lastupdate>
    Overridable Sub LoadXml(ByVal parent As System.Xml.XmlElement)
        ' 表題
        Me._SubjectName = XmlTools.GetAttributeValueString(parent, "SubjectName")
        ' 仕上詳細表分類名称
        Me._ModelType = XmlTools.GetAttributeValueString(parent, "ModelType")

        ' 設計　申請対象
        IsDesignSelected = XmlTools.GetAttributeValueBoolean(parent, "IsDesignSelected")
        ' 設計　変更申請対象
        IsModifiedDesign = XmlTools.GetAttributeValueBoolean(parent, "IsModifiedDesign")
        ' 設計　XML生成
        IsDesignCreatedXML = XmlTools.GetAttributeValueBoolean(parent, "IsDesignCreatedXML")

        ' 建設　申請対象
        IsConstructionSelected = XmlTools.GetAttributeValueBoolean(parent, "IsConstructionSelected")
        ' 建設　変更申請対象
        IsModifiedConstruction = XmlTools.GetAttributeValueBoolean(parent, "IsModifiedConstruction")
        ' 建設　XML生成
        IsConstructionCreatedXML = XmlTools.GetAttributeValueBoolean(parent, "IsConstructionCreatedXML")

        ' 長期優良　申請対象
        IsLongTermSelected = XmlTools.GetAttributeValueBoolean(parent, "IsLongTermSelected")
        ' The attribute written by AppendXml is ignored on load, and the value is forced to True.
        IsOnAndAfterH28_0401 = True
        ' 長期優良　変更申請対象
        IsModifiedLontTerm = XmlTools.GetAttributeValueBoolean(parent, "IsModifiedLontTerm")
        ' 長期優良　XML生成
        IsLongTermCreatedXML = XmlTools.GetAttributeValueBoolean(parent, "IsLongTermCreatedXML")

        ' 工法区分
        ConstructionMethod = XmlTools.GetAttributeValueInteger(parent, "ConstructionMethod")
        ' 20150610 申請対象によらず値を取得するように変更
        ' 設計受領番号
        DesignReceiptNumber = XmlTools.GetAttributeValue(parent, "ReceiptNubmer", "")
        ' 長期優良住宅受領番号
        LongTermReceiptNumber = XmlTools.GetAttributeValue(parent, "LongTermReceiptNubmer", "")

        ' The attribute holds the enum's integer value, written by AppendXml. VB enum conversions
        ' do not validate, so an integer with no matching member is kept as it is.
        LongTermAuthorizationReportStyle = XmlTools.GetAttributeValueInteger(parent, "LongTermAuthorizationReportStyle")
        ApplicationDtStyle = XmlTools.GetAttributeValueInteger(parent, "ApplicationDtStyle")
        ' AppendXml writes CInt(True), which is "-1". Testing for nonzero reads -1 back as True,
        ' and also reads 1 as True.
        IsAndLongTerm = XmlTools.GetAttributeValueInteger(parent, "IsAndLongTerm") <> 0
        IsAndLongTermBk = XmlTools.GetAttributeValueInteger(parent, "IsAndLongTermBk") <> 0

        ' Each apply date passes "" as the fallback argument, so the stored string is read back
        ' exactly as it was written.
        ApplyDateDesign = XmlTools.GetAttributeValue(parent, "ApplyDateDesign", "")
        ApplyDateConstruction = XmlTools.GetAttributeValue(parent, "ApplyDateConstruction", "")
        ApplyDateLongTerm = XmlTools.GetAttributeValue(parent, "ApplyDateLongTerm", "")

        ' Read with the same Boolean helper as the other flags, so the value that AppendXml writes
        ' comes back unchanged.
        IsWarekiDate = XmlTools.GetAttributeValueBoolean(parent, "IsWarekiDate")

    End Sub

    ''' <summary>
    ''' Xmlデータの作成
    ''' </summary>
    ''' <param name="parent"></param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' <lastupdate>2008/11/09</lastupdate>
    Overridable Sub AppendXml(ByVal parent As System.Xml.XmlElement)
        ' 表題
        XmlTools.AppendAttribute(parent, "SubjectName", _SubjectName)
        ' 仕上詳細表分類名称
        XmlTools.AppendAttribute(parent, "ModelType", _ModelType)

        ' 設計　申請対象
        XmlTools.AppendAttribute(parent, "IsDesignSelected", IsDesignSelected)
        ' 設計　変更申請対象
        XmlTools.AppendAttribute(parent, "IsModifiedDesign", IsModifiedDesign)
        ' 設計　XML生成
        XmlTools.AppendAttribute(parent, "IsDesignCreatedXML", IsDesignCreatedXML)

        ' 建設　申請対象
        XmlTools.AppendAttribute(parent, "IsConstructionSelected", IsConstructionSelected)
        ' 建設　変更申請対象
        XmlTools.AppendAttribute(parent, "IsModifiedConstruction", IsModifiedConstruction)
        ' 建設　XML生成
        XmlTools.AppendAttribute(parent, "IsConstructionCreatedXML", IsConstructionCreatedXML)

        ' 長期優良　申請対象
        XmlTools.AppendAttribute(parent, "IsLongTermSelected", IsLongTermSelected)
        ' This attribute is written, but LoadXml overwrites the property with True instead of
        ' reading the attribute.
        XmlTools.AppendAttribute(parent, "IsOnAndAfterH28_0401", IsOnAndAfterH28_0401)
        ' 長期優良　変更申請対象
        XmlTools.AppendAttribute(parent, "IsModifiedLontTerm", IsModifiedLontTerm)
        ' 長期優良　XML生成
        XmlTools.AppendAttribute(parent, "IsLongTermCreatedXML", IsLongTermCreatedXML)

        ' 工法区分
        XmlTools.AppendAttribute(parent, "ConstructionMethod", CInt(ConstructionMethod))
        ' 20150610 申請対象によらず値を取得するように変更
        ' 設計受領番号
        XmlTools.AppendAttribute(parent, "ReceiptNubmer", DesignReceiptNumber)
        ' 長期優良住宅受領番号
        XmlTools.AppendAttribute(parent, "LongTermReceiptNubmer", LongTermReceiptNumber)

        ' CInt followed by ToString stores the numeric enum value, which LoadXml reads back with
        ' GetAttributeValueInteger.
        XmlTools.AppendAttribute(parent, "LongTermAuthorizationReportStyle", CInt(LongTermAuthorizationReportStyle).ToString)
        XmlTools.AppendAttribute(parent, "ApplicationDtStyle", CInt(Me.ApplicationDtStyle).ToString)
        ' In VB, CInt(True) is -1, so True is written as "-1" and False as "0". This matches the
        ' nonzero test in LoadXml.
        XmlTools.AppendAttribute(parent, "IsAndLongTerm", CInt(IsAndLongTerm).ToString)
        XmlTools.AppendAttribute(parent, "IsAndLongTermBk", CInt(IsAndLongTermBk).ToString)

        ' The apply dates are written verbatim, with no reformatting.
        XmlTools.AppendAttribute(parent, "ApplyDateDesign", ApplyDateDesign)
        XmlTools.AppendAttribute(parent, "ApplyDateConstruction", ApplyDateConstruction)
        XmlTools.AppendAttribute(parent, "ApplyDateLongTerm", ApplyDateLongTerm)
        XmlTools.AppendAttribute(parent, "IsWarekiDate", IsWarekiDate)


    End Sub

#End Region

End Class

''' <summary>
''' イベントに渡すデータ
''' </summary>
<Serializable()> Public Class DocumentEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Unlike the field in DocumentProperties, this one is not marked NonSerialized, so the
    ''' document reference is included if the args are serialized.
    ''' </summary>
    Protected _document As Document = Nothing
    Public Sub New(ByVal document As Document)
        MyBase.New()

        Me._document = document

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' ドキュメントオブジェクトプロパティ
    Public ReadOnly Property Document() As Document
        Get
            ' There is no setter, so the document cannot be changed after construction.
            Return Me._document
        End Get
    End Property

End Class

End Namespace
