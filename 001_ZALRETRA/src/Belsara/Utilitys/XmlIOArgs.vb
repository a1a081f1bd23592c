Namespace Belsara.Utilitys
    ''' <summary>
    ''' XML の読み書き（LoadXml/WriteXml）に渡す引数。追加情報が要る時に派生して使う。
    ''' </summary>
    <Serializable()> Public Class XmlIOArgs

        ''' <summary>
        ''' Parameterless constructor lets derived argument types chain to it and be created empty.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class
End Namespace
