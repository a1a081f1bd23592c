' Fills the long-term design explanation document's fields from the underlying document's overview
' and measurement data, always through SetValue with DocumentLongTermKeys. Each of the three sync
' routines takes isMain to choose between the main and the sub construction data. The title
' routine sets every use's mixed-structure flag and then picks a title from the application
' standard, the work page and the construction method. The other two routines copy the 等級1_1 grade
' and the heat region number into fields for the chosen structure type. Option Compare Text makes
' string comparisons such as Temp = "None" case-insensitive.
Option Compare Text
Option Strict Off
Imports System.Runtime.InteropServices
Imports Belsara.FixedDataObjects
Imports Belsara.BaseCollections
Imports ZALRETRA

Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

#Region "CS_任意_設計内容図書_W"

        ''' <summary>
        ''' 処理を行います。
        ''' </summary>
        Private Sub SyncLongTermConstructionReportTitle2(ByVal workPageKey As ZALRETRA.WorkPageKeys, Optional ByVal isMain As Boolean = True)
            ' 全用途の内容説明書フラグにセット
            SetValue(DocumentLongTermKeys.木造第二面_設計内容説明書を混構造として表示, CStr(Not isMain))
            ' Each flag receives "True" when the sub structure is being written (isMain False) and
            ' "False" for the main one, so the pages of every use agree whichever use is active.
            SetValue(DocumentLongTermKeys.鉄骨第二面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.ＲＣ第二面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.戸建木造第三面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.併用木造第五面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.併用ＲＣ第五面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.戸建その他_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.併用その他_設計内容説明書を混構造として表示, CStr(Not isMain))

            ' The bracketed structure label in the title comes from the detail type of the main or
            ' the sub construction, matching the flags above.
            Dim ConstructionForReport As String = ""
            If (isMain = True) Then
                ConstructionForReport = ZALRETRA.ZALRETRAConstants.GetConstructionForReport(_document.Overview.GetConstructionDetailType())
            Else
                ConstructionForReport = ZALRETRA.ZALRETRAConstants.GetConstructionForReport(_document.Overview.GetSubConstructionDetailType())
            End If

            ' Under the old standard the title ignores workPageKey; under any other style it
            ' branches on it. Construction methods other than 戸建て住宅 and 併用住宅 leave both titles
            ' unchanged.
            Select Case _document.Properties.ApplicationDtStyle
                Case ApplicationDtStyle.旧基準
                    If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        SetValue(DocumentLongTermKeys.戸建共通_タイトル, "設計内容説明書（長期優良住宅）【一戸建ての住宅用（" & ConstructionForReport & "）】")
                    ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        SetValue(DocumentLongTermKeys.併用共通_タイトル, "設計内容説明書（長期優良住宅）【併用住宅用（" & ConstructionForReport & "）】―住棟審査用―")
                    End If
                ' Work page keys other than the three listed below write no title, so a previously
                ' set title stays as it was.
                Case Else
                    ' 評価後 新基準
                    Select workPageKey
                        ' The administrative page uses the wording 長期使用構造等以外, while the ERI pages
                        ' below use 長期使用構造等.
                        Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_行政用
                            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                                SetValue(DocumentLongTermKeys.戸建共通_タイトル, "設計内容説明書（長期使用構造等以外）【一戸建ての住宅用（" & ConstructionForReport & "）】")
                            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                                SetValue(DocumentLongTermKeys.併用共通_タイトル, "設計内容説明書（長期使用構造等以外）【併用住宅用（" & ConstructionForReport & "）】")
                            End If
                        ' The mixed-structure FENLANIX page shares the plain FENLANIX page title.
                        ' The combined-use title carries the ―住棟審査用― suffix here but not on the
                        ' administrative page.
                        Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_ERI用, WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                                SetValue(DocumentLongTermKeys.戸建共通_タイトル, "設計内容説明書（長期使用構造等）【一戸建ての住宅用（" & ConstructionForReport & "）】")
                            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                                SetValue(DocumentLongTermKeys.併用共通_タイトル, "設計内容説明書（長期使用構造等）【併用住宅用（" & ConstructionForReport & "）】―住棟審査用―")
                            End If
                    End Select

            End Select

        End Sub
        ''' <summary>
        ''' 処理を行います。
        ''' </summary>
        Private Sub SyncLongTermConstructionReport2(Optional ByVal isMain As Boolean = True)

            ' The -1 start is overwritten at once; the grade is always read from measurement key
            ' 等級1_1, whether isMain is True or False.
            Dim Grade As Integer = -1

            Grade = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)

            Dim _ConstructionType As ConstructionTypes = ConstructionTypes.None
            If isMain = True Then
                _ConstructionType = _document.Overview.GetConstructionType()
            Else
                _ConstructionType = _document.Overview.GetSubConstructionType()
            End If


            ' Only 木造, S造 and RC造 write anything; None or any other type leaves all grade fields
            ' untouched.
            Select Case _ConstructionType
                Case ConstructionTypes.木造

                    ' The text field shows only grades 1 to 3. For example, grade 4 or a missing
                    ' value read as 0 gives an empty string.
                    If 0 < Grade AndAlso Grade < 4 Then
                        SetValue(DocumentLongTermKeys.木造第二面_2_等級, CStr(Grade))
                    Else
                        SetValue(DocumentLongTermKeys.木造第二面_2_等級, "")
                    End If

                    ' The checkbox pair is exclusive: grade 3 sets 等級3 to "True" and clears 等級2,
                    ' grade 2 does the reverse, and grade 1 clears both even though the text field
                    ' above shows "1".
                    Select Case Grade
                        Case 3
                            SetValue(DocumentLongTermKeys.木造第二面_2_等級3, "True")
                            SetValue(DocumentLongTermKeys.木造第二面_2_等級2, "")

                        Case 2
                            SetValue(DocumentLongTermKeys.木造第二面_2_等級3, "")
                            SetValue(DocumentLongTermKeys.木造第二面_2_等級2, "True")
                        Case Else
                            SetValue(DocumentLongTermKeys.木造第二面_2_等級3, "")
                            SetValue(DocumentLongTermKeys.木造第二面_2_等級2, "")
                    End Select

                ' The steel keys follow the same text-and-checkbox pattern as the wood case.
                Case ConstructionTypes.S造

                    If 0 < Grade AndAlso Grade < 4 Then
                        SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級, CStr(Grade))
                    Else
                        SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級, "")
                    End If

                    Select Case Grade
                        Case 3
                            SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級3, "True")
                            SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級2, "")

                        Case 2
                            SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級3, "")
                            SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級2, "True")
                        Case Else
                            SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級3, "")
                            SetValue(DocumentLongTermKeys.鉄骨第二面_2_等級2, "")
                    End Select


                ' The RC keys follow the same pattern again.
                Case ConstructionTypes.RC造

                    If 0 < Grade AndAlso Grade < 4 Then
                        SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級, CStr(Grade))
                    Else
                        SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級, "")
                    End If

                    Select Case Grade
                        Case 3
                            SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級3, "True")
                            SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級2, "")

                        Case 2
                            SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級3, "")
                            SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級2, "True")
                        Case Else
                            SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級3, "")
                            SetValue(DocumentLongTermKeys.ＲＣ第二面_2_等級2, "")
                    End Select
            End Select
        End Sub
        ''' <summary>
        ''' 処理を行います。
        ''' </summary>
        Private Sub SyncLongTermConstructionReport6(Optional ByVal isMain As Boolean = True)

            ' The region is stored as display text, so it is mapped back to a fixed-data item by
            ' its text, and OnlyNumber then gives that item's number for the form.
            Dim _EnergySavingRegionType As String = _document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分)
            Dim EnergySavingRegionTypes As DataFixedKeyObjectItem(Of EnergySavingRegionTypes, EnergySavingRegionTypeKeys) = FixedDatas.EnergySavingRegionTypes.ItemOfText(_EnergySavingRegionType)
            Dim Temp As Object = FixedDatas.EnergySavingRegionTypes.OnlyNumber(EnergySavingRegionTypes.Key)
            ' Temp is an Object compared late-bound under Option Strict Off. A "None" result
            ' becomes an empty string, so the form shows a blank rather than that word.
            If Temp = "None" Then
                Temp = ""
            End If

            Dim _ConstructionType As ConstructionTypes = ConstructionTypes.None
            If isMain = True Then
                _ConstructionType = _document.Overview.GetConstructionType()
            Else
                _ConstructionType = _document.Overview.GetSubConstructionType()
            End If


            Select Case _ConstructionType
                Case ConstructionTypes.木造

                    ' Each structure type writes both the detached (第三面) and the combined-use
                    ' (第五面) keys, so whichever form is printed holds the region.
                    SetValue(DocumentLongTermKeys.戸建木造第三面_6_地域, CStr(Temp))
                    SetValue(DocumentLongTermKeys.併用木造第五面_6_地域, CStr(Temp))

                ' S造 writes the same 木造 region keys as wood; only RC造 uses the RC keys.
                Case ConstructionTypes.S造

                    SetValue(DocumentLongTermKeys.戸建木造第三面_6_地域, CStr(Temp))
                    SetValue(DocumentLongTermKeys.併用木造第五面_6_地域, CStr(Temp))

                Case ConstructionTypes.RC造


                    SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_6_地域, CStr(Temp))
                    SetValue(DocumentLongTermKeys.併用ＲＣ第五面_6_地域, CStr(Temp))
            End Select
        End Sub

        ''' <summary>
        ''' Holds three strings that start as empty strings rather than Nothing.
        ''' </summary>
        Private Class ClientStructureClass
            Public Property CompanyName As String = ""
            Public Property PersonName As String = ""
            Public Property Address As String = ""
        End Class

#End Region

    End Class

End Namespace
