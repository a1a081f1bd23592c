' Copies the children of a dwelling-information XML node into the document's design template,
' construction template, overview and application summary, with one method per work type. Each
' method walks the children in document order and picks a target by element name. Text is written
' as is, while "0"/"1" codes become pairs of boolean fields. Both methods keep a local flag, set
' when koufu_comp is "1", so that the issuer lines taken from AppConfig are not overwritten by
' later koufu_kikan or koufu_name elements. Option Compare Text makes the name and value
' comparisons below case-insensitive.
Option Compare Text
Option Explicit On

Imports System.Runtime.InteropServices
Imports Belsara.Zip
Imports System.Xml
Imports System.Data.SqlClient
Imports ZALRETRA.Parameter
Imports ZALRETRA.Pdf

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

    ''' <summary>
    ''' 申請書（住戸情報）データノード内の要素を走査する（インテリア設計）
    ''' </summary>
    ''' <param name="dataNode">ソースデータノード</param>
    Private Sub shinsei_jyuko_jyouhou_Design(ByVal gyomu As Integer, ByVal dataNode As XmlElement)

        ' Once set by koufu_comp = "1", this stays True for the rest of the loop. If koufu_kikan
        ' or koufu_name comes before koufu_comp, its value is written first and then replaced by
        ' the AppConfig values.
        Dim flg As Boolean = False

        ' Every child is cast to XmlElement, so the node is expected to hold only element
        ' children.
        For Each element As XmlElement In dataNode.ChildNodes

            ' jk_no has no case in the Select below. It is written only when gyomu is 1 and is
            ' ignored for any other gyomu value.
            If element.Name = "jk_no" AndAlso gyomu = 1 Then
                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_番号, element.InnerText)
            End If

            ' This is recomputed for every element. It becomes the number of the first applicant,
            ' from 1 to 5, whose show-on-first-face flag is True, and stays -1 when none is
            ' flagged. With applicants 2 and 4 flagged it is 2. The code below only tests -1
            ' against any other value.
            Dim applIdx As Integer = -1
            Select Case True
                Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示)
                    applIdx = 1
                Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示)
                    applIdx = 2
                Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示)
                    applIdx = 3
                Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示)
                    applIdx = 4
                Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示)
                    applIdx = 5
            End Select
            Select Case element.Name

                ' Skipped elements carry no data for this template. Because nothing follows the
                ' Select, Continue For has the same effect as having no case.
                Case "jk_type"
                    Continue For

                Case "kai"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_階, element.InnerText)

                Case "kyoshitsu_m"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_居室部分の面積, element.InnerText)
                Case "baru_m"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_バルコニー等専用使用部分の面積, element.InnerText)
                Case "yuka_m"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_専用部分の床面積, element.InnerText)

                Case "kaidan"
                    ' Each paired flag is written from one code. "0" gives 無 True and 有 False, "1"
                    ' gives the reverse, and any other text, such as "" or "2", sets both to
                    ' False.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_自走式駐車場無, element.InnerText = "0")
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_自走式駐車場有, element.InnerText = "1")

                Case "rouka"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_共用廊下階段室無, element.InnerText = "0")
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_共用廊下階段室有, element.InnerText = "1")

                Case "elv"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_機械式駐車場無, element.InnerText = "0")
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_機械式駐車場有, element.InnerText = "1")

                Case "kaiheki"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_一括受電式無, element.InnerText = "0")
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_一括受電式有, element.InnerText = "1")

                Case "kaisyou"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_遮音性能_隣戸_無, element.InnerText = "0")
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_遮音性能_隣戸_有, element.InnerText = "1")

                Case "kaisyou_f"
                    ' Each of the two characters is read as its own flag, so "10" gives 無 True and
                    ' 有 False, and "11" sets both. A value of any other length writes nothing and
                    ' leaves the earlier values in place.
                    If element.InnerText.Length = 2 Then
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_遮音性能_隣接住戸以外_無, Mid(element.InnerText, 1, 1) = "1")
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_遮音性能_隣接住戸以外_有, Mid(element.InnerText, 2, 1) = "1")
                    End If

                Case "etc_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_その他必要な事項_1行目, element.InnerText)
                Case "etc_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_その他必要な事項_2行目, element.InnerText)
                Case "etc_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_その他必要な事項_3行目, element.InnerText)

                Case "bikou_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_備考_1行目, element.InnerText)
                Case "bikou_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_備考_2行目, element.InnerText)
                Case "bikou_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.第四面_備考_3行目, element.InnerText)

                Case "air_chk"
                    If element.InnerText.Length = 5 Then
                        Me._document.Overview.SetValue(DocumentOverviewKeys.その他_その他空気汚染物質I, Mid(element.InnerText, 1, 1) = "1")
                        Me._document.Overview.SetValue(DocumentOverviewKeys.その他_その他空気汚染物質II, Mid(element.InnerText, 2, 1) = "1")
                        Me._document.Overview.SetValue(DocumentOverviewKeys.その他_その他空気汚染物質III_第1種, Mid(element.InnerText, 3, 1) = "1")
                        Me._document.Overview.SetValue(DocumentOverviewKeys.その他_その他空気汚染物質III_第2種, Mid(element.InnerText, 4, 1) = "1")
                        Me._document.Overview.SetValue(DocumentOverviewKeys.その他_その他空気汚染物質IV, Mid(element.InnerText, 5, 1) = "1")
                    End If

                Case "hyouka_adr"
                    Continue For

                Case "koufu_no"
                    ' Blank or whitespace-only text is skipped so that it does not overwrite a
                    ' value already set. applIdx picks the one-name fields when no applicant is
                    ' flagged and the two-name fields otherwise.
                    If element.InnerText.Trim.Length > 0 Then

                        If applIdx = -1 Then
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面一名_交付番号, element.InnerText)
                        Else
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面二名_交付番号, element.InnerText)
                        End If

                    End If

                Case "koufu_date"
                    ' Same blank check and one-name/two-name choice as koufu_no.
                    If element.InnerText.Trim.Length > 0 Then
                        If applIdx = -1 Then
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面一名_交付年月日, element.InnerText)
                        Else
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面二名_交付年月日, element.InnerText)
                        End If
                    End If

                Case "koufu_comp"
                    ' Writes into the one-name or two-name fields, chosen by applIdx, using the
                    ' configured organization and person names.
                    If element.InnerText.Trim = "1" Then
                        ' Marks that the issuer comes from AppConfig, so later koufu_kikan and
                        ' koufu_name elements are suppressed.
                        flg = True
                        If applIdx = -1 Then
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面一名_交付者_上段, Me._root.AppConfig.EvaluationOrganizationName)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面一名_交付者_下段, Me._root.AppConfig.PersonName)
                        Else
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面二名_交付者_上段, Me._root.AppConfig.EvaluationOrganizationName)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面二名_交付者_下段, Me._root.AppConfig.PersonName)
                        End If
                    End If

                Case "koufu_kikan"
                    ' The upper issuer line is taken from the XML only when koufu_comp has not
                    ' already filled it from AppConfig, and only when the text is not blank.
                    If flg = False Then
                        If element.InnerText.Trim.Length > 0 Then
                            If applIdx = -1 Then
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面一名_交付者_上段, element.InnerText)
                            Else
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面二名_交付者_上段, element.InnerText)
                            End If
                        End If
                    End If

                Case "koufu_name"
                    ' Same guard as koufu_kikan, applied to the lower issuer line.
                    If flg = False Then
                        If element.InnerText.Trim.Length > 0 Then
                            If applIdx = -1 Then
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面一名_交付者_下段, element.InnerText)
                            Else
                                Me._document.TemplateDesign.SetValue(DocumentDesignKeys.変更_第一面二名_交付者_下段, element.InnerText)
                            End If
                        End If
                    End If


                ' The k_ elements fill the same third-face construction fields that
                ' shinsei_jyuko_jyouhou_Construction fills from koufu_*. Here blank text is
                ' skipped.
                Case "k_koufuno"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書の交付番号, element.InnerText)
                    End If

                Case "k_koufu_date"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付年月日_年月日, element.InnerText)
                    End If

                Case "k_koufu_comp"
                    Continue For

                Case "k_koufu_kikan"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付者_上段, element.InnerText)
                    End If

                Case "k_koufu_name"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付者_下段, element.InnerText)
                    End If

                ' bikou1 to bikou3, without an underscore, are separate elements from bikou_1 to
                ' bikou_3, even under text comparison. They go to the construction remarks in
                ' ApplicationSummary.
                Case "bikou1"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_備考1, element.InnerText)
                    End If

                Case "bikou2"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_備考2, element.InnerText)
                    End If

                Case "bikou3"
                    If element.InnerText.Trim.Length > 0 Then
                        Me._document.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_備考3, element.InnerText)
                    End If

            End Select

        Next

    End Sub


    ''' <summary>
    ''' 申請書（住戸情報）データノード内の要素を走査する（インテリア建設）
    ''' </summary>
    ''' <param name="dataNode">ソースデータノード</param>
    Private Sub shinsei_jyuko_jyouhou_Construction(ByVal gyomu As Integer, ByVal dataNode As XmlElement)

        ' Same role as in the design method: it blocks koufu_kikan and koufu_name after koufu_comp
        ' = "1" has filled the issuer from AppConfig.
        Dim flg As Boolean = False

        For Each element As XmlElement In dataNode.ChildNodes

            ' gyomu plays no part in the choices here. Only the koufu_* elements are written, all
            ' into the third face of the construction template.
            Select Case element.Name

                Case "jk_type"
                    Continue For

                Case "jk_no"
                    Continue For

                Case "koufu_flg"
                    Continue For

                Case "koufu_no"
                    ' Unlike the design path, there is no blank check, so an empty element writes
                    ' empty text.
                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書の交付番号, element.InnerText)

                Case "koufu_date"
                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付年月日_年月日, element.InnerText)

                Case "koufu_comp"
                    ' Trimmed text is compared, so " 1 " also counts. Any other value leaves flg
                    ' False and lets koufu_kikan and koufu_name supply the issuer.
                    If element.InnerText.Trim = "1" Then
                        flg = True
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付者_上段, Me._root.AppConfig.EvaluationOrganizationName)
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付者_下段, Me._root.AppConfig.PersonName)
                    End If

                Case "koufu_kikan"
                    ' Written as is, blank included, only while flg is still False.
                    If flg = False Then
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付者_上段, element.InnerText)
                    End If

                Case "koufu_name"
                    ' The same guard, applied to the lower issuer line.
                    If flg = False Then
                        Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_評価書交付者_下段, element.InnerText)
                    End If

            End Select

        Next

    End Sub

End Class
End Namespace
