' Lets the user pick a replacement item for E206. On load it lists candidates from the product or
' scenario table that are not already selected; on OK it stamps the chosen row's 使用日 with the
' current time and writes its text and pk into E206.selectedScenarios slots 7 and 8. Slot 0
' decides which table is used and also serves as the column header, slot 6 is the 提案領域 filter, and
' slots 1 to 5 hold the texts to exclude. Each database step opens its own connection with
' AccessDB.Connect and closes it with Disconnect.
Imports System.Data.OleDb
Imports WindowsApplication1.AccessDB

Public Class E207

    Private Sub E207_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView1.Columns(0).HeaderText = E206.selectedScenarios(0)

        ' For 商品, only slots 1 to 3 are excluded; any other slot-0 value becomes the 分野 filter on
        ' scenario, with slots 1 to 5 excluded.
        If E206.selectedScenarios(0) = "商品" Then

            '接続失敗が起きた時、処理を終了する
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
                Exit Sub
            End If


            ' OleDb placeholders are positional, so params must be added in the order of the
            ' question marks: 提案領域 first, then the three excluded names. Sorting by 使用日 descending
            ' lists the most recently used items first, with pk breaking ties.
            Dim sql As String = "SELECT  pk, 商品名 FROM product WHERE 提案領域 = ? AND 商品名 NOT IN (?, ?, ?) ORDER BY 使用日 DESC, pk ASC"
            Dim params As New ArrayList
            params.Add(E206.selectedScenarios(6))
            params.Add(E206.selectedScenarios(1))
            params.Add(E206.selectedScenarios(2))
            params.Add(E206.selectedScenarios(3))

            Try
                Dim table As DataTable = GetDataset(sql, params)
                ' A Nothing or empty result leaves the grid empty. Column 1 receives the pk, which
                ' the OK handler reads back to update the row.
                If table IsNot Nothing AndAlso table.Rows.Count <> 0 Then
                    For i As Integer = 0 To table.Rows.Count - 1 Step 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Rows(i).Cells(0).Value = table.Rows(i)("商品名")
                        DataGridView1.Rows(i).Cells(1).Value = table.Rows(i)("pk")
                    Next
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            '取得したdatasetは不必要なため、破棄する
            AccessDB.Disconnect()

        Else

            '接続失敗が起きた時、処理を終了する
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
                Exit Sub
            End If


            ' Params follow the placeholders in order: 提案領域 from slot 6, 分野 from slot 0, then the
            ' five excluded sentences from slots 1 to 5.
            Dim sql As String = "SELECT  pk, 文, 分野 FROM scenario WHERE 提案領域 = ? AND 分野= ? AND 文 NOT IN (?, ?, ?, ?, ?) ORDER BY 使用日 DESC, pk ASC"
            Dim params As New ArrayList
            params.Add(E206.selectedScenarios(6))
            params.Add(E206.selectedScenarios(0))
            params.Add(E206.selectedScenarios(1))
            params.Add(E206.selectedScenarios(2))
            params.Add(E206.selectedScenarios(3))
            params.Add(E206.selectedScenarios(4))
            params.Add(E206.selectedScenarios(5))

            Try
                Dim table As DataTable = GetDataset(sql, params)
                If table IsNot Nothing AndAlso table.Rows.Count <> 0 Then
                    For i As Integer = 0 To table.Rows.Count - 1 Step 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Rows(i).Cells(0).Value = table.Rows(i)("文")
                        DataGridView1.Rows(i).Cells(1).Value = table.Rows(i)("pk")
                    Next
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            '取得したdatasetは不必要なため、破棄する
            AccessDB.Disconnect()

        End If

    End Sub


    'キャンセルボタンの処理
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    'OKボタンの処理
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Requires exactly one selected row; zero rows or several rows show the warning and change
        ' nothing.
        If DataGridView1.SelectedRows.Count <> 1 Then
            MessageBox.Show("入れ替える項目を1つだけ選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        '選択された項目を使用済み項目とする
        If E206.selectedScenarios(0) = "商品" Then

            '接続失敗が起きた時、処理を終了する
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
                Exit Sub
            End If


            ' Setting 使用日 to now() puts this item at the top of the list the next time this form
            ' loads, because of the 使用日 DESC ordering.
            Dim sqlUpdateProduct As String = "UPDATE product SET 使用日  = now() WHERE pk = ? "
            Dim params As New ArrayList
            ' Cell 1 holds the pk loaded in E207_Load.
            params.Add(DataGridView1.SelectedRows(0).Cells(1).Value)

            Try
                AccessDB.ExecuteSql(sqlUpdateProduct, params)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            AccessDB.Disconnect()

        Else
            '接続失敗が起きた時、処理を終了する
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
                Exit Sub
            End If


            Dim sqlUpdateProduct As String = "UPDATE scenario SET 使用日  = now() WHERE pk = ? "
            Dim params As New ArrayList
            params.Add(DataGridView1.SelectedRows(0).Cells(1).Value)

            Try
                AccessDB.ExecuteSql(sqlUpdateProduct, params)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            AccessDB.Disconnect()
        End If


        '置き換える項目を次の処理で使用するためにグローバル変数に格納する。
        E206.selectedScenarios(7) = DataGridView1.SelectedRows(0).Cells(0).Value
        ' Slot 7 receives the shown text and slot 8 the pk. They are written even if the update
        ' above raised an error, since the catch only reports it, but not when the connection
        ' failed, because that path exits first.
        E206.selectedScenarios(8) = DataGridView1.SelectedRows(0).Cells(1).Value

        ' Setting DialogResult to OK before closing tells a ShowDialog caller that a replacement
        ' was chosen; the cancel button closes without setting it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub

End Class
