Namespace Belsara.FixedDataObjects
''' <summary>
''' DisplayItemを表す列挙型
''' </summary>
''' <remarks></remarks>
Public Enum DisplayItemKeys
    ''' <summary>
    ''' None (0) is the only member, so every default value equals it.
    ''' </summary>
    None = 0
End Enum
End Namespace
