' Modal dialog that asks for a receipt number and a receipt date, starting with today's date and a
' Cancel result. OK accepts only text that trims to eight characters and parses as an integer,
' otherwise warns and stays open; the ReceiptNumber and ReceiptDate properties read and write the
' controls directly.
Namespace DialogObjects
Public Class InputReceiptNumberDialog

    ''' <summary>
    ''' 別の初期値でダイアログを初期化する
    ''' </summary>
    Public Sub New(root As ZALRETRA.Root)
        MyBase.New(root)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.DialogResult = DialogResult.Cancel

        Me._receiptDate.Value = DateTime.Today

    End Sub

    Public Property ReceiptNumber As String
        Get
            Return Me._receiptNumberTextBox.Text
        End Get
        Set(value As String)
            Me._receiptNumberTextBox.Text = value
        End Set
    End Property

    Public Property ReceiptDate As DateTime
        Get
            Return Me._receiptDate.Value
        End Get
        Set(value As DateTime)
            Me._receiptDate.Value = value
        End Set
    End Property

    Private Sub _okButton_Click(sender As Object, e As EventArgs) Handles _okButton.Click
        ' True means invalid input; for example " 12345678 " trims to 8 characters and goes on to
        ' the parse check.
        Dim chackFlag As Boolean = (Me._receiptNumberTextBox.Text.Trim().Length <> 8)
        If Not chackFlag Then
            Dim o As Integer = 0
            ' Only digits with surrounding spaces parse, so "1234567a" or "-1234567" are rejected,
            ' and eight digits always fit in Integer.
            If Not Integer.TryParse(Me._receiptNumberTextBox.Text,
                                    System.Globalization.NumberStyles.AllowLeadingWhite Or System.Globalization.NumberStyles.AllowTrailingWhite,
                                    System.Globalization.CultureInfo.InvariantCulture, o) Then
                chackFlag = True
            End If
        End If

        If chackFlag Then
            MessageBox.Show(
                "受付番号は8桁の数字を入力してください。",
                Application.ProductName,
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            ' Returning keeps the dialog open for correction with the Cancel result unchanged.
            Return
        End If

        ' ReceiptNumber still returns the untrimmed text, spaces included.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub _cancelButton_Click(sender As Object, e As EventArgs) Handles _cancelButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
