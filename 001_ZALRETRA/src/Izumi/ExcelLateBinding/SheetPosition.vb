Namespace Izumi.ExcelLateBinding

    ''' <summary>WorkSheet.Copy でコピー先を基準シートの前後どちらにするか。</summary>
    Public Enum SheetPosition
        Before
        ''' <summary>
        ''' Any value other than Before makes WorkSheet.Copy place the copy after.
        ''' </summary>
        After
    End Enum

End Namespace
