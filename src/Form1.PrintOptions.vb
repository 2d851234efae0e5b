' Keeps a list of dropped drawing files, lets the user pick a printer or PDF output with its paper
' size and plot style, and saves or loads those choices as preset 1 in My.Settings. The file list
' lives in two grids: DataGridView1 keeps the order in which files were dropped, and DataGridView2
' is sorted by name. In each grid, column 4 holds the 1-based row of the same file in the other
' grid, and every add or delete keeps this cross-link correct. Changing PRT_Box rebuilds PAPER_Box
' and the style list (ComboBox1), then pushes the chosen printer and paper into PrintDocument1.
' Memori turns red whenever these choices change and turns DarkGray again after a preset is saved
' or loaded.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Memori_Click looks among this panel's direct children for the checked preset radio button.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PAPER_Box As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PRT_center As System.Windows.Forms.CheckBox
    Friend WithEvents Paper_Fit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Option1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives a new PrinterSettings and the matching PaperSize from SetPrinterAndPaperSize each
    ''' time the printer or paper selection changes.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The handler finds the delete-button column of DataGridView2 by the name "Column51", not
    ''' through this field.
    ''' </summary>
    Friend WithEvents Column51 As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' Deletes a file from both grids, then closes the gap in the cross-link numbers. Example: drop
    ''' C, A, B. DataGridView2 is A(2), B(3), C(1) and DataGridView1 is C(3), A(1), B(2). Deleting B
    ''' gives Opside 3 and OpsideL 2. After the renumbering, DataGridView2 is A(2), C(1) and
    ''' DataGridView1 is C(2), A(1).
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        If e.RowIndex >= 0 And e.ColumnIndex = DataGridView2.Columns("Column51").Index Then
            ' Opside is the deleted file's row in DataGridView1, counted from 1. OpsideL, on the
            ' next statement, is that row's position in the sorted grid.
            Dim Opside As Integer = Integer.Parse(DataGridView2.Rows(e.RowIndex).Cells(4).Value)

            'DataGridView1Index
            Dim OpsideL As Integer = Integer.Parse(DataGridView1.Rows(DataGridView2.Rows(e.RowIndex).Cells(4).Value - 1).Cells(4).Value)

            ' This must come before the next line, because it reads column 4 of the DataGridView2
            ' row that the next line removes.
            DataGridView1.Rows.RemoveAt(DataGridView2.Rows(e.RowIndex).Cells(4).Value - 1)
            DataGridView2.Rows.RemoveAt(e.RowIndex)

            DATACount.Text = DataGridView1.RowCount

            If DataGridView2.RowCount > 0 Then
                Dim ii As Integer
                ' Walks both grids with the same index, so it depends on both grids having the
                ' same row count. Each side lowers only the numbers above the removed one, which
                ' keeps them contiguous.
                For ii = 0 To DataGridView2.RowCount - 1
                    If Integer.Parse(DataGridView1.Rows(ii).Cells(4).Value) > OpsideL Then
                        DataGridView1.Rows(ii).Cells(4).Value = DataGridView1.Rows(ii).Cells(4).Value - 1
                    End If

                    If Integer.Parse(DataGridView2.Rows(ii).Cells(4).Value) > Opside Then
                        DataGridView2.Rows(ii).Cells(4).Value = DataGridView2.Rows(ii).Cells(4).Value - 1
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds each accepted file to both grids, sorts DataGridView2 by file name, and then rewrites
    ''' DataGridView1's links to match the new sorted positions.
    ''' </summary>
    Private Sub DataGridView2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView2.DragDrop

        Dim files As String() = e.Data.GetData(DataFormats.FileDrop)

        Dim myname As String
        Dim NODROP As Integer = 0
        Dim myID As Integer
        Dim fi As Integer


        For fi = 0 To files.Length - 1

            ' "1" means the file is accepted and "2" means it is skipped and counted. Any other
            ' result drops the file without a trace. DrawingVer is read right after this call for
            ' the version column.
            Select Case Drop_OK.Drop_Judgement(files(fi))

                Case "1"

                    ' Keeps the text after the last backslash. If the path has no backslash,
                    ' LastIndexOf gives -1 and the whole path is kept.
                    myname = files(fi).Substring(files(fi).LastIndexOf("\") + 1)

                    ' RowCount + 1 is read before this row is added, so it is the file's 1-based
                    ' position in drop order. This equals its row in DataGridView1 while both
                    ' grids have the same length.
                    DataGridView2.Rows.Add(New Object() {"削除", myname, Drop_OK.DrawingVer, files(fi), DataGridView2.RowCount + 1})


                    ' RowCount is read after the DataGridView2 row was added, so it gives the same
                    ' number as the previous line. The next loop replaces this value with the
                    ' file's sorted position.
                    DataGridView1.Rows.Add(New Object() {"削除", myname, Drop_OK.DrawingVer, files(fi), DataGridView2.RowCount})


                Case "2"
                    NODROP = NODROP + 1

            End Select

        Next

        ' Sorting moves rows around but leaves their column 4 values alone. That lets each row
        ' still find its DataGridView1 partner, which then receives the row's new 1-based
        ' position.
        DataGridView2.Sort(Me.DataGridView2.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        For fi = 0 To DataGridView2.RowCount - 1

            myID = Integer.Parse(DataGridView2.Rows(fi).Cells(4).Value)

            DataGridView1.Rows(myID - 1).Cells(4).Value = (fi + 1).ToString
        Next

        ' Shows the DataGridView2 count, while the delete handler shows the DataGridView1 count.
        ' Both are equal when the grids are in step.
        DATACount.Text = DataGridView2.RowCount

        ' Reports how many dropped files were skipped as unusable, but only when at least one was.
        If NODROP > 0 Then

            MsgBox("        ご使用中のAutoCADでは開けないファイルが存在します。" & vbCrLf & vbCrLf & "           " & NODROP & " ファイル 読み飛ばしました。", MsgBoxStyle.SystemModal, "確認")

        End If

    End Sub
    ''' <summary>
    ''' Only file drops show the copy cursor, so the DragDrop handler can count on getting a file
    ''' list.
    ''' </summary>
    Private Sub DataGridView2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView2.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy ' ファイルをドラッグしている場合のみ受け入れ
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Both grids are cleared together because their column 4 links only make sense as a pair.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        DATACount.Text = "0"
    End Sub

    ''' <summary>
    ''' Checked shows the name-sorted grid and unchecked shows the drop-order grid. Both grids stay
    ''' filled either way.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            DataGridView2.Visible = True
            DataGridView1.Visible = False
        Else
            DataGridView2.Visible = False
            DataGridView1.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' SetPaperSizes sets PAPER_Box.SelectedIndex, which can already fire
    ''' PAPER_Box_SelectedIndexChanged. The direct call after it makes sure PrintDocument1 follows
    ''' the new printer even when no event fires.
    ''' </summary>
    Private Sub PRT_Box_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PRT_Box.SelectedIndexChanged

        SetPaperSizes()

        SetPrinterAndPaperSize()

        ' The PDF entry turns off the first Option2 choice, moving a checked one to Option2_1. It
        ' also relabels the start button and swaps which extra controls are visible.
        If PRT_Box.SelectedItem = "同一フォルダにPDFを作成" Then
            If Me.Option2_0.Checked = True Then
                Me.Option2_0.Checked = False
                Me.Option2_1.Checked = True
            End If
            Me.Option2_0.Enabled = False
            STARTProg.Text = "PDF保存"

            ComboBox3.Visible = False
            Label5.Visible = False

            Me.CheckBox7.Checked = True
            Me.ComboBox2.Visible = True

        Else
            Me.Option2_0.Enabled = True
            STARTProg.Text = "Print"

            ComboBox3.Visible = True
            Label5.Visible = True

            Me.CheckBox7.Checked = False
            Me.ComboBox2.Visible = False

        End If
        ' The style list is rebuilt on every printer change. Only printer output gets the leading
        ' "なし" entry, and index 0 is selected below when the list is not empty.
        ComboBox1.Items.Clear()

        If PRT_Box.SelectedItem <> "同一フォルダにPDFを作成" Then
            ComboBox1.Items.Add("なし")
        End If

        If PRT_Box.SelectedItem = "同一フォルダにPDFを作成" Then

            Try
                ' PDF output lists both *.CTB and *.STB style files, while printer output lists
                ' only *.CTB. Any exception leaves ComboBox1 with whatever was added so far and
                ' shows the same message as finding no style file.
                Dim st() As String = System.IO.Directory.GetFiles(AutoCAD_Version.CAD_PlotStyle, "*.*TB", System.IO.SearchOption.AllDirectories)

                For Each s As String In st
                    Me.ComboBox1.Items.Add(Dir(s))
                Next

                If st.Length = 0 Then
                    MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")

                End If
            Catch
                MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")
            End Try

        Else

            Try
                Dim st() As String = System.IO.Directory.GetFiles(AutoCAD_Version.CAD_PlotStyle, "*.CTB", System.IO.SearchOption.AllDirectories)

                For Each s As String In st
                    Me.ComboBox1.Items.Add(Dir(s))
                Next

                If st.Length = 0 Then
                    MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")

                End If
            Catch
                MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")
            End Try

        End If

        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If

        ' Red marks choices that are not yet written to a preset. Memori_Click and the preset
        ' loader set it back to DarkGray.
        Me.Memori.ForeColor = Color.Red
    End Sub
    Private Sub PAPER_Box_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PAPER_Box.SelectedIndexChanged

        SetPrinterAndPaperSize()

        Me.Memori.ForeColor = Color.Red

    End Sub
    ''' <summary>
    ''' Looks up the selected paper name in the selected printer's own list and gives PrintDocument1
    ''' a copy of it. If no name matches, as can happen with the fixed PDF list or an invalid
    ''' printer, selectedPaperSize is still Nothing when it is assigned.
    ''' </summary>
    Private Sub SetPrinterAndPaperSize()

        Dim pdoc As PrinterSettings = GetPrinterSettings() '//新しいPrinterSettingsを用意し、選択されている印刷するプリンタを設定

        Dim selectedPaperSize As PaperSize = Nothing '//用紙サイズを保持するための変数

        '//選択されている用紙名と一致する用紙を取得
        For Each p As PaperSize In pdoc.PaperSizes
            ' The match is exact and case-sensitive on the driver's paper name, which is the text
            ' PAPER_Box shows.
            If p.PaperName = DirectCast(PAPER_Box.SelectedItem, String) Then
                selectedPaperSize = New PaperSize(p.PaperName, p.Width, p.Height)
                Exit For
            End If
        Next

        With Me.PrintDocument1
            ' This is a second, separate PrinterSettings from GetPrinterSettings. The one used for
            ' the lookup above is not the one stored.
            .PrinterSettings = GetPrinterSettings() '//PrintDocumentのPrinterSettingsを変更
            .DefaultPageSettings.PaperSize = selectedPaperSize '//PrintDocumentのDefaultPageSettingsのPaperSizeを変更
        End With
    End Sub
    ''' <summary>
    ''' For a printer, fills PAPER_Box with the driver's paper names in the driver's order. For the
    ''' PDF entry, it uses a fixed list of page names instead.
    ''' </summary>
    Private Sub SetPaperSizes()

        If PRT_Box.SelectedItem <> "同一フォルダにPDFを作成" Then
            '//選択される印刷するプリンタが変更された場合は用紙サイズを再取得してコンボボックスに設定
            Dim pdoc As PrinterSettings = GetPrinterSettings()

            With Me.PAPER_Box
                .Items.Clear()
                For Each p As PaperSize In pdoc.PaperSizes
                    .Items.Add(p.PaperName)
                Next
                ' This needs at least one paper size, since index 0 is out of range on an empty
                ' list. After Clear, setting it changes the index from -1, so PAPER_Box's change
                ' handler runs.
                .SelectedIndex = 0
            End With
        Else

            With Me.PAPER_Box
                .Items.Clear()
                ' These names are shown and stored as plain text. Both orientations of most sizes
                ' are separate entries, and the first number in each is the width.
                .Items.Add("ISO フルブリード B5 (250.00 x 176.00 ミリ)")
                .Items.Add("ISO フルブリード B5 (176.00 x 250.00 ミリ)")
                .Items.Add("ISO フルブリード B4 (353.00 x 250.00 ミリ)")
                .Items.Add("ISO フルブリード B4 (250.00 x 353.00 ミリ)")
                .Items.Add("ISO フルブリード B3 (500.00 x 353.00 ミリ)")
                .Items.Add("ISO フルブリード B3 (353.00 x 500.00 ミリ)")
                .Items.Add("ISO フルブリード B2 (707.00 x 500.00 ミリ)")
                .Items.Add("ISO フルブリード B2 (500.00 x 707.00 ミリ)")
                .Items.Add("ISO フルブリード B1 (1000.00 x 707.00 ミリ)")
                .Items.Add("ISO フルブリード B1 (707.00 x 1000.00 ミリ)")
                .Items.Add("ISO フルブリード B0 (1414.00 x 1000.00 ミリ)")
                .Items.Add("ISO フルブリード B0 (1000.00 x 1414.00 ミリ)")

                .Items.Add("ISO フルブリード A5 (210.00 x 148.00 ミリ)")
                .Items.Add("ISO フルブリード A5 (148.00 x 210.00 ミリ)")
                .Items.Add("ISO フルブリード 2A0 (1189.00 x 1682.00 ミリ)")
                .Items.Add("ISO フルブリード 4A0 (1682.00 x 2378.00 ミリ)")
                .Items.Add("ISO フルブリード A4 (297.00 x 210.00 ミリ)")
                .Items.Add("ISO フルブリード A4 (210.00 x 297.00 ミリ)")
                .Items.Add("ISO フルブリード A3 (420.00 x 297.00 ミリ)")
                .Items.Add("ISO フルブリード A3 (297.00 x 420.00 ミリ)")
                .Items.Add("ISO フルブリード A2 (594.00 x 420.00 ミリ)")
                .Items.Add("ISO フルブリード A2 (420.00 x 594.00 ミリ)")
                .Items.Add("ISO フルブリード A1 (841.00 x 594.00 ミリ)")
                .Items.Add("ISO フルブリード A1 (594.00 x 841.00 ミリ)")
                .Items.Add("ISO フルブリード A0 (841.00 x 1189.00 ミリ)")

                .Items.Add("ISO フルブリード B1 (707.00 x 1000.00 ミリ)")
                .Items.Add("ARCH フルブリード E1 (30.00 x 42.00 インチ)")
                .Items.Add("ARCH フルブリード E (36.00 x 48.00 インチ)")
                .Items.Add("ARCH フルブリード D (36.00 x 24.00 インチ)")
                .Items.Add("ARCH フルブリード D (24.00 x 36.00 インチ)")
                .Items.Add("ARCH フルブリード C (24.00 x 18.00 インチ)")
                .Items.Add("ARCH フルブリード C (18.00 x 24.00 インチ)")
                .Items.Add("ARCH フルブリード B (18.00 x 12.00 インチ)")
                .Items.Add("ARCH フルブリード B (12.00 x 18.00 インチ)")
                .Items.Add("ARCH フルブリード A (12.00 x 9.00 インチ)")
                .Items.Add("ARCH フルブリード A (9.00 x 12.00 インチ)")

                .Items.Add("ANSI フルブリード F (28.00 x 40.00 インチ)")
                .Items.Add("ANSI フルブリード E (34.00 x 44.00 インチ)")
                .Items.Add("ANSI フルブリード D (34.00 x 22.00 インチ)")
                .Items.Add("ANSI フルブリード D (22.00 x 34.00 インチ)")
                .Items.Add("ANSI フルブリード C (22.00 x 17.00 インチ)")
                .Items.Add("ANSI フルブリード C (17.00 x 22.00 インチ)")
                .Items.Add("ANSI フルブリード B (17.00 x 11.00 インチ)")
                .Items.Add("ANSI フルブリード B (11.00 x 17.00 インチ)")
                .Items.Add("ANSI フルブリード  A (11.00 x 8.50 インチ)")
                .Items.Add("ANSI フルブリード A (8.50 x 11.00 インチ)")

                .Items.Add("ISO 拡張 A0 (841.00 x 1189.00 ミリ)")
                .Items.Add("ISO A0 (841.00 x 1189.00 ミリ)")
                .Items.Add("ISO 拡張 A1 (841.00 x 594.00 ミリ)")
                .Items.Add("ISO 拡張 A1 (594.00 x 841.00 ミリ)")
                .Items.Add("ISO A1 (841.00 x 594.00 ミリ)")
                .Items.Add("ISO A1 (594.00 x 841.00 ミリ)")
                .Items.Add("ISO 拡張 A2 (594.00 x 420.00 ミリ)")
                .Items.Add("ISO 拡張 A2 (420.00 x 594.00 ミリ)")
                .Items.Add("ISO A2 (594.00 x 420.00 ミリ)")
                .Items.Add("ISO A2 (420.00 x 594.00 ミリ)")
                .Items.Add("ISO 拡張 A3 (420.00 x 297.00 ミリ)")
                .Items.Add("ISO 拡張 A3 (297.00 x 420.00 ミリ)")
                .Items.Add("ISO A3 (420.00 x 297.00 ミリ)")
                .Items.Add("ISO A3 (297.00 x 420.00 ミリ)")
                .Items.Add("ISO 拡張 A4 (297.00 x 210.00 ミリ)")
                .Items.Add("ISO 拡張 A4 (210.00 x 297.00 ミリ)")
                .Items.Add("ISO A4 (297.00 x 210.00 ミリ)")
                .Items.Add("ISO A4 (210.00 x 297.00 ミリ)")

                .Items.Add("ARCH 拡張 E1 (30.00 x 42.00 インチ)")
                .Items.Add("ARCH E1 (30.00 x 42.00 インチ)")
                .Items.Add("ARCH 拡張 E (36.00 x 48.00 インチ)")
                .Items.Add("ARCH E (36.00 x 48.00 インチ)")
                .Items.Add("ARCH 拡張 D (36.00 x 24.00 インチ)")
                .Items.Add("ARCH 拡張 D (24.00 x 36.00 インチ)")
                .Items.Add("ARCH D (36.00 x 24.00 インチ)")
                .Items.Add("ARCH D (24.00 x 36.00 インチ)")
                .Items.Add("ARCH 拡張 C (24.00 x 18.00 インチ)")
                .Items.Add("ARCH 拡張 C (18.00 x 24.00 インチ)")
                .Items.Add("ARCH C (24.00 x 18.00 インチ)")
                .Items.Add("ARCH C (18.00 x 24.00 インチ)")
                .Items.Add("ANSI 拡張 E (34.00 x 44.00 インチ)")
                .Items.Add("ANSI E (34.00 x 44.00 インチ)")
                .Items.Add("ANSI 拡張 D (34.00 x 22.00 インチ)")
                .Items.Add("ANSI 拡張 D (22.00 x 34.00 インチ)")
                .Items.Add("ANSI D (34.00 x 22.00 インチ)")
                .Items.Add("ANSI D (22.00 x 34.00 インチ)")
                .Items.Add("ANSI 拡張 C (22.00 x 17.00 インチ)")
                .Items.Add("ANSI 拡張 C (17.00 x 22.00 インチ)")
                .Items.Add("ANSI C (22.00 x 17.00 インチ)")
                .Items.Add("ANSI C (17.00 x 22.00 インチ)")
                .Items.Add("ANSI 拡張 B (17.00 x 11.00 インチ)")
                .Items.Add("ANSI 拡張 B (11.00 x 17.00 インチ)")
                .Items.Add("ANSI B (17.00 x 11.00 インチ)")
                .Items.Add("ANSI B (11.00 x 17.00 インチ)")
                .Items.Add("ANSI 拡張 A (11.00 x 8.50 インチ)")
                .Items.Add("ANSI 拡張 A (8.50 x 11.00 インチ)")
                .Items.Add("ANSI A (11.00 x 8.50 インチ)")
                .Items.Add("ANSI A (8.50 x 11.00 インチ)")

                .SelectedIndex = 0
            End With

        End If
    End Sub


    ''' <summary>
    ''' Each call builds a new PrinterSettings, so callers never share one object.
    ''' </summary>
    Private Function GetPrinterSettings() As PrinterSettings '//プリンタ名を指定してPrinterSettingsを取得するメソッド

        ' Two Mono differences from .NET Framework. A preset naming a printer that is not listed
        ' empties the box, and Mono takes Nothing as an invalid printer where .NET Framework takes
        ' the default one. A name that is no installed printer throws, where .NET Framework hands
        ' back an invalid printer with no paper sizes; the Catch hands back settings without it.
        If PRT_Box.SelectedItem Is Nothing Then
            Return New PrinterSettings()
        End If
        Try
            Return New PrinterSettings() With {
             .PrinterName = DirectCast(PRT_Box.SelectedItem, String)} '//コンボボックスにより選択されているアイテム
        Catch
            Return New PrinterSettings()
        End Try
    End Function

    ''' <summary>
    ''' Both the layout name and the button caption must be filled in before anything is saved. The
    ''' first checked preset button gets TextBox5 as its caption and writes the current choices into
    ''' its slot.
    ''' </summary>
    Private Sub Memori_Click(sender As System.Object, e As System.EventArgs) Handles Memori.Click
        If ComboBox6.Text = "" Then
            MsgBox("    レイアウト名を入力してください。", MsgBoxStyle.SystemModal, "確認")
            Exit Sub
        End If
        If TextBox5.Text = "" Then
            MsgBox("    ボタン名称を入力してください。", MsgBoxStyle.SystemModal, "確認")
            Exit Sub
        End If

        For Each ctl As Control In Panel1.Controls

            ' The comparison uses the exact type name, so controls derived from RadioButton are
            ' not matched.
            Select Case ctl.GetType().ToString()

                Case "System.Windows.Forms.RadioButton"
                    If DirectCast(ctl, RadioButton).Checked = True Then

                        Select Case ctl.Name
                            Case "RadioButton1"
                                RadioButton1.Text = TextBox5.Text
                                MEMORY1_W()
                            Case "RadioButton2"
                                RadioButton2.Text = TextBox5.Text
                                MEMORY2_W()
                            Case "RadioButton3"
                                RadioButton3.Text = TextBox5.Text
                                MEMORY3_W()
                            Case "RadioButton4"
                                RadioButton4.Text = TextBox5.Text
                                MEMORY4_W()
                            Case "RadioButton5"
                                RadioButton5.Text = TextBox5.Text
                                MEMORY5_W()
                            Case "RadioButton6"
                                RadioButton6.Text = TextBox5.Text
                                MEMORY6_W()

                        End Select

                        ' The loop ends at the first checked RadioButton even when its name
                        ' matches none of the cases. In that case nothing is saved, but Memori
                        ' still turns DarkGray.
                        Exit For

                    End If

            End Select

        Next

        Memori.ForeColor = Color.DarkGray

    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking, so preset 1 is also reloaded when another button takes
    ''' the check. Printer is set before paper because choosing a printer can rebuild PAPER_Box and
    ''' ComboBox1 and reset their selections.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        With My.Settings

            TextBox5.Text = .set1_NAME
            ' A new printer runs PRT_Box_SelectedIndexChanged, which refills the paper and style
            ' lists before the next lines choose items from them. If the printer is unchanged, no
            ' event fires and the lists stay as they are.
            PRT_Box.SelectedItem = .set1_PRT
            PAPER_Box.SelectedItem = .set1_Paper

            Option2_0.Checked = .set1_図面
            Option2_1.Checked = .set1_OB
            Option2_2.Checked = .set1_表示


            Option1_0.Checked = .set1_縦
            Option1_1.Checked = .set1_横

            CheckBox1.Checked = .set1_UPDN
            CheckBox2.Checked = .set1_LINE
            ComboBox4.SelectedItem = .set1_SHE

            Paper_Fit.Checked = .set1_FIT
            ComboBox5.SelectedItem = .set1_単位

            TextBox1.Text = .set1_尺X
            TextBox2.Text = .set1_尺Y
            PRT_center.Checked = .set1_CENT
            TextBox3.Text = .set1_OFX
            TextBox4.Text = .set1_OFY
            ComboBox6.Text = .set1_LAY

            ' This is set after the printer so the style list rebuilt by the printer handler is
            ' not left on its reset first item.
            ComboBox1.SelectedItem = .set1_STYLE

            ' This is the only preset-1 value written while loading. It records whether
            ' RadioButton1 holds the check.
            .set1_BOT = RadioButton1.Checked

            CheckBox3.Visible = .set1_尺
            CheckBox4.Visible = .set1_PSP
            ComboBox4.Visible = .set1_SH
            CheckBox3.Checked = .set1_尺c
            CheckBox4.Checked = .set1_PSPc
            CheckBox5.Checked = .set1_PSH
            ComboBox2.SelectedItem = .Set1_PDF
        End With

        ' The printer handler always shows ComboBox2 for PDF output. Here it is hidden again while
        ' Label7 shows "▼".
        If STARTProg.Text = "PDF保存" And Label7.Text = "▼" Then
            ComboBox2.Visible = False
        End If


        ' The handlers set off above turn Memori red, so it is reset last to show the loaded
        ' preset is unchanged.
        Memori.ForeColor = Color.DarkGray

    End Sub


    ''' <summary>
    ''' Writes every preset-1 setting that RadioButton1_CheckedChanged reads back, except set1_BOT.
    ''' It includes the visibility of CheckBox3, CheckBox4 and ComboBox4, so loading also restores
    ''' which of them are shown.
    ''' </summary>
    Private Sub MEMORY1_W()
        With My.Settings

            .set1_NAME = TextBox5.Text
            .set1_PRT = PRT_Box.SelectedItem
            .set1_Paper = PAPER_Box.SelectedItem

            .set1_図面 = Option2_0.Checked
            .set1_OB = Option2_1.Checked
            .set1_表示 = Option2_2.Checked

            .set1_縦 = Option1_0.Checked
            .set1_横 = Option1_1.Checked

            .set1_UPDN = CheckBox1.Checked
            .set1_LINE = CheckBox2.Checked
            .set1_SHE = ComboBox4.SelectedItem

            .set1_FIT = Paper_Fit.Checked
            .set1_単位 = ComboBox5.SelectedItem
            .set1_尺X = TextBox1.Text
            .set1_尺Y = TextBox2.Text
            .set1_CENT = PRT_center.Checked
            .set1_OFX = TextBox3.Text
            .set1_OFY = TextBox4.Text
            .set1_LAY = ComboBox6.Text

            .set1_STYLE = ComboBox1.SelectedItem

            .set1_尺 = CheckBox3.Visible
            .set1_PSP = CheckBox4.Visible
            .set1_SH = ComboBox4.Visible
            .set1_尺c = CheckBox3.Checked
            .set1_PSPc = CheckBox4.Checked
            .set1_PSH = CheckBox5.Checked
            .Set1_PDF = ComboBox2.SelectedItem

        End With
    End Sub

End Class
