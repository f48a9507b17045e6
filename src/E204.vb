' Edits one sales project: its header fields, a meeting-history grid (DataGridView1, table
' business) and a proposal-history grid (DataGridView2, table proposal), with the header row in
' table project. Load fills the form either from the signed-in employee with 15 blank meeting rows
' (isNew) or from the Shared projectData and two queries; saveProject then inserts or updates the
' project and writes every grid row back. The save button and the close handler both run
' CheckFormOfProject before saveProject, and the flags isNew, isSaved and isDeleted decide which
' SQL path runs, whether closing prompts, and whether new proposals may be started. Most database
' work is done in short blocks that call AccessDB.Connect, run one statement with positional "?"
' parameters filled from an ArrayList in order, and call Disconnect. A final handler copies an
' Excel template and fills it from the form and the latest proposal.
Option Strict Off
Imports System.ComponentModel
Imports Microsoft.Office.Interop

Public Class E204
    ''' <summary>
    ''' Read by E204_Load, so it must be set before the form is shown; a successful first save sets
    ''' it back to False so later saves take the UPDATE path instead of inserting again.
    ''' </summary>
    Public isNew As Boolean = False
    ''' <summary>
    ''' Becomes True after any successful save; Button11_Click checks it together with isNew before
    ''' opening a new proposal.
    ''' </summary>
    Private isSaved As Boolean = False
    ''' <summary>
    ''' Set only after the project row is deleted, so that E204_FormClosing skips its save prompt
    ''' when Button5_Click closes the form.
    ''' </summary>
    Private isDeleted As Boolean = False

    ''' <summary>
    ''' Shared, so its values outlive this form instance; Load reads the existing project from it,
    ''' saves use its projectPk, clientPk and progress, and Button2_Click reads the client fields
    ''' back from it after the E205 dialog returns OK.
    ''' </summary>
    Public Shared projectData As New ProjectData

    Private Sub E204_Click(sender As Object, e As EventArgs) Handles MyBase.Click

    End Sub

    '閉じるボタンを押された際の処理
    Private Sub E204_FormClosing(sender As Object, e As CancelEventArgs) Handles MyBase.FormClosing
        ' Moving focus to the save button takes it away from whatever control is being edited, so
        ' a grid cell still in edit mode loses focus before the save reads its value.
        Button1.Focus()

        '登録時点で「一時保存済判定」がtrueならキャンセル
        If (isDeleted) Then
            ' After a delete there is nothing left to save, so the close goes ahead with no
            ' prompt.
            Return
        End If

        ' Yes validates and saves, No closes without saving, Cancel keeps the form open.
        Dim dlgResult As DialogResult = MessageBox.Show("終了する前に保存しますか？", "e-提案書", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If (dlgResult = DialogResult.Yes) Then
            '画面の入力チェック処理
            ' 入力チェックエラーの場合、メッセージを表示するため
            Dim msg As String
            ' An empty string means every required field is filled; otherwise the first missing
            ' field's message is shown and the close is cancelled.
            msg = CheckFormOfProject()
            If (msg.Length <> 0) Then
                MessageBox.Show(msg, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
                Return
            End If

            '保存処理（失敗した場合は閉じない）
            If Not saveProject() Then
                ' A failed save keeps the form open so the entered data is not lost.
                e.Cancel = True
            End If
        ElseIf (dlgResult = DialogResult.Cancel) Then
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' For a new project the grid gets exactly 15 rows; for an existing one it gets as many rows as
    ''' the business table returns, and then the proposal grid is loaded by getProposal.
    ''' </summary>
    Private Sub E204_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '新規の場合
        If (isNew) Then
            '削除ボタン非表示
            Button5.Visible = False

            ' ログインしている事業所情報を表示しておく
            TextBox23.Text = E203.employee.name
            ' Only the employee and branch boxes are prefilled; the client must still be picked
            ' through Button2 before validation passes.
            TextBox25.Text = E203.employee.branchName

            Dim i As Integer
            ' Load fills cells by index while saveProject reads them by column name, so columns 0
            ' to 5 must be 回数, 日付, 提案, 内容, 進捗度 and businessPk in that order; column 5 stays empty
            ' here until a new row is inserted.
            For i = 0 To 14 '商談履歴欄に15行作成する
                DataGridView1.Rows.Add()
                ' Labels the rows "1回目" through "15回目"; this text is what later goes into the 回数
                ' column.
                DataGridView1.Rows(i).Cells(0).Value = (i + 1) & "回目"
                DataGridView1.Rows(i).Cells(1).Value = ""
                DataGridView1.Rows(i).Cells(2).Value = False
                DataGridView1.Rows(i).Cells(3).Value = ""
                DataGridView1.Rows(i).Cells(4).Value = ""
            Next i

        Else
            ' 既存案件データを取得してセット
            TextBox21.Text = projectData.clientName
            TextBox22.Text = projectData.clientType
            TextBox23.Text = projectData.employeeName
            TextBox24.Text = projectData.projectName
            TextBox25.Text = projectData.branchName
            ' The stored probability is a combo index, because both save paths write
            ' ComboBox1.SelectedIndex back (0 when nothing is selected).
            ComboBox1.SelectedIndex = projectData.probability
            TextBox26.Text = projectData.orderDate
            TextBox27.Text = projectData.productName
            ' Amounts are shown with a leading "\"; the UPDATE path strips that first character
            ' before saving, e.g. "\12000" is written as "12000".
            TextBox28.Text = "\" & projectData.salesAmount
            TextBox29.Text = "\" & projectData.quoteAmount
            TextBox30.Text = projectData.challenge

            'DB処理
            '事前チェック
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else
                Dim sql As String
                Dim ret As DataTable
                ' このタイミングでデータ取得して画面表示
                sql = "SELECT pk, 回数, 日付, 内容, 進捗度, 提案 FROM business WHERE 案件pk = ? ORDER BY pk"
                Dim args As New ArrayList
                args.Add(projectData.projectPk)
                Try
                    ret = AccessDB.GetDataset(sql, args)

                    '取得できなかった場合の処理
                    If ret Is Nothing OrElse ret.Rows.Count = 0 Then
                    Else
                        'データが取得できた場合の処理
                        ' 商談履歴一覧に追加
                        For i As Integer = 0 To ret.Rows.Count - 1
                            ' Rows are added one per record, so index i always refers to the row
                            ' just added.
                            DataGridView1.Rows.Add()
                            DataGridView1.Rows(i).Cells(0).Value = ret.Rows(i)("回数")
                            DataGridView1.Rows(i).Cells(1).Value = ret.Rows(i)("日付")
                            ' Option Strict Off lets the field be compared as text; only a value
                            ' equal to "True" checks the box, and anything else, including a null,
                            ' leaves it unchecked.
                            If ret.Rows(i)("提案") = "True" Then
                                DataGridView1.Rows(i).Cells(2).Value = True
                            Else
                                DataGridView1.Rows(i).Cells(2).Value = False
                            End If
                            DataGridView1.Rows(i).Cells(3).Value = ret.Rows(i)("内容")

                            Dim progress As Object
                            progress = ret.Rows(i)("進捗度")
                            ' Stored codes 1 to 6 become stage labels, e.g. "3" shows as 概要提案; any
                            ' other code leaves the cell empty, which a later save turns into 0.
                            If (progress = "1") Then
                                DataGridView1.Rows(i).Cells(4).Value = "情報収集"
                            ElseIf (progress = "2") Then
                                DataGridView1.Rows(i).Cells(4).Value = "課題確認"
                            ElseIf (progress = "3") Then
                                DataGridView1.Rows(i).Cells(4).Value = "概要提案"
                            ElseIf (progress = "4") Then
                                DataGridView1.Rows(i).Cells(4).Value = "見積提案"
                            ElseIf (progress = "5") Then
                                DataGridView1.Rows(i).Cells(4).Value = "条件折衝"
                            ElseIf (progress = "6") Then
                                DataGridView1.Rows(i).Cells(4).Value = "受注確定"
                            End If

                            ' The row's pk goes into the businessPk column, which the UPDATE in
                            ' saveProject uses as its WHERE key.
                            DataGridView1.Rows(i).Cells(5).Value = ret.Rows(i)("pk")
                        Next i
                    End If

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                '切断する
                AccessDB.Disconnect()
            End If
            '提案履歴の呼び出し
            getProposal()
        End If
    End Sub
    '提案履歴の読み込み
    Private Function getProposal() As Boolean
        '事前チェック
        If Not AccessDB.Connect() Then
            MsgBox("DBの接続が失敗しました")
            ' The return value is always True and no caller reads it; on a failed connection the
            ' old rows are left in the grid.
            Return True
        End If

        '提案履歴一覧の表示のクリア
        DataGridView2.Rows.Clear()

        Dim sql As String
        Dim ret As DataTable
        ' このタイミングでデータ取得して画面表示
        sql = "SELECT pk, 提案日, 確定, メモ FROM proposal WHERE 案件pk = ? ORDER BY pk"
        Dim args As New ArrayList
        args.Add(projectData.projectPk)
        Try
            ret = AccessDB.GetDataset(sql, args)

            '取得できなかった場合の処理
            If ret Is Nothing OrElse ret.Rows.Count = 0 Then
            Else
                'データが取得できた場合の処理
                ' 提案履歴一覧に追加
                For i As Integer = 0 To ret.Rows.Count - 1
                    DataGridView2.Rows.Add()
                    DataGridView2.Rows(i).Cells(0).Value = ret.Rows(i)("提案日")
                    ' Same text comparison as the meeting grid: only "True" checks the box.
                    If ret.Rows(i)("確定") = "True" Then
                        DataGridView2.Rows(i).Cells(1).Value = True
                    Else
                        DataGridView2.Rows(i).Cells(1).Value = False
                    End If
                    DataGridView2.Rows(i).Cells(2).Value = ret.Rows(i)("メモ")
                    DataGridView2.Rows(i).Cells(3).Value = ret.Rows(i)("pk")
                Next i
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        '切断する
        AccessDB.Disconnect()

        Return True

    End Function

    ''' <summary>
    ''' Checks run in a fixed order and only the first failure is reported; the client needs both
    ''' the name and type boxes, and whitespace-only text counts as empty.
    ''' </summary>
    Private Function CheckFormOfProject() As String
        ' 顧客情報　入力チェック

        Dim resResult As String
        resResult = ""
        If (TextBox21.Text.Trim.Length = 0 OrElse TextBox22.Text.Trim.Length = 0) Then
            resResult = "顧客を選択してください。"
        ElseIf (TextBox23.Text.Trim.Length = 0) Then
            resResult = "「案件担当者」を入力してください。"
        ElseIf (TextBox24.Text.Trim.Length = 0) Then
            resResult = "「案件名」を入力してください。"
        ElseIf (TextBox25.Text.Trim.Length = 0) Then
            resResult = "「事業所名」を入力してください。"
        End If

        Return resResult
    End Function


    ' 案件情報を保存する
    Private Function saveProject() As Boolean
        ' 戻り値　正常終了：True、失敗：False
        Dim result As Boolean
        ' Any failed step sets this to False, but the steps after it still run unless they test
        ' result themselves.
        result = True
        '===============================
        'メインの処理
        '===============================

        ' 進捗度
        If (projectData.progress Is Nothing) Then
            ' A project with no progress value is saved with 0.
            projectData.progress = 0
        End If

        'DB処理

        '事前チェック
        If Not AccessDB.Connect() Then
            MsgBox("DBの接続が失敗しました")
            result = False
        Else
            Dim sql As String
            sql = ""
            Dim args As New ArrayList
            If (isNew) Then
                ' Eleven placeholders, bound in the order the arguments are added below; the two
                ' dates come from now() in the SQL.
                sql = "INSERT INTO project ( 案件名, 事業所名, 案件担当者, 受注確率, 受注予定月, 受注商品, 受注金額, 見積金額, 進捗度, 進捗課題, 顧客pk, 作成日, 更新日)" & "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, now(), now())"
                args.Add(TextBox24.Text)
                args.Add(TextBox25.Text)
                args.Add(TextBox23.Text)
                ' SelectedIndex is -1 when nothing is chosen, so 0 is stored instead.
                If (ComboBox1.SelectedIndex < 0) Then
                    args.Add(0)
                Else
                    args.Add(ComboBox1.SelectedIndex)
                End If
                args.Add(TextBox26.Text)
                args.Add(TextBox27.Text)
                ' An empty amount is stored as 0; on a new project the boxes have no "\" prefix
                ' from Load, so the typed digits go straight in.
                If (TextBox28.Text.Trim.Length = 0) Then
                    args.Add(0)
                Else
                    args.Add(TextBox28.Text)
                End If
                If (TextBox29.Text.Trim.Length = 0) Then
                    args.Add(0)
                Else
                    args.Add(TextBox29.Text)
                End If
                args.Add(projectData.progress)
                args.Add(TextBox30.Text)
                args.Add(projectData.clientPk)
            Else
                ' Twelve placeholders: the same eleven fields as the INSERT in the same order,
                ' then the project pk for the WHERE clause.
                sql = "UPDATE project SET 案件名  = ?, 事業所名 = ?, 案件担当者 = ?, 受注確率 = ?, 受注予定月 = ?, 受注商品 = ?, 受注金額 = ?, 見積金額 = ?, 進捗度 = ?, 進捗課題 = ?, 顧客pk = ?, 更新日 = now() WHERE pk = ? "

                args.Add(TextBox24.Text)
                args.Add(TextBox25.Text)
                args.Add(TextBox23.Text)
                If (ComboBox1.SelectedIndex < 0) Then
                    args.Add(0)
                Else
                    args.Add(ComboBox1.SelectedIndex)
                End If
                args.Add(TextBox26.Text)
                args.Add(TextBox27.Text)
                Dim salesAmount As String
                salesAmount = TextBox28.Text.Trim
                ' Removes the "\" that Load put in front of the amount.
                If (salesAmount.StartsWith("\")) Then
                    args.Add(salesAmount.Substring(1, salesAmount.Length - 1))
                ElseIf (salesAmount = "") Then
                    args.Add(0)
                Else
                    args.Add(salesAmount)
                End If
                Dim quoteAmount As String
                quoteAmount = TextBox29.Text.Trim
                If (quoteAmount.StartsWith("\")) Then
                    args.Add(quoteAmount.Substring(1, quoteAmount.Length - 1))
                ElseIf (quoteAmount = "") Then
                    args.Add(0)
                Else
                    args.Add(quoteAmount)
                End If
                args.Add(projectData.progress)
                args.Add(TextBox30.Text)
                args.Add(projectData.clientPk)
                args.Add(projectData.projectPk)
            End If

            Try
                '実行する
                If Not AccessDB.ExecuteSql(sql, args) Then
                    '失敗したときの処理
                    result = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                result = False
            End Try
            '切断する
            AccessDB.Disconnect()
        End If


        ' 新規の時のみ案件pkを取得してprojectDataにセットする（登録に失敗した場合は取得しない）
        If (isNew AndAlso result) Then

            ' 案件情報Pkをprojectデータに追加する処理
            'DB処理
            '事前チェック
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else
                Dim sqlMaxPk As String
                Dim ret As DataTable
                sqlMaxPk = "SELECT MAX(pk) AS pk FROM project "
                Try
                    ret = AccessDB.GetDataset(sqlMaxPk)

                    '取得できなかった場合の処理
                    If ret Is Nothing OrElse ret.Rows.Count = 0 Then
                    Else
                        'データが取得できた場合の処理
                        projectData.projectPk = ret.Rows(0)("pk")
                    End If

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                '切断する
                AccessDB.Disconnect()
            End If
        End If

        ' データグリッドの新規の場合にも内容を表示できたので、個別登録処理を追加・実行する
        ' 個別登録は下記の処理
        If (isNew) Then
            ' Keeps projectData in step with what was just saved for a new project.
            projectData.employeeName = TextBox23.Text
            projectData.projectName = TextBox24.Text
            projectData.branchName = TextBox25.Text
            ' 商談
            '===============================
            '新規登録
            '===============================
            '（新規の場合）
            ' 案件の登録に失敗した場合は商談を登録しない（他の案件に付けないため）
            If (result) Then
                ' Every grid row is inserted, including rows whose date and content are still
                ' empty.
                For i As Integer = 0 To DataGridView1.Rows.Count - 1

                    '事前チェック
                    If Not AccessDB.Connect() Then
                        MsgBox("DBの接続が失敗しました")
                        result = False
                    Else
                        Dim sql As String
                        ' INSERT ... SELECT takes MAX(pk) from project as 案件pk, which attaches the
                        ' row to the project inserted just before; the other five values are the
                        ' placeholders.
                        sql = "INSERT INTO business (回数, 日付, 内容, 進捗度, 提案, 案件pk, 作成日, 更新日) SELECT ?, ?, ?, ?, ?, MAX(pk), now(), now() FROM project"
                        Dim args As New ArrayList
                        args.Add(DataGridView1.Rows(i).Cells("回数").Value)
                        args.Add(DataGridView1.Rows(i).Cells("日付").Value)
                        args.Add(DataGridView1.Rows(i).Cells("内容").Value)
                        ' Turns the stage label back into its code, the reverse of the mapping in
                        ' Load, e.g. 見積提案 becomes 4; an empty or unknown label becomes 0.
                        Dim probability As Integer = 0
                        Dim progress As Object
                        progress = DataGridView1.Rows(i).Cells("進捗度").Value
                        If (progress = "情報収集") Then
                            probability = 1
                        ElseIf (progress = "課題確認") Then
                            probability = 2
                        ElseIf (progress = "概要提案") Then
                            probability = 3
                        ElseIf (progress = "見積提案") Then
                            probability = 4
                        ElseIf (progress = "条件折衝") Then
                            probability = 5
                        ElseIf (progress = "受注確定") Then
                            probability = 6
                        End If
                        args.Add(probability)

                        args.Add(DataGridView1.Rows(i).Cells("提案").Value)

                        Try
                            '実行する
                            If Not AccessDB.ExecuteSql(sql, args) Then
                                '失敗したときの処理
                                result = False
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            result = False
                        End Try
                        '切断する
                        AccessDB.Disconnect()

                        ' businessPkをdataGridに追加する処理
                        If result Then
                            'DB処理
                            '事前チェック
                            If Not AccessDB.Connect() Then
                                MsgBox("DBの接続が失敗しました")
                            Else
                                Dim sqlMaxPk As String
                                Dim ret As DataTable
                                sqlMaxPk = "SELECT MAX(pk) AS pk FROM business "
                                Try
                                    ret = AccessDB.GetDataset(sqlMaxPk)

                                    '取得できなかった場合の処理
                                    If ret Is Nothing OrElse ret.Rows.Count = 0 Then
                                    Else
                                        'データが取得できた場合の処理
                                        DataGridView1.Rows(i).Cells("businessPk").Value = ret.Rows(0)("pk")
                                    End If

                                Catch ex As Exception
                                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End Try
                                '切断する
                                AccessDB.Disconnect()
                            End If
                        End If
                    End If
                Next i
            End If

            '========
            'メッセージ（新規の時）
            If (result) Then
                MessageBox.Show("案件情報を保存しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
                isSaved = True
                ' From here on the form behaves as an existing project: saves update and Button11
                ' is allowed.
                isNew = False
            Else
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            '（新規の場合以外は更新処理の対象になる）
            For i As Integer = 0 To DataGridView1.Rows.Count - 1

                '事前チェック
                If Not AccessDB.Connect() Then
                    MsgBox("DBの接続が失敗しました")
                    result = False
                Else
                    Dim sql As String
                    sql = "UPDATE business SET 回数 = ?, 日付 = ?, 内容 = ?, 進捗度 = ?, 提案 = ?, 案件pk = ?, 更新日 = now() WHERE pk = ? "
                    Dim args As New ArrayList
                    args.Add(DataGridView1.Rows(i).Cells("回数").Value)
                    args.Add(DataGridView1.Rows(i).Cells("日付").Value)
                    args.Add(DataGridView1.Rows(i).Cells("内容").Value)
                    Dim probability As Integer = 0
                    Dim progress As Object
                    progress = DataGridView1.Rows(i).Cells("進捗度").Value
                    If (progress = "情報収集") Then
                        probability = 1
                    ElseIf (progress = "課題確認") Then
                        probability = 2
                    ElseIf (progress = "概要提案") Then
                        probability = 3
                    ElseIf (progress = "見積提案") Then
                        probability = 4
                    ElseIf (progress = "条件折衝") Then
                        probability = 5
                    ElseIf (progress = "受注確定") Then
                        probability = 6
                    End If
                    args.Add(probability)
                    args.Add(DataGridView1.Rows(i).Cells("提案").Value)
                    args.Add(projectData.projectPk)
                    args.Add(DataGridView1.Rows(i).Cells("businessPk").Value)

                    Try
                        '実行する
                        If Not AccessDB.ExecuteSql(sql, args) Then
                            '失敗したときの処理
                            result = False
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        result = False
                    End Try
                    '切断する
                    AccessDB.Disconnect()
                End If

            Next i


            '========
            '更新処理
            '========
            '更新時の更新処理（提案履歴)
            For i As Integer = 0 To DataGridView2.Rows.Count - 1

                '事前チェック
                If Not AccessDB.Connect() Then
                    MsgBox("DBの接続が失敗しました")
                    result = False
                Else
                    Dim sql As String
                    sql = "UPDATE proposal SET 確定 = ?, メモ = ?, 更新日 = now() WHERE pk = ? "
                    Dim args As New ArrayList
                    args.Add(DataGridView2.Rows(i).Cells("確定").Value)
                    args.Add(DataGridView2.Rows(i).Cells("メモ").Value)
                    ' proposalPk is the hidden pk column filled by getProposal.
                    args.Add(DataGridView2.Rows(i).Cells("proposalPk").Value)
                    Try
                        '実行する
                        If Not AccessDB.ExecuteSql(sql, args) Then
                            '失敗したときの処理
                            result = False
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        result = False
                    End Try
                    '切断する
                    AccessDB.Disconnect()
                End If
            Next i

            'メッセージ（更新の時）
            If (result) Then
                MessageBox.Show("案件情報を保存しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
                isSaved = True
            Else
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' True only if every project, meeting and proposal statement reported success.
        Return result
    End Function

    '保存ボタンがクリックされた時の処理
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Validation runs only after the user confirms; the save result is not checked here and
        ' the form stays open either way.
        Dim dlgResult As DialogResult = MessageBox.Show("保存します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If (dlgResult = DialogResult.Yes) Then
            '画面の入力チェック処理
            '入力チェックエラーの場合、メッセージを表示するため
            Dim msg As String
            msg = CheckFormOfProject()
            If (msg.Length <> 0) Then
                MessageBox.Show(msg, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            '保存処理
            saveProject()
        End If
    End Sub

    '削除ボタンがクリックされた時の処理
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' Only the project row itself is deleted by this statement; the meeting and proposal rows
        ' are not touched here.
        Dim dlgResult As DialogResult = MessageBox.Show("削除します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        'メッセージボックスの戻り値で処理を分岐
        If (dlgResult = DialogResult.Yes) Then

            ' 登録処理が成功したかどうか。初期値はfalse
            Dim isSuccess As Boolean
            isSuccess = False

            '===============================
            'メインの処理
            '===============================

            'DB処理
            '事前チェック
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
                ' Returns before any delete when the database cannot be reached.
                Return
            End If
            Dim sql As String
            sql = ""
            Dim args As New ArrayList


            ' 削除処理
            sql = "DELETE FROM project WHERE pk  = ? "
            args.Add(projectData.projectPk)
            Try
                '実行する
                If AccessDB.ExecuteSql(sql, args) Then
                    '成功したときの処理
                    MessageBox.Show("案件情報を削除しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    isSuccess = True
                Else
                    '失敗したときの処理
                    MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            '切断する
            AccessDB.Disconnect()


            ' isDeleted must be set before Close so the closing handler skips its save prompt.
            If (isSuccess) Then
                ' 削除フラグをtrueにする
                isDeleted = True
                Close()
            End If
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The dialog is modal; on OK the client name and type are read from the Shared
        ' projectData.
        Dim form205 As New E205
        Dim dr As DialogResult = form205.ShowDialog(Me)
        'ボタンがOKの時のみ
        If dr = DialogResult.OK Then
            ' 選択した顧客情報が表示されるようにする(画面表示値)
            TextBox21.Text = projectData.clientName
            TextBox22.Text = projectData.clientType
        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        '選択数が1件の場合のみ
        If (DataGridView2.SelectedRows.Count = 1) Then
            ' openCase 2 opens the selected proposal identified by proposalPk; the list is
            ' reloaded afterwards whatever the dialog returned.
            Dim form206 As New E206
            form206.openCase = 2 'やりなおし
            form206.proposalPk = DataGridView2.SelectedRows(0).Cells("proposalPk").Value
            form206.ShowDialog(Me)
            '提案履歴リスト出力
            getProposal()
        Else
            MessageBox.Show("提案を1つ選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        '選択数が0件でない場合のみ
        If (DataGridView2.SelectedRows.Count <> 0) Then


            Dim msgRes As DialogResult = MessageBox.Show("削除します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            'メッセージボックスの戻り値で処理を分岐
            If (msgRes = DialogResult.No) Then
                Return
            End If


            ' The keys are collected before connecting so the grid is not read while the statement
            ' is being built.
            Dim proposalPks As ArrayList
            proposalPks = New ArrayList
            For i As Integer = 0 To DataGridView2.SelectedRows.Count - 1
                proposalPks.Add(DataGridView2.SelectedRows(i).Cells("proposalPk").Value)
            Next i

            '事前チェック
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else
                Dim sql As String
                sql = ""
                Dim args As New ArrayList
                ' One "?" is added per selected key and the trailing comma removed, e.g. three
                ' rows give "DELETE FROM proposal WHERE pk IN( ?,?,?)".
                sql = "DELETE FROM proposal WHERE pk IN( "

                For Each proposalPk As Object In proposalPks
                    args.Add(proposalPk)
                    sql = sql & "?,"
                Next proposalPk

                sql = sql.Substring(0, sql.Length - 1)
                sql = sql & ")"

                Try
                    '実行する
                    If AccessDB.ExecuteSql(sql, args) Then
                        '成功したときの処理
                        MessageBox.Show("提案情報を削除しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        '失敗したときの処理
                        MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                '切断する
                AccessDB.Disconnect()
            End If


            '再度表示
            '提案履歴リスト出力
            getProposal()
        Else
            MessageBox.Show("削除する提案を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        ' A new project must be saved first, since a proposal needs a project record; a successful
        ' first save clears isNew.
        If (isNew AndAlso (Not isSaved)) Then
            Dim dlgResult As DialogResult = MessageBox.Show("新規提案の前に案件を保存してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Question)
        Else
            Dim form206 As New E206
            ' openCase 0 starts a new proposal, so no proposalPk is passed.
            form206.openCase = 0 '新規提案
            form206.ShowDialog(Me)
            '提案履歴リスト出力
            getProposal()
        End If

    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        '選択数が1件の場合のみ
        If (DataGridView2.SelectedRows.Count = 1) Then
            Dim form206 As New E206
            ' openCase 1 continues from the single selected proposal.
            form206.openCase = 1 '提案継続
            form206.proposalPk = DataGridView2.SelectedRows(0).Cells("proposalPk").Value
            form206.ShowDialog(Me)
            '提案履歴リスト出力
            getProposal()
        Else
            MessageBox.Show("提案を1つ選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    '/挿入
    Private Sub TextBox26_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox26.KeyUp
        ' Once the fourth character (the year) is typed, "/" is appended. With MaxLength 7 this
        ' leaves two characters for the month, in the form yyyy/MM.
        ' BackSpaceでスラッシュを消した場合は挿入しない
        If (e.KeyCode <> Keys.Back AndAlso TextBox26.Text.Trim.Length = 4) Then
            TextBox26.Text = TextBox26.Text + "/"
            ' Assigning Text moves the caret to the start, so it is put back at the end for the
            ' month digits.
            TextBox26.SelectionStart = TextBox26.TextLength
        End If

    End Sub

    '数値以外入力されたら処理しない
    Private Sub TextBox28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        TextBox28.KeyPress, _
        TextBox29.KeyPress, _
        TextBox26.KeyPress

        ' Only digits and Backspace get through; since TextBox26 shares this handler, its "/" can
        ' only come from the KeyUp handler, which sets Text directly and so does not raise
        ' KeyPress.
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            'BackSpaceが押されたとき以外は、イベントをキャンセルする
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim msgRes As DialogResult = MessageBox.Show("営業報告書を作成しますか？", "e-提案書", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If (msgRes = DialogResult.OK) Then

            Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
            ' The suggested file name carries today's date, e.g. 営業報告書20240105.xlsx for 5 January
            ' 2024.
            SaveFileDialog1.FileName = "営業報告書" + System.DateTime.Now.ToString("yyyyMMdd") + ".xlsx"
            SaveFileDialog1.InitialDirectory = System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Personal)
            SaveFileDialog1.Filter = "xlsxファイル(*.xlsx)|*.xlsx"
            SaveFileDialog1.Title = "名前を付けて保存"
            'ダイアログを表示する
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Dim fname As String
                fname = StaticProperties.excelPath & "営業報告書.xlsx"
                ' The template is copied to the chosen path, overwriting any file there, so the
                ' template itself is never edited.
                System.IO.File.Copy(fname, SaveFileDialog1.FileName, True)

                'エクセル起動
                Dim excelApp As Excel.Application
                ' Excel.Application starts an Excel process; the Finally block calls Quit even
                ' when writing throws.
                excelApp = New Excel.Application()
                Try

                    'オープン
                    Dim Book As Excel.Workbook
                    Book = excelApp.Workbooks.Open(SaveFileDialog1.FileName)

                    '書き込み
                    'Sheet1にデータを書き込みます。
                    Book.Worksheets("Sheet1").Range("AJ1").Value = "'日付：" & System.DateTime.Now.ToString("yyyy/MM/dd")

                    Book.Worksheets("Sheet1").Range("AJ5").Value = "'" & TextBox23.Text
                    Book.Worksheets("Sheet1").Range("I9").Value = "'" & TextBox21.Text
                    Book.Worksheets("Sheet1").Range("I10").Value = "'" & TextBox22.Text
                    Book.Worksheets("Sheet1").Range("I11").Value = "'" & TextBox24.Text
                    Book.Worksheets("Sheet1").Range("I12").Value = "'" & TextBox25.Text
                    Book.Worksheets("Sheet1").Range("AJ9").Value = "'" & ComboBox1.SelectedItem
                    Book.Worksheets("Sheet1").Range("AJ10").Value = "'" & TextBox26.Text
                    Book.Worksheets("Sheet1").Range("AJ11").Value = "'" & TextBox28.Text
                    Book.Worksheets("Sheet1").Range("AJ12").Value = "'" & TextBox29.Text
                    Book.Worksheets("Sheet1").Range("AJ13").Value = "'" & TextBox27.Text
                    '進捗、提案箇所書き込み
                    For i As Integer = 0 To 14
                        ' Scans from row 14 back to row 0 and writes the first row with a
                        ' non-empty date, i.e. the latest meeting; e.g. dates only in rows 0 to 2
                        ' stop at i = 12, row 2. The scan assumes the grid has 15 rows.
                        If (DataGridView1.Rows(14 - i).Cells(1).Value.ToString.Trim = "") Then
                        Else
                            Book.Worksheets("Sheet1").Range("I16").Value = "'" & DataGridView1.Rows(14 - i).Cells(1).Value
                            Book.Worksheets("Sheet1").Range("I17").Value = "'" & DataGridView1.Rows(14 - i).Cells(4).Value
                            Book.Worksheets("Sheet1").Range("I18").Value = "'" & DataGridView1.Rows(14 - i).Cells(3).Value
                            Exit For
                        End If
                    Next i

                    'DB処理
                    '事前チェック
                    If Not AccessDB.Connect() Then
                        MsgBox("DBの接続が失敗しました")
                    Else
                        Dim sql As String
                        ' Both placeholders take projectPk: the subquery finds the latest proposal
                        ' date, and if several proposals share it only the first by pk is written.
                        sql = "SELECT シナリオ1, シナリオ2, シナリオ3, シナリオ4, シナリオ5, シナリオ6, シナリオ7, シナリオ8, シナリオ9, シナリオ10, シナリオ11, シナリオ12, シナリオ13, シナリオ14, シナリオ15, シナリオ16, シナリオ17, シナリオ18, シナリオ19, シナリオ20 FROM proposal WHERE 案件pk = ? AND 提案日 = (SELECT MAX(提案日) FROM proposal WHERE 案件pk = ?) ORDER BY pk"
                        Dim args As New ArrayList
                        args.Add(projectData.projectPk)
                        args.Add(projectData.projectPk)
                        Dim ret As DataTable
                        Try
                            ret = AccessDB.GetDataset(sql, args)

                            '取得できなかった場合の処理
                            If ret Is Nothing OrElse ret.Rows.Count = 0 Then
                            Else
                                'データが取得できた場合の処理
                                Book.Worksheets("Sheet1").Range("D24").Value = "'" & ret.Rows(0)("シナリオ1")
                                ' Scenarios 1 to 5 go to D24 to D28 and 6 to 10 to D30 to D34,
                                ' skipping row 29; 11 to 20 follow the same layout in column AA.
                                Book.Worksheets("Sheet1").Range("D25").Value = "'" & ret.Rows(0)("シナリオ2")
                                Book.Worksheets("Sheet1").Range("D26").Value = "'" & ret.Rows(0)("シナリオ3")
                                Book.Worksheets("Sheet1").Range("D27").Value = "'" & ret.Rows(0)("シナリオ4")
                                Book.Worksheets("Sheet1").Range("D28").Value = "'" & ret.Rows(0)("シナリオ5")
                                Book.Worksheets("Sheet1").Range("D30").Value = "'" & ret.Rows(0)("シナリオ6")
                                Book.Worksheets("Sheet1").Range("D31").Value = "'" & ret.Rows(0)("シナリオ7")
                                Book.Worksheets("Sheet1").Range("D32").Value = "'" & ret.Rows(0)("シナリオ8")
                                Book.Worksheets("Sheet1").Range("D33").Value = "'" & ret.Rows(0)("シナリオ9")
                                Book.Worksheets("Sheet1").Range("D34").Value = "'" & ret.Rows(0)("シナリオ10")
                                Book.Worksheets("Sheet1").Range("AA24").Value = "'" & ret.Rows(0)("シナリオ11")
                                Book.Worksheets("Sheet1").Range("AA25").Value = "'" & ret.Rows(0)("シナリオ12")
                                Book.Worksheets("Sheet1").Range("AA26").Value = "'" & ret.Rows(0)("シナリオ13")
                                Book.Worksheets("Sheet1").Range("AA27").Value = "'" & ret.Rows(0)("シナリオ14")
                                Book.Worksheets("Sheet1").Range("AA28").Value = "'" & ret.Rows(0)("シナリオ15")
                                Book.Worksheets("Sheet1").Range("AA30").Value = "'" & ret.Rows(0)("シナリオ16")
                                Book.Worksheets("Sheet1").Range("AA31").Value = "'" & ret.Rows(0)("シナリオ17")
                                Book.Worksheets("Sheet1").Range("AA32").Value = "'" & ret.Rows(0)("シナリオ18")
                                Book.Worksheets("Sheet1").Range("AA33").Value = "'" & ret.Rows(0)("シナリオ19")
                                Book.Worksheets("Sheet1").Range("AA34").Value = "'" & ret.Rows(0)("シナリオ20")
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                        '切断する
                        AccessDB.Disconnect()
                    End If

                    ' Grid row r goes to sheet row 39 + r, with date in F, stage label in K and
                    ' content in N; e.g. row 14 lands on row 53.
                    Book.Worksheets("Sheet1").Range("F39").Value = "'" & DataGridView1.Rows(0).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K39").Value = "'" & DataGridView1.Rows(0).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N39").Value = "'" & DataGridView1.Rows(0).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F40").Value = "'" & DataGridView1.Rows(1).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K40").Value = "'" & DataGridView1.Rows(1).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N40").Value = "'" & DataGridView1.Rows(1).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F41").Value = "'" & DataGridView1.Rows(2).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K41").Value = "'" & DataGridView1.Rows(2).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N41").Value = "'" & DataGridView1.Rows(2).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F42").Value = "'" & DataGridView1.Rows(3).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K42").Value = "'" & DataGridView1.Rows(3).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N42").Value = "'" & DataGridView1.Rows(3).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F43").Value = "'" & DataGridView1.Rows(4).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K43").Value = "'" & DataGridView1.Rows(4).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N43").Value = "'" & DataGridView1.Rows(4).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F44").Value = "'" & DataGridView1.Rows(5).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K44").Value = "'" & DataGridView1.Rows(5).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N44").Value = "'" & DataGridView1.Rows(5).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F45").Value = "'" & DataGridView1.Rows(6).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K45").Value = "'" & DataGridView1.Rows(6).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N45").Value = "'" & DataGridView1.Rows(6).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F46").Value = "'" & DataGridView1.Rows(7).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K46").Value = "'" & DataGridView1.Rows(7).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N46").Value = "'" & DataGridView1.Rows(7).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F47").Value = "'" & DataGridView1.Rows(8).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K47").Value = "'" & DataGridView1.Rows(8).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N47").Value = "'" & DataGridView1.Rows(8).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F48").Value = "'" & DataGridView1.Rows(9).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K48").Value = "'" & DataGridView1.Rows(9).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N48").Value = "'" & DataGridView1.Rows(9).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F49").Value = "'" & DataGridView1.Rows(10).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K49").Value = "'" & DataGridView1.Rows(10).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N49").Value = "'" & DataGridView1.Rows(10).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F50").Value = "'" & DataGridView1.Rows(11).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K50").Value = "'" & DataGridView1.Rows(11).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N50").Value = "'" & DataGridView1.Rows(11).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F51").Value = "'" & DataGridView1.Rows(12).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K51").Value = "'" & DataGridView1.Rows(12).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N51").Value = "'" & DataGridView1.Rows(12).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F52").Value = "'" & DataGridView1.Rows(13).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K52").Value = "'" & DataGridView1.Rows(13).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N52").Value = "'" & DataGridView1.Rows(13).Cells(3).Value
                    Book.Worksheets("Sheet1").Range("F53").Value = "'" & DataGridView1.Rows(14).Cells(1).Value
                    Book.Worksheets("Sheet1").Range("K53").Value = "'" & DataGridView1.Rows(14).Cells(4).Value
                    Book.Worksheets("Sheet1").Range("N53").Value = "'" & DataGridView1.Rows(14).Cells(3).Value

                    ' The progress challenge text goes into C57 below the meeting table.
                    Book.Worksheets("Sheet1").Range("C57").Value = "'" & TextBox30.Text

                    '上書き保存
                    Book.Save()
                    '閉じる
                    Book.Close()
                Finally
                    'エクセル終了
                    excelApp.Quit()
                End Try

            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True and does nothing else.
    ''' </summary>
    Private Function saveExcel() As Object
        Return True
    End Function
End Class
