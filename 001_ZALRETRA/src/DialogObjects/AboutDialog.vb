Namespace DialogObjects

    Partial Public Class AboutDialog
        Inherits DialogBase
        ''' <summary>
        ''' Hands the root object to DialogBase before any control exists.
        ''' </summary>
        Public Sub New(root As ZALRETRA.Root)
            MyBase.New(root)

            InitializeComponent()
            ' Runs after InitializeComponent, so the designer-created controls already exist when
            ' form setup happens.
            Me.InitializeForm()

            Me._mainImagePictureBox.Image = My.Resources.戸建申請ツールスプラッシュ画像
            ' Centres the picture horizontally with integer division: (441 - 440) \ 2 = 0 for the
            ' designed sizes.
            Me._mainImagePictureBox.Location = New System.Drawing.Point((Me.ClientSize.Width - Me._mainImagePictureBox.Width) \ 2, 0)

            ' Reads the version at run time from the application's product version.
            Me._versionLabel.Text = "Version : " & System.Windows.Forms.Application.ProductVersion.ToString
            Me._versionLabel.Visible = True
        End Sub

    End Class

End Namespace
