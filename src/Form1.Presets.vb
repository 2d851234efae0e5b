' Keeps five numbered print presets, 2 through 6, in My.Settings and moves them between the
' settings and the form's controls. Each RadioButtonN handler copies the setN_* values into the
' controls, records the button's checked state in setN_BOT, then applies the PDF rule to ComboBox2
' and grays Memori. Each MEMORYn_W does the reverse, reading the same controls back into the same
' setN_* names, so a loader and its writer must list the same fields for a preset to round-trip.
' Besides control values, each preset stores three visibility flags, so loading a preset also
' decides whether CheckBox3, CheckBox4 and ComboBox4 are shown at all.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged is raised on unchecking as well as checking, so this runs in both cases and
    ''' loads preset 2 into the controls each time; what the form finally shows depends on which
    ''' preset handler runs last.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        With My.Settings

            ' The preset name goes into TextBox5 so that MEMORY2_W can read it back into
            ' set2_NAME.
            TextBox5.Text = .set2_NAME  '設定名

            ' These combo boxes are positioned through SelectedItem, so a stored value is only
            ' selected in the list when it equals one of the items the list already holds.
            PRT_Box.SelectedItem = .set2_PRT '用紙名
            PAPER_Box.SelectedItem = .set2_Paper '用紙サイズ
            Option2_0.Checked = .set2_図面  '図面の向き(B)
            Option2_1.Checked = .set2_OB   '最大⇔のばす
            Option2_2.Checked = .set2_表示 '表示内容
            Option1_0.Checked = .set2_縦     '向き　縦
            Option1_1.Checked = .set2_横     '向き　横
            CheckBox1.Checked = .set2_UPDN   '上下を反転
            CheckBox2.Checked = .set2_LINE   '線の太さを考慮
            ComboBox4.SelectedItem = .set2_SHE '印刷ﾌﾟﾗｸﾞ

            Paper_Fit.Checked = .set2_FIT '用紙に収める
            ComboBox5.SelectedItem = .set2_単位      '単位
            TextBox1.Text = .set2_尺X     '尺X
            TextBox2.Text = .set2_尺Y     '尺Y
            PRT_center.Checked = .set2_CENT             '印刷位置を中央
            TextBox3.Text = .set2_OFX       'オフセット
            TextBox4.Text = .set2_OFY       'オフセット
            ' ComboBox6 is read and written through Text on both sides, unlike the other combo
            ' boxes, which go through SelectedItem.
            ComboBox6.Text = .set2_LAY                  'レイアウト名
            ComboBox1.SelectedItem = .set2_STYLE  '印刷スタイル

            ' This line writes to the setting, not to the form: set2_BOT becomes True when the
            ' button is checked and False when it is unchecked, and MEMORY2_W never writes it.
            .set2_BOT = RadioButton2.Checked

            ' Visibility is part of the preset. These three flags come from MEMORY2_W, which
            ' records whether each control was shown at the moment it ran.
            CheckBox3.Visible = .set2_尺      'C3 尺度用紙サイズ
            CheckBox4.Visible = .set2_PSP    'C4 印刷スタイルプログラム
            ComboBox4.Visible = .set2_SH  '印刷ﾌﾟﾗｸﾞ

            ' Check states are loaded after visibility, and a hidden CheckBox3 or CheckBox4 still
            ' receives its stored value.
            CheckBox3.Checked = .set2_尺c
            CheckBox4.Checked = .set2_PSPc
            CheckBox5.Checked = .set2_PSH

            ' ComboBox2 is loaded last inside the block, before the PDF check below can hide it.
            ComboBox2.SelectedItem = .Set2_PDF
        End With

        ' When STARTProg reads PDF保存 and Label7 reads ▼, ComboBox2 is hidden. If the test fails,
        ' Visible is left unchanged, so nothing in this handler ever shows ComboBox2 again. And
        ' evaluates both comparisons, and each of them only reads text.
        If STARTProg.Text = "PDF保存" And Label7.Text = "▼" Then
            ComboBox2.Visible = False
        End If

        ' Memori is grayed after every preset load, and no code in this file restores its colour.
        Memori.ForeColor = Color.DarkGray

    End Sub
    ''' <summary>
    ''' Copies the current form into preset 2, field for field the reverse of
    ''' RadioButton2_CheckedChanged, except set2_BOT, which only the handler sets. No Save call is
    ''' made here, so the values are only changed in the in-memory settings object.
    ''' </summary>
    Private Sub MEMORY2_W()
        With My.Settings
            .set2_NAME = TextBox5.Text
            ' When a combo box has no selection, SelectedItem is Nothing, and that is what the
            ' setting receives.
            .set2_PRT = PRT_Box.SelectedItem  '用紙名
            .set2_Paper = PAPER_Box.SelectedItem '用紙サイズ
            .set2_図面 = Option2_0.Checked '図面の向き(B)
            .set2_OB = Option2_1.Checked    '最大⇔のばす
            .set2_表示 = Option2_2.Checked  '表示内容
            .set2_縦 = Option1_0.Checked      '向き　縦
            .set2_横 = Option1_1.Checked      '向き　横
            .set2_UPDN = CheckBox1.Checked    '上下を反転
            .set2_LINE = CheckBox2.Checked    '線の太さを考慮
            .set2_SHE = ComboBox4.SelectedItem '印刷ﾌﾟﾗｸﾞ

            .set2_FIT = Paper_Fit.Checked '用紙に収める
            .set2_単位 = ComboBox5.SelectedItem '単位
            ' The scale and offset boxes are stored as raw text. Whatever is typed, numeric or
            ' not, is written here and restored verbatim by the loader.
            .set2_尺X = TextBox1.Text     '尺X
            .set2_尺Y = TextBox2.Text     '尺Y
            .set2_CENT = PRT_center.Checked  '印刷位置を中央
            .set2_OFX = TextBox3.Text       'オフセット
            .set2_OFY = TextBox4.Text        'オフセット
            .set2_LAY = ComboBox6.Text  'レイアウト名
            .set2_STYLE = ComboBox1.SelectedItem  '印刷スタイル

            ' The control's Visible state is saved here, not its checked state. A control hidden
            ' when this runs stays hidden the next time preset 2 is loaded, until some other code
            ' shows it and this writer runs again.
            .set2_尺 = CheckBox3.Visible      'C3 尺度用紙サイズ
            .set2_PSP = CheckBox4.Visible     'C4 印刷スタイルプログラム
            .set2_SH = ComboBox4.Visible  '印刷ﾌﾟﾗｸﾞ

            .set2_尺c = CheckBox3.Checked
            .set2_PSPc = CheckBox4.Checked
            .set2_PSH = CheckBox5.Checked

            ' ComboBox2's selection is stored even when the PDF rule has hidden the box.
            .Set2_PDF = ComboBox2.SelectedItem
        End With

    End Sub
    ''' <summary>
    ''' Loads preset 3 in the same sequence as preset 2, except that CheckBox1 and CheckBox2 are set
    ''' further down, after the visibility flags.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        With My.Settings

            TextBox5.Text = .set3_NAME  '設定名

            PRT_Box.SelectedItem = .set3_PRT '用紙名
            PAPER_Box.SelectedItem = .set3_Paper '用紙サイズ
            Option2_0.Checked = .set3_図面  '図面の向き(B)
            Option2_1.Checked = .set3_OB   '最大⇔のばす
            Option2_2.Checked = .set3_表示 '表示内容
            Option1_0.Checked = .set3_縦     '向き　縦
            Option1_1.Checked = .set3_横     '向き　横
            ComboBox4.SelectedItem = .set3_SHE '印刷ﾌﾟﾗｸﾞ

            Paper_Fit.Checked = .set3_FIT '用紙に収める
            ComboBox5.SelectedItem = .set3_単位      '単位
            TextBox1.Text = .set3_尺X     '尺X
            TextBox2.Text = .set3_尺Y     '尺Y
            PRT_center.Checked = .set3_CENT             '印刷位置を中央
            TextBox3.Text = .set3_OFX       'オフセット
            TextBox4.Text = .set3_OFY       'オフセット
            ComboBox6.Text = .set3_LAY                  'レイアウト名
            ComboBox1.SelectedItem = .set3_STYLE  '印刷スタイル

            .set3_BOT = RadioButton3.Checked

            CheckBox3.Visible = .set3_尺      'C3 尺度用紙サイズ
            CheckBox4.Visible = .set3_PSP    'C4 印刷スタイルプログラム
            ComboBox4.Visible = .set3_SH  '印刷ﾌﾟﾗｸﾞ

            ' Here the two check boxes are loaded after the visibility lines. They still read
            ' set3_UPDN and set3_LINE, the same fields MEMORY3_W writes.
            CheckBox1.Checked = .set3_UPDN   '上下を反転
            CheckBox2.Checked = .set3_LINE   '線の太さを考慮
            CheckBox3.Checked = .set3_尺c
            CheckBox4.Checked = .set3_PSPc
            CheckBox5.Checked = .set3_PSH


            ComboBox2.SelectedItem = .Set3_PDF
        End With
        ' Applies the same PDF rule as the other loaders: it can hide ComboBox2 but never shows
        ' it.
        If STARTProg.Text = "PDF保存" And Label7.Text = "▼" Then
            ComboBox2.Visible = False
        End If
        Memori.ForeColor = Color.DarkGray
    End Sub
    ''' <summary>
    ''' Writer for preset 3. It writes set3_UPDN and set3_LINE in the usual position even though the
    ''' loader reads them later. Each field is a separate assignment, so the order here does not
    ''' change what is stored.
    ''' </summary>
    Private Sub MEMORY3_W()
        With My.Settings
            .set3_NAME = TextBox5.Text
            .set3_PRT = PRT_Box.SelectedItem  '用紙名
            .set3_Paper = PAPER_Box.SelectedItem '用紙サイズ
            .set3_図面 = Option2_0.Checked '図面の向き(B)
            .set3_OB = Option2_1.Checked    '最大⇔のばす
            .set3_表示 = Option2_2.Checked  '表示内容
            .set3_縦 = Option1_0.Checked      '向き　縦
            .set3_横 = Option1_1.Checked      '向き　横
            .set3_UPDN = CheckBox1.Checked    '上下を反転
            .set3_LINE = CheckBox2.Checked    '線の太さを考慮
            .set3_SHE = ComboBox4.SelectedItem '印刷ﾌﾟﾗｸﾞ

            .set3_FIT = Paper_Fit.Checked '用紙に収める
            .set3_単位 = ComboBox5.SelectedItem '単位
            .set3_尺X = TextBox1.Text     '尺X
            .set3_尺Y = TextBox2.Text     '尺Y
            .set3_CENT = PRT_center.Checked  '印刷位置を中央
            .set3_OFX = TextBox3.Text       'オフセット
            .set3_OFY = TextBox4.Text        'オフセット
            .set3_LAY = ComboBox6.Text  'レイアウト名
            .set3_STYLE = ComboBox1.SelectedItem  '印刷スタイル


            ' These three Visible reads are what RadioButton3_CheckedChanged later applies back to
            ' the same controls.
            .set3_尺 = CheckBox3.Visible      'C3 尺度用紙サイズ
            .set3_PSP = CheckBox4.Visible     'C4 印刷スタイルプログラム
            .set3_SH = ComboBox4.Visible  '印刷ﾌﾟﾗｸﾞ

            .set3_尺c = CheckBox3.Checked
            .set3_PSPc = CheckBox4.Checked
            .set3_PSH = CheckBox5.Checked


            .Set3_PDF = ComboBox2.SelectedItem
        End With

    End Sub
    ''' <summary>
    ''' Loads preset 4 in the same field order as preset 2.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        With My.Settings

            TextBox5.Text = .set4_NAME  '設定名

            PRT_Box.SelectedItem = .set4_PRT '用紙名
            PAPER_Box.SelectedItem = .set4_Paper '用紙サイズ
            Option2_0.Checked = .set4_図面  '図面の向き(B)
            Option2_1.Checked = .set4_OB   '最大⇔のばす
            Option2_2.Checked = .set4_表示 '表示内容
            Option1_0.Checked = .set4_縦     '向き　縦
            Option1_1.Checked = .set4_横     '向き　横
            CheckBox1.Checked = .set4_UPDN   '上下を反転
            CheckBox2.Checked = .set4_LINE   '線の太さを考慮
            ComboBox4.SelectedItem = .set4_SHE '印刷ﾌﾟﾗｸﾞ

            Paper_Fit.Checked = .set4_FIT '用紙に収める
            ComboBox5.SelectedItem = .set4_単位      '単位
            TextBox1.Text = .set4_尺X     '尺X
            TextBox2.Text = .set4_尺Y     '尺Y
            PRT_center.Checked = .set4_CENT             '印刷位置を中央
            TextBox3.Text = .set4_OFX       'オフセット
            TextBox4.Text = .set4_OFY       'オフセット
            ComboBox6.Text = .set4_LAY                  'レイアウト名
            ComboBox1.SelectedItem = .set4_STYLE  '印刷スタイル

            ' set4_BOT mirrors RadioButton4. After the user switches to another preset and this
            ' handler runs on the uncheck, it holds False.
            .set4_BOT = RadioButton4.Checked

            CheckBox3.Visible = .set4_尺      'C3 尺度用紙サイズ
            CheckBox4.Visible = .set4_PSP    'C4 印刷スタイルプログラム
            ComboBox4.Visible = .set4_SH  '印刷ﾌﾟﾗｸﾞ

            CheckBox3.Checked = .set4_尺c
            CheckBox4.Checked = .set4_PSPc
            CheckBox5.Checked = .set4_PSH

            ComboBox2.SelectedItem = .Set4_PDF
        End With
        ' Applies the same PDF rule as the other loaders, evaluated after all preset 4 values are
        ' in place.
        If STARTProg.Text = "PDF保存" And Label7.Text = "▼" Then
            ComboBox2.Visible = False
        End If
        Memori.ForeColor = Color.DarkGray
    End Sub
    ''' <summary>
    ''' Writer for preset 4. It leaves set4_BOT untouched and does not persist the settings itself.
    ''' </summary>
    Private Sub MEMORY4_W()
        With My.Settings
            .set4_NAME = TextBox5.Text
            .set4_PRT = PRT_Box.SelectedItem  '用紙名
            .set4_Paper = PAPER_Box.SelectedItem '用紙サイズ
            .set4_図面 = Option2_0.Checked '図面の向き(B)
            .set4_OB = Option2_1.Checked    '最大⇔のばす
            .set4_表示 = Option2_2.Checked  '表示内容
            .set4_縦 = Option1_0.Checked      '向き　縦
            .set4_横 = Option1_1.Checked      '向き　横
            .set4_UPDN = CheckBox1.Checked    '上下を反転
            .set4_LINE = CheckBox2.Checked    '線の太さを考慮
            .set4_SHE = ComboBox4.SelectedItem '印刷ﾌﾟﾗｸﾞ

            .set4_FIT = Paper_Fit.Checked '用紙に収める
            .set4_単位 = ComboBox5.SelectedItem '単位
            .set4_尺X = TextBox1.Text     '尺X
            .set4_尺Y = TextBox2.Text     '尺Y
            .set4_CENT = PRT_center.Checked  '印刷位置を中央
            .set4_OFX = TextBox3.Text       'オフセット
            .set4_OFY = TextBox4.Text        'オフセット
            .set4_LAY = ComboBox6.Text  'レイアウト名
            .set4_STYLE = ComboBox1.SelectedItem  '印刷スタイル


            ' The visibility flags are captured from the controls' current Visible property, not
            ' from anything stored earlier for preset 4.
            .set4_尺 = CheckBox3.Visible      'C3 尺度用紙サイズ
            .set4_PSP = CheckBox4.Visible     'C4 印刷スタイルプログラム
            .set4_SH = ComboBox4.Visible  '印刷ﾌﾟﾗｸﾞ

            .set4_尺c = CheckBox3.Checked
            .set4_PSPc = CheckBox4.Checked
            .set4_PSH = CheckBox5.Checked

            .Set4_PDF = ComboBox2.SelectedItem
        End With

    End Sub
    ''' <summary>
    ''' Loads preset 5. It is identical to the preset 2 loader apart from the set5 names.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        With My.Settings

            TextBox5.Text = .set5_NAME  '設定名

            PRT_Box.SelectedItem = .set5_PRT '用紙名
            PAPER_Box.SelectedItem = .set5_Paper '用紙サイズ
            Option2_0.Checked = .set5_図面  '図面の向き(B)
            Option2_1.Checked = .set5_OB   '最大⇔のばす
            Option2_2.Checked = .set5_表示 '表示内容
            Option1_0.Checked = .set5_縦     '向き　縦
            Option1_1.Checked = .set5_横     '向き　横
            CheckBox1.Checked = .set5_UPDN   '上下を反転
            CheckBox2.Checked = .set5_LINE   '線の太さを考慮
            ComboBox4.SelectedItem = .set5_SHE '印刷ﾌﾟﾗｸﾞ

            Paper_Fit.Checked = .set5_FIT '用紙に収める
            ComboBox5.SelectedItem = .set5_単位      '単位
            TextBox1.Text = .set5_尺X     '尺X
            TextBox2.Text = .set5_尺Y     '尺Y
            PRT_center.Checked = .set5_CENT             '印刷位置を中央
            TextBox3.Text = .set5_OFX       'オフセット
            TextBox4.Text = .set5_OFY       'オフセット
            ComboBox6.Text = .set5_LAY                  'レイアウト名
            ComboBox1.SelectedItem = .set5_STYLE  '印刷スタイル

            ' If RadioButton5 loses its check because another preset is chosen, this handler runs
            ' again and set5_BOT becomes False, while the form is reloaded with preset 5's values.
            .set5_BOT = RadioButton5.Checked

            CheckBox3.Visible = .set5_尺      'C3 尺度用紙サイズ
            CheckBox4.Visible = .set5_PSP    'C4 印刷スタイルプログラム
            ComboBox4.Visible = .set5_SH  '印刷ﾌﾟﾗｸﾞ

            CheckBox3.Checked = .set5_尺c
            CheckBox4.Checked = .set5_PSPc
            CheckBox5.Checked = .set5_PSH

            ComboBox2.SelectedItem = .Set5_PDF
        End With

        ' The PDF rule and the gray Memori below run after the With block, so they apply to
        ' whatever preset 5 just loaded.
        If STARTProg.Text = "PDF保存" And Label7.Text = "▼" Then
            ComboBox2.Visible = False
        End If
        Memori.ForeColor = Color.DarkGray
    End Sub
    ''' <summary>
    ''' Writer for preset 5. The three Visible reads below decide whether those controls are shown
    ''' the next time preset 5 loads.
    ''' </summary>
    Private Sub MEMORY5_W()
        With My.Settings
            .set5_NAME = TextBox5.Text
            .set5_PRT = PRT_Box.SelectedItem  '用紙名
            .set5_Paper = PAPER_Box.SelectedItem '用紙サイズ
            .set5_図面 = Option2_0.Checked '図面の向き(B)
            .set5_OB = Option2_1.Checked    '最大⇔のばす
            .set5_表示 = Option2_2.Checked  '表示内容
            .set5_縦 = Option1_0.Checked      '向き　縦
            .set5_横 = Option1_1.Checked      '向き　横
            .set5_UPDN = CheckBox1.Checked    '上下を反転
            .set5_LINE = CheckBox2.Checked    '線の太さを考慮
            .set5_SHE = ComboBox4.SelectedItem '印刷ﾌﾟﾗｸﾞ

            .set5_FIT = Paper_Fit.Checked '用紙に収める
            .set5_単位 = ComboBox5.SelectedItem '単位
            .set5_尺X = TextBox1.Text     '尺X
            .set5_尺Y = TextBox2.Text     '尺Y
            .set5_CENT = PRT_center.Checked  '印刷位置を中央
            .set5_OFX = TextBox3.Text       'オフセット
            .set5_OFY = TextBox4.Text        'オフセット
            .set5_LAY = ComboBox6.Text  'レイアウト名
            .set5_STYLE = ComboBox1.SelectedItem  '印刷スタイル


            .set5_尺 = CheckBox3.Visible      'C3 尺度用紙サイズ
            .set5_PSP = CheckBox4.Visible     'C4 印刷スタイルプログラム
            .set5_SH = ComboBox4.Visible  '印刷ﾌﾟﾗｸﾞ

            .set5_尺c = CheckBox3.Checked
            .set5_PSPc = CheckBox4.Checked
            .set5_PSH = CheckBox5.Checked


            ' Set5_PDF is written last, mirroring the loader, which sets ComboBox2 last before the
            ' PDF rule.
            .Set5_PDF = ComboBox2.SelectedItem
        End With

    End Sub
    ''' <summary>
    ''' Loads preset 6. Its fields must match MEMORY6_W one for one.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        ' Loads the set6 fields. Like the other loaders, it also runs when RadioButton6 is
        ' unchecked.
        With My.Settings

            TextBox5.Text = .set6_NAME  '設定名

            PRT_Box.SelectedItem = .set6_PRT '用紙名
            PAPER_Box.SelectedItem = .set6_Paper '用紙サイズ
            Option2_0.Checked = .set6_図面  '図面の向き(B)
            Option2_1.Checked = .set6_OB   '最大⇔のばす
            Option2_2.Checked = .set6_表示 '表示内容
            Option1_0.Checked = .set6_縦     '向き　縦
            Option1_1.Checked = .set6_横     '向き　横
            CheckBox1.Checked = .set6_UPDN   '上下を反転
            CheckBox2.Checked = .set6_LINE   '線の太さを考慮
            ComboBox4.SelectedItem = .set6_SHE '印刷ﾌﾟﾗｸﾞ

            Paper_Fit.Checked = .set6_FIT '用紙に収める
            ComboBox5.SelectedItem = .set6_単位      '単位
            TextBox1.Text = .set6_尺X     '尺X
            TextBox2.Text = .set6_尺Y     '尺Y
            PRT_center.Checked = .set6_CENT             '印刷位置を中央
            TextBox3.Text = .set6_OFX       'オフセット
            TextBox4.Text = .set6_OFY       'オフセット
            ComboBox6.Text = .set6_LAY                  'レイアウト名
            ComboBox1.SelectedItem = .set6_STYLE  '印刷スタイル

            ' Records RadioButton6's state in set6_BOT, True on check and False on uncheck.
            ' MEMORY6_W does not write this field.
            .set6_BOT = RadioButton6.Checked

            CheckBox3.Visible = .set6_尺      'C3 尺度用紙サイズ
            CheckBox4.Visible = .set6_PSP    'C4 印刷スタイルプログラム
            ComboBox4.Visible = .set6_SH  '印刷ﾌﾟﾗｸﾞ

            CheckBox3.Checked = .set6_尺c
            CheckBox4.Checked = .set6_PSPc
            CheckBox5.Checked = .set6_PSH

            ComboBox2.SelectedItem = .Set6_PDF
        End With

        ' The PDF rule here matches the other four loaders: it only ever hides ComboBox2.
        If STARTProg.Text = "PDF保存" And Label7.Text = "▼" Then
            ComboBox2.Visible = False
        End If

        ' Memori is grayed after this load exactly as in the other preset handlers.
        Memori.ForeColor = Color.DarkGray
    End Sub

    ''' <summary>
    ''' Copies the form into preset 6 in memory only. .set6_BOT is left to the load handler.
    ''' </summary>
    Private Sub MEMORY6_W()
        ' A field added to any loader needs a matching line in all five writers as well. Otherwise
        ' that setting is never written from the form and keeps whatever value it already had.
        With My.Settings
            .set6_NAME = TextBox5.Text
            .set6_PRT = PRT_Box.SelectedItem  '用紙名
            .set6_Paper = PAPER_Box.SelectedItem '用紙サイズ
            .set6_図面 = Option2_0.Checked '図面の向き(B)
            .set6_OB = Option2_1.Checked    '最大⇔のばす
            .set6_表示 = Option2_2.Checked  '表示内容
            .set6_縦 = Option1_0.Checked      '向き　縦
            .set6_横 = Option1_1.Checked      '向き　横
            .set6_UPDN = CheckBox1.Checked    '上下を反転
            .set6_LINE = CheckBox2.Checked    '線の太さを考慮
            .set6_SHE = ComboBox4.SelectedItem '印刷ﾌﾟﾗｸﾞ

            .set6_FIT = Paper_Fit.Checked '用紙に収める
            .set6_単位 = ComboBox5.SelectedItem '単位
            .set6_尺X = TextBox1.Text     '尺X
            .set6_尺Y = TextBox2.Text     '尺Y
            .set6_CENT = PRT_center.Checked  '印刷位置を中央
            .set6_OFX = TextBox3.Text       'オフセット
            .set6_OFY = TextBox4.Text        'オフセット
            .set6_LAY = ComboBox6.Text  'レイアウト名
            .set6_STYLE = ComboBox1.SelectedItem  '印刷スタイル


            ' As in the other writers, visibility comes from the controls' current Visible
            ' property, which the loaders set from these same flags.
            .set6_尺 = CheckBox3.Visible      'C3 尺度用紙サイズ
            .set6_PSP = CheckBox4.Visible     'C4 印刷スタイルプログラム
            .set6_SH = ComboBox4.Visible  '印刷ﾌﾟﾗｸﾞ

            .set6_尺c = CheckBox3.Checked
            .set6_PSPc = CheckBox4.Checked
            .set6_PSH = CheckBox5.Checked


            ' ComboBox2.SelectedItem is stored here whether or not the PDF rule has hidden the
            ' box; when nothing is selected, the stored value is Nothing.
            .Set6_PDF = ComboBox2.SelectedItem
        End With

    End Sub

End Class
