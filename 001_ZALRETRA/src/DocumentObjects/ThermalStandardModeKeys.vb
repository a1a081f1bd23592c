Namespace DocumentObjects
''' <summary> ThermalStandardMode を表す列挙型 </summary>
Public Enum ThermalStandardModeKeys
    ''' <summary>
    ''' Values start at 1, so the default 0 matches no member.
    ''' </summary>
    None = -1
    旧基準 = 1
    新基準 = 2
End Enum
End Namespace
