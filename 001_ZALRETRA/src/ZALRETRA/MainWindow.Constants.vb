' Holds the main window's shared constants and small helper types. It has string keys for the menu
' tool strip items, a lookup from WorkPageKeys to those keys, a zoom option type, and the
' window-state, menu-mode and operation-mode enums with delegates for mode-change events. GetItem
' is the link between a work page and its menu item: callers pass a WorkPageKeys value and get
' back the key string of the matching tool strip item.
Imports System.IO.Directory
Imports System.Xml.Serialization
Imports WForms = System.Windows.Forms
Imports ZALRETRA.Settings
Imports ZALRETRA.Utility
Imports ZALRETRA.Utility.Debug
Imports ZALRETRA.Utility.Settings
Imports ZALRETRA.Utility.Users
Imports ZALRETRA.Base.ExtensionMethods
Imports ZALRETRA.Base.Constants
Imports ZALRETRA.Base.Enumerations
Imports ZALRETRA.Base.Structure

Namespace ZALRETRA
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "定数"
    ''' <summary>
    ''' Works only as a holder of Shared ReadOnly key strings. It is NotInheritable and has a
    ''' private constructor, so it can be neither subclassed nor created; members are read as
    ''' MenuToolStripKeys.Name.
    ''' </summary>
    Protected NotInheritable Class MenuToolStripKeys
        ''' <summary>モード画像のキー</summary>
        Public Shared ReadOnly ModeImage As String = "_modeImageToolStripLabel"
        ''' <summary>ホーム</summary>
        Public Shared ReadOnly DesignHomeTitle As String = "_designHomeTitleLabel"
        ''' <summary>
        ''' GetItem returns this key for WorkPageKeys.Home.
        ''' </summary>
        Public Shared ReadOnly DesignHome As String = "_designHomeButton"
        ''' <summary>基本入力</summary>
        Public Shared ReadOnly DesignBasicTitle As String = "_designBasicTitleLabel"
        ''' <summary>
        ''' GetItem returns the keys from here through DesignBasicEvaluation for the four
        ''' basic-input work pages, in the same order as they are declared.
        ''' </summary>
        Public Shared ReadOnly DesignBasicSummary As String = "_designBasicSummaryButton"
        Public Shared ReadOnly DesignBasicBuilding As String = "_designBasicBuildingButton"
        Public Shared ReadOnly DesignBasicSelection As String = "_designBasicSelectionButton"
        Public Shared ReadOnly DesignBasicEvaluation As String = "_designBasicEvaluationButton"
        Public Shared ReadOnly DesignBasicLoadConfirm As String = "_designBasicLoadConfirmButton"
        ''' <summary>詳細入力</summary>
        Public Shared ReadOnly DesignDetailTitle As String = "_designDetailTitleLabel"
        ''' <summary>申請書(認定申請)</summary>
        Public Shared ReadOnly DesignDetailApplication As String = "_designDetailApplicationButton"
        ''' <summary>委任状(認定申請)</summary>
        Public Shared ReadOnly DesignDetailAttorney As String = "_designDetailAttorneyButton"
        ''' <summary>評価方法(認定申請)</summary>
        Public Shared ReadOnly DesignDetailEvaluation As String = "_designDetailEvaluationButton"
        ''' <summary>設計内容説明書(認定申請)</summary>
        Public Shared ReadOnly DesignDetailDesignContents As String = "_designDetailDesignContentsButton"
        ''' <summary>
        ''' GetItem returns this key for WorkPageKeys.設計_設計内容説明書_混構造.
        ''' </summary>
        Public Shared ReadOnly DesignDetailDesignSubContents As String = "_designDetailDesignSubContentsButton"
        ''' <summary>申請ファイル作成</summary>
        Public Shared ReadOnly DesignDetailOutputXML As String = "_designDetailOutputXMLButton"

        ''' <summary>建設</summary>
        ''' <summary>申請書(認定申請)</summary>
        Public Shared ReadOnly ConstructionDetailApplication As String = "_constructionDetailApplciation"
        ''' <summary>委任状(認定申請)</summary>
        Public Shared ReadOnly ConstructionDetailAttorney As String = "_constructionDetailAttorney"
        ''' <summary>評価方法(認定申請)</summary>
        Public Shared ReadOnly ConstructionDetailEvaluation As String = "_constructionDetailEvaluation"
        ''' <summary>エクセル出力</summary>
        Public Shared ReadOnly ConstructionDetailOutputExcel As String = "_constructionDetailOutputExcel"

        ''' <summary>申請書(認定申請)</summary>
        Public Shared ReadOnly LongTermDetailExamineRequest As String = "_longTermDetailExamineRequestButton"
        ''' <summary>
        ''' GetItem returns this key for 長期_技術的審査委任状 and the next one for 長期_認定申請書.
        ''' </summary>
        Public Shared ReadOnly LongTermDetailExamineRequestAttorney As String = "_longTermDetailExamineRequestAttorneyButton"
        Public Shared ReadOnly LongTermDetailApplication As String = "_longTermDetailApplicationButton"
        ''' <summary>委任状(認定申請)</summary>
        Public Shared ReadOnly LongTermDetailApplcationAttorney As String = "_longTermDetailApplicationAttorneyButton"
        ''' <summary>評価方法(認定申請)</summary>
        Public Shared ReadOnly LongTermDetailEvaluation As String = "_longTermDetailEvaluationButton"
        ''' <summary>設計内容説明書(認定申請)</summary>
        Public Shared ReadOnly LongTermDetailDesignContents As String = "_longTermDetailDesignContents"
        ''' <summary>
        ''' 技術的審査用認定申請書 提供対応
        ''' </summary>
        Public Shared ReadOnly LongTermDetailDesignContentsE As String = "_longTermDetailDesignContentsE"
        ''' <summary>
        ''' GetItem returns the G-suffixed keys for the 行政用 work pages. It returns the E-suffixed
        ''' keys below for the other 用-suffixed long-term pages, including the mixed-structure one.
        ''' </summary>
        Public Shared ReadOnly LongTermDetailDesignContentsG As String = "_longTermDetailDesignContentsG"
        Public Shared ReadOnly LongTermDetailApplicationG As String = "_longTermDetailApplicationButtonG"
        Public Shared ReadOnly LongTermDetailApplcationAttorneyG As String = "_longTermDetailApplicationAttorneyButtonG"
        Public Shared ReadOnly LongTermDetailEvaluationE As String = "_longTermDetailEvaluationButtonE"
        Public Shared ReadOnly LongTermDetailDesignSubContentsE As String = "_longTermDetailDesignSubContentsE"
        ''' <summary>設計内容説明書(混構造)</summary>
        Public Shared ReadOnly LongTermDetailDesignSubContents As String = "_longTermDetailDesignSubContents"
        ''' <summary>申請ファイル作成</summary>
        Public Shared ReadOnly LongTermDetailDesignOutputExcel As String = "_longTermDetailDesignOutputExcel"

        ''' <summary>
        ''' The field names lack "Detail", but the string values contain it. Lookups go by the
        ''' value, so changing a value without also changing the matching tool strip item name
        ''' breaks the match.
        ''' </summary>
        Public Shared ReadOnly LongTermConfirmedApplication As String = "_longTermDetailConfirmedApplicationButton"
        Public Shared ReadOnly LongTermConfirmedApplicationAttorney As String = "_longTermDetailConAppliAttorneyButton"

        ''' <summary>完成図書</summary>
        Public Shared ReadOnly ResultTitle As String = "_resultTitleLabel"
        ''' <summary>PDF出力</summary>
        Public Shared ReadOnly ResultOutputPDF As String = "_resultOutputPDFButton"
        ''' <summary>申請ファイル作成</summary>
        Public Shared ReadOnly ResultOutputXML As String = "_resultOutputXMLButton"

        ''' <summary>変更計画</summary>
        Public Shared ReadOnly ModifyTitle As String = "_modifyTitleLabel"
        ''' <summary>
        ''' Three work pages share this one key: 変更設計の開始, 変更建設の開始 and 変更長期の開始. The key alone
        ''' therefore cannot tell them apart.
        ''' </summary>
        Public Shared ReadOnly ModifyStart As String = "_modifyStart"



        ''' <summary>
        ''' The private constructor blocks creating instances, so only the Shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' WorkPageKeysから対応するアイテムキーを取り出す
        ''' </summary>
        ''' <param name="workPageKey"></param>
        ''' <returns>アイテムキー　※Itemsに存在するとは限らない</returns>
        ''' <remarks></remarks>
        Public Shared Function GetItem(ByVal workPageKey As WorkPageKeys) As String
            ' Starts as an empty string. Any WorkPageKeys value with no Case below is returned as
            ' "", so callers must treat "" as meaning there is no menu item.
            Dim retKey As String = ""
            ' Each Case sets retKey once and there is no Case Else. The only way to get a
            ' non-empty result is a direct match on one of the listed keys.
            Select Case workPageKey
                Case WorkPageKeys.Home
                    retKey = DesignHome
                Case WorkPageKeys.申請者等の概要
                    retKey = DesignBasicSummary
                Case WorkPageKeys.申請物件概要
                    retKey = DesignBasicBuilding
                Case WorkPageKeys.申請内容の選択等
                    retKey = DesignBasicSelection
                Case WorkPageKeys.等級評価方法
                    retKey = DesignBasicEvaluation
                Case WorkPageKeys.設計_申請書
                    retKey = DesignDetailApplication
                Case WorkPageKeys.設計_委任状
                    retKey = DesignDetailAttorney
                Case WorkPageKeys.設計_評価方法
                    retKey = DesignDetailEvaluation
                Case WorkPageKeys.設計_設計内容説明書
                    retKey = DesignDetailDesignContents
                Case WorkPageKeys.設計_設計内容説明書_混構造
                    retKey = DesignDetailDesignSubContents
                Case WorkPageKeys.建設_申請書
                    retKey = ConstructionDetailApplication
                Case WorkPageKeys.建設_委任状
                    retKey = ConstructionDetailAttorney
                Case WorkPageKeys.建設_エクセル出力
                    retKey = ConstructionDetailOutputExcel
                Case WorkPageKeys.長期_技術的審査依頼書
                    retKey = LongTermDetailExamineRequest
                Case WorkPageKeys.長期_技術的審査委任状
                    retKey = LongTermDetailExamineRequestAttorney
                Case WorkPageKeys.長期_認定申請書
                    retKey = LongTermDetailApplication
                Case WorkPageKeys.長期_認定申請委任状
                    retKey = LongTermDetailApplcationAttorney
                Case WorkPageKeys.長期_活用状況
                    retKey = LongTermDetailEvaluation
                Case WorkPageKeys.長期_設計内容説明書
                    retKey = LongTermDetailDesignContents
                Case WorkPageKeys.長期_設計内容説明書_ERI用
                    retKey = LongTermDetailDesignContentsE
                Case WorkPageKeys.長期_設計内容説明書_行政用
                    retKey = LongTermDetailDesignContentsG
                Case WorkPageKeys.長期_認定申請書_行政用
                    retKey = LongTermDetailApplicationG
                Case WorkPageKeys.長期_認定申請委任状_行政用
                    retKey = LongTermDetailApplcationAttorneyG
                Case WorkPageKeys.長期_活用状況_ERI用
                    retKey = LongTermDetailEvaluationE
                Case WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                    retKey = LongTermDetailDesignSubContentsE
                Case WorkPageKeys.長期_設計内容説明書_混構造
                    retKey = LongTermDetailDesignSubContents
                Case WorkPageKeys.長期_確認申請書
                    retKey = LongTermConfirmedApplication
                Case WorkPageKeys.長期_確認申請委任状
                    retKey = LongTermConfirmedApplicationAttorney
                Case WorkPageKeys.PDF出力
                    retKey = ResultOutputPDF
                Case WorkPageKeys.申請ファイル作成
                    retKey = ResultOutputXML
                ' These three Cases all resolve to ModifyStart.
                Case WorkPageKeys.変更設計の開始
                    retKey = ModifyStart
                Case WorkPageKeys.変更建設の開始
                    retKey = ModifyStart
                Case WorkPageKeys.変更長期の開始
                    retKey = ModifyStart
            End Select
            Return retKey
        End Function
    End Class
#End Region

    ''' <summary>
    ''' Pairs a display string with a zoom percentage. ToString returns Text, so a list control that
    ''' shows items through ToString displays Text.
    ''' </summary>
    Protected Class ZoomItem
        Public Text As String = ""
        Public Value As Double = 0

        ''' <summary>
        ''' Sets only Text, so Value keeps its default of 0 and ScaleValue returns 0 for items built
        ''' this way.
        ''' </summary>
        Public Sub New(ByVal displayText As String)
            Text = displayText
        End Sub

        ''' <summary>
        ''' Builds the label from the number and appends a percent sign, then stores the number. For
        ''' example, 150 gives Text "150%" and Value 150.
        ''' </summary>
        Public Sub New(ByVal zoomValue As Double)
            Me.New(zoomValue.ToString() & "%")
            Value = zoomValue
        End Sub

        ''' <summary>
        ''' Returns Text, so the displayed label is set by whichever constructor made the item.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Text
        End Function

        ''' <summary>
        ''' Turns the percentage into a scale factor rounded to one decimal. It formats Value / 100
        ''' with "0.0" and parses that string back with CDbl. For example, Value 133 gives 1.33,
        ''' then "1.3", then 1.3. Both the formatting and the parse use the current culture, so the
        ''' decimal separator matches.
        ''' </summary>
        Public ReadOnly Property ScaleValue() As Double
            Get
                Return CDbl((Value / 100).ToString("0.0"))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' None is -1 so that it stays apart from the real states, which are numbered from 1.
    ''' </summary>
    Public Enum MainWindowStateKeys As Integer
        None = -1
        ルート = 1
        ワークページコンテナ = 2
    End Enum

    ''' <summary>
    ''' None is -1 and the five modes run 1 to 5.
    ''' </summary>
    Public Enum MenuModeKeys As Integer
        None = -1
        Home = 1
        Basic = 2
        Detail = 3
        Result = 4
        Modify = 5
    End Enum

    ''' <summary>
    ''' cancel is passed ByRef, so a handler can set it to True and the caller can then read that
    ''' value back to decide whether to go ahead with the change.
    ''' </summary>
    Public Delegate Sub OperationModeBeforeChangeEventHandler(ByRef cancel As Boolean)
    Public Delegate Sub OperationModeChangedEventHandler()

    ''' <summary>
    ''' Three values are zero or below: None is -1, 物件未選択 is -2 and 申請対象未選択 is 0. The three
    ''' evaluation kinds are 1 to 3. Code that compares these values as numbers must allow for 物件未選択
    ''' being lower than None.
    ''' </summary>
    Public Enum OperationModeKeys As Integer
        None = -1
        物件未選択 = -2
        申請対象未選択 = 0
        設計評価 = 1
        建設評価 = 2
        長期優良 = 3
    End Enum
End Class
End Namespace
