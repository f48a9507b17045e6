Partial Class E206
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(E206))
        '
        'GroupBox25
        '
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "はじめに"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Location = New System.Drawing.Point(263, 197)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(71, 25)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "入替"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'TextBox103
        '
        Me.TextBox103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox103.Location = New System.Drawing.Point(15, 20)
        Me.TextBox103.MaxLength = 200
        Me.TextBox103.Multiline = True
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(312, 171)
        Me.TextBox103.TabIndex = 0
        Me.TextBox103.Text = "斯業界で既に顧客に多大な貢献をされておられる御社におかれましては、常々顧客満足の視点で" &
    "事業管理されておられると存じます。つきましては、更なる事業改善の為の取組としていくつか" &
    "のアイデアを提案させていただきたいと思います。ここに下記の通り仮説を立ててみました。" &
    "これを基に良き意見交換をさせていただきたく、お願い申し上げます。"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.TableLayoutPanel18)
        Me.GroupBox26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox26.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox26.TabIndex = 6
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "顧客情報検索"
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 2
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel18.Controls.Add(Me.TextBox26, 1, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.Label38, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label39, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.TextBox27, 1, 0)
        Me.TableLayoutPanel18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 2
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel18.TabIndex = 1
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(73, 34)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(348, 22)
        Me.TextBox26.TabIndex = 8
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.Location = New System.Drawing.Point(3, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(49, 13)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "会社名"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.Location = New System.Drawing.Point(3, 31)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "業種"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(73, 3)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(348, 22)
        Me.TextBox27.TabIndex = 9
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Silver
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.TextBox126)
        Me.GroupBox27.Controls.Add(Me.TextBox125)
        Me.GroupBox27.Controls.Add(Me.TextBox124)
        Me.GroupBox27.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox27.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox27.Location = New System.Drawing.Point(695, 5)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(340, 122)
        Me.GroupBox27.TabIndex = 6
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "商品"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.TableLayoutPanel19)
        Me.GroupBox28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox28.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "顧客情報検索"
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 2
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel19.Controls.Add(Me.TextBox28, 1, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label40, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label41, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.TextBox29, 1, 0)
        Me.TableLayoutPanel19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel19.TabIndex = 1
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(73, 34)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(348, 22)
        Me.TextBox28.TabIndex = 8
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(3, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 13)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "会社名"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.Location = New System.Drawing.Point(3, 31)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 13)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "業種"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(73, 3)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(348, 22)
        Me.TextBox29.TabIndex = 9
        '
        'TextBox126
        '
        Me.TextBox126.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox126.Location = New System.Drawing.Point(15, 81)
        Me.TextBox126.MaxLength = 15
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(312, 22)
        Me.TextBox126.TabIndex = 2
        '
        'TextBox125
        '
        Me.TextBox125.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox125.Location = New System.Drawing.Point(15, 53)
        Me.TextBox125.MaxLength = 15
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(312, 22)
        Me.TextBox125.TabIndex = 1
        '
        'TextBox124
        '
        Me.TextBox124.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox124.Location = New System.Drawing.Point(15, 25)
        Me.TextBox124.MaxLength = 15
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(312, 22)
        Me.TextBox124.TabIndex = 0
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Silver
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Controls.Add(Me.TextBox108)
        Me.GroupBox29.Controls.Add(Me.TextBox106)
        Me.GroupBox29.Controls.Add(Me.TextBox104)
        Me.GroupBox29.Controls.Add(Me.TextBox107)
        Me.GroupBox29.Controls.Add(Me.TextBox105)
        Me.GroupBox29.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox29.Location = New System.Drawing.Point(5, 372)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(340, 178)
        Me.GroupBox29.TabIndex = 2
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "問題点"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.TableLayoutPanel20)
        Me.GroupBox30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox30.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox30.TabIndex = 0
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "顧客情報検索"
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 2
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel20.Controls.Add(Me.TextBox45, 1, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.Label42, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.Label43, 0, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.TextBox46, 1, 0)
        Me.TableLayoutPanel20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 2
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel20.TabIndex = 1
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(73, 34)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(348, 22)
        Me.TextBox45.TabIndex = 8
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Navy
        Me.Label42.Location = New System.Drawing.Point(3, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(49, 13)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "会社名"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.Location = New System.Drawing.Point(3, 31)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 13)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "業種"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(73, 3)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(348, 22)
        Me.TextBox46.TabIndex = 9
        '
        'TextBox108
        '
        Me.TextBox108.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox108.Location = New System.Drawing.Point(15, 137)
        Me.TextBox108.MaxLength = 25
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(312, 22)
        Me.TextBox108.TabIndex = 4
        '
        'TextBox106
        '
        Me.TextBox106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox106.Location = New System.Drawing.Point(15, 81)
        Me.TextBox106.MaxLength = 25
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(312, 22)
        Me.TextBox106.TabIndex = 2
        '
        'TextBox104
        '
        Me.TextBox104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox104.Location = New System.Drawing.Point(15, 25)
        Me.TextBox104.MaxLength = 25
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(312, 22)
        Me.TextBox104.TabIndex = 0
        '
        'TextBox107
        '
        Me.TextBox107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox107.Location = New System.Drawing.Point(15, 109)
        Me.TextBox107.MaxLength = 25
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(312, 22)
        Me.TextBox107.TabIndex = 3
        '
        'TextBox105
        '
        Me.TextBox105.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox105.Location = New System.Drawing.Point(15, 53)
        Me.TextBox105.MaxLength = 25
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(312, 22)
        Me.TextBox105.TabIndex = 1
        '
        'GroupBox31
        '
        Me.GroupBox31.BackColor = System.Drawing.Color.Silver
        Me.GroupBox31.Controls.Add(Me.GroupBox32)
        Me.GroupBox31.Controls.Add(Me.TextBox123)
        Me.GroupBox31.Controls.Add(Me.TextBox121)
        Me.GroupBox31.Controls.Add(Me.TextBox119)
        Me.GroupBox31.Controls.Add(Me.TextBox122)
        Me.GroupBox31.Controls.Add(Me.TextBox120)
        Me.GroupBox31.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox31.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox31.Location = New System.Drawing.Point(350, 372)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(340, 178)
        Me.GroupBox31.TabIndex = 5
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "サポート"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.TableLayoutPanel21)
        Me.GroupBox32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox32.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox32.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox32.TabIndex = 6
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "顧客情報検索"
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 2
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel21.Controls.Add(Me.TextBox33, 1, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Label44, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.Label45, 0, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.TextBox34, 1, 0)
        Me.TableLayoutPanel21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 2
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel21.TabIndex = 1
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(73, 34)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(348, 22)
        Me.TextBox33.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Navy
        Me.Label44.Location = New System.Drawing.Point(3, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 13)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "会社名"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Navy
        Me.Label45.Location = New System.Drawing.Point(3, 31)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "業種"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(73, 3)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(348, 22)
        Me.TextBox34.TabIndex = 9
        '
        'TextBox123
        '
        Me.TextBox123.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox123.Location = New System.Drawing.Point(15, 137)
        Me.TextBox123.MaxLength = 25
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(312, 22)
        Me.TextBox123.TabIndex = 4
        '
        'TextBox121
        '
        Me.TextBox121.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox121.Location = New System.Drawing.Point(15, 81)
        Me.TextBox121.MaxLength = 25
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(312, 22)
        Me.TextBox121.TabIndex = 2
        '
        'TextBox119
        '
        Me.TextBox119.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox119.Location = New System.Drawing.Point(15, 25)
        Me.TextBox119.MaxLength = 25
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(312, 22)
        Me.TextBox119.TabIndex = 0
        '
        'TextBox122
        '
        Me.TextBox122.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox122.Location = New System.Drawing.Point(15, 109)
        Me.TextBox122.MaxLength = 25
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(312, 22)
        Me.TextBox122.TabIndex = 3
        '
        'TextBox120
        '
        Me.TextBox120.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox120.Location = New System.Drawing.Point(15, 53)
        Me.TextBox120.MaxLength = 25
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(312, 22)
        Me.TextBox120.TabIndex = 1
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.Silver
        Me.GroupBox33.Controls.Add(Me.GroupBox34)
        Me.GroupBox33.Controls.Add(Me.TextBox118)
        Me.GroupBox33.Controls.Add(Me.TextBox116)
        Me.GroupBox33.Controls.Add(Me.TextBox114)
        Me.GroupBox33.Controls.Add(Me.TextBox117)
        Me.GroupBox33.Controls.Add(Me.TextBox115)
        Me.GroupBox33.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox33.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox33.Location = New System.Drawing.Point(350, 188)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(340, 178)
        Me.GroupBox33.TabIndex = 4
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "ニーズ"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.TableLayoutPanel22)
        Me.GroupBox34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox34.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox34.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox34.TabIndex = 6
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "顧客情報検索"
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.ColumnCount = 2
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel22.Controls.Add(Me.TextBox56, 1, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.Label46, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Label47, 0, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.TextBox57, 1, 0)
        Me.TableLayoutPanel22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 2
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel22.TabIndex = 1
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(73, 34)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(348, 22)
        Me.TextBox56.TabIndex = 8
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Navy
        Me.Label46.Location = New System.Drawing.Point(3, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(49, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "会社名"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Navy
        Me.Label47.Location = New System.Drawing.Point(3, 31)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(35, 13)
        Me.Label47.TabIndex = 7
        Me.Label47.Text = "業種"
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(73, 3)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(348, 22)
        Me.TextBox57.TabIndex = 9
        '
        'TextBox118
        '
        Me.TextBox118.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox118.Location = New System.Drawing.Point(15, 137)
        Me.TextBox118.MaxLength = 25
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(312, 22)
        Me.TextBox118.TabIndex = 4
        '
        'TextBox116
        '
        Me.TextBox116.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox116.Location = New System.Drawing.Point(15, 81)
        Me.TextBox116.MaxLength = 25
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(312, 22)
        Me.TextBox116.TabIndex = 2
        '
        'TextBox114
        '
        Me.TextBox114.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox114.Location = New System.Drawing.Point(15, 25)
        Me.TextBox114.MaxLength = 25
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(312, 22)
        Me.TextBox114.TabIndex = 0
        '
        'TextBox117
        '
        Me.TextBox117.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox117.Location = New System.Drawing.Point(15, 109)
        Me.TextBox117.MaxLength = 25
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(312, 22)
        Me.TextBox117.TabIndex = 3
        '
        'TextBox115
        '
        Me.TextBox115.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox115.Location = New System.Drawing.Point(15, 53)
        Me.TextBox115.MaxLength = 25
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(312, 22)
        Me.TextBox115.TabIndex = 1
        '
        'GroupBox35
        '
        Me.GroupBox35.BackColor = System.Drawing.Color.Silver
        Me.GroupBox35.Controls.Add(Me.GroupBox36)
        Me.GroupBox35.Controls.Add(Me.TextBox113)
        Me.GroupBox35.Controls.Add(Me.TextBox111)
        Me.GroupBox35.Controls.Add(Me.TextBox109)
        Me.GroupBox35.Controls.Add(Me.TextBox112)
        Me.GroupBox35.Controls.Add(Me.TextBox110)
        Me.GroupBox35.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox35.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox35.Location = New System.Drawing.Point(350, 5)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(340, 178)
        Me.GroupBox35.TabIndex = 3
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "導入メリット"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.TableLayoutPanel23)
        Me.GroupBox36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox36.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox36.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox36.TabIndex = 6
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "顧客情報検索"
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 2
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel23.Controls.Add(Me.TextBox63, 1, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label48, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label49, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.TextBox64, 1, 0)
        Me.TableLayoutPanel23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel23.TabIndex = 1
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(73, 34)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(348, 22)
        Me.TextBox63.TabIndex = 8
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Navy
        Me.Label48.Location = New System.Drawing.Point(3, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(49, 13)
        Me.Label48.TabIndex = 7
        Me.Label48.Text = "会社名"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Navy
        Me.Label49.Location = New System.Drawing.Point(3, 31)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(35, 13)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "業種"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(73, 3)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(348, 22)
        Me.TextBox64.TabIndex = 9
        '
        'TextBox113
        '
        Me.TextBox113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox113.Location = New System.Drawing.Point(15, 137)
        Me.TextBox113.MaxLength = 25
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(312, 22)
        Me.TextBox113.TabIndex = 4
        '
        'TextBox111
        '
        Me.TextBox111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox111.Location = New System.Drawing.Point(15, 81)
        Me.TextBox111.MaxLength = 25
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(312, 22)
        Me.TextBox111.TabIndex = 2
        '
        'TextBox109
        '
        Me.TextBox109.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox109.Location = New System.Drawing.Point(15, 25)
        Me.TextBox109.MaxLength = 25
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(312, 22)
        Me.TextBox109.TabIndex = 0
        '
        'TextBox112
        '
        Me.TextBox112.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox112.Location = New System.Drawing.Point(15, 109)
        Me.TextBox112.MaxLength = 25
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(312, 22)
        Me.TextBox112.TabIndex = 3
        '
        'TextBox110
        '
        Me.TextBox110.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox110.Location = New System.Drawing.Point(15, 53)
        Me.TextBox110.MaxLength = 25
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(312, 22)
        Me.TextBox110.TabIndex = 1
        '
        'GroupBox37
        '
        Me.GroupBox37.BackColor = System.Drawing.Color.Silver
        Me.GroupBox37.Controls.Add(Me.ComboBox1)
        Me.GroupBox37.Controls.Add(Me.TextBox102)
        Me.GroupBox37.Controls.Add(Me.TextBox101)
        Me.GroupBox37.Controls.Add(Me.Label50)
        Me.GroupBox37.Controls.Add(Me.Label51)
        Me.GroupBox37.Controls.Add(Me.GroupBox38)
        Me.GroupBox37.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox37.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox37.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(340, 130)
        Me.GroupBox37.TabIndex = 0
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "提携先情報"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"", "殿", "様", "御中"})
        Me.ComboBox1.Location = New System.Drawing.Point(270, 40)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(57, 23)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "御中"
        '
        'TextBox102
        '
        Me.TextBox102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox102.Location = New System.Drawing.Point(15, 95)
        Me.TextBox102.MaxLength = 10
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(86, 22)
        Me.TextBox102.TabIndex = 2
        '
        'TextBox101
        '
        Me.TextBox101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox101.Location = New System.Drawing.Point(15, 40)
        Me.TextBox101.MaxLength = 15
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(246, 22)
        Me.TextBox101.TabIndex = 0
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(10, 75)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(76, 16)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "■提出日"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(110, 16)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = "■提携先名称"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.TableLayoutPanel24)
        Me.GroupBox38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox38.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox38.Location = New System.Drawing.Point(-12, -372)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox38.TabIndex = 6
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "顧客情報検索"
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 2
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.30948!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.69052!))
        Me.TableLayoutPanel24.Controls.Add(Me.TextBox72, 1, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.Label52, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.Label53, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.TextBox73, 1, 0)
        Me.TableLayoutPanel24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(101, 13)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 2
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(495, 63)
        Me.TableLayoutPanel24.TabIndex = 1
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(73, 34)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(348, 22)
        Me.TextBox72.TabIndex = 8
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Navy
        Me.Label52.Location = New System.Drawing.Point(3, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 13)
        Me.Label52.TabIndex = 7
        Me.Label52.Text = "会社名"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Navy
        Me.Label53.Location = New System.Drawing.Point(3, 31)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 13)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "業種"
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(73, 3)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(348, 22)
        Me.TextBox73.TabIndex = 9
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(190, 607)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(102, 28)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "提案書出力"
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"ご相談書", "ジャブ提案書", "プル提案書", "プッシュ提案書"})
        Me.ComboBox3.Location = New System.Drawing.Point(9, 610)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(172, 23)
        Me.ComboBox3.TabIndex = 11
        Me.ComboBox3.Text = "ご相談書"
        Me.ComboBox3.Visible = False
        '
        'E206
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1064, 637)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "E206"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "e-提案書"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel20.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
