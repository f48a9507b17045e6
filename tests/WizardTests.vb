Imports DocumentFormat.OpenXml.Packaging
Imports P = DocumentFormat.OpenXml.Presentation

''' <summary>
''' Jobs 13 to 17: the proposal history, the wizard E206 with E207 and E208, and the proposal document.
''' </summary>
Public Class WizardTests

    ''' <summary>
    ''' The texts of the controls are joined with "|" so several controls can be compared in one
    ''' assertion. Empty ones leave adjacent bars; for example, "a", "" and "b" become "a||b".
    ''' </summary>
    Private Shared Function Texts(ParamArray boxes() As Control) As String
        Return String.Join("|", boxes.Select(Function(b) b.Text))
    End Function

    ''' <summary>
    ''' Each pk's 文 is read in the given order, so the result lines up position by position with
    ''' Texts over the matching checkboxes.
    ''' </summary>
    Private Shared Function Sentences(ByVal pks As IEnumerable(Of Integer)) As String
        Return String.Join("|", pks.Select(Function(pk) Scalar("SELECT 文 FROM scenario WHERE pk = ?", pk)))
    End Function

    ' The matrix of the shipped data gives a client type t and a need n (t*7 + n*3) mod 5 + 1 points, and a
    ' problem, benefit or support s and a need n (s*5 + n*2) mod 5 + 1; the five with the most points win,
    ' the lower pk first on a tie.
    Private Shared Function Top(ByVal candidates As IEnumerable(Of Integer), ByVal points As Func(Of Integer, Integer)) As Integer()
        ' Candidates are sorted by points, highest first, then by ascending pk, and the first five
        ' are kept. For example, pks 20, 21 and 22 with 9, 9 and 7 points rank as 20, 21, 22.
        Return candidates.OrderByDescending(points).ThenBy(Function(pk) pk).Take(5).ToArray()
    End Function

    Private Shared Function FromNeeds(ByVal first As Integer, ByVal needs() As Integer) As Integer()
        ' The six pks from first are scored against the needs. s*5 is a multiple of 5, so every s
        ' gets the same score and the pk tie rule decides: the result is first to first+4, for
        ' example 31 to 35.
        Return Top(Enumerable.Range(first, 6), Function(s) needs.Sum(Function(n) (s * 5 + n * 2) Mod 5 + 1))
    End Function

    ''' <summary>
    ''' No answers the close prompt, so the wizard closes without saving.
    ''' </summary>
    Private Shared Sub Leave(ByVal w As E206)
        Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
        w.Close()
    End Sub

    Private Shared Sub ChooseTypes(ByVal w As E206)
        ' The second button of each group of three is checked in every group, 2, 5, 8, 11, 14 and
        ' 17.
        For Each rb As RadioButton In {w.RadioButton2, w.RadioButton5, w.RadioButton8, w.RadioButton11, w.RadioButton14, w.RadioButton17}
            rb.Checked = True
        Next
    End Sub

    ' Two products of 開発 with their images under the program's image folder.
    Private Shared Sub SeedProducts()
        ' Each product image is copied under the img folder of the current directory. A name plus
        ' six GUID characters keeps files from earlier runs from clashing. 画像 stores the "\img\"
        ' relative path.
        For Each item In {New With {.Name = "生産管理システム", .Color = Drawing.Color.Red}, New With {.Name = "設計支援ツール", .Color = Drawing.Color.Green}, New With {.Name = "実験記録クラウド", .Color = Drawing.Color.Blue}}
            Dim file As String = item.Name & Guid.NewGuid().ToString("N").Substring(0, 6) & ".jpg"
            IO.File.Copy(MainWindowTests.MakeImage(file, item.Color), Path.Combine(Environment.CurrentDirectory, "img", file))
            Exec("INSERT INTO product (商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3) VALUES (?, '開発', ?, ?, ?, ?, ?)",
                 item.Name, "\img\" & file, file, item.Name & "の強み1", item.Name & "の強み2", item.Name & "の強み3")
        Next
    End Sub

    Public Shared Sub ClientTypesRankTheNeedsAndFromThemTheScenarios()
        Screens.Wizard(0, Nothing, Sub(w)
                                       ' Choosing 製造 rebuilds the group headings and the type
                                       ' labels before any type is picked.
                                       w.ComboBox2.SelectedItem = "製造"
                                       Same("■生産形態|■製造方針|■主要工程|■現場風土|■工場規模|■設備形態", Texts(w.GroupBox51, w.GroupBox52, w.GroupBox53, w.GroupBox54, w.GroupBox55, w.GroupBox56), "type groups of 製造")
                                       Same("受注生産|見込生産|個別生産", Texts(w.RadioButton1, w.RadioButton2, w.RadioButton3), "types of the first group")
                                       ChooseTypes(w)
                                       ' These are the scenario pks the test takes for the six
                                       ' chosen types.
                                       Dim types() As Integer = {20, 23, 26, 29, 32, 35}
                                       ' Need candidates 43 to 48 are scored by summing over the
                                       ' types. For example, t = 20 and n = 43 give (140 + 129)
                                       ' mod 5 + 1 = 5 points.
                                       Dim needs() As Integer = Top(Enumerable.Range(43, 6), Function(n) types.Sum(Function(t) (t * 7 + n * 3) Mod 5 + 1))
                                       Same(Sentences(needs), Texts(w.CheckBox42, w.CheckBox43, w.CheckBox44, w.CheckBox45, w.CheckBox46), "needs ranked by the client types")
                                       ' Problems, benefits and supports are each drawn from six
                                       ' pks starting at 31, 37 and 49, ranked by the needs found
                                       ' above.
                                       Same(Sentences(FromNeeds(31, needs)), Texts(w.CheckBox29, w.CheckBox30, w.CheckBox31, w.CheckBox32, w.CheckBox33), "problems ranked by the needs")
                                       Same(Sentences(FromNeeds(37, needs)), Texts(w.CheckBox34, w.CheckBox35, w.CheckBox36, w.CheckBox37, w.CheckBox38), "benefits ranked by the needs")
                                       Same(Sentences(FromNeeds(49, needs)), Texts(w.CheckBox47, w.CheckBox48, w.CheckBox49, w.CheckBox50, w.CheckBox51), "supports ranked by the needs")
                                       ' The summary tab mirrors the first entry of each list:
                                       ' problem, benefit, need and support.
                                       Same(Texts(w.CheckBox29, w.CheckBox34, w.CheckBox42, w.CheckBox47), Texts(w.TextBox104, w.TextBox109, w.TextBox114, w.TextBox119), "the summary tab follows")
                                       ' The partner name comes from E204.projectData.clientName,
                                       ' which Screens.Wizard sets.
                                       Same("青葉工業", w.TextBox101.Text, "partner name on the summary")
                                       Leave(w)
                                   End Sub)
    End Sub

    Public Shared Sub ScenariosAreRecalculatedMovedAndDeleted()
        Screens.Wizard(0, Nothing, Sub(w)
                                       ChooseTypes(w)
                                       ' scenarioTable is private and read by reflection. Its keys
                                       ' 0 to 4 are the problem slots, so the test can check that
                                       ' a slot moves with its text.
                                       Dim table As Hashtable = DirectCast(Ui.Field(w, "scenarioTable"), Hashtable)
                                       Dim first As String = w.CheckBox29.Text
                                       Dim second As String = w.CheckBox30.Text
                                       Dim firstPk As String = DirectCast(table(0), ScenarioData).pk
                                       ' The first problem is checked, and Button2 moves it down
                                       ' one place. Its text, summary box, slot and check all move
                                       ' together.
                                       w.CheckBox29.Checked = True
                                       Ui.Click(w.Button2)
                                       Same(second & "|" & first, Texts(w.CheckBox29, w.CheckBox30), "moved down")
                                       Same(first, w.TextBox105.Text, "the summary moves with it")
                                       Same(firstPk, DirectCast(table(1), ScenarioData).pk, "and its slot")
                                       Check(w.CheckBox30.Checked, "the check follows the moved entry")
                                       ' Button3 moves the entry back up.
                                       Ui.Click(w.Button3)
                                       Same(first & "|" & second, Texts(w.CheckBox29, w.CheckBox30), "moved back up")

                                       w.CheckBox29.Checked = False
                                       w.CheckBox2.Checked = True
                                       ' With the first problem unchecked, Button15 deletes the
                                       ' second. Only slot 1 becomes Nothing, and slots 0 and 2
                                       ' are kept.
                                       Ui.Click(w.Button15)
                                       Same("", w.CheckBox30.Text & w.TextBox105.Text, "the checked problem is deleted")
                                       Check(table(1) Is Nothing AndAlso table(0) IsNot Nothing AndAlso table(2) IsNot Nothing, "only its slot is emptied")
                                       ' CheckBox24 checks every benefit, so Button45 clears all
                                       ' five.
                                       w.CheckBox24.Checked = True
                                       Ui.Click(w.Button45)
                                       Same("||||", Texts(w.CheckBox34, w.CheckBox35, w.CheckBox36, w.CheckBox37, w.CheckBox38), "select-all deletes every benefit")
                                       ' Button25 with nothing checked only shows
                                       ' "削除する項目をチェックしてください。".
                                       Ui.Answer(DialogResult.OK, "削除する項目をチェックしてください。")
                                       Ui.Click(w.Button25)

                                       ' The pks left in the problem slots are collected: slots 0,
                                       ' 2, 3 and 4, since slot 1 was deleted.
                                       Dim problems() As Integer = {0, 2, 3, 4}.Select(Function(k) CInt(DirectCast(table(k), ScenarioData).pk)).ToArray()
                                       Ui.Answer(DialogResult.Yes, "再計算すると")
                                       Ui.Click(w.Button14)
                                       ' Needs 13 to 18 are scored from the four problems. Each n
                                       ' scores 4*((2n mod 5)+1): 13 gets 8, 14 gets 16, 15 gets
                                       ' 4, 16 gets 12, 17 gets 20 and 18 gets 8. That ranks the
                                       ' needs 17, 14, 16, 13, 18.
                                       Dim needs() As Integer = Top(Enumerable.Range(13, 6), Function(n) problems.Sum(Function(s) (s * 5 + n * 2) Mod 5 + 1))
                                       Same(Sentences(needs), Texts(w.CheckBox42, w.CheckBox43, w.CheckBox44, w.CheckBox45, w.CheckBox46), "needs recalculated from the problems")
                                       ' The benefits are rebuilt from pks 7 to 12 by the new
                                       ' needs. By the tie, that is 7 to 11.
                                       Same(Sentences(FromNeeds(7, needs)), Texts(w.CheckBox34, w.CheckBox35, w.CheckBox36, w.CheckBox37, w.CheckBox38), "benefits rebuilt from them")
                                       ' Recalculation keeps the problems as they were, so the
                                       ' second slot stays empty.
                                       Same(Sentences(problems.Take(1)) & "|", Texts(w.CheckBox29, w.CheckBox30), "the problems are kept")
                                       Leave(w)
                                   End Sub)
    End Sub

    Public Shared Sub ScenariosAreSwappedForTheNextCandidate()
        ' Seeded products give the product swap something to list.
        SeedProducts()
        Screens.Wizard(0, Nothing, Sub(w)
                                       ChooseTypes(w)
                                       Dim table As Hashtable = DirectCast(Ui.Field(w, "scenarioTable"), Hashtable)
                                       Dim inUse() As String = {w.CheckBox47.Text, w.CheckBox48.Text, w.CheckBox49.Text, w.CheckBox50.Text, w.CheckBox51.Text}
                                       ' The spare is the area's one support that is not shown.
                                       ' The five texts in use are passed as the NOT IN
                                       ' parameters.
                                       Dim spare As String = CStr(Scalar("SELECT 文 FROM scenario WHERE 提案領域 = '開発' AND 分野 = 'サポート' AND 文 NOT IN (?, ?, ?, ?, ?)", inUse))
                                       w.CheckBox48.Checked = True
                                       ' Each E207 is queued before the button that opens it.
                                       ' Button9 takes the selected row.
                                       Ui.Expect(Of E207)(Sub(d)
                                                              Same(1, d.DataGridView1.Rows.Count, "the one support not in use")
                                                              Ui.SelectRow(d.DataGridView1, 0)
                                                              Ui.Click(d.Button9)
                                                          End Sub)
                                       Ui.Click(w.Button55)
                                       Same(spare & "|" & spare, w.CheckBox48.Text & "|" & w.TextBox120.Text, "support swapped")

                                       ' CheckBox31 is problem slot 2, so the swap must update
                                       ' that slot's pk along with the checkbox and TextBox106.
                                       w.CheckBox31.Checked = True
                                       Ui.Expect(Of E207)(Sub(d)
                                                              Same("問題点", d.DataGridView1.Columns(0).HeaderText, "the 分野 of the list")
                                                              Ui.SelectRow(d.DataGridView1, 0)
                                                              Ui.Click(d.Button9)
                                                          End Sub)
                                       Ui.Click(w.Button16)
                                       Dim problem As String = CStr(Scalar("SELECT 文 FROM scenario WHERE pk = ?", DirectCast(table(2), ScenarioData).pk))
                                       Same(problem & "|" & problem, w.CheckBox31.Text & "|" & w.TextBox106.Text, "problem swapped, slot and texts together")
                                       ' The swapped-in problem must belong to the 開発 area and be
                                       ' marked used through 使用日.
                                       Same("開発", Scalar("SELECT 提案領域 FROM scenario WHERE pk = ? AND 分野 = '問題点' AND 使用日 IS NOT NULL", DirectCast(table(2), ScenarioData).pk), "a problem of the area, marked as used")

                                       Dim products As Hashtable = DirectCast(Ui.Field(w, "productTable"), Hashtable)
                                       Same("生産管理システム|設計支援ツール|実験記録クラウド", Texts(w.CheckBox39, w.CheckBox40, w.CheckBox41), "products of the area")
                                       ' The database is changed while the wizard is open. E207
                                       ' reads current products but leaves out the two still
                                       ' shown, so it lists the renamed one and the new one.
                                       Exec("UPDATE product SET 商品名 = '保守サービス', キャッチフレーズ1 = '安心の保守' WHERE 商品名 = '設計支援ツール'")
                                       Exec("INSERT INTO product (商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3) VALUES ('分析ツール', '開発', '\img\none.jpg', 'none.jpg', '見える分析', '', '')")
                                       w.CheckBox40.Checked = True
                                       Ui.Expect(Of E207)(Sub(d)
                                                              Same("保守サービス,分析ツール", String.Join(",", d.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value)), "products not in use")
                                                              Ui.SelectRow(d.DataGridView1, 1)
                                                              Ui.Click(d.Button9)
                                                          End Sub)
                                       Ui.Click(w.Button36)
                                       Same("分析ツール|分析ツール", w.CheckBox40.Text & "|" & w.TextBox125.Text, "product swapped")
                                       ' productTable slot 1 holds the whole chosen row, including
                                       ' its catch phrase for the document.
                                       Same("見える分析", DirectCast(products(1), ProductData).catch1, "read in full for the document")

                                       ' Button7 lists the area's six introductions. Picking row 4
                                       ' puts its sentence in TextBox103 and marks it used.
                                       Ui.Expect(Of E207)(Sub(d)
                                                              Same(6, d.DataGridView1.Rows.Count, "introductions of the area")
                                                              Ui.SelectRow(d.DataGridView1, 4)
                                                              Ui.Click(d.Button9)
                                                          End Sub)
                                       Ui.Click(w.Button7)
                                       Same(Scalar("SELECT 文 FROM scenario WHERE 提案領域 = '開発' AND 分野 = 'はじめに' AND 使用日 IS NOT NULL"), w.TextBox103.Text, "introduction replaced")

                                       w.CheckBox39.Checked = True
                                       ' With the first product checked, Button32 opens E208
                                       ' showing its name, three catch phrases and an image file
                                       ' that exists.
                                       Ui.Expect(Of E208)(Sub(d)
                                                              Same("生産管理システム|生産管理システムの強み1|生産管理システムの強み2|生産管理システムの強み3", Texts(d.TextBox1, d.TextBox2, d.TextBox3, d.TextBox4), "product detail")
                                                              Check(IO.File.Exists(d.PictureBox1.ImageLocation), "its image " & d.PictureBox1.ImageLocation)
                                                              Ui.Click(d.Button1)
                                                          End Sub)
                                       Ui.Click(w.Button32)
                                       Leave(w)
                                   End Sub)
    End Sub

    Public Shared Sub NextWalksTheTabsAndSaveInsertsThenContinueShowsItAsSaved()
        Dim saved As String = ""
        Screens.Wizard(0, Nothing, Sub(w)
                                       ChooseTypes(w)
                                       w.TextBox77.Text = "初回提案"
                                       ' Each press of Button1 from the first tab moves to the
                                       ' next, up to index 3.
                                       For tab As Integer = 1 To 3
                                           Ui.Click(w.Button1)
                                           Same(tab, w.TabControl1.SelectedIndex, "次へ moves to the next tab")
                                       Next
                                       ' On the last tab Button1 turns into 保存, and the document
                                       ' output controls appear.
                                       Same("保存", w.Button1.Text, "the last tab saves")
                                       Check(w.ComboBox3.Visible AndAlso w.Button6.Visible, "the document output shows on the last tab")
                                       ' An edited summary text is saved in place of the scenario
                                       ' sentence.
                                       w.TextBox104.Text = "手直しした問題点"
                                       saved = Texts(w.CheckBox29, w.CheckBox42, w.CheckBox47, w.TextBox109, w.TextBox119)
                                       ' Saving from the last tab goes through the same
                                       ' "終了する前に保存しますか？" prompt as closing.
                                       Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                       Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                       Ui.Click(w.Button1)
                                   End Sub)
        Dim row As DataRow = Query("SELECT * FROM proposal").Rows(0)
        ' Radio 2 and radio 17 are saved as the labels "用途（原料・材料）" and "研究所・ラボ（単独）". 案件pk 1 comes
        ' from projectData.
        Same("1|開発|初回提案|用途（原料・材料）|研究所・ラボ（単独）|手直しした問題点", String.Join("|", row("案件pk"), row("提案領域"), row("メモ"), row("顧客タイプ1"), row("顧客タイプ6"), row("シナリオ1")), "inserted proposal")
        Same(DateTime.Now.ToString("yyyy/MM/dd"), row("提案日"), "proposal date")

        ' openCase 1 continues the saved proposal by its pk.
        Screens.Wizard(1, row("pk").ToString(), Sub(w)
                                                   Same(saved, Texts(w.CheckBox29, w.CheckBox42, w.CheckBox47, w.TextBox109, w.TextBox119), "shown as saved")
                                                   Same("手直しした問題点|初回提案", Texts(w.TextBox104, w.TextBox77), "edited texts as saved")
                                                   Check(w.RadioButton2.Checked AndAlso w.RadioButton17.Checked AndAlso Not w.RadioButton1.Checked, "client types as saved")
                                                   w.TextBox77.Text = "二回目"
                                                   Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                                   Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                                   w.Close()
                                               End Sub)
        ' Continuing and saving updates the same row instead of inserting a second one.
        Same("1|二回目", Scalar("SELECT COUNT(*) FROM proposal") & "|" & Scalar("SELECT メモ FROM proposal"), "continuing updates the same proposal")
    End Sub

    Public Shared Sub ASaveWithAnOpenChoiceKeepsEveryColumnInPlaceAndAFailedOneKeepsTheWindow()
        Screens.Wizard(0, Nothing, Sub(w)
                                       For Each rb As RadioButton In {w.RadioButton2, w.RadioButton8, w.RadioButton11, w.RadioButton14, w.RadioButton17}
                                           rb.Checked = True
                                       Next
                                       ' Only five groups get a type. Group 2 is left empty to
                                       ' check that the columns after it keep their places.
                                       w.RadioButton4.Checked = False
                                       Check(Not (w.RadioButton5.Checked OrElse w.RadioButton6.Checked), "the second group has no type chosen")
                                       w.ComboBox1.Text = "各位"
                                       w.TextBox102.Text = "2026"
                                       ' A key release after a four-digit year appends "/".
                                       ' Backspace must not put back a slash the user erased.
                                       Ui.Raise(w.TextBox102, "OnKeyUp", New KeyEventArgs(Keys.D6))
                                       Same("2026/", w.TextBox102.Text, "the slash after the year")
                                       w.TextBox102.Text = "2026"
                                       Ui.Raise(w.TextBox102, "OnKeyUp", New KeyEventArgs(Keys.Back))
                                       Same("2026", w.TextBox102.Text, "a slash erased with Backspace stays erased")
                                       ' The trigger makes the proposal insert fail, so the window
                                       ' stays open. Dropping it lets the second Yes save.
                                       Exec("CREATE TRIGGER refuse BEFORE INSERT ON proposal BEGIN SELECT RAISE(ABORT, '書き込めません'); END")
                                       Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                       Ui.Answer(DialogResult.OK, "データ更新に失敗しました。")
                                       w.Close()
                                       Check(w.Visible, "a failed save keeps the window")
                                       Exec("DROP TRIGGER refuse")
                                       Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                       Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                       w.Close()
                                   End Sub)
        Dim row As DataRow = Query("SELECT * FROM proposal").Rows(0)
        ' 顧客タイプ2 is empty and 顧客タイプ3 still holds the third group's type.
        Same("用途（原料・材料）||実験業務|各位|2026|青葉工業", String.Join("|", row("顧客タイプ1"), row("顧客タイプ2"), row("顧客タイプ3"), row("敬称"), row("提出日"), row("提携先名称")), "the type left unchosen is empty and the later columns keep their places")
    End Sub

    Public Shared Sub AProposalWithEmptyColumnsIsContinued()
        ' The proposal has only some columns filled; the rest are NULL. Continuing must cope with
        ' them.
        Exec("INSERT INTO proposal (提案日, 提案領域, 顧客タイプ1, シナリオ1pk, シナリオ1, 案件pk) VALUES ('2026/11/21', '開発', '用途（原料・材料）', 2, '手直しした問題点', 1)")
        Screens.Wizard(1, "1", Sub(w)
                                   Check(w.RadioButton2.Checked, "the saved type is chosen")
                                   ' CheckBox29 shows scenario pk 2's sentence while TextBox104
                                   ' keeps the edited text. Slot 2 and the memo come up empty.
                                   Same(Scalar("SELECT 文 FROM scenario WHERE pk = 2") & "||手直しした問題点|", Texts(w.CheckBox29, w.CheckBox30, w.TextBox104, w.TextBox77), "the saved scenario, empty slots and memo")
                                   Leave(w)
                               End Sub)
    End Sub

    Public Shared Sub ContinuingAProposalOfAnotherAreaShowsItsTypes()
        Dim saved As String = ""
        Screens.Wizard(0, Nothing, Sub(w)
                                       w.ComboBox2.SelectedItem = "物流"
                                       ChooseTypes(w)
                                       saved = Texts(w.CheckBox29, w.CheckBox51, w.RadioButton17)
                                       Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                       Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                       w.Close()
                                   End Sub)
        Screens.Wizard(1, "1", Sub(w)
                                   ' Continuing restores the saved area 物流 and its group headings
                                   ' before the saved types are ticked.
                                   Same("物流|■取扱品", w.ComboBox2.Text & "|" & w.GroupBox51.Text, "the saved area's type groups")
                                   Check(w.RadioButton2.Checked AndAlso w.RadioButton17.Checked, "the saved types are chosen")
                                   Same(saved, Texts(w.CheckBox29, w.CheckBox51, w.RadioButton17), "shown as saved")
                                   Leave(w)
                               End Sub)
    End Sub

    ''' <summary>
    ''' SeedProducts adds three 開発 products first, so the one 製造 product here is pk 4.
    ''' </summary>
    Public Shared Sub AnotherAreaBringsItsOwnProducts()
        SeedProducts()
        Exec("INSERT INTO product (商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3) VALUES ('在庫管理', '製造', '\img\none.jpg', 'none.jpg', '', '', '')")
        Screens.Wizard(0, Nothing, Sub(w)
                                       w.ComboBox2.SelectedItem = "製造"
                                       ' Only products of the chosen area fill the three slots.
                                       ' The rest stay empty.
                                       Same("在庫管理||", Texts(w.CheckBox39, w.CheckBox40, w.CheckBox41), "only the products of 製造")
                                       Same("在庫管理||", Texts(w.TextBox124, w.TextBox125, w.TextBox126), "on the summary too")
                                       ChooseTypes(w)
                                       Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                       Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                       w.Close()
                                   End Sub)
        ' Empty product slots are saved as 0, beside pk 4.
        Same("4|0|0", String.Join("|", Query("SELECT 商品1pk, 商品2pk, 商品3pk FROM proposal").Rows(0).ItemArray), "the pks of 製造's products are saved")
    End Sub

    Public Shared Sub ProposalHistoryNewContinueRedoAndDelete()
        Exec("INSERT INTO client (会社名, 業種, 特記事項) VALUES ('青葉工業', '製造業', '')")
        ' A minimal project with one meeting row is enough for E204 to open from the list.
        Exec("INSERT INTO project (案件名, 事業所名, 案件担当者, 受注確率, 受注予定月, 受注商品, 受注金額, 見積金額, 進捗度, 進捗課題, 顧客pk) VALUES ('生産管理刷新', '本社工場', '佐藤一郎', 1, '2026/12', '', 0, 0, 0, '', 1)")
        Exec("INSERT INTO business (回数, 日付, 内容, 進捗度, 提案, 案件pk) VALUES ('1回目', '', '', 0, 'False', 1)")
        Dim main As E203 = Screens.SignedIn()
        Ui.Click(main.Button4)
        Ui.SelectRow(main.DataGridView1, 0)
        Ui.Expect(Of E204)(Sub(d)
                               ' Button11 opens a new proposal, openCase 0. Button12 continues the
                               ' selected one, and Button3 redoes it with openCase 2. Each handler
                               ' is queued before its button.
                               Ui.Expect(Of E206)(Sub(w)
                                                      Same(0, w.openCase, "new proposal")
                                                      ChooseTypes(w)
                                                      w.TextBox77.Text = "初回"
                                                      Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                                      Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                                      w.Close()
                                                  End Sub)
                               Ui.Click(d.Button11)
                               Same(1, d.DataGridView2.Rows.Count, "the new proposal is listed")
                               Ui.SelectRow(d.DataGridView2, 0)
                               Ui.Expect(Of E206)(Sub(w)
                                                      Same("初回", w.TextBox77.Text, "continue shows the proposal")
                                                      Leave(w)
                                                  End Sub)
                               Ui.Click(d.Button12)
                               Ui.SelectRow(d.DataGridView2, 0)
                               Ui.Expect(Of E206)(Sub(w)
                                                      Same(2, w.openCase, "redo")
                                                      ChooseTypes(w)
                                                      w.TextBox77.Text = "やり直し"
                                                      Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                                      Ui.Answer(DialogResult.OK, "提案情報を保存しました。")
                                                      w.Close()
                                                  End Sub)
                               Ui.Click(d.Button3)
                               ' Redo rewrites the existing proposal, so the list still holds one
                               ' row with the new memo.
                               Same("やり直し", d.DataGridView2.Rows(0).Cells(2).Value, "redo rewrites the proposal")
                               Same(1, d.DataGridView2.Rows.Count, "still one proposal")
                               Ui.SelectRow(d.DataGridView2, 0)
                               ' Button4 deletes the selected proposal after Yes and OK.
                               Ui.Answer(DialogResult.Yes, "削除します")
                               Ui.Answer(DialogResult.OK, "提案情報を削除しました。")
                               Ui.Click(d.Button4)
                               Same(0, d.DataGridView2.Rows.Count, "deleted")
                               Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                               d.Close()
                           End Sub)
        ' main.Button2 opens the selected project, and with it the queued E204 handler.
        Ui.Click(main.Button2)
        Same(0, Scalar("SELECT COUNT(*) FROM proposal"), "no proposal left")
    End Sub

    Private Shared Function ShapeTexts(ByVal file As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        ' Every shape of every slide is mapped by name. A later slide with the same name
        ' overwrites an earlier one.
        Using doc As PresentationDocument = PresentationDocument.Open(file, False)
            For Each slide As SlidePart In doc.PresentationPart.SlideParts
                For Each sp As P.Shape In slide.Slide.Descendants(Of P.Shape)()
                    Dim fill = sp.ShapeProperties.GetFirstChild(Of DocumentFormat.OpenXml.Drawing.BlipFill)()
                    ' A shape with a picture fill maps to "picture:" plus its embedded part's
                    ' content type. Otherwise it maps to its text, or "" when it has no text body.
                    result(sp.NonVisualShapeProperties.NonVisualDrawingProperties.Name.Value) =
                        If(fill IsNot Nothing, "picture:" & slide.GetPartById(fill.Blip.Embed.Value).ContentType, If(sp.TextBody Is Nothing, "", sp.TextBody.InnerText))
                Next
            Next
        End Using
        Return result
    End Function

    Public Shared Sub TheProposalDocumentIsFilledForEachKind()
        SeedProducts()
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        For Each kind As String In {"ご相談書", "ジャブ提案書", "プル提案書", "プッシュ提案書"}
            ' The files already in the Personal folder are listed first. Single() then requires
            ' exactly one new file of this kind.
            Dim before As String() = Directory.GetFiles(folder, kind & "*.pptx")
            Screens.Wizard(0, Nothing, Sub(w)
                                           ChooseTypes(w)
                                           ' Only tab 3 shows ComboBox3 and Button6, which picks
                                           ' the kind and writes the document.
                                           w.TabControl1.SelectedIndex = 3
                                           w.ComboBox3.Text = kind
                                           Ui.Click(w.Button6)
                                           Dim made As String = Directory.GetFiles(folder, kind & "*.pptx").Except(before).Single()
                                           Dim shapes As Dictionary(Of String, String) = ShapeTexts(made)
                                           File.Delete(made)
                                           Same("提携先：青葉工業　御中", shapes("Text Box 29"), kind & " partner")
                                           Same(w.TextBox104.Text, shapes("AutoShape 31"), kind & " first problem")
                                           Same(w.TextBox118.Text, shapes("AutoShape 45"), kind & " last need")
                                           ' The seeded employee has no email, so only the label
                                           ' is left.
                                           Same("Email：", shapes("Rectangle 75"), kind & " email of an employee without one")
                                           If kind = "ご相談書" Then
                                               ' The consultation sheet has no support or product
                                               ' shapes.
                                               Check(Not shapes.ContainsKey("AutoShape 196"), "the consultation sheet has no support shapes")
                                           Else
                                               Same(w.TextBox119.Text, shapes("AutoShape 196"), kind & " first support")
                                               Same("生産管理システム", shapes("AutoShape 181"), kind & " first product")
                                               Same("実験記録クラウドの強み3", shapes("AutoShape 271"), kind & " catch phrase of the third product")
                                               ' The third product's catch phrase and an embedded
                                               ' JPEG image show that the product data reached the
                                               ' slides.
                                               Same("picture:image/jpeg", shapes("Rectangle 278"), kind & " product image")
                                           End If
                                           Leave(w)
                                       End Sub)
        Next
        ' The template copied from pptPath must still be blank after four documents were written
        ' from it.
        Check(ShapeTexts(Path.Combine(StaticProperties.pptPath, "プル提案書.pptx"))("AutoShape 31") = "", "the template is never written")
    End Sub
End Class
