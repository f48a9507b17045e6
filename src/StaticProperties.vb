Imports System.IO

''' <summary>
''' Paths of the database, the images and the templates, all in the program's folder.
''' </summary>
Public Class StaticProperties
    Private Shared ReadOnly appDir As String = Application.StartupPath

    'データベース
    Public Shared connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(appDir, "eteian.db")
    'スプラッシュ画像
    Public Shared splashImgPath As String = Path.Combine(appDir, "img", "splash.png")
    '商品画像の保存先（カレントディレクトリからの相対パス）
    Public Shared imgDirPath As String = "\img\"
    '営業報告書テンプレートのフォルダ
    Public Shared excelPath As String = Path.Combine(appDir, "template") & Path.DirectorySeparatorChar
    '提案書テンプレートのフォルダ
    Public Shared pptPath As String = Path.Combine(appDir, "template") & Path.DirectorySeparatorChar
    '提案書に貼る商品画像の基準フォルダ（画像のパスは「\」で始まる）
    Public Shared pptImgPath As String = appDir
End Class
