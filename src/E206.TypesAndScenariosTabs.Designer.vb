Partial Class E206
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label9
        '
        Me.Label9.Text = "業種"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(73, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(348, 22)
        Me.TextBox2.TabIndex = 9
        '
        'GroupBox54
        '
        Me.GroupBox54.BackColor = System.Drawing.Color.Silver
        Me.GroupBox54.Controls.Add(Me.RadioButton10)
        Me.GroupBox54.Controls.Add(Me.RadioButton11)
        Me.GroupBox54.Controls.Add(Me.RadioButton12)
        Me.GroupBox54.Controls.Add(Me.GroupBox8)
        Me.GroupBox54.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox54.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox54.Location = New System.Drawing.Point(526, 125)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(350, 120)
        Me.GroupBox54.TabIndex = 5
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "■開発風土"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(20, 30)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(155, 20)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "コミュニケーション型"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(20, 55)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(154, 20)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.Text = "チームワーク・PJ型"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(20, 80)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(111, 20)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.Text = "単独集中型"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox8.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "顧客情報検索"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox7, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox8, 1, 0)
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(73, 34)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(348, 22)
        Me.TextBox7.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "会社名"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(3, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "業種"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(73, 3)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(348, 22)
        Me.TextBox8.TabIndex = 9
        '
        'GroupBox51
        '
        Me.GroupBox51.BackColor = System.Drawing.Color.Silver
        Me.GroupBox51.Controls.Add(Me.RadioButton3)
        Me.GroupBox51.Controls.Add(Me.RadioButton2)
        Me.GroupBox51.Controls.Add(Me.RadioButton1)
        Me.GroupBox51.Controls.Add(Me.GroupBox2)
        Me.GroupBox51.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox51.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox51.Location = New System.Drawing.Point(166, 125)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(350, 120)
        Me.GroupBox51.TabIndex = 2
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "■開発対象"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(20, 80)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(125, 20)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "ソフト・サービス"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(20, 55)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(155, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "用途（原料・材料）"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(20, 30)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "製品"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "顧客情報検索"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox3, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox4, 1, 0)
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(73, 34)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(348, 22)
        Me.TextBox3.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "会社名"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(3, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "業種"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(73, 3)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(348, 22)
        Me.TextBox4.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New System.Drawing.Point(602, 60)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(194, 52)
        Me.Panel4.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(118, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 15)
        Me.Label4.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(47, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 21)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "個別タイプ"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel3.Location = New System.Drawing.Point(246, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(194, 52)
        Me.Panel3.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 15)
        Me.Label3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(47, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 21)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "基本タイプ"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1052, 564)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "問題解決のシナリオ"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox17)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1042, 555)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Silver
        Me.GroupBox13.Controls.Add(Me.Button27)
        Me.GroupBox13.Controls.Add(Me.Button28)
        Me.GroupBox13.Controls.Add(Me.Button32)
        Me.GroupBox13.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox13.Controls.Add(Me.Button35)
        Me.GroupBox13.Controls.Add(Me.Button36)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Controls.Add(Me.CheckBox18)
        Me.GroupBox13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox13.Location = New System.Drawing.Point(531, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(470, 140)
        Me.GroupBox13.TabIndex = 8
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "商品"
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.Black
        Me.Button27.Location = New System.Drawing.Point(440, 60)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(22, 33)
        Me.Button27.TabIndex = 8
        Me.Button27.Text = "▼"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.Black
        Me.Button28.Location = New System.Drawing.Point(440, 21)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(22, 33)
        Me.Button28.TabIndex = 8
        Me.Button28.Text = "▲"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button32.Location = New System.Drawing.Point(391, 110)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(71, 25)
        Me.Button32.TabIndex = 5
        Me.Button32.Text = "詳細"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.055215!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 92.94479!))
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox13, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox14, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox15, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox39, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox40, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox41, 1, 2)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(23, 20)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(396, 84)
        Me.TableLayoutPanel7.TabIndex = 7
        '
        'CheckBox13
        '
        Me.CheckBox13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(6, 7)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 0
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 0
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(6, 63)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 0
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox39.ForeColor = System.Drawing.Color.Black
        Me.CheckBox39.Location = New System.Drawing.Point(30, 3)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox39.TabIndex = 0
        Me.CheckBox39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'CheckBox40
        '
        Me.CheckBox40.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox40.ForeColor = System.Drawing.Color.Black
        Me.CheckBox40.Location = New System.Drawing.Point(30, 31)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox40.TabIndex = 0
        Me.CheckBox40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        Me.CheckBox41.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox41.ForeColor = System.Drawing.Color.Black
        Me.CheckBox41.Location = New System.Drawing.Point(30, 59)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox41.TabIndex = 0
        Me.CheckBox41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.SystemColors.Control
        Me.Button35.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button35.Location = New System.Drawing.Point(314, 110)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(71, 25)
        Me.Button35.TabIndex = 5
        Me.Button35.Text = "削除"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.SystemColors.Control
        Me.Button36.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button36.Location = New System.Drawing.Point(237, 110)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(71, 25)
        Me.Button36.TabIndex = 5
        Me.Button36.Text = "次候補"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox14.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox14.TabIndex = 6
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "顧客情報検索"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel8.Controls.Add(Me.TextBox13, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label18, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.TextBox14, 1, 0)
        Me.TableLayoutPanel8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(73, 34)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(348, 22)
        Me.TextBox13.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "会社名"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(3, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "業種"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(73, 3)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(348, 22)
        Me.TextBox14.TabIndex = 9
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox18.ForeColor = System.Drawing.Color.Black
        Me.CheckBox18.Location = New System.Drawing.Point(32, 110)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(86, 20)
        Me.CheckBox18.TabIndex = 0
        Me.CheckBox18.Text = "全チェック"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.Silver
        Me.GroupBox15.Controls.Add(Me.Button37)
        Me.GroupBox15.Controls.Add(Me.Button38)
        Me.GroupBox15.Controls.Add(Me.TableLayoutPanel9)
        Me.GroupBox15.Controls.Add(Me.Button44)
        Me.GroupBox15.Controls.Add(Me.Button45)
        Me.GroupBox15.Controls.Add(Me.Button46)
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox15.Controls.Add(Me.CheckBox24)
        Me.GroupBox15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox15.Location = New System.Drawing.Point(50, 300)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(470, 195)
        Me.GroupBox15.TabIndex = 8
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "導入メリット"
        '
        'Button37
        '
        Me.Button37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.Black
        Me.Button37.Location = New System.Drawing.Point(435, 111)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(22, 33)
        Me.Button37.TabIndex = 8
        Me.Button37.Text = "▼"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button38.ForeColor = System.Drawing.Color.Black
        Me.Button38.Location = New System.Drawing.Point(435, 33)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(22, 33)
        Me.Button38.TabIndex = 8
        Me.Button38.Text = "▲"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.055215!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 92.94479!))
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox19, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox20, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox21, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox22, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox23, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox34, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox35, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox36, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox37, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox38, 1, 4)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(23, 20)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 5
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(396, 140)
        Me.TableLayoutPanel9.TabIndex = 7
        '
        'CheckBox19
        '
        Me.CheckBox19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(6, 7)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox19.TabIndex = 0
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox20.TabIndex = 0
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(6, 63)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox21.TabIndex = 0
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(6, 91)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox22.TabIndex = 0
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(6, 119)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox23.TabIndex = 0
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox34.ForeColor = System.Drawing.Color.Black
        Me.CheckBox34.Location = New System.Drawing.Point(30, 3)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox34.TabIndex = 0
        Me.CheckBox34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox35.ForeColor = System.Drawing.Color.Black
        Me.CheckBox35.Location = New System.Drawing.Point(30, 31)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox35.TabIndex = 0
        Me.CheckBox35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox36.ForeColor = System.Drawing.Color.Black
        Me.CheckBox36.Location = New System.Drawing.Point(30, 59)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox36.TabIndex = 0
        Me.CheckBox36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox37
        '
        Me.CheckBox37.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox37.ForeColor = System.Drawing.Color.Black
        Me.CheckBox37.Location = New System.Drawing.Point(30, 87)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox37.TabIndex = 0
        Me.CheckBox37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        Me.CheckBox38.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox38.ForeColor = System.Drawing.Color.Black
        Me.CheckBox38.Location = New System.Drawing.Point(30, 115)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox38.TabIndex = 0
        Me.CheckBox38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.SystemColors.Control
        Me.Button44.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button44.Location = New System.Drawing.Point(391, 165)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(71, 25)
        Me.Button44.TabIndex = 5
        Me.Button44.Text = "再計算"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.SystemColors.Control
        Me.Button45.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button45.Location = New System.Drawing.Point(314, 165)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(71, 25)
        Me.Button45.TabIndex = 5
        Me.Button45.Text = "削除"
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.SystemColors.Control
        Me.Button46.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button46.Location = New System.Drawing.Point(237, 165)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(71, 25)
        Me.Button46.TabIndex = 5
        Me.Button46.Text = "次候補"
        Me.Button46.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TableLayoutPanel10)
        Me.GroupBox16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox16.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox16.TabIndex = 6
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "顧客情報検索"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel10.Controls.Add(Me.TextBox15, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label20, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.TextBox16, 1, 0)
        Me.TableLayoutPanel10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel10.TabIndex = 1
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(73, 34)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(348, 22)
        Me.TextBox15.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "会社名"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(3, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "業種"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(73, 3)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(348, 22)
        Me.TextBox16.TabIndex = 9
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox24.ForeColor = System.Drawing.Color.Black
        Me.CheckBox24.Location = New System.Drawing.Point(32, 165)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(86, 20)
        Me.CheckBox24.TabIndex = 0
        Me.CheckBox24.Text = "全チェック"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.Silver
        Me.GroupBox17.Controls.Add(Me.Button33)
        Me.GroupBox17.Controls.Add(Me.Button47)
        Me.GroupBox17.Controls.Add(Me.TableLayoutPanel11)
        Me.GroupBox17.Controls.Add(Me.Button53)
        Me.GroupBox17.Controls.Add(Me.Button54)
        Me.GroupBox17.Controls.Add(Me.Button55)
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        Me.GroupBox17.Controls.Add(Me.CheckBox28)
        Me.GroupBox17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox17.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox17.Location = New System.Drawing.Point(531, 350)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(470, 195)
        Me.GroupBox17.TabIndex = 8
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "サポート"
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button33.ForeColor = System.Drawing.Color.Black
        Me.Button33.Location = New System.Drawing.Point(435, 111)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(22, 33)
        Me.Button33.TabIndex = 8
        Me.Button33.Text = "▼"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.Black
        Me.Button47.Location = New System.Drawing.Point(435, 33)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(22, 33)
        Me.Button47.TabIndex = 8
        Me.Button47.Text = "▲"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.055215!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 92.94479!))
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox16, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox17, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox25, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox26, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox27, 0, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox47, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox48, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox49, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox50, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.CheckBox51, 1, 4)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(23, 20)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 5
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(396, 140)
        Me.TableLayoutPanel11.TabIndex = 7
        '
        'CheckBox16
        '
        Me.CheckBox16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(6, 7)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox16.TabIndex = 0
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.TabIndex = 0
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(6, 63)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox25.TabIndex = 0
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(6, 91)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox26.TabIndex = 0
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(6, 119)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox27.TabIndex = 0
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        Me.CheckBox47.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox47.ForeColor = System.Drawing.Color.Black
        Me.CheckBox47.Location = New System.Drawing.Point(30, 3)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox47.TabIndex = 0
        Me.CheckBox47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'CheckBox48
        '
        Me.CheckBox48.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox48.ForeColor = System.Drawing.Color.Black
        Me.CheckBox48.Location = New System.Drawing.Point(30, 31)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox48.TabIndex = 0
        Me.CheckBox48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'CheckBox49
        '
        Me.CheckBox49.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox49.ForeColor = System.Drawing.Color.Black
        Me.CheckBox49.Location = New System.Drawing.Point(30, 59)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox49.TabIndex = 0
        Me.CheckBox49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox49.UseVisualStyleBackColor = True
        '
        'CheckBox50
        '
        Me.CheckBox50.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox50.ForeColor = System.Drawing.Color.Black
        Me.CheckBox50.Location = New System.Drawing.Point(30, 87)
        Me.CheckBox50.Name = "CheckBox50"
    End Sub

End Class
