' Regions take implicit values 1 through 8 after None = 0, which is also the default of an unset
' field.
Namespace Belsara.FixedDataObjects
''' <summary>
''' EnergySavingRegionTypeを表す列挙型
''' </summary>
Public Enum EnergySavingRegionTypeKeys
    None = 0
    地域1
    地域2
    地域3
    地域4
    地域5
    地域6
    地域7
    地域8
End Enum
End Namespace
