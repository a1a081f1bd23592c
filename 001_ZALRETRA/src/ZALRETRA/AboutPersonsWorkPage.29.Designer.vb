Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

End Class
End Namespace
