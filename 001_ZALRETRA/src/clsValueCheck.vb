' Checks the ground-improvement method text of the active document against word lists read from
' NGWORDS.txt in the startup folder. ChkDataValues chooses the RC/steel or wooden-structure keys
' by construction type, requires a method when improvement is ticked, then runs ChkNGPtn for list
' 1 (allowable ground stress) and, only if that passes, for list 2 (pile-like improved ground).
' ChkNGPtn rejects text containing a listed word unless pfEscapeword finds a list-3 exclusion word
' in it. Any resulting message is returned through pMsgVal and shown in a dialog.
Option Compare Text

Public Class clsValueCheck

    ''' <summary>
    ''' Holds the root from the latest ChkDataValues call; nothing else in the class reads it.
    ''' </summary>
    Private _Root As ZALRETRA.Root = Nothing

    Public Function ChkDataValues(ByVal root As ZALRETRA.Root, ByRef pMsgVal As String) As Boolean
        Dim bRtn As Boolean = False
        Dim sMsg As String = String.Empty

        Try
            _Root = root
            Dim TextVal As String = String.Empty

            Select Case _Root.ActiveDocument.Overview.GetConstructionType

                Case DocumentObjects.ConstructionTypes.RC造, DocumentObjects.ConstructionTypes.S造
                    '地盤改良方法
                    TextVal = _Root.ActiveDocument.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建併用鉄骨RC_地盤改良方法)
                    ' A method is required only when the improvement flag is on; an empty method
                    ' with the flag off passes, since ChkNGPtn skips empty text.
                    If TextVal.Length = 0 And _Root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用鉄骨RC_地盤改良有) = True Then
                        '地盤改良有かつ地盤改良方法にデータがない場合
                        sMsg = "「地盤改良方法」の値がありません。値を確認してください"
                    Else
                        '各チェック項目のワードチェックの処理
                        ' １：地盤の許容応力度
                        sMsg = ChkNGPtn(TextVal, _Root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用鉄骨RC_地盤の許容応力度), 1)
                        ' List 2 is checked only when list 1 produced no message, so at most one
                        ' message is reported.
                        If sMsg.Length > 0 Then

                        Else
                            ' ２：杭状改良地盤
                            sMsg = ChkNGPtn(TextVal, _Root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用鉄骨RC_杭状改良地盤チェック), 2)
                            If sMsg.Length > 0 Then

                            End If
                        End If
                    End If

                Case DocumentObjects.ConstructionTypes.木造
                    '地盤改良方法
                    TextVal = _Root.ActiveDocument.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建併用木造構造_地盤改良方法)
                    If TextVal.Length = 0 And _Root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用木造構造_地盤改良有) = True Then
                        '地盤改良有かつ地盤改良方法にデータがない場合
                        sMsg = "「地盤改良方法」の値がありません。値を確認してください"
                    Else
                        '各チェック項目のワードチェックの処理
                        ' １：地盤の許容応力度
                        sMsg = ChkNGPtn(TextVal, _Root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用木造構造_地盤の許容応力度), 1)
                        If sMsg.Length > 0 Then

                        Else
                            ' ２：杭状改良地盤
                            sMsg = ChkNGPtn(TextVal, _Root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用木造構造_杭状改良地盤チェック), 2)
                            If sMsg.Length > 0 Then

                            End If
                        End If
                    End If

                ' Other construction types leave sMsg empty and pass.
                Case Else

            End Select

            If sMsg.Length = 0 Then
                bRtn = True
            Else
                ' pMsgVal is written only on failure; on success the caller's value is left as it
                ' was.
                pMsgVal = sMsg
                bRtn = False
            End If

        Catch ex As Exception
            ' An exception returns False without setting pMsgVal.
            bRtn = False
        Finally
            If sMsg.Length > 0 Then
                ' Runs from Finally, so the dialog appears for any non-empty message, including
                ' one set before an exception.
                MessageBox.Show(sMsg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
        Return bRtn
    End Function

#Region " 「地盤の許容応力度」or「杭状改良地盤」入力時の「地盤改良方法」データチェック"

    Private Function ChkNGPtn(ByVal pTxt As String, ByVal pBool As Boolean, ByVal pFlg As Integer) As String
        Dim sRtnMsg As String = String.Empty
        Dim sMsg As String = String.Empty
        Dim sBufAry As New List(Of String)
        Dim sTextVal As String = String.Empty

        Try
            ' No check unless there is text and the matching display flag is on; the text is then
            ' converted to full-width with locale 1041 so half-width input matches, which means
            ' words in the file must be full-width to be found.
            If pTxt.Length > 0 And pBool = True Then
                'データがある場合
                sTextVal = StrConv(pTxt, VbStrConv.Wide, 1041)

                sBufAry.Clear()

                'NGデータを読み込む
                Call ReadNGWORDS(pFlg, sBufAry)
                '入力データとNGデータを比較
                For L1 As Integer = 0 To sBufAry.Count - 1
                    If sTextVal.IndexOf(sBufAry(L1)) >= 0 Then
                        ' pfEscapeword gets the original text and does its own conversion.
                        If pfEscapeword(pTxt) = False Then
                            Select Case pFlg
                                Case 1
                                    sMsg = "「地盤の許容応力度」を表示する場合における「地盤改良方法」が不適切です。値を確認してください"
                                Case 2
                                    sMsg = "「杭状改良地盤」を表示する場合における「地盤改良方法」が不適切です。値を確認してください"
                            End Select

                            sRtnMsg = sMsg
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ' A failure during the check becomes a message, so ChkDataValues reports failure.
            sRtnMsg = "チェック処理が異常終了しました。"
        End Try

        Return sRtnMsg
    End Function

    ''' <summary>
    ''' Each line is "list,word"; lines whose first field equals pFlg are appended, and any pFlg
    ''' other than 1, 2 or 3 reads list 1. The file is read again on every call, and a missing file
    ''' adds nothing, so no word check fails.
    ''' </summary>
    Private Sub ReadNGWORDS(ByVal pFlg As Integer, ByRef pNGLIST As List(Of String))
        Dim sPath As String = Application.StartupPath & "\NGWORDS.txt"

        Try
            'NGWORDSファイルを読む
            If System.IO.File.Exists(sPath) = False Then Exit Sub
            Using objCSVFile As New IO.StreamReader(sPath, System.Text.Encoding.GetEncoding("utf-8"))

            While objCSVFile.Peek > -1
                Dim sItemArray As String
                Dim sBufSplit() As String

                sItemArray = objCSVFile.ReadLine
                ' Empty lines are skipped; words are not trimmed, so spaces next to the comma
                ' become part of the word. A matching line with no comma raises an error that is
                ' caught below, ending the read.
                If sItemArray.Length > 0 Then
                    sBufSplit = Split(sItemArray, ",")
                    Select Case pFlg
                        Case 1
                            If sBufSplit(0) = "1" Then
                                pNGLIST.Add(sBufSplit(1))
                            End If
                        Case 2
                            If sBufSplit(0) = "2" Then
                                pNGLIST.Add(sBufSplit(1))
                            End If
                        Case 3
                            If sBufSplit(0) = "3" Then
                                pNGLIST.Add(sBufSplit(1))
                            End If
                        Case Else
                            If sBufSplit(0) = "1" Then  '再確認
                                pNGLIST.Add(sBufSplit(1))
                            End If
                    End Select
                End If
            End While
            End Using
        Catch ex As Exception
            ' Reading errors are shown here and the words gathered so far are kept.
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Function pfEscapeword(ByVal pWord As String) As Boolean
        Dim bRtn As Boolean = False
        Dim sTextVal As String = String.Empty
        Dim sBufAry As New List(Of String)

        Try

            sTextVal = StrConv(pWord, VbStrConv.Wide)
            '除外データを読み込む
            Call ReadNGWORDS(3, sBufAry)
            '入力データと除外データを比較
            For L1 As Integer = 0 To sBufAry.Count - 1
                ' One exclusion word anywhere in the text exempts it from every word of the list
                ' being checked.
                If sTextVal.IndexOf(sBufAry(L1)) >= 0 Then
                    bRtn = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' On error no exemption is given.
            bRtn = False
        End Try
        Return bRtn
    End Function

#End Region

End Class
