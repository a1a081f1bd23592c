' Copies values from the loaded document into its template construction store, each under a key
' beginning 評価方法併用_. A single method does all the work. It takes the building name from
' Properties, an address built from four Overview fields, and a designer line from
' ApplicationSummary. It then copies a long run of evaluation-method and certificate-number pairs
' from Mearsurement into TemplateConstruction. Only the evaluation-method values pass through
' GetMethodString, and certificate numbers are copied as read. A nested private class declares
' eight string properties for applicant data, each starting as an empty string.
Imports ZALRETRA.ZALRETRAConstants
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageConstruction
    Inherits SimpleDocumentBase

    ''' <summary>
    ''' Runs straight through with no branching, loop or early exit, so every call makes the same
    ''' 116 SetValue calls. That is three header fields, 31 evaluation-method fields passed through
    ''' GetMethodString, and 82 certificate-number fields copied unchanged. It assumes _document and
    ''' its Properties, Overview, TemplateConstruction and Mearsurement members are already set.
    ''' None of them is checked first, so a Nothing member raises a NullReferenceException partway
    ''' through, leaving the earlier keys written and the later ones not.
    ''' </summary>
    Private Sub SuncConstructionMeasurement_h()

        ' One scratch string is reused for every field. Each block starts with a plain assignment
        ' rather than &=, so text from the previous field never carries into the next; only the
        ' address and designer blocks append to it.
        Dim data As String = ""

        ' The building name comes from the document's SubjectName property, not from the Overview
        ' values used for the address just below.
        data = _document.Properties.SubjectName
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_建築物の名称, data)

        ' The address is built from the four 地名 Overview fields, in the order 都道府県, 市区郡, 区町村, 番地,
        ' with no separator between them. An empty part simply disappears: parts "A", "", "C" and
        ' "D" produce "ACD".
        data = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        data &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        data &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        ' VB's & operator treats Nothing as an empty string, so a missing address part adds
        ' nothing instead of raising an error. If all four parts are missing, the stored value is
        ' "".
        data &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        ' The whole combined address goes into the single 上段 key. No length check or split is done
        ' here, so a long address is stored in full under that one key.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_建築物の所在地_上段, data)

        '設計者
        data = Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
        data &= "　"
        data &= Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
        ' Because the separator is always appended, the stored designer value is never an empty
        ' string. With both source fields empty or Nothing it is the lone full-width space.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_設計者等の氏名, data)

        '計測評価1
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1))
        ' GetMethodString's result is stored directly. Any change in what it returns for a given
        ' method value therefore appears in all 31 evaluation-method fields written here.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_1, data)
        ' Certificate numbers bypass GetMethodString, so whatever text GetValue returns is passed
        ' to SetValue without any conversion.
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_1_2, data)

        ' Items 1_1 through 1_7 form a contiguous ascending run. Each has exactly two certificate
        ' slots, _1 and _2, matching the first block.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_2_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_3))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_3_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_3_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_4, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_4_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_4_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_5))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_5, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_5_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_5_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_6))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_6, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_6_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_6_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_7))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法1_7, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_7_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等1_7_2, data)

        '割合5なので最初に
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_5))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_5, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_5_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_5_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_6, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_6_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_6_2, data)


        '劣化対策構造躯体
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法3_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等3_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等3_1_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等3_1_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等3_1_4, data)

        '省エネ　　共通の構成空気層
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法4_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等4_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等4_2_2, data)

        '省エネ　　地中壁
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_3))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法4_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_3_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等4_3_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_3_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等4_3_2, data)


        ' The remaining 2_x items resume here in ascending order, 2_1 to 2_4, then 2_7. With 2_5
        ' and 2_6 above, all seven 2_x items are written, each with two certificate slots.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_1_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_2_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_3))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_3_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_3_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_3_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_3_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_4))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_4, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_4_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_4_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_7))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法2_7, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_7_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_7_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_7_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等2_7_2, data)


        ' 4_1 completes the 4_x series begun with 4_2 and 4_3. It keeps the two-slot layout of
        ' those blocks.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法4_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等4_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等4_1_2, data)


        ' 5_1 carries eight certificate slots, _1 to _8, the widest layout in the method alongside
        ' 5_2 and 8_4. A slot the measurement data leaves blank is still passed to SetValue, so
        ' every one of the eight keys is written on each call.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法5_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_4, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_5, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_6)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_6, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_7)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_7, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_8)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_1_8, data)

        ' 5_2 repeats the eight-slot layout of 5_1 under its own keys. Together the two blocks
        ' make sixteen certificate writes and share no target key.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法5_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_4, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_5, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_6)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_6, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_7)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_7, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_8)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等5_2_8, data)


        ' From 6_1 through 7_2 the blocks return to the two-slot pattern: one method value and
        ' certificate numbers _1 and _2 per item.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法6_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等6_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等6_1_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法6_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等6_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等6_2_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法7_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等7_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等7_1_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法7_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等7_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等7_2_2, data)

        'その他維持管理対策

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法8_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_1_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法8_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_2_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_3))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法8_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_3_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_3_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_3_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_3_2, data)

        ' 8_4 widens to eight certificate slots, the third item with that count after 5_1 and 5_2,
        ' giving eight 認定番号等8_4_n writes.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_4))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法8_4, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_3, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_4, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_5, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_6)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_6, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_7)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_7, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_8)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等8_4_8, data)


        ' 9_1 and 9_2 return to two certificate slots each, as does the final 10_1 block below.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法9_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等9_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等9_1_2, data)

        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_2))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法9_2, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等9_2_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等9_2_2, data)

        ' 10_1 is the only item in its series and the last block. The method returns nothing, so
        ' callers see its effect only through the values now held in TemplateConstruction.
        data = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法10_1))
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_評価方法10_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号10_1_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等10_1_1, data)
        data = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号10_1_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法併用_認定番号等10_1_2, data)

    End Sub

    ''' <summary>
    ''' Holds applicant data as eight independent string properties with no validation, so for
    ''' example ZipCode and Telephone accept any text. Each property starts as an empty string, so a
    ''' fresh instance returns "" rather than Nothing for every field until something else is
    ''' assigned. As a Private nested class, it can be created and used only by code inside
    ''' DocumentTemplateWorkPageConstruction.
    ''' </summary>
    Private Class ApplicantStructureClass

        ''' <summary>
        ''' 建て主情報のフリガナ
        ''' </summary>
        Property CompanyKana As String = ""

        ''' <summary>
        ''' 建て主情報の氏名
        ''' </summary>
        Property CompanyName As String = ""

        ''' <summary>
        ''' 建て主情報のフリガナ
        ''' </summary>
        Property PersonKana As String = ""

        ''' <summary>
        ''' 建て主情報の氏名
        ''' </summary>
        Property PersonName As String = ""

        ''' <summary>
        ''' 建て主情報の郵便番号
        ''' </summary>
        Property ZipCode As String = ""

        ''' <summary>
        ''' 建て主情報の住所１
        ''' </summary>
        Property Address1 As String = ""

        ''' <summary>
        ''' 建て主情報の住所２
        ''' </summary>
        Property Address2 As String = ""

        ''' <summary>
        ''' 建て主連絡先
        ''' </summary>
        Property Telephone As String = ""

    End Class

End Class
End Namespace
