''' <summary>
''' Checks the preset slots: Memori saves the form's print choices into the checked radio-button
''' slot and names its button, checking a slot loads its values, and saved settings bring them back
''' after a restart. A save needs both a layout and a button name; otherwise a message comes up and
''' slot one stays at its defaults.
''' </summary>
Public Class PresetTests
    Inherits FormTest

    <Fact>
    Public Sub PresetSavedInSlotSixComesBackAfterARestart()
        Dim form = Start()
        form.RadioButton6.Checked = True
        form.PRT_Box.SelectedItem = "同一フォルダにPDFを作成"
        form.PAPER_Box.SelectedIndex = 3
        form.Option1_0.Checked = True
        form.TextBox1.Text = "2"
        form.ComboBox6.Text = "Layout1"
        form.TextBox5.Text = "A3縦"
        ' Memori writes the choices into slot six and renames its button from TextBox5.
        form.Memori.PerformClick()
        Assert.Equal("A3縦", form.RadioButton6.Text)
        ' Slot one still holds its default preset, so TextBox1 returns to 1 and Option1_1.
        form.RadioButton1.Checked = True
        Assert.Equal("1", form.TextBox1.Text)
        Assert.True(form.Option1_1.Checked)
        form.RadioButton6.Checked = True
        Assert.Equal("2", form.TextBox1.Text)
        ' Saving and reloading puts the settings through disk as a restart would.
        Settings.Save()
        Settings.Reload()
        form.Dispose()
        Dim again = Start()
        Assert.True(again.RadioButton6.Checked)
        Assert.Equal("A3縦", again.RadioButton6.Text)
        Assert.Equal("設定1", again.RadioButton1.Text)
        Assert.Equal("同一フォルダにPDFを作成", again.PRT_Box.SelectedItem)
        Assert.Equal(again.PAPER_Box.Items(3), again.PAPER_Box.SelectedItem)
        Assert.True(again.Option1_0.Checked)
        Assert.Equal("2", again.TextBox1.Text)
        Assert.Equal("Layout1", again.ComboBox6.Text)
    End Sub

    <Theory>
    <InlineData("", "A3縦", "レイアウト名を入力してください")>
    <InlineData("Layout1", "", "ボタン名称を入力してください")>
    Public Sub APresetNeedsALayoutAndAButtonName(layout As String, buttonName As String, message As String)
        Dim form = Start()
        form.ComboBox6.Text = layout
        form.TextBox5.Text = buttonName
        ' Answer closes the message box so the click can return.
        Answer(Sub() form.Memori.PerformClick())
        Assert.Contains(Messages, Function(m) m.Contains(message))
        ' Slot one kept its default name and empty layout, so nothing was stored.
        Assert.Equal("設定1", Settings.set1_NAME)
        Assert.Equal("", Settings.set1_LAY)
    End Sub
End Class
