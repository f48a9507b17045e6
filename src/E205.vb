''' <summary>
''' Client selection for E204. OK with one row chosen writes the client into E204.projectData and
''' returns OK; キャンセル returns Cancel.
''' </summary>
Public Class E205

    Private Sub E205_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        searchClient()
    End Sub

    ' 検索
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        searchClient()
    End Sub

    ' 会社名と業種で絞り込んだ顧客一覧を表示する
    Private Sub searchClient()
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        Dim sql As String = "SELECT pk, 会社名, 業種 FROM client WHERE 会社名 LIKE ? AND 業種 LIKE ? ORDER BY pk ASC"
        Dim args As New ArrayList
        ' An empty box gives "%%", which matches any non-null value, so the first load lists every
        ' client whose 会社名 and 業種 are both set.
        args.Add("%" & TextBox1.Text & "%")
        args.Add("%" & TextBox2.Text & "%")
        Dim dt As DataTable = AccessDB.GetDataset(sql, args)
        AccessDB.Disconnect()

        ' The grid is cleared before the null check, so a query that returns nothing leaves it
        ' empty rather than showing the previous results.
        DataGridView1.Rows.Clear()
        If dt Is Nothing Then
            Return
        End If
        For Each row As DataRow In dt.Rows
            ' Button2_Click reads cells 0, 1 and 2 back by position, so this column order must
            ' stay the same.
            DataGridView1.Rows.Add(row("会社名"), row("業種"), row("pk"))
        Next
    End Sub

    ' OK
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' With zero or several rows selected, the dialog stays open and E204.projectData is left
        ' unchanged.
        If DataGridView1.SelectedRows.Count <> 1 Then
            MessageBox.Show("顧客を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim row As DataGridViewRow = DataGridView1.SelectedRows(0)
        E204.projectData.clientName = row.Cells(0).Value
        E204.projectData.clientType = row.Cells(1).Value
        E204.projectData.clientPk = row.Cells(2).Value
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
