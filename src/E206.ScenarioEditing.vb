' Lets the user reorder and delete entries in several fixed-size lists on a form. Each list is a
' column of checkboxes whose captions name the entries, a parallel column of textboxes, and a
' range of slots in scenarioTable or productTable. In the four groups starting at CheckBox34,
' CheckedChanged handlers clear the other boxes whenever one is checked. The paired up and down
' button handlers swap the checked entry with its neighbour in all three places at once, so
' caption, textbox and table slot stay aligned. The delete button blanks the checked rows of the
' first scenario column and then calls setItems, which rebuilds the summary textboxes from the
' captions and E203.employee; a tab click handler switches Button1 between two roles.
Partial Public Class E206
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for CheckBox34 through CheckBox38, the selectors for scenario slots 5 to 9, and makes
    ''' them behave as one radio group: when one becomes checked the other four are cleared.
    ''' Clearing a box raises this handler again for that box, but its Checked is then False, so the
    ''' nested call does nothing and the chain stops after one level.
    ''' </summary>
    Private Sub CheckBox34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    CheckBox34.CheckedChanged, _
    CheckBox35.CheckedChanged, _
    CheckBox36.CheckedChanged, _
    CheckBox37.CheckedChanged, _
    CheckBox38.CheckedChanged

        ' The cast relies on every handled sender being a CheckBox, as all five controls in the
        ' Handles clause are; any other sender would make DirectCast throw.
        Dim cb As CheckBox = DirectCast(sender, CheckBox)

        ' A box being cleared raises CheckedChanged as well; skipping that case keeps a cleared
        ' box from touching its siblings.
        If cb.Checked Then
            ' The loop with Select Case visits the five boxes in order 0 to 4, and each case
            ' clears its box unless it is the sender, so when the loop ends the sender is the only
            ' checked box in the group.
            For i As Integer = 0 To 4
                Select Case i
                    Case 0
                        If cb IsNot CheckBox34 Then
                            CheckBox34.Checked = False
                        End If
                    Case 1
                        If cb IsNot CheckBox35 Then
                            CheckBox35.Checked = False
                        End If
                    Case 2
                        If cb IsNot CheckBox36 Then
                            CheckBox36.Checked = False
                        End If
                    Case 3
                        If cb IsNot CheckBox37 Then
                            CheckBox37.Checked = False
                        End If
                    Case 4
                        If cb IsNot CheckBox38 Then
                            CheckBox38.Checked = False
                        End If
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same one-checked-at-a-time rule for CheckBox39 to CheckBox41, which select productTable
    ''' slots 0 to 2 rather than scenario slots.
    ''' </summary>
    Private Sub CheckBox39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    CheckBox39.CheckedChanged, _
    CheckBox40.CheckedChanged, _
    CheckBox41.CheckedChanged

        Dim cb As CheckBox = DirectCast(sender, CheckBox)

        If cb.Checked Then
            ' Three iterations, one per box; for example, checking CheckBox40 clears CheckBox39
            ' and CheckBox41 and leaves CheckBox40 set.
            For i As Integer = 0 To 2
                Select Case i
                    Case 0
                        If cb IsNot CheckBox39 Then
                            CheckBox39.Checked = False
                        End If
                    Case 1
                        If cb IsNot CheckBox40 Then
                            CheckBox40.Checked = False
                        End If
                    Case 2
                        If cb IsNot CheckBox41 Then
                            CheckBox41.Checked = False
                        End If
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Radio-group behaviour for CheckBox42 to CheckBox46, the selectors for scenario slots 10 to
    ''' 14 that Button18 and Button17 move.
    ''' </summary>
    Private Sub CheckBox42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox42.CheckedChanged, _
                CheckBox43.CheckedChanged, _
                CheckBox44.CheckedChanged, _
                CheckBox45.CheckedChanged, _
                CheckBox46.CheckedChanged

        Dim cb As CheckBox = DirectCast(sender, CheckBox)

        If cb.Checked Then
            For i As Integer = 0 To 4
                Select Case i
                    Case 0
                        If cb IsNot CheckBox42 Then
                            CheckBox42.Checked = False
                        End If
                    Case 1
                        If cb IsNot CheckBox43 Then
                            CheckBox43.Checked = False
                        End If
                    Case 2
                        If cb IsNot CheckBox44 Then
                            CheckBox44.Checked = False
                        End If
                    Case 3
                        If cb IsNot CheckBox45 Then
                            CheckBox45.Checked = False
                        End If
                    Case 4
                        If cb IsNot CheckBox46 Then
                            CheckBox46.Checked = False
                        End If
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Radio-group behaviour for CheckBox47 to CheckBox51, the selectors for scenario slots 15 to
    ''' 19 that Button47 and the Button33 handler move.
    ''' </summary>
    Private Sub CheckBox47_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox47.CheckedChanged, _
                CheckBox48.CheckedChanged, _
                CheckBox49.CheckedChanged, _
                CheckBox50.CheckedChanged, _
                CheckBox51.CheckedChanged

        Dim cb As CheckBox = DirectCast(sender, CheckBox)

        If cb.Checked Then
            For i As Integer = 0 To 4
                Select Case i
                    Case 0
                        If cb IsNot CheckBox47 Then
                            CheckBox47.Checked = False
                        End If
                    Case 1
                        If cb IsNot CheckBox48 Then
                            CheckBox48.Checked = False
                        End If
                    Case 2
                        If cb IsNot CheckBox49 Then
                            CheckBox49.Checked = False
                        End If
                    Case 3
                        If cb IsNot CheckBox50 Then
                            CheckBox50.Checked = False
                        End If
                    Case 4
                        If cb IsNot CheckBox51 Then
                            CheckBox51.Checked = False
                        End If
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Moves the checked entry of the CheckBox29 to CheckBox33 column one place toward CheckBox29
    ''' (slot 0). Each branch swaps three things with the row above: the checkbox captions, the
    ''' matching TextBox104 to TextBox108 texts and the two scenarioTable slots. It then moves the
    ''' checkmark, so the same entry stays selected for repeated clicks. Example: with CheckBox31
    ''' checked, slots 1 and 2 trade places and CheckBox30 ends up checked. If CheckBox29 is
    ''' checked, or none is, no branch matches and the click does nothing.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Temporary holder reused for both the caption swap and the textbox swap in whichever
        ' branch runs.
        Dim t As String = ""

        ' The ElseIf chain tests CheckBox30 first, so if several boxes in this column were checked
        ' only the highest one moves, and at most one swap happens per click.
        If CheckBox30.Checked Then
            t = CheckBox29.Text
            CheckBox29.Text = CheckBox30.Text
            CheckBox30.Text = t
            CheckBox30.Checked = False
            CheckBox29.Checked = True

            t = TextBox104.Text
            TextBox104.Text = TextBox105.Text
            TextBox105.Text = t

            ' The swap goes through w so neither entry is lost; DirectCast throws
            ' InvalidCastException if the slot holds an object that is not ScenarioData, while a
            ' Nothing entry passes through.
            Dim w As ScenarioData = DirectCast(scenarioTable(0), ScenarioData)
            scenarioTable(0) = scenarioTable(1)
            scenarioTable(1) = w

        ElseIf CheckBox31.Checked Then
            t = CheckBox30.Text
            CheckBox30.Text = CheckBox31.Text
            CheckBox31.Text = t
            CheckBox31.Checked = False
            CheckBox30.Checked = True

            t = TextBox105.Text
            TextBox105.Text = TextBox106.Text
            TextBox106.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(1), ScenarioData)
            scenarioTable(1) = scenarioTable(2)
            scenarioTable(2) = w

        ElseIf CheckBox32.Checked Then
            t = CheckBox31.Text
            CheckBox31.Text = CheckBox32.Text
            CheckBox32.Text = t
            CheckBox32.Checked = False
            CheckBox31.Checked = True

            t = TextBox106.Text
            TextBox106.Text = TextBox107.Text
            TextBox107.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(2), ScenarioData)
            scenarioTable(2) = scenarioTable(3)
            scenarioTable(3) = w

        ElseIf CheckBox33.Checked Then
            t = CheckBox32.Text
            CheckBox32.Text = CheckBox33.Text
            CheckBox33.Text = t
            CheckBox33.Checked = False
            CheckBox32.Checked = True

            t = TextBox107.Text
            TextBox107.Text = TextBox108.Text
            TextBox108.Text = t

            ' Last branch: CheckBox33 is the bottom row, so moving it up exchanges slots 3 and 4.
            Dim w As ScenarioData = DirectCast(scenarioTable(3), ScenarioData)
            scenarioTable(3) = scenarioTable(4)
            scenarioTable(4) = w

        End If

    End Sub

    ''' <summary>
    ''' Mirror of Button3_Click that moves the checked entry of the CheckBox29 column one place
    ''' toward CheckBox33 (slot 4). CheckBox33 has no branch because the bottom row cannot move
    ''' further down. Example: with CheckBox29 checked, its caption and TextBox104 text trade with
    ''' CheckBox30 and TextBox105, scenarioTable(0) and (1) trade, and CheckBox30 becomes checked.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim t As String = ""

        ' Tested from the top down, so the first checked box from CheckBox29 onward is the one
        ' moved.
        If CheckBox29.Checked Then
            t = CheckBox30.Text
            CheckBox30.Text = CheckBox29.Text
            CheckBox29.Text = t
            CheckBox29.Checked = False
            CheckBox30.Checked = True

            t = TextBox105.Text
            TextBox105.Text = TextBox104.Text
            TextBox104.Text = t

            ' Here w takes the lower slot's entry first; the result is the same exchange as in
            ' Button3_Click, read from the other side.
            Dim w As ScenarioData = DirectCast(scenarioTable(1), ScenarioData)
            scenarioTable(1) = scenarioTable(0)
            scenarioTable(0) = w

        ElseIf CheckBox30.Checked Then
            t = CheckBox31.Text
            CheckBox31.Text = CheckBox30.Text
            CheckBox30.Text = t
            CheckBox30.Checked = False
            CheckBox31.Checked = True

            t = TextBox106.Text
            TextBox106.Text = TextBox105.Text
            TextBox105.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(2), ScenarioData)
            scenarioTable(2) = scenarioTable(1)
            scenarioTable(1) = w

        ElseIf CheckBox31.Checked Then
            t = CheckBox32.Text
            CheckBox32.Text = CheckBox31.Text
            CheckBox31.Text = t
            CheckBox31.Checked = False
            CheckBox32.Checked = True

            t = TextBox107.Text
            TextBox107.Text = TextBox106.Text
            TextBox106.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(3), ScenarioData)
            scenarioTable(3) = scenarioTable(2)
            scenarioTable(2) = w

        ElseIf CheckBox32.Checked Then
            t = CheckBox33.Text
            CheckBox33.Text = CheckBox32.Text
            CheckBox32.Text = t
            CheckBox32.Checked = False
            CheckBox33.Checked = True

            t = TextBox108.Text
            TextBox108.Text = TextBox107.Text
            TextBox107.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(4), ScenarioData)
            scenarioTable(4) = scenarioTable(3)
            scenarioTable(3) = w

        End If
    End Sub

    ''' <summary>
    ''' Moves the checked entry of CheckBox34 to CheckBox38 one place up, swapping captions,
    ''' TextBox109 to TextBox113 texts and scenarioTable slots 5 to 9. Because the group's
    ''' CheckedChanged handler clears siblings, the ElseIf order matters only if more than one box
    ''' is set.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click

        Dim t As String = ""

        If CheckBox35.Checked Then
            t = CheckBox34.Text
            CheckBox34.Text = CheckBox35.Text
            CheckBox35.Text = t
            ' The source is unchecked here before the target is checked, so only the moved entry
            ' stays checked.
            CheckBox35.Checked = False
            CheckBox34.Checked = True

            t = TextBox109.Text
            TextBox109.Text = TextBox110.Text
            TextBox110.Text = t

            ' Slot numbers are offset by 5 in this group: CheckBox34 pairs with scenarioTable(5)
            ' and CheckBox38 with scenarioTable(9).
            Dim w As ScenarioData = DirectCast(scenarioTable(5), ScenarioData)
            scenarioTable(5) = scenarioTable(6)
            scenarioTable(6) = w

        ElseIf CheckBox36.Checked Then
            t = CheckBox35.Text
            CheckBox35.Text = CheckBox36.Text
            CheckBox36.Text = t
            CheckBox36.Checked = False
            CheckBox35.Checked = True

            t = TextBox110.Text
            TextBox110.Text = TextBox111.Text
            TextBox111.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(6), ScenarioData)
            scenarioTable(6) = scenarioTable(7)
            scenarioTable(7) = w

        ElseIf CheckBox37.Checked Then
            t = CheckBox36.Text
            CheckBox36.Text = CheckBox37.Text
            CheckBox37.Text = t
            CheckBox37.Checked = False
            CheckBox36.Checked = True

            t = TextBox111.Text
            TextBox111.Text = TextBox112.Text
            TextBox112.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(7), ScenarioData)
            scenarioTable(7) = scenarioTable(8)
            scenarioTable(8) = w

        ElseIf CheckBox38.Checked Then
            t = CheckBox37.Text
            CheckBox37.Text = CheckBox38.Text
            CheckBox38.Text = t
            CheckBox38.Checked = False
            CheckBox37.Checked = True

            t = TextBox112.Text
            TextBox112.Text = TextBox113.Text
            TextBox113.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(8), ScenarioData)
            scenarioTable(8) = scenarioTable(9)
            scenarioTable(9) = w

        End If

    End Sub

    ''' <summary>
    ''' Moves the checked entry of the CheckBox34 column one place down; CheckBox38 is the last row
    ''' and has no branch. Example: with CheckBox36 checked, its caption trades with CheckBox37,
    ''' TextBox111 with TextBox112, scenarioTable(7) with scenarioTable(8), and CheckBox37 ends up
    ''' checked.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click

        Dim t As String = ""

        If CheckBox34.Checked Then
            t = CheckBox35.Text
            CheckBox35.Text = CheckBox34.Text
            CheckBox34.Text = t
            CheckBox34.Checked = False
            CheckBox35.Checked = True

            t = TextBox110.Text
            TextBox110.Text = TextBox109.Text
            TextBox109.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(6), ScenarioData)
            scenarioTable(6) = scenarioTable(5)
            scenarioTable(5) = w

        ElseIf CheckBox35.Checked Then
            t = CheckBox36.Text
            CheckBox36.Text = CheckBox35.Text
            CheckBox35.Text = t
            CheckBox35.Checked = False
            CheckBox36.Checked = True

            t = TextBox111.Text
            TextBox111.Text = TextBox110.Text
            TextBox110.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(7), ScenarioData)
            scenarioTable(7) = scenarioTable(6)
            scenarioTable(6) = w

        ElseIf CheckBox36.Checked Then
            t = CheckBox37.Text
            CheckBox37.Text = CheckBox36.Text
            CheckBox36.Text = t
            CheckBox36.Checked = False
            CheckBox37.Checked = True

            t = TextBox112.Text
            TextBox112.Text = TextBox111.Text
            TextBox111.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(8), ScenarioData)
            scenarioTable(8) = scenarioTable(7)
            scenarioTable(7) = w

        ElseIf CheckBox37.Checked Then
            t = CheckBox38.Text
            CheckBox38.Text = CheckBox37.Text
            CheckBox37.Text = t
            CheckBox37.Checked = False
            CheckBox38.Checked = True

            t = TextBox113.Text
            TextBox113.Text = TextBox112.Text
            TextBox112.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(9), ScenarioData)
            scenarioTable(9) = scenarioTable(8)
            scenarioTable(8) = w

        End If
    End Sub

    ''' <summary>
    ''' Moves the checked product entry among CheckBox39 to CheckBox41 one place up, keeping the
    ''' captions, TextBox124 to TextBox126 and productTable slots 0 to 2 in step. With only three
    ''' rows there are two branches, since CheckBox39 cannot move up.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click

        Dim t As String = ""

        If CheckBox40.Checked Then
            t = CheckBox39.Text
            CheckBox39.Text = CheckBox40.Text
            CheckBox40.Text = t
            CheckBox40.Checked = False
            CheckBox39.Checked = True

            t = TextBox124.Text
            TextBox124.Text = TextBox125.Text
            TextBox125.Text = t

            ' Product slots are cast to ProductData, not ScenarioData; the product handlers touch
            ' only productTable and keep the two tables apart.
            Dim w As ProductData = DirectCast(productTable(0), ProductData)
            productTable(0) = productTable(1)
            productTable(1) = w

        ElseIf CheckBox41.Checked Then
            t = CheckBox40.Text
            CheckBox40.Text = CheckBox41.Text
            CheckBox41.Text = t
            CheckBox41.Checked = False
            CheckBox40.Checked = True

            t = TextBox125.Text
            TextBox125.Text = TextBox126.Text
            TextBox126.Text = t

            Dim w As ProductData = DirectCast(productTable(1), ProductData)
            productTable(1) = productTable(2)
            productTable(2) = w

        End If
    End Sub

    ''' <summary>
    ''' Moves the checked product entry one place down. For example, with CheckBox40 checked,
    ''' productTable(1) and (2) trade places and CheckBox41 ends up checked. CheckBox41 itself has
    ''' no branch.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        Dim t As String = ""

        If CheckBox39.Checked Then
            t = CheckBox40.Text
            CheckBox40.Text = CheckBox39.Text
            CheckBox39.Text = t
            CheckBox39.Checked = False
            CheckBox40.Checked = True

            t = TextBox125.Text
            TextBox125.Text = TextBox124.Text
            TextBox124.Text = t

            Dim w As ProductData = DirectCast(productTable(1), ProductData)
            productTable(1) = productTable(0)
            productTable(0) = w

        ElseIf CheckBox40.Checked Then
            t = CheckBox41.Text
            CheckBox41.Text = CheckBox40.Text
            CheckBox40.Text = t
            CheckBox40.Checked = False
            CheckBox41.Checked = True

            t = TextBox126.Text
            TextBox126.Text = TextBox125.Text
            TextBox125.Text = t

            Dim w As ProductData = DirectCast(productTable(2), ProductData)
            productTable(2) = productTable(1)
            productTable(1) = w

        End If
    End Sub

    ''' <summary>
    ''' Moves the checked entry of CheckBox42 to CheckBox46 one place up. These rows map to
    ''' TextBox114 to TextBox118 and scenarioTable slots 10 to 14, an offset of 10 from the top row.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        Dim t As String = ""

        If CheckBox43.Checked Then
            t = CheckBox42.Text
            CheckBox42.Text = CheckBox43.Text
            CheckBox43.Text = t
            CheckBox43.Checked = False
            CheckBox42.Checked = True

            t = TextBox114.Text
            TextBox114.Text = TextBox115.Text
            TextBox115.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(10), ScenarioData)
            scenarioTable(10) = scenarioTable(11)
            scenarioTable(11) = w

        ElseIf CheckBox44.Checked Then
            t = CheckBox43.Text
            CheckBox43.Text = CheckBox44.Text
            CheckBox44.Text = t
            CheckBox44.Checked = False
            CheckBox43.Checked = True

            t = TextBox115.Text
            TextBox115.Text = TextBox116.Text
            TextBox116.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(11), ScenarioData)
            scenarioTable(11) = scenarioTable(12)
            scenarioTable(12) = w

        ElseIf CheckBox45.Checked Then
            t = CheckBox44.Text
            CheckBox44.Text = CheckBox45.Text
            CheckBox45.Text = t
            CheckBox45.Checked = False
            CheckBox44.Checked = True

            t = TextBox116.Text
            TextBox116.Text = TextBox117.Text
            TextBox117.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(12), ScenarioData)
            scenarioTable(12) = scenarioTable(13)
            scenarioTable(13) = w

        ElseIf CheckBox46.Checked Then
            t = CheckBox45.Text
            CheckBox45.Text = CheckBox46.Text
            CheckBox46.Text = t
            CheckBox46.Checked = False
            CheckBox45.Checked = True

            t = TextBox117.Text
            TextBox117.Text = TextBox118.Text
            TextBox118.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(13), ScenarioData)
            scenarioTable(13) = scenarioTable(14)
            scenarioTable(14) = w

        End If
    End Sub

    ''' <summary>
    ''' Moves the checked entry of the CheckBox42 column one place down; CheckBox46 is the last row
    ''' and has no branch. Example: with CheckBox45 checked, scenarioTable(13) and (14) trade and
    ''' CheckBox46 becomes checked.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        Dim t As String = ""

        If CheckBox42.Checked Then
            t = CheckBox43.Text
            CheckBox43.Text = CheckBox42.Text
            CheckBox42.Text = t
            CheckBox42.Checked = False
            CheckBox43.Checked = True

            t = TextBox115.Text
            TextBox115.Text = TextBox114.Text
            TextBox114.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(11), ScenarioData)
            scenarioTable(11) = scenarioTable(10)
            scenarioTable(10) = w

        ElseIf CheckBox43.Checked Then
            t = CheckBox44.Text
            CheckBox44.Text = CheckBox43.Text
            CheckBox43.Text = t
            CheckBox43.Checked = False
            CheckBox44.Checked = True

            t = TextBox116.Text
            TextBox116.Text = TextBox115.Text
            TextBox115.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(12), ScenarioData)
            scenarioTable(12) = scenarioTable(11)
            scenarioTable(11) = w

        ElseIf CheckBox44.Checked Then
            t = CheckBox45.Text
            CheckBox45.Text = CheckBox44.Text
            CheckBox44.Text = t
            CheckBox44.Checked = False
            CheckBox45.Checked = True

            t = TextBox117.Text
            TextBox117.Text = TextBox116.Text
            TextBox116.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(13), ScenarioData)
            scenarioTable(13) = scenarioTable(12)
            scenarioTable(12) = w

        ElseIf CheckBox45.Checked Then
            t = CheckBox46.Text
            CheckBox46.Text = CheckBox45.Text
            CheckBox45.Text = t
            CheckBox45.Checked = False
            CheckBox46.Checked = True

            t = TextBox118.Text
            TextBox118.Text = TextBox117.Text
            TextBox117.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(14), ScenarioData)
            scenarioTable(14) = scenarioTable(13)
            scenarioTable(13) = w

        End If
    End Sub

    ''' <summary>
    ''' Moves the checked entry of CheckBox47 to CheckBox51 one place up. These rows map to
    ''' TextBox119 to TextBox123 and scenarioTable slots 15 to 19.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click

        Dim t As String = ""

        If CheckBox48.Checked Then
            t = CheckBox47.Text
            CheckBox47.Text = CheckBox48.Text
            CheckBox48.Text = t
            CheckBox48.Checked = False
            CheckBox47.Checked = True

            t = TextBox119.Text
            TextBox119.Text = TextBox120.Text
            TextBox120.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(15), ScenarioData)
            scenarioTable(15) = scenarioTable(16)
            scenarioTable(16) = w

        ElseIf CheckBox49.Checked Then
            t = CheckBox48.Text
            CheckBox48.Text = CheckBox49.Text
            CheckBox49.Text = t
            CheckBox49.Checked = False
            CheckBox48.Checked = True

            t = TextBox120.Text
            TextBox120.Text = TextBox121.Text
            TextBox121.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(16), ScenarioData)
            scenarioTable(16) = scenarioTable(17)
            scenarioTable(17) = w

        ElseIf CheckBox50.Checked Then
            t = CheckBox49.Text
            CheckBox49.Text = CheckBox50.Text
            CheckBox50.Text = t
            CheckBox50.Checked = False
            CheckBox49.Checked = True

            t = TextBox121.Text
            TextBox121.Text = TextBox122.Text
            TextBox122.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(17), ScenarioData)
            scenarioTable(17) = scenarioTable(18)
            scenarioTable(18) = w

        ElseIf CheckBox51.Checked Then
            t = CheckBox50.Text
            CheckBox50.Text = CheckBox51.Text
            CheckBox51.Text = t
            CheckBox51.Checked = False
            CheckBox50.Checked = True

            t = TextBox122.Text
            TextBox122.Text = TextBox123.Text
            TextBox123.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(18), ScenarioData)
            scenarioTable(18) = scenarioTable(19)
            scenarioTable(19) = w

        End If

    End Sub

    ''' <summary>
    ''' Wired to Button33.Click, whatever the method name says; it moves the checked entry of the
    ''' CheckBox47 column one place down. Example: with CheckBox47 checked, scenarioTable(15) and
    ''' (16) trade and CheckBox48 ends up checked.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click

        Dim t As String = ""

        If CheckBox47.Checked Then
            t = CheckBox48.Text
            CheckBox48.Text = CheckBox47.Text
            CheckBox47.Text = t
            CheckBox47.Checked = False
            CheckBox48.Checked = True

            t = TextBox120.Text
            TextBox120.Text = TextBox119.Text
            TextBox119.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(16), ScenarioData)
            scenarioTable(16) = scenarioTable(15)
            scenarioTable(15) = w

        ElseIf CheckBox48.Checked Then
            t = CheckBox49.Text
            CheckBox49.Text = CheckBox48.Text
            CheckBox48.Text = t
            CheckBox48.Checked = False
            CheckBox49.Checked = True

            t = TextBox121.Text
            TextBox121.Text = TextBox120.Text
            TextBox120.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(17), ScenarioData)
            scenarioTable(17) = scenarioTable(16)
            scenarioTable(16) = w

        ElseIf CheckBox49.Checked Then
            t = CheckBox50.Text
            CheckBox50.Text = CheckBox49.Text
            CheckBox49.Text = t
            CheckBox49.Checked = False
            CheckBox50.Checked = True

            t = TextBox122.Text
            TextBox122.Text = TextBox121.Text
            TextBox121.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(18), ScenarioData)
            scenarioTable(18) = scenarioTable(17)
            scenarioTable(17) = w

        ElseIf CheckBox50.Checked Then
            t = CheckBox51.Text
            CheckBox51.Text = CheckBox50.Text
            CheckBox50.Text = t
            CheckBox50.Checked = False
            CheckBox51.Checked = True

            t = TextBox123.Text
            TextBox123.Text = TextBox122.Text
            TextBox122.Text = t

            Dim w As ScenarioData = DirectCast(scenarioTable(19), ScenarioData)
            scenarioTable(19) = scenarioTable(18)
            scenarioTable(18) = w

        End If

    End Sub

    ''' <summary>
    ''' Refreshes the summary textboxes from current state. TextBox101 copies TextBox74, TextBox102
    ''' gets today's date, TextBox104 to TextBox126 copy the row captions, and TextBox127 to
    ''' TextBox135 copy fields of E203.employee. Because the captions are the source, it has to run
    ''' after caption changes for the summary to match the lists. It always returns True, and the
    ''' shown caller ignores the result.
    ''' </summary>
    Private Function setItems() As Boolean

        TextBox101.Text = TextBox74.Text
        ' In a .NET custom format the slash stands for the current culture's date separator, so
        ' the output is year, month and day in that order with that separator.
        TextBox102.Text = DateTime.Now.ToString("yyyy/MM/dd")

        TextBox104.Text = CheckBox29.Text
        TextBox105.Text = CheckBox30.Text
        TextBox106.Text = CheckBox31.Text
        TextBox107.Text = CheckBox32.Text
        TextBox108.Text = CheckBox33.Text

        TextBox109.Text = CheckBox34.Text
        TextBox110.Text = CheckBox35.Text
        TextBox111.Text = CheckBox36.Text
        TextBox112.Text = CheckBox37.Text
        TextBox113.Text = CheckBox38.Text

        TextBox114.Text = CheckBox42.Text
        TextBox115.Text = CheckBox43.Text
        TextBox116.Text = CheckBox44.Text
        TextBox117.Text = CheckBox45.Text
        TextBox118.Text = CheckBox46.Text

        TextBox119.Text = CheckBox47.Text
        TextBox120.Text = CheckBox48.Text
        TextBox121.Text = CheckBox49.Text
        TextBox122.Text = CheckBox50.Text
        TextBox123.Text = CheckBox51.Text

        ' The product textboxes TextBox124 to TextBox126 take their captions from CheckBox39 to
        ' CheckBox41, while the checkboxes numbered after them, CheckBox42 onward, fed TextBox114
        ' to TextBox123 above.
        TextBox124.Text = CheckBox39.Text
        TextBox125.Text = CheckBox40.Text
        TextBox126.Text = CheckBox41.Text

        ' These fields are read on every call, so changes to E203.employee made before a call
        ' appear in the summary.
        TextBox127.Text = E203.employee.companyName
        TextBox128.Text = E203.employee.branchName
        TextBox129.Text = E203.employee.name
        TextBox130.Text = E203.employee.zipCode
        TextBox131.Text = E203.employee.address
        TextBox132.Text = E203.employee.tel
        TextBox133.Text = E203.employee.fax
        TextBox134.Text = E203.employee.cellPhone
        TextBox135.Text = E203.employee.email

        Return True
    End Function

    ''' <summary>
    ''' Adjusts Button1 and two extra controls to the selected tab. Tabs 0 to 2 hide ComboBox3 and
    ''' Button6 and caption Button1 次へ (Next), while tab 3 shows them and captions it 保存 (Save). An
    ''' index with no case leaves the controls as they were. It runs on the Click event and reads
    ''' SelectedIndex at that moment.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                ComboBox3.Visible = False
                Button6.Visible = False
                Me.Button1.Text = "次へ"
            Case 1
                ComboBox3.Visible = False
                Button6.Visible = False
                Me.Button1.Text = "次へ"
            Case 2
                ComboBox3.Visible = False
                Button6.Visible = False
                Me.Button1.Text = "次へ"
            Case 3
                ComboBox3.Visible = True
                Button6.Visible = True
                Me.Button1.Text = "保存"
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the scenario entries whose delete boxes, CheckBox1 to CheckBox5, are checked; each
    ''' box is tied to scenario slot 0 to 4, to CheckBox29 to CheckBox33 and to TextBox104 to
    ''' TextBox108. With nothing checked it warns and returns before changing any state.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' And evaluates all five operands; the condition is True only when every delete box is
        ' clear.
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False And CheckBox5.Checked = False Then
            ' Warning dialog titled e-提案書 that asks the user to check the items to delete; the
            ' Return that follows leaves tables and captions untouched.
            MessageBox.Show("削除する項目をチェックしてください。", "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Each index i handles slot i: its number is passed to scenarioTable.Remove, and the row's
        ' caption and textbox are blanked. The captions of the other rows are not shifted, so a
        ' deleted row simply shows empty. For example, with CheckBox2 and CheckBox4 checked,
        ' Remove gets 1 and 3, and CheckBox30 and CheckBox32 become empty.
        For i As Integer = 0 To 4
            Select Case i
                Case 0
                    If CheckBox1.Checked = True Then
                        scenarioTable.Remove(0)
                        CheckBox29.Text = ""
                        TextBox104.Text = ""
                    End If
                Case 1
                    If CheckBox2.Checked = True Then
                        scenarioTable.Remove(1)
                        CheckBox30.Text = ""
                        TextBox105.Text = ""
                    End If
                Case 2
                    If CheckBox3.Checked = True Then
                        scenarioTable.Remove(2)
                        CheckBox31.Text = ""
                        TextBox106.Text = ""
                    End If
                Case 3
                    If CheckBox4.Checked = True Then
                        scenarioTable.Remove(3)
                        CheckBox32.Text = ""
                        TextBox107.Text = ""
                    End If
                Case 4
                    If CheckBox5.Checked = True Then
                        scenarioTable.Remove(4)
                        CheckBox33.Text = ""
                        TextBox108.Text = ""
                    End If
            End Select
        Next

        ' Rebuilds every summary textbox from the updated captions, so blanked rows come through
        ' as empty text, and it also refreshes the date and employee fields.
        setItems()

    End Sub

End Class
