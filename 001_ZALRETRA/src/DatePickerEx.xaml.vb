' Pairs a check box with a date picker: the picker is enabled only while the box is checked, and
' SelectedDate yields DateTime.MinValue unless the box is checked and a date is chosen.
Namespace ZALRETRA
Public Class DatePickerEx
    Inherits System.Windows.Controls.UserControl

#Region " Key切り替えプロパティー "
    Public Property SelectedDate As DateTime
        Get
            Dim date_ As DateTime = DateTime.MinValue
            If Me.IsChecked() AndAlso Me._datePicker.SelectedDate.HasValue Then
                date_ = Me._datePicker.SelectedDate
            End If
            Return date_
        End Get
        Set(ByVal value As DateTime)
            ' Sets the date without touching the check box, so the getter keeps returning MinValue
            ' until IsChecked is set.
            Me._datePicker.SelectedDate = value
        End Set
    End Property

    Public Property IsChecked() As Boolean
        Get
            Return Me._checkBox.IsChecked
        End Get
        Set(ByVal value As Boolean)
            Me._checkBox.IsChecked = value
        End Set
    End Property
#End Region
    Private Sub On_CheckBox_IsCheckedChanged(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles _checkBox.Checked, _checkBox.Unchecked
        Me._datePicker.IsEnabled = Me._checkBox.IsChecked
    End Sub
End Class
End Namespace
