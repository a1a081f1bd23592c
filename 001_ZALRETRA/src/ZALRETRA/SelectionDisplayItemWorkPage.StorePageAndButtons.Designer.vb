Namespace ZALRETRA
Partial Class SelectionDisplayItemWorkPage
    Inherits WorkPageFormBase

End Class
End Namespace
