Namespace ExcelElements

    ''' <summary>罫線1本（レイアウト左上からのピクセル座標）</summary>
    Public Class ExcelBorder
        ''' <summary>
        ''' EdgeKey records which side of the range the line belongs to. The line's position on the
        ''' layout comes only from X1 to Y2.
        ''' </summary>
        Public Property EdgeKey As XlBordersIndexTypes = XlBordersIndexTypes.xlEdgeTop
        Public Property LineStyle As XlLineStyleTypes = XlLineStyleTypes.xlContinuous
        Public Property Weight As XlBorderWeightTypes = XlBorderWeightTypes.xlThin
        ''' <summary>
        ''' The line runs from (X1, Y1) to (X2, Y2). AddBox makes X1 = X2 for left and right edges
        ''' and Y1 = Y2 for top and bottom edges.
        ''' </summary>
        Public Property X1 As Double = 0
        Public Property Y1 As Double = 0
        Public Property X2 As Double = 0
        Public Property Y2 As Double = 0
        Public Property DrawingColor As System.Drawing.Color = System.Drawing.Color.Black

        ''' <summary>線の色（WPF の Color）</summary>
        Public Property Color As Object
            Get
                Return CellBase.ToMediaColor(DrawingColor)
            End Get
            Set(value As Object)
                DrawingColor = CellBase.ToDrawingColor(value)
            End Set
        End Property
    End Class

    ''' <summary>マスク条件: DataKey の値が Value と等しい（IsNot なら等しくない）とき成立</summary>
    Public Class MaskCondition
        Public Property DataKey As Integer = 0
        Public Property Value As String = "True"
        Public Property [Not] As Boolean = False
        Public Property IsFulFill As Boolean = False

        ''' <summary>
        ''' A key missing from the dictionary counts as an empty string. For example, Value "True",
        ''' Not True and an absent key give ("" = "True") Xor True = True.
        ''' </summary>
        Public Sub Refresh(dic As Dictionary(Of Integer, String))
            Dim v As String = ""
            If dic.ContainsKey(DataKey) Then v = dic(DataKey)
            IsFulFill = (v = Value) Xor [Not]
        End Sub
    End Class

    ''' <summary>マスク範囲（行・列は1から）</summary>
    Public Class MaskRange
        Public Property Row As Integer = 1
        Public Property Col As Integer = 1
        Public Property RowCount As Integer = 1
        Public Property ColCount As Integer = 1
    End Class

    ''' <summary>全ての条件が成立したとき範囲をマスクする</summary>
    Public Class MaskRangeGroup
        Public Property GroupKey As Integer = 0
        ''' <summary>
        ''' ExcelLayoutManager fills these from the Condition and Range children of a Mask element.
        ''' </summary>
        Public ReadOnly Property Conditions As New List(Of MaskCondition)
        Public ReadOnly Property Ranges As New List(Of MaskRange)

        Public ReadOnly Property IsFulFill As Boolean
            Get
                ' A group with no conditions never counts as fulfilled, so its ranges are never
                ' masked. Otherwise every condition's cached flag must be true, so
                ' RefreshMaskConditions has to run first.
                If Conditions.Count = 0 Then Return False
                Return Conditions.TrueForAll(Function(c) c.IsFulFill)
            End Get
        End Property
    End Class

End Namespace
