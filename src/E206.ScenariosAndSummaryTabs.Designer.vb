Partial Class E206
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'CheckBox50
        '
        Me.CheckBox50.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox50.TabIndex = 0
        Me.CheckBox50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox50.UseVisualStyleBackColor = True
        '
        'CheckBox51
        '
        Me.CheckBox51.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox51.ForeColor = System.Drawing.Color.Black
        Me.CheckBox51.Location = New System.Drawing.Point(30, 115)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox51.TabIndex = 0
        Me.CheckBox51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox51.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.SystemColors.Control
        Me.Button53.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button53.Location = New System.Drawing.Point(391, 165)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(71, 25)
        Me.Button53.TabIndex = 5
        Me.Button53.Text = "再計算"
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.SystemColors.Control
        Me.Button54.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button54.Location = New System.Drawing.Point(314, 165)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(71, 25)
        Me.Button54.TabIndex = 5
        Me.Button54.Text = "削除"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.SystemColors.Control
        Me.Button55.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button55.Location = New System.Drawing.Point(237, 165)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(71, 25)
        Me.Button55.TabIndex = 5
        Me.Button55.Text = "次候補"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.TableLayoutPanel12)
        Me.GroupBox18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox18.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox18.TabIndex = 6
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "顧客情報検索"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel12.Controls.Add(Me.TextBox17, 1, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.TextBox18, 1, 0)
        Me.TableLayoutPanel12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel12.TabIndex = 1
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(73, 34)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(348, 22)
        Me.TextBox17.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "会社名"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(3, 31)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "業種"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(73, 3)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(348, 22)
        Me.TextBox18.TabIndex = 9
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox28.ForeColor = System.Drawing.Color.Black
        Me.CheckBox28.Location = New System.Drawing.Point(32, 165)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(86, 20)
        Me.CheckBox28.TabIndex = 0
        Me.CheckBox28.Text = "全チェック"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.Silver
        Me.GroupBox19.Controls.Add(Me.Button17)
        Me.GroupBox19.Controls.Add(Me.Button18)
        Me.GroupBox19.Controls.Add(Me.TableLayoutPanel13)
        Me.GroupBox19.Controls.Add(Me.Button24)
        Me.GroupBox19.Controls.Add(Me.Button25)
        Me.GroupBox19.Controls.Add(Me.Button26)
        Me.GroupBox19.Controls.Add(Me.GroupBox20)
        Me.GroupBox19.Controls.Add(Me.CheckBox12)
        Me.GroupBox19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox19.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox19.Location = New System.Drawing.Point(531, 149)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(470, 195)
        Me.GroupBox19.TabIndex = 8
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "ニーズ"
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(435, 111)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(22, 33)
        Me.Button17.TabIndex = 8
        Me.Button17.Text = "▼"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(435, 33)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(22, 33)
        Me.Button18.TabIndex = 8
        Me.Button18.Text = "▲"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.055215!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 92.94479!))
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox7, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox8, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox9, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox10, 0, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox11, 0, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox42, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox43, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox44, 1, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox45, 1, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.CheckBox46, 1, 4)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(23, 20)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 5
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(396, 140)
        Me.TableLayoutPanel13.TabIndex = 7
        '
        'CheckBox7
        '
        Me.CheckBox7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(6, 7)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 0
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 0
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(6, 63)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(6, 91)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 0
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(6, 119)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox42.ForeColor = System.Drawing.Color.Black
        Me.CheckBox42.Location = New System.Drawing.Point(30, 3)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox42.TabIndex = 0
        Me.CheckBox42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'CheckBox43
        '
        Me.CheckBox43.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox43.ForeColor = System.Drawing.Color.Black
        Me.CheckBox43.Location = New System.Drawing.Point(30, 31)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox43.TabIndex = 0
        Me.CheckBox43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox43.UseVisualStyleBackColor = True
        '
        'CheckBox44
        '
        Me.CheckBox44.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox44.ForeColor = System.Drawing.Color.Black
        Me.CheckBox44.Location = New System.Drawing.Point(30, 59)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox44.TabIndex = 0
        Me.CheckBox44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox44.UseVisualStyleBackColor = True
        '
        'CheckBox45
        '
        Me.CheckBox45.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox45.ForeColor = System.Drawing.Color.Black
        Me.CheckBox45.Location = New System.Drawing.Point(30, 87)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox45.TabIndex = 0
        Me.CheckBox45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'CheckBox46
        '
        Me.CheckBox46.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox46.ForeColor = System.Drawing.Color.Black
        Me.CheckBox46.Location = New System.Drawing.Point(30, 115)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(360, 22)
        Me.CheckBox46.TabIndex = 0
        Me.CheckBox46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.Control
        Me.Button24.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button24.Location = New System.Drawing.Point(391, 165)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(71, 25)
        Me.Button24.TabIndex = 5
        Me.Button24.Text = "再計算"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.SystemColors.Control
        Me.Button25.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button25.Location = New System.Drawing.Point(314, 165)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(71, 25)
        Me.Button25.TabIndex = 5
        Me.Button25.Text = "削除"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.SystemColors.Control
        Me.Button26.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button26.Location = New System.Drawing.Point(237, 165)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(71, 25)
        Me.Button26.TabIndex = 5
        Me.Button26.Text = "次候補"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.TableLayoutPanel14)
        Me.GroupBox20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox20.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox20.TabIndex = 6
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "顧客情報検索"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel14.Controls.Add(Me.TextBox19, 1, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label24, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.TextBox20, 1, 0)
        Me.TableLayoutPanel14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel14.TabIndex = 1
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(73, 34)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(348, 22)
        Me.TextBox19.TabIndex = 8
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "会社名"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(3, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "業種"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(73, 3)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(348, 22)
        Me.TextBox20.TabIndex = 9
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Location = New System.Drawing.Point(32, 165)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(86, 20)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Text = "全チェック"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.Silver
        Me.GroupBox21.Controls.Add(Me.Button2)
        Me.GroupBox21.Controls.Add(Me.Button3)
        Me.GroupBox21.Controls.Add(Me.TableLayoutPanel15)
        Me.GroupBox21.Controls.Add(Me.Button14)
        Me.GroupBox21.Controls.Add(Me.Button15)
        Me.GroupBox21.Controls.Add(Me.Button16)
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.CheckBox6)
        Me.GroupBox21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox21.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox21.Location = New System.Drawing.Point(50, 60)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(470, 195)
        Me.GroupBox21.TabIndex = 8
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "問題点"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(435, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 33)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "▼"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(435, 33)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 33)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "▲"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.585858!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 91.41414!))
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox2, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox3, 0, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox4, 0, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox5, 0, 4)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox1, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox29, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox30, 1, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox31, 1, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox32, 1, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.CheckBox33, 1, 4)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(23, 20)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 5
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(396, 140)
        Me.TableLayoutPanel15.TabIndex = 7
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(9, 35)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(9, 63)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(9, 91)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(9, 119)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 7)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox29.ForeColor = System.Drawing.Color.Black
        Me.CheckBox29.Location = New System.Drawing.Point(36, 3)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(357, 22)
        Me.CheckBox29.TabIndex = 0
        Me.CheckBox29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox30.ForeColor = System.Drawing.Color.Black
        Me.CheckBox30.Location = New System.Drawing.Point(36, 31)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(357, 22)
        Me.CheckBox30.TabIndex = 0
        Me.CheckBox30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(36, 59)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(357, 22)
        Me.CheckBox31.TabIndex = 0
        Me.CheckBox31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox32.ForeColor = System.Drawing.Color.Black
        Me.CheckBox32.Location = New System.Drawing.Point(36, 87)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(357, 22)
        Me.CheckBox32.TabIndex = 0
        Me.CheckBox32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox33.ForeColor = System.Drawing.Color.Black
        Me.CheckBox33.Location = New System.Drawing.Point(36, 115)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(357, 22)
        Me.CheckBox33.TabIndex = 0
        Me.CheckBox33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button14.Location = New System.Drawing.Point(391, 165)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(71, 25)
        Me.Button14.TabIndex = 5
        Me.Button14.Text = "再計算"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button15.Location = New System.Drawing.Point(314, 165)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(71, 25)
        Me.Button15.TabIndex = 5
        Me.Button15.Text = "削除"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.Control
        Me.Button16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button16.Location = New System.Drawing.Point(237, 165)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(71, 25)
        Me.Button16.TabIndex = 5
        Me.Button16.Text = "次候補"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.TableLayoutPanel16)
        Me.GroupBox22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox22.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox22.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox22.TabIndex = 6
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "顧客情報検索"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel16.Controls.Add(Me.TextBox21, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label26, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.TextBox22, 1, 0)
        Me.TableLayoutPanel16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel16.TabIndex = 1
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(73, 34)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(348, 22)
        Me.TextBox21.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "会社名"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(3, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "業種"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(73, 3)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(348, 22)
        Me.TextBox22.TabIndex = 9
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(32, 165)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(86, 20)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "全チェック"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1052, 564)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "項目修正"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox23)
        Me.Panel5.Controls.Add(Me.GroupBox25)
        Me.Panel5.Controls.Add(Me.GroupBox27)
        Me.Panel5.Controls.Add(Me.GroupBox29)
        Me.Panel5.Controls.Add(Me.GroupBox31)
        Me.Panel5.Controls.Add(Me.GroupBox33)
        Me.Panel5.Controls.Add(Me.GroupBox35)
        Me.Panel5.Controls.Add(Me.GroupBox37)
        Me.Panel5.Location = New System.Drawing.Point(5, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1042, 555)
        Me.Panel5.TabIndex = 3
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.Silver
        Me.GroupBox23.Controls.Add(Me.GroupBox24)
        Me.GroupBox23.Controls.Add(Me.Label29)
        Me.GroupBox23.Controls.Add(Me.TextBox131)
        Me.GroupBox23.Controls.Add(Me.Label30)
        Me.GroupBox23.Controls.Add(Me.TextBox130)
        Me.GroupBox23.Controls.Add(Me.Label31)
        Me.GroupBox23.Controls.Add(Me.TextBox133)
        Me.GroupBox23.Controls.Add(Me.Label32)
        Me.GroupBox23.Controls.Add(Me.TextBox134)
        Me.GroupBox23.Controls.Add(Me.Label33)
        Me.GroupBox23.Controls.Add(Me.TextBox132)
        Me.GroupBox23.Controls.Add(Me.Label34)
        Me.GroupBox23.Controls.Add(Me.TextBox135)
        Me.GroupBox23.Controls.Add(Me.Label35)
        Me.GroupBox23.Controls.Add(Me.TextBox129)
        Me.GroupBox23.Controls.Add(Me.Label36)
        Me.GroupBox23.Controls.Add(Me.TextBox128)
        Me.GroupBox23.Controls.Add(Me.Label37)
        Me.GroupBox23.Controls.Add(Me.TextBox127)
        Me.GroupBox23.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox23.Location = New System.Drawing.Point(695, 132)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(340, 418)
        Me.GroupBox23.TabIndex = 7
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "担当者情報"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.TableLayoutPanel17)
        Me.GroupBox24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox24.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox24.TabIndex = 6
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "顧客情報検索"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel17.Controls.Add(Me.TextBox23, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label27, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label28, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.TextBox24, 1, 0)
        Me.TableLayoutPanel17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 2
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel17.TabIndex = 1
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(73, 34)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(348, 22)
        Me.TextBox23.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "会社名"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(3, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "業種"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(73, 3)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(348, 22)
        Me.TextBox24.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 205)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 16)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "■住所"
        '
        'TextBox131
        '
        Me.TextBox131.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox131.Location = New System.Drawing.Point(15, 225)
        Me.TextBox131.MaxLength = 40
        Me.TextBox131.Multiline = True
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(312, 40)
        Me.TextBox131.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 160)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(93, 16)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "■郵便番号"
        '
        'TextBox130
        '
        Me.TextBox130.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox130.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox130.Location = New System.Drawing.Point(15, 180)
        Me.TextBox130.MaxLength = 8
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(69, 22)
        Me.TextBox130.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(180, 270)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 16)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "■FAX番号"
        '
        'TextBox133
        '
        Me.TextBox133.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox133.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox133.Location = New System.Drawing.Point(185, 290)
        Me.TextBox133.MaxLength = 15
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(112, 22)
        Me.TextBox133.TabIndex = 6
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 315)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 16)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "■携帯番号"
        '
        'TextBox134
        '
        Me.TextBox134.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox134.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox134.Location = New System.Drawing.Point(15, 335)
        Me.TextBox134.MaxLength = 15
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(112, 22)
        Me.TextBox134.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 270)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 16)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "■電話番号"
        '
        'TextBox132
        '
        Me.TextBox132.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox132.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox132.Location = New System.Drawing.Point(15, 290)
        Me.TextBox132.MaxLength = 15
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(112, 22)
        Me.TextBox132.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 360)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 16)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "■E-Mail"
        '
        'TextBox135
        '
        Me.TextBox135.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox135.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox135.Location = New System.Drawing.Point(15, 380)
        Me.TextBox135.MaxLength = 40
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(312, 22)
        Me.TextBox135.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 115)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 16)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "■担当者名称"
        '
        'TextBox129
        '
        Me.TextBox129.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox129.Location = New System.Drawing.Point(15, 135)
        Me.TextBox129.MaxLength = 15
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(312, 22)
        Me.TextBox129.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(93, 16)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "■部署名称"
        '
        'TextBox128
        '
        Me.TextBox128.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox128.Location = New System.Drawing.Point(15, 90)
        Me.TextBox128.MaxLength = 15
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(312, 22)
        Me.TextBox128.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(93, 16)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "■会社名称"
        '
        'TextBox127
        '
        Me.TextBox127.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox127.Location = New System.Drawing.Point(15, 45)
        Me.TextBox127.MaxLength = 15
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(312, 22)
        Me.TextBox127.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Silver
        Me.GroupBox25.Controls.Add(Me.Button7)
        Me.GroupBox25.Controls.Add(Me.TextBox103)
        Me.GroupBox25.Controls.Add(Me.GroupBox26)
        Me.GroupBox25.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox25.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox25.Location = New System.Drawing.Point(5, 140)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(340, 227)
    End Sub
End Class
