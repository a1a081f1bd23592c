Option Strict On
Option Explicit On
Imports ZALRETRA.ZALRETRAConstants

Namespace DocumentObjects

    ''' <summary>
    ''' 記載頁住戸の入力項目のリストを表します。
    ''' </summary>
    Partial Public Class DocumentTemplateWorkPageConstruction
        Inherits SimpleDocumentBase
#Region "Excel --> Obj"

#End Region

#Region "Obj --> Excel"
        ''' <summary>
        ''' 施工記載頁の評価方法（戸建）の項目
        ''' に値を設定します。
        ''' </summary>
        Private Sub SuncConstructionMeasurement_k()
            ' The same str is reused for every field. Each block assigns it again before calling
            ' SetValue, so no value carries over into the next field. Every SetValue below runs
            ' unconditionally, so each listed template field is written on every call, even when
            ' the source value is empty.
            Dim str As String = ""

            '評価方法戸建_建築物の名称	
            str = _document.Properties.SubjectName
            ' The building name comes from the document properties (SubjectName), not from the
            ' overview values used for the address.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_建築物の名称, str)

            '評価方法戸建_建築物の所在地_上段	
            str = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The four address parts are joined with no separator, in the order prefecture, city
            ' or county, ward or town, and lot number. Changing the order of these lines changes
            ' the printed address. For example, "東京都" & "千代田区" & "" & "1-1" gives "東京都千代田区1-1".
            str = str & _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            str = str & _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            str = str & _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            ' Only the upper address line (上段) is filled; this method sets no other address line.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_建築物の所在地_上段, str)

            '評価方法戸建_設計者等の氏名	
            str = Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
            str += "　"
            ' This read and the company read above go through Document, while every other read in
            ' this method goes through _document. Both parts come from
            ' DocumentApplicationSummaryKeys, with the company always placed first.
            str += Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
            ' The joined text goes into one template field. This method never writes company and
            ' name as separate fields.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_設計者等の氏名, str)


            '評価方法戸建_評価方法1_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1))
            ' Evaluation method values pass through GetMethodString before they are written. The
            ' certificate numbers below are copied exactly as read. Each item follows the same
            ' pattern: one method field, then its numbered certificate slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_1, str)

            '評価方法戸建_認定番号等1_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_1)
            ' A certificate slot is written whether or not the method value above is blank, so a
            ' filled slot can print beside an empty method cell. Nothing here ties the two
            ' together.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_1_1, str)

            '評価方法戸建_認定番号等1_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_2)
            ' Slot _2 is read and written on its own. If slot _1 is blank and slot _2 is filled,
            ' the sheet shows a gap in the first slot, and values are never shifted up to close
            ' it.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_1_2, str)

            '評価方法戸建_評価方法1_2	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2))
            ' As with 1_1, the template receives what GetMethodString returns, not the raw
            ' measurement value. A change to GetMethodString therefore changes every one of the 22
            ' method fields this method writes.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_2, str)

            '評価方法戸建_認定番号等1_2_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_2_1, str)

            '評価方法戸建_認定番号等1_2_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_2_2, str)

            '評価方法戸建_評価方法1_3	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_3))
            ' Keys pair only by their suffix: measurement 評価方法1_3 feeds template 評価方法戸建_評価方法1_3.
            ' Nothing checks the pairing, so a wrong suffix that still names an existing key
            ' compiles and puts one item's value in another item's cell.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_3, str)

            '評価方法戸建_認定番号等1_3_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_3_1, str)

            '評価方法戸建_認定番号等1_3_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_3_2, str)

            '評価方法戸建_評価方法1_4	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4))
            ' Blocks run in item order, and each is fully written before the next starts. Every
            ' block assigns str before its SetValue, so a block can be moved or removed without
            ' affecting its neighbours.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_4, str)

            '評価方法戸建_認定番号等1_4_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_4_1, str)

            '評価方法戸建_認定番号等1_4_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_4_2, str)

            '評価方法戸建_評価方法1_5	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_5))
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_5, str)

            '評価方法戸建_認定番号等1_5_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_1)
            ' The two slots of each item come from keys ending in _1 and _2 under the item number.
            ' For item 1_5 that is 認定書番号1_5_1 here and 認定書番号1_5_2 next.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_5_1, str)

            '評価方法戸建_認定番号等1_5_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_5_2, str)

            '評価方法戸建_評価方法1_6	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_6))
            ' Item 1_6 takes the same GetMethodString step. The raw measurement value is never
            ' placed on the template for a method field.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_6, str)

            '評価方法戸建_認定番号等1_6_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_6_1, str)

            '評価方法戸建_認定番号等1_6_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_6_2, str)

            '評価方法戸建_評価方法1_7	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_7))
            ' Item 1_7 closes section 1, which runs from 1_1 through 1_7 with no gaps and two
            ' certificate slots per item, giving 21 template fields in all.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法1_7, str)

            '評価方法戸建_認定番号等1_7_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_7_1, str)

            '評価方法戸建_認定番号等1_7_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等1_7_2, str)

            '評価方法戸建_評価方法2_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_1))
            ' Section 2 writes items 2_1, 2_4, 2_5 and 2_6, and each has one method field and two
            ' certificate slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法2_1, str)

            '評価方法戸建_認定番号等2_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_1)
            ' The slot keys pair measurement 認定書番号2_1_1 with template 認定番号等2_1_1. The source key
            ' says 認定書番号 where the template key says 認定番号等, so a search on one spelling misses the
            ' other side.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_1_1, str)

            '評価方法戸建_認定番号等2_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_1_2, str)

            '評価方法戸建_評価方法2_4	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_4))
            ' The numbering jumps from 2_1 to 2_4; this method fills no 2_2 or 2_3 fields. Adding
            ' them means adding matching keys on both the measurement side and the template side.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法2_4, str)

            '評価方法戸建_認定番号等2_4_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_1)
            ' Slot suffixes restart at _1 for each item, so 2_4_1 is the first slot of item 2_4,
            ' not a continuation of the 2_1 slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_4_1, str)

            '評価方法戸建_認定番号等2_4_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_4_2, str)

            '評価方法戸建_評価方法2_5	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_5))
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法2_5, str)

            '評価方法戸建_認定番号等2_5_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_5_1, str)

            '評価方法戸建_認定番号等2_5_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_5_2, str)

            '評価方法戸建_評価方法2_6	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6))
            ' Item 2_6 ends section 2. The next block moves to section 3, which has a single item.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法2_6, str)

            '評価方法戸建_認定番号等2_6_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_6_1, str)

            '評価方法戸建_認定番号等2_6_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等2_6_2, str)

            '評価方法戸建_評価方法3_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1))
            ' Item 3_1 is the only section 3 item written, so its method value alone fills the
            ' section 3 method cell on this sheet.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法3_1, str)

            '評価方法戸建_認定番号等3_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_1)
            ' Item 3_1 has four certificate slots, where most items have two. The slot count must
            ' match the DocumentConstructionKeys entries for this item.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等3_1_1, str)

            '評価方法戸建_認定番号等3_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等3_1_2, str)

            '評価方法戸建_認定番号等3_1_3	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_3)
            ' Slots 3 and 4 use the same read-then-write step as slots 1 and 2. Each slot is its
            ' own field, so a blank slot 3 does not stop slot 4 from printing.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等3_1_3, str)

            '評価方法戸建_認定番号等3_1_4	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_4)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等3_1_4, str)

            '評価方法戸建_評価方法4_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1))
            ' Section 4 has only item 4_1, which returns to the usual two certificate slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法4_1, str)

            '評価方法戸建_認定番号等4_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等4_1_1, str)

            '評価方法戸建_認定番号等4_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等4_1_2, str)

            '評価方法戸建_評価方法5_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_1))
            ' The method value of item 5_1 is written before its eight slots, keeping the
            ' method-then-slots order used for every item.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法5_1, str)

            '評価方法戸建_認定番号等5_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_1)
            ' Items 5_1 and 5_2 each have eight certificate slots. Slot n here is written to
            ' template slot n with the same suffix.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_1, str)

            '評価方法戸建_認定番号等5_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_2)
            ' Slots 2 to 8 of item 5_1 differ only in their suffix. Each is a plain copy, with no
            ' formatting, trimming or check on content.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_2, str)

            '評価方法戸建_認定番号等5_1_3	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_3)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_3, str)

            '評価方法戸建_認定番号等5_1_4	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_4)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_4, str)

            '評価方法戸建_認定番号等5_1_5	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_5)
            ' Slot numbers map straight across: measurement slot 5_1_5 lands in template slot
            ' 5_1_5. All eight slots are written on every call, so an item with fewer certificates
            ' passes SetValue whatever GetValue returns for the unused slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_5, str)

            '評価方法戸建_認定番号等5_1_6	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_6)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_6, str)

            '評価方法戸建_認定番号等5_1_7	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_7)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_7, str)

            '評価方法戸建_認定番号等5_1_8	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_8)
            ' Slot 8 is the last slot of item 5_1. The 5_2 method value is read only after all
            ' eight 5_1 slots are written, though no block uses another block's result.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_1_8, str)

            '評価方法戸建_評価方法5_2	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_2))
            ' Item 5_2 repeats the 5_1 layout exactly: one method field through GetMethodString,
            ' then eight slots copied as read.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法5_2, str)

            '評価方法戸建_認定番号等5_2_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_1, str)

            '評価方法戸建_認定番号等5_2_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_2, str)

            '評価方法戸建_認定番号等5_2_3	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_3)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_3, str)

            '評価方法戸建_認定番号等5_2_4	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_4)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_4, str)

            '評価方法戸建_認定番号等5_2_5	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_5)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_5, str)

            '評価方法戸建_認定番号等5_2_6	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_6)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_6, str)

            '評価方法戸建_認定番号等5_2_7	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_7)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_7, str)

            '評価方法戸建_認定番号等5_2_8	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_8)
            ' Slot 5_2_8 ends section 5, which is the largest section here, with two method fields
            ' and sixteen slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等5_2_8, str)

            '評価方法戸建_評価方法6_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_1))
            ' Section 6 writes items 6_1 and 6_2, each with two slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法6_1, str)

            '評価方法戸建_認定番号等6_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_1_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等6_1_1, str)

            '評価方法戸建_認定番号等6_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_1_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等6_1_2, str)

            '評価方法戸建_評価方法6_2	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_2))
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法6_2, str)

            '評価方法戸建_認定番号等6_2_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_2_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等6_2_1, str)

            '評価方法戸建_認定番号等6_2_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_2_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等6_2_2, str)

            '評価方法戸建_評価方法7_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_1))
            ' Section 7 writes items 7_1 and 7_2, each with two slots, in the same pattern as
            ' section 6.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法7_1, str)

            '評価方法戸建_認定番号等7_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_1_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等7_1_1, str)

            '評価方法戸建_認定番号等7_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_1_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等7_1_2, str)

            '評価方法戸建_評価方法7_2	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_2))
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法7_2, str)

            '評価方法戸建_認定番号等7_2_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_2_1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等7_2_1, str)

            '評価方法戸建_認定番号等7_2_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_2_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等7_2_2, str)

            '評価方法戸建_評価方法8_4	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_4))
            ' Section 8 fills only item 8_4, with eight certificate slots. No other 8_x item is
            ' written by this method.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法8_4, str)

            '評価方法戸建_認定番号等8_4_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_1)
            ' This is the first slot of item 8_4. Its eight slots match the eight slots of items
            ' 5_1 and 5_2, so these three items share the largest slot count.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_1, str)

            '評価方法戸建_認定番号等8_4_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_2, str)

            '評価方法戸建_認定番号等8_4_3	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_3)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_3, str)

            '評価方法戸建_認定番号等8_4_4	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_4)
            ' The 8_4 slots continue one by one up to 8_4_8. A blank slot in the middle is written
            ' as read, and later slots still print.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_4, str)

            '評価方法戸建_認定番号等8_4_5	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_5)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_5, str)

            '評価方法戸建_認定番号等8_4_6	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_6)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_6, str)

            '評価方法戸建_認定番号等8_4_7	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_7)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_7, str)

            '評価方法戸建_認定番号等8_4_8	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_8)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等8_4_8, str)

            '評価方法戸建_評価方法9_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_1))
            ' Section 9 writes only item 9_1.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法9_1, str)

            '評価方法戸建_認定番号等9_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_1_1)
            ' Item 9_1 has the two-slot form used by most items. Only 3_1, 5_1, 5_2 and 8_4 have
            ' more slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等9_1_1, str)

            '評価方法戸建_認定番号等9_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_1_2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等9_1_2, str)

            '評価方法戸建_評価方法10_1	
            str = GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法10_1))
            ' Item 10_1 is the last field written. Template keys here carry the 評価方法戸建_ prefix,
            ' while measurement keys use the bare item number. Any new item needs both keys.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_評価方法10_1, str)

            '評価方法戸建_認定番号等10_1_1	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号10_1_1)
            ' The section number 10 is part of each key name, so 認定書番号10_1_1 and 認定書番号1_1_1 are
            ' separate keys.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等10_1_1, str)

            '評価方法戸建_認定番号等10_1_2	
            str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号10_1_2)
            ' This is the last write. The method returns nothing and has no early exit, so every
            ' block above runs on each call in the order shown.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.評価方法戸建_認定番号等10_1_2, str)

        End Sub
#End Region

    End Class

End Namespace
