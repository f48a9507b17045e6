' Asks on every close of the proposal form whether to save, and on Yes writes the form's contents
' to the proposal table through AccessDB. The openCase field chooses the statement: 0 builds an
' INSERT of a new row tied to E204.projectData.projectPk, and any other value builds an UPDATE of
' the row whose pk is proposalPk. Both branches fill one ArrayList in the column order of their
' SQL from the memo, the area combo box, six radio-button groups, the pks held in scenarioTable
' and productTable, and the text boxes, then pass the list with the SQL to AccessDB.ExecuteSql.
' The connection is opened only after a Yes, and the handler closes it at its end after success, a
' False result or a caught exception. Every path that must keep the form open does so by setting
' e.Cancel before leaving.
Partial Public Class E206
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close. Yes saves, No closes without saving, Cancel keeps the window open. A
    ''' failed save keeps the window open too, so the edits are not lost.
    ''' </summary>
    Private Sub E206_FormClosing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        '「保存する」ボタンを押して保存後にタブを閉じた場合に一応保存する
        Me.Button1.Focus()
        ' The answer alone decides the path: No and Cancel leave before any database work, and
        ' only Yes goes on to connect and save.
        Dim ret As DialogResult = MessageBox.Show("終了する前に保存しますか？", "e-提案書", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' No returns without touching e.Cancel, so the close goes ahead and unsaved edits are
        ' dropped.
        If ret = Windows.Forms.DialogResult.No Then
            Return
        End If
        ' Cancel stops the close, and nothing is written.
        If ret = Windows.Forms.DialogResult.Cancel Then
            e.Cancel = True
            Return
        End If

        'データベースに接続
        If Not AccessDB.Connect Then
            ' e.Cancel keeps the window open, so the edits are not lost.
            MsgBox("DBの接続が失敗しました")
            e.Cancel = True
            Exit Sub
        End If

        'SQL文
        Dim sql As String = ""

        '値リスト
        Dim list As New ArrayList

        ' Any openCase other than 0, not only 1, takes the UPDATE branch, which relies on
        ' proposalPk naming an existing row.
        If openCase = 0 Then
            'insert
            sql = "INSERT INTO proposal (提案日, メモ, 提案領域, 顧客タイプ1, 顧客タイプ2, " &
                "顧客タイプ3, 顧客タイプ4, 顧客タイプ5, 顧客タイプ6, " &
                "シナリオ1pk, シナリオ2pk, シナリオ3pk, シナリオ4pk, " &
                "シナリオ5pk, シナリオ6pk, シナリオ7pk, シナリオ8pk, " &
                "シナリオ9pk, シナリオ10pk, シナリオ11pk, シナリオ12pk, " &
                "シナリオ13pk, シナリオ14pk, シナリオ15pk, シナリオ16pk, " &
                "シナリオ17pk, シナリオ18pk, シナリオ19pk, シナリオ20pk, " &
                "商品1pk, 商品2pk, 商品3pk, 提携先名称, 敬称, 提出日, はじめに, " &
                "シナリオ1, シナリオ2, シナリオ3, シナリオ4, シナリオ5, " &
                "シナリオ6, シナリオ7, シナリオ8, シナリオ9, シナリオ10, " &
                "シナリオ11, シナリオ12, シナリオ13, シナリオ14, シナリオ15, " &
                "シナリオ16, シナリオ17, シナリオ18, シナリオ19, シナリオ20, " &
                "商品1, 商品2, 商品3, 会社名, 部署名, 担当者名, 郵便番号, 住所, " &
                "TEL, FAX, 携帯番号, Email, 案件pk, 作成日, 更新日) " &
                "VALUES (?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, " &
                "?, ?, ?, ?, " &
                "?, ?, ?, ?, " &
                "?, ?, ?, ?, " &
                "?, ?, ?, ?, " &
                "?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, ?, ?, ?, " &
                "?, ?, ?, ?, ?, now(), now())"

            ' 提案日 is set only here, as today's date formatted as year/month/day text; the UPDATE
            ' has no 提案日 column, so a saved proposal keeps the date of its first save.
            list.Add(Date.Now.ToString("yyyy/MM/dd"))
            ' Memo text fills the second placeholder, メモ, just after 提案日.
            list.Add(Me.TextBox77.Text)
            ' The text of ComboBox2, so that a typed area or no choice saves as it is shown.
            list.Add(Me.ComboBox2.Text)
            ' The "?" placeholders are positional. Every value must be added in exactly the column
            ' order of the SQL above: 69 values for the insert and 68 for the update. A group with
            ' no checked button adds an empty type, so the later values keep their places.
            If True = Me.RadioButton1.Checked Then
                ' Each group of three buttons fills one 顧客タイプ column in turn: buttons 1 to 3 give
                ' 顧客タイプ1, 4 to 6 give 顧客タイプ2, and so on up to 16 to 18 for 顧客タイプ6. The saved value
                ' is the button's caption, and if more than one in a group is checked the first
                ' one tested wins.
                list.Add(Me.RadioButton1.Text)
            ElseIf True = Me.RadioButton2.Checked Then
                list.Add(Me.RadioButton2.Text)
            ElseIf True = Me.RadioButton3.Checked Then
                list.Add(Me.RadioButton3.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton4.Checked Then
                list.Add(Me.RadioButton4.Text)
            ElseIf True = Me.RadioButton5.Checked Then
                list.Add(Me.RadioButton5.Text)
            ElseIf True = Me.RadioButton6.Checked Then
                list.Add(Me.RadioButton6.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton7.Checked Then
                list.Add(Me.RadioButton7.Text)
            ElseIf True = Me.RadioButton8.Checked Then
                list.Add(Me.RadioButton8.Text)
            ElseIf True = Me.RadioButton9.Checked Then
                list.Add(Me.RadioButton9.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton10.Checked Then
                list.Add(Me.RadioButton10.Text)
            ElseIf True = Me.RadioButton11.Checked Then
                list.Add(Me.RadioButton11.Text)
            ElseIf True = Me.RadioButton12.Checked Then
                list.Add(Me.RadioButton12.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton13.Checked Then
                list.Add(Me.RadioButton13.Text)
            ElseIf True = Me.RadioButton14.Checked Then
                list.Add(Me.RadioButton14.Text)
            ElseIf True = Me.RadioButton15.Checked Then
                list.Add(Me.RadioButton15.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton16.Checked Then
                list.Add(Me.RadioButton16.Text)
            ElseIf True = Me.RadioButton17.Checked Then
                list.Add(Me.RadioButton17.Text)
            ElseIf True = Me.RadioButton18.Checked Then
                list.Add(Me.RadioButton18.Text)
            Else
                list.Add("")
            End If

            'シナリオpkリスト
            For i As Integer = 0 To 19
                ' Slots 0 to 19 of scenarioTable map to シナリオ1pk to シナリオ20pk; an empty slot saves
                ' 0, so with scenarios only in slots 0 and 2 the ten-thousands of other columns...
                ' rather, columns 1 and 3 get their pks and the other eighteen get 0.
                If scenarioTable.Item(i) Is Nothing Then
                    list.Add(0)
                Else
                    ' The pk of the scenario object held in the slot, not any text shown on the
                    ' form, is what links the row to its scenario.
                    list.Add(scenarioTable.Item(i).pk)
                End If
            Next

            '商品pkリスト
            For i As Integer = 0 To 2
                ' Same mapping for products: slots 0 to 2 fill 商品1pk to 商品3pk, with 0 for an empty
                ' slot.
                If productTable.Item(i) Is Nothing Then
                    list.Add(0)
                Else
                    list.Add(productTable.Item(i).pk)
                End If
            Next

            ' From here on the values are plain control text, ending the block of pks at position
            ' 32 of the column list.
            list.Add(Me.TextBox101.Text) '提携先名称
            ' The text of ComboBox1, as for ComboBox2.
            list.Add(Me.ComboBox1.Text) '敬称
            ' 提出日 is stored as the text typed, with no parsing or check, so any format the user
            ' enters is saved as is.
            list.Add(Me.TextBox102.Text) '提出日

            list.Add(Me.TextBox103.Text) 'はじめに

            ' TextBox104 to TextBox123 map in order onto シナリオ1 to シナリオ20; renumbering a box or
            ' reordering these lines would shift every later value into the wrong column.
            list.Add(Me.TextBox104.Text) '提案シナリオ1
            list.Add(Me.TextBox105.Text) '提案シナリオ2
            list.Add(Me.TextBox106.Text) '提案シナリオ3
            list.Add(Me.TextBox107.Text) '提案シナリオ4
            list.Add(Me.TextBox108.Text) '提案シナリオ5
            list.Add(Me.TextBox109.Text) '提案シナリオ6
            list.Add(Me.TextBox110.Text) '提案シナリオ7
            list.Add(Me.TextBox111.Text) '提案シナリオ8
            list.Add(Me.TextBox112.Text) '提案シナリオ9
            list.Add(Me.TextBox113.Text) '提案シナリオ10
            list.Add(Me.TextBox114.Text) '提案シナリオ11
            list.Add(Me.TextBox115.Text) '提案シナリオ12
            list.Add(Me.TextBox116.Text) '提案シナリオ13
            list.Add(Me.TextBox117.Text) '提案シナリオ14
            list.Add(Me.TextBox118.Text) '提案シナリオ15
            list.Add(Me.TextBox119.Text) '提案シナリオ16
            list.Add(Me.TextBox120.Text) '提案シナリオ17
            list.Add(Me.TextBox121.Text) '提案シナリオ18
            list.Add(Me.TextBox122.Text) '提案シナリオ19
            list.Add(Me.TextBox123.Text) '提案シナリオ20

            ' TextBox124 to TextBox126 fill 商品1 to 商品3, the free text beside the product pks saved
            ' above.
            list.Add(Me.TextBox124.Text) '商品1
            list.Add(Me.TextBox125.Text) '商品2
            list.Add(Me.TextBox126.Text) '商品3

            ' Nine contact fields follow in the column order 会社名 through Email; after Email the
            ' project pk is added as the last value, for 案件pk.
            list.Add(Me.TextBox127.Text) '会社名
            list.Add(Me.TextBox128.Text) '部署名
            ' This value lands in the column 担当者名, since only position links a value to its
            ' column.
            list.Add(Me.TextBox129.Text) '氏名
            list.Add(Me.TextBox130.Text) '郵便番号
            list.Add(Me.TextBox131.Text) '住所
            list.Add(Me.TextBox132.Text) 'TEL
            list.Add(Me.TextBox133.Text) 'FAX
            list.Add(Me.TextBox134.Text) '携帯番号
            list.Add(Me.TextBox135.Text) 'Email

            '案件pk
            list.Add(E204.projectData.projectPk)
        Else
            'update
            sql = "UPDATE proposal SET " &
                   "メモ = ?, " &
                   "提案領域 = ?, " &
                   "顧客タイプ1 = ?, " &
                   "顧客タイプ2 = ?, " &
                   "顧客タイプ3 = ?, " &
                   "顧客タイプ4 = ?, " &
                   "顧客タイプ5 = ?, " &
                   "顧客タイプ6 = ?, " &
                   "シナリオ1pk = ?, " &
                   "シナリオ2pk = ?, " &
                   "シナリオ3pk = ?, " &
                   "シナリオ4pk = ?, " &
                   "シナリオ5pk = ?, " &
                   "シナリオ6pk = ?, " &
                   "シナリオ7pk = ?, " &
                   "シナリオ8pk = ?, " &
                   "シナリオ9pk = ?, " &
                   "シナリオ10pk = ?, " &
                   "シナリオ11pk = ?, " &
                   "シナリオ12pk = ?, " &
                   "シナリオ13pk = ?, " &
                   "シナリオ14pk = ?, " &
                   "シナリオ15pk = ?, " &
                   "シナリオ16pk = ?, " &
                   "シナリオ17pk = ?, " &
                   "シナリオ18pk = ?, " &
                   "シナリオ19pk = ?, " &
                   "シナリオ20pk = ?, " &
                   "商品1pk = ?, " &
                   "商品2pk = ?, " &
                   "商品3pk = ?, " &
                   "提携先名称 = ?, " &
                   "敬称 = ?, " &
                   "提出日 = ?, " &
                   "はじめに = ?, " &
                   "シナリオ1 = ?, " &
                   "シナリオ2 = ?, " &
                   "シナリオ3 = ?, " &
                   "シナリオ4 = ?, " &
                   "シナリオ5 = ?, " &
                   "シナリオ6 = ?, " &
                   "シナリオ7 = ?, " &
                   "シナリオ8 = ?, " &
                   "シナリオ9 = ?, " &
                   "シナリオ10 = ?, " &
                   "シナリオ11 = ?, " &
                   "シナリオ12 = ?, " &
                   "シナリオ13 = ?, " &
                   "シナリオ14 = ?, " &
                   "シナリオ15 = ?, " &
                   "シナリオ16 = ?, " &
                   "シナリオ17 = ?, " &
                   "シナリオ18 = ?, " &
                   "シナリオ19 = ?, " &
                   "シナリオ20 = ?, " &
                   "商品1 = ?, " &
                   "商品2 = ?, " &
                   "商品3 = ?, " &
                   "会社名 = ?, " &
                   "部署名 = ?, " &
                   "担当者名 = ?, " &
                   "郵便番号 = ?, " &
                   "住所 = ?, " &
                   "TEL = ?, " &
                   "FAX = ?, " &
                   "携帯番号 = ?, " &
                   "Email = ?, " &
                   "更新日 = now() " &
                   "WHERE pk = ?"

            ' The UPDATE begins at メモ, so its list starts here with no date, one value shorter
            ' than the insert list at the front.
            list.Add(Me.TextBox77.Text)
            ' Combo text again, so a typed area or an empty box is written as shown.
            list.Add(Me.ComboBox2.Text)
            ' Same rule as the insert: a group with no checked button adds an empty type.
            If True = Me.RadioButton1.Checked Then
                list.Add(Me.RadioButton1.Text)
            ElseIf True = Me.RadioButton2.Checked Then
                list.Add(Me.RadioButton2.Text)
            ElseIf True = Me.RadioButton3.Checked Then
                list.Add(Me.RadioButton3.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton4.Checked Then
                list.Add(Me.RadioButton4.Text)
            ElseIf True = Me.RadioButton5.Checked Then
                list.Add(Me.RadioButton5.Text)
            ElseIf True = Me.RadioButton6.Checked Then
                list.Add(Me.RadioButton6.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton7.Checked Then
                list.Add(Me.RadioButton7.Text)
            ElseIf True = Me.RadioButton8.Checked Then
                list.Add(Me.RadioButton8.Text)
            ElseIf True = Me.RadioButton9.Checked Then
                list.Add(Me.RadioButton9.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton10.Checked Then
                list.Add(Me.RadioButton10.Text)
            ElseIf True = Me.RadioButton11.Checked Then
                list.Add(Me.RadioButton11.Text)
            ElseIf True = Me.RadioButton12.Checked Then
                list.Add(Me.RadioButton12.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton13.Checked Then
                list.Add(Me.RadioButton13.Text)
            ElseIf True = Me.RadioButton14.Checked Then
                list.Add(Me.RadioButton14.Text)
            ElseIf True = Me.RadioButton15.Checked Then
                list.Add(Me.RadioButton15.Text)
            Else
                list.Add("")
            End If

            If True = Me.RadioButton16.Checked Then
                list.Add(Me.RadioButton16.Text)
            ElseIf True = Me.RadioButton17.Checked Then
                list.Add(Me.RadioButton17.Text)
            ElseIf True = Me.RadioButton18.Checked Then
                list.Add(Me.RadioButton18.Text)
            Else
                list.Add("")
            End If

            'シナリオpkリスト
            For i As Integer = 0 To 19
                ' Clearing a slot and saving writes 0 over the old pk in that column, as the
                ' update sets all twenty columns every time.
                If scenarioTable.Item(i) Is Nothing Then
                    list.Add(0)
                Else
                    list.Add(scenarioTable.Item(i).pk)
                End If
            Next

            '商品pkリスト
            For i As Integer = 0 To 2
                ' All three product pk columns are likewise overwritten, with 0 for each empty
                ' slot.
                If productTable.Item(i) Is Nothing Then
                    list.Add(0)
                Else
                    list.Add(productTable.Item(i).pk)
                End If
            Next

            ' The text fields below repeat the insert order exactly; a change to one branch must
            ' be made in the other as well.
            list.Add(Me.TextBox101.Text) '提携先名称
            ' The text of ComboBox1 here too.
            list.Add(Me.ComboBox1.Text) '敬称
            list.Add(Me.TextBox102.Text) '提出日

            list.Add(Me.TextBox103.Text) 'はじめに

            list.Add(Me.TextBox104.Text) '提案シナリオ1
            list.Add(Me.TextBox105.Text) '提案シナリオ2
            list.Add(Me.TextBox106.Text) '提案シナリオ3
            list.Add(Me.TextBox107.Text) '提案シナリオ4
            list.Add(Me.TextBox108.Text) '提案シナリオ5
            list.Add(Me.TextBox109.Text) '提案シナリオ6
            list.Add(Me.TextBox110.Text) '提案シナリオ7
            list.Add(Me.TextBox111.Text) '提案シナリオ8
            list.Add(Me.TextBox112.Text) '提案シナリオ9
            list.Add(Me.TextBox113.Text) '提案シナリオ10
            list.Add(Me.TextBox114.Text) '提案シナリオ11
            list.Add(Me.TextBox115.Text) '提案シナリオ12
            list.Add(Me.TextBox116.Text) '提案シナリオ13
            list.Add(Me.TextBox117.Text) '提案シナリオ14
            list.Add(Me.TextBox118.Text) '提案シナリオ15
            list.Add(Me.TextBox119.Text) '提案シナリオ16
            list.Add(Me.TextBox120.Text) '提案シナリオ17
            list.Add(Me.TextBox121.Text) '提案シナリオ18
            list.Add(Me.TextBox122.Text) '提案シナリオ19
            list.Add(Me.TextBox123.Text) '提案シナリオ20

            list.Add(Me.TextBox124.Text) '商品1
            list.Add(Me.TextBox125.Text) '商品2
            list.Add(Me.TextBox126.Text) '商品3

            list.Add(Me.TextBox127.Text) '会社名
            list.Add(Me.TextBox128.Text) '部署名
            list.Add(Me.TextBox129.Text) '氏名
            list.Add(Me.TextBox130.Text) '郵便番号
            list.Add(Me.TextBox131.Text) '住所
            list.Add(Me.TextBox132.Text) 'TEL
            list.Add(Me.TextBox133.Text) 'FAX
            list.Add(Me.TextBox134.Text) '携帯番号
            ' Email is the last SET value; proposalPk is added after it to fill the final
            ' placeholder in WHERE pk = ?, so only that row is changed.
            list.Add(Me.TextBox135.Text) 'Email

            '提案pk
            list.Add(proposalPk)

        End If

        ' A False result and a thrown exception both show a message and keep the window open.
        Try
            'SQL実行
            If AccessDB.ExecuteSql(sql, list) Then
                '成功した場合
                MessageBox.Show("提案情報を保存しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                '失敗した場合
                MessageBox.Show("データ更新に失敗しました。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A False result from ExecuteSql keeps the form open so the user can retry or
                ' cancel on the next close.
                e.Cancel = True
            End If
        Catch ex As Exception
            ' Any exception from building or running the statement is caught here, and its own
            ' message is shown instead of the fixed failure text.
            MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Because the exception is caught, the handler still runs on to the disconnect below,
            ' so the connection is closed on every outcome of the save.
            e.Cancel = True
        End Try

        'データベースとの接続を切る
        AccessDB.Disconnect()
    End Sub

End Class
