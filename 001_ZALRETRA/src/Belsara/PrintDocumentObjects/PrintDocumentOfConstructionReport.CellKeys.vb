' Numeric keys for report cells and sheets, plus a routine that shifts the row numbers inside
' conditional-format formulas after a block is pasted further down a sheet. Each Enum gives
' explicit start values and lets the following members count up by one, so related cells share a
' run of numbers. OffsetFormatConditionRows reads the class fields _excelVersion and
' _nextPasteRow, which are set outside this file, so it must run after the paste row for the
' current block is known. On Excel version 12 or lower it removes the conditions instead of
' rewriting them.
Option Compare Text
Option Explicit On

Imports Izumi.ExcelLateBinding

Imports Belsara.Utilitys.String
Imports ZALRETRA

Namespace Belsara.PrintDocumentObjects

    ''' <summary>
    ''' 設計施工報告書
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region "定数定義"

#End Region

#Region "帳票設定文字列"

        ''' <summary>
        ''' Members without a value count on from the one before: 工事施工者_氏名_上 is 10031, 工事施工者_氏名_下 is
        ''' 10032 and 工事施工者_電話 is 10033.
        ''' </summary>
        Protected Enum CellKeyCover
            評価機関名 = 10000
            建築物名称 = 10010
            建築物所在地 = 10020
            工事施工者_住所 = 10030
            工事施工者_氏名_上
            工事施工者_氏名_下
            工事施工者_電話

        End Enum

        ''' <summary>
        ''' Upper and lower rows use parallel values 100 apart, for example 等級1_1上 = 10000 and
        ''' 等級1_1下 = 10100; 区域外1_5上 takes 10041, just below the next explicit value 10050.
        ''' </summary>
        Protected Enum CellKeyBuilding

            '構造の安定 
            等級1_1上 = 10000
            等級1_2上 = 10010
            その他1_3上 = 10020
            等級1_4上 = 10030
            等級1_5上 = 10040
            区域外1_5上
            等級3_1上 = 10050
            等級3_1下

            等級1_1下 = 10100
            等級1_2下 = 10110
            その他1_3下 = 10120
            等級1_4下 = 10130
            等級1_5下 = 10140
            区域外1_5下

            認証番号1_1 = 10300
            認証番号1_2
            認証番号1_4
            認証番号1_5

            免震該当なし = 11000
            杭基礎該当なし = 11100

        End Enum

        ''' <summary>
        ''' 該当なし through バルコニー take 10001 to 10004, which keeps them clear of 認証番号2_6 at 10100.
        ''' </summary>
        Protected Enum CellKeyFire
            '火災時の安全
            等級 = 10000 '等級2_1関連
            該当なし
            その他  '項2-4
            避難器具 '項2-4
            バルコニー '項2-4

            認証番号2_6 = 10100 '認証項目のセルキー
        End Enum

        ''' <summary>
        ''' Each item starts its own block, for example 12200 for 項2_2, so implicit members such as
        ''' 項2_4その他 (12401) stay inside their item's block.
        ''' </summary>
        Protected Enum CellKeyUnitFire
            項2_1等級 = 10000
            項2_2等級 = 12200
            項2_2該当なし
            項2_3該当なし = 12300
            項2_3耐火等級 = 12310
            項2_4該当なし = 12400
            項2_4その他
            項2_4避難器具
            項2_4バルコニー
            項2_7等級 = 12700
            項2_7界壁該当なし = 12710
            項2_7界床該当なし = 12720

        End Enum

        ''' <summary>
        ''' Each grade key is followed by its 該当なし key: 10000/10001 for the interior and 10010/10011
        ''' for the ceiling space.
        ''' </summary>
        Protected Enum CellKeyAir
            内装等級 = 10000
            内装該当なし
            天井裏等級 = 10010
            天井裏該当なし

        End Enum

        ''' <summary>
        ''' The four directions take consecutive values 10000 to 10003 in the order north, east,
        ''' south, west.
        ''' </summary>
        Protected Enum CellKeySound8_4
            北等級 = 10000
            東等級
            南等級
            西等級
        End Enum

        ''' <summary>
        ''' Each block of ten is filled without overlap: 区分ａ uses 10010 to 10013, the 併用防犯 keys
        ''' after it use 10014 to 10019, and the 10025 group ends at 10029, just before 区分ｃ at
        ''' 10030. The 10050 block runs on to 外壁面 at 10064.
        ''' </summary>
        Protected Enum CellKeySecure10_1
            階チェック = 10000
            階
            区分ａ対策あり = 10010
            区分ａ雨戸等
            区分ａその他
            区分ａ該当なし
            併用防犯_HIRA_BA_ShisetsuDispSet_ch_upper = 10014
            併用防犯_HIRA_BA_ShisetsuDispSet_s_upper
            併用防犯_HIRA_BA_ShisetsuDispSet_d_upper
            併用防犯_HIRA_BA_ShisetsuDispSet_other_upper
            併用防犯_HIRA_BA_ShisetsuDispSet_hazukashi
            併用防犯_HIRA_BA_ShisetsuDispSet_free_text_c
            区分ｂ対策あり = 10020
            区分ｂ雨戸等
            区分ｂその他
            区分ｂ該当なし
            区分ｂFIX窓
            併用防犯_HIRA_BA_ShisetsuDispSet_free_text_d = 10025
            併用防犯_HIRA_BA_ShisetsuDispSet_house_barrier_free_grade
            併用防犯_HIRA_ds
            併用防犯_HIRA_dc
            併用防犯_HIRA_dd
            区分ｃ対策あり = 10030
            区分ｃ雨戸等
            区分ｃその他
            区分ｃ該当なし
            区分ｃFIX窓
            区分ｂ2対策あり = 10040
            区分ｂ2雨戸等
            区分ｂ2その他
            区分ｂ2該当なし
            区分ｂ2FIX窓
            開口部塔ノ一覧_a = 10050
            開口部塔ノ一覧_b
            開口部塔ノ一覧_c
            開口部塔ノ一覧_d
            開口部塔ノ一覧_e
            開口部塔ノ一覧_f
            加算項目
            未設置
            開口部塔ノ一覧2_a
            開口部塔ノ一覧2_b
            開口部塔ノ一覧2_c
            開口部塔ノ一覧2_d
            上下左右表示
            必要措置
            外壁面
        End Enum

        ''' <summary>
        ''' Values are grouped by display item in tens (10 to 17, 20 to 25 and so on), while the 併用
        ''' sheets, 特定測定物質kh_6_3 and 防犯_10_1_戸建2 use the 101 to 117 range.
        ''' </summary>
        Protected Enum SheetID

            ''' <summary>
            ''' -1 lies outside every sheet number, so it can stand for no sheet.
            ''' </summary>
            none = -1

            '"表紙_戸建"
            表紙_戸建 = 1
            '表紙_併用
            表紙_併用 = 2

            '見出し_戸建
            見出し_戸建 = 3
            '見出し_併用_住棟
            見出し_併用_住棟 = 4
            '見出し_併用_住戸
            見出し_併用_住戸 = 5

            '"表示事項１"
            表示事項１ = 10
            '"構造_木_在来_kh_z_a_1"
            構造_木在来_kh_z_a_1 = 11
            '"構造_木_枠プレ_kh_c_a_1"
            構造_木枠プレ_kh_c_a_1 = 12
            '"構造_木_認証_kh_w_b_1"
            構造_木_認証_kh_w_b_1 = 13
            '"構造_鉄_kh_s_a_1"
            構造_鉄_kh_s_a_1 = 14
            '"構造_鉄R_認証_kh_sr_b_1"
            構造_鉄R_認証_kh_sr_b_1 = 15
            '表示事項１_２
            表示事項１_２ = 16
            '"構造_RC_kh_r_a_1"
            構造_RC_kh_r_a_1 = 17

            '"表示事項２"
            表示事項２ = 20
            '"火災_kh_2_1"
            火災kh_2_1 = 21
            '火災kh_2_4_戸建
            火災k_2_4_戸建 = 22
            '"火災_kh_2_5"
            火災kh_2_5 = 23
            '火災_kh_a_2_6
            火災kh_a_2_6 = 24
            '火災_認証_kh_b_2_6
            火災_認証_kh_b_2_6 = 25

            '"表示事項３"
            表示事項３ = 30
            '劣化_木_kh_w_a_3_1
            劣化_木_kh_w_a_3_1 = 31
            '劣化_木_認証_kh_w_b_3_1
            劣化_木_認証_kh_w_b_3_1 = 32
            '劣化_鉄_kh_s_a_3_1
            劣化_鉄_kh_s_a_3_1 = 33
            '劣化_鉄R_認証_kh_sr_b_3_1
            劣化_鉄R_認証_kh_sr_b_3_1 = 34
            '"表示事項４"
            表示事項４ = 40
            '"維持管理_kh_4_1"
            維持管理_kh_4_1 = 41

            '"表示事項５"
            表示事項５ = 50
            '"温熱_木鉄_kh_ws_a_5_1"
            温熱_木鉄_kh_ws_a_5_1 = 51
            '温熱_RC_kh_r_a_5_1
            温熱_RC_kh_r_a_5_1 = 52
            '"温熱_認証_kh_wsr_b_5_1"
            温熱_認証_kh_wsr_b_5_1 = 53
            '"省エネ_木鉄_kh_ws_a_5_2"
            省エネ_木鉄_kh_ws_a_5_2 = 54
            '省エネ_RC_kh_r_a_5_2
            省エネ_RC_kh_r_a_5_2 = 55
            '"省エネ_認証_kh_wsr_b_5_2"
            省エネ_認証_kh_wsr_b_5_2 = 56

            '"表示事項６"
            表示事項６ = 60
            '"空気_kh_6_1"
            空気_kh_6_1 = 61
            '"空気_kh_6_2"
            空気_kh_6_2 = 62
            '特定測定物質kh_6_3
            特定測定物質kh_6_3 = 116

            '"表示事項７"
            表示事項７ = 70
            '"光視_kh_7_1"
            光視kh_7_1 = 71
            '"光視_kh_7_2"
            光視kh_7_2 = 72

            '"表示事項８"
            表示事項８ = 80

            '"音開口_kh_8_4"
            音開口kh_8_4 = 81

            '"表示事項９"
            表示事項９ = 90
            '"高齢専用_kh_9_1"
            高齢専用kh_9_1 = 91

            '"表示事項１０"
            表示事項１０ = 100
            '"防犯_kh_10_1"
            防犯_10_1_戸建 = 101
            '"火災_h_2_2_併用"
            火災h_2_2_併用 = 102
            '"火災_h_2_3_併用"
            火災h_2_3_併用 = 103
            '"火災_h_2_4_併用"
            火災h_2_4_併用 = 104
            '"火災_h_2_7_併用"
            火災h_2_7_併用 = 105
            '"維持_h_4_2_併用"
            維持h_4_2_併用 = 106
            '"更新_h_4_3_併用"
            更新h_4_3_併用 = 107
            '"音_重量_h_8_1イ_併用"
            音重量h_8_1イ_併用 = 108
            '"音_重量_h_8_1ロ_併用"
            音重量h_8_1ロ_併用 = 109
            '"音_軽量_h_8_2イ_併用"
            音軽量h_8_2イ_併用 = 110
            '"音_軽量_h_8_2ロ_併用"
            音軽量h_8_2ロ_併用 = 111
            '"音_界壁_h_8_3_併用"
            音界壁h_8_3_併用 = 112
            '"高齢者共用_h_9_2_併用"
            高齢者共用h_9_2_併用 = 113
            '"防犯_出入口あり_h_10_11_併用"
            防犯出入口ありh_10_11_併用 = 114
            '"防犯_出入口なし_h_10_12_併用"
            防犯出入口なしh_10_12_併用 = 115

            防犯_10_1_戸建2 = 117
        End Enum

        ''' <summary>5章・6章で連結するシートの番号(シート名末尾の "+番号")</summary>
        Private Class NSection
            ''' <summary>
            ''' Each constant copies a SheetID value, so Thermal5_1 to Thermal5_6 are 51 to 56 and
            ''' the air-tightness constants are 60, 61 and 62.
            ''' </summary>
            Public Const Thermal5_1 As Integer = SheetID.温熱_木鉄_kh_ws_a_5_1
            Public Const Thermal5_2 As Integer = SheetID.温熱_RC_kh_r_a_5_1
            Public Const Thermal5_3 As Integer = SheetID.温熱_認証_kh_wsr_b_5_1
            Public Const Thermal5_4 As Integer = SheetID.省エネ_木鉄_kh_ws_a_5_2
            Public Const Thermal5_5 As Integer = SheetID.省エネ_RC_kh_r_a_5_2
            Public Const Thermal5_6 As Integer = SheetID.省エネ_認証_kh_wsr_b_5_2
            Public Const AirTightness As Integer = SheetID.表示事項６
            Public Const AirTightness1 As Integer = SheetID.空気_kh_6_1
            Public Const AirTightness2 As Integer = SheetID.空気_kh_6_2
        End Class

        ''' <summary>
        ''' The ロ variants are 1000 above their イ counterparts: 音8_1ロ is 1081 against 81 for 音8_1イ.
        ''' </summary>
        Private Enum SoundSheetKey
            音8_1イ = 81
            音8_2イ = 82
            音8_3 = 83
            音8_4 = 84
            音8_1ロ = 1081
            音8_2ロ = 1082
        End Enum

#End Region

        ''' <summary>
        ''' 式中の挿入行行番号をオフセットする
        ''' </summary>
        ''' <param name="fConditions"></param>
        ''' <remarks></remarks>
        Private Sub OffsetFormatConditionRows(ByVal fConditions As FormatConditions)

            ' _excelVersion must be convertible by CDec. A failing Delete is ignored, and the
            ' method returns without touching any formula.
            If CDec(_excelVersion) <= 12 Then
                ' 2007以前はエラーになるため、一旦削除します
                Try
                    fConditions.Delete()
                Catch ex As Exception
                End Try

                Exit Sub
            Else
            End If

            ' Declared outside the loop so that the condition from the last iteration can still be
            ' reached after the loop ends.
            Dim oFormatCond As FormatCondition = Nothing


            Dim wkch As String
            Const tgt As String = "$"

            Const ch As String = "="


            For i As Integer = 0 To fConditions.Count - 1
                oFormatCond = fConditions.item(i)

                Dim wkformula As String = ""
                ' If the type or formula can't be read, wkformula stays empty and the length check
                ' below skips this condition.
                Try
                    Dim fctype As FormatCondition.XlFormatConditionType = oFormatCond.Type
                    wkformula = oFormatCond.Formula1
                Catch ex As Exception

                End Try

                If wkformula.Length > 0 Then

                    Dim tgtcount As Integer = 0
                    Dim chcount As Integer = 0
                    Dim ltgt As New List(Of Integer)
                    Dim lch As New List(Of String)

                    Dim llen As New List(Of Integer)


                    ' Records two sets of positions: every second "$", which in an absolute
                    ' reference such as $A$5 comes before the row number, and every "=" after the
                    ' first, which is taken to end a comparison such as $A$5=1.
                    For strcount As Integer = 0 To wkformula.Length - 1
                        wkch = wkformula.Substring(strcount, 1)

                        If wkch = tgt Then
                            tgtcount += 1
                            ' For "=$A$5=1" the "$" signs sit at indexes 1 and 3, so only 3 is
                            ' kept.
                            If tgtcount Mod 2 = 0 Then
                                ltgt.Add(strcount)
                            End If
                        End If

                        If wkch = ch Then
                            chcount += 1
                            ' The first "=" starts the formula, so only later ones are kept; for
                            ' "=$A$5=1" that is index 5.
                            If chcount >= 2 Then
                                llen.Add(strcount)
                            End If
                        End If
                    Next

                    ' The row text lies between each kept "$" and its matching "="; with 3 and 5
                    ' the substring is "5". Non-numeric text is dropped, and if the counts differ
                    ' nothing is collected.
                    If ltgt.Count = llen.Count Then
                        For tgtcount = 0 To ltgt.Count - 1
                            If llen(tgtcount) - ltgt(tgtcount) >= 2 Then
                                Dim intg As String = wkformula.Substring(ltgt(tgtcount) + 1, llen(tgtcount) - (ltgt(tgtcount) + 1))
                                If IsNumeric(intg) Then
                                    lch.Add(intg)
                                End If
                            End If
                        Next
                    End If

                    ' The rewrite only goes ahead when the formula has exactly as many
                    ' comma-separated parts as numeric rows found, so the nth part is paired with
                    ' the nth row.
                    Dim lary() As String = Split(wkformula, ",", , CompareMethod.Text)

                    If lary.Length = lch.Count Then

                        Dim wklast As String = ""

                        For formulacnt As Integer = 0 To lch.Count - 1
                            Dim wkrow As Integer = -1
                            If Integer.TryParse(lch(formulacnt), wkrow) Then
                                ' The stored row is treated as relative to the pasted block: row 5
                                ' with _nextPasteRow = 20 becomes 24.
                                wkrow += _nextPasteRow - 1

                                Dim wkbefore As String = tgt & lch(formulacnt) & ch

                                Dim wkafter As String = tgt & wkrow.ToString & ch

                                ' Replacing "$5=" with "$24=" also changes every other "$5=" in
                                ' the same part, turning "=$A$5=1" into "=$A$24=1".
                                lary(formulacnt) = lary(formulacnt).Replace(wkbefore, wkafter)

                                ' Rebuilds the formula by putting the commas removed by Split back
                                ' between the rewritten parts.
                                wklast &= lary(formulacnt) & If(formulacnt = lch.Count - 1, "", ",")
                            End If
                        Next

                        ' The condition is rewritten as an expression-type condition; if Modify
                        ' fails the error is ignored and the condition keeps its old formula.
                        If wklast.Length > 0 Then
                            Try
                                oFormatCond.Modify(FormatCondition.XlFormatConditionType.xlExpression, wklast)
                            Catch ex As Exception
                            End Try
                        End If

                    End If

                End If
                ' Each condition fetched in this iteration is disposed before the next one is
                ' read.
                oFormatCond.Dispose()
            Next

            ' oFormatCond is only non-Nothing if the loop ran at least once, so an empty
            ' collection skips this call.
            If oFormatCond IsNot Nothing Then
                oFormatCond.Dispose()
            End If


        End Sub

    End Class

End Namespace
