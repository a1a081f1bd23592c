' Copies the 9_2 entries of the design page into the long-term template, but only for documents
' whose construction method is ConstructionMethodKeys.併用住宅. The grade stored under
' DocumentMeasurementKeys.等級9_2 picks which set of DocumentDesignKeys is read. Every grade writes
' into the same DocumentLongTermKeys slots, so the grade changes only the source, not the
' destination. Each value passes from the unqualified GetValue straight into
' _document.TemplateLongTerm.SetValue. Nothing is cleared first, so any slot a grade does not
' write keeps its earlier content.
Option Strict Off
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase

    ''' <summary>
    ''' The work depends only on _document: its Properties.ConstructionMethod and the 等級9_2
    ''' measurement read at entry. _document must be set before the call, because it is dereferenced
    ''' without a check. Each branch is a straight run of read-then-write pairs, so a second call
    ''' with unchanged inputs writes the same values again.
    ''' </summary>
    Private Sub AfterEdit9(ByVal construction As ConstructionTypes)
        ' v is a scratch holder reused by every pair. Its starting value never reaches SetValue,
        ' because each write below follows a fresh GetValue, and the 91 branch writes a literal
        ' instead.
        Dim v As String = ""
        ' For any other construction method the method returns without touching the long-term
        ' template, so previously copied 9_2 values stay as they were.
        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
            ' The grade is read once as an integer. Values other than 5, 4, 3, 2, 1 and 91 match
            ' no Case and write nothing; for example, a stored 0 or 6 leaves every 9_2 slot
            ' untouched.
            Select Case _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2)
                ' Grade 5 copies fifteen values. Each 併用高齢者等級5_9_2_ key is paired with the
                ' 併用木造第四面_9_2_ key that has the same suffix.
                Case 5
                    ' SetValue receives whatever string GetValue returns, with no conversion or
                    ' check in this method.
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用廊下_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用廊下_119条126条1項)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_勾配等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_蹴込み)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_形式等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーター_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーター利用_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_エレベーター, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーター仕様)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター仕様, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーターホールの広さ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーターホールの広さ, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級5_9_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所, v)
                ' Grade 4 copies the same fifteen suffixes as grade 5, reading from the 等級4 keys
                ' instead. Because the two lists match, either grade leaves the same set of slots
                ' filled.
                Case 4
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用廊下_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用廊下_119条126条1項)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_勾配等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_蹴込み)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_形式等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーター_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーター利用_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_エレベーター, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーター仕様)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター仕様, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーターホールの広さ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーターホールの広さ, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級4_9_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所, v)
                ' Grade 3 copies nineteen values: the fifteen of grades 5 and 4, plus the
                ' 勾配等_エレベーター, 蹴込み_エレベーター, 幅員 and エレベーター利用_共用階段 slots. If the grade later changes
                ' from 3 to 5, those four slots keep the grade 3 values, because grade 5 never
                ' writes them.
                Case 3
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用廊下_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用廊下_119条126条1項)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_勾配等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等, v)
                    ' Each _エレベーター variant follows its base entry (勾配等, then 蹴込み) and reads its
                    ' own design key. The base slot and the variant slot can therefore hold
                    ' different values.
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_勾配等_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等_エレベーター, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_蹴込み)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_蹴込み_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み_エレベーター, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_形式等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準, v)
                    ' 幅員 is written only in this branch; no other grade reads or writes a 幅員 key.
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_幅員)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_幅員, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター利用_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_エレベーター, v)
                    ' エレベーター利用_共用階段 is also written only for grade 3. It sits next to the
                    ' エレベーター利用_エレベーター value, which grades 5, 4 and 3 all copy.
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター利用_共用階段)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_共用階段, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター仕様)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター仕様, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーターホールの広さ)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーターホールの広さ, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級3_9_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所, v)
                ' Grade 2 copies thirteen values: the 共用廊下 and 共用階段 entries, including both
                ' _エレベーター variants, then 平面図, 矩計図 and the two 自由記載箇所 fields. It writes none of the
                ' エレベーター slots (該当なし, 利用, 仕様, ホールの広さ), so those keep whatever an earlier grade put
                ' there.
                Case 2
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用廊下_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用廊下_119条126条1項)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_勾配等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_勾配等_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等_エレベーター, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_蹴込み)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_蹴込み_エレベーター)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み_エレベーター, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_形式等)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級2_9_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所, v)
                ' Grade 1 copies eight values: the two 共用廊下 entries, 共用階段_該当なし and 共用階段_基準, then
                ' 平面図, 矩計図 and the two 自由記載箇所 fields. Slots such as 共用階段_勾配等, 共用階段_形式等 or エレベーター仕様
                ' are not written here.
                Case 1
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用廊下_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用廊下_119条126条1項)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用階段_該当なし)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用階段_基準)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_平面図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_矩計図)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_自由記載箇所チェック)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック, v)
                    v = GetValue(DocumentDesignKeys.併用高齢者等級1_9_2_自由記載箇所)
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所, v)
                ' 91 is handled apart from grades 1 to 5. It reads no design value at all and only
                ' sets the 等級_該当無 slot.
                Case 91
                    ' The flag is stored as the string "True", in line with the string values
                    ' passed to SetValue above. No other branch of this method writes 等級_該当無, so
                    ' choosing a grade from 1 to 5 later does not clear the stored "True" here.
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.併用木造第四面_9_2_等級_該当無, "True")
            End Select
        End If
    End Sub
End Class
End Namespace
