' Partial form class for a measurement work page that checks entries before the user may leave the
' page. The constructor that takes arguments passes them to the base class, applies control design
' settings and tab order, and then loads data. CanLeave runs ten category checks in a fixed order.
' When a check reports a missing rank, evaluation method or certification number, a Yes/No warning
' asks whether to leave anyway. The first answer the user gives decides the result.
Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

#Region " フィールド "

    ''' <summary>現在選択されている項目の位置を示すインデックス</summary>
    Private _indicatePosition As Integer = 0
    ''' <summary>再描画モードか否か</summary>
    Private _redrawMode As Boolean = False

    ''' <summary>各項目の「グループ」や「目」の入力フィールドを保持しておくハッシュテーブル(キーは項目名)</summary>
    Private _groupTable As New Hashtable
    ''' <summary>各項目の等級や評価方法、認定番号等の入力フィールドを保持しておくハッシュテーブル(キーは項目名)</summary>
    Private _detailTable As New Hashtable

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' オーバーロードされたコンストラクタ。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは省略できません。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' オーバーロードされたコンストラクタ。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)

        ' この呼び出しは省略できません。
        MyBase.New(root, workpageKeyValue)

        ' この呼び出しは省略できません。
        InitializeComponent()

        ' 各コントロールのデザイン初期設定を行う
        InitializeControlDesignSettings(Me)
        ' TabIndexを適切な順序に設定する。
        InitializeTabIndex(Me)

        ' データ読込
        Me.LoadData()

    End Sub

#End Region

#Region " 入力チェック 関連 "

    ''' <summary>
    ''' 入力チェックを行う
    ''' </summary>
    ''' <returns>移動可能な時はtrue</returns>
    ''' <remarks></remarks>
    Public Overrides Function CanLeave() As Boolean

        ' Starts as True, so the page can be left when no check reports an error that needs a
        ' dialog.
        Dim canLeaveResult As Boolean = True          ' 移動可能か否か
        Dim errorType As ErrorTypes = ErrorTypes.None
        Dim itemName As String = ""

        ' Each pass pairs one check's result with the Japanese category title shown in its dialog,
        ' so the order here is the order in which warnings appear.
        For count As Integer = 1 To 10
            Select Case count
                Case 1
                    errorType = ErrorCheck1()
                    itemName = "構造の安定に関すること"
                Case 2
                    errorType = ErrorCheck2()
                    itemName = "火災時の安定に関すること"
                Case 3
                    errorType = ErrorCheck3()
                    itemName = "劣化の軽減に関すること"
                Case 4
                    errorType = ErrorCheck4()
                    itemName = "維持管理・更新の配慮に関すること"
                Case 5
                    errorType = ErrorCheck5()
                    itemName = "温熱環境・エネルギー消費量に関すること"
                Case 6
                    errorType = ErrorCheck6()
                    itemName = "空気環境に関すること"
                Case 7
                    errorType = ErrorCheck7()
                    itemName = "光・視環境に関すること"
                Case 8
                    errorType = ErrorCheck8()
                    itemName = "音環境に関すること"
                Case 9
                    errorType = ErrorCheck9()
                    itemName = "高齢者等への配慮に関すること"
                Case 10
                    errorType = ErrorCheck10()
                    itemName = "防犯に関すること"
            End Select

            ' Wraps the title in parentheses and adds two carriage returns, so the warning text
            ' begins after a blank line, for example "(防犯に関すること)" followed by the message.
            itemName = "(" + itemName + ")" + ControlChars.Cr + ControlChars.Cr

            ' ErrorTypes.None and any value not listed below show no dialog and leave
            ' canLeaveResult unchanged, so the loop moves on to the next category.
            Select Case errorType
                Case ErrorTypes.RankNotEntered      ' 等級未入力の場合
                    If MessageBox.Show(itemName + "等級が選択されていない項目があります。" + ControlChars.CrLf + _
                                       "このまま移動しますか?", _
                                       Me.ProductName, _
                                       MessageBoxButtons.YesNo, _
                                       MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                        ' Yes accepts the gap and exits at once, so the remaining categories are
                        ' never checked and the result is True.
                        canLeaveResult = True
                        Exit For
                    Else
                        ' No keeps the user on the page, and the test after this Select ends the
                        ' loop.
                        canLeaveResult = False
                    End If
                Case ErrorTypes.MethodNotEntered    ' 評価方法未入力の場合
                    If MessageBox.Show(itemName + "評価方法が選択されていない項目があります。" + ControlChars.CrLf + _
                                       "このまま移動しますか?", _
                                       Me.ProductName, _
                                       MessageBoxButtons.YesNo, _
                                       MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                        canLeaveResult = True
                        Exit For
                    Else
                        canLeaveResult = False
                    End If
                Case ErrorTypes.NumberNotEntered    ' 認定番号等未入力の場合
                    If MessageBox.Show(itemName + "認定番号等が入力されていない項目があります。" + ControlChars.CrLf + _
                                       "このまま移動しますか?", _
                                       Me.ProductName, _
                                       MessageBoxButtons.YesNo, _
                                       MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                        canLeaveResult = True
                        Exit For
                    Else
                        canLeaveResult = False
                    End If
            End Select

            ' Only a No answer sets the flag to False, so the loop stops at the first refusal.
            If canLeaveResult = False Then
                Exit For
            End If
        Next

        ' For example, if check 3 returns MethodNotEntered and the user answers No, the result is
        ' False and checks 4 to 10 never run.
        Return canLeaveResult

    End Function

#End Region

End Class
End Namespace
