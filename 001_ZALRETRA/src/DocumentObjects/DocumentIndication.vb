' Typed front for a SimpleDocumentBase store of performance-indication selections, keyed by
' DocumentIndicationKeys and shown under the 申請内容の選択等 work-page item. Besides get and set calls
' passed to the base class, it has routines that fill in default selections by writing "1" into
' items and treating an empty string as unset. SetDefaultSelection and TransferDefaultSelection do
' not work on this instance but on the owning document's IndicationDesign and
' IndicationConstruction objects, so calling them through either gives the same result.
' SetTypicalSelection works on the instance passed in.
Option Compare Text

Namespace DocumentObjects
    Public Class DocumentIndication
        Inherits SimpleDocumentBase

        Sub New(document As Document)
            MyBase.New(document)

            ' 説明文を使用する？
            Me.UseDescription = False
            ' 表示項目セット
            Me.DisplayItemKey = ZALRETRA.WorkPageKeys.申請内容の選択等
        End Sub

#Region "string取得関数"

        ''' <summary>
        ''' string値取得処理
        ''' </summary>
        ''' <param name="key">DocumentIndicationKeys</param>
        ''' <returns>String</returns>
        ''' <remarks></remarks>
        Public Function GetValue(key As DocumentIndicationKeys) As String
            ' Returns the raw string the base store keeps for the key; an empty string is what the
            ' default routines below treat as unset.
            Return MyBase.BaseGetValue(key)
        End Function
#End Region

#Region "int取得関数"

        ''' <summary>
        ''' int値取得処理
        ''' </summary>
        ''' <param name="key">DocumentIndicationKeys</param>
        ''' <returns>int</returns>
        ''' <remarks></remarks>
        Public Function GetIntValue(key As DocumentIndicationKeys) As Int32
            Return MyBase.BaseGetIntValue(key)
        End Function
#End Region

#Region "Bool取得関数"

        ''' <summary>
        ''' bool値取得処理
        ''' </summary>
        ''' <param name="key">DocumentIndicationKeys</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function GetBoolValue(key As DocumentIndicationKeys) As Boolean
            Return MyBase.BaseGetBoolValue(key)
        End Function
#End Region

#Region "ValueSet関数"

        ''' <summary>
        ''' string値設定処理
        ''' </summary>
        ''' <param name="key">DocumentIndicationKeys</param>
        ''' <param name="value">String</param>
        ''' <remarks></remarks>
        Public Sub SetValue(key As DocumentIndicationKeys, value As String)
            ' Writes the string as given; the default routines use it with "1" to set items and
            ' with "" to clear them.
            MyBase.BaseSetValue(key, value)
        End Sub
#End Region

#Region "デフォルト設定関連"

        ''' <summary>
        ''' 設計住宅用性能項目デフォルト設定
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SetDefaultSelection()
            ' Does nothing unless the design application is selected. The design side's 1_1 acts
            ' as the marker: only when it is empty are 1_1, 1_3, 1_6, 1_7, 3_1 and 4_1 set to "1",
            ' so once 1_1 holds any value the group is not reapplied, even if the others were
            ' cleared.
            If _document.Properties.IsDesignSelected = False Then
            Else
                '設計住宅用:デフォルト設定
                If _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_1) = "" Then
                    _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_1, "1")
                    _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_3, "1")
                    _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_6, "1")
                    _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_7, "1")
                    _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目3_1, "1")
                    _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目4_1, "1")
                End If
                ' The extra pair 4_2 and 4_3 applies only to 併用住宅 and uses 4_2 as its own marker,
                ' independent of the first group.
                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    If _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目4_2) = "" Then
                        _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目4_2, "1")
                        _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目4_3, "1")
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' 申請住宅からのデフォルト設定
        ''' </summary>
        ''' <param name="self"></param>
        ''' <param name="type"></param>
        ''' <remarks></remarks>
        Public Sub SetTypicalSelection(self As DocumentIndication, type As ConstructionMethodKeys)
            ' Only 戸建て住宅 changes anything: it empties six items on self, among them 4_2 and 4_3,
            ' which SetDefaultSelection fills only for 併用住宅; any other type leaves self untouched.
            If type = ConstructionMethodKeys.戸建て住宅 Then
                self.SetValue(DocumentIndicationKeys.性能表示項目2_2, "")
                self.SetValue(DocumentIndicationKeys.性能表示項目2_3, "")
                self.SetValue(DocumentIndicationKeys.性能表示項目4_2, "")
                self.SetValue(DocumentIndicationKeys.性能表示項目4_3, "")
                self.SetValue(DocumentIndicationKeys.性能表示項目4_4, "")
                self.SetValue(DocumentIndicationKeys.性能表示項目9_2, "")
            End If
        End Sub

#End Region

#Region "設計住宅用→設計住宅用"

        ''' <summary>
        ''' 設計住宅用→設計住宅用:デフォルト設定
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub TransferDefaultSelection()
            ' Copies the design-side selections into the construction side, but only when the
            ' construction application is selected.
            If _document.Properties.IsConstructionSelected = False Then
            Else
                Dim v As String = ""
                ' k steps through every integer value from 1_1 up to 10_1, and values with no Case
                ' below are passed over, so a key must lie in that range to be reached.
                Dim k As DocumentIndicationKeys = DocumentIndicationKeys.性能表示項目1_1
                ' The body runs at least once, and v is read from the design side for every k,
                ' even where the Case below writes a fixed "1".
                Do
                    '共通
                    v = _document.IndicationDesign.GetValue(k)
                    Select Case k
                        Case DocumentIndicationKeys.性能表示項目1_1
                            ' The construction side always gets "1" for 1_1, 1_3, 1_6, 1_7, 2_7,
                            ' 3_1, 4_1, 4_2 and 4_3, whatever the design side holds; every other
                            ' listed key copies v. For example, a design 5_1 of "2" becomes "2" on
                            ' the construction side, while a design 4_2 of "" still becomes "1".
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目1_2
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目1_3
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目1_4
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目1_5
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目1_6
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目1_7
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目2_1
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目2_2
                            _document.IndicationConstruction.SetValue(k, v)
                        ' 2_3 has no Case, so the construction side's 2_3 keeps whatever it
                        ' already held; 4_4 also has no Case and is not written here.
                        Case DocumentIndicationKeys.性能表示項目2_4
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目2_5
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目2_6
                            _document.IndicationConstruction.SetValue(k, v)
                            '2012.08.23:性能表示3_4を削除に伴い追加
                        Case DocumentIndicationKeys.性能表示項目2_7
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目3_1
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目4_1
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目4_2
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目4_3
                            _document.IndicationConstruction.SetValue(k, "1")
                        Case DocumentIndicationKeys.性能表示項目5_1
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目5_2
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目6_1
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目6_2
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目6_3
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目7_1
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目7_2
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目8_1
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目8_2
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目8_3
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目8_4
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目9_1
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目9_2
                            _document.IndicationConstruction.SetValue(k, v)
                        Case DocumentIndicationKeys.性能表示項目10_1
                            _document.IndicationConstruction.SetValue(k, v)
                    End Select
                    ' Adding 1 to the enum moves to the next integer value; after 10_1 the Until
                    ' test is true and the loop ends.
                    k += 1
                Loop Until k > DocumentIndicationKeys.性能表示項目10_1
            End If
        End Sub

#End Region

    End Class
End Namespace
