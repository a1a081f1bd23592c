Imports ZALRETRA

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits DocumentObjects.SimpleDocumentBase

#Region "設計者"

    ''' <summary>
    ''' 設計者同期
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignAttorney_Separate()
        ' Applicants 3, 4 and 5 of the application summary fill requester slots 1, 2 and 3 of the
        ' attorney attachment. The applicant number is always two higher than the slot number, and
        ' applicants 1 and 2 are not read here. Each slot gets an upper and a lower address line
        ' and an upper and a lower name line.
        Dim strValue As String = ""
        '依頼者3
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_都道府県)
        ' Prefecture, city and ward are joined with no separator, so the upper address line is the
        ' three parts run together. An empty part simply drops out of the result.
        strValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_市区郡)
        ' The ward or town part is the last piece joined onto the upper line. If GetValue returns
        ' Nothing for a part, VB's & treats it as an empty string. So a prefecture "P", an empty
        ' city and a ward "W" give "PW", with nothing to show that a part was missing.
        strValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_区町村)
        '設計者住所_上段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者1_住所_上段, strValue)

        '設計者住所_下段
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_番地)
        ' The lower address line holds only the street number, kept apart from the joined upper
        ' line.
        SetValue(DocumentDesignKeys.委任状別紙_依頼者1_住所_下段, strValue)

        '設計者氏名_会社名
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名)
        '設計者氏名_上段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者1_氏名_上段, strValue)

        '設計者氏名_氏名
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名)
        '設計者氏名_下段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者1_氏名_下段, strValue)

        '設計者住所_上段
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_都道府県)
        ' Same layout as applicant 3, here written to requester slot 2: joined address on top,
        ' street number below, company name on top, person name below.
        strValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_市区郡)
        ' Applicant 4's upper line was started with a plain assignment at the prefecture read, not
        ' with &=. That drops whatever strValue still held from applicant 3's lower name line, so
        ' only the three applicant 4 parts are joined here.
        strValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_区町村)
        '設計者住所_上段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者2_住所_上段, strValue)

        '設計者住所_下段
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_番地)
        ' The street number is again taken with a plain assignment, which drops the joined address
        ' just written. Slot 2's lower line therefore holds the street number alone, matching slot
        ' 1.
        SetValue(DocumentDesignKeys.委任状別紙_依頼者2_住所_下段, strValue)

        '設計者氏名_会社名
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名)
        '設計者氏名_上段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者2_氏名_上段, strValue)

        '設計者氏名_氏名
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名)
        '設計者氏名_下段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者2_氏名_下段, strValue)

        '設計者住所_上段
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_都道府県)
        ' Same layout again, with applicant 5 going to requester slot 3.
        strValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_市区郡)
        ' Applicant 5 is the last applicant read, and slot 3 is the last requester slot written.
        ' No applicant above 5 is read, so any further applicant has no slot on this attachment.
        strValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_区町村)
        '設計者住所_上段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者3_住所_上段, strValue)

        '設計者住所_下段
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_番地)
        ' Applicant 5's street number goes on its own to slot 3's lower line, as for the other two
        ' slots. This is the last address value the method writes.
        SetValue(DocumentDesignKeys.委任状別紙_依頼者3_住所_下段, strValue)

        '設計者氏名_会社名
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名)
        '設計者氏名_上段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者3_氏名_上段, strValue)

        '設計者氏名_氏名
        strValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名)
        '設計者氏名_下段
        SetValue(DocumentDesignKeys.委任状別紙_依頼者3_氏名_下段, strValue)
    End Sub

#End Region

#Region "構造計算方法"

    ''' <summary>
    ''' 構造計算方法に関する同期
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SuncDesignMeasurement_k()
        ' Fills the single-family evaluation sheet in this order: building name, location,
        ' designer, then each evaluation method with its certification numbers. The clearing loop
        ' runs first, so any write below that lands in its range is not wiped afterwards.
        Dim strValue As String = ""
        '構造計算方法
        '初期化
        For num As DocumentDesignKeys = DocumentDesignKeys.評価方法併用_評価方法1_1 To CType(50220102, DocumentDesignKeys)
            ' Steps through the enum's underlying values from the first combined-method key up to
            ' the key with value 50220102, both ends included, and blanks each one. Renumbering or
            ' reordering DocumentDesignKeys changes which fields get blanked.
            SetValue(num, "")
        Next
        ' Some fields lie outside the clearing range and are not written below. Those fields keep
        ' whatever they held before this call. A new field added to this sheet must either be
        ' written here or fall within that range, or a stale value can survive a resync.
        strValue = ""
        '建築物の名称
        strValue = _document.Properties.SubjectName
        ' The building name comes from the document properties, not from the overview that
        ' supplies the address.
        SetValue(DocumentDesignKeys.評価方法戸建_建築物の名称, strValue)
        '建築物所在地_上段
        strValue = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        ' The location parts are joined in a fixed order: prefecture, city, ward, then street
        ' number. Changing the order of these reads changes the printed address.
        strValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        strValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        ' With parts P, C, W and street number N, the upper location line becomes "PCWN". The
        ' attorney attachment keeps its street number on a separate lower line, but here the
        ' street number stays on the same line.
        strValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        ' Unlike the attorney sheet, all four address parts, including the street number, are
        ' joined onto the upper location line with no separator. The lower location line is not
        ' written here.
        SetValue(DocumentDesignKeys.評価方法戸建_建築物の所在地_上段, strValue)

        '設計者の名前
        strValue = Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
        ' The separator is a full-width space, and it is appended whether or not either name is
        ' present. An empty company name leaves the designer field starting with that space, and
        ' an empty person name leaves it trailing.
        strValue &= "　"
        ' The person name comes from the designer fields of the application summary, read through
        ' Me.Document. The attorney sheet instead reads the applicant 3 to 5 fields, and the
        ' building and measurement values here are read through _document.
        strValue &= Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
        ' Company and person name share this one field. The attorney attachment puts them on
        ' separate upper and lower name lines instead.
        SetValue(DocumentDesignKeys.評価方法戸建_設計者等の氏名, strValue)


        '評価方法1_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_1))
        ' Method fields go through ZALRETRAConstants.GetMethodString before being set, while the
        ' certification numbers below are copied as stored.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_1, strValue)
        '認定番号1
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_1_1)
        ' Each certification number keeps its three indices when copied, so measurement key
        ' 認定書番号1_1_1 goes to design key 認定番号等1_1_1. Pairing a source with a target that has other
        ' indices would print the number against the wrong method row.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_1_2)
        ' Whatever GetValue returns is written, an empty value included. A method with only one
        ' certification number therefore leaves its second field holding that empty value, not an
        ' older number.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_1_2, strValue)
        '評価方法1_2
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_2))
        ' Method 1_2 follows the same three steps as 1_1: the converted method string, then its
        ' two numbers in index order 1 and 2.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_2, strValue)
        '認定番号2
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_2_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_2_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_2_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_2_2, strValue)
        '評価方法1_3
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_3))
        ' Method 1_3 follows the same pattern, with its numbers at 1_3_1 and 1_3_2.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_3, strValue)
        '認定番号3
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_3_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_3_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_3_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_3_2, strValue)
        '評価1_4
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_4))
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_4, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_4_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_4_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_4_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_4_2, strValue)
        '評価方法1_5
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_5))
        ' Methods 1_1 to 1_7 form one unbroken run. Unlike sections 2 and 8, section 1 skips no
        ' method number.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_5, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_5_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_5_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_5_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_5_2, strValue)
        '評価方法1_6
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_6))
        ' Method 1_6 keeps the two-number layout, and its numbers go to 1_6_1 and 1_6_2.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_6, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_6_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_6_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_6_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_6_2, strValue)
        '評価方法1_7
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法1_7))
        ' Method 1_7 is the last of section 1. The next write jumps to section 2.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法1_7, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_7_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_7_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号1_7_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等1_7_2, strValue)
        '評価方法2_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法2_1))
        ' Section 2 fills only 2_1, 2_4, 2_5 and 2_6. Every other method in the section 1 to 10
        ' run carries two certification numbers unless noted.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法2_1, strValue)
        ' The numbers for 2_1 are written in order, 2_1_1 then 2_1_2, each to the matching index
        ' on the sheet.
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_1_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_1_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_1_2, strValue)
        '評価方法2_4
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法2_4))
        ' Methods 2_2 and 2_3 get no write here. Their sheet fields keep whatever the clearing
        ' loop or earlier code left in them, and 2_4 follows directly after 2_1.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法2_4, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_4_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_4_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_4_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_4_2, strValue)
        '評価方法2_5
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法2_5))
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法2_5, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_5_1)
        ' Method 2_5's two numbers are copied straight across with matching indices, like every
        ' number in this method.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_5_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_5_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_5_2, strValue)
        '評価方法2_6
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法2_6))
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法2_6, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_6_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_6_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号2_6_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等2_6_2, strValue)
        '評価方法3_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法3_1))
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法3_1, strValue)
        ' The four numbers for 3_1 are copied in order 1 to 4. Each target index matches its
        ' source index, so 3_1_3 lands in the third number field of 3_1.
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号3_1_1)
        ' 3_1 carries four certification numbers instead of two.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等3_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号3_1_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等3_1_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号3_1_3)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等3_1_3, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号3_1_4)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等3_1_4, strValue)
        '評価方法4_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法4_1))
        ' Section 4 fills only 4_1, and it uses the usual two numbers.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法4_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号4_1_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等4_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号4_1_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等4_1_2, strValue)
        '評価方法5_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法5_1))
        ' 5_1 reads eight numbers, 5_1_1 to 5_1_8, and writes each one to the matching field on
        ' the sheet.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法5_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_1)
        ' 5_1 and 5_2 each carry eight certification numbers.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_3)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_3, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_4)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_4, strValue)
        ' The indices keep matching at the fifth number: 5_1_5 is read and then written to
        ' 認定番号等5_1_5.
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_5)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_5, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_6)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_6, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_7)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_7, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_1_8)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_1_8, strValue)
        '評価方法5_2
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法5_2))
        ' 5_2 repeats the eight-number layout of 5_1 with its own keys. Together the two methods
        ' write sixteen number fields for section 5.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法5_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_3)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_3, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_4)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_4, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_5)
        ' 5_2's fifth number goes to its own fifth field. It is never confused with 5_1's, because
        ' the middle index differs.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_5, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_6)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_6, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_7)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_7, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号5_2_8)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等5_2_8, strValue)
        '評価方法6_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法6_1))
        ' 6_1 goes back to two numbers, and so does 6_2 after it.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法6_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号6_1_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等6_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号6_1_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等6_1_2, strValue)
        '評価方法6_2
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法6_2))
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法6_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号6_2_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等6_2_1, strValue)
        ' 6_2's second number is the last write for section 6.
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号6_2_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等6_2_2, strValue)
        '評価方法7_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法7_1))
        ' Section 7 fills 7_1 and 7_2, each with two numbers.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法7_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号7_1_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等7_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号7_1_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等7_1_2, strValue)
        '評価方法7_2
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法7_2))
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法7_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号7_2_1)
        ' 7_2's numbers follow the same index pairing as every earlier method.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等7_2_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号7_2_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等7_2_2, strValue)
        '評価方法8_4
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法8_4))
        ' Section 8 writes only 8_4. Methods 8_1 to 8_3 get no write in this method.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法8_4, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_1)
        ' 8_4 also carries eight certification numbers. After it, 9_1 and 10_1 return to two each.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_2)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_2, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_3)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_3, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_4)
        ' The fourth of 8_4's eight numbers goes to the matching fourth field.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_4, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_5)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_5, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_6)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_6, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_7)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_7, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号8_4_8)
        ' 8_4's eighth number ends the last eight-number block in this method.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等8_4_8, strValue)

        '評価方法9_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法9_1))
        ' 9_1 is the only method written for section 9, and it carries two numbers.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法9_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号9_1_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等9_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号9_1_2)
        ' 9_1's second number is written before moving to section 10.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等9_1_2, strValue)

        '評価方法10_1
        strValue = ZALRETRAConstants.GetMethodString(_document.Mearsurement.[GetValue](DocumentMeasurementKeys.評価方法10_1))
        ' 10_1 is the last method written, and no later step here overwrites any field set above.
        ' In all, the method writes 22 method fields and 64 certification-number fields after the
        ' building name, location and designer fields.
        SetValue(DocumentDesignKeys.評価方法戸建_評価方法10_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号10_1_1)
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等10_1_1, strValue)
        strValue = _document.Mearsurement.[GetValue](DocumentMeasurementKeys.認定書番号10_1_2)
        ' This final write is 10_1's second number. No cleanup or further sync follows inside this
        ' method.
        SetValue(DocumentDesignKeys.評価方法戸建_認定番号等10_1_2, strValue)

    End Sub

#End Region

End Class
End Namespace
