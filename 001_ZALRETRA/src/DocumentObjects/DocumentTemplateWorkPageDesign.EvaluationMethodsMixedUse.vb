' Copies data already entered elsewhere in the document into the fields of a design description
' form, and sets that form's title. SuncDesignMeasurement_h first clears a run of design keys. It
' then writes the building name, the joined address and the designer. Last, for each evaluation
' item, it writes the method text from ZALRETRAConstants.GetMethodString and that item's
' certificate number fields, copied as stored. SyncDesignConstructionReportTitle picks a
' construction label, either the typed input or, when that is blank, a label derived from the
' construction detail type, and places it in a title whose wording depends on the construction
' method. Both methods only read from the document and write through SetValue, so neither depends
' on the other having run. Inside SuncDesignMeasurement_h the clearing must come first, or it
' would erase any copied value whose key falls inside the cleared range.
Imports ZALRETRA

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase

#Region "ドキュメントへの同期処理"

#Region "評価方法欄の同期処理"

    ''' <summary>
    ''' 計画の概要シートに記述している評価方法を設計内容説明書へ反映します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SuncDesignMeasurement_h()

        '評価方法の初期化
        Dim i As DocumentDesignKeys = DocumentDesignKeys.評価方法戸建_評価方法1_1
        ' The loop starts at 評価方法戸建_評価方法1_1 and ends when the numeric key value passes 50120102,
        ' writing an empty string at each step, so values left from an earlier run are gone before
        ' the copies below. The test sits after Loop, so the body runs at least once and the start
        ' key is always cleared, even if its value were above the limit.
        Do
            SetValue(i, "")
            ' Adding 1 to the enum variable moves to the next integer value, not to the next
            ' declared member, so every value in the range is passed to SetValue whether or not a
            ' member has that value.
            i += 1
        Loop While i <= 50120102

        ' One buffer serves every field. Each block assigns it fresh before its SetValue, so
        ' nothing carries from one field to the next, except in the address build below, which
        ' appends.
        Dim tmpString As String

#Region "タイトル・住所・設計者"

        '建物の名称
        tmpString = ""
        ' The name comes from the document's properties rather than from the overview sheet, and
        ' is written exactly as stored.
        tmpString = _document.Properties.SubjectName
        SetValue(DocumentDesignKeys.評価方法併用_建築物の名称, tmpString)

        '建物の所在地
        tmpString = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        ' The four address parts are appended with no separator between them, and an empty part
        ' simply drops out, e.g. parts "A", "", "B", "C" give "ABC".
        tmpString += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        tmpString += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        tmpString += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        ' Only the upper address row is written; the whole joined text goes into this one field
        ' however long it is.
        SetValue(DocumentDesignKeys.評価方法併用_建築物の所在地_上段, tmpString)

        ' The designer data is read from the application summary through Me.Document, while the
        ' other reads in this method go through _document.
        tmpString = Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
        ' A full-width space joins the company and person names. It is added even when one side is
        ' empty, so a missing company name leaves the field starting with that space.
        tmpString = tmpString & "　" & Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
        SetValue(DocumentDesignKeys.評価方法併用_設計者等の氏名, tmpString)

#End Region

#Region "個別情報"

#Region "評価方法1-1"
        ' Every evaluation item follows the same pattern: GetMethodString turns the stored method
        ' value into display text, while the certificate number fields after it are copied
        ' unchanged. Each measurement key must pair with the design key of the same item, or the
        ' value lands in another item's field.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_1, tmpString)

        ' Certificate numbers are copied whatever method value was stored for the item; no branch
        ' ties them to the method text written just above.
        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_1_2, tmpString)
#End Region

#Region "評価方法1-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_2_2, tmpString)
#End Region

#Region "評価方法1-3"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_3))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_3_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_3_2, tmpString)
#End Region

#Region "評価方法1-4"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_4, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_4_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_4_2, tmpString)
#End Region

#Region "評価方法1-5"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_5))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_5, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_5_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_5_2, tmpString)
#End Region

#Region "評価方法1-6"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_6))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_6, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_6_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_6_2, tmpString)
#End Region

#Region "評価方法1-7"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_7))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法1_7, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_7_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等1_7_2, tmpString)
#End Region

#Region "評価方法2-5"
        ' Items are not written in numeric order; 2-5 and 2-6 come before 2-1. This has no effect,
        ' because each block writes its own distinct keys and nothing here reads them back.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_5))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法2_5, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_5_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_5_2, tmpString)
#End Region


#Region "評価方法2-6"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法2_6, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_6_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_6_2, tmpString)
#End Region

#Region "評価方法3-1"
        ' Item 3-1 carries four certificate fields instead of two, and each is copied to the
        ' design key with the same suffix.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法3_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等3_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等3_1_2, tmpString)

        ' The third and fourth certificate fields exist only for a few items. Adding one needs
        ' both a measurement key and a design key with a matching suffix.
        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_3)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等3_1_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_4)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等3_1_4, tmpString)
#End Region

#Region "評価方法4-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法4_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等4_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等4_2_2, tmpString)
#End Region

#Region "評価方法4-3"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_3))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法4_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_3_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等4_3_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_3_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等4_3_2, tmpString)
#End Region

#Region "評価方法2-1"
        ' Items 2-1, 2-2, 2-4 and 2-7 are written after the 4-x items. Blocks can be moved freely
        ' as long as each method line stays with its own certificate lines.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_1_2, tmpString)
#End Region

#Region "評価方法2-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法2_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_2_2, tmpString)
#End Region

#Region "評価方法2-4"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_4))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法2_4, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_4_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_4_2, tmpString)
#End Region

#Region "評価方法2-7"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_7))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法2_7, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_7_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_7_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_7_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等2_7_2, tmpString)
#End Region

#Region "評価方法4-1"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法4_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等4_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等4_1_2, tmpString)
#End Region

#Region "評価方法5-1"
        ' Items 5-1 and 5-2 each carry eight certificate fields, mapped one to one from suffix _1
        ' to _8.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法5_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_3)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_4)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_4, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_5)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_5, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_6)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_6, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_7)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_7, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_8)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_1_8, tmpString)
#End Region

#Region "評価方法5-2"
        ' The same eight-field layout as 5-1. Measurement suffix _n always goes to design suffix
        ' _n.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法5_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_3)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_4)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_4, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_5)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_5, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_6)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_6, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_7)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_7, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_2_8)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等5_2_8, tmpString)

#End Region

#Region "評価方法6-1"
        ' Back to the two-field layout used by most items: the method text plus two certificate
        ' numbers.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法6_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等6_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等6_1_2, tmpString)

#End Region

#Region "評価方法6-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法6_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等6_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号6_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等6_2_2, tmpString)
#End Region

#Region "評価方法7-1"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法7_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等7_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等7_1_2, tmpString)
#End Region

#Region "評価方法7-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法7_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等7_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号7_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等7_2_2, tmpString)
#End Region

#Region "評価方法8-1"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法8_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_1_2, tmpString)
#End Region

#Region "評価方法8-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法8_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_2_2, tmpString)
#End Region

#Region "評価方法8-3"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_3))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法8_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_3_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_3_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_3_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_3_2, tmpString)
#End Region

#Region "評価方法8-4"
        ' Item 8-4 is the only item in the 8 group with eight certificate fields; 8-1 to 8-3 have
        ' two each.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_4))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法8_4, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_3)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_3, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_4)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_4, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_5)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_5, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_6)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_6, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_7)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_7, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_4_8)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等8_4_8, tmpString)
#End Region

#Region "評価方法9-1"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法9_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等9_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等9_1_2, tmpString)
#End Region

#Region "評価方法9-2"
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_2))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法9_2, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_2_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等9_2_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号9_2_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等9_2_2, tmpString)
#End Region

#Region "評価方法10-1"
        ' This is the last item written. A design key in the cleared range that no block here
        ' writes keeps the empty string set by the loop at the top.
        tmpString = ZALRETRAConstants.GetMethodString(_document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法10_1))
        SetValue(DocumentDesignKeys.評価方法併用_評価方法10_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号10_1_1)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等10_1_1, tmpString)

        tmpString = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号10_1_2)
        SetValue(DocumentDesignKeys.評価方法併用_認定番号等10_1_2, tmpString)
#End Region

#End Region

    End Sub

#End Region

#Region "タイトル"
    ''' <summary>
    ''' 計画の概要シートに記述している構造の設計内容説明書の用途を設計内容説明書へ反映します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncDesignConstructionReportTitle(Optional ByVal isMain As Boolean = True)
        ' Every branch below assigns this variable, so the empty start value never reaches the
        ' title.
        Dim tmpString As String = ""
        ' isMain defaults to True, which uses the main construction input and detail type; False
        ' switches to the partial input and the sub detail type.
        If isMain Then
            tmpString = _document.Overview.GetValue(DocumentOverviewKeys.構造入力)
            ' Trim makes a whitespace-only entry count as blank, e.g. "  " falls back to the label
            ' GetConstructionForReport builds from GetConstructionDetailType; any other typed text
            ' is used as it stands.
            If tmpString.Trim.Length = 0 Then
                tmpString = ZALRETRAConstants.GetConstructionForReport(_document.Overview.GetConstructionDetailType)
            End If
        Else
            ' The same rule applies to the secondary input: typed text wins, and only a blank
            ' entry falls back to the sub detail type.
            tmpString = _document.Overview.GetValue(DocumentOverviewKeys.一部入力)
            If tmpString.Trim.Length = 0 Then
                tmpString = ZALRETRAConstants.GetConstructionForReport(_document.Overview.GetSubConstructionDetailType)
            End If
        End If

        ' Only two construction methods produce a title. For any other ConstructionMethod value,
        ' no SetValue call is made and the title field keeps whatever it held.
        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
            ' The chosen label goes inside full-width parentheses within the bracketed title, e.g.
            ' label "X" gives 設計内容説明書【一戸建ての住宅用（X）】.
            SetValue(DocumentDesignKeys.共通_タイトル, "設計内容説明書【一戸建ての住宅用（" & tmpString & "）】")
        ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
            ' The same insertion rule applies here, using the mixed-use wording; the label is not
            ' trimmed before it is inserted.
            SetValue(DocumentDesignKeys.共通_タイトル, "設計内容説明書【併用住宅－住棟、住戸共通（" & tmpString & "）】")
        End If
    End Sub
#End Region

#End Region

End Class
End Namespace
