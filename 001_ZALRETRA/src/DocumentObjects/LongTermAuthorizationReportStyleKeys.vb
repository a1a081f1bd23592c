Namespace DocumentObjects
''' <summary> LongTermAuthorizationReportStyleKeys を表す列挙型 </summary>
Public Enum LongTermAuthorizationReportStyleKeys
    ' Note: 追加変更した場合、申請書_長期委任状_別紙 にも影響ある
    ''' <summary> キーなし </summary>
    None = -1

    第1項 = 1
    第2項 = 2
    第3項 = 3
End Enum
End Namespace
