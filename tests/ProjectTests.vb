Imports ClosedXML.Excel

''' <summary>
''' Jobs 10 to 13: the project detail E204 with its client selection, sales report and proposal history.
''' </summary>
Public Class ProjectTests

    ' A project made as E204 makes one: 15 meeting rows, the first two filled, and one proposal.
    Private Shared Sub SeedProject()
        ' SeedProject inserts the client first. On the fresh database each test gets, the client
        ' is pk 1, which is the value the project's 顧客pk and every meeting and proposal row point
        ' to.
        Exec("INSERT INTO client (会社名, 業種, 特記事項) VALUES ('青葉工業', '製造業', '')")
        ' 受注確率 2 comes back as ComboBox1.SelectedIndex 2 and as the report's probability label.
        ' 受注金額 1200000 and 見積金額 1500000 are kept apart so tests can tell the order amount from the
        ' quote.
        Exec("INSERT INTO project (案件名, 事業所名, 案件担当者, 受注確率, 受注予定月, 受注商品, 受注金額, 見積金額, 進捗度, 進捗課題, 顧客pk) VALUES " &
             "('生産管理刷新', '本社工場', '佐藤一郎', 2, '2026/12', '生産管理', 1200000, 1500000, 0, '予算確保', 1)")
        ' Makes 15 meeting rows, 回数 "1回目" to "15回目", as E204 expects. Only rows 1 and 2 carry
        ' data. For i = 2 the row gets "2026/11/02", "課題ヒアリング", 進捗度 2 and 提案 "True". Every other
        ' row gets an empty date and content, 0 and "False". The "0" & i date prefix only ever
        ' runs for i up to 2.
        For i As Integer = 1 To 15
            Exec("INSERT INTO business (回数, 日付, 内容, 進捗度, 提案, 案件pk) VALUES (?, ?, ?, ?, ?, 1)", i & "回目",
                 If(i <= 2, "2026/11/0" & i, ""), If(i = 1, "初回訪問", If(i = 2, "課題ヒアリング", "")), If(i <= 2, i, 0), If(i = 2, "True", "False"))
        Next
        ' Only scenario columns 1, 11 and 20 are filled. The report test expects them at D24, AA24
        ' and AA34, and the history grid expects the memo.
        Exec("INSERT INTO proposal (提案日, メモ, シナリオ1, シナリオ11, シナリオ20, 案件pk) VALUES ('2026/11/21', '初回提案', '問題A', 'ニーズA', 'サポートE', 1)")
    End Sub

    ' E204 opened from the project list with the first project chosen.
    Private Shared Sub OpenFirstProject(ByVal main As E203, ByVal handle As Action(Of E204))
        ' Button4 fills the project list and the first row is selected. The E204 handler must be
        ' queued before Button2 opens that window, because the window runs modally and the handler
        ' is answered from inside its loop.
        Ui.Click(main.Button4)
        Ui.SelectRow(main.DataGridView1, 0)
        Ui.Expect(Of E204)(handle)
        Ui.Click(main.Button2)
    End Sub

    ''' <summary>
    ''' Both clients exist, so the filter "緑" in E205 narrows the list to the second one, pk 2.
    ''' </summary>
    Public Shared Sub ANewProjectIsSavedWithItsClientAndMeetingsAndListed()
        Exec("INSERT INTO client (会社名, 業種, 特記事項) VALUES ('青葉工業', '製造業', ''), ('緑商会', '卸売業', '')")
        Dim main As E203 = Screens.SignedIn()
        ' Everything inside this handler runs while E204 is open. E204 is only opened by
        ' main.Button1 at the end, after the handler is queued.
        Ui.Expect(Of E204)(Sub(d)
                               ' A new project takes the signed-in employee as the person in
                               ' charge, so TextBox23 must hold the seeded employee's name.
                               Same("佐藤一郎", d.TextBox23.Text, "the signed-in employee is the person in charge")
                               Same(15, d.DataGridView1.Rows.Count, "15 meeting rows")
                               ' The client dialog is queued before d.Button2 opens it. Button1
                               ' runs the search, the first filtered row is selected and Button2
                               ' confirms the choice back into E204.
                               Ui.Expect(Of E205)(Sub(c)
                                                      c.TextBox1.Text = "緑"
                                                      Ui.Click(c.Button1)
                                                      Ui.SelectRow(c.DataGridView1, 0)
                                                      Ui.Click(c.Button2)
                                                  End Sub)
                               Ui.Click(d.Button2)
                               d.TextBox24.Text = "在庫見える化"
                               ' The index is stored as it stands: index 2 is saved as 受注確率 2.
                               d.ComboBox1.SelectedIndex = 2
                               d.TextBox26.Text = "2027/01"
                               d.TextBox27.Text = "在庫管理"
                               ' Only the order amount is typed. TextBox29, the quote, stays
                               ' empty, and the save turns it into 0.
                               d.TextBox28.Text = "250000"
                               d.TextBox30.Text = "現場の合意"
                               ' Grid columns are 1 date, 2 proposal flag, 3 content and 4
                               ' progress. The progress text "課題確認" is saved as 進捗度 2, as the
                               ' check on the first meeting shows.
                               d.DataGridView1.Rows(0).Cells(1).Value = "2026/12/01"
                               d.DataGridView1.Rows(0).Cells(2).Value = True
                               d.DataGridView1.Rows(0).Cells(3).Value = "初回訪問"
                               d.DataGridView1.Rows(0).Cells(4).Value = "課題確認"
                               ' Answers are taken in queue order. Yes to the save confirmation
                               ' comes first, then OK to the success message.
                               Ui.Answer(DialogResult.Yes, "保存します")
                               Ui.Answer(DialogResult.OK, "案件情報を保存しました。")
                               Ui.Click(d.Button1)
                               ' Closing still prompts even after a successful save. Answering No
                               ' closes the window without a second save.
                               Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                               d.Close()
                           End Sub)
        Ui.Click(main.Button1)

        ' The database was empty apart from clients, so row 0 is the project just saved.
        Dim project As DataRow = Query("SELECT * FROM project").Rows(0)
        Same("在庫見える化", project("案件名"), "project name")
        Same(2, project("顧客pk"), "the client chosen in E205")
        Same(2, project("受注確率"), "probability")
        ' The quote box was left empty, so this checks that empty amounts are stored as 0 rather
        ' than failing the save.
        Same(0, project("見積金額"), "an empty quote is stored as 0")
        Same(15, Scalar("SELECT COUNT(*) FROM business WHERE 案件pk = ?", project("pk")), "15 meeting rows saved")
        Dim first As DataRow = Query("SELECT * FROM business WHERE 回数 = '1回目'").Rows(0)
        ' Four columns are joined so one assertion covers the whole first meeting. The flag is
        ' stored as the text "True", not as a boolean.
        Same("2026/12/01|初回訪問|2|True", String.Join("|", first("日付"), first("内容"), first("進捗度"), first("提案")), "first meeting")
        ' Button4 reloads the list. Column 3 is the project name and column 1 the client name.
        Ui.Click(main.Button4)
        Same("在庫見える化", main.DataGridView1.Rows(0).Cells(3).Value, "the project is in the list")
        Same("緑商会", main.DataGridView1.Rows(0).Cells(1).Value, "with its client")
    End Sub

    ''' <summary>
    ''' Nothing is entered, so the save is refused with "顧客を選択してください。". That message is answered
    ''' after the Yes to the save confirmation, matching the order the two boxes appear.
    ''' </summary>
    Public Shared Sub ProjectChecksAndTheClientDialogAskBeforeSaving()
        Dim main As E203 = Screens.SignedIn()
        Ui.Expect(Of E204)(Sub(d)
                               Ui.Answer(DialogResult.Yes, "保存します")
                               Ui.Answer(DialogResult.OK, "顧客を選択してください。")
                               Ui.Click(d.Button1)
                               ' In E205, Button2 with no row selected gives the same message.
                               ' Button3 then leaves the dialog without a choice.
                               Ui.Expect(Of E205)(Sub(c)
                                                      Ui.Answer(DialogResult.OK, "顧客を選択してください。")
                                                      Ui.Click(c.Button2)
                                                      Ui.Click(c.Button3)
                                                  End Sub)
                               Ui.Click(d.Button2)
                               ' Cancelling the client dialog must not write anything into
                               ' TextBox21.
                               Same("", d.TextBox21.Text, "a cancelled client choice leaves the client empty")
                               ' Button11 starts a new proposal. It is refused until the project
                               ' has been saved.
                               Ui.Answer(DialogResult.OK, "新規提案の前に案件を保存してください。")
                               Ui.Click(d.Button11)
                               Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                               d.Close()
                           End Sub)
        Ui.Click(main.Button1)
        ' Every attempt was refused or cancelled, so the project table stays empty.
        Same(0, Scalar("SELECT COUNT(*) FROM project"), "nothing saved")
    End Sub

    Public Shared Sub AnExistingProjectShowsItsHistoryAndSavesChanges()
        SeedProject()
        Dim main As E203 = Screens.SignedIn()
        OpenFirstProject(main, Sub(d)
                                   Same("生産管理刷新", d.TextBox24.Text, "project name")
                                   ' The order amount is shown with the "\" currency mark in front
                                   ' of the number.
                                   Same("\1200000", d.TextBox28.Text, "order amount")
                                   Same(2, d.ComboBox1.SelectedIndex, "probability")
                                   Same(15, d.DataGridView1.Rows.Count, "meetings")
                                   ' The second meeting's 進捗度 2 is shown as the text "課題確認", and
                                   ' its 提案 "True" is shown as a checked cell.
                                   Same("課題確認", d.DataGridView1.Rows(1).Cells(4).Value, "progress of the second meeting")
                                   Same(True, d.DataGridView1.Rows(1).Cells(2).Value, "proposal flag of the second meeting")
                                   Same("初回提案", d.DataGridView2.Rows(0).Cells(2).Value, "proposal history")
                                   d.TextBox24.Text = "生産管理刷新（第二期）"
                                   ' The quote is typed with its currency mark. After saving, 見積金額
                                   ' must read the number 1400000.
                                   d.TextBox29.Text = "\1400000"
                                   ' The third meeting gets a date and the progress "見積提案", which
                                   ' is stored as 進捗度 4.
                                   d.DataGridView1.Rows(2).Cells(1).Value = "2026/12/05"
                                   d.DataGridView1.Rows(2).Cells(4).Value = "見積提案"
                                   ' Column 1 of the history grid is the confirmed flag. Ticking
                                   ' it is saved into proposal.確定 as "True".
                                   d.DataGridView2.Rows(0).Cells(1).Value = True
                                   Ui.Answer(DialogResult.Yes, "保存します")
                                   Ui.Answer(DialogResult.OK, "案件情報を保存しました。")
                                   Ui.Click(d.Button1)
                                   Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                                   d.Close()
                               End Sub)
        ' These checks run after E204 has closed, so they see only what the save wrote.
        Dim project As DataRow = Query("SELECT * FROM project").Rows(0)
        Same("生産管理刷新（第二期）", project("案件名"), "name saved")
        Same(1400000, project("見積金額"), "the currency mark is dropped")
        Same("2026/12/05|4", String.Join("|", Scalar("SELECT 日付 FROM business WHERE 回数 = '3回目'"), Scalar("SELECT 進捗度 FROM business WHERE 回数 = '3回目'")), "third meeting")
        Same("True", Scalar("SELECT 確定 FROM proposal"), "proposal confirmed")
        ' The list was not reloaded with Button4, so closing E204 must have refreshed main's grid
        ' itself.
        Same("生産管理刷新（第二期）", main.DataGridView1.Rows(0).Cells(3).Value, "the list is refreshed")
    End Sub

    ''' <summary>
    ''' One edit is made and the close prompt is answered in three ways across two openings.
    ''' </summary>
    Public Shared Sub TheClosePromptSavesDiscardsOrStays()
        SeedProject()
        Dim main As E203 = Screens.SignedIn()
        OpenFirstProject(main, Sub(d)
                                   d.TextBox30.Text = "決裁待ち"
                                   ' Cancel aborts the close. d.Close() returns with the window
                                   ' still visible.
                                   Ui.Answer(DialogResult.Cancel, "終了する前に保存しますか？")
                                   d.Close()
                                   Check(d.Visible, "Cancel stays")
                                   ' The same still-open window is closed again. Yes saves and
                                   ' then closes it.
                                   Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                                   Ui.Answer(DialogResult.OK, "案件情報を保存しました。")
                                   d.Close()
                               End Sub)
        Same("決裁待ち", Scalar("SELECT 進捗課題 FROM project"), "Yes saves")
        ' The window is reopened from the list. The new edit is dropped by answering No, so the
        ' value saved by the Yes above must survive.
        OpenFirstProject(main, Sub(d)
                                   d.TextBox30.Text = "失注"
                                   Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                                   d.Close()
                               End Sub)
        Same("決裁待ち", Scalar("SELECT 進捗課題 FROM project"), "No discards")
    End Sub

    Public Shared Sub AFailedSaveIsReportedAttachesNoMeetingsAndKeepsTheWindow()
        SeedProject()
        ' The trigger aborts every INSERT into project. The seeded rows are already in, so only a
        ' new project's save fails.
        Exec("CREATE TRIGGER refuse BEFORE INSERT ON project BEGIN SELECT RAISE(ABORT, '書き込めません'); END")
        Dim main As E203 = Screens.SignedIn()
        Ui.Expect(Of E204)(Sub(d)
                               Ui.Expect(Of E205)(Sub(c)
                                                      ' Searching with an empty filter lists the clients,
                                                      ' and the first one is picked.
                                                      Ui.Click(c.Button1)
                                                      Ui.SelectRow(c.DataGridView1, 0)
                                                      Ui.Click(c.Button2)
                                                  End Sub)
                               Ui.Click(d.Button2)
                               d.TextBox24.Text = "検査記録"
                               Ui.Answer(DialogResult.Yes, "保存します")
                               ' The failed insert is shown as "データ更新に失敗しました。" instead of the
                               ' success message.
                               Ui.Answer(DialogResult.OK, "データ更新に失敗しました。")
                               Ui.Click(d.Button1)
                               ' Yes on the close prompt retries the save. It fails again, the
                               ' window stays open, and a later No closes it.
                               Ui.Answer(DialogResult.Yes, "終了する前に保存しますか？")
                               Ui.Answer(DialogResult.OK, "データ更新に失敗しました。")
                               d.Close()
                               Check(d.Visible, "a failed save on closing keeps the window")
                               Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                               d.Close()
                           End Sub)
        Ui.Click(main.Button1)
        ' The count staying at the seeded 15 shows the failed save added no meeting rows, to
        ' project 1 or to any other project.
        Same(15, Scalar("SELECT COUNT(*) FROM business"), "no meetings are attached to the existing project")
    End Sub

    Public Shared Sub AProjectIsDeleted()
        SeedProject()
        Dim main As E203 = Screens.SignedIn()
        OpenFirstProject(main, Sub(d)
                                   ' Only the delete confirmation and its result are queued. If a
                                   ' close prompt appeared, Ui would treat it as an unexpected
                                   ' window and fail the test.
                                   Ui.Answer(DialogResult.Yes, "削除します")
                                   Ui.Answer(DialogResult.OK, "案件情報を削除しました。")
                                   Ui.Click(d.Button5)
                               End Sub)
        Same(0, Scalar("SELECT COUNT(*) FROM project"), "deleted without a close prompt")
        ' Button5 closes E204 and main's list is reloaded, now empty.
        Same(0, main.DataGridView1.Rows.Count, "the list is refreshed")
    End Sub

    Public Shared Sub TheSalesReportHoldsTheProjectItsProposalAndMeetings()
        ' This proposal belongs to project pk 2 and is inserted before the seed. The report's
        ' first scenario must still be "問題A", so proposals of other projects are left out.
        Exec("INSERT INTO proposal (提案日, シナリオ1, 案件pk) VALUES ('2026/11/21', '他案件の問題', 2)")
        SeedProject()
        Dim main As E203 = Screens.SignedIn()
        ' Each report gets its own temp path with a GUID, so the two outputs and repeated runs
        ' never collide.
        Dim file As String = Path.Combine(Path.GetTempPath(), "営業報告書-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim second As String = Path.Combine(Path.GetTempPath(), "営業報告書-" & Guid.NewGuid().ToString("N") & ".xlsx")
        OpenFirstProject(main, Sub(d)
                                   ' Each report needs OK on the confirmation, then the save
                                   ' dialog answered with a full path, then Button13.
                                   Ui.Answer(DialogResult.OK, "営業報告書を作成しますか？")
                                   Ui.ChooseFile(file)
                                   Ui.Click(d.Button13)
                                   ' The probability is cleared before the second report so that
                                   ' one can check the empty case.
                                   d.ComboBox1.SelectedIndex = -1
                                   Ui.Answer(DialogResult.OK, "営業報告書を作成しますか？")
                                   Ui.ChooseFile(second)
                                   Ui.Click(d.Button13)
                                   Ui.Answer(DialogResult.No, "終了する前に保存しますか？")
                                   d.Close()
                               End Sub)
        Using book As New XLWorkbook(file)
            Dim sheet As IXLWorksheet = book.Worksheet("Sheet1")
            ' The report date is today's date in yyyy/MM/dd with a "日付：" prefix, so the
            ' expectation is built at run time.
            Same("日付：" & DateTime.Now.ToString("yyyy/MM/dd"), sheet.Cell("AJ1").GetString(), "date")
            Same("佐藤一郎", sheet.Cell("AJ5").GetString(), "person in charge")
            Same("青葉工業", sheet.Cell("I9").GetString(), "client")
            Same("生産管理刷新", sheet.Cell("I11").GetString(), "project")
            ' 受注確率 2 appears as the label "有利(B)".
            Same("有利(B)", sheet.Cell("AJ9").GetString(), "probability")
            Same("2026/12", sheet.Cell("AJ10").GetString(), "order month kept as text")
            Same("\1200000", sheet.Cell("AJ11").GetString(), "order amount")
            ' The latest dated meeting is the second one: 2026/11/02, with 進捗度 2 shown as "課題確認".
            Same("2026/11/02", sheet.Cell("I16").GetString(), "latest meeting date")
            Same("課題確認", sheet.Cell("I17").GetString(), "latest meeting progress")
            Same("問題A", sheet.Cell("D24").GetString(), "first scenario")
            Same("ニーズA", sheet.Cell("AA24").GetString(), "eleventh scenario")
            Same("サポートE", sheet.Cell("AA34").GetString(), "twentieth scenario")
            Same("初回訪問", sheet.Cell("N39").GetString(), "first meeting content")
            Same("予算確保", sheet.Cell("C57").GetString(), "progress issue")
        End Using
        Using book As New XLWorkbook(second)
            ' With no probability chosen AJ9 is empty, so the joined pair begins with the bar.
            Same("|青葉工業", book.Worksheet("Sheet1").Cell("AJ9").GetString() & "|" & book.Worksheet("Sheet1").Cell("I9").GetString(), "no probability chosen")
        End Using
    End Sub
End Class
