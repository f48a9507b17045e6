Imports System.IO

''' <summary>
''' Product detail that E206's 詳細 opens with productData set.
''' </summary>
Public Class E208
    Public productData As ProductData

    Private Sub E208_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = productData.name
        ' 画像は「\img\…」のようにプログラムのフォルダからの相対パスで保存されている
        PictureBox1.ImageLocation = Application.StartupPath & productData.image.Replace("\"c, Path.DirectorySeparatorChar)
        TextBox2.Text = productData.catch1
        TextBox3.Text = productData.catch2
        TextBox4.Text = productData.catch3
    End Sub
End Class
