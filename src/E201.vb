''' <summary>
''' Sign-in. The right ID and password set E203.employeeId and E203.employee and return Ignore; a
''' wrong pair is refused and the dialog stays open; キャンセル returns Cancel.
''' </summary>
Public Class E201

    ' ログイン
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        Dim args As New ArrayList
        args.Add(TextBox1.Text)
        args.Add(TextBox2.Text)
        Dim dt As DataTable = AccessDB.GetDataset("SELECT * FROM employee WHERE ID = ? AND パスワード = ?", args)
        AccessDB.Disconnect()

        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            MessageBox.Show("ログインIDまたはパスワードが違います。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim row As DataRow = dt.Rows(0)
        E203.employeeId = row("pk")
        E203.employee.Load(row)

        Me.DialogResult = DialogResult.Ignore
        Me.Close()
    End Sub
End Class
