' Colour codes count up implicitly from LC_BLACK = 1, so LC_ORANGE is 13.
Namespace ExcelToWPF
''' <summary> PDF_ColorNumbers を表す列挙型 </summary>
Public Enum PDF_ColorNumbers
    ''' <summary>
    ''' No member has value 0, and inserting one here shifts every later value.
    ''' </summary>
    LC_BLACK = 1
    LC_RED
    LC_YELLOW
    LC_GREEN
    LC_CYAN
    LC_BLUE
    LC_MAGENTA
    LC_WHITE
    LC_GRAY
    LC_SILVER
    LC_LIGHTSKYBLUE
    LC_DARKBLUE
    LC_ORANGE
End Enum
End Namespace
