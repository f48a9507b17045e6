' Loads ranked sentences from the database for the proposal form, shows them in check boxes, and
' lets the user swap or recalculate them. scenarioTable holds the current sentences in fixed
' slots: 0-4 for the 問題点 group (CheckBox29-33), 5-9 for 導入メリット (CheckBox34-38), 10-14 for the
' needs group (CheckBox42-46) and 15-19 for サポート (CheckBox47-51); needsTable holds the needs
' entries keyed by sentence. getScenarios fills the needs from the checked client types, then
' getScenariosFromNeeds ranks each other group against those needs through summed matrix scores,
' and the recalculate handler runs the same chain starting from one kept group. The swap handlers
' pass the current choices to E207 through selectedScenarios slots 0-6 and, after OK, read the
' chosen sentence and pk back from slots 7 and 8. Each query opens its own AccessDB connection and
' disconnects afterwards.
Partial Public Class E206
    Inherits Form

    'シナリオを入れ替える
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        ' Guard: at least one of the five サポート check boxes must be checked, otherwise the user is
        ' asked to choose one and nothing changes.
        If Me.CheckBox47.Checked = False And Me.CheckBox48.Checked = False And Me.CheckBox49.Checked = False And Me.CheckBox50.Checked = False And Me.CheckBox51.Checked = False Then
            MessageBox.Show("入れ替える項目を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Slots 0-6 of selectedScenarios carry the group title, its five current sentences and the
        ' selected proposal area into E207; ComboBox2 must have a selection, or
        ' SelectedItem.ToString throws on Nothing.
        selectedScenarios(0) = Me.GroupBox17.Text  '要素
        selectedScenarios(1) = Me.CheckBox47.Text
        selectedScenarios(2) = Me.CheckBox48.Text
        selectedScenarios(3) = Me.CheckBox49.Text
        selectedScenarios(4) = Me.CheckBox50.Text
        selectedScenarios(5) = Me.CheckBox51.Text
        selectedScenarios(6) = Me.ComboBox2.SelectedItem.ToString

        'シナリオ選択フォームを表示する
        Dim E207Form = New E207
        ' On OK the chosen sentence is read from selectedScenarios(7) and its pk from
        ' selectedScenarios(8); any other dialog result leaves the table and the screen unchanged.
        If E207Form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'チェックがついているテキストボックスのデータをテーブルから削除する
            If Me.CheckBox47.Checked = True Then
                ' Slot 15 belongs to CheckBox47; removing and re-adding the key replaces the
                ' entry, and the new entry gets only pk and sentence, so kind and point are not
                ' set on it.
                scenarioTable.Remove(15)
                Dim newScenario As New ScenarioData
                '新しいデータをテーブルに登録する
                newScenario.pk = selectedScenarios(8)
                newScenario.sentence = selectedScenarios(7)
                scenarioTable.Add(15, newScenario)
                '画面に新しい文を表示する
                Me.CheckBox47.Text = newScenario.sentence
                ' Both the check box and its text box get the new sentence so the two stay in
                ' step.
                Me.TextBox119.Text = newScenario.sentence
            Else
                ' Reached only when CheckBox47 is unchecked, so when several boxes are checked
                ' only the first one in order 47 to 51 is swapped; slots 16-19 pair with
                ' CheckBox48-51 and TextBox120-123 in the same way.
                If Me.CheckBox48.Checked = True Then
                    scenarioTable.Remove(16)
                    Dim scenarioData2 As New ScenarioData
                    scenarioData2.pk = selectedScenarios(8)
                    scenarioData2.sentence = selectedScenarios(7)
                    scenarioTable.Add(16, scenarioData2)
                    Me.CheckBox48.Text = scenarioData2.sentence
                    Me.TextBox120.Text = scenarioData2.sentence
                Else
                    If Me.CheckBox49.Checked = True Then
                        scenarioTable.Remove(17)
                        Dim scenarioData3 As New ScenarioData
                        scenarioData3.pk = selectedScenarios(8)
                        scenarioData3.sentence = selectedScenarios(7)
                        scenarioTable.Add(17, scenarioData3)
                        Me.CheckBox49.Text = scenarioData3.sentence
                        Me.TextBox121.Text = scenarioData3.sentence
                    Else
                        If Me.CheckBox50.Checked = True Then
                            scenarioTable.Remove(18)
                            Dim scenarioData4 As New ScenarioData
                            scenarioData4.pk = selectedScenarios(8)
                            scenarioData4.sentence = selectedScenarios(7)
                            scenarioTable.Add(18, scenarioData4)
                            Me.CheckBox50.Text = scenarioData4.sentence
                            Me.TextBox122.Text = scenarioData4.sentence
                        Else
                            If Me.CheckBox51.Checked = True Then
                                scenarioTable.Remove(19)
                                Dim scenarioData5 As New ScenarioData
                                scenarioData5.pk = selectedScenarios(8)
                                scenarioData5.sentence = selectedScenarios(7)
                                scenarioTable.Add(19, scenarioData5)
                                Me.CheckBox51.Text = scenarioData5.sentence
                                Me.TextBox123.Text = scenarioData5.sentence
                            End If
                        End If
                    End If
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' One handler serves four recalculate buttons, told apart by the sender's Name: Button24
    ''' rebuilds everything from the current needs, while Button14, Button44 and Button53 keep their
    ''' own group's five sentences and recompute the needs and the two other groups from them.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click, Button24.Click, Button44.Click, Button53.Click

        '再計算すると、全て変換される旨をメッセージボックスに表示する
        Dim result As DialogResult = MessageBox.Show("再計算すると、全て変換されます。宜しいですか？", "e-提案書", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Answering No leaves the tables and the screen untouched and also skips setItems.
        If result = DialogResult.No Then
            Exit Sub
        End If


        Dim clickedButton As Button = DirectCast(sender, Button)
        ' The array has indices 0-5, but only 0-4 are used, holding the kept group's entries while
        ' the tables are cleared.
        Dim scenarios(5) As ScenarioData


        ''[再計算]ボタン（Button24）をクリックした時の処理
        If clickedButton.Name = "Button24" Then
            ' A failed connection only shows a message; the tables are not cleared and control
            ' falls through to setItems.
            If Not AccessDB.Connect Then
                MsgBox("DBの接続が失敗しました")
            Else
                'テーブル初期化
                scenarioTable.Clear()
                ' needsTable is cleared together with scenarioTable so that both hold only the
                ' entries reloaded below.
                needsTable.Clear()

                '商品・サービスの課題を取得(それぞれ5件づつ)
                'SQL文を作る
                Dim sql As String
                ' Re-reads the needs by their displayed sentences: rows must match the needs 分野
                ' from GroupBox19, one of the texts of CheckBox42-46 and the selected proposal
                ' area; the parameters are positional, so their order must follow the
                ' placeholders.
                sql = "SELECT pk, 文, 分野 FROM scenario WHERE 分野 = ? AND 文 IN (?, ?, ?, ?, ?) AND 提案領域 = ? ORDER BY pk ASC"
                'パラメータを作る
                Dim params As ArrayList
                params = New ArrayList()
                params.Add(GroupBox19.Text)                                                               ' 1: 分野
                params.Add(CheckBox42.Text)
                params.Add(CheckBox43.Text)
                params.Add(CheckBox44.Text)
                params.Add(CheckBox45.Text)
                params.Add(CheckBox46.Text)
                ' The seventh parameter fills 提案領域 = ?, the last placeholder in the SQL.
                params.Add(ComboBox2.SelectedItem.ToString)
                Try
                    'データセットに取得する
                    Dim resultTable As DataTable = AccessDB.GetDataset(sql, params)

                    'データセットからデータを展開する
                    If resultTable IsNot Nothing Then
                        If resultTable.Rows.Count <> 0 Then
                            ' Rows come back in pk order, so slot 10+i follows pk order rather
                            ' than check box order; with fewer than five rows Rows(i) throws, the
                            ' Catch shows the message, and the slots added before that stay in
                            ' place.
                            For i = 0 To 4
                                Dim scenario As ScenarioData = New ScenarioData()
                                scenario.pk = resultTable.Rows(i)("pk")
                                scenario.sentence = resultTable.Rows(i)("文")
                                ' This query selects no 点数 column, so point is left unset for
                                ' these needs entries.
                                scenario.kind = resultTable.Rows(i)("分野")
                                scenarioTable.Add(10 + i, scenario)
                                'needsTableに各データを入れる
                                needsTable.Add(resultTable.Rows(i)("文"), scenario)
                            Next
                        End If
                    End If
                Catch ex As System.Exception
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                'DB切断
                AccessDB.Disconnect()
                ' Argument 0 matches none of the skip cases, so all three groups (slots 0-4, 5-9
                ' and 15-19) are recomputed from the needs just loaded; the call runs after
                ' Disconnect and opens its own connection for each group.
                getScenariosFromNeeds(0)
            End If

        Else '再計算ボタンが[課題再計算]（Button14）か[導入メリット]（Button44）か[サポート]（Button53）であるのか
            If Not AccessDB.Connect Then
                MsgBox("DBの接続が失敗しました")
            Else

                ' The clicked group's five entries are copied out before the tables are cleared so
                ' they survive the reset; Button14 owns slots 0-4, Button44 slots 5-9 and Button53
                ' slots 15-19.
                Select Case clickedButton.Name
                    ' scenarios配列に、全てのシナリオ（5つ）を入れる
                    Case "Button14"
                        scenarios(0) = scenarioTable(0)
                        scenarios(1) = scenarioTable(1)
                        scenarios(2) = scenarioTable(2)
                        scenarios(3) = scenarioTable(3)
                        scenarios(4) = scenarioTable(4)

                    Case "Button44"
                        scenarios(0) = scenarioTable(5)
                        scenarios(1) = scenarioTable(6)
                        scenarios(2) = scenarioTable(7)
                        scenarios(3) = scenarioTable(8)
                        scenarios(4) = scenarioTable(9)

                    Case "Button53"
                        scenarios(0) = scenarioTable(15)
                        scenarios(1) = scenarioTable(16)
                        scenarios(2) = scenarioTable(17)
                        scenarios(3) = scenarioTable(18)
                        scenarios(4) = scenarioTable(19)

                End Select

                'テーブル初期化
                scenarioTable.Clear()
                needsTable.Clear()

                ' The kept entries go back under their original keys, so lookups by slot still
                ' find them; every other slot is rebuilt below.
                Select Case clickedButton.Name
                    '元アイテムの削除、入れ替えレコード（下に表示）の追加
                    Case "Button14"
                        scenarioTable.Add(0, scenarios(0))
                        scenarioTable.Add(1, scenarios(1))
                        scenarioTable.Add(2, scenarios(2))
                        scenarioTable.Add(3, scenarios(3))
                        scenarioTable.Add(4, scenarios(4))

                    Case "Button44"
                        scenarioTable.Add(5, scenarios(0))
                        scenarioTable.Add(6, scenarios(1))
                        scenarioTable.Add(7, scenarios(2))
                        scenarioTable.Add(8, scenarios(3))
                        scenarioTable.Add(9, scenarios(4))

                    Case "Button53"
                        scenarioTable.Add(15, scenarios(0))
                        scenarioTable.Add(16, scenarios(1))
                        scenarioTable.Add(17, scenarios(2))
                        scenarioTable.Add(18, scenarios(3))
                        scenarioTable.Add(19, scenarios(4))

                End Select


                'SQL文を作る
                Dim sql As String
                ' Ranks needs from the kept group: the subquery finds the pks of the group's five
                ' displayed sentences, matrix rows with those pks as scenario1Pk point to
                ' candidate needs in scenario2Pk, and each candidate's 点数 is summed. For example,
                ' a need linked with scores 3 and 4 totals 7 and comes before one totalling 5;
                ' equal totals fall back to ascending pk.
                sql = "SELECT matrix.scenario2Pk, scenario.文, scenario.分野, SUM(matrix.点数) AS 点数 FROM matrix, scenario WHERE matrix.scenario2Pk = scenario.pk AND matrix.scenario1Pk IN (" _
                    & "SELECT pk FROM scenario WHERE 文 IN(?, ?, ?, ?, ?) AND 分野 = ? AND 提案領域 = ?)" _
                    & " GROUP BY matrix.scenario2Pk, scenario.文, scenario.分野 ORDER BY SUM(matrix.点数) DESC, matrix.scenario2Pk ASC"

                'パラメータを作る
                Dim params As ArrayList
                params = New ArrayList()

                ' Parameter order follows the placeholders: five sentences for the IN list, then
                ' the group title for 分野, then the proposal area added after this Select.
                Select Case clickedButton.Name
                    Case "Button14"
                        params.Add(CheckBox29.Text)
                        params.Add(CheckBox30.Text)
                        params.Add(CheckBox31.Text)
                        params.Add(CheckBox32.Text)
                        params.Add(CheckBox33.Text)
                        params.Add(GroupBox21.Text)
                    Case "Button44"
                        params.Add(CheckBox34.Text)
                        params.Add(CheckBox35.Text)
                        params.Add(CheckBox36.Text)
                        params.Add(CheckBox37.Text)
                        params.Add(CheckBox38.Text)
                        params.Add(GroupBox15.Text)
                    Case "Button53"
                        params.Add(CheckBox47.Text)
                        params.Add(CheckBox48.Text)
                        params.Add(CheckBox49.Text)
                        params.Add(CheckBox50.Text)
                        params.Add(CheckBox51.Text)
                        params.Add(GroupBox17.Text)

                End Select

                params.Add(ComboBox2.SelectedItem.ToString)

                Try
                    'データセットに取得する
                    Dim resultTable As DataTable = AccessDB.GetDataset(sql, params)

                    'データセットからデータを展開する
                    If resultTable IsNot Nothing Then
                        If resultTable.Rows.Count <> 0 Then
                            ' The top five rows become the new needs in slots 10-14 and in
                            ' needsTable, and their sentences replace the texts of CheckBox42-46;
                            ' with fewer than five rows, Rows(i) throws and the Catch reports it.
                            For i = 0 To 4
                                Dim scenario As ScenarioData = New ScenarioData()
                                scenario.pk = resultTable.Rows(i)("scenario2Pk")
                                scenario.sentence = resultTable.Rows(i)("文")
                                scenario.kind = resultTable.Rows(i)("分野")
                                scenario.point = resultTable.Rows(i)("点数")

                                scenarioTable.Add(10 + i, scenario)
                                'needsTableに各データを入れる
                                needsTable.Add(resultTable.Rows(i)("文"), scenario)

                                Select Case i
                                    Case 0
                                        Me.CheckBox42.Text = resultTable.Rows(i)("文")
                                    Case 1
                                        Me.CheckBox43.Text = resultTable.Rows(i)("文")
                                    Case 2
                                        Me.CheckBox44.Text = resultTable.Rows(i)("文")
                                    Case 3
                                        Me.CheckBox45.Text = resultTable.Rows(i)("文")
                                    Case 4
                                        Me.CheckBox46.Text = resultTable.Rows(i)("文")
                                End Select
                            Next
                        End If
                    End If
                Catch ex As System.Exception
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                'DB切断
                AccessDB.Disconnect()

                ' 残りの分野のシナリオを取得する
                Select Case clickedButton.Name
                    ' The argument names the group to skip because it was just kept: 1 skips 問題点,
                    ' 2 skips 導入メリット and 3 skips サポート, so only the other two groups are refilled
                    ' from the new needs.
                    Case "Button14"
                        getScenariosFromNeeds(1)

                    Case "Button44"
                        getScenariosFromNeeds(2)

                    Case "Button53"
                        getScenariosFromNeeds(3)

                End Select

            End If

        End If

        'コンボボックス、ラジオボタン、ボタン等のイベント制御 
        ' ・メインフレームで選択された内容により、テキストボックスを非表示にする（制御）
        ' ・ボタンを使用不能にする
        setItems()

    End Sub

    '商品参照をクリック
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click

        ' Same guard pattern as the swap buttons: at least one of the three product boxes must be
        ' checked.
        If Me.CheckBox39.Checked = False And Me.CheckBox40.Checked = False And Me.CheckBox41.Checked = False Then
            MessageBox.Show("詳細を表示する商品を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        ' When several boxes are checked, the first one in order 39 to 41 decides which
        ' productTable entry, key 0 to 2, is handed to E208 through its productData member before
        ' the form is shown modally.
        Dim E208Form = New E208
        If Me.CheckBox39.Checked = True Then
            E208Form.productData = productTable(0)
        Else
            If Me.CheckBox40.Checked = True Then
                E208Form.productData = productTable(1)
            Else
                If Me.CheckBox41.Checked = True Then
                    E208Form.productData = productTable(2)
                End If
            End If
        End If


        'E208フォームを表示する
        E208Form.ShowDialog(Me)

    End Sub

    'チェックした商品の詳細を取得する
    Private Function getProducts() As Boolean

        ' A failed connection only shows a message; the function still returns True, as it does on
        ' every path.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
        Else
            Dim sql As String
            'productTableに提案領域にマッチしている商品のみの情報を格納する
            'SQL文を作る
            sql = "SELECT pk, 商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3 FROM product WHERE 提案領域 = ? ORDER BY pk ASC"
            'パラメータを作る
            Dim params As ArrayList
            params = New ArrayList()
            ' The only parameter is the selected proposal area; products come back in pk order.
            params.Add(ComboBox2.SelectedItem.ToString)
            Try
                'データセットに取得する
                Dim resultTable As DataTable = AccessDB.GetDataset(sql, params)

                'データセットからデータを展開する
                If resultTable IsNot Nothing Then
                    If resultTable.Rows.Count <> 0 Then
                        ' At most three products are taken; the Rows.Count check lets an area with
                        ' fewer products fill only the first slots, and the remaining check boxes
                        ' keep their old text.
                        For i = 0 To 2
                            If resultTable.Rows.Count > i Then
                                ' Entries are stored with Add, and productTable is not cleared in
                                ' this function, so keys 0-2 are expected to be free before the
                                ' call.
                                Dim product As ProductData = readProduct(resultTable.Rows(i))
                                'productTableに各レコードを入れる
                                productTable.Add(i, product)
                                ' 画面に商品名称を表示する
                                Select Case i
                                    Case 0
                                        Me.CheckBox39.Text = resultTable.Rows(i)("商品名")
                                    Case 1
                                        Me.CheckBox40.Text = resultTable.Rows(i)("商品名")
                                    Case 2
                                        Me.CheckBox41.Text = resultTable.Rows(i)("商品名")
                                End Select
                            End If
                        Next
                    End If
                End If
            Catch ex As System.Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            'DB切断
            AccessDB.Disconnect()

        End If

        Return True
    End Function

    '課題に対するシナリオを取得する
    '課題のPKをキーにして該当シナリオ5件を取得する
    Private Function getScenariosFromNeeds(ByVal kind As Integer) As Boolean

        ' kind:1 => 課題
        ' kind:2 => 導入メリット
        ' kind:3 => サポート

        For i = 0 To 2

            ' Each pass handles one 分野: i = 0 for 問題点, 1 for 導入メリット and 2 for サポート. kind skips the
            ' pass for the group the caller kept; kind 0 matches no case, so all three passes run.
            Select Case kind
                Case 1
                    If i = 0 Then
                        Continue For
                    End If
                Case 2
                    If i = 1 Then
                        Continue For
                    End If
                Case 3
                    If i = 2 Then
                        Continue For
                    End If
            End Select

            ' Each pass opens and closes its own connection, so a failed connection shows a
            ' message for that pass and the loop continues with the next one.
            If Not AccessDB.Connect Then
                MsgBox("DBの接続が失敗しました")
            Else
                ' Ranks scenarios of one 分野 against the current needs: matrix rows whose
                ' scenario2Pk is a needs pk point back to candidate scenario1Pk entries, whose 点数
                ' are summed, with ties broken by ascending scenario1Pk. For example, a candidate
                ' with scores 2 and 5 toward two needs totals 7.
                Dim sql As String
                'シナリオテーブルに結果を格納する
                'SQL文を作る
                sql = "SELECT matrix.scenario1Pk, scenario.文, scenario.分野, SUM(matrix.点数) AS 点数 FROM matrix, scenario WHERE matrix.scenario1Pk = scenario.pk AND scenario.分野 = ? AND scenario.提案領域 = ? AND matrix.scenario2Pk IN (?, ?, ?, ?, ?) GROUP BY matrix.scenario1Pk, scenario.文, scenario.分野 ORDER BY SUM(matrix.点数) DESC, matrix.scenario1Pk ASC"
                'パラメータを作る
                Dim params As ArrayList
                params = New ArrayList()
                ' Parameter order follows the placeholders: 分野 first, then 提案領域, then the needs
                ' pks.
                Select Case i
                    Case 0
                        params.Add("問題点")
                    Case 1
                        params.Add("導入メリット")
                    Case 2
                        params.Add("サポート")
                End Select
                params.Add(ComboBox2.SelectedItem.ToString)
                ' The five IN placeholders are filled from the needs pks, so the needs must be
                ' loaded before this call; the order of the values does not matter for IN.
                For Each sc As ScenarioData In needsTable.Values
                    params.Add(sc.pk)
                Next
                Try
                    'データセットに取得する
                    Dim resultTable As DataTable = AccessDB.GetDataset(sql, params)

                    'データセットからデータを展開する
                    If resultTable IsNot Nothing Then
                        If resultTable.Rows.Count <> 0 Then
                            ' The top five rows fill this pass's slots: 0-4 and CheckBox29-33 for
                            ' i = 0, 5-9 and CheckBox34-38 for i = 1, 15-19 and CheckBox47-51 for
                            ' i = 2. Add expects those keys to be free, so they must be cleared
                            ' beforehand; with fewer than five rows, Rows(j) throws and the Catch
                            ' reports it.
                            For j = 0 To 4
                                Dim scenario As ScenarioData = New ScenarioData()
                                scenario.pk = resultTable.Rows(j)("scenario1Pk")
                                scenario.sentence = resultTable.Rows(j)("文")
                                scenario.kind = resultTable.Rows(j)("分野")
                                scenario.point = resultTable.Rows(j)("点数")

                                Select Case i
                                    Case 0
                                        scenarioTable.Add(j, scenario)
                                        Select Case j
                                            Case 0
                                                Me.CheckBox29.Text = resultTable.Rows(j)("文")
                                            Case 1
                                                Me.CheckBox30.Text = resultTable.Rows(j)("文")
                                            Case 2
                                                Me.CheckBox31.Text = resultTable.Rows(j)("文")
                                            Case 3
                                                Me.CheckBox32.Text = resultTable.Rows(j)("文")
                                            Case 4
                                                Me.CheckBox33.Text = resultTable.Rows(j)("文")
                                        End Select

                                    Case 1
                                        scenarioTable.Add(j + 5, scenario)
                                        Select Case j
                                            Case 0
                                                Me.CheckBox34.Text = resultTable.Rows(j)("文")
                                            Case 1
                                                Me.CheckBox35.Text = resultTable.Rows(j)("文")
                                            Case 2
                                                Me.CheckBox36.Text = resultTable.Rows(j)("文")
                                            Case 3
                                                Me.CheckBox37.Text = resultTable.Rows(j)("文")
                                            Case 4
                                                Me.CheckBox38.Text = resultTable.Rows(j)("文")
                                        End Select

                                    Case 2
                                        scenarioTable.Add(j + 15, scenario)
                                        Select Case j
                                            Case 0
                                                Me.CheckBox47.Text = resultTable.Rows(j)("文")
                                            Case 1
                                                Me.CheckBox48.Text = resultTable.Rows(j)("文")
                                            Case 2
                                                Me.CheckBox49.Text = resultTable.Rows(j)("文")
                                            Case 3
                                                Me.CheckBox50.Text = resultTable.Rows(j)("文")
                                            Case 4
                                                Me.CheckBox51.Text = resultTable.Rows(j)("文")
                                        End Select
                                End Select
                            Next
                        End If
                    End If
                Catch ex As System.Exception
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                'DB切断
                AccessDB.Disconnect()
            End If

        Next

        ' True is returned on every path, including failed connections and caught errors.
        Return True
    End Function

    '選択された提案領域に一致する各内容を取得する
    Private Function getScenarios() As Boolean

        ' A failed connection only shows a message and skips the needs query;
        ' getScenariosFromNeeds is still called at the end and tries its own connections.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
        Else

            'テーブル初期化
            scenarioTable.Clear()
            needsTable.Clear()

            ' The query sums matrix 点数 per needs scenario (scenario2Pk) over the rows whose
            ' client_typePk belongs to one of the six selected types, within the selected proposal
            ' area; the highest total comes first, with ties broken by ascending pk.
            Dim sql As String
            Dim params As ArrayList
            'シナリオテーブルに結果を格納する
            'SQL文を作る
            sql = "SELECT matrix.scenario2Pk AS scenario2Pk, scenario.文, scenario.分野, SUM(matrix.点数) AS 点数 FROM matrix, scenario, client_type WHERE matrix.client_typePk = client_type.pk AND matrix.scenario2Pk = scenario.pk AND scenario.提案領域 = ? AND client_type.タイプ IN (?, ?, ?, ?, ?, ?) GROUP BY matrix.scenario2Pk, scenario.文, scenario.分野 ORDER BY SUM(matrix.点数) DESC, matrix.scenario2Pk ASC"
            'パラメータを作る
            params = New ArrayList()
            ' The proposal area is added first because its placeholder comes before the six type
            ' placeholders in the SQL.
            params.Add(ComboBox2.SelectedItem.ToString)
            ' Each of the six groups of three radio buttons contributes the text of its checked
            ' button, in group order, to fill the six タイプ placeholders.
            If RadioButton1.Checked = True Then
                params.Add(RadioButton1.Text)
            Else
                If RadioButton2.Checked = True Then
                    params.Add(RadioButton2.Text)
                Else
                    If RadioButton3.Checked = True Then
                        params.Add(RadioButton3.Text)
                    End If
                End If
            End If
            If RadioButton4.Checked = True Then
                params.Add(RadioButton4.Text)
            Else
                If RadioButton5.Checked = True Then
                    params.Add(RadioButton5.Text)
                Else
                    If RadioButton6.Checked = True Then
                        params.Add(RadioButton6.Text)
                    End If
                End If
            End If
            If RadioButton7.Checked = True Then
                params.Add(RadioButton7.Text)
            Else
                If RadioButton8.Checked = True Then
                    params.Add(RadioButton8.Text)
                Else
                    If RadioButton9.Checked = True Then
                        params.Add(RadioButton9.Text)
                    End If
                End If
            End If
            If RadioButton10.Checked = True Then
                params.Add(RadioButton10.Text)
            Else
                If RadioButton11.Checked = True Then
                    params.Add(RadioButton11.Text)
                Else
                    If RadioButton12.Checked = True Then
                        params.Add(RadioButton12.Text)
                    End If
                End If
            End If
            If RadioButton13.Checked = True Then
                params.Add(RadioButton13.Text)
            Else
                If RadioButton14.Checked = True Then
                    params.Add(RadioButton14.Text)
                Else
                    If RadioButton15.Checked = True Then
                        params.Add(RadioButton15.Text)
                    End If
                End If
            End If
            If RadioButton16.Checked = True Then
                params.Add(RadioButton16.Text)
            Else
                If RadioButton17.Checked = True Then
                    params.Add(RadioButton17.Text)
                Else
                    If RadioButton18.Checked = True Then
                        params.Add(RadioButton18.Text)
                    End If
                End If
            End If

            Try
                'データセットに取得する
                Dim resultTable As DataTable = AccessDB.GetDataset(sql, params)

                'データセットからデータを展開する
                If resultTable IsNot Nothing Then
                    If resultTable.Rows.Count <> 0 Then
                        ' The top five rows become the needs in slots 10-14, in needsTable keyed
                        ' by sentence, and in CheckBox42-46; with fewer than five rows, Rows(i)
                        ' throws and the Catch reports it.
                        For i = 0 To 4
                            Dim scenario As ScenarioData = New ScenarioData()
                            scenario.pk = resultTable.Rows(i)("scenario2Pk")
                            scenario.sentence = resultTable.Rows(i)("文")
                            scenario.kind = resultTable.Rows(i)("分野")
                            scenario.point = resultTable.Rows(i)("点数")

                            scenarioTable.Add(i + 10, scenario)
                            'needsTableに各データを入れる
                            needsTable.Add(resultTable.Rows(i)("文"), scenario)

                            Select Case i
                                Case 0
                                    Me.CheckBox42.Text = resultTable.Rows(i)("文")
                                Case 1
                                    Me.CheckBox43.Text = resultTable.Rows(i)("文")
                                Case 2
                                    Me.CheckBox44.Text = resultTable.Rows(i)("文")
                                Case 3
                                    Me.CheckBox45.Text = resultTable.Rows(i)("文")
                                Case 4
                                    Me.CheckBox46.Text = resultTable.Rows(i)("文")
                            End Select
                        Next
                    End If
                End If
            Catch ex As System.Exception
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            'DB切断
            AccessDB.Disconnect()

        End If

        ' Argument 0 skips no group, so 問題点, 導入メリット and サポート are all filled from the needs just
        ' loaded.
        getScenariosFromNeeds(0)

        Return True
    End Function

    '次候補：問題点（Button16）、ニーズ（Button26）、導入メリット（Button46）を、Button55 と同じように入れ替える
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click, Button26.Click, Button46.Click
        ' The sender selects the group box, its five check boxes and text boxes, and the first
        ' scenarioTable slot of that group, so one body serves all three buttons.
        Dim group As GroupBox
        Dim boxes() As CheckBox
        Dim texts() As TextBox
        Dim firstSlot As Integer
        Select Case DirectCast(sender, Button).Name
            Case "Button16"
                group = Me.GroupBox21
                boxes = {Me.CheckBox29, Me.CheckBox30, Me.CheckBox31, Me.CheckBox32, Me.CheckBox33}
                texts = {Me.TextBox104, Me.TextBox105, Me.TextBox106, Me.TextBox107, Me.TextBox108}
                firstSlot = 0
            Case "Button46"
                group = Me.GroupBox15
                boxes = {Me.CheckBox34, Me.CheckBox35, Me.CheckBox36, Me.CheckBox37, Me.CheckBox38}
                texts = {Me.TextBox109, Me.TextBox110, Me.TextBox111, Me.TextBox112, Me.TextBox113}
                firstSlot = 5
            ' Case Else covers Button26, the needs group in slots 10-14.
            Case Else
                group = Me.GroupBox19
                boxes = {Me.CheckBox42, Me.CheckBox43, Me.CheckBox44, Me.CheckBox45, Me.CheckBox46}
                texts = {Me.TextBox114, Me.TextBox115, Me.TextBox116, Me.TextBox117, Me.TextBox118}
                firstSlot = 10
        End Select

        ' FindIndex returns the first checked box, so when several are checked only that one is
        ' swapped; -1 means none is checked.
        Dim k As Integer = Array.FindIndex(boxes, Function(box) box.Checked)
        If k < 0 Then
            MessageBox.Show("入れ替える項目を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Same handoff as Button55: slots 0-6 go to E207, and slots 7 and 8 come back after OK.
        selectedScenarios(0) = group.Text  '要素
        For i = 0 To 4
            selectedScenarios(i + 1) = boxes(i).Text
        Next
        selectedScenarios(6) = Me.ComboBox2.SelectedItem.ToString

        'シナリオ選択フォームを表示し、最初にチェックされている項目を選ばれた文に入れ替える
        Dim E207Form = New E207
        If E207Form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim newScenario As New ScenarioData
            newScenario.pk = selectedScenarios(8)
            newScenario.sentence = selectedScenarios(7)
            ' The indexer overwrites slot firstSlot + k in place, with only pk and sentence set.
            ' For example, Button46 with the third box checked writes slot 5 + 2 = 7.
            scenarioTable(firstSlot + k) = newScenario
            boxes(k).Text = newScenario.sentence
            texts(k).Text = newScenario.sentence
        End If
    End Sub

    '商品テーブルの1行を ProductData にする（getProducts と商品の次候補）
    Private Function readProduct(ByVal row As DataRow) As ProductData
        ' The column names must match the eight columns selected by the product queries in
        ' getProducts and Button36.
        Dim product As ProductData = New ProductData()
        product.pk = row("pk")
        product.name = row("商品名")
        product.range = row("提案領域")
        product.image = row("画像")
        product.imageName = row("画像名称")
        product.catch1 = row("キャッチフレーズ1")
        product.catch2 = row("キャッチフレーズ2")
        product.catch3 = row("キャッチフレーズ3")
        Return product
    End Function

    '商品の次候補：選ばれた商品を getProducts と同じ項目で読み込んで入れ替える
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' The three product boxes pair by index with TextBox124-126 and with productTable keys
        ' 0-2.
        Dim boxes() As CheckBox = {Me.CheckBox39, Me.CheckBox40, Me.CheckBox41}
        Dim texts() As TextBox = {Me.TextBox124, Me.TextBox125, Me.TextBox126}
        Dim k As Integer = Array.FindIndex(boxes, Function(box) box.Checked)
        If k < 0 Then
            MessageBox.Show("入れ替える項目を選択してください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' E207 receives the label 商品 and the three product names in slots 1-3, with the proposal
        ' area in slot 6; slots 4 and 5 are not written here.
        selectedScenarios(0) = "商品"
        For i = 0 To 2
            selectedScenarios(i + 1) = boxes(i).Text
        Next
        selectedScenarios(6) = Me.ComboBox2.SelectedItem.ToString

        Dim E207Form = New E207
        ' Cancelling leaves everything unchanged and opens no connection.
        If E207Form.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' The pk chosen in E207, from slot 8, is used to fetch the full product row, and the
        ' connection is closed right after the query.
        If Not AccessDB.Connect Then
            MsgBox("DBの接続が失敗しました")
            Exit Sub
        End If
        Dim params As New ArrayList()
        params.Add(selectedScenarios(8))
        Dim resultTable As DataTable = AccessDB.GetDataset("SELECT pk, 商品名, 提案領域, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3 FROM product WHERE pk = ?", params)
        AccessDB.Disconnect()
        ' When no row matches, the old product stays in place and no message is shown.
        If resultTable Is Nothing OrElse resultTable.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim product As ProductData = readProduct(resultTable.Rows(0))
        ' The indexer replaces entry k in place, so productTable keeps keys 0-2.
        productTable(k) = product
        boxes(k).Text = product.name
        texts(k).Text = product.name
    End Sub

    'はじめにの入替：選択画面(E207)で選んだ文を表示する
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The introduction has a single sentence, so only slot 1 holds the current text and slots
        ' 2-5 are blanked for E207.
        selectedScenarios(0) = "はじめに"
        selectedScenarios(1) = Me.TextBox103.Text
        For i = 2 To 5
            selectedScenarios(i) = ""
        Next
        selectedScenarios(6) = Me.ComboBox2.SelectedItem.ToString

        Dim E207Form = New E207
        If E207Form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Only the sentence in slot 7 is used; the pk in slot 8 is not stored for the
            ' introduction.
            Me.TextBox103.Text = selectedScenarios(7)
        End If
    End Sub

    '次へ：次のタブへ進む。最後のタブでは「保存」として画面を閉じ、E206_FormClosing で保存する
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Setting SelectedIndex in code raises no Click event, so TabControl1_Click is called
        ' directly to run the same tab handling as a user click.
        If Me.TabControl1.SelectedIndex < Me.TabControl1.TabCount - 1 Then
            Me.TabControl1.SelectedIndex += 1
            TabControl1_Click(Me.TabControl1, e)
        Else
            ' On the last tab the form is closed instead of advancing.
            Me.Close()
        End If
    End Sub

    '提案書出力
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        openPpt()
    End Sub
End Class
