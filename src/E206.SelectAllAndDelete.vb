' Backs the bulk-select and delete controls of the E206 form, plus the birthday text box. Each
' group has a master checkbox whose CheckedChanged handler copies its state onto the group's item
' checkboxes. Each group also has a button that, for each checked item, removes a fixed-numbered
' entry from scenarioTable or productTable, blanks the paired checkbox caption and text box, and
' then calls setItems once at the end. The numbers are disjoint: products use 0 to 2, the first
' scenario group 5 to 9, needs 10 to 14, and scenes 15 to 19. The birthday box accepts only digits
' and inserts the slashes itself when the length reaches 4 and 7.
Imports System.Data.OleDb
Imports WindowsApplication1.AccessDB

Partial Public Class E206
    Inherits System.Windows.Forms.Form

    'シナリオ項目全選択チェックボックスの処理
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' Both branches write every item checkbox, so unchecking the master also clears items the
        ' user ticked one by one, not just those the master set.
        If CheckBox6.Checked Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
            CheckBox4.Checked = True
            CheckBox5.Checked = True
        Else
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
        End If
    End Sub

    '選択されたシナリオを削除する処理
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        ' Non-short-circuit And reads all five boxes; the warning appears and nothing is removed
        ' only when none of CheckBox19 to CheckBox23 is ticked.
        If CheckBox19.Checked = False And CheckBox20.Checked = False And CheckBox21.Checked = False And CheckBox22.Checked = False And CheckBox23.Checked = False Then
            MessageBox.Show("削除する項目をチェックしてください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The loop with Select Case visits each slot once, in order 0 to 4, so it behaves like
        ' five independent If blocks. Slot i passes i + 5 to scenarioTable.Remove; for example,
        ' slot 2 (CheckBox21) removes 7 and blanks CheckBox36 and TextBox111.
        For i = 0 To 4
            Select Case i
                '商品名１が選択されている場合
                Case 0
                    If CheckBox19.Checked = True Then
                        scenarioTable.Remove(5)
                        CheckBox34.Text = ""
                        TextBox109.Text = ""
                    End If
                Case 1
                    If CheckBox20.Checked = True Then
                        scenarioTable.Remove(6)
                        CheckBox35.Text = ""
                        TextBox110.Text = ""
                    End If
                Case 2
                    If CheckBox21.Checked = True Then
                        scenarioTable.Remove(7)
                        CheckBox36.Text = ""
                        TextBox111.Text = ""
                    End If
                Case 3
                    If CheckBox22.Checked = True Then
                        scenarioTable.Remove(8)
                        CheckBox37.Text = ""
                        TextBox112.Text = ""
                    End If
                Case 4
                    If CheckBox23.Checked = True Then
                        scenarioTable.Remove(9)
                        CheckBox38.Text = ""
                        TextBox113.Text = ""
                    End If
            End Select
        Next

        ' Called once after all removals, so the display is rebuilt a single time even when
        ' several slots were deleted.
        setItems()

    End Sub

    '商品名１全選択チェックボックスの処理
    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        ' Same all-or-nothing copy as the scenario master: the five product-name-1 item boxes
        ' always end up matching CheckBox24.
        If CheckBox24.Checked Then
            CheckBox19.Checked = True
            CheckBox20.Checked = True
            CheckBox21.Checked = True
            CheckBox22.Checked = True
            CheckBox23.Checked = True
        Else
            CheckBox19.Checked = False
            CheckBox20.Checked = False
            CheckBox21.Checked = False
            CheckBox22.Checked = False
            CheckBox23.Checked = False
        End If
    End Sub

    '選択された商品を削除する処理
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' Only three product slots exist, so this guard checks just CheckBox13 to CheckBox15.
        If CheckBox13.Checked = False And CheckBox14.Checked = False And CheckBox15.Checked = False Then
            MessageBox.Show("削除する項目をチェックしてください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Product slot i passes i itself to productTable.Remove; for example, slot 0 (CheckBox13)
        ' removes 0 and clears CheckBox39 and TextBox124.
        For i = 0 To 2
            Select Case i
                '商品名１が選択されている場合
                Case 0
                    If CheckBox13.Checked = True Then
                        productTable.Remove(0)
                        CheckBox39.Text = ""
                        TextBox124.Text = ""
                    End If
                Case 1
                    If CheckBox14.Checked = True Then
                        productTable.Remove(1)
                        CheckBox40.Text = ""
                        TextBox125.Text = ""
                    End If
                Case 2
                    If CheckBox15.Checked = True Then
                        productTable.Remove(2)
                        CheckBox41.Text = ""
                        TextBox126.Text = ""
                    End If
            End Select
        Next

        setItems()

    End Sub

    '商品全選択チェックボックスの処理
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        ' The three product item boxes follow CheckBox18 in both directions.
        If CheckBox18.Checked Then
            CheckBox13.Checked = True
            CheckBox14.Checked = True
            CheckBox15.Checked = True
        Else
            CheckBox13.Checked = False
            CheckBox14.Checked = False
            CheckBox15.Checked = False
        End If
    End Sub

    '選択されたニーズを削除する処理
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If CheckBox7.Checked = False And CheckBox8.Checked = False And CheckBox9.Checked = False And CheckBox10.Checked = False And CheckBox11.Checked = False Then
            MessageBox.Show("削除する項目をチェックしてください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Slot i passes i + 10 to scenarioTable.Remove and also removes the needsTable entry keyed
        ' by the caption of the matching checkbox. For example, slot 0 removes 10 and the
        ' needsTable entry named by CheckBox42.Text.
        For i = 0 To 4
            Select Case i
                '分野１が選択されている場合
                Case 0
                    If CheckBox7.Checked = True Then
                        scenarioTable.Remove(10)
                        ' The needsTable removal must run before the caption is blanked on the
                        ' next line; swapping them would pass an empty string as the key and leave
                        ' the captioned entry in needsTable.
                        needsTable.Remove(CheckBox42.Text)
                        CheckBox42.Text = ""
                        TextBox114.Text = ""
                    End If
                Case 1
                    If CheckBox8.Checked = True Then
                        scenarioTable.Remove(11)
                        needsTable.Remove(CheckBox43.Text)
                        CheckBox43.Text = ""
                        TextBox115.Text = ""
                    End If
                Case 2
                    If CheckBox9.Checked = True Then
                        scenarioTable.Remove(12)
                        needsTable.Remove(CheckBox44.Text)
                        CheckBox44.Text = ""
                        TextBox116.Text = ""
                    End If
                Case 3
                    If CheckBox10.Checked = True Then
                        scenarioTable.Remove(13)
                        needsTable.Remove(CheckBox45.Text)
                        CheckBox45.Text = ""
                        TextBox117.Text = ""
                    End If
                Case 4
                    If CheckBox11.Checked = True Then
                        scenarioTable.Remove(14)
                        needsTable.Remove(CheckBox46.Text)
                        CheckBox46.Text = ""
                        TextBox118.Text = ""
                    End If
            End Select
        Next

        setItems()

    End Sub

    '分野１全選択チェックボックスの処理
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            CheckBox7.Checked = True
            CheckBox8.Checked = True
            CheckBox9.Checked = True
            CheckBox10.Checked = True
            CheckBox11.Checked = True
        Else
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
            CheckBox10.Checked = False
            CheckBox11.Checked = False
        End If
    End Sub

    '選択されたシーンを削除する処理
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        ' The scene group uses CheckBox16, CheckBox17 and CheckBox25 to CheckBox27 rather than a
        ' continuous run of names, so any edit to this guard must keep these five.
        If CheckBox16.Checked = False And CheckBox17.Checked = False And CheckBox25.Checked = False And CheckBox26.Checked = False And CheckBox27.Checked = False Then
            MessageBox.Show("削除する項目をチェックしてください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Slot i passes i + 15 to scenarioTable.Remove; for example, slot 3 (CheckBox26) removes
        ' 18 and blanks CheckBox50 and TextBox122.
        For i = 0 To 4
            Select Case i
                '文１が選択されている場合
                Case 0
                    If CheckBox16.Checked = True Then
                        scenarioTable.Remove(15)
                        CheckBox47.Text = ""
                        TextBox119.Text = ""
                    End If
                Case 1
                    If CheckBox17.Checked = True Then
                        scenarioTable.Remove(16)
                        CheckBox48.Text = ""
                        TextBox120.Text = ""
                    End If
                Case 2
                    If CheckBox25.Checked = True Then
                        scenarioTable.Remove(17)
                        CheckBox49.Text = ""
                        TextBox121.Text = ""
                    End If
                Case 3
                    If CheckBox26.Checked = True Then
                        scenarioTable.Remove(18)
                        CheckBox50.Text = ""
                        TextBox122.Text = ""
                    End If
                Case 4
                    If CheckBox27.Checked = True Then
                        scenarioTable.Remove(19)
                        CheckBox51.Text = ""
                        TextBox123.Text = ""
                    End If
            End Select
        Next

        setItems()

    End Sub

    '文１全選択チェックボックスの処理
    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        ' The five scene item boxes, including the non-consecutive CheckBox25 to CheckBox27,
        ' follow CheckBox28 in both directions.
        If CheckBox28.Checked Then
            CheckBox16.Checked = True
            CheckBox17.Checked = True
            CheckBox25.Checked = True
            CheckBox26.Checked = True
            CheckBox27.Checked = True
        Else
            CheckBox16.Checked = False
            CheckBox17.Checked = False
            CheckBox25.Checked = False
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    '誕生日は半角英数字のみ入力可能にする処理
    Private Sub TextBox102_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox102.KeyPress

        ' Suppresses every key except 0 to 9 and Backspace, including the slash, so the only
        ' slashes in the box come from the KeyUp handler below.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    '誕生日は文字列をｙ/MM/dd形式にする処理
    Private Sub TextBox102_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox102.KeyUp
        'スラッシュを挿入する（BackSpaceでスラッシュを消した場合は挿入しない）
        If e.KeyCode <> Keys.Back AndAlso (TextBox102.Text.Trim.Length = 4 OrElse TextBox102.Text.Trim.Length = 7) Then
            ' With the KeyPress filter in place, typing 19900101 reaches "1990" at four
            ' characters, which becomes "1990/", then "1990/01" at seven, which becomes
            ' "1990/01/", ending as 1990/01/01. A Backspace key-up skips this step, so deleting
            ' the slash from "1990/" back to "1990" does not put it back.
            TextBox102.Text &= "/"
            ' Moves the caret past the appended slash; assigning Text sends the caret to the
            ' start, so without this the next digit would land before the date.
            TextBox102.SelectionStart = TextBox102.TextLength
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

End Class
