Public Class E100

    ''' <summary>
    ''' This runs because of Handles MyBase.Load, so the method name does not need to match the
    ''' form.
    ''' </summary>
    Private Sub E201_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 起動時処理

        ' スプラッシュ画像読込
        Dim splushImg As String = StaticProperties.splushImgPath
        PictureBox1.ImageLocation = splushImg
    End Sub
End Class
