' Fixed list of energy-saving region keys 1 to 8 with texts such as "1地域", plus an empty None
' entry; Note is copied from Text after the entries are added. A default two-argument indexer maps
' each region to a Roman-numeral label. A separate property reduces a key's enum name to its
' digit.
Option Compare Text

Namespace Belsara.FixedDataObjects
<Serializable()> _
Public Class EnergySavingRegionTypes
    Inherits BaseCollections.DataFixedKeyCollection(Of EnergySavingRegionTypes, EnergySavingRegionTypeKeys)

    Public Sub New()
        MyBase.New()

        Me.Add(EnergySavingRegionTypeKeys.None, "")
        Me.Add(EnergySavingRegionTypeKeys.地域1, "1地域")
        Me.Add(EnergySavingRegionTypeKeys.地域2, "2地域")
        Me.Add(EnergySavingRegionTypeKeys.地域3, "3地域")
        Me.Add(EnergySavingRegionTypeKeys.地域4, "4地域")
        Me.Add(EnergySavingRegionTypeKeys.地域5, "5地域")
        Me.Add(EnergySavingRegionTypeKeys.地域6, "6地域")
        Me.Add(EnergySavingRegionTypeKeys.地域7, "7地域")
        Me.Add(EnergySavingRegionTypeKeys.地域8, "8地域")

        For Each item As BaseCollections.DataFixedKeyObjectItem(Of EnergySavingRegionTypes, EnergySavingRegionTypeKeys) In Me
            item.Note = item.Text
        Next
    End Sub

    ''' <summary>
    ''' Regions 1 and 2 share Ⅰ, and regions 5 and 6 share Ⅳ; only the long form tells 5 and 6
    ''' apart, by an a/b suffix. For example, 地域6 gives "Ⅳb地域", or just "Ⅳ" when onlyNumber is True.
    ''' None and any unlisted key give an empty string.
    ''' </summary>
    Default Public Overloads ReadOnly Property SubText(ByVal key As EnergySavingRegionTypeKeys, Optional ByVal onlyNumber As Boolean = False)
        Get
            Dim result As String = ""
            Select Case key
                Case EnergySavingRegionTypeKeys.地域1
                    result = If(onlyNumber, "Ⅰ", "Ⅰ地域")
                Case EnergySavingRegionTypeKeys.地域2
                    result = If(onlyNumber, "Ⅰ", "Ⅰ地域")
                Case EnergySavingRegionTypeKeys.地域3
                    result = If(onlyNumber, "Ⅱ", "Ⅱ地域")
                Case EnergySavingRegionTypeKeys.地域4
                    result = If(onlyNumber, "Ⅲ", "Ⅲ地域")
                Case EnergySavingRegionTypeKeys.地域5
                    result = If(onlyNumber, "Ⅳ", "Ⅳa地域")
                Case EnergySavingRegionTypeKeys.地域6
                    result = If(onlyNumber, "Ⅳ", "Ⅳb地域")
                Case EnergySavingRegionTypeKeys.地域7
                    result = If(onlyNumber, "Ⅴ", "Ⅴ地域")
                Case EnergySavingRegionTypeKeys.地域8
                    result = If(onlyNumber, "Ⅵ", "Ⅵ地域")
                Case Else
                    result = ""
            End Select

            Return result
        End Get
    End Property

    Public ReadOnly Property OnlyNumber(ByVal key As EnergySavingRegionTypeKeys)
        Get
            ' Works on the enum member name, so 地域3 becomes "3", while None comes back unchanged
            ' as "None".
            Return Replace(key.ToString(), "地域", "")
        End Get
    End Property
End Class
End Namespace
