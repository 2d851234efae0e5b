<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2
    Inherits System.Windows.Forms.Form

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
        Me.TextBox1 = New TextBox()
        Me.プレビュー = New Button()
        Me.TextBox2 = New TextBox()
        Me.TextBox3 = New TextBox()
        Me.RadioButton2 = New RadioButton()
        Me.ComboBox1 = New ComboBox()
        Me.SuspendLayout()
        ' The release names that Drop_OK.Drop_Judgement knows.
        Me.ComboBox1.Items.AddRange(New Object() {
            "AutoCAD LT 2023", "AutoCAD LT 2022", "AutoCAD LT 2021", "AutoCAD LT 2020", "AutoCAD LT 2019", "AutoCAD LT 2018",
            "AutoCAD 2020", "AutoCAD 2019", "AutoCAD 2018", "AutoCAD LT 2017", "AutoCAD LT 2016", "AutoCAD LT 2015",
            "AutoCAD LT 2014", "AutoCAD LT 2013", "AutoCAD 2017", "AutoCAD 2016", "AutoCAD 2015", "AutoCAD 2014",
            "AutoCAD 2013", "AutoCAD LT 2012", "AutoCAD LT 2011", "AutoCAD LT 2010", "AutoCAD 2012", "AutoCAD 2011",
            "AutoCAD 2010", "AutoCAD LT 2009", "AutoCAD LT 2008", "AutoCAD LT 2007", "AutoCAD 2009", "AutoCAD 2008",
            "AutoCAD 2007", "AutoCAD LT 2006", "AutoCAD LT 2005", "AutoCAD LT 2004", "AutoCAD 2006", "AutoCAD 2005",
            "AutoCAD 2004", "AutoCAD LT 2002", "AutoCAD LT 2000i", "AutoCAD 2002", "AutoCAD 2000i", "AutoCAD 2000"})
        Me.TextBox1.Location = New Point(12, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Size(200, 19)
        Me.TextBox1.TabIndex = 0
        Me.プレビュー.Location = New Point(220, 10)
        Me.プレビュー.Name = "プレビュー"
        Me.プレビュー.Size = New Size(75, 23)
        Me.プレビュー.TabIndex = 1
        Me.プレビュー.Text = "プレビュー"
        Me.TextBox2.Location = New Point(12, 41)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Size(283, 19)
        Me.TextBox2.TabIndex = 2
        Me.TextBox3.Location = New Point(12, 68)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Size(283, 19)
        Me.TextBox3.TabIndex = 3
        Me.RadioButton2.Location = New Point(12, 95)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New Size(90, 19)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "手動設定"
        Me.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New Point(110, 94)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New Size(185, 20)
        Me.ComboBox1.TabIndex = 5
        Me.ClientSize = New Size(307, 126)
        Me.Controls.AddRange(New Control() {Me.TextBox1, Me.プレビュー, Me.TextBox2, Me.TextBox3, Me.RadioButton2, Me.ComboBox1})
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.Text = "ユーザー登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents プレビュー As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents ComboBox1 As ComboBox
End Class
