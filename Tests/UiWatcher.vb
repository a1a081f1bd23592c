Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the modal windows that a job opens while it runs on the test thread: each message box's
''' text is kept in Messages and the box is closed with the given answer; other modal forms go to OnForm.
''' </summary>
Public Class UiWatcher
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Forms As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>When set, gives the answer for each message box text instead of Answer.</summary>
    Public AnswerOf As Func(Of String, DialogResult)
    Public OnForm As Action(Of Form)
    Private ReadOnly _timer As New Timer With {.Interval = 200}
    Private ReadOnly _seen As New HashSet(Of Form)

    Public Sub New(Optional answer As DialogResult = DialogResult.OK, Optional onForm As Action(Of Form) = Nothing)
        Me.Answer = answer
        Me.OnForm = onForm
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse _seen.Contains(f) Then Continue For
            If f.GetType().FullName.EndsWith("MessageBoxForm") Then
                _seen.Add(f)
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Messages.Add(CStr(text))
                f.DialogResult = If(AnswerOf Is Nothing, Answer, AnswerOf(CStr(text)))
                f.Close()
            ElseIf f.Modal Then
                ' Other modal windows go to OnForm; with none given they are cancelled.
                _seen.Add(f)
                Forms.Add(f.GetType().Name)
                If OnForm IsNot Nothing Then
                    OnForm(f)
                Else
                    f.DialogResult = DialogResult.Cancel
                    f.Close()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
