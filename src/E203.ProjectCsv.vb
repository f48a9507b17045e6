' Exports the projects selected in the grid to a CSV file the user picks, one line per result row.
' The click handler makes two database passes through AccessDB, and each pass connects and
' disconnects on its own. The first pass reads every meeting record of the selected projects and
' turns them, per project key, into a fixed block of 15 four-field steps kept in a Hashtable. The
' second pass reads client, project and proposal data, writes each line and places the stored
' block in the middle, so it must run after the first. quoteValues escapes quotes in a loaded
' table before any of its values are wrapped in quotes.
Imports System.Text
Imports System.IO

Partial Class E203
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each row must have a "projectPk" cell, because both queries take their key parameters from
    ''' it.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' With no rows selected, no dialog opens and only the warning at the end is shown.
        If DataGridView1.SelectedRows.Count() <> 0 Then

            Dim dialog As New SaveFileDialog
            ' The default name gets today's date, for example 案件一覧20240105.csv.
            dialog.FileName = "案件一覧" + DateTime.Now.ToString("yyyyMMdd") + ".csv"
            dialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            dialog.Filter = "csvファイル(*.csv)|*.csv"
            dialog.Title = "名前を付けて保存"

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                'Streamの準備
                Dim sw As New StreamWriter(dialog.FileName, False, Encoding.Default)
                ' The header has 102 columns: 12 project fields, 15 steps of 4 fields each (60),
                ' then 30 proposal fields. Each line written later must match this order.
                sw.WriteLine("""顧客会社名"",""顧客_業種"",""案件名"",""顧客事業所"",""特記事項"",""受注確率"",""受注商品名"",""受注金額"",""見積金額"",""案件完了予定月"",""進捗課題"",""案件登録者名"",""1回目_日付"",""1回目_提案有無"",""1回目_進捗内容"",""1回目_進捗度"",""2回目_日付"",""2回目_提案有無"",""2回目_進捗内容"",""2回目_進捗度"",""3回目_日付"",""3回目_提案有無"",""3回目_進捗内容"",""3回目_進捗度"",""4回目_日付"",""4回目_提案有無"",""4回目_進捗内容"",""4回目_進捗度"",""5回目_日付"",""5回目_提案有無"",""5回目_進捗内容"",""5回目_進捗度"",""6回目_日付"",""6回目_提案有無"",""6回目_進捗内容"",""6回目_進捗度"",""7回目_日付"",""7回目_提案有無"",""7回目_進捗内容"",""7回目_進捗度"",""8回目_日付"",""8回目_提案有無"",""8回目_進捗内容"",""8回目_進捗度"",""9回目_日付"",""9回目_提案有無"",""9回目_進捗内容"",""9回目_進捗度"",""10回目_日付"",""10回目_提案有無"",""10回目_進捗内容"",""10回目_進捗度"",""11回目_日付"",""11回目_提案有無"",""11回目_進捗内容"",""11回目_進捗度"",""12回目_日付"",""12回目_提案有無"",""12回目_進捗内容"",""12回目_進捗度"",""13回目_日付"",""13回目_提案有無"",""13回目_進捗内容"",""13回目_進捗度"",""14回目_日付"",""14回目_提案有無"",""14回目_進捗内容"",""14回目_進捗度"",""15回目_日付"",""15回目_提案有無"",""15回目_進捗内容"",""15回目_進捗度"",""提案作成日"",""領域名"",""提案メモ"",""顧客タイプ_基本タイプ1"",""顧客タイプ_基本タイプ2"",""顧客タイプ_基本タイプ3"",""顧客タイプ_個別タイプ1"",""顧客タイプ_個別タイプ2"",""顧客タイプ_個別タイプ3"",""はじめに"",""問題点1"",""問題点2"",""問題点3"",""問題点4"",""問題点5"",""導入メリット1"",""導入メリット2"",""導入メリット3"",""導入メリット4"",""導入メリット5"",""二ーズ1"",""二ーズ2"",""二ーズ3"",""二ーズ4"",""二ーズ5"",""サポート1"",""サポート2"",""サポート3"",""サポート4"",""サポート5""")


                ' Maps a project pk string to its meeting fields, and each block ends with a
                ' comma. emptySteps(n) returns n copies of four empty quoted fields. Math.Max
                ' stops a negative count, which Enumerable.Repeat would reject, when a project has
                ' more than 15 meetings.
                Dim progressBlocks As New Hashtable
                ' 商談がない回は空欄4項目で埋める（15回に満たない案件、商談のない案件）
                Dim emptySteps = Function(n As Integer) String.Concat(Enumerable.Repeat(""""","""","""","""",", Math.Max(n, 0)))

                '1:N問題
                If Not AccessDB.Connect Then
                    ' If the connect fails, progressBlocks stays empty and every project later
                    ' gets 15 empty steps.
                    MsgBox("DBの接続が失敗しました")
                Else

                    '案件Pksを文字列へ
                    Dim select_sql As String = "SELECT 案件pk, 回数, 日付, 提案, 内容, 進捗度 FROM business WHERE 案件pk IN ("
                    Dim params As New ArrayList
                    ' Adds one "?" placeholder and one parameter per selected row, so the values
                    ' are never spliced into the SQL text.
                    For i = 0 To DataGridView1.SelectedRows.Count() - 1
                        select_sql += "?,"
                        params.Add(DataGridView1.SelectedRows(i).Cells("projectPk").Value.ToString)
                    Next
                    ' Substring drops the last comma. Sorting by project key keeps each project's
                    ' rows together, which the group break below relies on. If a project's rows
                    ' were split, Hashtable.Add would throw on the repeated key.
                    select_sql = select_sql.Substring(0, select_sql.Length - 1) + ") ORDER By 案件pk, pk"

                    Try
                        Dim meetings As DataTable = AccessDB.GetDataset(select_sql, params)
                        If Not meetings Is Nothing Then
                            If meetings.Rows.Count <> 0 Then
                                Dim pk As String = ""
                                Dim progressBlock As String = ""
                                Dim steps As Integer = 0
                                ' Quotes are doubled before the values are concatenated inside
                                ' quote marks below.
                                quoteValues(meetings)
                                For i = 0 To meetings.Rows.Count - 1

                                    ' Group break: when the pk changes, the finished block for the
                                    ' previous project is stored, filled up to 15 steps, and a new
                                    ' one starts.
                                    If i <> 0 Then
                                        If pk <> meetings.Rows(i).Item("案件pk").ToString Then
                                            ' Example: a project with 2 meetings has 8 fields
                                            ' here, and emptySteps(13) adds 52 more, giving 60 in
                                            ' total.
                                            progressBlocks.Add(pk, progressBlock & emptySteps(15 - steps))
                                            progressBlock = ""
                                            steps = 0
                                        End If
                                    End If

                                    pk = meetings.Rows(i).Item("案件pk").ToString
                                    ' ヘッダーは15回分なので16回目以降は出力しない
                                    steps += 1
                                    ' steps still counts skipped rows. After 17 meetings, 15 - 17
                                    ' = -2, which is clamped to 0, so no padding is added.
                                    If steps > 15 Then Continue For
                                    progressBlock += """" & meetings.Rows(i).Item("日付") & """," & """" & meetings.Rows(i).Item("提案") & """," & """" & meetings.Rows(i).Item("内容") & ""","
                                    ' Progress codes 1 to 6 become stage labels, and code 0
                                    ' becomes an empty fourth field.
                                    Select Case meetings.Rows(i).Item("進捗度")
                                        Case "0"
                                            progressBlock += """"","
                                        Case "1"
                                            progressBlock += """情報収集"","
                                        Case "2"
                                            progressBlock += """課題確認"","
                                        Case "3"
                                            progressBlock += """概要提案"","
                                        Case "4"
                                            progressBlock += """見積提案"","
                                        Case "5"
                                            progressBlock += """条件折衝"","
                                        Case "6"
                                            progressBlock += """条件確定"","
                                    End Select

                                Next
                                ' No later row triggers a group break for the last project, so its
                                ' block is stored here.
                                progressBlocks.Add(pk, progressBlock & emptySteps(15 - steps))
                            End If

                        End If

                    Catch ex As Exception
                        ' A failed query only shows the message. Projects without a stored block
                        ' are then padded in the second pass.
                        MessageBox.Show(ex.Message, "e-提案書", _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    AccessDB.Disconnect()
                End If

                If Not AccessDB.Connect Then
                    MsgBox("DBの接続が失敗しました")
                Else

                    ' The inner join leaves out projects without a matching client. The left join
                    ' keeps projects without a proposal, and a project with several proposals
                    ' gives one line per proposal, each repeating the same meeting block.
                    Dim select_sql As String = "SELECT project.pk, client.会社名, client.業種, project.案件名, project.事業所名, client.特記事項, project.受注確率, project.受注商品, project.受注金額, project.見積金額, project.受注予定月, project.進捗課題, proposal.担当者名, proposal.提案日, proposal.提案領域, proposal.メモ, proposal.顧客タイプ1, proposal.顧客タイプ2, proposal.顧客タイプ3, proposal.顧客タイプ4, proposal.顧客タイプ5, proposal.顧客タイプ6, proposal.はじめに, proposal.シナリオ1, proposal.シナリオ2, proposal.シナリオ3, proposal.シナリオ4, proposal.シナリオ5, proposal.シナリオ6, proposal.シナリオ7, proposal.シナリオ8, proposal.シナリオ9, proposal.シナリオ10, proposal.シナリオ11, proposal.シナリオ12, proposal.シナリオ13, proposal.シナリオ14, proposal.シナリオ15, proposal.シナリオ16, proposal.シナリオ17, proposal.シナリオ18, proposal.シナリオ19, proposal.シナリオ20 " & _
                                          "FROM (client INNER JOIN (project LEFT OUTER JOIN proposal ON proposal.案件pk = project.pk) ON client.pk = project.顧客pk) WHERE project.pk IN ("
                    Dim params As New ArrayList
                    For i = 0 To DataGridView1.SelectedRows.Count() - 1
                        select_sql += "?,"
                        params.Add(DataGridView1.SelectedRows(i).Cells("projectPk").Value.ToString)
                    Next
                    ' There is no ORDER BY, so lines come out in the order the database returns
                    ' them.
                    select_sql = select_sql.Substring(0, select_sql.Length - 1) + ")"

                    Try
                        Dim dt As DataTable = AccessDB.GetDataset(select_sql, params)
                        If Not dt Is Nothing Then
                            If dt.Rows.Count <> 0 Then
                                ' Escapes this table's quotes before its values are wrapped.
                                quoteValues(dt)
                                For i = 0 To dt.Rows.Count - 1
                                    ' If() returns the stored block, or 15 empty steps when the
                                    ' project had no meetings. The block's trailing comma is why
                                    ' the next field starts directly with a quote. 提案日 through
                                    ' シナリオ20 fill the last 30 header columns, with シナリオ1–20 going
                                    ' to 問題点, 導入メリット, 二ーズ and サポート in groups of five.
                                    sw.WriteLine("""" & dt.Rows(i).Item("会社名") & """,""" & dt.Rows(i).Item("業種") & """,""" & dt.Rows(i).Item("案件名") & """,""" & dt.Rows(i).Item("事業所名") & """,""" & dt.Rows(i).Item("特記事項") & """,""" & dt.Rows(i).Item("受注確率") & """,""" & dt.Rows(i).Item("受注商品") & """,""" & dt.Rows(i).Item("受注金額") & """,""" & dt.Rows(i).Item("見積金額") & """,""" & dt.Rows(i).Item("受注予定月") & """,""" & dt.Rows(i).Item("進捗課題") & """,""" & dt.Rows(i).Item("担当者名") & """," & If(progressBlocks.Item(dt.Rows(i).Item("pk").ToString), emptySteps(15)) & """" & dt.Rows(i).Item("提案日") & """,""" & dt.Rows(i).Item("提案領域") & """,""" & dt.Rows(i).Item("メモ") & """,""" & dt.Rows(i).Item("顧客タイプ1") & """,""" & dt.Rows(i).Item("顧客タイプ2") & """,""" & dt.Rows(i).Item("顧客タイプ3") & """,""" & dt.Rows(i).Item("顧客タイプ4") & """,""" & dt.Rows(i).Item("顧客タイプ5") & """,""" & dt.Rows(i).Item("顧客タイプ6") & """,""" & dt.Rows(i).Item("はじめに") & """,""" & dt.Rows(i).Item("シナリオ1") & """,""" & dt.Rows(i).Item("シナリオ2") & """,""" & dt.Rows(i).Item("シナリオ3") & """,""" & dt.Rows(i).Item("シナリオ4") & """,""" & dt.Rows(i).Item("シナリオ5") & """,""" & dt.Rows(i).Item("シナリオ6") & """,""" & dt.Rows(i).Item("シナリオ7") & """,""" & dt.Rows(i).Item("シナリオ8") & """,""" & dt.Rows(i).Item("シナリオ9") & """,""" & dt.Rows(i).Item("シナリオ10") & """,""" & dt.Rows(i).Item("シナリオ11") & """,""" & dt.Rows(i).Item("シナリオ12") & """,""" & dt.Rows(i).Item("シナリオ13") & """,""" & dt.Rows(i).Item("シナリオ14") & """,""" & dt.Rows(i).Item("シナリオ15") & """,""" & dt.Rows(i).Item("シナリオ16") & """,""" & dt.Rows(i).Item("シナリオ17") & """,""" & dt.Rows(i).Item("シナリオ18") & """,""" & dt.Rows(i).Item("シナリオ19") & """,""" & dt.Rows(i).Item("シナリオ20") & """")
                                Next
                            End If
                        End If

                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "e-提案書", _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    AccessDB.Disconnect()
                End If

                ' Reached even after failed connects or queries, so the file may hold only the
                ' header.
                sw.Close()
            End If

        Else
            MessageBox.Show("案件を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ' CSVの値の中の「"」は「""」にする
    Private Sub quoteValues(ByVal dt As DataTable)
        For Each row As DataRow In dt.Rows
            For Each column As DataColumn In dt.Columns
                ' Only string cells are changed. Numbers, dates and DBNull keep their types and
                ' are converted when concatenated. The table is changed in place, so the caller
                ' reads the escaped values afterwards.
                If TypeOf row(column) Is String Then
                    row(column) = row(column).Replace("""", """""")
                End If
            Next
        Next
    End Sub


End Class
