Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

End Class
End Namespace
