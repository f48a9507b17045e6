<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E203
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.業種 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.案件名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.事業所名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受注予定月 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.進捗度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受注確率 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受注商品 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受注金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.projectPk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clientPk1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.進捗課題 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.clientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clientType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.特記事項 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clientPk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.productName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.提案領域 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.画像 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.画像名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.キャッチフレーズ1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.キャッチフレーズ2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.キャッチフレーズ3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.productPk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Size = New System.Drawing.Size(1088, 688)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBox15)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBox10)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBox14)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBox13)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TextBox12)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox16)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(1080, 662)
        Me.TabPage1.Text = "案件"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.TextBox9)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TextBox17)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TextBox18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.TextBox19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.TextBox20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TextBox21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.TextBox22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.TextBox23)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.TextBox24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.TextBox25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.ComboBox5)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.TextBox27)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(1080, 662)
        Me.TabPage2.Text = "プロフィール"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.TextBox34)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.TextBox33)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.DataGridView2)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.TextBox60)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.TextBox61)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.TextBox62)
        Me.TabPage3.Controls.Add(Me.Button17)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.Button11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Size = New System.Drawing.Size(1080, 662)
        Me.TabPage3.Text = "顧客"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Controls.Add(Me.DataGridView3)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.TextBox43)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.TextBox38)
        Me.TabPage4.Controls.Add(Me.Button13)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.TextBox42)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.TextBox41)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.TextBox40)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.TextBox39)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.Button18)
        Me.TabPage4.Controls.Add(Me.Button12)
        Me.TabPage4.Controls.Add(Me.Button14)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Size = New System.Drawing.Size(1080, 662)
        Me.TabPage4.Text = "商品"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Text = "会社名"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 5
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(90, 10)
        Me.TextBox15.Size = New System.Drawing.Size(160, 19)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(270, 14)
        Me.Label2.Text = "業種"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 7
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(350, 10)
        Me.TextBox10.Size = New System.Drawing.Size(160, 19)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(530, 14)
        Me.Label3.Text = "案件名"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 9
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(610, 10)
        Me.TextBox14.Size = New System.Drawing.Size(160, 19)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 42)
        Me.Label4.Text = "事業所名"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 11
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(90, 38)
        Me.TextBox13.Size = New System.Drawing.Size(160, 19)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(270, 42)
        Me.Label5.Text = "受注予定月"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 13
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(350, 38)
        Me.TextBox12.Size = New System.Drawing.Size(160, 19)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(530, 42)
        Me.Label6.Text = "受注商品"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 15
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(610, 38)
        Me.TextBox16.Size = New System.Drawing.Size(160, 19)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 70)
        Me.Label7.Text = "進捗度"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 17
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(90, 66)
        Me.ComboBox4.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox4.Items.AddRange(New Object() {"", "なし", "情報収集", "課題確認", "概要提案", "見積提案", "条件折衝", "条件確定"})
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.TabIndex = 18
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton8)
        Me.Panel6.Controls.Add(Me.RadioButton7)
        Me.Panel6.Location = New System.Drawing.Point(214, 62)
        Me.Panel6.Size = New System.Drawing.Size(140, 26)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.TabIndex = 19
        '
        'RadioButton8
        '
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton8.Size = New System.Drawing.Size(64, 20)
        Me.RadioButton8.Text = "単独"
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.TabIndex = 20
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(70, 3)
        Me.RadioButton7.Size = New System.Drawing.Size(64, 20)
        Me.RadioButton7.Text = "以上"
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(370, 70)
        Me.Label8.Text = "受注確率"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 22
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(450, 66)
        Me.ComboBox3.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox3.Items.AddRange(New Object() {"", "なし", "確実(Ａ)", "有利(Ｂ)", "互角(Ｃ)", "不利(Ｄ)"})
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.TabIndex = 23
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton6)
        Me.Panel7.Controls.Add(Me.RadioButton5)
        Me.Panel7.Location = New System.Drawing.Point(574, 62)
        Me.Panel7.Size = New System.Drawing.Size(140, 26)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.TabIndex = 24
        '
        'RadioButton6
        '
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton6.Size = New System.Drawing.Size(64, 20)
        Me.RadioButton6.Text = "単独"
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabIndex = 25
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(70, 3)
        Me.RadioButton5.Size = New System.Drawing.Size(64, 20)
        Me.RadioButton5.Text = "以上"
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 98)
        Me.Label9.Text = "受注金額"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 27
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(90, 94)
        Me.TextBox11.Size = New System.Drawing.Size(100, 19)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(194, 98)
        Me.Label10.Text = "～"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 29
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(214, 94)
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 30
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(370, 98)
        Me.Label11.Text = "見積金額"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 31
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(450, 94)
        Me.TextBox2.Size = New System.Drawing.Size(100, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(554, 98)
        Me.Label12.Text = "～"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 33
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(574, 94)
        Me.TextBox5.Size = New System.Drawing.Size(100, 19)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.TabIndex = 34
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(860, 88)
        Me.Button4.Size = New System.Drawing.Size(98, 28)
        Me.Button4.Text = "検索"
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 35
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(964, 88)
        Me.Button3.Size = New System.Drawing.Size(98, 28)
        Me.Button3.Text = "クリア"
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 36
        '
        'DataGridView1
        '
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.業種, Me.案件名, Me.事業所名, Me.受注予定月, Me.進捗度, Me.受注確率, Me.受注商品, Me.受注金額, Me.Column3, Me.projectPk, Me.clientPk1, Me.進捗課題})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 124)
        Me.DataGridView1.Size = New System.Drawing.Size(1060, 460)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.TabIndex = 37
        '
        'Column1
        '
        Me.Column1.HeaderText = "社員名"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "顧客名"
        Me.Column2.Name = "Column2"
        '
        '業種
        '
        Me.業種.HeaderText = "業種"
        Me.業種.Name = "業種"
        '
        '案件名
        '
        Me.案件名.HeaderText = "案件名"
        Me.案件名.Name = "案件名"
        '
        '事業所名
        '
        Me.事業所名.HeaderText = "事業所名"
        Me.事業所名.Name = "事業所名"
        '
        '受注予定月
        '
        Me.受注予定月.HeaderText = "受注予定月"
        Me.受注予定月.Name = "受注予定月"
        '
        '進捗度
        '
        Me.進捗度.HeaderText = "進捗度"
        Me.進捗度.Name = "進捗度"
        '
        '受注確率
        '
        Me.受注確率.HeaderText = "受注確率"
        Me.受注確率.Name = "受注確率"
        '
        '受注商品
        '
        Me.受注商品.HeaderText = "受注商品"
        Me.受注商品.Name = "受注商品"
        '
        '受注金額
        '
        Me.受注金額.HeaderText = "受注金額"
        Me.受注金額.Name = "受注金額"
        '
        'Column3
        '
        Me.Column3.HeaderText = "見積金額"
        Me.Column3.Name = "Column3"
        '
        'projectPk
        '
        Me.projectPk.HeaderText = "projectPk"
        Me.projectPk.Visible = False
        Me.projectPk.Name = "projectPk"
        '
        'clientPk1
        '
        Me.clientPk1.HeaderText = "clientPk"
        Me.clientPk1.Visible = False
        Me.clientPk1.Name = "clientPk1"
        '
        '進捗課題
        '
        Me.進捗課題.HeaderText = "進捗課題"
        Me.進捗課題.Name = "進捗課題"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 592)
        Me.Button1.Size = New System.Drawing.Size(98, 28)
        Me.Button1.Text = "新規"
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 38
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(114, 592)
        Me.Button2.Size = New System.Drawing.Size(98, 28)
        Me.Button2.Text = "詳細"
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 39
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(218, 592)
        Me.Button5.Size = New System.Drawing.Size(98, 28)
        Me.Button5.Text = "CSV出力"
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 40
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(600, 600)
        Me.Label13.Text = "受注金額合計"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 41
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(680, 596)
        Me.TextBox6.Size = New System.Drawing.Size(120, 19)
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.TabIndex = 42
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(830, 600)
        Me.Label14.Text = "見積金額合計"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 43
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(910, 596)
        Me.TextBox7.Size = New System.Drawing.Size(120, 19)
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.TabIndex = 44
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 16)
        Me.Label15.Text = "ログインID"
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 45
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(90, 12)
        Me.TextBox8.Size = New System.Drawing.Size(300, 19)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.TabIndex = 46
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 44)
        Me.Label16.Text = "氏名"
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 47
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(90, 40)
        Me.TextBox9.Size = New System.Drawing.Size(300, 19)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.TabIndex = 48
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 72)
        Me.Label17.Text = "会社名・販社名"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 49
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(90, 68)
        Me.TextBox17.Size = New System.Drawing.Size(300, 19)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.TabIndex = 50
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 100)
        Me.Label18.Text = "支店名"
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 51
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(90, 96)
        Me.TextBox18.Size = New System.Drawing.Size(300, 19)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.TabIndex = 52
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 128)
        Me.Label19.Text = "パスワード"
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 53
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(90, 124)
        Me.TextBox19.Size = New System.Drawing.Size(300, 19)
        Me.TextBox19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.TabIndex = 54
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 156)
        Me.Label20.Text = "郵便番号"
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 55
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(90, 152)
        Me.TextBox20.Size = New System.Drawing.Size(300, 19)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.TabIndex = 56
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 184)
        Me.Label21.Text = "住所"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 57
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(90, 180)
        Me.TextBox21.Size = New System.Drawing.Size(300, 19)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.TabIndex = 58
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 212)
        Me.Label22.Text = "TEL"
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 59
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(90, 208)
        Me.TextBox22.Size = New System.Drawing.Size(300, 19)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.TabIndex = 60
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 240)
        Me.Label23.Text = "FAX"
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 61
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(90, 236)
        Me.TextBox23.Size = New System.Drawing.Size(300, 19)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.TabIndex = 62
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 268)
        Me.Label24.Text = "携帯番号"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 63
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(90, 264)
        Me.TextBox24.Size = New System.Drawing.Size(300, 19)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.TabIndex = 64
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 296)
        Me.Label25.Text = "Email"
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 65
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(90, 292)
        Me.TextBox25.Size = New System.Drawing.Size(300, 19)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.TabIndex = 66
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 324)
        Me.Label26.Text = "秘密の質問"
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 67
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(90, 320)
        Me.ComboBox5.Size = New System.Drawing.Size(300, 20)
        Me.ComboBox5.Items.AddRange(New Object() {"", "母親の旧姓は？", "初めて飼ったペットの名前は？", "出身小学校の名前は？", "好きな食べ物は？"})
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.TabIndex = 68
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 352)
        Me.Label27.Text = "回答"
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 69
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(90, 348)
        Me.TextBox27.Size = New System.Drawing.Size(300, 19)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.TabIndex = 70
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(292, 384)
        Me.Button7.Size = New System.Drawing.Size(98, 28)
        Me.Button7.Text = "保存"
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 71
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 14)
        Me.Label28.Text = "会社名"
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 72
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(90, 10)
        Me.TextBox34.Size = New System.Drawing.Size(160, 19)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.TabIndex = 73
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(270, 14)
        Me.Label29.Text = "業種"
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 74
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(350, 10)
        Me.TextBox33.Size = New System.Drawing.Size(160, 19)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.TabIndex = 75
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(540, 6)
        Me.Button10.Size = New System.Drawing.Size(98, 28)
        Me.Button10.Text = "検索"
        Me.Button10.Name = "Button10"
        Me.Button10.TabIndex = 76
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(644, 6)
        Me.Button9.Size = New System.Drawing.Size(98, 28)
        Me.Button9.Text = "クリア"
        Me.Button9.Name = "Button9"
        Me.Button9.TabIndex = 77
        '
        'DataGridView2
        '
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clientName, Me.clientType, Me.特記事項, Me.clientPk})
        Me.DataGridView2.Location = New System.Drawing.Point(10, 42)
        Me.DataGridView2.Size = New System.Drawing.Size(1060, 420)
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.TabIndex = 78
        '
        'clientName
        '
        Me.clientName.HeaderText = "会社名"
        Me.clientName.Name = "clientName"
        '
        'clientType
        '
        Me.clientType.HeaderText = "業種"
        Me.clientType.Name = "clientType"
        '
        '特記事項
        '
        Me.特記事項.HeaderText = "特記事項"
        Me.特記事項.Name = "特記事項"
        '
        'clientPk
        '
        Me.clientPk.HeaderText = "pk"
        Me.clientPk.Visible = False
        Me.clientPk.Name = "clientPk"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 478)
        Me.Label30.Text = "会社名"
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 79
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(90, 474)
        Me.TextBox60.Size = New System.Drawing.Size(300, 19)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.TabIndex = 80
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 506)
        Me.Label31.Text = "業種"
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 81
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(90, 502)
        Me.TextBox61.Size = New System.Drawing.Size(300, 19)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.TabIndex = 82
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 534)
        Me.Label32.Text = "特記事項"
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 83
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(90, 530)
        Me.TextBox62.Size = New System.Drawing.Size(600, 19)
        Me.TextBox62.Multiline = True
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.TabIndex = 84
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(760, 592)
        Me.Button17.Size = New System.Drawing.Size(98, 28)
        Me.Button17.Text = "登録"
        Me.Button17.Name = "Button17"
        Me.Button17.TabIndex = 85
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(864, 592)
        Me.Button8.Size = New System.Drawing.Size(98, 28)
        Me.Button8.Text = "変更"
        Me.Button8.Name = "Button8"
        Me.Button8.TabIndex = 86
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(968, 592)
        Me.Button11.Size = New System.Drawing.Size(98, 28)
        Me.Button11.Text = "削除"
        Me.Button11.Name = "Button11"
        Me.Button11.TabIndex = 87
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 14)
        Me.Label33.Text = "提案領域"
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 88
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(90, 10)
        Me.ComboBox1.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox1.Items.AddRange(New Object() {"開発", "製造", "販売", "物流"})
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.TabIndex = 89
        '
        'DataGridView3
        '
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.productName, Me.提案領域, Me.画像, Me.画像名称, Me.キャッチフレーズ1, Me.キャッチフレーズ2, Me.キャッチフレーズ3, Me.productPk})
        Me.DataGridView3.Location = New System.Drawing.Point(10, 42)
        Me.DataGridView3.Size = New System.Drawing.Size(1060, 380)
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.TabIndex = 90
        '
        'productName
        '
        Me.productName.HeaderText = "商品名"
        Me.productName.Name = "productName"
        '
        '提案領域
        '
        Me.提案領域.HeaderText = "提案領域"
        Me.提案領域.Name = "提案領域"
        '
        '画像
        '
        Me.画像.HeaderText = "画像"
        Me.画像.Name = "画像"
        '
        '画像名称
        '
        Me.画像名称.HeaderText = "画像名称"
        Me.画像名称.Name = "画像名称"
        '
        'キャッチフレーズ1
        '
        Me.キャッチフレーズ1.HeaderText = "キャッチフレーズ1"
        Me.キャッチフレーズ1.Name = "キャッチフレーズ1"
        '
        'キャッチフレーズ2
        '
        Me.キャッチフレーズ2.HeaderText = "キャッチフレーズ2"
        Me.キャッチフレーズ2.Name = "キャッチフレーズ2"
        '
        'キャッチフレーズ3
        '
        Me.キャッチフレーズ3.HeaderText = "キャッチフレーズ3"
        Me.キャッチフレーズ3.Name = "キャッチフレーズ3"
        '
        'productPk
        '
        Me.productPk.HeaderText = "pk"
        Me.productPk.Visible = False
        Me.productPk.Name = "productPk"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 438)
        Me.Label34.Text = "商品名"
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 91
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(90, 434)
        Me.TextBox43.Size = New System.Drawing.Size(300, 19)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.TabIndex = 92
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 466)
        Me.Label35.Text = "画像"
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 93
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(90, 462)
        Me.TextBox38.Size = New System.Drawing.Size(300, 19)
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.TabIndex = 94
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(396, 458)
        Me.Button13.Size = New System.Drawing.Size(70, 26)
        Me.Button13.Text = "参照"
        Me.Button13.Name = "Button13"
        Me.Button13.TabIndex = 95
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 494)
        Me.Label36.Text = "画像名称"
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 96
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(90, 490)
        Me.TextBox42.Size = New System.Drawing.Size(300, 19)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.TabIndex = 97
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 522)
        Me.Label37.Text = "キャッチ1"
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 98
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(90, 518)
        Me.TextBox41.Size = New System.Drawing.Size(300, 19)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.TabIndex = 99
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 550)
        Me.Label38.Text = "キャッチ2"
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 100
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(90, 546)
        Me.TextBox40.Size = New System.Drawing.Size(300, 19)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.TabIndex = 101
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 578)
        Me.Label39.Text = "キャッチ3"
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 102
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(90, 574)
        Me.TextBox39.Size = New System.Drawing.Size(300, 19)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.TabIndex = 103
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(500, 434)
        Me.PictureBox1.Size = New System.Drawing.Size(200, 160)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 104
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(760, 592)
        Me.Button18.Size = New System.Drawing.Size(98, 28)
        Me.Button18.Text = "登録"
        Me.Button18.Name = "Button18"
        Me.Button18.TabIndex = 105
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(864, 592)
        Me.Button12.Size = New System.Drawing.Size(98, 28)
        Me.Button12.Text = "変更"
        Me.Button12.Name = "Button12"
        Me.Button12.TabIndex = 106
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(968, 592)
        Me.Button14.Size = New System.Drawing.Size(98, 28)
        Me.Button14.Text = "削除"
        Me.Button14.Name = "Button14"
        Me.Button14.TabIndex = 107
        '
        'E203
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "E203"
        Me.Text = "e-提案書"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents clientName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clientType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clientPk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents productName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents productPk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
End Class
