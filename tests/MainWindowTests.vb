Imports System.Drawing.Imaging
Imports System.Text

''' <summary>
''' Jobs 5 to 9: the project list and its CSV, the profile, the clients and the products of E203.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Three projects are seeded, two for 青葉工業 and one for 緑商会, linked by 顧客pk 1 and 2. The tests
    ''' expect the two clients to get keys 1 and 2 in insert order. Progress is 2, 4 and 6, and
    ''' probability is 1, 2 and 4.
    ''' </summary>
    Private Shared Sub SeedProjects()
        Exec("INSERT INTO client (会社名, 業種, 特記事項) VALUES ('青葉工業', '製造業', '老舗'), ('緑商会', '卸売業', '')")
        Exec("INSERT INTO project (案件名, 事業所名, 案件担当者, 受注確率, 受注予定月, 受注商品, 受注金額, 見積金額, 進捗度, 進捗課題, 顧客pk) VALUES " &
             "('生産管理刷新', '本社工場', '佐藤一郎', 1, '2026/12', '生産管理', 100000, 150000, 2, '予算確保', 1), " &
             "('在庫見える化', '倉庫', '佐藤一郎', 2, '2027/01', '在庫管理', 250000, 300000, 4, '', 2), " &
             "('検査記録', '第二工場', '佐藤一郎', 4, '2027/03', '品質管理', 50000, 60000, 6, '', 1)")
    End Sub

    ''' <summary>
    ''' Returns the text of one column for every row, comma-joined in grid order; an empty grid
    ''' gives an empty string.
    ''' </summary>
    Private Shared Function Names(ByVal grid As DataGridView, ByVal column As Integer) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(column).Value)))
    End Function

    Public Shared Sub ProjectSearchFiltersAndTotalsTheAmounts()
        SeedProjects()
        Dim main As E203 = Screens.SignedIn()
        main.TextBox15.Text = "青葉"
        Ui.Click(main.Button4)
        ' 青葉 keeps the two projects with 顧客pk 1, and 検査記録 (progress 6) comes before 生産管理刷新
        ' (progress 2). Progress 2 and probability 1 show as 課題確認 and 確実(Ａ).
        Same("検査記録,生産管理刷新", Names(main.DataGridView1, 3), "projects of 青葉工業, the furthest progress first")
        Same("課題確認", main.DataGridView1.Rows(1).Cells(6).Value, "progress label")
        Same("確実(Ａ)", main.DataGridView1.Rows(1).Cells(7).Value, "probability label")
        ' These are the sums of the two listed rows: orders 100000 + 50000 = 150000 and quotes
        ' 150000 + 60000 = 210000, each written after a backslash.
        Same("\150000", main.TextBox6.Text, "order total")
        Same("\210000", main.TextBox7.Text, "quote total")

        main.TextBox15.Clear()
        ' Only 在庫見える化 has progress 4, so index 5 stands for that value. RadioButton7 below widens
        ' the filter to 4 and over, which adds 検査記録.
        main.ComboBox4.SelectedIndex = 5
        Ui.Click(main.Button4)
        Same("在庫見える化", Names(main.DataGridView1, 3), "progress exactly 見積提案")
        main.RadioButton7.Checked = True
        Ui.Click(main.Button4)
        Same("検査記録,在庫見える化", Names(main.DataGridView1, 3), "progress 見積提案 or later")

        main.ComboBox4.SelectedIndex = 0
        ' Index 3 is probability 2 (有利). RadioButton5 keeps 2 and the less likely 4, while
        ' RadioButton6 keeps 2 only.
        main.ComboBox3.SelectedIndex = 3
        main.RadioButton5.Checked = True
        Ui.Click(main.Button4)
        Same("検査記録,在庫見える化", Names(main.DataGridView1, 3), "probability 有利 or less likely")
        main.RadioButton6.Checked = True
        Ui.Click(main.Button4)
        Same("在庫見える化", Names(main.DataGridView1, 3), "probability exactly 有利")

        main.ComboBox3.SelectedIndex = 0
        ' 検査記録, with 50000 ordered and 60000 quoted, falls outside these ranges, and the other two
        ' stay.
        main.TextBox11.Text = "60000"
        main.TextBox1.Text = "250000"
        main.TextBox2.Text = "150000"
        Ui.Click(main.Button4)
        Same("在庫見える化,生産管理刷新", Names(main.DataGridView1, 3), "order and quote amount ranges")
        ' The text filters fit only 生産管理刷新, through industry 製造業, name 刷新, office 本社工場, month
        ' 2026/12 and product 生産管理.
        main.TextBox5.Text = "200000"
        main.TextBox10.Text = "製造"
        main.TextBox14.Text = "刷新"
        main.TextBox13.Text = "本社"
        main.TextBox12.Text = "2026"
        main.TextBox16.Text = "生産"
        Ui.Click(main.Button4)
        Same("生産管理刷新", Names(main.DataGridView1, 3), "every text filter together")
    End Sub

    Public Shared Sub AnEmptySearchSaysNoDataAndClearingAsksFirst()
        SeedProjects()
        Dim main As E203 = Screens.SignedIn()
        Ui.Click(main.Button4)
        Same(3, main.DataGridView1.Rows.Count, "all projects")
        main.TextBox15.Text = "存在しない会社"
        ' A progress filter is set as well, so the clear done by Button3 can be checked on the
        ' combo box too.
        main.ComboBox4.SelectedIndex = 2
        ' Each Ui.Answer is set up before the click that should show that message, together with
        ' the button to press on it.
        Ui.Answer(DialogResult.OK, "該当データはありませんでした。")
        Ui.Click(main.Button4)
        Same(0, main.DataGridView1.Rows.Count, "the list is emptied")

        Ui.Answer(DialogResult.No, "検索条件をクリアします")
        Ui.Click(main.Button3)
        Same("存在しない会社", main.TextBox15.Text, "No keeps the filters")
        Ui.Answer(DialogResult.Yes, "検索条件をクリアします")
        Ui.Click(main.Button3)
        Same("", main.TextBox15.Text, "Yes clears the company filter")
        Check(main.ComboBox4.SelectedIndex <= 0, "Yes clears the progress filter")
        Ui.Click(main.Button4)
        Same(3, main.DataGridView1.Rows.Count, "a search after clearing lists everything")
    End Sub

    Public Shared Sub ProjectCsvHasTheMeetingsAndTheLatestProposal()
        SeedProjects()
        ' Project 1 gets two meetings, and the first has quotes in its content that the CSV must
        ' double. Project 2 gets sixteen meetings below.
        Exec("INSERT INTO business (回数, 日付, 内容, 進捗度, 提案, 案件pk) VALUES ('1回目', '2026/11/01', '初回""訪問""', 1, 'False', 1), ('2回目', '2026/11/20', '課題ヒアリング', 2, 'True', 1)")
        For i As Integer = 1 To 16
            ' Sixteen meetings for 在庫見える化, one more than the CSV has room for.
            Exec("INSERT INTO business (回数, 日付, 内容, 進捗度, 提案, 案件pk) VALUES (?, '', '', 0, 'False', 2)", i & "回目")
        Next
        Exec("INSERT INTO proposal (提案日, 提案領域, メモ, 担当者名, 顧客タイプ1, はじめに, シナリオ1, シナリオ20, 案件pk) VALUES ('2026/11/21', '製造', '初回提案', '佐藤一郎', '受注生産', 'ご挨拶', '問題A', 'サポートE', 1)")
        Dim main As E203 = Screens.SignedIn()
        Ui.Click(main.Button4)
        ' All three rows are selected, because the export writes the selected projects.
        main.DataGridView1.SelectAll()
        Dim file As String = Path.Combine(Path.GetTempPath(), "案件一覧-" & Guid.NewGuid().ToString("N") & ".csv")
        ' The file name answers the save dialog that Button5 opens.
        Ui.ChooseFile(file)
        Ui.Click(main.Button5)

        ' The file is read with Encoding.Default, so the CSV must be written in that same encoding
        ' for the Japanese text to compare.
        Dim lines() As String = IO.File.ReadAllLines(file, Encoding.Default)
        Same(4, lines.Length, "header and three projects")
        For Each line As String In lines
            ' Splitting on "," counts the fields: 12 for the project, 15 meetings of 4 fields each
            ' (date, proposal flag, content, progress label) for 60, and 30 for the proposal, 102
            ' in all. The count is the same for 16 meetings as for none.
            Same(102, line.Split({""","""}, StringSplitOptions.None).Length, "fields under the header, 15 meetings whatever their number: " & line)
        Next
        Check(lines(0).StartsWith("""顧客会社名"",""顧客_業種"",""案件名"""), "header")
        Dim first As String = lines.First(Function(l) l.Contains("生産管理刷新"))
        Check(first.StartsWith("""青葉工業"",""製造業"",""生産管理刷新"",""本社工場"",""老舗"",""1"",""生産管理"",""100000"",""150000"",""2026/12"",""予算確保"",""佐藤一郎"","), first)
        ' After the two meetings, 13 empty meetings give 52 empty fields before the proposal date.
        ' Progress 1 and 2 print as 情報収集 and 課題確認.
        Check(first.Contains("""佐藤一郎"",""2026/11/01"",""False"",""初回""""訪問"""""",""情報収集"",""2026/11/20"",""True"",""課題ヒアリング"",""課題確認""," &
                             String.Concat(Enumerable.Repeat(""""",", 52)) & """2026/11/21"",""製造"",""初回提案"",""受注生産"""), first)
        ' The proposal ends with シナリオ1 to シナリオ20: 問題A, then 18 empty fields, then サポートE.
        Check(first.EndsWith("""問題A""" & String.Concat(Enumerable.Repeat(",""""", 18)) & ",""サポートE"""), first)
        Check(lines.Any(Function(l) l.StartsWith("""青葉工業"",""製造業"",""検査記録""")), "a selected project without meetings")
    End Sub

    Public Shared Sub ProfileSaveChecksTheRequiredFieldsAndUpdatesTheRow()
        Dim main As E203 = Screens.SignedIn()
        main.TabControl1.SelectedIndex = 1
        ' The tab is clicked after being chosen, so the profile boxes are filled before they are
        ' read.
        Ui.Click(main.TabControl1)
        Same("佐藤一郎", main.TextBox9.Text, "the profile shows the signed-in employee")

        main.TextBox9.Clear()
        ' An empty name stops at the required-field message, before any confirmation is shown.
        Ui.Answer(DialogResult.OK, "「氏名」を入力してください。")
        Ui.Click(main.Button7)
        main.TextBox9.Text = "佐藤次郎"
        main.TextBox24.Text = "080-9999-0000"
        main.TextBox25.Text = "jiro@example.jp"
        ' The row stores the index of the question list, so index 4 reads back as 4.
        main.ComboBox5.SelectedIndex = 4
        Ui.Answer(DialogResult.Yes, "変更します")
        Ui.Answer(DialogResult.OK, "社員情報を変更しました。")
        Ui.Click(main.Button7)
        ' The signed-in employee is read back as the row with pk 1.
        Dim row As DataRow = Query("SELECT * FROM employee WHERE pk = 1").Rows(0)
        Same("佐藤次郎", row("氏名"), "name")
        Same("080-9999-0000", row("携帯番号"), "mobile number")
        Same("jiro@example.jp", row("Email"), "email")
        Same(4, row("秘密の質問（質問）"), "question")
    End Sub

    ''' <summary>
    ''' Button17 registers, Button10 searches, Button9 clears the search boxes, Button8 updates and
    ''' Button11 deletes the selected clients.
    ''' </summary>
    Public Shared Sub ClientsAreSearchedRegisteredUpdatedAndDeleted()
        Dim main As E203 = Screens.SignedIn()
        main.TabControl1.SelectedIndex = 2
        main.TextBox60.Text = "青葉工業"
        main.TextBox61.Text = "製造業"
        main.TextBox62.Text = "老舗"
        Ui.Answer(DialogResult.Yes, "登録します")
        Ui.Answer(DialogResult.OK, "顧客情報を新規保存しました。")
        Ui.Click(main.Button17)
        ' The second client is written straight to the file, so only a search brings it into the
        ' grid.
        Exec("INSERT INTO client (会社名, 業種, 特記事項) VALUES ('緑商会', '卸売業', '')")
        main.TextBox34.Text = "青葉"
        Ui.Click(main.Button10)
        Same("青葉工業", Names(main.DataGridView2, 0), "search by company")
        main.TextBox34.Clear()
        main.TextBox33.Text = "卸売"
        Ui.Click(main.Button10)
        Same("緑商会", Names(main.DataGridView2, 0), "search by industry")

        Ui.Answer(DialogResult.Yes, "検索条件をクリアします")
        Ui.Click(main.Button9)
        Same("", main.TextBox33.Text, "the search boxes are cleared")
        Ui.Click(main.Button10)
        Ui.ChooseRow(main.DataGridView2, 0)
        Same("青葉工業", main.TextBox60.Text, "the chosen row fills the boxes")
        main.TextBox61.Text = "機械製造業"
        Ui.Answer(DialogResult.Yes, "変更します")
        Ui.Answer(DialogResult.OK, "顧客情報を変更しました。")
        Ui.Click(main.Button8)
        Same("機械製造業", Scalar("SELECT 業種 FROM client WHERE 会社名 = '青葉工業'"), "updated")
        ' Column 1 is the industry, read back from the reloaded list.
        Same("機械製造業,卸売業", Names(main.DataGridView2, 1), "the list is reloaded")

        main.DataGridView2.SelectAll()
        Ui.Answer(DialogResult.Yes, "削除します")
        Ui.Answer(DialogResult.OK, "顧客情報を削除しました。")
        Ui.Click(main.Button11)
        Same(0, Scalar("SELECT COUNT(*) FROM client"), "the selected clients are deleted")
        Same(0, main.DataGridView2.Rows.Count, "the list is emptied")
    End Sub

    ''' <summary>
    ''' Each step lacks one thing, in turn an industry, a chosen row, a Yes on the confirmation and
    ''' a selected row, and no step writes a client.
    ''' </summary>
    Public Shared Sub ClientChecksComeBeforeAnyChange()
        Dim main As E203 = Screens.SignedIn()
        main.TextBox60.Text = "青葉工業"
        Ui.Answer(DialogResult.OK, "「業種」を入力してください。")
        Ui.Click(main.Button17)
        main.TextBox61.Text = "製造業"
        Ui.Answer(DialogResult.OK, "変更する顧客情報を選択してください。")
        Ui.Click(main.Button8)
        ' Both fields are filled now, so registering reaches its confirmation, and No stops it.
        Ui.Answer(DialogResult.No, "登録します")
        Ui.Click(main.Button17)
        Ui.Answer(DialogResult.OK, "削除する顧客情報を選択してください。")
        Ui.Click(main.Button11)
        Same(0, Scalar("SELECT COUNT(*) FROM client"), "nothing was written")
    End Sub

    ' A small JPEG for the product image.
    Public Shared Function MakeImage(ByVal name As String, ByVal color As Drawing.Color) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), name)
        Using bmp As New Drawing.Bitmap(40, 30)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
                g.Clear(color)
            End Using
            bmp.Save(file, ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    Public Shared Sub ProductsAreListedRegisteredUpdatedAndDeletedWithTheirImages()
        Dim main As E203 = Screens.SignedIn()
        main.TabControl1.SelectedIndex = 3
        ' A random stem keeps the image names apart between runs, because the img folder sits
        ' under the current directory and outlives the test database.
        Dim stem As String = "商品" & Guid.NewGuid().ToString("N").Substring(0, 8)
        main.ComboBox1.SelectedIndex = 1
        Ui.Answer(DialogResult.OK, "該当データはありませんでした。")
        ' SelectionChangeCommitted is raised by a user's choice and not by setting SelectedIndex
        ' in code, so the test raises it itself. Index 1 is 製造, which has no products yet.
        Ui.Raise(main.ComboBox1, "OnSelectionChangeCommitted")

        Ui.ChooseFile(MakeImage(stem & "a.jpg", Drawing.Color.Red))
        Ui.Click(main.Button13)
        Same(stem & "a.jpg", main.TextBox42.Text, "image name from the chosen file")
        main.TextBox43.Text = "生産管理システム"
        main.TextBox41.Text = "計画から出荷まで"
        Ui.Answer(DialogResult.Yes, "登録します")
        Ui.Answer(DialogResult.OK, "商品情報を新規保存しました。")
        Ui.Click(main.Button18)
        ' The registered image is copied into img under the current directory, and the row keeps
        ' its path from \img\ on.
        Dim first As String = Path.Combine(Environment.CurrentDirectory, "img", stem & "a.jpg")
        Check(File.Exists(first), "the image is copied under the image folder")
        Same("\img\" & stem & "a.jpg", Scalar("SELECT 画像 FROM product WHERE 商品名 = '生産管理システム' AND 提案領域 = '製造'"), "stored image path")
        Same("生産管理システム", Names(main.DataGridView3, 0), "the list shows the product")

        Ui.ChooseRow(main.DataGridView3, 0)
        Same("計画から出荷まで", main.TextBox41.Text, "the chosen row fills the boxes")
        Ui.ChooseFile(MakeImage(stem & "b.jpg", Drawing.Color.Blue))
        Ui.Click(main.Button13)
        main.TextBox43.Text = "生産管理システム改"
        Ui.Answer(DialogResult.Yes, "変更します")
        Ui.Answer(DialogResult.OK, "商品情報を変更しました。")
        Ui.Click(main.Button12)
        Dim second As String = Path.Combine(Environment.CurrentDirectory, "img", stem & "b.jpg")
        ' Updating with a new image leaves only the new file in img.
        Check(File.Exists(second) AndAlso Not File.Exists(first), "the image is replaced")
        Same("\img\" & stem & "b.jpg", Scalar("SELECT 画像 FROM product WHERE 商品名 = '生産管理システム改'"), "updated row")

        Ui.ChooseRow(main.DataGridView3, 0)
        Ui.Answer(DialogResult.Yes, "削除します")
        Ui.Answer(DialogResult.OK, "商品情報を削除しました。")
        Ui.Click(main.Button14)
        Same(0, Scalar("SELECT COUNT(*) FROM product"), "the row is deleted")
        ' Deleting the product removes its image file as well.
        Check(Not File.Exists(second), "and its image file")
    End Sub

    ' The product 在庫管理 of 開発 with its image under the program's image folder.
    Private Shared Function SeedProductWithImage() As String
        Dim kept As String = Path.Combine(Environment.CurrentDirectory, "img", Path.GetFileName(MakeImage("残る" & Guid.NewGuid().ToString("N") & ".jpg", Drawing.Color.Red)))
        File.Copy(Path.Combine(Path.GetTempPath(), Path.GetFileName(kept)), kept)
        Exec("INSERT INTO product (商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3) VALUES ('在庫管理', '開発', ?, ?, '', '', '')",
             "\img\" & Path.GetFileName(kept), Path.GetFileName(kept))
        Return kept
    End Function

    ''' <summary>
    ''' After a delete, an update is refused with the choose-a-row message on both tabs, and the
    ''' remaining row's data and image stay untouched.
    ''' </summary>
    Public Shared Sub AfterADeleteAnUpdateAsksForARowAgain()
        Exec("INSERT INTO client (会社名, 業種, 特記事項) VALUES ('青葉工業', '製造業', ''), ('緑商会', '卸売業', '')")
        Dim kept As String = SeedProductWithImage()
        Exec("INSERT INTO product (商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3) VALUES ('生産管理', '開発', '\img\none.jpg', 'none.jpg', '', '', '')")
        Dim main As E203 = Screens.SignedIn()
        main.TabControl1.SelectedIndex = 2
        Ui.Click(main.Button10)
        ' Row 1 is 緑商会, which the final check shows to be the client deleted.
        Ui.ChooseRow(main.DataGridView2, 1)
        Ui.Answer(DialogResult.Yes, "削除します")
        Ui.Answer(DialogResult.OK, "顧客情報を削除しました。")
        Ui.Click(main.Button11)
        main.TextBox60.Text = "赤松商事"
        main.TextBox61.Text = "小売業"
        Ui.Answer(DialogResult.OK, "変更する顧客情報を選択してください。")
        Ui.Click(main.Button8)

        main.TabControl1.SelectedIndex = 3
        ' Index 0 is 開発, the area of both seeded products. Row 1 is 生産管理, whose none.jpg is never
        ' created.
        main.ComboBox1.SelectedIndex = 0
        Ui.Raise(main.ComboBox1, "OnSelectionChangeCommitted")
        Ui.ChooseRow(main.DataGridView3, 1)
        Ui.Answer(DialogResult.Yes, "削除します")
        Ui.Answer(DialogResult.OK, "商品情報を削除しました。")
        Ui.Click(main.Button14)
        ' A new image is picked, so only the missing row choice can stop the update.
        Ui.ChooseFile(MakeImage("新しい画像.jpg", Drawing.Color.Blue))
        Ui.Click(main.Button13)
        main.TextBox43.Text = "新商品"
        Ui.Answer(DialogResult.OK, "変更する商品情報を選択してください。")
        Ui.Click(main.Button12)
        Check(File.Exists(kept), "the image of the product left is kept")
        Same("青葉工業|在庫管理", Scalar("SELECT 会社名 FROM client") & "|" & Scalar("SELECT 商品名 FROM product"), "no row is changed")
    End Sub

    ''' <summary>
    ''' A failed database step must leave the row's image in place and remove the replacement copied
    ''' for it.
    ''' </summary>
    Public Shared Sub WithoutTheDatabaseAProductKeepsItsImage()
        Dim kept As String = SeedProductWithImage()
        Dim main As E203 = Screens.SignedIn()
        main.TabControl1.SelectedIndex = 3
        main.ComboBox1.SelectedIndex = 0
        Ui.Raise(main.ComboBox1, "OnSelectionChangeCommitted")
        Ui.ChooseRow(main.DataGridView3, 0)
        Dim replacement As String = "差替" & Guid.NewGuid().ToString("N") & ".jpg"
        Ui.ChooseFile(MakeImage(replacement, Drawing.Color.Blue))
        Ui.Click(main.Button13)
        ' The connection string is broken only after the row and the new image are chosen, so the
        ' update and the delete reach the database step and fail there.
        StaticProperties.connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(Path.GetTempPath(), "no-such-eteian.db")
        Ui.Answer(DialogResult.Yes, "変更します")
        Ui.Answer(DialogResult.OK, "DBの接続が失敗しました")
        Ui.Click(main.Button12)
        Check(File.Exists(kept), "a failed update keeps the image of the row")
        Check(Not File.Exists(Path.Combine(Environment.CurrentDirectory, "img", replacement)), "and drops the copy")

        ' The row is chosen again before the delete, while the database is still unreachable.
        Ui.ChooseRow(main.DataGridView3, 0)
        Ui.Answer(DialogResult.Yes, "削除します")
        Ui.Answer(DialogResult.OK, "DBの接続が失敗しました")
        Ui.Click(main.Button14)
        Check(File.Exists(kept), "a failed delete keeps the image of the row")
    End Sub

    ''' <summary>
    ''' Button18 registers and Button12 updates. The checks go in the order name, area, image, then
    ''' a chosen row, and each one stops before anything is written.
    ''' </summary>
    Public Shared Sub ProductChecksNeedANameAnAreaAndAnImage()
        Dim main As E203 = Screens.SignedIn()
        Ui.Answer(DialogResult.OK, "「商品名」を入力してください。")
        Ui.Click(main.Button18)
        main.TextBox43.Text = "在庫管理"
        Ui.Answer(DialogResult.OK, "「提案領域」を選択してください。")
        Ui.Click(main.Button18)
        main.ComboBox1.SelectedIndex = 3
        Ui.Answer(DialogResult.OK, "「画像」を選択してください。")
        Ui.Click(main.Button12)
        ' The image boxes are filled by hand, so the chosen row is the only thing still missing.
        main.TextBox38.Text = "\img\none.jpg"
        main.TextBox42.Text = "none.jpg"
        Ui.Answer(DialogResult.OK, "変更する商品情報を選択してください。")
        Ui.Click(main.Button12)
        Same(0, Scalar("SELECT COUNT(*) FROM product"), "nothing was written")
    End Sub
End Class
