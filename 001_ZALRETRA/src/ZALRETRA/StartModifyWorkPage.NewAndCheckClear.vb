' Clears the page's selection controls, which come in three parallel sets: a plain set, a "new"
' set and a "del" set, each split into "separate" and "dwelling" groups. Both constructors call
' InitializeComponent, so DesignCheckClear can only run once construction has created those
' control fields. The two private fields start at fixed values and can be read or changed by any
' part of this partial class.
Namespace ZALRETRA
Partial Public Class StartModifyWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    ''' <summary>
    ''' The base class gets its parameterless constructor, which Visual Basic calls implicitly
    ''' before InitializeComponent. No root or page key is supplied.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Root and the page key reach WorkPageFormBase first, since the language requires the base
    ''' call as the opening statement. Whatever the base stores from them is therefore set before
    ''' the designer controls are built.
    ''' </summary>
    Public Sub New(root As Root, workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string operations on it before any
    ''' assignment do not raise a null reference error.
    ''' </summary>
    Private _modifyHeader As String = ""

    '款別

    '棟別

    '變更或刪除















    Private _currentTimes As Integer = 0
    ''' <summary>
    ''' Writes False to the Checked property of each listed control and reads nothing. Calling it
    ''' again gives the same end state. A control added to the designer is left untouched here until
    ''' a line naming its field is added.
    ''' </summary>
    Private Sub DesignCheckClear()

        ' Each field name gives an item and a sub-item, for example 1_1 to 1_7 under item 1. In
        ' this plain "separate" group, item 2 has 2_1 and 2_4 to 2_6, and item 8 has only 8_4.
        Me._separate1_1.Checked = False
        Me._separate1_2.Checked = False
        Me._separate1_3.Checked = False
        Me._separate1_4.Checked = False
        Me._separate1_5.Checked = False
        Me._separate1_6.Checked = False
        Me._separate1_7.Checked = False
        Me._separate2_1.Checked = False


        Me._separate2_4.Checked = False
        Me._separate2_5.Checked = False
        Me._separate2_6.Checked = False


        Me._separate3_1.Checked = False

        Me._separate4_1.Checked = False

        Me._separate5_1.Checked = False
        Me._separate5_2.Checked = False
        Me._separate6_1.Checked = False
        Me._separate6_2.Checked = False


        Me._separate7_1.Checked = False
        Me._separate7_2.Checked = False

        Me._separate8_4.Checked = False
        Me._separate9_1.Checked = False
        Me._separate10_1.Checked = False

        ' The "new" separate controls follow the plain separate list name for name, from 1_1 to
        ' 10_1.
        Me._separate1_1new.Checked = False
        Me._separate1_2new.Checked = False
        Me._separate1_3new.Checked = False
        Me._separate1_4new.Checked = False
        Me._separate1_5new.Checked = False
        Me._separate1_6new.Checked = False
        Me._separate1_7new.Checked = False
        Me._separate2_1new.Checked = False



        Me._separate2_4new.Checked = False
        Me._separate2_5new.Checked = False
        Me._separate2_6new.Checked = False


        Me._separate3_1new.Checked = False

        Me._separate4_1new.Checked = False

        Me._separate5_1new.Checked = False
        Me._separate5_2new.Checked = False


        Me._separate6_1new.Checked = False
        Me._separate6_2new.Checked = False


        Me._separate7_1new.Checked = False
        Me._separate7_2new.Checked = False


        Me._separate8_4new.Checked = False
        Me._separate9_1new.Checked = False


        Me._separate10_1new.Checked = False

        ' The "del" separate set is smaller: 1_2, 1_4, 1_5, 2_1, 2_4 to 2_6, then 5_1 through
        ' 10_1, with no line under items 3 or 4.
        Me._separate1_2del.Checked = False
        Me._separate1_4del.Checked = False
        Me._separate1_5del.Checked = False

        Me._separate2_1del.Checked = False
        Me._separate2_4del.Checked = False
        Me._separate2_5del.Checked = False
        Me._separate2_6del.Checked = False

        Me._separate5_1del.Checked = False
        Me._separate5_2del.Checked = False

        Me._separate6_1del.Checked = False
        Me._separate6_2del.Checked = False
        Me._separate7_1del.Checked = False
        Me._separate7_2del.Checked = False
        Me._separate8_4del.Checked = False
        Me._separate9_1del.Checked = False
        Me._separate10_1del.Checked = False


        ' The plain dwelling group is wider than the separate one. Item 2 runs 2_1 to 2_7, item 4
        ' has three sub-items, item 8 has 8_1 to 8_4 and item 9 has 9_1 and 9_2.
        Me._dwelling1_1.Checked = False
        Me._dwelling1_2.Checked = False
        Me._dwelling1_3.Checked = False
        Me._dwelling1_4.Checked = False
        Me._dwelling1_5.Checked = False
        Me._dwelling1_6.Checked = False
        Me._dwelling1_7.Checked = False
        Me._dwelling2_1.Checked = False
        Me._dwelling2_2.Checked = False
        Me._dwelling2_3.Checked = False
        Me._dwelling2_4.Checked = False
        Me._dwelling2_5.Checked = False
        Me._dwelling2_6.Checked = False
        Me._dwelling2_7.Checked = False
        Me._dwelling3_1.Checked = False
        Me._dwelling4_1.Checked = False
        Me._dwelling4_2.Checked = False
        Me._dwelling4_3.Checked = False

        Me._dwelling5_1.Checked = False
        Me._dwelling5_2.Checked = False
        Me._dwelling6_1.Checked = False
        Me._dwelling6_2.Checked = False


        Me._dwelling7_1.Checked = False
        Me._dwelling7_2.Checked = False

        Me._dwelling8_1.Checked = False
        Me._dwelling8_2.Checked = False
        Me._dwelling8_3.Checked = False
        Me._dwelling8_4.Checked = False

        Me._dwelling9_1.Checked = False
        Me._dwelling9_2.Checked = False
        Me._dwelling10_1.Checked = False


        ' The "new" dwelling controls follow the plain dwelling list name for name.
        Me._dwelling1_1new.Checked = False
        Me._dwelling1_2new.Checked = False
        Me._dwelling1_3new.Checked = False
        Me._dwelling1_4new.Checked = False
        Me._dwelling1_5new.Checked = False
        Me._dwelling1_6new.Checked = False
        Me._dwelling1_7new.Checked = False
        Me._dwelling2_1new.Checked = False
        Me._dwelling2_2new.Checked = False
        Me._dwelling2_3new.Checked = False
        Me._dwelling2_4new.Checked = False
        Me._dwelling2_5new.Checked = False
        Me._dwelling2_6new.Checked = False
        Me._dwelling2_7new.Checked = False
        Me._dwelling3_1new.Checked = False
        Me._dwelling4_1new.Checked = False
        Me._dwelling4_2new.Checked = False
        Me._dwelling4_3new.Checked = False

        Me._dwelling5_1new.Checked = False
        Me._dwelling5_2new.Checked = False
        Me._dwelling6_1new.Checked = False
        Me._dwelling6_2new.Checked = False


        Me._dwelling7_1new.Checked = False
        Me._dwelling7_2new.Checked = False

        Me._dwelling8_1new.Checked = False
        Me._dwelling8_2new.Checked = False
        Me._dwelling8_3new.Checked = False
        Me._dwelling8_4new.Checked = False

        Me._dwelling9_1new.Checked = False
        Me._dwelling9_2new.Checked = False
        Me._dwelling10_1new.Checked = False

        ' The "del" dwelling controls again skip items 3 and 4, and under item 1 they have only
        ' 1_2, 1_4 and 1_5, as the "del" separate set does. Item 2 keeps all seven sub-items.
        Me._dwelling1_2del.Checked = False
        Me._dwelling1_4del.Checked = False
        Me._dwelling1_5del.Checked = False
        Me._dwelling2_1del.Checked = False
        Me._dwelling2_2del.Checked = False
        Me._dwelling2_3del.Checked = False
        Me._dwelling2_4del.Checked = False
        Me._dwelling2_5del.Checked = False
        Me._dwelling2_6del.Checked = False
        Me._dwelling2_7del.Checked = False

        Me._dwelling5_1del.Checked = False
        Me._dwelling5_2del.Checked = False
        Me._dwelling6_1del.Checked = False
        Me._dwelling6_2del.Checked = False


        Me._dwelling7_1del.Checked = False
        Me._dwelling7_2del.Checked = False

        Me._dwelling8_1del.Checked = False
        Me._dwelling8_2del.Checked = False
        Me._dwelling8_3del.Checked = False
        Me._dwelling8_4del.Checked = False

        Me._dwelling9_1del.Checked = False
        Me._dwelling9_2del.Checked = False
        ' This is the last "del" dwelling control. Once it is cleared, every control this method
        ' names reads False.
        Me._dwelling10_1del.Checked = False

    End Sub

End Class
End Namespace
