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
        E203.employee.pk = row("pk")
        E203.employee.id = row("ID")
        E203.employee.name = row("氏名")
        E203.employee.campanyName = row("会社名")
        E203.employee.branchName = row("支店名")
        E203.employee.password = row("パスワード")
        E203.employee.zipCode = row("郵便番号")
        E203.employee.address = row("住所")
        E203.employee.tel = row("TEL")
        E203.employee.fax = row("FAX")
        E203.employee.cellPhone = row("携帯番号")
        E203.employee.email = row("Email")
        E203.employee.question = row("秘密の質問（質問）")
        E203.employee.answer = row("秘密の質問（回答）")

        Me.DialogResult = DialogResult.Ignore
        Me.Close()
    End Sub
End Class
