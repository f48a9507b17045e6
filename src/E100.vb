''' <summary>
''' Form that shows a splash image when loaded.
''' </summary>
Public Class E100

    ''' <summary>
    ''' On load, points the picture box at the shared splash image path.
    ''' </summary>
    Private Sub E100_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 起動時処理

        ' スプラッシュ画像読込
        PictureBox1.ImageLocation = StaticProperties.splashImgPath
    End Sub
End Class
