<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E205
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

        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.会社名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.業種 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clientPk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Text = "会社名"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(122, 12)
        Me.TextBox1.Size = New System.Drawing.Size(260, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Text = "業種"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(122, 40)
        Me.TextBox2.Size = New System.Drawing.Size(260, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(400, 12)
        Me.Button1.Size = New System.Drawing.Size(98, 28)
        Me.Button1.Text = "検索"
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 4
        '
        'DataGridView1
        '
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.会社名, Me.業種, Me.clientPk})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 74)
        Me.DataGridView1.Size = New System.Drawing.Size(496, 280)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.TabIndex = 5
        '
        '会社名
        '
        Me.会社名.HeaderText = "会社名"
        Me.会社名.Width = 200
        Me.会社名.Name = "会社名"
        '
        '業種
        '
        Me.業種.HeaderText = "業種"
        Me.業種.Width = 200
        Me.業種.Name = "業種"
        '
        'clientPk
        '
        Me.clientPk.HeaderText = "pk"
        Me.clientPk.Visible = False
        Me.clientPk.Name = "clientPk"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(306, 360)
        Me.Button2.Size = New System.Drawing.Size(98, 28)
        Me.Button2.Text = "OK"
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(410, 360)
        Me.Button3.Size = New System.Drawing.Size(98, 28)
        Me.Button3.Text = "キャンセル"
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 7
        '
        'E205
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.CancelButton = Me.Button3
        Me.Name = "E205"
        Me.Text = "e-提案書 顧客選択"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 会社名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 業種 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clientPk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
