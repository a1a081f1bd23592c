Imports ZALRETRA.Framework


Namespace DialogObjects
Partial Public Class frmNinsyouTouroku
    Inherits DialogBase



#Region "コンポーネントデザイナ生成コード"

#End Region

End Class
End Namespace
