' Fills the E206 form's client-type choices from the database and turns the form's entries into a
' PowerPoint document. When ComboBox2 changes, the code queries client_type by 提案領域 to relabel
' eighteen radio buttons and six group boxes, then calls getScenarios, getProducts and setItems.
' Choosing a radio button calls only getScenarios and setItems. openPpt reads the text boxes,
' ComboBox1 and productTable entries 0 to 2, and writes them into shapes of the template named by
' ComboBox3, matching each shape by its name. Both change handlers act only once didLoad is True,
' and one handler keeps at most one of CheckBox29 to CheckBox33 checked.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop


Partial Public Class E206
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Always returns True, even when the connection fails or the query throws, so a caller cannot
    ''' tell from the result whether the labels changed. On any failure the user sees a message box
    ''' and the controls keep their previous captions.
    ''' </summary>
    Private Function getProposalItems() As Boolean
        If Not AccessDB.Connect() Then
            MsgBox("DBの接続が失敗しました")
        Else
            Dim sql As String
            sql = "SELECT 大タイプ, 領域, タイプ, 提案領域 FROM client_type "

            Dim params As ArrayList = New ArrayList
            ' The text of ComboBox2, which a continued proposal sets to its saved area, empty ones
            ' included.
            params.Add(ComboBox2.Text)


            ' The query uses a positional OLE DB placeholder. params supplies the values in
            ' the same order as the ? marks.
            sql = sql & "WHERE 提案領域 = ? "

            ' Rows are mapped to controls by position, so the pk order decides the layout: rows 0
            ' to 2 fill the first group box, rows 3 to 5 the second, and so on.
            sql = sql & "ORDER BY pk ASC"

            Try
                ' ComboBox2.Text is the only value in params, so it is the one that fills the
                ' single placeholder.
                Dim clientTypes As DataTable = AccessDB.GetDataset(sql, params)

                ' A Nothing result and an empty table both fall through silently, leaving every
                ' radio button and group caption as it was before the area changed.
                If clientTypes Is Nothing Then
                 
                ElseIf clientTypes.Rows.Count = 0 Then

                Else
                    ' Each block of three rows shares one group box. The first row of a block sets
                    ' the caption to ■ plus its 領域, and all three rows set a radio button's text
                    ' from タイプ. For example, row index 9 is the first row of the fourth block, so
                    ' it sets GroupBox54 and RadioButton10, while index 10 sets only
                    ' RadioButton11. Rows past index 17 match no Case and are ignored. With fewer
                    ' than 18 rows, the unmatched controls keep their old text.
                    For i As Integer = 0 To clientTypes.Rows.Count - 1 Step 1
                        Select Case i
                            Case 0
                                ' The 領域 of the second and third rows in a block is never read, so
                                ' the caption always shows the area of the block's first row.
                                GroupBox51.Text = "■" & clientTypes.Rows(i).Item("領域")
                                RadioButton1.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 1
                                RadioButton2.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 2
                                RadioButton3.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 3
                                GroupBox52.Text = "■" & clientTypes.Rows(i).Item("領域")
                                RadioButton4.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 4
                                RadioButton5.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 5
                                RadioButton6.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 6
                                GroupBox53.Text = "■" & clientTypes.Rows(i).Item("領域")
                                RadioButton7.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 7
                                RadioButton8.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 8
                                RadioButton9.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 9
                                GroupBox54.Text = "■" & clientTypes.Rows(i).Item("領域")
                                RadioButton10.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 10
                                RadioButton11.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 11
                                RadioButton12.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 12
                                GroupBox55.Text = "■" & clientTypes.Rows(i).Item("領域")
                                RadioButton13.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 13
                                RadioButton14.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 14
                                RadioButton15.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 15
                                GroupBox56.Text = "■" & clientTypes.Rows(i).Item("領域")
                                RadioButton16.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 16
                                RadioButton17.Text = clientTypes.Rows(i).Item("タイプ")
                            Case 17
                                RadioButton18.Text = clientTypes.Rows(i).Item("タイプ")

                        End Select
                    Next
                End If
            Catch ex As Exception
                ' The error is only shown, not rethrown, so rows handled before the failing one
                ' stay applied and execution continues to Disconnect.
                MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' Reached only in the connected branch, and after the Try, so the connection is closed
            ' on success, on an empty result and after a caught error alike.
            AccessDB.Disconnect()
        End If

        Return True
    End Function

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If (didLoad) Then 'When All Components And Controls Are Initialized
            ' getProposalItems runs first, so every later call in this block sees radio buttons
            ' already labelled for the new area.
            getProposalItems()
            getScenarios()
            ' productTable is emptied and the three CheckBox captions are blanked before
            ' getProducts runs, so nothing from the previous area remains unless getProducts fills
            ' it again. openPpt reads productTable entries 0 to 2 for pictures and catch copy.
            productTable.Clear()
            CheckBox39.Text = ""
            CheckBox40.Text = ""
            CheckBox41.Text = ""
            getProducts()
            setItems()
        End If

    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click, Label3.Click, Label4.Click, Label5.Click

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint, Panel4.Paint

    End Sub
    'To Generate PowerPoint File
    Public Sub openPpt()

        ' PowerPoint is created late-bound from its ProgID and cast to the interop type. The
        ' instance is made visible before any file is opened, and is quit again when ComboBox3
        ' holds none of the four template names.
        Dim pptApp As PowerPoint.Application = DirectCast(CreateObject("PowerPoint.Application"), PowerPoint.Application)
        pptApp.Visible = MsoTriState.msoTrue
        Dim pptPres As PowerPoint.Presentation

        Dim pptPath As String
        ' The template is chosen by the exact text of ComboBox3. Each file path is
        ' StaticProperties.pptPath followed directly by the file name with no separator added, so
        ' pptPath has to end with one.
        Select Case ComboBox3.Text
            Case "ご相談書"
                pptPath = StaticProperties.pptPath & "ご相談書.pptx"
                ' The arguments are ReadOnly msoFalse, Untitled msoTrue and WithWindow msoTrue.
                ' The template opens as an editable, untitled copy in a window, so saving from
                ' PowerPoint asks for a new file name instead of writing back to the template.
                pptPres = pptApp.Presentations.Open(pptPath, MsoTriState.msoFalse, MsoTriState.msoTrue, _
                        MsoTriState.msoTrue)

                ' Every shape on every slide is visited, so a shape name that appears on several
                ' slides is filled on each of them. Shapes whose names are not listed keep their
                ' template text.
                For Each slide As PowerPoint.Slide In pptPres.Slides

                    For Each shp As PowerPoint.Shape In slide.Shapes
                        ' HasTextFrame is an MsoTriState in which msoTrue is -1, so the test is
                        ' against 0 rather than True. Shapes without a text frame are skipped
                        ' before TextFrame is touched.
                        If shp.HasTextFrame <> 0 Then
                            Dim textRange As PowerPoint.TextRange = shp.TextFrame.TextRange
                            Select Case shp.Name
                                Case "Text Box 29"
                                    textRange.Text += TextBox101.Text & "　" & ComboBox1.Text
                                Case "Text Box 30"
                                    textRange.Text += TextBox103.Text
                                Case "AutoShape 31"
                                    textRange.Text += TextBox104.Text
                                Case "AutoShape 32"
                                    textRange.Text += TextBox105.Text
                                Case "AutoShape 33"
                                    textRange.Text += TextBox106.Text
                                Case "AutoShape 34"
                                    textRange.Text += TextBox107.Text
                                Case "AutoShape 35"
                                    textRange.Text += TextBox108.Text
                                Case "AutoShape 32"
                                    textRange.Text += TextBox105.Text

                                Case "AutoShape 41"
                                    textRange.Text += TextBox114.Text
                                Case "AutoShape 42"
                                    textRange.Text += TextBox115.Text
                                Case "AutoShape 43"
                                    textRange.Text += TextBox116.Text
                                Case "AutoShape 44"
                                    textRange.Text += TextBox117.Text
                                Case "AutoShape 45"
                                    textRange.Text += TextBox118.Text
                                Case "AutoShape 36"
                                    textRange.Text += TextBox109.Text
                                Case "AutoShape 37"
                                    textRange.Text += TextBox110.Text
                                Case "AutoShape 38"
                                    textRange.Text += TextBox111.Text
                                Case "AutoShape 39"
                                    textRange.Text += TextBox112.Text
                                Case "AutoShape 40"
                                    textRange.Text += TextBox113.Text

                                Case "Rectangle 61"
                                    textRange.Text += TextBox102.Text
                                Case "Rectangle 62"
                                    textRange.Text += TextBox127.Text
                                Case "Rectangle 63"
                                    textRange.Text += TextBox128.Text
                                Case "Rectangle 64"
                                    textRange.Text += TextBox129.Text

                                Case "Rectangle 66"
                                    textRange.Text += TextBox130.Text
                                Case "Rectangle 67"
                                    textRange.Text += TextBox131.Text

                                Case "Rectangle 69"
                                    textRange.Text += TextBox132.Text

                                Case "Rectangle 71"
                                    textRange.Text += TextBox133.Text

                                Case "Rectangle 73"
                                    textRange.Text += TextBox134.Text

                                Case "Rectangle 75"
                                    textRange.Text += TextBox135.Text
                            End Select

                        End If
                    Next
                Next
                ' FitToPage is set after all shapes are filled. The presentation is neither saved
                ' nor closed here, so it stays open in the visible PowerPoint window.
                pptPres.PrintOptions.FitToPage = MsoTriState.msoTrue

            ' The three proposal templates share one branch. They get the same text-box mapping as
            ' ご相談書, plus more text boxes, three product pictures, and catch copy from productTable
            ' entries 0, 1 and 2.
            Case "ジャブ提案書", "プル提案書", "プッシュ提案書"

                If ComboBox3.Text = "ジャブ提案書" Then
                    pptPath = StaticProperties.pptPath & "ジャブ提案書.pptx"
                ElseIf ComboBox3.Text = "プル提案書" Then
                    pptPath = StaticProperties.pptPath & "プル提案書.pptx"
                Else
                    pptPath = StaticProperties.pptPath & "プッシュ提案書.pptx"
                End If

                pptPres = pptApp.Presentations.Open(pptPath, MsoTriState.msoFalse, MsoTriState.msoTrue, _
                MsoTriState.msoTrue)

                For Each slide As PowerPoint.Slide In pptPres.Slides

                    For Each shp As PowerPoint.Shape In slide.Shapes

                        '1st Product Image
                        If shp.Name = "Rectangle 277" Then
                            ' The picture rectangles are tested before the text-frame branch, so
                            ' Rectangle 277 to 279 only receive a picture fill and never get
                            ' appended text. Any exception here is written to the console, and the
                            ' shape keeps its template fill.
                            Try
                                Dim productObj As ProductData = CType(productTable(0), ProductData)
                                If (productObj IsNot Nothing) Then
                                    ' The image name is looked up under
                                    ' StaticProperties.pptImgPath first, and the current directory
                                    ' is used otherwise. Both paths are plain concatenations, so
                                    ' the fallback needs image to begin with a separator: an image
                                    ' of \p1.png gives the current directory plus \p1.png. The
                                    ' fallback path is not checked, so if it is missing too, the
                                    ' exception from UserPicture lands in the catch below.
                                    If System.IO.File.Exists(StaticProperties.pptImgPath & productObj.image) Then
                                        shp.Fill.UserPicture(StaticProperties.pptImgPath & productObj.image)
                                    Else
                                        shp.Fill.UserPicture(Environment.CurrentDirectory & productObj.image)
                                    End If
                                End If

                            Catch ex As Exception
                                Console.WriteLine(ex.Message)
                            End Try
                        ElseIf shp.Name = "Rectangle 278" Then
                            'Product Image 2
                            Try
                                ' Same steps as the first picture, but productTable entry 1 fills
                                ' Rectangle 278.
                                Dim productObj As ProductData = CType(productTable(1), ProductData)
                                If (productObj IsNot Nothing) Then
                                    If System.IO.File.Exists(StaticProperties.pptImgPath & productObj.image) Then
                                        shp.Fill.UserPicture(StaticProperties.pptImgPath & productObj.image)
                                    Else
                                        shp.Fill.UserPicture(Environment.CurrentDirectory & productObj.image)
                                    End If
                                End If
                            Catch ex As Exception
                                Console.WriteLine(ex.Message)
                            End Try

                        ElseIf shp.Name = "Rectangle 279" Then
                            'Product Image 3
                            Try
                                ' Same steps again, but productTable entry 2 fills Rectangle 279.
                                Dim productObj As ProductData = CType(productTable(2), ProductData)
                                If (productObj IsNot Nothing) Then
                                    If System.IO.File.Exists(StaticProperties.pptImgPath & productObj.image) Then
                                        shp.Fill.UserPicture(StaticProperties.pptImgPath & productObj.image)
                                    Else
                                        shp.Fill.UserPicture(Environment.CurrentDirectory & productObj.image)
                                    End If
                                End If
                            Catch ex As Exception
                                Console.WriteLine(ex.Message)
                            End Try

                        ElseIf shp.HasTextFrame <> 0 Then
                            ' Shapes other than the three picture rectangles fall through to this
                            ' text mapping, which is the ご相談書 mapping extended with AutoShape 181
                            ' to 200 and the catch-copy shapes.
                            Dim textRange As PowerPoint.TextRange = shp.TextFrame.TextRange
                            Select Case shp.Name
                                Case "Text Box 29"
                                    textRange.Text += TextBox101.Text & "　" & ComboBox1.Text

                                Case "Text Box 30"
                                    textRange.Text += TextBox103.Text

                                Case "AutoShape 31"
                                    textRange.Text += TextBox104.Text

                                Case "AutoShape 32"
                                    textRange.Text += TextBox105.Text

                                Case "AutoShape 33"
                                    textRange.Text += TextBox106.Text

                                Case "AutoShape 34"
                                    textRange.Text += TextBox107.Text

                                Case "AutoShape 35"
                                    textRange.Text += TextBox108.Text

                                Case "AutoShape 41"
                                    textRange.Text += TextBox114.Text

                                Case "AutoShape 42"
                                    textRange.Text += TextBox115.Text

                                Case "AutoShape 43"
                                    textRange.Text += TextBox116.Text

                                Case "AutoShape 44"
                                    textRange.Text += TextBox117.Text

                                Case "AutoShape 45"
                                    textRange.Text += TextBox118.Text

                                Case "AutoShape 36"
                                    textRange.Text += TextBox109.Text

                                Case "AutoShape 37"
                                    textRange.Text += TextBox110.Text

                                Case "AutoShape 38"
                                    textRange.Text += TextBox111.Text

                                Case "AutoShape 39"
                                    textRange.Text += TextBox112.Text

                                Case "AutoShape 40"
                                    textRange.Text += TextBox113.Text

                                Case "Rectangle 61"
                                    textRange.Text += TextBox102.Text

                                Case "Rectangle 62"
                                    textRange.Text += TextBox127.Text

                                Case "Rectangle 63"
                                    textRange.Text += TextBox128.Text

                                Case "Rectangle 64"
                                    textRange.Text += TextBox129.Text

                                Case "Rectangle 66"
                                    textRange.Text += TextBox130.Text

                                Case "Rectangle 67"
                                    textRange.Text += TextBox131.Text

                                Case "Rectangle 69"
                                    textRange.Text += TextBox132.Text

                                Case "Rectangle 71"
                                    textRange.Text += TextBox133.Text

                                Case "Rectangle 73"
                                    textRange.Text += TextBox134.Text

                                Case "Rectangle 75"
                                    textRange.Text += TextBox135.Text


                                ' TextBox119 to TextBox123 feed AutoShape 196 to 200 in order, and
                                ' TextBox124 to TextBox126 feed AutoShape 181, 186 and 191.
                                Case "AutoShape 196"

                                    textRange.Text += TextBox119.Text
                                Case "AutoShape 197"

                                    textRange.Text += TextBox120.Text
                                Case "AutoShape 198"
                                    textRange.Text += TextBox121.Text
                                Case "AutoShape 199"
                                    textRange.Text += TextBox122.Text
                                Case "AutoShape 200"
                                    textRange.Text += TextBox123.Text

                                Case "AutoShape 181"
                                    textRange.Text += TextBox124.Text
                                Case "AutoShape 186"
                                    textRange.Text += TextBox125.Text
                                Case "AutoShape 191"
                                    textRange.Text += TextBox126.Text

                                ' Catch copy follows a fixed grid: AutoShape 258 to 260 take
                                ' catch1 to catch3 of productTable entry 0, 264 to 266 take them
                                ' from entry 1, and 269 to 271 from entry 2. For example,
                                ' AutoShape 265 gets entry 1's catch2. When an entry is Nothing,
                                ' the shape keeps only its template text. These lookups sit
                                ' outside any Try, so an exception from them leaves openPpt with
                                ' PowerPoint still open.
                                Case "AutoShape 258"
                                    Dim productObj As ProductData = CType(productTable(0), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch1
                                    End If

                                Case "AutoShape 259"
                                    Dim productObj As ProductData = CType(productTable(0), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch2
                                    End If

                                Case "AutoShape 260"
                                    Dim productObj As ProductData = CType(productTable(0), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch3
                                    End If

                                Case "AutoShape 264"
                                    Dim productObj As ProductData = CType(productTable(1), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch1
                                    End If

                                Case "AutoShape 265"
                                    Dim productObj As ProductData = CType(productTable(1), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch2
                                    End If

                                Case "AutoShape 266"
                                    Dim productObj As ProductData = CType(productTable(1), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch3
                                    End If

                                Case "AutoShape 269"
                                    Dim productObj As ProductData = CType(productTable(2), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch1
                                    End If

                                Case "AutoShape 270"
                                    Dim productObj As ProductData = CType(productTable(2), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch2
                                    End If

                                Case "AutoShape 271"
                                    Dim productObj As ProductData = CType(productTable(2), ProductData)
                                    If (productObj IsNot Nothing) Then
                                        textRange.Text += productObj.catch3
                                    End If

                            End Select
                        End If

                    Next
                Next
                pptPres.PrintOptions.FitToPage = MsoTriState.msoTrue

            Case Else
                ' テンプレートが選択されていない場合はPowerPointを終了する
                pptApp.Quit()
        End Select

    End Sub

    'Radio Button Checked Change Event, Condition Check
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton18.CheckedChanged, RadioButton17.CheckedChanged, RadioButton16.CheckedChanged, RadioButton15.CheckedChanged, RadioButton14.CheckedChanged, RadioButton13.CheckedChanged, RadioButton12.CheckedChanged, RadioButton11.CheckedChanged, RadioButton10.CheckedChanged, RadioButton9.CheckedChanged, RadioButton8.CheckedChanged, RadioButton6.CheckedChanged, RadioButton5.CheckedChanged, RadioButton4.CheckedChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton7.CheckedChanged
        ' All eighteen radio buttons share this handler. Unlike the ComboBox2 handler, it does not
        ' relabel the buttons or touch productTable. When the previously checked button is in the
        ' same container, it also raises CheckedChanged as it is cleared, so getScenarios and
        ' setItems run twice for one change of choice.
        If (didLoad) Then 'When All Components And Controls Are Initialized
            getScenarios()

            setItems()
        End If

    End Sub


    '<summary>when a checkbox is checked, unchecks the other checkboxes of the group</summary>
    Private Sub CheckBox29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.CheckedChanged, CheckBox33.CheckedChanged, CheckBox32.CheckedChanged, CheckBox31.CheckedChanged, CheckBox30.CheckedChanged
        Dim check As CheckBox
        check = CType(sender, CheckBox)
        ' Only checking a box acts; unchecking does nothing, so the group may end with no box
        ' checked. Setting another box to False raises this handler again only if that box was
        ' checked, and that call returns at once because its Checked is False, so the handler
        ' never recurses further.
        If check.Checked Then
            ' The loop and Select make each of the five comparisons once. For example, checking
            ' CheckBox31 clears CheckBox29, 30, 32 and 33, and the IsNot reference test skips
            ' CheckBox31 itself.
            For i As Integer = 0 To 4
                Select Case i
                    Case 0
                        If check IsNot CheckBox29 Then
                            CheckBox29.Checked = False
                        End If
                    Case 1
                        If check IsNot CheckBox30 Then
                            CheckBox30.Checked = False
                        End If
                    Case 2
                        If check IsNot CheckBox31 Then
                            CheckBox31.Checked = False
                        End If
                    Case 3
                        If check IsNot CheckBox32 Then
                            CheckBox32.Checked = False
                        End If
                    Case 4
                        If check IsNot CheckBox33 Then
                            CheckBox33.Checked = False
                        End If
                End Select
            Next
        End If

    End Sub

End Class
