' Load handler for the proposal form. It copies the client and project header from
' E204.projectData, then either builds a fresh form through getProposalItems, getScenarios,
' getProducts and setItems, or reloads the proposal row keyed by proposalPk. The reload runs four
' rounds in order, and each round opens and closes its own AccessDB connection. The proposal row
' fills the text boxes and three local pk lists. Those lists then drive the client type, scenario
' and product queries, which check radio buttons, fill scenarioTable and productTable, and caption
' the check boxes. didLoad is set last on both paths.
Imports System.Data.OleDb

Partial Public Class E206
    Inherits System.Windows.Forms.Form


    Private Sub E206_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These are filled before the branch, so the new-form path and the reload path show the
        ' same header from E204.projectData.
        TextBox74.Text = E204.projectData.clientName
        TextBox75.Text = E204.projectData.projectName
        TextBox76.Text = E204.projectData.clientType

        ' openCase 0 and 2 take the new-form path; every other value reloads the saved proposal
        ' whose key is proposalPk.
        If openCase = 0 OrElse openCase = 2 Then
            getProposalItems()
            getScenarios()
            getProducts()
            setItems()
        Else

            ' These three lists carry the saved slot values from the proposal query to the three
            ' queries that follow. Being local, they start empty on each load, and they stay empty
            ' if the first round fails or finds no row.
            Dim clientTypeNo As ArrayList = New ArrayList
            Dim scenarioTemp As ArrayList = New ArrayList
            Dim productTemp As ArrayList = New ArrayList

            ' A failed connect only shows a message and skips this round; the later rounds still
            ' run with whatever the lists hold.
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else
                Dim query As String = ""
                Dim values As ArrayList = New ArrayList

                ' The single ? is bound positionally to proposalPk. The column order here does not
                ' matter to the reads below, which all go by column name.
                query = "SELECT メモ, 提案領域, 顧客タイプ1, 顧客タイプ2, 顧客タイプ3, 顧客タイプ4, 顧客タイプ5, 顧客タイプ6, シナリオ1pk, シナリオ2pk, シナリオ3pk, シナリオ4pk, シナリオ5pk, シナリオ6pk, シナリオ7pk, シナリオ8pk, シナリオ9pk, シナリオ10pk, シナリオ11pk, シナリオ12pk, シナリオ13pk, シナリオ14pk, シナリオ15pk, シナリオ16pk, シナリオ17pk, シナリオ18pk, シナリオ19pk, シナリオ20pk, 商品1pk, 商品2pk, 商品3pk, 提携先名称, 敬称, 提出日, はじめに, シナリオ1, シナリオ2, シナリオ3, シナリオ4, シナリオ5, シナリオ6, シナリオ7, シナリオ8, シナリオ9, シナリオ10, シナリオ11, シナリオ12, シナリオ13, シナリオ14, シナリオ15, シナリオ16, シナリオ17, シナリオ18, シナリオ19, シナリオ20, 商品1, 商品2, 商品3, 会社名, 部署名, 担当者名, 郵便番号, 住所, TEL, FAX, 携帯番号, Email FROM proposal WHERE pk = ? "
                values.Add(proposalPk)

                Try
                    Dim dt As DataTable = AccessDB.GetDataset(query, values)
                    Dim count As Integer
                    Dim rowCount As Integer
                    ' With no matching row, every control keeps its designer value and the three
                    ' lists stay empty.
                    If dt IsNot Nothing AndAlso dt.Rows.Count <> 0 Then

                        rowCount = dt.Rows.Count - 1
                        ' Each row appends six types, twenty scenario pks and three product pks,
                        ' and overwrites the text boxes, so one row per pk leaves the lists with
                        ' exactly 6, 20 and 3 entries.
                        For count = 0 To rowCount Step 1
                            ' 空の列（NULL）は、文字列は空文字、pkは空きスロットの0として読む
                            For Each column As DataColumn In dt.Columns
                                ' The replacement is written into the row itself, so the String
                                ' reads below never meet DBNull and an empty pk slot reaches
                                ' scenarioTemp or productTemp as 0.
                                If IsDBNull(dt.Rows(count)(column)) Then
                                    dt.Rows(count)(column) = If(column.DataType Is GetType(String), "", 0)
                                End If
                            Next
                            ' Each Object cell is converted to String by the assignment to Text,
                            ' which relies on implicit conversion being allowed in the project.
                            TextBox77.Text = dt.Rows(count)("メモ")
                            ' The saved 提案領域 stays in ComboBox2 and is bound as the first
                            ' parameter of the client type query in the next round.
                            ComboBox2.Text = dt.Rows(count)("提案領域")
                            ' clientTypeNo(0) to clientTypeNo(5) follow 顧客タイプ1 to 顧客タイプ6 in column
                            ' order, with empty slots holding "" or 0.
                            clientTypeNo.Add(dt.Rows(count)("顧客タイプ1"))
                            clientTypeNo.Add(dt.Rows(count)("顧客タイプ2"))
                            clientTypeNo.Add(dt.Rows(count)("顧客タイプ3"))
                            clientTypeNo.Add(dt.Rows(count)("顧客タイプ4"))
                            clientTypeNo.Add(dt.Rows(count)("顧客タイプ5"))
                            clientTypeNo.Add(dt.Rows(count)("顧客タイプ6"))
                            ' scenarioTemp(i) holds the pk of column シナリオ(i+1)pk; the scenario
                            ' round relies on this index to put each sentence back in its slot.
                            scenarioTemp.Add(dt.Rows(count)("シナリオ1pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ2pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ3pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ4pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ5pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ6pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ7pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ8pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ9pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ10pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ11pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ12pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ13pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ14pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ15pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ16pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ17pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ18pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ19pk"))
                            scenarioTemp.Add(dt.Rows(count)("シナリオ20pk"))
                            ' productTemp(0) to productTemp(2) follow 商品1pk to 商品3pk and decide
                            ' which product check box each returned product fills.
                            productTemp.Add(dt.Rows(count)("商品1pk"))
                            productTemp.Add(dt.Rows(count)("商品2pk"))
                            productTemp.Add(dt.Rows(count)("商品3pk"))
                            ' The remaining columns go straight into text boxes; the check box
                            ' captions for scenarios and products come from the later queries, not
                            ' from these text columns.
                            TextBox101.Text = dt.Rows(count)("提携先名称")
                            ComboBox1.Text = dt.Rows(count)("敬称")
                            TextBox102.Text = dt.Rows(count)("提出日")
                            TextBox103.Text = dt.Rows(count)("はじめに")
                            TextBox104.Text = dt.Rows(count)("シナリオ1")
                            TextBox105.Text = dt.Rows(count)("シナリオ2")
                            TextBox106.Text = dt.Rows(count)("シナリオ3")
                            TextBox107.Text = dt.Rows(count)("シナリオ4")
                            TextBox108.Text = dt.Rows(count)("シナリオ5")
                            TextBox109.Text = dt.Rows(count)("シナリオ6")
                            TextBox110.Text = dt.Rows(count)("シナリオ7")
                            TextBox111.Text = dt.Rows(count)("シナリオ8")
                            TextBox112.Text = dt.Rows(count)("シナリオ9")
                            TextBox113.Text = dt.Rows(count)("シナリオ10")
                            TextBox114.Text = dt.Rows(count)("シナリオ11")
                            TextBox115.Text = dt.Rows(count)("シナリオ12")
                            TextBox116.Text = dt.Rows(count)("シナリオ13")
                            TextBox117.Text = dt.Rows(count)("シナリオ14")
                            TextBox118.Text = dt.Rows(count)("シナリオ15")
                            TextBox119.Text = dt.Rows(count)("シナリオ16")
                            TextBox120.Text = dt.Rows(count)("シナリオ17")
                            TextBox121.Text = dt.Rows(count)("シナリオ18")
                            TextBox122.Text = dt.Rows(count)("シナリオ19")
                            TextBox123.Text = dt.Rows(count)("シナリオ20")
                            TextBox124.Text = dt.Rows(count)("商品1")
                            TextBox125.Text = dt.Rows(count)("商品2")
                            TextBox126.Text = dt.Rows(count)("商品3")
                            TextBox127.Text = dt.Rows(count)("会社名")
                            TextBox128.Text = dt.Rows(count)("部署名")
                            TextBox129.Text = dt.Rows(count)("担当者名")
                            TextBox130.Text = dt.Rows(count)("郵便番号")
                            TextBox131.Text = dt.Rows(count)("住所")
                            TextBox132.Text = dt.Rows(count)("TEL")
                            TextBox133.Text = dt.Rows(count)("FAX")
                            TextBox134.Text = dt.Rows(count)("携帯番号")
                            TextBox135.Text = dt.Rows(count)("Email")
                        Next

                    End If

                Catch ex As Exception
                    ' Any error in this round, including a failed conversion, stops filling at
                    ' that point. Controls already set keep their values, and the Disconnect below
                    ' still runs because it sits outside the Try.
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                'データベースとの接続を切る
                AccessDB.Disconnect()
            End If

            ' The type captions follow the saved 提案領域 in ComboBox2, so that the saved types below
            ' find their radio buttons.
            getProposalItems()

            ' This reconnects because the proposal round closed its connection; the same open,
            ' query, close pattern repeats for each round.
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else

                Dim typeQuery As String = ""
                Dim typeValues As ArrayList = New ArrayList

                typeQuery = "SELECT タイプ FROM client_type WHERE 提案領域 = ? AND タイプ IN ( "
                ' OleDb placeholders are positional. typeValues must hold 提案領域 first, then the types
                ' in the same order as the ? markers added in the loop.
                typeValues.Add(ComboBox2.Text)

                ' Each saved type adds one marker and one value. Example: with six slots the text
                ' ends "IN ( ?,?,?,?,?,?," and typeValues holds ComboBox2.Text plus the six types,
                ' so seven values match seven markers.
                For Each clientType As String In clientTypeNo

                    typeQuery &= "?,"
                    typeValues.Add(clientType)

                Next
                ' Drops the final comma so the list closes as "?,?,?,?,?,?)".
                typeQuery = typeQuery.Substring(0, typeQuery.Length - 1)
                typeQuery &= ")"

                Try
                    Dim dt As DataTable = AccessDB.GetDataset(typeQuery, typeValues)
                    Dim count As Integer
                    Dim rowCount As Integer
                    ' Rows come back only for types that are both saved on this proposal and
                    ' defined under the 提案領域 now in ComboBox2.
                    If dt IsNot Nothing AndAlso dt.Rows.Count <> 0 Then

                        rowCount = dt.Rows.Count - 1
                        For count = 0 To rowCount Step 1

                            ' Each returned type name is compared with the captions set by
                            ' getProposalItems. The ElseIf chain checks at most one button per
                            ' row, the first whose caption matches, and a name matching no caption
                            ' is ignored.
                            Dim typeName = dt.Rows(count)("タイプ")

                            ' Radio buttons that share a container uncheck each other, so if these
                            ' do, only the button matched by the last row stays checked.
                            If typeName = RadioButton1.Text Then
                                RadioButton1.Checked = True
                            ElseIf typeName = RadioButton2.Text Then
                                RadioButton2.Checked = True
                            ElseIf typeName = RadioButton3.Text Then
                                RadioButton3.Checked = True
                            ElseIf typeName = RadioButton4.Text Then
                                RadioButton4.Checked = True
                            ElseIf typeName = RadioButton5.Text Then
                                RadioButton5.Checked = True
                            ElseIf typeName = RadioButton6.Text Then
                                RadioButton6.Checked = True
                            ElseIf typeName = RadioButton7.Text Then
                                RadioButton7.Checked = True
                            ElseIf typeName = RadioButton8.Text Then
                                RadioButton8.Checked = True
                            ElseIf typeName = RadioButton9.Text Then
                                RadioButton9.Checked = True
                            ElseIf typeName = RadioButton10.Text Then
                                RadioButton10.Checked = True
                            ElseIf typeName = RadioButton11.Text Then
                                RadioButton11.Checked = True
                            ElseIf typeName = RadioButton12.Text Then
                                RadioButton12.Checked = True
                            ElseIf typeName = RadioButton13.Text Then
                                RadioButton13.Checked = True
                            ElseIf typeName = RadioButton14.Text Then
                                RadioButton14.Checked = True
                            ElseIf typeName = RadioButton15.Text Then
                                RadioButton15.Checked = True
                            ElseIf typeName = RadioButton16.Text Then
                                RadioButton16.Checked = True
                            ElseIf typeName = RadioButton17.Text Then
                                RadioButton17.Checked = True
                            ElseIf typeName = RadioButton18.Text Then
                                RadioButton18.Checked = True
                            End If

                        Next

                    End If

                Catch ex As Exception
                    ' Same handling as the proposal round: partial results stay and the connection
                    ' is still closed below.
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                'データベースとの接続を切る
                AccessDB.Disconnect()
            End If

            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else

                Dim scenarioQuery As String = ""
                Dim scenarioValues As ArrayList = New ArrayList

                ' The IN list gets one marker per entry of scenarioTemp, which is twenty for a
                ' single proposal row, including slots read as 0.
                scenarioQuery = "SELECT pk, 文, 分野 FROM scenario WHERE pk IN ( "

                For Each scenario As String In scenarioTemp

                    scenarioQuery &= "?,"
                    scenarioValues.Add(scenario)

                Next
                ' Same trailing-comma removal as in the type query.
                scenarioQuery = scenarioQuery.Substring(0, scenarioQuery.Length - 1)
                scenarioQuery &= ")"

                Try
                    Dim dt As DataTable = AccessDB.GetDataset(scenarioQuery, scenarioValues)
                    Dim count As Integer
                    Dim rowCount As Integer

                    If dt IsNot Nothing AndAlso dt.Rows.Count <> 0 Then

                        ' Maps pk to ScenarioData so that the unordered result rows can be looked
                        ' up by the saved slot values below.
                        Dim scenarioHashtable As Hashtable = New Hashtable
                        rowCount = dt.Rows.Count - 1
                        For count = 0 To rowCount Step 1

                            Dim scenarioData As ScenarioData = New ScenarioData
                            scenarioData.pk = dt.Rows(count)("pk")
                            scenarioData.kind = dt.Rows(count)("分野")
                            scenarioData.sentence = dt.Rows(count)("文")

                            ' Hashtable.Add throws on a key that is already present, which would
                            ' end this round through the Catch below.
                            scenarioHashtable.Add(scenarioData.pk, scenarioData)
                        Next

                        ' Fixed 20 slots assume scenarioTemp was filled from exactly one proposal
                        ' row. The hashtable puts each sentence back in its saved column slot,
                        ' because IN returns rows in no set order. A stored pk with no scenario
                        ' row, such as 0 for a deleted slot, yields Nothing and leaves its check
                        ' box blank. Two slots holding the same pk share one ScenarioData.
                        For i = 0 To 19 Step 1
                            ' The lookup key is the string form of the saved pk. Hashtable keys
                            ' compare with Equals, so a slot finds its scenario only when
                            ' scenarioData.pk holds an equal String.
                            scenarioTable.Add(i, scenarioHashtable.Item(scenarioTemp(i).ToString))
                        Next


                        ' Slots 0 to 9 caption CheckBox29 to CheckBox38, and slots 10 to 19
                        ' caption CheckBox42 to CheckBox51; CheckBox39 to CheckBox41 are left to
                        ' the product round.
                        CheckBox29.Text = scenarioTable.Item(0)?.sentence
                        CheckBox30.Text = scenarioTable.Item(1)?.sentence
                        CheckBox31.Text = scenarioTable.Item(2)?.sentence
                        CheckBox32.Text = scenarioTable.Item(3)?.sentence
                        CheckBox33.Text = scenarioTable.Item(4)?.sentence
                        CheckBox34.Text = scenarioTable.Item(5)?.sentence
                        CheckBox35.Text = scenarioTable.Item(6)?.sentence
                        CheckBox36.Text = scenarioTable.Item(7)?.sentence
                        CheckBox37.Text = scenarioTable.Item(8)?.sentence
                        CheckBox38.Text = scenarioTable.Item(9)?.sentence
                        CheckBox42.Text = scenarioTable.Item(10)?.sentence
                        CheckBox43.Text = scenarioTable.Item(11)?.sentence
                        CheckBox44.Text = scenarioTable.Item(12)?.sentence
                        CheckBox45.Text = scenarioTable.Item(13)?.sentence
                        CheckBox46.Text = scenarioTable.Item(14)?.sentence
                        CheckBox47.Text = scenarioTable.Item(15)?.sentence
                        CheckBox48.Text = scenarioTable.Item(16)?.sentence
                        CheckBox49.Text = scenarioTable.Item(17)?.sentence
                        CheckBox50.Text = scenarioTable.Item(18)?.sentence
                        CheckBox51.Text = scenarioTable.Item(19)?.sentence

                    End If

                Catch ex As Exception
                    ' A failure here can leave some scenario captions set and others untouched;
                    ' the connection is still closed below.
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                'データベースとの接続を切る
                AccessDB.Disconnect()
            End If

            ' The product round runs on a fresh connection, independent of whether the scenario
            ' round succeeded.
            If Not AccessDB.Connect() Then
                MsgBox("DBの接続が失敗しました")
            Else

                Dim productQuery As String = ""
                Dim productValues As ArrayList = New ArrayList

                ' One marker per product slot, which is three for a single proposal row.
                productQuery = "SELECT  pk, 商品名, 画像, 画像名称, キャッチフレーズ1, キャッチフレーズ2, キャッチフレーズ3 FROM product WHERE pk IN ( "


                For Each product As String In productTemp

                    productQuery &= "?,"
                    productValues.Add(product)

                Next
                ' Same trailing-comma removal as in the other IN queries.
                productQuery = productQuery.Substring(0, productQuery.Length - 1)
                productQuery &= ")"

                Try
                    Dim dt As DataTable = AccessDB.GetDataset(productQuery, productValues)
                    Dim count As Integer
                    Dim rowCount As Integer

                    If dt IsNot Nothing AndAlso dt.Rows.Count <> 0 Then

                        rowCount = dt.Rows.Count - 1
                        For count = 0 To rowCount Step 1

                            ' A new ProductData is made for each row, and the pk and all columns
                            ' are copied before the row is routed to its slot.
                            Dim productData As New ProductData
                            productData.pk = dt.Rows(count)("pk")
                            productData.name = dt.Rows(count)("商品名")
                            productData.image = dt.Rows(count)("画像")
                            productData.imageName = dt.Rows(count)("画像名称")
                            productData.catch1 = dt.Rows(count)("キャッチフレーズ1")
                            productData.catch2 = dt.Rows(count)("キャッチフレーズ2")
                            productData.catch3 = dt.Rows(count)("キャッチフレーズ3")

                            ' Routes each row by pk rather than by position, since IN gives no
                            ' order. Cases are tried top to bottom, so a product saved in two
                            ' slots fills only the lower slot, and a pk matching no slot is
                            ' dropped. Example: productTemp (5, 0, 9) with rows 9 then 5 puts 9 in
                            ' slot 2 and 5 in slot 0, and slot 1 stays unset.
                            Select Case productData.pk
                                Case productTemp(0)
                                    CheckBox39.Text = productData.name
                                    ' productTable is keyed by slot index 0 to 2, matching
                                    ' CheckBox39 to CheckBox41.
                                    productTable.Add(0, productData)
                                Case productTemp(1)
                                    CheckBox40.Text = productData.name
                                    productTable.Add(1, productData)
                                Case productTemp(2)
                                    CheckBox41.Text = productData.name
                                    productTable.Add(2, productData)

                            End Select
                        Next

                    End If


                Catch ex As Exception
                    ' Products already routed stay in productTable and keep their captions when a
                    ' later row fails.
                    MessageBox.Show(ex.Message, "e-提案書", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                'データベースとの接続を切る
                AccessDB.Disconnect()
            End If
        End If

        ' This is set on both paths, even when a reload round failed, because those rounds report
        ' their errors instead of leaving the handler.
        didLoad = True

    End Sub

End Class
