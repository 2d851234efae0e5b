<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As ComponentModel.IContainer

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Me.Label4 = New Label()
        Me.Button2 = New Button()
        Me.CheckBox8 = New CheckBox()
        Me.CheckBox7 = New CheckBox()
        Me.DataGridView1 = New DataGridView()
        Me.DataGridView2 = New DataGridView()
        Me.Button1 = New Button()
        Me.DATACount = New Label()
        Me.CheckBox6 = New CheckBox()
        Me.STARTProg = New Button()
        Me.Label7 = New Label()
        Me.Label18 = New Label()
        Me.TextBox5 = New TextBox()
        Me.Memori = New Button()
        Me.Panel1 = New Panel()
        Me.RadioButton1 = New RadioButton()
        Me.RadioButton2 = New RadioButton()
        Me.RadioButton3 = New RadioButton()
        Me.RadioButton4 = New RadioButton()
        Me.RadioButton5 = New RadioButton()
        Me.RadioButton6 = New RadioButton()
        Me.PRT_Box = New ComboBox()
        Me.Label5 = New Label()
        Me.ComboBox3 = New ComboBox()
        Me.PAPER_Box = New ComboBox()
        Me.ComboBox1 = New ComboBox()
        Me.ComboBox2 = New ComboBox()
        Me.Panel2 = New Panel()
        Me.Option2_0 = New RadioButton()
        Me.Option2_1 = New RadioButton()
        Me.Option2_2 = New RadioButton()
        Me.Panel3 = New Panel()
        Me.Option1_0 = New RadioButton()
        Me.Option1_1 = New RadioButton()
        Me.ComboBox4 = New ComboBox()
        Me.CheckBox1 = New CheckBox()
        Me.CheckBox2 = New CheckBox()
        Me.Paper_Fit = New CheckBox()
        Me.PRT_center = New CheckBox()
        Me.TextBox1 = New TextBox()
        Me.TextBox2 = New TextBox()
        Me.Label11 = New Label()
        Me.ComboBox5 = New ComboBox()
        Me.TextBox3 = New TextBox()
        Me.Label14 = New Label()
        Me.TextBox4 = New TextBox()
        Me.Label15 = New Label()
        Me.CheckBox3 = New CheckBox()
        Me.CheckBox4 = New CheckBox()
        Me.CheckBox5 = New CheckBox()
        Me.ComboBox6 = New ComboBox()
        Me.Column5 = New DataGridViewButtonColumn()
        Me.Column1 = New DataGridViewTextBoxColumn()
        Me.Column2 = New DataGridViewTextBoxColumn()
        Me.Column3 = New DataGridViewTextBoxColumn()
        Me.Column4 = New DataGridViewTextBoxColumn()
        Me.Column51 = New DataGridViewButtonColumn()
        Me.Column11 = New DataGridViewTextBoxColumn()
        Me.Column21 = New DataGridViewTextBoxColumn()
        Me.Column31 = New DataGridViewTextBoxColumn()
        Me.Column41 = New DataGridViewTextBoxColumn()
        Me.PrintDocument1 = New Printing.PrintDocument()
        Me.SuspendLayout()
        Me.Column5.HeaderText = ""
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 40
        Me.Column1.HeaderText = "ファイル名"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 120
        Me.Column2.HeaderText = "リリース"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 100
        Me.Column3.HeaderText = "パス"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 200
        Me.Column4.HeaderText = "リンク"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 40
        Me.Column51.HeaderText = ""
        Me.Column51.Name = "Column51"
        Me.Column51.Width = 40
        Me.Column11.HeaderText = "ファイル名"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 120
        Me.Column21.HeaderText = "リリース"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 100
        Me.Column31.HeaderText = "パス"
        Me.Column31.Name = "Column31"
        Me.Column31.Width = 200
        Me.Column41.HeaderText = "リンク"
        Me.Column41.Name = "Column41"
        Me.Column41.Width = 40
        Me.Label4.Location = New Point(7, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New Size(150, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = ""
        Me.Button2.Location = New Point(160, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New Size(55, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "登録"
        Me.CheckBox8.Location = New Point(225, 11)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New Size(65, 19)
        Me.CheckBox8.TabIndex = 2
        Me.CheckBox8.Text = "最前面"
        Me.CheckBox7.Location = New Point(296, 11)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New Size(55, 19)
        Me.CheckBox7.TabIndex = 3
        Me.CheckBox7.Text = "PDF"
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Columns.AddRange(New DataGridViewColumn() {Me.Column5, Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.DataGridView1.Location = New Point(7, 43)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New Size(283, 130)
        Me.DataGridView1.TabIndex = 4
        Me.DataGridView2.AllowDrop = True
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Columns.AddRange(New DataGridViewColumn() {Me.Column51, Me.Column11, Me.Column21, Me.Column31, Me.Column41})
        Me.DataGridView2.Location = New Point(7, 43)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New Size(283, 130)
        Me.DataGridView2.TabIndex = 5
        Me.Button1.Location = New Point(296, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New Size(55, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "クリア"
        Me.DATACount.Location = New Point(296, 72)
        Me.DATACount.Name = "DATACount"
        Me.DATACount.Size = New Size(55, 15)
        Me.DATACount.TabIndex = 7
        Me.DATACount.Text = "0"
        Me.CheckBox6.Location = New Point(296, 95)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New Size(60, 19)
        Me.CheckBox6.TabIndex = 8
        Me.CheckBox6.Text = "名前順"
        Me.STARTProg.Location = New Point(7, 178)
        Me.STARTProg.Name = "STARTProg"
        Me.STARTProg.Size = New Size(283, 28)
        Me.STARTProg.TabIndex = 9
        Me.STARTProg.Text = "Print"
        Me.Label7.Location = New Point(300, 185)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New Size(20, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "▲"
        Me.Label18.Location = New Point(7, 215)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New Size(65, 15)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "ボタン名称"
        Me.TextBox5.Location = New Point(75, 212)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Size(150, 19)
        Me.TextBox5.TabIndex = 12
        Me.Memori.Location = New Point(235, 210)
        Me.Memori.Name = "Memori"
        Me.Memori.Size = New Size(60, 23)
        Me.Memori.TabIndex = 13
        Me.Memori.Text = "記憶"
        Me.Panel1.Controls.AddRange(New Control() {Me.RadioButton1, Me.RadioButton2, Me.RadioButton3, Me.RadioButton4, Me.RadioButton5, Me.RadioButton6})
        Me.Panel1.Location = New Point(7, 238)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(338, 50)
        Me.Panel1.TabIndex = 14
        Me.RadioButton1.Location = New Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New Size(105, 19)
        Me.RadioButton1.TabIndex = 15
        Me.RadioButton1.Text = "設定1"
        Me.RadioButton2.Location = New Point(113, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New Size(105, 19)
        Me.RadioButton2.TabIndex = 16
        Me.RadioButton2.Text = "設定2"
        Me.RadioButton3.Location = New Point(223, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New Size(105, 19)
        Me.RadioButton3.TabIndex = 17
        Me.RadioButton3.Text = "設定3"
        Me.RadioButton4.Location = New Point(3, 26)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New Size(105, 19)
        Me.RadioButton4.TabIndex = 18
        Me.RadioButton4.Text = "設定4"
        Me.RadioButton5.Location = New Point(113, 26)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New Size(105, 19)
        Me.RadioButton5.TabIndex = 19
        Me.RadioButton5.Text = "設定5"
        Me.RadioButton6.Location = New Point(223, 26)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New Size(105, 19)
        Me.RadioButton6.TabIndex = 20
        Me.RadioButton6.Text = "設定6"
        Me.PRT_Box.DropDownStyle = ComboBoxStyle.DropDownList
        Me.PRT_Box.Location = New Point(7, 292)
        Me.PRT_Box.Name = "PRT_Box"
        Me.PRT_Box.Size = New Size(230, 20)
        Me.PRT_Box.TabIndex = 21
        Me.Label5.Location = New Point(245, 295)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New Size(35, 15)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "部数"
        Me.ComboBox3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox3.Location = New Point(285, 292)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New Size(60, 20)
        Me.ComboBox3.TabIndex = 23
        Me.PAPER_Box.DropDownStyle = ComboBoxStyle.DropDownList
        Me.PAPER_Box.Location = New Point(7, 318)
        Me.PAPER_Box.Name = "PAPER_Box"
        Me.PAPER_Box.Size = New Size(338, 20)
        Me.PAPER_Box.TabIndex = 24
        Me.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New Point(7, 344)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New Size(165, 20)
        Me.ComboBox1.TabIndex = 25
        Me.ComboBox2.Location = New Point(180, 344)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New Size(165, 20)
        Me.ComboBox2.TabIndex = 26
        Me.Panel2.Controls.AddRange(New Control() {Me.Option2_0, Me.Option2_1, Me.Option2_2})
        Me.Panel2.Location = New Point(7, 370)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Size(338, 22)
        Me.Panel2.TabIndex = 27
        Me.Option2_0.Location = New Point(0, 2)
        Me.Option2_0.Name = "Option2_0"
        Me.Option2_0.Size = New Size(85, 19)
        Me.Option2_0.TabIndex = 28
        Me.Option2_0.Text = "図面範囲"
        Me.Option2_1.Checked = True
        Me.Option2_1.Location = New Point(90, 2)
        Me.Option2_1.Name = "Option2_1"
        Me.Option2_1.Size = New Size(125, 19)
        Me.Option2_1.TabIndex = 29
        Me.Option2_1.Text = "オブジェクト範囲"
        Me.Option2_2.Location = New Point(220, 2)
        Me.Option2_2.Name = "Option2_2"
        Me.Option2_2.Size = New Size(85, 19)
        Me.Option2_2.TabIndex = 30
        Me.Option2_2.Text = "表示画面"
        Me.Panel3.Controls.AddRange(New Control() {Me.Option1_0, Me.Option1_1})
        Me.Panel3.Location = New Point(7, 394)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New Size(150, 22)
        Me.Panel3.TabIndex = 31
        Me.Option1_0.Location = New Point(0, 2)
        Me.Option1_0.Name = "Option1_0"
        Me.Option1_0.Size = New Size(55, 19)
        Me.Option1_0.TabIndex = 32
        Me.Option1_0.Text = "縦"
        Me.Option1_1.Checked = True
        Me.Option1_1.Location = New Point(60, 2)
        Me.Option1_1.Name = "Option1_1"
        Me.Option1_1.Size = New Size(55, 19)
        Me.Option1_1.TabIndex = 33
        Me.Option1_1.Text = "横"
        Me.ComboBox4.Location = New Point(165, 394)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New Size(180, 20)
        Me.ComboBox4.TabIndex = 34
        Me.CheckBox1.Location = New Point(7, 420)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New Size(120, 19)
        Me.CheckBox1.TabIndex = 35
        Me.CheckBox1.Text = "上下を反転"
        Me.CheckBox2.Location = New Point(130, 420)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New Size(130, 19)
        Me.CheckBox2.TabIndex = 36
        Me.CheckBox2.Text = "線の太さを考慮"
        Me.Paper_Fit.Location = New Point(7, 444)
        Me.Paper_Fit.Name = "Paper_Fit"
        Me.Paper_Fit.Size = New Size(120, 19)
        Me.Paper_Fit.TabIndex = 37
        Me.Paper_Fit.Text = "用紙に合わせる"
        Me.PRT_center.Location = New Point(130, 444)
        Me.PRT_center.Name = "PRT_center"
        Me.PRT_center.Size = New Size(120, 19)
        Me.PRT_center.TabIndex = 38
        Me.PRT_center.Text = "印刷の中心"
        Me.TextBox1.Location = New Point(7, 470)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Size(50, 19)
        Me.TextBox1.TabIndex = 39
        Me.TextBox1.Text = "1"
        Me.TextBox2.Location = New Point(62, 470)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Size(50, 19)
        Me.TextBox2.TabIndex = 40
        Me.TextBox2.Text = "1"
        Me.Label11.Location = New Point(115, 473)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New Size(35, 15)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "mm"
        Me.ComboBox5.Items.AddRange(New Object() {"mm", "ｲﾝﾁ"})
        Me.ComboBox5.Text = "mm"
        Me.ComboBox5.Location = New Point(160, 470)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New Size(60, 20)
        Me.ComboBox5.TabIndex = 42
        Me.TextBox3.Location = New Point(7, 496)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Size(50, 19)
        Me.TextBox3.TabIndex = 43
        Me.TextBox3.Text = "0"
        Me.Label14.Location = New Point(60, 499)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New Size(35, 15)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "mm"
        Me.TextBox4.Location = New Point(100, 496)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New Size(50, 19)
        Me.TextBox4.TabIndex = 45
        Me.TextBox4.Text = "0"
        Me.Label15.Location = New Point(153, 499)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New Size(35, 15)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "mm"
        Me.CheckBox3.Location = New Point(7, 522)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New Size(90, 19)
        Me.CheckBox3.TabIndex = 47
        Me.CheckBox3.Text = "尺度"
        Me.CheckBox4.Location = New Point(100, 522)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New Size(125, 19)
        Me.CheckBox4.TabIndex = 48
        Me.CheckBox4.Text = "印刷スタイル"
        Me.CheckBox5.Location = New Point(230, 522)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New Size(110, 19)
        Me.CheckBox5.TabIndex = 49
        Me.CheckBox5.Text = "隠線処理"
        Me.ComboBox6.Location = New Point(7, 548)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New Size(338, 20)
        Me.ComboBox6.TabIndex = 50
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(350, 575)
        Me.Controls.AddRange(New Control() {Me.Label4, Me.Button2, Me.CheckBox8, Me.CheckBox7, Me.DataGridView1, Me.DataGridView2, Me.Button1, Me.DATACount, Me.CheckBox6, Me.STARTProg, Me.Label7, Me.Label18, Me.TextBox5, Me.Memori, Me.Panel1, Me.PRT_Box, Me.Label5, Me.ComboBox3, Me.PAPER_Box, Me.ComboBox1, Me.ComboBox2, Me.Panel2, Me.Panel3, Me.ComboBox4, Me.CheckBox1, Me.CheckBox2, Me.Paper_Fit, Me.PRT_center, Me.TextBox1, Me.TextBox2, Me.Label11, Me.ComboBox5, Me.TextBox3, Me.Label14, Me.TextBox4, Me.Label15, Me.CheckBox3, Me.CheckBox4, Me.CheckBox5, Me.ComboBox6})
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column31 As DataGridViewTextBoxColumn
    Friend WithEvents Column41 As DataGridViewTextBoxColumn
End Class
