' Gates startup on the employee table and hosts a project search grid with detail editing. On
' load, it shows E201 if any employee row exists, otherwise E101 and then E102, and closes itself
' unless the dialogs return Ignore. searchProjectData builds a parameterized SELECT over joined
' client and project rows from whichever criteria are filled. It writes the rows into
' DataGridView1 with progress and probability codes turned into labels, and totals the sales and
' quote amounts. Button2_Click copies the selected row back into E204's shared projectData, turns
' the labels back into codes, opens E204, and then reruns the search quietly. E203_Load,
' getEmployeeData and searchProjectData each open and close their own AccessDB connection.
Partial Public Class E203
    Inherits System.Windows.Forms.Form

    Friend WithEvents supportPk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 業種 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 案件名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 事業所名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受注予定月 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 進捗度 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受注確率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受注商品 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受注金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents projectPk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clientPk1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 進捗課題 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Shared across every instance and reachable from other forms as E203.employeeId, so one value
    ''' governs the exit prompt no matter which E203 is closing.
    ''' </summary>
    Public Shared employeeId As String = ""
    Public Shared clientId As String = ""
    Public Shared productId As String = ""

    Public Shared supportId As String = ""


    ''' <summary>
    ''' Shared EmployeeData filled by getEmployeeData from the same first employee row whose columns
    ''' it copies into the text boxes.
    ''' </summary>
    Public Shared employee As New EmployeeData

    Private Sub E203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub

    ''' <summary>
    ''' In this form employeeId is set only by getEmployeeData. Closes from E203_Load during login
    ''' or registration therefore skip the confirmation, and answering No keeps the window open.
    ''' </summary>
    Private Sub E203_FormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        If (employeeId.Length <> 0) Then
            Dim msg As DialogResult = MessageBox.Show("e-提案書を終了します。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (msg = DialogResult.No) Then
                e.Cancel = True
            End If

        End If

    End Sub


    Private Sub E203_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays False when the connection fails, when the query throws, or when the query returns
        ' no rows, so each of those cases falls through to the E101 and E102 path below.
        Dim employeeFlg As Boolean = False
        ' データベースに接続する            
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
        Else
            ' Only the existence of a row matters here; the pk values are never read.
            Dim sqlSelect As String = "SELECT pk FROM employee  "
            Try
                Dim dt As DataTable = AccessDB.GetDataset(sqlSelect)
                If (dt IsNot Nothing AndAlso dt.Rows.Count <> 0) Then
                    employeeFlg = True
                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try



            ' Disconnect runs after the Try whether or not the query threw, because the Catch only
            ' reports the error and lets execution continue.
            AccessDB.Disconnect()
        End If

        '    社員が登録されているか、されていない

        If employeeFlg Then
            ' On this path, an E201 result of Ignore keeps the form open without calling
            ' getEmployeeData, so employeeId stays empty until the tab at index 1 is clicked.
            Dim form201 As New E201
            Dim dlgResult As DialogResult
            dlgResult = form201.ShowDialog(Me)
            If dlgResult <> DialogResult.Ignore Then
                Me.Close()
            End If

        Else
            'ログイン画面を表示
            Dim form101 As New E101
            Dim form102 As E102
            Dim dlgResult As DialogResult
            ' The form stays open only if E101 and then E102 both return Ignore; any other result
            ' from either dialog closes it.
            dlgResult = form101.ShowDialog(Me)

            If dlgResult = DialogResult.Ignore Then
                form102 = New E102
                dlgResult = form102.ShowDialog(Me)
                If dlgResult <> DialogResult.Ignore Then
                    Me.Close()
                Else
                    getEmployeeData()
                End If
            Else
                Me.Close()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Returns True on every path, including a failed connection or an exception, so callers get no
    ''' status from it. Only the first row of employee is read.
    ''' </summary>
    Private Function getEmployeeData()
        ' データベースに接続する            
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
        Else

            Dim sqlSelect As String = "SELECT * FROM employee"

            Try
                Dim dt As DataTable = AccessDB.GetDataset(sqlSelect)
                If (dt IsNot Nothing) Then
                    ' Setting employeeId here turns on the exit confirmation in E203_FormClosing.
                    employeeId = dt.Rows(0)("pk")

                    Me.TextBox8.Text = dt.Rows(0)("ID")
                    Me.TextBox9.Text = dt.Rows(0)("氏名")
                    Me.TextBox17.Text = dt.Rows(0)("会社名")
                    Me.TextBox18.Text = dt.Rows(0)("支店名")
                    Me.TextBox19.Text = dt.Rows(0)("パスワード")
                    Me.TextBox20.Text = dt.Rows(0)("郵便番号")
                    Me.TextBox21.Text = dt.Rows(0)("住所")
                    Me.TextBox22.Text = dt.Rows(0)("TEL")
                    Me.TextBox23.Text = dt.Rows(0)("FAX")
                    Me.TextBox24.Text = dt.Rows(0)("携帯番号")
                    Me.TextBox25.Text = dt.Rows(0)("Email")
                    ' The stored value is used directly as a list index, so it must be a number
                    ' within ComboBox5's item range; an out-of-range value throws, which skips
                    ' employee.Load and is shown by the Catch.
                    Me.ComboBox5.SelectedIndex = dt.Rows(0)("秘密の質問（質問）")
                    Me.TextBox27.Text = dt.Rows(0)("秘密の質問（回答）")
                    ' Runs last, so the shared employee object is filled only when every text box
                    ' assignment above has succeeded.
                    employee.Load(dt.Rows(0))

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            AccessDB.Disconnect()
        End If


        Return True
    End Function

    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        ' Clicking while index 1 is selected reloads the employee from the database every time,
        ' replacing anything typed into those boxes; index 0 does nothing.
        Select Case TabControl1.SelectedIndex
            Case 0
            Case 1

                getEmployeeData()
        End Select
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '  顧客一覧から顧客を選択しないで、詳細画面(顧客情報)を表示する場合は新規追加
        Dim form204 As New E204
        ' No projectData is set here, and unlike Button2_Click the grid is not searched again
        ' after the dialog closes.
        form204.isNew = True
        form204.ShowDialog(Me)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '   詳細ボタンには選択されている顧客の顧客ID(pk)をプロパティにセットして詳細画面(顧客画面)を表示する
        If (Me.DataGridView1.SelectedRows.Count = 1) Then
            ' projectData is reached through the E204 type rather than an instance, so it is
            ' filled here before the E204 form below is created.
            E204.projectData.employeeName = DataGridView1.SelectedRows(0).Cells(0).Value
            E204.projectData.clientName = DataGridView1.SelectedRows(0).Cells(1).Value
            E204.projectData.clientType = DataGridView1.SelectedRows(0).Cells(2).Value
            E204.projectData.projectName = DataGridView1.SelectedRows(0).Cells(3).Value
            E204.projectData.branchName = DataGridView1.SelectedRows(0).Cells(4).Value
            E204.projectData.orderDate = DataGridView1.SelectedRows(0).Cells(5).Value
            ' Inverse of the label mapping in searchProjectData: 概要提案 becomes "3", and an empty or
            ' unrecognized cell becomes "0".
            Select Case DataGridView1.SelectedRows(0).Cells(6).Value
                Case "情報収集"
                    E204.projectData.progress = "1"
                Case "課題確認"
                    E204.projectData.progress = "2"
                Case "概要提案"
                    E204.projectData.progress = "3"
                Case "見積提案"
                    E204.projectData.progress = "4"
                Case "条件折衝"
                    E204.projectData.progress = "5"
                Case "条件確定"
                    E204.projectData.progress = "6"
                Case Else
                    E204.projectData.progress = "0"
            End Select
            ' Same inverse mapping for probability: 互角(Ｃ) gives "3", and anything else gives "0".
            Select Case DataGridView1.SelectedRows(0).Cells(7).Value
                Case "確実(Ａ)"
                    E204.projectData.probability = "1"
                Case "有利(Ｂ)"
                    E204.projectData.probability = "2"
                Case "互角(Ｃ)"
                    E204.projectData.probability = "3"
                Case "不利(Ｄ)"
                    E204.projectData.probability = "4"
                Case Else
                    E204.projectData.probability = "0"
            End Select

            E204.projectData.productName = DataGridView1.SelectedRows(0).Cells(8).Value
            ' Cells 9 and 10 hold the amount with the "\" prefix added in searchProjectData;
            ' Substring(1, Length - 1) drops that first character, so "\15000" yields "15000".
            Dim strMoney1 As String = DataGridView1.SelectedRows(0).Cells(9).Value
            E204.projectData.salesAmount = strMoney1.Substring(1, strMoney1.Length - 1)

            Dim strMoney2 As String = DataGridView1.SelectedRows(0).Cells(10).Value
            E204.projectData.quoteAmount = strMoney2.Substring(1, strMoney2.Length - 1)
            E204.projectData.projectPk = DataGridView1.SelectedRows(0).Cells(11).Value
            E204.projectData.clientPk = DataGridView1.SelectedRows(0).Cells(12).Value
            E204.projectData.challenge = DataGridView1.SelectedRows(0).Cells(13).Value

            Dim form As New E204
            form.isNew = False
            form.ShowDialog(Me)
            ' Reruns the search with the current criteria after the dialog closes, passing False
            ' so that an empty result clears the grid without a message.
            searchProjectData(False)

        Else
            MessageBox.Show("案件を1つだけ選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dlgResult As DialogResult
        dlgResult = MessageBox.Show("検索条件をクリアします。よろしいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only the criteria controls are cleared; the grid and the totals keep the last result
        ' until the next search.
        If (dlgResult = DialogResult.Yes) Then
            TextBox15.Clear()
            TextBox10.Clear()
            TextBox14.Clear()
            TextBox13.Clear()
            TextBox12.Clear()
            ComboBox4.ResetText()
            ComboBox3.ResetText()
            TextBox16.Clear()
            TextBox11.Clear()
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox5.Clear()
        End If
    End Sub
    ''' <summary>
    ''' The reload flag only controls the no-match message: Button4_Click passes True, while the
    ''' refresh after editing passes False. The function returns True on every path.
    ''' </summary>
    Private Function searchProjectData(ByVal reload As Boolean) As Boolean

        ' データベースに接続する            
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
        Else
            ' The base query ends with a space and every appended clause ends with one too, so the
            ' pieces join into valid SQL. The aliases 社員名, 顧客名, projectPk and clientPk are the
            ' names read back when the grid is filled.
            Dim sqlSelect As String = "SELECT project.pk AS projectPk, client.pk AS clientPk, 案件担当者 AS 社員名, 会社名 AS 顧客名, 業種, 案件名, 事業所名, 受注予定月, 進捗度, 受注確率, 受注商品, 受注金額, 見積金額, 進捗課題 FROM client, project WHERE client.pk=project.顧客pk "

            ' Each optional filter appends its value and its ? clause in the same step, so the
            ' list order always matches the order of the placeholders in the SQL, and typed text
            ' reaches the query only as a parameter.
            Dim paramList = New ArrayList()

            ' 会社名 : 検索条件で指定された条件で検索: TextBox15.Text
            If (TextBox15.Text.Length <> 0) Then
                ' Wrapping the text in % makes a contains match, so any company name containing
                ' the typed text passes.
                paramList.Add("%" + TextBox15.Text + "%")
                sqlSelect = sqlSelect + "AND 会社名 LIKE ? "
            End If


            ' 業種
            If (TextBox10.Text.Length <> 0) Then
                paramList.Add("%" + TextBox10.Text + "%")
                sqlSelect = sqlSelect + "AND 業種 LIKE ? "
            End If

            '　案件名 : 検索条件で指定された条件で検索: TextBox14.Text
            If (TextBox14.Text.Length <> 0) Then
                paramList.Add("%" + TextBox14.Text + "%")
                sqlSelect = sqlSelect + "AND 案件名 LIKE ? "
            End If

            ' 事業所名 : 検索条件で指定された条件で検索: TextBox13.Text
            If (TextBox13.Text.Length <> 0) Then
                paramList.Add("%" + TextBox13.Text + "%")
                sqlSelect = sqlSelect + "AND 事業所名 LIKE ? "
            End If

            ' 受注予定月 : 検索条件で指定された条件で検索: TextBox12.Text
            If (TextBox12.Text.Length <> 0) Then
                paramList.Add("%" + TextBox12.Text + "%")
                sqlSelect = sqlSelect + "AND 受注予定月 LIKE ? "
            End If


            ' 進捗度
            ' 単独
            If (ComboBox4.SelectedIndex > 0 And RadioButton8.Checked) Then
                ' Index 0 of ComboBox4 adds no filter; otherwise the value sent is the index minus
                ' one. SelectedIndex 3 adds 進捗度 = 2 with RadioButton8 checked or 進捗度 >= 2 with
                ' RadioButton7 checked, and with neither checked no condition is added.
                paramList.Add(ComboBox4.SelectedIndex - 1)
                sqlSelect = sqlSelect + "AND 進捗度 = ? "
            ElseIf (ComboBox4.SelectedIndex > 0 And RadioButton7.Checked) Then
                paramList.Add(ComboBox4.SelectedIndex - 1)
                sqlSelect = sqlSelect + "AND 進捗度 >= ? "
            End If


            ' 受注確率 
            ' 単独
            If (ComboBox3.SelectedIndex > 0 And RadioButton6.Checked) Then
                ' Same scheme for probability through ComboBox3, with RadioButton6 for an exact
                ' match and RadioButton5 for at-least.
                paramList.Add(ComboBox3.SelectedIndex - 1)
                sqlSelect = sqlSelect + "AND 受注確率 = ? "
            ElseIf (ComboBox3.SelectedIndex > 0 And RadioButton5.Checked) Then
                paramList.Add(ComboBox3.SelectedIndex - 1)
                sqlSelect = sqlSelect + "AND 受注確率 >= ? "
            End If

            ' 受注商品 : 検索条件で指定された条件で検索: TextBox16.Text
            If (TextBox16.Text.Length <> 0) Then
                paramList.Add("%" + TextBox16.Text + "%")
                sqlSelect = sqlSelect + "AND 受注商品 LIKE ? "
            End If

            ' 受注金額 : 検索条件で指定された条件以上で検索: TextBox11.Text
            If (TextBox11.Text.Length <> 0) Then
                ' Amount bounds are passed as the raw text with no % wrapping; filling both
                ' TextBox11 and TextBox1 gives an inclusive range, so 1000 and 5000 keep amounts
                ' from 1000 through 5000.
                paramList.Add(TextBox11.Text)
                sqlSelect = sqlSelect + "AND 受注金額 >= ? "
            End If

            ' 受注金額 : 検索条件で指定された条件以下で検索: TextBox1.Text
            If (TextBox1.Text.Length <> 0) Then
                paramList.Add(TextBox1.Text)
                sqlSelect = sqlSelect + "AND 受注金額 <= ? "
            End If

            ' 見積金額　検索条件で指定された条件以上で検索: TextBox2.Text
            If (TextBox2.Text.Length <> 0) Then
                paramList.Add(TextBox2.Text)
                sqlSelect = sqlSelect + "AND 見積金額 >= ? "
            End If

            ' 見積金額　検索条件で指定された条件以下で検索: TextBox5.Text
            If (TextBox5.Text.Length <> 0) Then
                paramList.Add(TextBox5.Text)
                sqlSelect = sqlSelect + "AND 見積金額 <= ? "
            End If

            ' 案件一覧表示   
            ' 進捗度で降順に並べる
            sqlSelect = sqlSelect + "ORDER BY 進捗度 DESC, project.pk ASC"



            Try
                Dim dt As DataTable = AccessDB.GetDataset(sqlSelect, paramList)
                If (dt IsNot Nothing) Then
                    ' The grid is cleared only after the query returns rows, so an exception
                    ' leaves the previous grid and totals on screen.
                    If (dt.Rows.Count <> 0) Then
                        Me.DataGridView1.Rows.Clear()

                        Dim i As Integer
                        ' Both Long totals start at zero on each call and grow as each row is
                        ' written, so two rows with 受注金額 1000 and 2500 give "\3500" in TextBox6.
                        Dim totalQuoteAmount As Long
                        Dim totalSalesAmount As Long
                        For i = 0 To dt.Rows.Count - 1 Step 1
                            ' Rows.Add appends to the just-cleared grid, so grid row i lines up
                            ' with table row i throughout the loop.
                            DataGridView1.Rows.Add()
                            DataGridView1.Rows(i).Cells(0).Value = dt.Rows(i)("社員名")
                            DataGridView1.Rows(i).Cells(1).Value = dt.Rows(i)("顧客名")
                            DataGridView1.Rows(i).Cells(2).Value = dt.Rows(i)("業種")
                            DataGridView1.Rows(i).Cells(3).Value = dt.Rows(i)("案件名")
                            DataGridView1.Rows(i).Cells(4).Value = dt.Rows(i)("事業所名")
                            DataGridView1.Rows(i).Cells(5).Value = dt.Rows(i)("受注予定月")

                            ' A progress code outside "1" to "6" leaves cell 6 empty, which
                            ' Button2_Click later turns back into "0".
                            Select Case dt.Rows(i)("進捗度")
                                Case "1"
                                    DataGridView1.Rows(i).Cells(6).Value = "情報収集"
                                Case "2"
                                    DataGridView1.Rows(i).Cells(6).Value = "課題確認"
                                Case "3"
                                    DataGridView1.Rows(i).Cells(6).Value = "概要提案"
                                Case "4"
                                    DataGridView1.Rows(i).Cells(6).Value = "見積提案"
                                Case "5"
                                    DataGridView1.Rows(i).Cells(6).Value = "条件折衝"
                                Case "6"
                                    DataGridView1.Rows(i).Cells(6).Value = "条件確定"
                            End Select
                            Select Case dt.Rows(i)("受注確率")
                                Case "1"
                                    DataGridView1.Rows(i).Cells(7).Value = "確実(Ａ)"
                                Case "2"
                                    DataGridView1.Rows(i).Cells(7).Value = "有利(Ｂ)"
                                Case "3"
                                    DataGridView1.Rows(i).Cells(7).Value = "互角(Ｃ)"
                                Case "4"
                                    DataGridView1.Rows(i).Cells(7).Value = "不利(Ｄ)"
                            End Select
                            DataGridView1.Rows(i).Cells(8).Value = dt.Rows(i)("受注商品")
                            DataGridView1.Rows(i).Cells(9).Value = "\" & dt.Rows(i)("受注金額")
                            totalSalesAmount += dt.Rows(i)("受注金額")
                            DataGridView1.Rows(i).Cells(10).Value = "\" & dt.Rows(i)("見積金額")
                            totalQuoteAmount += dt.Rows(i)("見積金額")
                            DataGridView1.Rows(i).Cells(11).Value = dt.Rows(i)("projectPk")
                            DataGridView1.Rows(i).Cells(12).Value = dt.Rows(i)("clientPk")
                            DataGridView1.Rows(i).Cells(13).Value = dt.Rows(i)("進捗課題")

                        Next
                        TextBox6.Text = "\" & totalSalesAmount
                        TextBox7.Text = "\" & totalQuoteAmount
                    Else

                        ' Only an explicit search, with reload True, shows the message; in both
                        ' cases the grid and totals are cleared so that earlier results do not
                        ' stay visible.
                        If (reload) Then
                            MessageBox.Show("該当データはありませんでした。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                        Me.DataGridView1.Rows.Clear()
                        TextBox6.Clear()
                        TextBox7.Clear()
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            AccessDB.Disconnect()
        End If

        Return True
    End Function
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        searchProjectData(True)
    End Sub
    ''' <summary>
    ''' Checks the required employee fields in a fixed order and returns the message for the first
    ''' one that fails, or an empty string when all pass. Trim makes whitespace-only input count as
    ''' empty, and ComboBox5 index 0 counts as no question chosen.
    ''' </summary>
    Private Function CheckFormOfEmployee() As String
        Dim message As String = ""
        If (TextBox8.Text.Trim.Length = 0) Then
            message = "「ログインID」を入力してください。"
        ElseIf (TextBox9.Text.Trim.Length = 0) Then
            message = "「氏名」を入力してください。"
        ElseIf (TextBox17.Text.Trim.Length = 0) Then
            message = "「会社名・販社名」を入力してください。"
        ElseIf (TextBox19.Text.Trim.Length = 0) Then
            message = "「パスワード」を入力してください。"
        ElseIf (ComboBox5.SelectedIndex = 0) Then
            message = "「秘密の質問(質問)」を選択してください。"
        ElseIf (TextBox27.Text.Trim.Length = 0) Then
            message = "「秘密の質問(回答)」を入力してください。"
        End If
        Return message
    End Function


End Class
