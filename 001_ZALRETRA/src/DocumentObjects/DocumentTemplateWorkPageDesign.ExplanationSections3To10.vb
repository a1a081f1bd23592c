' Copies grades and tick-box states from the measurement sheet and the overview into the
' design-explanation template, with one private routine for each section from 2-6 fire resistance
' through 10. Most routines read a grade with GetIntValue, turn it into display text with
' GetRankName or into ticks, and store the result with SetValue under a DocumentDesignKeys key.
' Ticked boxes hold "True"; cleared boxes hold empty text or "False". Which keys are written
' depends on the construction type (main or sub, chosen by isMain) and on whether the building is
' detached or mixed-use. Grade 91 is the value tested for the not-applicable (該当無) boxes, and
' Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text
Imports ZALRETRA.ZALRETRAConstants
Imports Belsara.FixedDataObjects
Imports Belsara.Utilitys.StringUtilitys
Imports Replacer = System.Collections.Generic.KeyValuePair(Of String, String)

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase

#Region "戸建て・併用の外壁・軒裏"

    ''' <summary>
    ''' 耐火時間についてを設定する
    ''' </summary>
    ''' <param name="Rank">選択された等級の値</param>
    ''' <param name="bits">選択された評価しない項目条件を表すビット</param>
    ''' <remarks>外壁と軒裏は必ず同じものをチェックする仕様となっている</remarks>
    Private Sub Cng2_6Val(Rank As Integer, bits As String)

        ' The normalising branch runs only when Rank is 91 or bits is exactly "1000". Every other
        ' combination clears all eight wall and eaves boxes. For example, Rank 3 with bits "0100"
        ' clears them all, while Rank 3 with bits "1000" keeps the boxes that match grade 3.
        Try
            '条件分岐
            If Rank <> 91 AndAlso bits <> "1000" Then

                '記号を表すビットがいずれかOFFの時

                '外壁
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, CStr(False))
                ' This clearing branch writes the text "False", not the empty text that the
                ' normalising branch uses for an unticked box.
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, CStr(False))
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, CStr(False))
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, CStr(False))
                '軒裏
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, CStr(False))
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, CStr(False))
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, CStr(False))
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, CStr(False))

            Else
                '見せ消し部分の表示を調整
                Select Case Rank
                    '外壁
                    Case 4 '60分ON
                        ' Grade 4 forces the 60-minute box on and the rest off, whatever the user
                        ' had ticked before.
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, CStr(True))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, CStr(False))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, CStr(False))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, CStr(False))
                    Case 3 '45分ON
                        ' Grade 3 keeps the user's 60 and 45-minute choices, each rewritten as
                        ' "True" or empty text, and clears the 20-minute and other boxes. Those
                        ' two boxes are below what grade 3 allows.
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, CStr(False))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, CStr(False))
                    ' Grade 2 keeps the three time boxes of 20 minutes or more as they were, and
                    ' clears only the other box.
                    Case 2 '20分ON 戸建・併用の通り経過措置があるので、１分の時に初期設定の処理を実行する 
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, CStr(False))
                    ' Grade 1 keeps all four boxes as the user left them, rewritten to "True" or
                    ' empty text.
                    Case 1 'その他ON
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他), "True", ""))
                End Select
                '耐火時間の選択がされていない場合初期値を設定する
                If Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上) = False AndAlso _
                        Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上) = False AndAlso _
                        Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上) = False AndAlso _
                        Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他) = False Then
                    ' This fallback runs when the grade rules left no wall box ticked. It ticks
                    ' the one box that matches the grade. For example, with Rank 3 and only the
                    ' 20-minute box ticked before, the Case 3 branch clears it, so the 45-minute
                    ' box is ticked here. With Rank 91, no Case matches and all four boxes become
                    ' empty text.
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, If(Rank = 4, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, If(Rank = 3, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, If(Rank = 2, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, If(Rank = 1, "True", ""))
                End If

                ' The eaves boxes follow the same grade rules and fallback as the wall, but read
                ' and write only the eaves keys. The wall result does not change them.
                Select Case Rank
                    '軒裏
                    Case 4 '60分ON
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, CStr(True))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, CStr(False))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, CStr(False))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, CStr(False))
                    Case 3 '45分ON
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, CStr(False))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, CStr(False))
                    Case 2 '20分ON 戸建・併用の通り経過措置があるので、１分の時に初期設定の処理を実行する 
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, CStr(False))
                    Case 1 'その他ON
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上), "True", ""))
                        SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, If(Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他), "True", ""))
                End Select
                '耐火時間の選択がされていない場合初期値を設定する
                If Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上) = False AndAlso _
                        Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上) = False AndAlso _
                        Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上) = False AndAlso _
                        Me.GetBoolValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他) = False Then
                    ' This is the same fallback for the eaves: if no eaves box is left ticked,
                    ' tick the one that matches the grade.
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, If(Rank = 4, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, If(Rank = 3, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, If(Rank = 2, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, If(Rank = 1, "True", ""))
                End If
            End If

        Catch ex As Exception
            ' Errors are only shown to the user. The Finally block still stores the transition
            ' flag as the grade text followed by the bits. For example, Rank 3 with bits "1000"
            ' gives "31000", which a later call can compare against.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            '直前に保持している内容と比較するため、初期値として遷移フラグに等級と条件のビットを設定
            SetValue(DocumentDesignKeys.戸建併用火災_2_6_遷移フラグ, Rank.ToString & bits)
        End Try

    End Sub
#End Region

#Region "3-1　劣化の軽減の認定書等の写し"
    ''' <summary>
    ''' ３－１の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport3(Optional ByVal isMain As Boolean = True)

        '劣化対策等級を取得する
        Dim targetRank As Integer = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級3_1)

        ' isMain picks the main construction type, or the sub type used for the secondary part of
        ' the building.
        Dim ct As ConstructionTypes = ConstructionTypes.None
        If isMain Then
            ct = Me._document.Overview.GetConstructionType()
        Else
            ct = Me._document.Overview.GetSubConstructionType()
        End If

        '認定書等品確法の区分
        Dim c As Boolean = False
        ' c and d come from the 3rd and 4th characters of the 3-1 evaluation-method string. The If
        ' returns 1 or 0, which converts to True or False when assigned to a Boolean.
        Dim d As Boolean = False

        '認定書等品確法の区分を取得
        Dim r As String = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1)
        ' Only strings of four or more characters are read. Mid counts from 1, so "0010" gives c =
        ' True and d = False. A shorter string leaves both flags False.
        If r.Length >= 4 Then
            c = If(Mid(r, 3, 1) = "1", 1, 0)
            d = If(Mid(r, 4, 1) = "1", 1, 0)
        End If

        ' Only wood, steel and RC write 3-1 values. Any other construction type leaves these keys
        ' untouched.
        Select Case ct
            Case ConstructionTypes.木造
                '戸建併用木造劣化等級を設定
                SetValue(DocumentDesignKeys.戸建併用木造劣化_3_1_等級, GetRankName(targetRank))
                '戸建併用木造劣化認定書等品確法の活用を設定
                If c OrElse d Then
                    ' The certificate flag is only ever set to "True" here. When c and d are both
                    ' False, whatever value the key already held stays.
                    SetValue(DocumentDesignKeys.戸建併用木造劣化_3_1_認定書等品確法の活用, "True")
                End If
            Case ConstructionTypes.S造
                '戸建併用鉄骨劣化等級を設定
                SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_3_1_等級, GetRankName(targetRank))
                '戸建併用鉄骨劣化認定書等品確法の活用を設定
                If c OrElse d Then
                    SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_3_1_認定書等品確法の活用, "True")
                End If
            Case ConstructionTypes.RC造
                '戸建併用RC劣化等級を設定
                SetValue(DocumentDesignKeys.戸建併用RC劣化_3_1_等級, GetRankName(targetRank))
                '戸建併用RC劣化認定書等品確法の活用を設定
                If c OrElse d Then
                    SetValue(DocumentDesignKeys.戸建併用RC劣化_3_1_認定書等品確法の活用, "True")
                End If
        End Select

    End Sub
#End Region

#Region "4-1　維持管理対策等級（配管）"
    ''' <summary>
    ''' ４－１の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport4()

        ' The -1 start value is always overwritten by the 4-1 grade on the next statement.
        Dim targetRank As Integer = -1

        '維持管理対策（配管）等級を取得する
        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_1)
        ' 4-1 uses different keys for detached and mixed-use buildings. Any other construction
        ' method skips 4-1, but 4-2 and 4-3 below are still written.
        If Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then

            SetValue(DocumentDesignKeys.戸建維持管理_4_1_等級, GetRankName(targetRank))

            ' Grades 3 and 2 tick the pipe boxes that both grades require, and any other grade
            ' clears them. For example, grade 2 ticks these four boxes but leaves the drain and
            ' inspection-opening boxes empty.
            SetValue(DocumentDesignKeys.戸建維持管理_4_1_専用配管, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            SetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            ' Only grade 1 clears the not-applicable box for buried pipes. Other grades leave its
            ' current value unchanged.
            If targetRank = 1 Then
                SetValue(DocumentDesignKeys.戸建維持管理_4_1_地中埋設管_適用外, "")
            End If
            SetValue(DocumentDesignKeys.戸建維持管理_4_1_内面の仕様, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            SetValue(DocumentDesignKeys.戸建維持管理_4_1_設置状態, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            ' The dedicated drain and pipe inspection-opening boxes are ticked only for grade 3.
            SetValue(DocumentDesignKeys.戸建維持管理_4_1_専用排水管, If(targetRank = 3, "True", ""))
            SetValue(DocumentDesignKeys.戸建維持管理_4_1_配管点検口, If(targetRank = 3, "True", ""))

        ElseIf Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
            SetValue(DocumentDesignKeys.併用維持管理_4_1_等級, GetRankName(targetRank))

            ' These are the mixed-use equivalents of the detached pipe boxes, ticked for grades 3
            ' and 2.
            SetValue(DocumentDesignKeys.併用維持管理_4_1_専用配管_コンクリート内埋込み配管, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            SetValue(DocumentDesignKeys.併用維持管理_4_1_専用配管_他住戸内の専用部内の設置, If(targetRank = 3 OrElse targetRank = 2, "True", ""))

            SetValue(DocumentDesignKeys.併用維持管理_4_1_埋設管上の打設_無し, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            ' As in the detached case, only grade 1 clears the not-applicable-area box for casting
            ' over buried pipes.
            If targetRank = 1 Then
                SetValue(DocumentDesignKeys.併用維持管理_4_1_埋設管上の打設_適用外の地域, "")
            End If
            SetValue(DocumentDesignKeys.併用維持管理_4_1_排水管の性状等_内面の仕様, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            SetValue(DocumentDesignKeys.併用維持管理_4_1_排水管の性状等_設置状態, If(targetRank = 3 OrElse targetRank = 2, "True", ""))
            ' Only grade 3 ticks the mixed-use drain and inspection-opening boxes.
            SetValue(DocumentDesignKeys.併用維持管理_4_1_専用排水管, If(targetRank = 3, "True", ""))
            SetValue(DocumentDesignKeys.併用維持管理_4_1_配管点検口, If(targetRank = 3, "True", ""))
        End If


        '維持管理対策（共用配管）等級を取得する
        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2)
        '維持管理対策等級（共用配管）を設定する
        SetValue(DocumentDesignKeys.併用維持管理4_2_等級, GetRankName(targetRank))
        ' The shared-pipe grade and its not-applicable box are written for every construction
        ' method. The box is ticked only when the grade is 91.
        SetValue(DocumentDesignKeys.併用維持管理4_2_該当無, If(targetRank = 91, "True", ""))

        '維持管理対策（掃除口）等級を取得する
        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3)
        '維持管理対策等級（掃除口）を設定する
        SetValue(DocumentDesignKeys.併用維持管理4_3_等級, GetRankName(targetRank))
        ' Cleaning-opening grade 91 ticks the not-applicable box, and any other grade leaves it
        ' empty.
        SetValue(DocumentDesignKeys.併用維持管理4_3_該当無, If(targetRank = 91, "True", ""))

    End Sub
#End Region

#Region "5-1　（三地域を除く地域の対応）断熱等性能等級"
    ''' <summary>
    ''' ５－１の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport5(Optional ByVal isMain As Boolean = True)

        '諸元等管理シートの温熱環境地域区分を取得する
        Dim ThermalEnvironmentTitle As String = "" '文字列として取得
        ' targetRank is reused, first for the 5-1 grade and then for the 5-2 grade.
        Dim targetRank As Integer = -1

        '戸建および併用の温熱環境属性を文字列として取得
        ThermalEnvironmentTitle = Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分)
        '温熱環境区分の文字列より温熱環境区分を表す数字を取得
        Dim thermalEnvironmentTypeItem = FixedDatas.EnergySavingRegionTypes.ItemOfText(ThermalEnvironmentTitle)

        ' As in 3-1, isMain chooses between the main and the sub construction type.
        Dim ct = If(isMain, Me._document.Overview.GetConstructionType(), Me._document.Overview.GetSubConstructionType())

        ' If the overview's region text is not found in EnergySavingRegionTypes, nothing in 5-1,
        ' 5-2 or the maximum-grade keys is written.
        If Not IsNothing(thermalEnvironmentTypeItem) Then
            ' 判定のため 温熱環境区分を数字として取得
            Dim thermalEnvironmentTypeNumber = FixedDatas.EnergySavingRegionTypes.OnlyNumber(thermalEnvironmentTypeItem.Key)
            ' A region whose number part comes back as "None" is written as empty text, so the
            ' region cell stays blank rather than showing that word.
            If thermalEnvironmentTypeNumber = "None" Then
                thermalEnvironmentTypeNumber = ""
            End If

            '断熱等性能等級を取得する
            targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_1)
            '断熱構造方法等種類１を元に書き込みセル位置を決定する
            Select Case ct

                ' Steel and wood share one set of 5-1 keys.
                Case ConstructionTypes.S造, ConstructionTypes.木造
                    '戸建併用木造鉄骨流用五-（１）断熱等性能等級(断熱等級と書込み :書式設定)
                    SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_等級, GetRankName(targetRank))
                    SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_地域, CStr(thermalEnvironmentTypeNumber))

                Case ConstructionTypes.RC造
                    ' For RC, the main structure and the sub part have separate 5-1 keys.
                    If isMain Then
                        '戸建併用RC流用五-（１）断熱等性能等級(断熱等級と書込み :書式設定)
                        SetValue(DocumentDesignKeys.戸建併用RC_5_1_等級, GetRankName(targetRank))
                        SetValue(DocumentDesignKeys.戸建併用RC_5_1_地域, CStr(thermalEnvironmentTypeNumber))
                    Else
                        '戸建併用RC流用五－２(1階・2階)断熱等性能等級(断熱等級と書込み :書式設定)
                        SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_等級, GetRankName(targetRank))
                        SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_地域, CStr(thermalEnvironmentTypeNumber))
                    End If

                ' Other construction types leave the routine here, so 5-2 and the maximum grade
                ' are not written for them.
                Case Else
                    Exit Sub

            End Select

            '必要断熱等性能等級を取得する
            targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_2)
            '戸建併用流用五-（２）必要断熱等性能等級(断熱等級のみ書込み :書式設定)
            SetValue(DocumentDesignKeys.戸建併用_5_2_等級, GetRankName(targetRank))
            ' 5-2 is written to a single shared key pair for wood, steel and RC alike.
            SetValue(DocumentDesignKeys.戸建併用_5_2_地域, CStr(thermalEnvironmentTypeNumber))

            ' The maximum grade follows one rule for each set of keys. A detached house gets 6 in
            ' region "8地域" and 7 elsewhere. A mixed-use building gets 5 for the four listed
            ' ApplicationDtStyle values, and otherwise falls back to the detached region rule. Any
            ' other construction method writes no maximum grade.
            If ct = ConstructionTypes.S造 OrElse ct = ConstructionTypes.木造 Then
                Select Case Me._document.Properties.ConstructionMethod
                    Case ConstructionMethodKeys.戸建て住宅
                        ' The region test uses the raw overview text, not
                        ' thermalEnvironmentTypeNumber. Under Option Compare Text the match is
                        ' case-insensitive.
                        If Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分) = "8地域" Then
                            ' The maximum grade is written through the document's TemplateDesign
                            ' object, not through this class's own SetValue.
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_最高等級, "6")
                        Else
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_最高等級, "7")
                        End If
                    Case ConstructionMethodKeys.併用住宅
                        Select Case Me._document.Properties.ApplicationDtStyle
                            Case ApplicationDtStyle.Residence, ApplicationDtStyle.MultiBarn, ApplicationDtStyle.MultiOffice, ApplicationDtStyle.MultiOther
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_最高等級, "5")
                            Case Else
                                If Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分) = "8地域" Then
                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_最高等級, "6")
                                Else
                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_最高等級, "7")
                                End If
                        End Select
                End Select
            ElseIf ct = ConstructionTypes.RC造 Then
                ' RC writes its maximum grade to the main key or to the sub-part key. The decision
                ' rules are the same as for wood and steel.
                If isMain Then
                    Select Case Me._document.Properties.ConstructionMethod
                        Case ConstructionMethodKeys.戸建て住宅
                            If Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分) = "8地域" Then
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_最高等級, "6")
                            Else
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_最高等級, "7")
                            End If
                        Case ConstructionMethodKeys.併用住宅
                            Select Case Me._document.Properties.ApplicationDtStyle
                                Case ApplicationDtStyle.Residence, ApplicationDtStyle.MultiBarn, ApplicationDtStyle.MultiOffice, ApplicationDtStyle.MultiOther
                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_最高等級, "5")
                                Case Else
                                    If Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分) = "8地域" Then
                                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_最高等級, "6")
                                    Else
                                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_最高等級, "7")
                                    End If
                            End Select
                    End Select
                Else
                    ' This is the sub-part RC maximum grade, decided by the same detached and
                    ' mixed-use rules.
                    Select Case Me._document.Properties.ConstructionMethod
                        Case ConstructionMethodKeys.戸建て住宅
                            If Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分) = "8地域" Then
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_最高等級, "6")
                            Else
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_最高等級, "7")
                            End If
                        Case ConstructionMethodKeys.併用住宅
                            Select Case Me._document.Properties.ApplicationDtStyle
                                Case ApplicationDtStyle.Residence, ApplicationDtStyle.MultiBarn, ApplicationDtStyle.MultiOffice, ApplicationDtStyle.MultiOther
                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_最高等級, "5")
                                Case Else
                                    If Me._document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分) = "8地域" Then
                                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_最高等級, "6")
                                    Else
                                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC一部_5_1_最高等級, "7")
                                    End If
                            End Select
                    End Select

                End If
            End If

        End If


    End Sub
#End Region

#Region "6-1　（三地域を除く地域の対応）断熱等性能等級"
    ''' <summary>
    ''' ６－１の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport6()

        ' targetRank holds the interior grade first, then the ceiling-space grade.
        Dim targetRank As Integer = -1

        '戸建併用流用六-（１）日射浸入防止等級（内装）
        '一旦クリア
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装該当無, "")
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装等級3, "")
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装等級2, "")
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装等級1, "")

        ' All four interior boxes are cleared first, so at most one ends up ticked. A grade
        ' outside 1, 2, 3 and 91 leaves them all empty.
        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1n)
        Select Case targetRank
            Case 3
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装等級3, "True")
            Case 2
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装等級2, "True")
            Case 1
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装等級1, "True")
            Case 91
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_内装該当無, "True")
        End Select

        '戸建併用流用六-（１）日射浸入防止等級（天井裏等）
        '一旦クリア
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_天井裏該当無, "")
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_天井裏等級3, "")
        SetValue(DocumentDesignKeys.戸建併用空気_6_1_天井裏等級2, "")

        ' The ceiling space has no grade 1 box, so grade 1, like any other unlisted value, leaves
        ' all three boxes empty.
        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1t)
        Select Case targetRank
            Case 3
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_天井裏等級3, "True")
            Case 2
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_天井裏等級2, "True")
            Case 91
                SetValue(DocumentDesignKeys.戸建併用空気_6_1_天井裏該当無, "True")
        End Select

    End Sub
#End Region

#Region "7-1　（三地域の対応）断熱等性能等級"
    ''' <summary>
    ''' ７－１の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport7()

    End Sub
#End Region

#Region "8-3　重量床衝撃音対策（併用住宅）"
    ''' <summary>
    ''' 併用戸建音の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport8()

        ' targetRank is reused for the 8-3 grade and then for each of the four 8-4 directions.
        Dim targetRank As Integer = -1

        ' Heavy-floor impact sound (8-3) is written only for mixed-use buildings. The 8-4
        ' directional values below are written for every construction method.
        If Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then

            targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_3)

            SetValue(DocumentDesignKeys.併用音_8_3_等級, GetRankName(targetRank))
            SetValue(DocumentDesignKeys.併用音_8_3_該当無, If(targetRank = 91, "True", ""))

        End If

        ' Each direction (north, east, south, west) reads its own grade. Grade 91 still goes
        ' through GetRankName as well as ticking that direction's not-applicable box.
        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4n)
        SetValue(DocumentDesignKeys.戸建音_8_4_等級_北, GetRankName(targetRank))
        SetValue(DocumentDesignKeys.戸建音_8_4_該当無_北, If(targetRank = 91, "True", ""))

        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4e)
        SetValue(DocumentDesignKeys.戸建音_8_4_等級_東, GetRankName(targetRank))
        SetValue(DocumentDesignKeys.戸建音_8_4_該当無_東, If(targetRank = 91, "True", ""))

        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4s)
        SetValue(DocumentDesignKeys.戸建音_8_4_等級_南, GetRankName(targetRank))
        SetValue(DocumentDesignKeys.戸建音_8_4_該当無_南, If(targetRank = 91, "True", ""))

        targetRank = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4w)
        SetValue(DocumentDesignKeys.戸建音_8_4_等級_西, GetRankName(targetRank))
        SetValue(DocumentDesignKeys.戸建音_8_4_該当無_西, If(targetRank = 91, "True", ""))

    End Sub
#End Region

#Region "9-2　高齢者等配慮対策等級（専用部分）"
    ''' <summary>
    ''' ９－２の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport9()

        Dim targetRank As Integer = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2)

        ' Rank 91 ticks the not-applicable box. Any other rank clears it.
        If targetRank = 91 Then
            SetValue(DocumentDesignKeys.併用高齢者該当なし_9_2_該当無, CStr(True))
        Else
            SetValue(DocumentDesignKeys.併用高齢者該当なし_9_2_該当無, "")
        End If

    End Sub
#End Region

#Region "１０　設計内容説明書"
    ''' <summary>
    ''' １０の項目の転記処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReport10()
        ' A structure name typed into the overview takes priority over the derived one.
        Dim constType As String = Me._document.Overview.GetValue(DocumentOverviewKeys.構造入力)
        ' A value that is empty or only spaces falls back to the name derived from the detailed
        ' construction type. A non-blank value is used without trimming.
        If constType.Trim.Length = 0 Then
            constType = GetConstructionForReport(Me._document.Overview.GetConstructionDetailType())
        End If

        ' Only a detached house gets the detached-house heading. Every other construction method
        ' gets the mixed-use heading, with the structure name placed inside the brackets.
        If Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
            SetValue(DocumentDesignKeys.併用防犯ヘッダー, "設計内容説明書【一戸建ての住宅用（" & constType & "）】")
        Else
            SetValue(DocumentDesignKeys.併用防犯ヘッダー, "設計内容説明書【併用住宅－住棟、住戸共通（" & constType & "）】")
        End If
    End Sub
#End Region

End Class
End Namespace
