Namespace Belsara.FixedDataObjects
''' <summary> ArchitectQualificationTypeKeys を表す列挙型 </summary>
Public Enum ArchitectQualificationTypeKeys
    ''' <summary>
    ''' Unlike most keys here, 0 is a real member (一級) and does not mean unset.
    ''' </summary>
    None = -1
    一級 = 0
    二級 = 1
    木造 = 2
End Enum
End Namespace
