Namespace ExcelElements

    ''' <summary>セルの種類</summary>
    Public Enum ExcelCellTypes
        ''' <summary>
        ''' ReadCell parses the Type attribute with Enum.Parse, so the layout file names a member
        ''' (for example "ラベル") or gives its number. Any other text fails the load.
        ''' </summary>
        unknown = -1
        カラセル = 0
        ラベル = 1
        テキストボックス = 2
        チェックボックス = 3
        コンボボックス = 4
        日付ピッカー = 5
    End Enum

    ''' <summary>横位置（Excelの値）。xlForce_* は均等割付</summary>
    Public Enum ExcelHorizontalAlignTypes
        ''' <summary>
        ''' The Align, VAlign, LineStyle and Weight attributes are parsed by these member names. For
        ''' example, "xlCenter" becomes -4108, the same number as xlVAlignCenter in the vertical
        ''' enum.
        ''' </summary>
        xlLeft = -4131
        xlCenter = -4108
        xlRight = -4152
        xlForce_Justify = -4130
        xlForce_Distributed = -4117
    End Enum

    ''' <summary>縦位置（Excelの値）</summary>
    Public Enum ExcelVerticalAlignTypes
        xlVAlignTop = -4160
        xlVAlignCenter = -4108
        xlVAlignBottom = -4107
    End Enum

    ''' <summary>罫線の位置（Excelの値）</summary>
    Public Enum XlBordersIndexTypes
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
    End Enum

    ''' <summary>線種（Excelの値）</summary>
    Public Enum XlLineStyleTypes
        xlContinuous = 1
        xlDash = -4115
        xlDashDot = 4
        xlDashDotDot = 5
        xlDot = -4118
        xlDouble = -4119
        xlSlantDashDot = 13
        xlLineStyleNone = -4142
    End Enum

    ''' <summary>線の太さ（Excelの値）</summary>
    Public Enum XlBorderWeightTypes
        ''' <summary>
        ''' AddBox uses xlThin when Weight is absent, and xlHairline for every Grid line.
        ''' </summary>
        xlHairline = 1
        xlThin = 2
        xlMedium = -4138
        xlThick = 4
    End Enum

End Namespace
