Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

End Class
End Namespace
