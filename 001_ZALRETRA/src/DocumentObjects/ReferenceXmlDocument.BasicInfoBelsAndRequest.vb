' Reads a reference XML document and copies its values into the in-memory document held in
' _document, as one part of a partial class. Each method walks the direct child elements of the
' node it receives and switches on the element name. It then writes the element text into
' Properties, ApplicationSummary, Overview or TemplateLongTerm through SetValue or a property.
' belsshinsei sends its sections to shinsei_gaiyou, bels_shinsei_gaiyou and sheet3. iraisyo first
' reads applicant flags already stored in ApplicationSummary, so those flags must be set before it
' runs. Option Compare Text makes element-name and value comparisons below case-insensitive.
Option Compare Text

Imports System.Xml
Imports CommonDataObjects
Imports Belsara.FixedDataObjects

Namespace DocumentObjects
    Partial Public Class ReferenceXmlDocument

#Region "コンバートメソッド"

#Region "【共通】基本情報の取り込み"
        ''' <summary>
        ''' Copies the building kind and subject name from a basic information node. Every child
        ''' node must be an element, because the loop casts each one to XmlElement.
        ''' </summary>
        Private Sub basic_info(ByVal dataNode As XmlElement)
            For Each e As XmlElement In dataNode.ChildNodes
                ' Because of Option Compare Text, an element named "KEN" or "T_Name" is matched
                ' just as the lowercase name is.
                Select Case e.Name
                    Case "ken"
                        ' Only "1" and "2" are mapped; any other value, including empty text,
                        ' leaves ConstructionMethod as it was.
                        Select Case e.InnerText
                            Case "1"
                                _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅
                            Case "2"
                                _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅
                        End Select
                    Case "t_name"
                        _document.Properties.SubjectName = e.InnerText
                End Select
            Next
        End Sub
#End Region

#Region "【別表】別表1(建売新築等)申請書の取り込み"
        ''' <summary>
        ''' 別表での取込み
        ''' </summary>
        Private Sub belsshinsei(ByVal categoryNode As XmlElement)
            ' Dispatches each child section of the category node in document order, so a later
            ' section can overwrite a value set by an earlier one.
            For Each e As XmlElement In categoryNode.ChildNodes
                Select Case e.Name
                    Case "basic_info"
                        ' Only t_name is read here; a ken element inside this basic_info is
                        ' ignored, unlike in basic_info.
                        For Each item As XmlElement In e.ChildNodes
                            If item.Name = "t_name" Then
                                _document.Properties.SubjectName = item.InnerText
                            End If
                        Next
                    Case "shinsei_gaiyou"
                        ' The shared handler runs first with argument 1, then the bels-specific
                        ' one on the same node, so any key both write keeps the value from
                        ' bels_shinsei_gaiyou.
                        shinsei_gaiyou(1, e)
                        bels_shinsei_gaiyou(e)
                    Case "sheet3"
                        sheet3(e)
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Maps applicant and agent elements to the company-name-kana key of the matching applicant
        ''' slot and hands each one to importApplicant, along with the register reference type it
        ''' belongs to.
        ''' </summary>
        Private Sub bels_shinsei_gaiyou(ByVal dataNode As XmlElement)
            For Each Node As XmlElement In dataNode.ChildNodes
                Dim tEnumItem As DocumentApplicationSummaryKeys = DocumentApplicationSummaryKeys.None
                Select Case Node.Name
                    ' shinseisya is the main requester, fuku_shinseisya_1 to _5 fill requester
                    ' slots 1 to 5, and dairisya is imported with the agent reference type.
                    Case "shinseisya"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ
                        ' importApplicant is called only when the chosen key's numeric value is
                        ' above zero.
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "fuku_shinseisya_1"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "fuku_shinseisya_2"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "fuku_shinseisya_3"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "fuku_shinseisya_4"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "fuku_shinseisya_5"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "dairisya"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_代理者_会社名カナ
                        If CType(tEnumItem, DocumentApplicationSummaryKeys) > 0 Then importApplicant(Node, RegisteredCompany.ReferenceTypes.代理者, tEnumItem)
                    Case "etc"
                        ' Splits the remarks on commas into up to three remark keys. For example,
                        ' "a,b,c,d" sets 備考1=a, 備考2=b and 備考3=c, and drops d. Text with no comma
                        ' fills only 備考1 and leaves 備考2 and 備考3 unchanged. Empty text still gives
                        ' one empty piece, so 備考1 is written as "".
                        Dim s As String() = Node.InnerText.Split(CChar(","))
                        If s.Count > 0 Then
                            tEnumItem = DocumentApplicationSummaryKeys.設計_備考1
                            _document.ApplicationSummary.SetValue(DirectCast(tEnumItem, DocumentApplicationSummaryKeys), s(0))
                        End If
                        If s.Count > 1 Then
                            tEnumItem = DocumentApplicationSummaryKeys.設計_備考2
                            _document.ApplicationSummary.SetValue(DirectCast(tEnumItem, DocumentApplicationSummaryKeys), s(1))
                        End If
                        If s.Count > 2 Then
                            tEnumItem = DocumentApplicationSummaryKeys.設計_備考3
                            _document.ApplicationSummary.SetValue(DirectCast(tEnumItem, DocumentApplicationSummaryKeys), s(2))
                        End If
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Copies the site address, energy region, floor counts, structure and area values into
        ''' Overview. Most fields are stored as raw text.
        ''' </summary>
        Private Sub sheet3(ByVal dataNode As XmlElement)
            ' These working variables are shared by several cases, and each case resets them
            ' before use, so no value carries over between elements.
            Dim tChiikiName As String
            Dim tBuffer As String
            Dim ck As Boolean
            For Each Node As XmlElement In dataNode.ChildNodes
                Select Case Node.Name
                    Case "syozaichi"
                        ' The four address parts go to four separate Overview keys; address
                        ' elements that are missing leave their keys untouched.
                        For Each e As XmlElement In Node.ChildNodes
                            Select Case e.Name
                                Case "address1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名都道府県, e.InnerText)
                                Case "address2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名市区郡, e.InnerText)
                                Case "address3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名区町村, e.InnerText)
                                Case "address4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名番地, e.InnerText)
                            End Select
                        Next
                    Case "chiiki"
                        ' Reset so that a region number with no match stores an empty region name
                        ' instead of keeping an earlier value.
                        tChiikiName = ""
                        ' Finds the region whose key, after OnlyNumber, equals the element text;
                        ' the first match wins and its display text is stored.
                        For Each item In FixedDatas.EnergySavingRegionTypes
                            If FixedDatas.EnergySavingRegionTypes.OnlyNumber(item.Key) = Node.InnerText Then
                                tChiikiName = item.Text
                                Exit For
                            End If
                        Next
                        _document.Overview.SetValue(DocumentOverviewKeys.温熱環境地域区分, tChiikiName)
                    Case "floor"
                        _document.Overview.SetValue(DocumentOverviewKeys.地上, Node.InnerText)
                    Case "basement"
                        _document.Overview.SetValue(DocumentOverviewKeys.地下, Node.InnerText)
                    Case "kouzou" '構造
                        ' Empty text writes nothing. Text that equals the text of a
                        ' ConstructionDetailTypes item goes to 構造. Any other text goes to 構造入力, so
                        ' a value that is not in the list is kept as typed instead of being
                        ' rejected.
                        tBuffer = Node.InnerText
                        If tBuffer.Length > 0 Then
                            ck = False
                            For Each item In FixedDatas.ConstructionDetailTypes
                                If item.Text = Node.InnerText Then
                                    ck = True
                                    Exit For
                                End If
                            Next
                            If ck = True Then
                                _document.Overview.SetValue(DocumentOverviewKeys.構造, Node.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.構造入力, Node.InnerText)
                            End If
                        End If
                    ' Applies the same list check to the partial structure: listed text goes to 一部
                    ' and other non-empty text goes to 一部入力.
                    Case "kouzou_s" '一部構造
                        tBuffer = Node.InnerText
                        If tBuffer.Length > 0 Then
                            ck = False
                            For Each item In FixedDatas.ConstructionDetailTypes
                                If item.Text = Node.InnerText Then
                                    ck = True
                                    Exit For
                                End If
                            Next
                            If ck = True Then
                                _document.Overview.SetValue(DocumentOverviewKeys.一部, Node.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.一部入力, Node.InnerText)
                            End If
                        End If
                    ' Total floor area and the two dwelling-unit values are copied as text with no
                    ' number check.
                    Case "nobe_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.延べ面積, Node.InnerText)
                    Case "jyuko_all"
                        _document.Overview.SetValue(DocumentOverviewKeys.建物全体, Node.InnerText)
                    Case "h_jyuko"
                        _document.Overview.SetValue(DocumentOverviewKeys.評価対象住戸, Node.InnerText)
                End Select
            Next
        End Sub
#End Region

#Region "${国土交通}依頼書 のコンバートメソッド"
        ''' <summary>
        ''' Imports the request form. Applicants are sent to importApplicant, and form fields are
        ''' written into either the single-name or the two-name template keys, depending on whether
        ''' any requester slot is flagged for display on the first page.
        ''' </summary>
        Private Sub iraisyo(ByVal dataNode As XmlElement)
            ' -1 means no requester slot 1 to 5 is flagged, which selects the single-name (一名用)
            ' keys; any other value selects the two-name (二名用) keys.
            Dim tTarget = -1
            Dim tBool As Boolean = True
            ' The slots are checked from 1 to 5 and the first True flag wins. Only the difference
            ' between -1 and any slot number is used below, so a flag on slot 3 acts the same as
            ' one on slot 1.
            If tBool = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                tTarget = 1
            ElseIf tBool = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                tTarget = 2
            ElseIf tBool = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                tTarget = 3
            ElseIf tBool = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                tTarget = 4
            ElseIf tBool = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                tTarget = 5
            End If

            For Each Node As XmlElement In dataNode.ChildNodes
                Dim tEnumItem As DocumentApplicationSummaryKeys = DocumentApplicationSummaryKeys.None
                Select Case Node.Name
                    ' Unlike bels_shinsei_gaiyou, these calls have no positive-key check, and the
                    ' representative fills the main requester slot while renmei_1 to _5 fill slots
                    ' 1 to 5.
                    Case "iraisya_daihyou"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "iraisya_renmei_1"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "iraisya_renmei_2"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "iraisya_renmei_3"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "iraisya_renmei_4"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "iraisya_renmei_5"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.依頼者, tEnumItem)
                    Case "dairisya"
                        tEnumItem = DocumentApplicationSummaryKeys.長期_代理者_会社名カナ
                        importApplicant(Node, RegisteredCompany.ReferenceTypes.代理者, tEnumItem)
                    ' Certification category, intended use and dwelling sections are handled by
                    ' separate methods that receive the whole element.
                    Case "nintei_kubun"
                        iraisyo_nintei_kubun(Node)
                    ' Both flags are always written as "True" or "False". "1" marks 有 and "2"
                    ' marks 無, and any other value writes False to both.
                    Case "heigan" '併願
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価申請_有, CStr(Node.InnerText = "1"))
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_無, CStr(Node.InnerText = "2"))
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価申請_有, CStr(Node.InnerText = "1"))
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_無, CStr(Node.InnerText = "2"))
                        End If
                    ' Unlike heigan, only "", "1" and "2" are handled. "1" selects the same agency
                    ' and "2" another agency, while any other value leaves both keys as they were.
                    Case "heigan_kikan" '併願機関
                        If tTarget = -1 Then
                            Select Case Node.InnerText
                                Case ""
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_同一の機関, CStr(False))
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_他機関, CStr(False))
                                Case "1"
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_同一の機関, CStr(True))
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_他機関, CStr(False))
                                Case "2"
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_同一の機関, CStr(False))
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_他機関, CStr(True))
                            End Select
                        Else
                            Select Case Node.InnerText
                                Case ""
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_同一の機関, CStr(False))
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_他機関, CStr(False))
                                Case "1"
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_同一の機関, CStr(True))
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_他機関, CStr(False))
                                Case "2"
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_同一の機関, CStr(False))
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_他機関, CStr(True))
                            End Select
                        End If
                    ' The agency name and planned date are stored as raw text; the date is not
                    ' parsed or checked.
                    Case "agency_name" '所管行政庁名
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_所管行政庁名, Node.InnerText)
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_所管行政庁名, Node.InnerText)
                        End If
                    Case "nintei_Dt" '申請予定日 年月日
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_申請予定日_年月日, Node.InnerText)
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_申請予定日_年月日, Node.InnerText)
                        End If
                    Case "nintei_katsuyou"
                        iraisyo_nintei_katsuyou(Node)
                    Case "jyuutaku"
                        iraisyo_jyuutaku(Node)
                    ' The certificate number, date and issuer fill the change-request template
                    ' keys, and the same one-name or two-name choice applies.
                    Case "tekigousyo_no"
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_1_適合証交付番号, Node.InnerText)
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_1_適合証交付番号, Node.InnerText)
                        End If
                    Case "tekigousyo_dt"
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_2_適合証交付年月日, Node.InnerText)
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_2_適合証交付年月日, Node.InnerText)
                        End If
                    Case "teki_koufusya"
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_3_適合証を交付した者, Node.InnerText)
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_3_適合証を交付した者, Node.InnerText)
                        End If
                    Case "henkougaiyou"
                        ' Only the first comma-separated piece is stored, as line one of the
                        ' change summary. For example, "a,b" stores "a" and discards "b".
                        Dim tBuff As String() = Split(Node.InnerText, ",", , CompareMethod.Text)
                        If tTarget = -1 Then
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_4_変更の概要_1行目, If(tBuff.Length > 0, tBuff(0), ""))
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_4_変更の概要_1行目, If(tBuff.Length > 0, tBuff(0), ""))
                        End If
                End Select
            Next
        End Sub
#End Region

#End Region

    End Class
End Namespace
