' Keeps the number-entry controls of measurement groups 8.1 to 8.4, 9.1, 9.2 and 10.1 in step with
' each group's four method check boxes. Each handler is wired through Handles to the
' CheckedChanged event of its group's four boxes. It reads all four current Checked states, passes
' them to DecideMethod, and applies that single Boolean to the group's number controls through
' TextControlEnabler. Because only the current states are read, the result does not depend on
' which box fired or in what order the boxes were clicked. The file also declares ErrorTypes codes
' for missing rank, method or number input.
Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase


#Region "Enumerations"

    ''' <summary>
    ''' None is -1, and the real codes run from 1 to 3, so no member has the value 0; a
    ''' default-initialised ErrorTypes variable therefore matches no named member.
    ''' </summary>
    Private Enum ErrorTypes
        None = -1
        RankNotEntered = 1
        MethodNotEntered = 2
        NumberNotEntered = 3
    End Enum

#End Region

#Region "Methods"

#Region "Private Methods"


#End Region

#Region "Event Based Methods"

#Region "Drawing Methods"

    'Ak je vybraná aj druhá metóda, možno zadať Počet meraných ukazovateľov. 
    Private Sub _method9_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method9_1_4.CheckedChanged, _method9_1_3.CheckedChanged, _method9_1_2.CheckedChanged, _method9_1_1.CheckedChanged
        ' The sender is ignored, and all four boxes are re-read on every event, so toggling any
        ' one box recomputes the group from scratch.
        Dim methodAText As Boolean = Me._method9_1_1.Checked
        Dim methodBText As Boolean = Me._method9_1_2.Checked
        Dim methodCText As Boolean = Me._method9_1_3.Checked
        Dim methodDText As Boolean = Me._method9_1_4.Checked
        ' Arguments go in box order 1 to 4, so whatever DecideMethod expects in each position must
        ' match the box with that suffix. For example, checking only box 2 passes False, True,
        ' False, False.
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)

        ' Both number controls always get the same flag, so a later uncheck that makes
        ' DecideMethod return False disables them again.
        TextControlEnabler(Me._number9_1_1, enabled)
        TextControlEnabler(Me._number9_1_2, enabled)
    End Sub

    ''' <summary>
    ''' Same pattern for group 9.2: its four boxes drive _number9_2_1 and _number9_2_2.
    ''' </summary>
    Private Sub _method9_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method9_2_4.CheckedChanged, _method9_2_3.CheckedChanged, _method9_2_2.CheckedChanged, _method9_2_1.CheckedChanged
        Dim methodAText As Boolean = Me._method9_2_1.Checked
        Dim methodBText As Boolean = Me._method9_2_2.Checked
        Dim methodCText As Boolean = Me._method9_2_3.Checked
        Dim methodDText As Boolean = Me._method9_2_4.Checked
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)

        TextControlEnabler(Me._number9_2_1, enabled)
        TextControlEnabler(Me._number9_2_2, enabled)
    End Sub

    ''' <summary>
    ''' Group 10.1 uses the same four-box rule for its two number controls.
    ''' </summary>
    Private Sub _method10_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method10_1_4.CheckedChanged, _method10_1_3.CheckedChanged, _method10_1_2.CheckedChanged, _method10_1_1.CheckedChanged
        Dim methodAText As Boolean = Me._method10_1_1.Checked
        Dim methodBText As Boolean = Me._method10_1_2.Checked
        Dim methodCText As Boolean = Me._method10_1_3.Checked
        Dim methodDText As Boolean = Me._method10_1_4.Checked
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)

        TextControlEnabler(Me._number10_1_1, enabled)
        TextControlEnabler(Me._number10_1_2, enabled)
    End Sub

    ''' <summary>
    ''' Group 8.1 follows the same rule; each group reads only its own four boxes, so groups never
    ''' affect one another.
    ''' </summary>
    Private Sub _method8_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method8_1_4.CheckedChanged, _method8_1_3.CheckedChanged, _method8_1_2.CheckedChanged, _method8_1_1.CheckedChanged
        Dim methodAText As Boolean = Me._method8_1_1.Checked
        Dim methodBText As Boolean = Me._method8_1_2.Checked
        Dim methodCText As Boolean = Me._method8_1_3.Checked
        Dim methodDText As Boolean = Me._method8_1_4.Checked
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)

        TextControlEnabler(Me._number8_1_1, enabled)
        TextControlEnabler(Me._number8_1_2, enabled)
    End Sub

    ''' <summary>
    ''' Group 8.2 uses the same four-box rule for its two number controls.
    ''' </summary>
    Private Sub _method8_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method8_2_4.CheckedChanged, _method8_2_3.CheckedChanged, _method8_2_2.CheckedChanged, _method8_2_1.CheckedChanged
        Dim methodAText As Boolean = Me._method8_2_1.Checked
        Dim methodBText As Boolean = Me._method8_2_2.Checked
        Dim methodCText As Boolean = Me._method8_2_3.Checked
        Dim methodDText As Boolean = Me._method8_2_4.Checked
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)

        TextControlEnabler(Me._number8_2_1, enabled)
        TextControlEnabler(Me._number8_2_2, enabled)
    End Sub

    ''' <summary>
    ''' Group 8.3 uses the same four-box rule for its two number controls.
    ''' </summary>
    Private Sub _method8_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method8_3_4.CheckedChanged, _method8_3_3.CheckedChanged, _method8_3_2.CheckedChanged, _method8_3_1.CheckedChanged
        Dim methodAText As Boolean = Me._method8_3_1.Checked
        Dim methodBText As Boolean = Me._method8_3_2.Checked
        Dim methodCText As Boolean = Me._method8_3_3.Checked
        Dim methodDText As Boolean = Me._method8_3_4.Checked
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)

        TextControlEnabler(Me._number8_3_1, enabled)
        TextControlEnabler(Me._number8_3_2, enabled)
    End Sub

    Private Sub _method8_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _method8_4_4.CheckedChanged, _method8_4_3.CheckedChanged, _method8_4_2.CheckedChanged, _method8_4_1.CheckedChanged
        Dim methodAText As Boolean = Me._method8_4_1.Checked
        Dim methodBText As Boolean = Me._method8_4_2.Checked
        Dim methodCText As Boolean = Me._method8_4_3.Checked
        Dim methodDText As Boolean = Me._method8_4_4.Checked
        Dim enabled As Boolean = Me.DecideMethod(methodAText, methodBText, methodCText, methodDText)


        ' Group 8.4 differs only in scope: the one flag from its four boxes is applied to eight
        ' number controls instead of two.
        TextControlEnabler(Me._number8_4_1, enabled)
        TextControlEnabler(Me._number8_4_2, enabled)
        TextControlEnabler(Me._number8_4_3, enabled)
        TextControlEnabler(Me._number8_4_4, enabled)
        TextControlEnabler(Me._number8_4_5, enabled)
        TextControlEnabler(Me._number8_4_6, enabled)
        TextControlEnabler(Me._number8_4_7, enabled)
        TextControlEnabler(Me._number8_4_8, enabled)
    End Sub

#End Region

#End Region

#End Region


End Class
End Namespace
