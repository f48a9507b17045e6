' Handles the employee, client and product settings of the E203 form: each save, register or
' delete handler validates the inputs, asks for confirmation, opens AccessDB, runs one statement
' with positional ? parameters, reports the result in a message box and disconnects. Clicking a
' grid row copies its cells into the input boxes and stores the row pk in clientId or productId,
' which the client and product update handlers need and which their save, register and delete
' handlers reset to an empty string. Product saves also copy the chosen image into the
' StaticProperties.imgDirPath folder under the current directory and store that relative path in
' the row. The copy or the old file is deleted depending on whether the database step succeeded.
' Each handler and each search function opens and closes its own connection, so every database
' call sits between AccessDB.Connect and AccessDB.Disconnect.
Imports System.IO

Partial Public Class E203
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox8 through TextBox27 feed the employee UPDATE in Button7_Click in the same order as
    ''' the columns ID, 氏名, 会社名, 支店名, パスワード, 郵便番号, 住所, TEL, FAX and 携帯番号.
    ''' </summary>
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox60, TextBox61 and TextBox62 hold the client's 会社名, 業種 and 特記事項 for update and insert,
    ''' and they are filled from DataGridView2 columns 0 to 2 on a row click.
    ''' </summary>
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Client list whose columns are 会社名, 業種, 特記事項 and pk, in that order; delete and row click read
    ''' pk from Cells(3).
    ''' </summary>
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' TextBox33 and TextBox34 are the 業種 and 会社名 search filters read by searchClientData; an empty
    ''' box adds no condition.
    ''' </summary>
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Preview of the product image, set either to the file picked in the dialog or to the stored
    ''' relative path under the current directory.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TextBox38 holds the image source path; a leading backslash marks a path under the current
    ''' directory, and anything else is used as given by File.Copy. TextBox42 holds the image name
    ''' that becomes the file name in the image folder.
    ''' </summary>
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox43 is the product name, and TextBox41, TextBox40 and TextBox39 are catch phrases 1, 2
    ''' and 3, matching DataGridView3 columns 0 and 4 to 6.
    ''' </summary>
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Product list with columns name, area, image path, image name, three catch phrases and pk.
    ''' Cells(2) is compared against the new image path, and Cells(7) supplies the pk for delete.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The proposal area both filters the product list and is written as 提案領域; its SelectedItem
    ''' text is used, so CheckFormOfProduct must see an item selected before any save.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' For the secret question, the employee UPDATE stores the selected index number rather than
    ''' the item text.
    ''' </summary>
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Grid column objects whose names mirror the product table columns.
    ''' </summary>
    Friend WithEvents 特記事項 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 提案領域 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 画像 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 画像名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents キャッチフレーズ1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents キャッチフレーズ2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents キャッチフレーズ3 As System.Windows.Forms.DataGridViewTextBoxColumn

    ' 保存ボタンクリック
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' チェック
        Dim result As String = CheckFormOfEmployee()
        ' CheckFormOfEmployee returns an empty string when every check passes, so any non-empty
        ' text is the message to show.
        If result.Length <> 0 Then
            MessageBox.Show(result, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 保存確認
        Dim ret As DialogResult = MessageBox.Show("変更します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' The connection is opened only after validation and confirmation, so cancelling never
        ' touches the database.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        ' Sql文作成（接続している社員情報を上書き）
        Dim sql As String = "UPDATE employee SET ID = ?, 氏名 = ?, 会社名 = ?, 支店名 = ?, パスワード = ?, 郵便番号 = ? , 住所 = ?, TEL = ?, FAX = ?, 携帯番号 = ?, Email = ?, " & _
                            "秘密の質問（質問） = ?, 秘密の質問（回答） = ?, 更新日 = now() WHERE pk = ?"

        ' The ? marks are positional, so these Add calls must keep the order of the SET list, with
        ' employeeId last for WHERE pk.
        Dim args As New ArrayList
        args.Add(TextBox8.Text)
        args.Add(TextBox9.Text)
        args.Add(TextBox17.Text)
        args.Add(TextBox18.Text)
        args.Add(TextBox19.Text)
        args.Add(TextBox20.Text)
        args.Add(TextBox21.Text)
        args.Add(TextBox22.Text)
        args.Add(TextBox23.Text)
        args.Add(TextBox24.Text)
        args.Add(TextBox25.Text)
        ' SelectedIndex is an Integer, so this column receives a number; it is -1 when nothing is
        ' selected.
        args.Add(ComboBox5.SelectedIndex)
        args.Add(TextBox27.Text)
        ' employeeId selects the single employee row to overwrite; 更新日 comes from now() inside the
        ' statement and takes no argument.
        args.Add(employeeId)

        ' 更新処理実行
        Try
            ' A False return and an exception both end in a message. Because the Catch handles
            ' every exception, the Disconnect below is still reached.
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("社員情報を変更しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' チェック
        Dim result As String = CheckFormOfClient()
        ' Stops before the clientId check, so a missing 会社名 or 業種 is reported even when no row is
        ' selected.
        If result.Length <> 0 Then
            MessageBox.Show(result, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 顧客IDが取得できていない場合
        If clientId.Length = 0 Then
            ' clientId is set only by DataGridView2_CellClick and is reset after each client save,
            ' register or delete, so an update always needs a fresh row click.
            MessageBox.Show("変更する顧客情報を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 保存確認
        Dim ret As DialogResult = MessageBox.Show("変更します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' Connecting after the confirmation keeps a cancelled update from opening a connection.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        ' Sql文作成（選択されたレコードを上書き）
        Dim sql As String = "UPDATE client SET 会社名  = ?, 業種 = ?, 特記事項 = ?, 更新日 = now() WHERE pk = ? "
        ' Arguments follow the placeholders: 会社名, 業種, 特記事項, then clientId for WHERE pk.
        Dim args As New ArrayList
        args.Add(TextBox60.Text)
        args.Add(TextBox61.Text)
        args.Add(TextBox62.Text)
        args.Add(clientId)

        ' 更新処理実行
        Try
            ' The clearing and reload below run after a failure too, so the user's edits are
            ' discarded either way.
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("顧客情報を変更しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' 入力欄クリア
        TextBox60.Clear()
        ' Clearing clientId along with the boxes prevents a second click of this button from
        ' overwriting the same row with new input.
        TextBox61.Clear()
        TextBox62.Clear()
        ' Reload with False refreshes the grid without the "no data" message when the filters now
        ' match nothing.
        clientId = ""

        ' データグリッド再ロード
        searchClientData(False)

    End Sub

    '検索クリア
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Clears only the two filter boxes; the grid keeps its rows until the next search.
        Dim ret As DialogResult = MessageBox.Show("検索条件をクリアします。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret = Windows.Forms.DialogResult.Yes Then
            TextBox34.Clear()
            TextBox33.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Builds the client query from the filters. With only TextBox34 = "商事", for example, the SQL
    ''' ends "WHERE 会社名 LIKE ? ORDER BY pk ASC" with the argument "%商事%". With both filters set, 業種
    ''' is joined with AND, and its argument comes second, matching the clause order.
    ''' </summary>
    Private Function searchClientData(ByVal reload As Boolean) As Boolean

        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            ' Returns True on every path, including a failed connection, so the return value says
            ' nothing about success.
            Return True
        End If

        ' Sql文作成（接続中の社員が作成した顧客一覧取得）
        Dim sql As String = "SELECT pk, 会社名, 業種, 特記事項 FROM client "

        ' 検索条件
        Dim args As New ArrayList
        ' Tracks whether WHERE has been written, so the second filter picks AND or WHERE.
        Dim hasWhere As Boolean = False

        If TextBox34.Text.Length <> 0 Then
            ' Wrapping the text in % makes it a substring match, and the value stays a parameter
            ' rather than being pasted into the SQL.
            args.Add("%" & TextBox34.Text & "%")
            sql = sql & "WHERE 会社名 LIKE ? "
            hasWhere = True
        End If
        If TextBox33.Text.Length <> 0 Then
            args.Add("%" & TextBox33.Text & "%")
            If hasWhere Then
                sql = sql & "AND 業種 LIKE ? "
            Else
                sql = sql & "WHERE 業種 LIKE ? "
            End If
        End If

        ' Ordering by pk gives a stable row order that follows insertion order when pk is assigned
        ' increasingly.
        sql = sql & "ORDER BY pk ASC"

        ' 取得処理実行
        Dim dataTable As DataTable
        Try
            dataTable = AccessDB.GetDataset(sql, args)
            ' A Nothing result leaves the grid as it was, without any message.
            If Not dataTable Is Nothing Then
                ' データグリッドにデータをセット
                If dataTable.Rows.Count() Then
                    ' The grid is cleared only once new rows are in hand, so an error during
                    ' fetching leaves the old list visible.
                    DataGridView2.Rows.Clear()
                    For i = 0 To dataTable.Rows.Count() - 1
                        DataGridView2.Rows.Add()
                        ' Cell order 会社名, 業種, 特記事項, pk is what DataGridView2_CellClick and
                        ' Button11_Click rely on through Cells(0) to Cells(3).
                        DataGridView2.Rows(i).Cells(0).Value = dataTable.Rows(i).Item("会社名")
                        DataGridView2.Rows(i).Cells(1).Value = dataTable.Rows(i).Item("業種")
                        DataGridView2.Rows(i).Cells(2).Value = dataTable.Rows(i).Item("特記事項")
                        DataGridView2.Rows(i).Cells(3).Value = dataTable.Rows(i).Item("pk")
                    Next
                Else
                    ' 再ロードの場合は該当レコードなしを出す
                    If reload Then
                        MessageBox.Show("該当データはありませんでした。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                    ' レコードクリア
                    DataGridView2.Rows.Clear()

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        Return True
    End Function

    ' 検索
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' True makes an empty result show "該当データはありませんでした。", which silent reloads after save or
        ' delete suppress.
        searchClientData(True)
    End Sub

    ' 削除
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The guard ensures at least one "?," is appended below, so trimming the last character
        ' always removes a comma.
        If DataGridView2.SelectedRows.Count = 0 Then
            MessageBox.Show("削除する顧客情報を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 削除確認
        Dim ret As DialogResult = MessageBox.Show("選択された顧客情報を削除します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' Connecting only after the selection check and confirmation means the early returns never
        ' leave a connection open.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        ' 削除処理実行
        Dim sql As String = "DELETE FROM client WHERE pk IN ("
        Dim args As New ArrayList
        ' Each selected row contributes one placeholder and its pk, so the IN list length equals
        ' the number of selected rows.
        For Each dgr As DataGridViewRow In DataGridView2.SelectedRows
            sql += "?,"
            ' Cells(3) holds the pk copied from the query in searchClientData.
            args.Add(dgr.Cells(3).Value)
        Next
        ' With three selected rows, "…IN (?,?,?," loses its trailing comma and becomes "…IN
        ' (?,?,?)".
        sql = sql.Substring(0, sql.Length - 1) & ")"
        Try
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("顧客情報を削除しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' The reload runs whether or not the delete succeeded, and the inputs are cleared in case
        ' they showed a deleted row.
        searchClientData(False)
        TextBox60.Clear()
        TextBox61.Clear()
        TextBox62.Clear()
        clientId = ""
    End Sub


    ' 登録
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        ' チェック
        Dim result As String = CheckFormOfClient()
        ' The same CheckFormOfClient rules apply as for updates: 会社名 and 業種 are required, and 特記事項
        ' may be empty.
        If result.Length <> 0 Then
            MessageBox.Show(result, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 保存確認
        Dim ret As DialogResult = MessageBox.Show("登録します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' The insert needs no selected row, so clientId is not checked here.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        ' Sql文作成
        Dim sql As String = "INSERT INTO client (会社名, 業種, 特記事項, 作成日, 更新日)" & _
                            "VALUES (?, ?, ?, now(), now())"

        ' pk is not in the column list, so the statement supplies no key; 作成日 and 更新日 both come
        ' from now().
        Dim args As New ArrayList
        args.Add(TextBox60.Text)
        args.Add(TextBox61.Text)
        args.Add(TextBox62.Text)


        ' 更新処理実行
        Try
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("顧客情報を新規保存しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' 入力エリアのテキストボックスクリア
        TextBox60.Clear()
        TextBox61.Clear()
        TextBox62.Clear()
        ' Clearing clientId keeps a later update from targeting whatever row was selected before
        ' the insert.
        clientId = ""

        ' 検索処理
        searchClientData(False)
    End Sub

    ''' <summary>
    ''' Returns the message for the first empty required field after trimming, or an empty string.
    ''' Only 会社名 and 業種 are checked, so whitespace-only input counts as empty.
    ''' </summary>
    Private Function CheckFormOfClient() As String

        Dim result As String = ""
        If TextBox60.Text.Trim().Length = 0 Then
            result = "「会社名」を入力してください。"
        ElseIf TextBox61.Text.Trim().Length = 0 Then
            result = "「業種」を入力してください。"
        End If

        Return result
    End Function


    ' 保存 製品設定
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click


        ' チェック
        Dim result As String = CheckFormOfProduct()
        ' Validation comes before the selection check, so missing fields are reported first.
        If result.Length <> 0 Then
            MessageBox.Show(result, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Both the grid selection and productId are required, because Cells(2) of the selected row
        ' is read below and productId names the row to update.
        If DataGridView3.SelectedRows.Count = 0 OrElse productId.Length = 0 Then
            MessageBox.Show("変更する商品情報を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 保存確認
        Dim ret As DialogResult = MessageBox.Show("変更します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' 画像のコピーとDB用の値（相対パス）取得
        Dim imgName As String = StaticProperties.imgDirPath & TextBox42.Text
        Dim imgRelativePath As String
        Dim imgTextName As String
        imgRelativePath = imgName
        ' Three copies of the name are kept: the full path for file work, the relative path for 画像
        ' and the bare name for 画像名称.
        imgTextName = TextBox42.Text

        ' 元の登録画像（画像を差し替える場合のみ。行の更新が成功してから削除する）
        Dim oldImgName As String = Nothing

        ' 選択された画像パスとDBを比較して違っていれば更新処理する
        If imgName <> DataGridView3.SelectedRows(0).Cells(2).Value Then
            ' The old image is deleted only after the row is updated. If the copy or the update
            ' fails, the stored path still points at an existing file.
            Try
                ' 難読性を上げるため最後に拡張子をつける
                If Not imgName.EndsWith(".jpg", StringComparison.OrdinalIgnoreCase) Then
                    ' If the user types "cup2", all three values end in "cup2.jpg", so the file on
                    ' disk, the stored path and the stored name stay consistent.
                    imgName = imgName & ".jpg"
                    imgRelativePath = imgRelativePath & ".jpg"
                    ' An unchanged name loaded from the grid already ends in .jpg, so the
                    ' comparison above matches the stored path and none of this runs.
                    imgTextName = imgTextName & ".jpg"
                End If

                ' 画像の絶対パス
                imgName = System.Environment.CurrentDirectory & imgName

                ' 画像名称が重複していないかチェック
                If File.Exists(imgName) Then
                    ' Refusing an existing name keeps File.Copy from failing on overwrite and
                    ' prevents two products from sharing one image file.
                    MessageBox.Show("入力された画像名称の画像ファイルはすで存在します。画像名称を変更してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Nothing has been copied yet at this point, so returning leaves no stray file
                    ' behind.
                    Return
                End If

                ' 選択されたファイルがプロジェクト配下のパスのものか否か
                If TextBox38.Text.StartsWith("\") Then
                    ' 文字列の開始がプロジェクト配下を表す「\」で始まる場合
                    File.Copy(System.Environment.CurrentDirectory & TextBox38.Text, imgName)
                Else
                    ' それ以外の場合（選択された画像が別パスの場合）
                    File.Copy(TextBox38.Text, imgName)
                End If

                ' Set only after a successful copy, so oldImgName being non-Nothing also means a
                ' new file exists that may need removing.
                oldImgName = System.Environment.CurrentDirectory & DataGridView3.SelectedRows(0).Cells(2).Value
            Catch ex As Exception
                ' Any copy failure returns before the database is opened, so the row is not
                ' updated.
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning here also covers a failure in File.Exists or in building the paths,
                ' before any database work.
                Return
            End Try
        End If

        If Not AccessDB.Connect Then
            ' When the name was unchanged, oldImgName is Nothing and no file was copied, so
            ' nothing is deleted.
            MsgBox("DBの接続が失敗しました")
            ' コピーした画像は削除
            If oldImgName IsNot Nothing Then File.Delete(imgName)
            ' The row still points at the old file, which is left in place.
            Return
        End If

        ' Sql文作成（選択されたレコードを上書き）
        Dim sql As String = "UPDATE product SET 商品名  = ?, 提案領域 = ?, 画像 = ?, 画像名称 = ?, キャッチフレーズ1 = ?, " & _
                              "キャッチフレーズ2 = ?, キャッチフレーズ3 = ?, 更新日 = now() WHERE pk = ? "
        ' Placeholders are filled in SET order, with productId last for WHERE pk.
        Dim args As New ArrayList
        args.Add(TextBox43.Text)
        ' CheckFormOfProduct has rejected a missing selection, so SelectedItem is not Nothing
        ' here.
        args.Add(ComboBox1.SelectedItem.ToString())
        args.Add(imgRelativePath)
        args.Add(imgTextName)
        args.Add(TextBox41.Text)
        args.Add(TextBox40.Text)
        args.Add(TextBox39.Text)
        ' productId comes from Cells(7) of the clicked row, as set in DataGridView3_CellClick.
        args.Add(productId)

        ' 更新処理実行
        Try
            ' The old image is removed only after the row points at the new path, so the stored
            ' path always names an existing file.
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("商品情報を変更しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' 元の登録画像は削除
                If oldImgName IsNot Nothing Then File.Delete(oldImgName)
            Else
                ' A False result removes the new copy and leaves the old file, which the unchanged
                ' row still references.
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' コピーした画像は削除
                If oldImgName IsNot Nothing Then File.Delete(imgName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' 入力エリアのテキストボックスクリア
        TextBox43.Clear()
        ' The inputs and productId are reset whatever the outcome, so the next update requires a
        ' new row selection.
        TextBox42.Clear()
        TextBox41.Clear()
        TextBox40.Clear()
        TextBox39.Clear()
        productId = ""

        ' 検索処理（表示項目クリア）
        searchProductData(False)
    End Sub

    ' 商品画像参照
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        ' OpenFIleDialogのインスタンスを作成
        Dim ofd As New OpenFileDialog()

        ' ファイル選択ダイアログの標準ファイル名
        ofd.FileName = ""
        ' ファイル選択ダイアログの初期表示ディレクトリ
        ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' ファイル選択ダイアログでのファイル種別指定
        ofd.Filter = "画像ファイル(*.jpg;*.wmf)|*.jpg;*.wmf"
        ' ファイル選択ダイアログのタイトル
        ofd.Title = "商品画像選択"
        ' ダイアログを閉じる前に現在のディレクトリを復元する
        ofd.RestoreDirectory = True

        ' ダイアログを表示し、[OK]が選択された場合
        If ofd.ShowDialog() = DialogResult.OK Then
            '  画像格納テキストボックスにパスを表示
            TextBox38.Text = ofd.FileName

            ' プレビュー表示
            PictureBox1.ImageLocation = ofd.FileName

            ' 画像名称
            TextBox42.Text = Path.GetFileName(ofd.FileName)

        End If
    End Sub

    ' 商品削除
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The guard guarantees at least one placeholder, so the trailing comma trim below is
        ' always valid.
        If DataGridView3.SelectedRows.Count = 0 Then
            MessageBox.Show("削除する商品情報を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 削除確認
        Dim ret As DialogResult = MessageBox.Show("選択された商品情報を削除します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' 削除処理実行
        Dim sql As String = "DELETE FROM product WHERE pk IN ("
        ' SQL, arguments and file list are built before connecting, so a failed connection changes
        ' nothing and deletes no file.
        Dim args As New ArrayList
        ' 商品のプレビュー画像ファイル（行の削除が成功してから削除する）
        Dim images As New List(Of FileInfo)
        ' Each selected row adds one placeholder, its pk from Cells(7) and the FileInfo for its
        ' stored image path.
        For Each dgr As DataGridViewRow In DataGridView3.SelectedRows
            sql += "?,"
            args.Add(dgr.Cells(7).Value)
            ' The stored 画像 value is relative, so it is prefixed with the current directory to
            ' reach the file.
            images.Add(New FileInfo(Environment.CurrentDirectory & dgr.Cells(2).Value))
        Next

        ' For two selected products the statement becomes "DELETE FROM product WHERE pk IN (?,?)".
        sql = sql.Substring(0, sql.Length - 1) & ")"

        ' No confirmation is lost on failure here; the user simply sees the connection message and
        ' nothing is removed.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return
        End If

        Try
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("商品情報を削除しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' 商品のプレビュー画像ファイルを削除（FileInfo.Delete does not throw for a missing file）
                For Each fi As FileInfo In images
                    ' The files go only after the rows are gone, so a failed delete leaves every
                    ' remaining row with its image.
                    fi.Delete()
                Next
            Else
                ' No file is touched on a False result, so the rows that remain keep their images.
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' Reloads the current proposal area silently, then clears productId so no deleted pk can
        ' be updated.
        searchProductData(False)
        productId = ""
    End Sub

    ' 製品設定 登録
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        ' チェック
        Dim result As String = CheckFormOfProduct()
        ' Registration runs the same field checks as update but needs no selected row or
        ' productId.
        If result.Length <> 0 Then
            MessageBox.Show(result, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' 保存確認
        Dim ret As DialogResult = MessageBox.Show("登録します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' The image is copied only after confirmation, so cancelling leaves the image folder
        ' untouched.
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' 画像のコピーとDB用の値（相対パス）取得
        Dim imgName As String = StaticProperties.imgDirPath & TextBox42.Text
        ' Keeps the name exactly as entered, apart from the .jpg added below.
        Dim imgTextName As String = TextBox42.Text
        ' Assigned inside the Try; the Catch always returns, so the value is set whenever it is
        ' used later.
        Dim imgRelativePath As String
        Try
            ' 難読性を上げるため最後に拡張子をつける
            If Not imgName.EndsWith(".jpg", StringComparison.OrdinalIgnoreCase) Then
                ' "logo.JPG" is left as is because the check ignores case, while "logo" becomes
                ' "logo.jpg".
                imgName = imgName & ".jpg"
                ' Keeps 画像名称 in step with the file name, so a later update compares equal when the
                ' name is unchanged.
                imgTextName = imgTextName & ".jpg"
            End If

            ' DBに保存する「相対パス」を取得
            imgRelativePath = imgName

            ' 画像の絶対パス
            imgName = System.Environment.CurrentDirectory & imgName

            ' 画像名称が重複していないかチェック
            If File.Exists(imgName) Then
                ' An existing file means the name is taken, either by another product or by a
                ' leftover file.
                MessageBox.Show("入力された画像名称の画像ファイルはすで存在します。画像名称を変更してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Returning before the copy means there is nothing to clean up.
                Return
            End If

            ' 選択されたファイルがプロジェクト配下のパスのものか否か
            If TextBox38.Text.StartsWith("\") Then
                ' 文字列の開始がプロジェクト配下を表す「\」で始まる場合
                File.Copy(System.Environment.CurrentDirectory & TextBox38.Text, imgName)
            Else
                ' それ以外の場合（選択された画像が別パスの場合）
                File.Copy(TextBox38.Text, imgName)
            End If


        Catch ex As Exception
            ' A failed copy stops registration before the database is opened.
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' No row is inserted, so no database record refers to a file that was never created.
            Return
        End Try

        ' From here on, the copied file exists, so each failure path below that inserts no row
        ' deletes it.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            ' コピーした画像は削除
            File.Delete(imgName)
            ' Deleting the copy lets the same image name be registered again without the duplicate
            ' check blocking it.
            Return
        End If

        ' Sql文作成
        Dim sql As String = "INSERT INTO product (商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3, 作成日, 更新日)" & _
                            "VALUES (?, ?, ?, ?, ?, ?, ?, now(), now())"

        ' Seven values fill the seven ? marks in column order; 作成日 and 更新日 come from now().
        Dim args As New ArrayList
        args.Add(TextBox43.Text)
        ' Safe to call ToString here only because CheckFormOfProduct has confirmed that an item is
        ' selected.
        args.Add(ComboBox1.SelectedItem.ToString())
        args.Add(imgRelativePath)
        args.Add(imgTextName)
        args.Add(TextBox41.Text)
        args.Add(TextBox40.Text)
        args.Add(TextBox39.Text)

        ' 更新処理実行
        Try
            ' On success the copied file stays as the product's image, referenced by
            ' imgRelativePath.
            If AccessDB.ExecuteSql(sql, args) Then
                MessageBox.Show("商品情報を新規保存しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A False result means no row refers to the copy, so it is removed.
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' コピーした画像は削除
                File.Delete(imgName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' 入力エリアのテキストボックスクリア
        TextBox43.Clear()
        ' TextBox38 and the preview are not cleared, so the last chosen image path stays visible.
        TextBox42.Clear()
        TextBox41.Clear()
        TextBox40.Clear()
        TextBox39.Clear()
        ' Clearing productId ensures a following update needs a fresh row selection.
        productId = ""

        ' 検索処理（表示項目クリア）
        searchProductData(False)
    End Sub


    ' 提案領域のコンボボックス変更時
    Private Sub comboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        ' An item whose text is blank after trimming does not trigger a search.
        If ComboBox1.SelectedItem.ToString().Trim().Length = 0 Then
            Return
        End If

        ' True shows the "no data" message if the chosen area has no products.
        searchProductData(True)

    End Sub

    ''' <summary>
    ''' Reloads DataGridView3 with the products of the proposal area chosen in ComboBox1. As in
    ''' searchClientData, only reload shows the "no data" message.
    ''' </summary>
    Private Function searchProductData(ByVal reload As Boolean) As Boolean

        ' Returns True on every path, like searchClientData, so callers cannot tell success from
        ' failure by the result.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Return True
        End If

        ' Sql文作成（選択された提案領域の商品一覧取得）
        Dim sql As String = "SELECT pk, 商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3 FROM product WHERE 提案領域 = ? ORDER BY pk ASC"
        ' One parameter fills the 提案領域 condition with the combo box text.
        Dim args As New ArrayList
        ' Throws when no area is selected; this line sits outside the Try, so the exception
        ' reaches the caller.
        args.Add(ComboBox1.SelectedItem.ToString())

        ' 取得処理実行
        Try
            ' A Nothing result leaves the grid unchanged and shows no message.
            Dim dataTable As DataTable = AccessDB.GetDataset(sql, args)
            If Not dataTable Is Nothing Then
                ' Clearing before the count check means an area with no products shows an empty
                ' grid instead of the previous area's rows.
                DataGridView3.Rows.Clear()
                ' The Integer count converts to Boolean, so zero rows takes the ElseIf.
                If dataTable.Rows.Count() Then
                    ' Column order is name, area, image path, image name, three catch phrases, pk.
                    ' The update and delete handlers read pk from Cells(7).
                    For i = 0 To dataTable.Rows.Count() - 1
                        DataGridView3.Rows.Add(dataTable.Rows(i).Item("商品名"), dataTable.Rows(i).Item("提案領域"), dataTable.Rows(i).Item("画像"),
                                               dataTable.Rows(i).Item("画像名称"), dataTable.Rows(i).Item("キャッチフレーズ1"),
                                               dataTable.Rows(i).Item("キャッチフレーズ2"), dataTable.Rows(i).Item("キャッチフレーズ3"), dataTable.Rows(i).Item("pk"))
                    Next
                ElseIf reload Then
                    ' Only user-started loads, meaning a combo box change, report the empty
                    ' result.
                    MessageBox.Show("該当データはありませんでした。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' DB閉じる
        AccessDB.Disconnect()

        ' The connection is closed after the Catch as well, because every exception is handled
        ' above.
        Return True
    End Function

    ''' <summary>
    ''' Returns the message for the first empty required field of the product, or an empty string.
    ''' </summary>
    Private Function CheckFormOfProduct() As String

        ' An empty result means every check passed; callers test its Length.
        Dim result As String = ""
        ' Only the first missing item is reported, checked in the order name, area, then image.
        If TextBox43.Text.Trim().Length = 0 Then
            result = "「商品名」を入力してください。"
        ElseIf ComboBox1.SelectedItem Is Nothing Then
            ' A null check rather than a text check, because later code calls
            ' SelectedItem.ToString().
            result = "「提案領域」を選択してください。"
        ElseIf TextBox38.Text.Trim().Length = 0 OrElse TextBox42.Text.Trim().Length = 0 Then
            ' An image needs both a source path and a name, since the name becomes the destination
            ' file.
            result = "「画像」を選択してください。"
        End If

        ' The result is never Nothing, so callers can read Length directly.
        Return result
    End Function

    ' 顧客一覧の行選択：入力欄と変更対象の顧客IDをセット
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' A header click gives row index -1, which would fail in Rows(e.RowIndex).
        If e.RowIndex < 0 Then
            Return
        End If
        ' The values are taken from the clicked row, not from SelectedRows, though a click
        ' normally selects that row too.
        Dim row As DataGridViewRow = DataGridView2.Rows(e.RowIndex)
        ' A database null stored in a cell is DBNull, whose ToString gives an empty string, so an
        ' empty 特記事項 shows as blank.
        TextBox60.Text = row.Cells(0).Value.ToString()
        TextBox61.Text = row.Cells(1).Value.ToString()
        TextBox62.Text = row.Cells(2).Value.ToString()
        ' clientId becomes the pk used by the next client update in Button8_Click.
        clientId = row.Cells(3).Value.ToString()
    End Sub

    ' 商品一覧の行選択：入力欄、プレビューと変更対象の商品IDをセット
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        ' Skips header clicks, which report row index -1.
        If e.RowIndex < 0 Then
            Return
        End If
        ' Cell positions follow the column order that searchProductData uses in Rows.Add.
        Dim row As DataGridViewRow = DataGridView3.Rows(e.RowIndex)
        TextBox43.Text = row.Cells(0).Value.ToString()
        ' The stored relative path goes into the source box, so a save with an unchanged name
        ' finds it starting with a backslash and copies from under the current directory.
        TextBox38.Text = row.Cells(2).Value.ToString()
        ' The stored path is relative, so it is joined to the current directory, with backslashes
        ' converted to the platform separator; on Windows the path is unchanged.
        PictureBox1.ImageLocation = System.Environment.CurrentDirectory & TextBox38.Text.Replace("\"c, Path.DirectorySeparatorChar)
        ' The stored name already ends in .jpg, so Button12_Click sees the same path as Cells(2)
        ' and skips the copy unless the name is edited.
        TextBox42.Text = row.Cells(3).Value.ToString()
        TextBox41.Text = row.Cells(4).Value.ToString()
        TextBox40.Text = row.Cells(5).Value.ToString()
        TextBox39.Text = row.Cells(6).Value.ToString()
        ' productId becomes the pk for Button12_Click; Button14_Click reads pks directly from the
        ' selected rows instead.
        productId = row.Cells(7).Value.ToString()
    End Sub

End Class
