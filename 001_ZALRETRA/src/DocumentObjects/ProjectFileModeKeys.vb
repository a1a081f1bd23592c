Namespace DocumentObjects
''' <summary> ProjectFileModeKeys を表す列挙型 </summary>
Public Enum ProjectFileModeKeys
    ''' <summary>
    ''' 0 is not a member, so a default value is neither None nor a mode.
    ''' </summary>
    None = -1
    新規 = 1
    変更 = 2
    建設 = 3
    変更建設 = 4
End Enum
End Namespace
