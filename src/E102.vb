''' <summary>
''' Registers the first employee after the licence agreement. A successful save returns Ignore, a
''' failed check keeps the dialog open, and キャンセル returns Cancel.
''' </summary>
Public Class E102

    Private Sub E102_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Index 0 stands for no choice, which the check below refuses, so the user must pick
        ' another question before saving.
        ComboBox1.SelectedIndex = 0
    End Sub

    ' 登録
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' チェック（E203のプロフィールと同じ必須項目）
        Dim message As String = ""
        ' Checks run in order and only the first empty field is reported. Whitespace alone counts
        ' as empty, and TextBox4 and TextBox6 to TextBox11 are optional.
        If (TextBox1.Text.Trim.Length = 0) Then
            message = "「ログインID」を入力してください。"
        ElseIf (TextBox2.Text.Trim.Length = 0) Then
            message = "「氏名」を入力してください。"
        ElseIf (TextBox3.Text.Trim.Length = 0) Then
            message = "「会社名・販社名」を入力してください。"
        ElseIf (TextBox5.Text.Trim.Length = 0) Then
            message = "「パスワード」を入力してください。"
        ElseIf (ComboBox1.SelectedIndex = 0) Then
            message = "「秘密の質問(質問)」を選択してください。"
        ElseIf (TextBox12.Text.Trim.Length = 0) Then
            message = "「秘密の質問(回答)」を入力してください。"
        End If
        If message.Length <> 0 Then
            MessageBox.Show(message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        Dim sql As String = "INSERT INTO employee (ID, 氏名, 会社名, 支店名, パスワード, 郵便番号, 住所, TEL, FAX, 携帯番号, Email, " & _
                            "秘密の質問（質問）, 秘密の質問（回答）, 作成日, 更新日) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, now(), now())"
        Dim args As New ArrayList
        ' The box order must match the column list, so TextBox1 fills ID and TextBox11 fills
        ' Email.
        For Each box As TextBox In New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11}
            args.Add(box.Text)
        Next
        ' Stores the position of the chosen question, not its text, so reordering the ComboBox1
        ' items changes the meaning of saved rows.
        args.Add(ComboBox1.SelectedIndex)
        args.Add(TextBox12.Text)

        Dim saved As Boolean = AccessDB.ExecuteSql(sql, args)
        ' Disconnecting before the result is tested closes the connection on both the success and
        ' failure paths.
        AccessDB.Disconnect()
        If Not saved Then
            MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Me.DialogResult = DialogResult.Ignore
        Me.Close()
    End Sub
End Class
