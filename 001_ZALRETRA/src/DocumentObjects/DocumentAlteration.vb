' Typed front for a SimpleDocumentBase store of change items, keyed by DocumentAlterationKeys. The
' constructor turns off descriptions and ties the store to the 変更項目 work-page display item. The
' get and set methods only hand the key to the matching base routine, so parsing and storage
' follow the base class. ConvertFromIndicationDesign translates a performance-indication key into
' the alteration key for the same design evaluation item, letting code that walks indication items
' reach the matching change item.
Namespace DocumentObjects
    ''' <summary>
    ''' 変更項目クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class DocumentAlteration
        Inherits SimpleDocumentBase

        ''' <summary>
        ''' new処理
        ''' </summary>
        ''' <param name="document">Document</param>
        ''' <remarks></remarks>
        Sub New(document As Document)
            ' The base constructor receives the owning document before this class's display
            ' settings are applied.
            MyBase.New(document)

            ' 説明文を使用する？
            Me.UseDescription = False
            ' 表示項目セット
            Me.DisplayItemKey = ZALRETRA.WorkPageKeys.変更項目
        End Sub

        ''' <summary>
        ''' Returns the raw string the base store keeps for the key.
        ''' </summary>
        Public Function GetValue(key As DocumentAlterationKeys) As String
            Return MyBase.BaseGetValue(key)
        End Function


#Region "int取得関数"

        ''' <summary>
        ''' int値取得処理
        ''' </summary>
        ''' <param name="key">DocumentAlterationKeys</param>
        ''' <returns>int</returns>
        ''' <remarks></remarks>
        Public Function GetIntValue(key As DocumentAlterationKeys) As Int32
            ' Converting the stored string to a number, including what happens on an empty or
            ' non-numeric value, is left to BaseGetIntValue.
            Return MyBase.BaseGetIntValue(key)
        End Function
#End Region

#Region "Bool取得関数"

        ''' <summary>
        ''' bool値取得処理
        ''' </summary>
        ''' <param name="key">DocumentAlterationKeys</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function GetBoolValue(key As DocumentAlterationKeys) As Boolean
            ' BaseGetBoolValue decides how the stored string maps to True or False.
            Return MyBase.BaseGetBoolValue(key)
        End Function
#End Region

#Region "ValueSet関数"

        ''' <summary>
        ''' string値設定処理
        ''' </summary>
        ''' <param name="key">DocumentAlterationKeys</param>
        ''' <param name="value">String</param>
        ''' <remarks></remarks>
        Public Sub SetValue(key As DocumentAlterationKeys, value As String)
            ' Stores the string as given; nothing here checks the value against the key.
            MyBase.BaseSetValue(key, value)
        End Sub
#End Region

#Region "ConvertFromIndicationDesign関数"
        ''' <summary>
        ''' Maps each 性能表示項目 key to the 設計_評価事項 key with the same number, for example 性能表示項目2_3 to
        ''' 設計_評価事項2_3; the handled keys are 1_1 to 1_7, 2_1 to 2_7, 3_1, 4_1 to 4_3, 5_1, 5_2, 6_1,
        ''' 6_2, 7_1, 7_2, 8_1 to 8_4, 9_1, 9_2 and 10_1.
        ''' </summary>
        Public Function ConvertFromIndicationDesign(key As DocumentIndicationKeys) As DocumentAlterationKeys
            ' Declared without a value, so a key with no Case below, such as 性能表示項目4_4 or
            ' 性能表示項目6_3, comes back as the zero value of DocumentAlterationKeys rather than
            ' raising an error.
            Dim ret As DocumentAlterationKeys
            Select Case key
                Case DocumentIndicationKeys.性能表示項目1_1
                    ret = DocumentAlterationKeys.設計_評価事項1_1
                Case DocumentIndicationKeys.性能表示項目1_2
                    ret = DocumentAlterationKeys.設計_評価事項1_2
                Case DocumentIndicationKeys.性能表示項目1_3
                    ret = DocumentAlterationKeys.設計_評価事項1_3
                Case DocumentIndicationKeys.性能表示項目1_4
                    ret = DocumentAlterationKeys.設計_評価事項1_4
                Case DocumentIndicationKeys.性能表示項目1_5
                    ret = DocumentAlterationKeys.設計_評価事項1_5
                Case DocumentIndicationKeys.性能表示項目1_6
                    ret = DocumentAlterationKeys.設計_評価事項1_6
                Case DocumentIndicationKeys.性能表示項目1_7
                    ret = DocumentAlterationKeys.設計_評価事項1_7
                Case DocumentIndicationKeys.性能表示項目2_1
                    ret = DocumentAlterationKeys.設計_評価事項2_1
                Case DocumentIndicationKeys.性能表示項目2_2
                    ret = DocumentAlterationKeys.設計_評価事項2_2
                Case DocumentIndicationKeys.性能表示項目2_3
                    ret = DocumentAlterationKeys.設計_評価事項2_3
                Case DocumentIndicationKeys.性能表示項目2_4
                    ret = DocumentAlterationKeys.設計_評価事項2_4
                Case DocumentIndicationKeys.性能表示項目2_5
                    ret = DocumentAlterationKeys.設計_評価事項2_5
                Case DocumentIndicationKeys.性能表示項目2_6
                    ret = DocumentAlterationKeys.設計_評価事項2_6
                Case DocumentIndicationKeys.性能表示項目2_7
                    ret = DocumentAlterationKeys.設計_評価事項2_7
                Case DocumentIndicationKeys.性能表示項目3_1
                    ret = DocumentAlterationKeys.設計_評価事項3_1
                Case DocumentIndicationKeys.性能表示項目4_1
                    ret = DocumentAlterationKeys.設計_評価事項4_1
                Case DocumentIndicationKeys.性能表示項目4_2
                    ret = DocumentAlterationKeys.設計_評価事項4_2
                Case DocumentIndicationKeys.性能表示項目4_3
                    ret = DocumentAlterationKeys.設計_評価事項4_3
                Case DocumentIndicationKeys.性能表示項目5_1
                    ret = DocumentAlterationKeys.設計_評価事項5_1
                Case DocumentIndicationKeys.性能表示項目5_2
                    ret = DocumentAlterationKeys.設計_評価事項5_2
                Case DocumentIndicationKeys.性能表示項目6_1
                    ret = DocumentAlterationKeys.設計_評価事項6_1
                Case DocumentIndicationKeys.性能表示項目6_2
                    ret = DocumentAlterationKeys.設計_評価事項6_2
                Case DocumentIndicationKeys.性能表示項目7_1
                    ret = DocumentAlterationKeys.設計_評価事項7_1
                Case DocumentIndicationKeys.性能表示項目7_2
                    ret = DocumentAlterationKeys.設計_評価事項7_2
                Case DocumentIndicationKeys.性能表示項目8_1
                    ret = DocumentAlterationKeys.設計_評価事項8_1
                Case DocumentIndicationKeys.性能表示項目8_2
                    ret = DocumentAlterationKeys.設計_評価事項8_2
                Case DocumentIndicationKeys.性能表示項目8_3
                    ret = DocumentAlterationKeys.設計_評価事項8_3
                Case DocumentIndicationKeys.性能表示項目8_4
                    ret = DocumentAlterationKeys.設計_評価事項8_4
                Case DocumentIndicationKeys.性能表示項目9_1
                    ret = DocumentAlterationKeys.設計_評価事項9_1
                Case DocumentIndicationKeys.性能表示項目9_2
                    ret = DocumentAlterationKeys.設計_評価事項9_2
                Case DocumentIndicationKeys.性能表示項目10_1
                    ret = DocumentAlterationKeys.設計_評価事項10_1
            End Select
            Return ret
        End Function
#End Region

    End Class
End Namespace
