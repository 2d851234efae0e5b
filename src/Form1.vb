Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are declared WithEvents so that the Handles clauses below, such as
    ''' DataGridView1.DragDrop and CellContentClick, can bind to them.
    ''' </summary>
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Memori As Button
    Friend WithEvents PRT_Box As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents STARTProg As Button
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents DATACount As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Label18 As Label
    ''' <summary>
    ''' This is the button column in DataGridView1 (text "削除"); clicks in it are handled as row
    ''' deletion in DataGridView1_CellContentClick.
    ''' </summary>
    Friend WithEvents Column5 As DataGridViewButtonColumn
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents ComboBox2 As ComboBox

    ''' <summary>
    ''' Sets up the two file grids, runs the registration and trial-period check that enables or
    ''' disables STARTProg, finds the AutoCAD version and paths, and fills the printer, plot-style
    ''' and preset controls from My.Settings. The trial check always ends at level1, so everything
    ''' from level1 down runs whether the program is registered, in trial, or expired.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dtnow1 As New System.DateTime
        dtnow1 = System.DateTime.Today
        ' stdate is today's date as a culture-formatted string; it is the value written to the
        ' marker file on first run and compared against it later.
        Dim stdate As String = DateAdd("d", 0, dtnow1)
        Dim DELDT As Double
        Dim ff As Integer

        DataGridView1.RowHeadersVisible = False
        DataGridView2.RowHeadersVisible = False
        DataGridView1.ColumnHeadersVisible = False
        DataGridView2.ColumnHeadersVisible = False
        ' Column 4 holds the hidden cross-link index between the two grids and is kept out of view
        ' in both.
        DataGridView1.Columns(4).Visible = False
        DataGridView2.Columns(4).Visible = False
        ' At this point CheckBox6 still has its designer state, because it is only loaded from
        ' My.Settings.Set_SORT further down.
        If CheckBox6.Checked = True Then
            DataGridView2.Visible = True
            DataGridView1.Visible = False
        Else
            DataGridView2.Visible = False
            DataGridView1.Visible = True
        End If

        DataGridView2.Location = New Point(7, 43)


        ' Runs the settings Upgrade once, then clears and saves the flag so later starts skip it.
        If My.Settings.UpdateRequired Then
            My.Settings.Upgrade()
            My.Settings.UpdateRequired = False
            My.Settings.Save()
        End If

        If My.Settings.TOP = True Then
            CheckBox8.Checked = True
            TopMost = True
        End If

        ' Registration check: the first line of the marker file under CommonApplicationData is
        ' compared with the registration key. A missing or unreadable file lands in the empty
        ' Catch and falls through to the trial logic.
        Try
            Dim Fstream As New System.IO.StreamReader(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", System.Text.Encoding.GetEncoding(932))

            Dim rddp As String = Fstream.ReadLine

            Fstream.Close()

            Dim KIG3 As String

            KIG3 = rddp

            If KIG3 = "<REGISTRATION_KEY>" Then

                My.Settings.KE_PL2 = "<REGISTRATION_KEY>"

                STARTProg.Enabled = True

                Button2.Text = "Ver"
                Form2.TextBox1.Visible = False
                Form2.プレビュー.Visible = False

                ' A registered install jumps past all trial checks, so no message or day count is
                ' shown.
                GoTo level1

            End If

        Catch

        End Try

        ' First-run case: the setting still holds its built-in default value and neither marker
        ' file exists. Today's date is written to both files and stored in KE_PL2, zx starts at
        ' "0", and seven days are announced.
        If My.Settings.KE_PL2 = "183b919aa4368dff05c6c57f6dfbf4e11336dad70d6b0928" And Not System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll") And Not System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll") Then
            My.Settings.KE_PL2 = stdate
            My.Settings.zx = "0"
            ' FreeFile gives an unused file number, so the legacy FileOpen/PrintLine/FileClose
            ' calls cannot collide with another open handle.
            ff = FreeFile()
            FileOpen(ff, System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            PrintLine(ff, stdate)
            FileClose(ff)
            System.IO.File.Copy(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", True)
            ' Both marker files get fixed creation and write times, independent of when they were
            ' actually written.
            System.IO.File.SetCreationTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", "2017/11/10 22:14:45")
            System.IO.File.SetLastWriteTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", "2017/11/10 22:14:45")
            System.IO.File.SetCreationTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", "2017/08/25 17:31:25")
            System.IO.File.SetLastWriteTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", "2017/08/25 17:31:25")
            MsgBox("        本ソフトはシェアウェアです。" & vbCrLf & vbCrLf & _
               "          < 試用期限：残り7日 >", MsgBoxStyle.SystemModal, "確認")
            STARTProg.Enabled = True

        Else
            ' If only the LocalApplicationData copy exists, it is copied back to
            ' CommonApplicationData, so the date check below still has a file to read.
            If Not System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll") And System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll") Then

                System.IO.File.Copy(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", True)
                System.IO.File.SetCreationTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", "2017/11/10 22:14:45")
                System.IO.File.SetLastWriteTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", "2017/11/10 22:14:45")

            End If

            ' The mirror case: a missing LocalApplicationData copy is recreated from the
            ' CommonApplicationData file.
            If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll") And Not System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll") Then

                System.IO.File.Copy(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", True)
                System.IO.File.SetCreationTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", "2017/08/25 17:31:25")
                System.IO.File.SetLastWriteTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", "2017/08/25 17:31:25")

            End If

            ' Both files still missing while the setting is no longer the default means the trial
            ' state cannot be read: a fixed past date is written, STARTProg is disabled and zx is
            ' set to "100".
            If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll") = False Then
                My.Settings.KE_PL2 = "2012/10/15"
                ff = FreeFile()
                FileOpen(ff, System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                PrintLine(ff, "2012/10/15")
                FileClose(ff)
                System.IO.File.Copy(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\WINTEMP.dll", True)
                STARTProg.Enabled = False
                My.Settings.zx = "100"
                MsgBox("  試用期間が過ぎました。" & vbCrLf & _
                "  継続使用される場合はユーザー登録が必要です。", MsgBoxStyle.SystemModal, "確認")

            Else

                ' The stored start date is read back from the first line of the
                ' CommonApplicationData file.
                Dim Fstream2 As New System.IO.StreamReader(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", System.Text.Encoding.GetEncoding(932))

                Dim rddp2 As String = Fstream2.ReadLine

                Fstream2.Close()

                Dim KIG3 As String

                KIG3 = rddp2

                ' An unparseable date in either the setting or the file is treated as expired; the
                ' GoTo skips the day arithmetic, which would fail on a non-date.
                If IsDate(My.Settings.KE_PL2) = False Or IsDate(KIG3) = False Then

                    STARTProg.Enabled = False
                    My.Settings.zx = "100"
                    MsgBox("  試用期間が過ぎました。" & vbCrLf & _
                            "  継続使用される場合はユーザー登録が必要です。", MsgBoxStyle.SystemModal, "確認")
                    GoTo level1
                End If

                ' A mismatch between the setting and the file only shows the message here; the
                ' same test is repeated in the condition below, which then writes the expired
                ' state.
                If My.Settings.KE_PL2 <> KIG3 Then
                    STARTProg.Enabled = False
                    My.Settings.zx = "100"
                    MsgBox("  試用期間が過ぎました。" & vbCrLf & _
                    "  継続使用される場合はユーザー登録が必要です。", MsgBoxStyle.SystemModal, "確認")

                End If

                ' DELDT is the whole days from the stored date to today. For example, stored three
                ' days before today gives 3, so 7 - 3 = 4 days remain.
                DELDT = DateDiff("d", KIG3, stdate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                ' Expired when seven or more days have passed, the day count is negative, setting
                ' and file disagree, or DELDT is smaller than the last recorded count in zx. For
                ' example, zx "5" with DELDT 3 takes this branch, as does DELDT 7.
                If 7 - DELDT <= 0 Or DELDT < 0 Or My.Settings.KE_PL2 <> KIG3 Or DELDT < My.Settings.zx Or DELDT < 0 Then
                    My.Settings.zx = "100"
                    ff = FreeFile()
                    FileOpen(ff, System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                    ' Overwriting the file with a fixed past date keeps later starts expired even
                    ' if the clock is moved back.
                    PrintLine(ff, "2012/10/15")
                    FileClose(ff)

                    System.IO.File.SetCreationTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", "2017/11/10 22:14:45")
                    System.IO.File.SetLastWriteTime(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\WISATAPI.dll", "2017/11/10 22:14:45")
                    STARTProg.Enabled = False
                    Me.Text = "               <<< 試用期間が過ぎました >>>"
                Else
                    MsgBox("        本ソフトはシェアウェアです。" & vbCrLf & vbCrLf & _
                           "           < 試用期限：残り" & 7 - DELDT & "日 >", MsgBoxStyle.SystemModal, "確認")

                    Me.Text = "                     < 試用期限：残り" & 7 - DELDT & "日 >"
                    STARTProg.Enabled = True
                    ' Saving today's day count in zx lets the next start detect a count that went
                    ' backwards.
                    My.Settings.zx = DELDT

                End If
            End If

        End If

' level1 is the common continuation point for the registered, trial and expired paths.
level1:

        Label4.ForeColor = Color.LightSteelBlue

        ' Form2 is filled from AutoCAD_Version before the detection below runs, so it shows
        ' whatever values AutoCAD_Version holds at this moment.
        Form2.TextBox2.Text = AutoCAD_Version.CADpath
        Form2.TextBox3.Text = AutoCAD_Version.CAD_PlotStyle

        Form2.RadioButton2.Checked = My.Settings.hand
        Form2.ComboBox1.SelectedItem = AutoCAD_Version.AutoCAD_Ver

        ' When manual mode (My.Settings.hand) is off, the version is detected automatically.
        ' CAD_Ver returns "" when nothing is found, and the search goes in order: acadlt.exe under
        ' Program Files, then under Program Files (x86), then acad.exe in the same two places.
        If My.Settings.hand = False Then

            AutoCAD_Version.AutoCAD_Ver = ""

            AutoCAD_Version.AutoCAD_Ver = AutoCAD_Version.CAD_Ver("C:\Program Files\Autodesk", "acadlt.exe")
            If AutoCAD_Version.AutoCAD_Ver = "" Then
                AutoCAD_Version.AutoCAD_Ver = AutoCAD_Version.CAD_Ver("C:\Program Files (x86)\Autodesk", "acadlt.exe")
                If AutoCAD_Version.AutoCAD_Ver = "" Then
                    AutoCAD_Version.AutoCAD_Ver = AutoCAD_Version.CAD_Ver("C:\Program Files\Autodesk", "acad.exe")
                    If AutoCAD_Version.AutoCAD_Ver = "" Then
                        AutoCAD_Version.AutoCAD_Ver = AutoCAD_Version.CAD_Ver("C:\Program Files (x86)\Autodesk", "acad.exe")
                        If AutoCAD_Version.AutoCAD_Ver = "" Then
                            Label4.ForeColor = Color.Red
                            ' If all four searches fail, Label4 turns red and shows a placeholder
                            ' version text instead of being left empty.
                            AutoCAD_Version.AutoCAD_Ver = "AutoCAD ???"
                            MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")

                        End If
                    End If
                End If
            End If
        Else

            ' Manual mode takes the path, plot-style folder and version straight from the saved
            ' settings.
            AutoCAD_Version.CADpath = My.Settings.CAD
            AutoCAD_Version.CAD_PlotStyle = My.Settings.PLOT

            AutoCAD_Version.AutoCAD_Ver = My.Settings.Ver
        End If

        Label4.Text = AutoCAD_Version.AutoCAD_Ver

        ' Set_Form1 "▼" selects the collapsed layout and any other value the expanded one. The
        ' window height also depends on whether a caption was set, since the trial branch writes
        ' the remaining-days text into Me.Text.
        If My.Settings.Set_Form1 = "▼" Then

            TextBox5.Visible = False
            If Me.Text = "" Then
                Me.Size = New Size(366, 289)
            Else
                Me.Size = New Size(374, 325)
            End If
            CheckBox7.Location = New Point(296, 120)
            Memori.Visible = False
            Label18.Visible = False
            ComboBox2.Visible = False
            Label7.Text = "▼"
        Else
            TextBox5.Visible = True
            If Me.Text = "" Then
                Me.Size = New Size(366, 622)
            Else
                Me.Size = New Size(374, 658)
            End If
            CheckBox7.Location = New Point(296, 11)
            Memori.Visible = True
            Label18.Visible = True
            ComboBox2.Visible = True
            Label7.Text = "▲"
        End If

        CheckBox6.Checked = My.Settings.Set_SORT

        ' The printer list is every installed printer followed by one extra entry for creating a
        ' PDF in the same folder; that entry's text is compared literally below.
        With PRT_Box
            For Each prt_Name As String In Printing.PrinterSettings.InstalledPrinters
                .Items.Add(prt_Name)
            Next
            .Items.Add("同一フォルダにPDFを作成")
        End With

        ' A new PrintDocument starts with the system default printer, so its PrinterName is used
        ' as the initial selection.
        Dim pDocument As New PrintDocument
        Dim defPrinter As String = pDocument.PrinterSettings.PrinterName
        PRT_Box.SelectedItem = defPrinter

        Me.ComboBox1.Items.Add("なし")

        ' With the PDF entry selected, the "*.*TB" pattern matches both CTB and STB plot-style
        ' files; otherwise only CTB files are listed. ComboBox1 always starts with the "なし" entry.
        If PRT_Box.SelectedItem = "同一フォルダにPDFを作成" Then

            Try


                ' The plot-style folder is searched recursively; a missing or invalid folder
                ' throws and is reported by the Catch.
                Dim Files As String() = System.IO.Directory.GetFiles(AutoCAD_Version.CAD_PlotStyle, "*.*TB", System.IO.SearchOption.AllDirectories)

                Dim fi As String

                For Each fi In Files
                    ' Dir on a full path of an existing file returns just its file name, so the
                    ' combo box shows names without folders.
                    ComboBox1.Items.Add(Dir(fi))
                Next

                If Files.Length = 0 Then
                    MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")
                End If
            Catch
                MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")
            End Try

        Else


            Try


                Dim Files As String() = System.IO.Directory.GetFiles(AutoCAD_Version.CAD_PlotStyle, "*.CTB", System.IO.SearchOption.AllDirectories)

                Dim fi As String

                For Each fi In Files
                    ComboBox1.Items.Add(Dir(fi))
                Next


                If Files.Length = 0 Then
                    MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")
                End If
            Catch
                MsgBox("    AutoCADの起動ファイル「acad.exe」が見つかりません。", MsgBoxStyle.SystemModal, "確認")
            End Try

        End If


        ' The first preset flag that is True picks the radio button; if none is set, no preset is
        ' checked.
        If My.Settings.set1_BOT = True Then
            RadioButton1.Checked = True
        ElseIf My.Settings.set2_BOT = True Then
            RadioButton2.Checked = True
        ElseIf My.Settings.set3_BOT = True Then
            RadioButton3.Checked = True
        ElseIf My.Settings.set4_BOT = True Then
            RadioButton4.Checked = True
        ElseIf My.Settings.set5_BOT = True Then
            RadioButton5.Checked = True
        ElseIf My.Settings.set6_BOT = True Then
            RadioButton6.Checked = True
        End If

        RadioButton1.Text = My.Settings.set1_NAME
        RadioButton2.Text = My.Settings.set2_NAME
        RadioButton3.Text = My.Settings.set3_NAME
        RadioButton4.Text = My.Settings.set4_NAME
        RadioButton5.Text = My.Settings.set5_NAME
        RadioButton6.Text = My.Settings.set6_NAME

        ComboBox3.SelectedIndex = 0

        Memori.ForeColor = Color.DarkGray

        ' The unit labels follow ComboBox5's current text: "mm" or anything else, which is shown
        ' as inches.
        If ComboBox5.Text = "mm" Then
            Label11.Text = "mm"
            Label14.Text = "mm"
            Label15.Text = "mm"
        Else
            Label11.Text = "ｲﾝﾁ"
            Label14.Text = "ｲﾝﾁ"
            Label15.Text = "ｲﾝﾁ"
        End If

        ' When STARTProg ended up disabled (expired or unreadable trial state), Form2 is opened at
        ' once.
        If STARTProg.Enabled = False Then
            Form2.Show()
        End If

    End Sub


    ''' <summary>
    ''' WM_NCLBUTTONDOWN with HTCAPTION (2) as wParam makes Windows treat a press anywhere on the
    ''' form as a press on the title bar.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Declare Function ReleaseCapture Lib "user32.dll" () As Boolean
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageW" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    ''' <summary>
    ''' Lets the form be dragged by its body: mouse capture is released first so the system can
    ''' start its own move loop.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_NCLBUTTONDOWN, New IntPtr(2), IntPtr.Zero)
        End If
    End Sub

    ''' <summary>
    ''' Deletes one file from both grids and repairs the cross-links. In DataGridView1 (drop order),
    ''' column 4 holds the 1-based row of the same file in DataGridView2 (name order);
    ''' DataGridView2's column 4 holds the 1-based row in DataGridView1.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        ' Only clicks on a data row in the button column count; the header row has RowIndex -1.
        If e.RowIndex >= 0 And e.ColumnIndex = DataGridView1.Columns("Column5").Index Then
            Dim Opside As Integer = Integer.Parse(DataGridView1.Rows(e.RowIndex).Cells(4).Value)

            ' OpsideL is the deleted file's position in DataGridView1, read back through
            ' DataGridView2, so it equals e.RowIndex + 1 while the links are consistent.
            Dim OpsideL As Integer = Integer.Parse(DataGridView2.Rows(DataGridView1.Rows(e.RowIndex).Cells(4).Value - 1).Cells(4).Value)

            DataGridView2.Rows.RemoveAt(DataGridView1.Rows(e.RowIndex).Cells(4).Value - 1)

            ' The DataGridView2 row must be removed first, because its index is read from the
            ' DataGridView1 row that is removed next.
            DataGridView1.Rows.RemoveAt(e.RowIndex)

            DATACount.Text = DataGridView1.RowCount

            If DataGridView1.RowCount > 0 Then
                Dim R_CNT2 As Integer

                ' Every link pointing past a removed row moves down by one. Example: rows B,A
                ' dropped give DataGridView1 B→2, A→1 and DataGridView2 A→2, B→1; deleting B
                ' leaves A→1 and A→1. One index walks both grids, which relies on their row counts
                ' staying equal.
                For R_CNT2 = 0 To DataGridView1.RowCount - 1
                    If Integer.Parse(DataGridView1.Rows(R_CNT2).Cells(4).Value) > Opside Then
                        DataGridView1.Rows(R_CNT2).Cells(4).Value = DataGridView1.Rows(R_CNT2).Cells(4).Value - 1

                    End If
                    If Integer.Parse(DataGridView2.Rows(R_CNT2).Cells(4).Value) > OpsideL Then
                        DataGridView2.Rows(R_CNT2).Cells(4).Value = DataGridView2.Rows(R_CNT2).Cells(4).Value - 1

                    End If

                Next


            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds dropped files to both grids, then sorts DataGridView2 by file name and rebuilds the
    ''' cross-link column so each grid can find the other's row.
    ''' </summary>
    Private Sub DataGridView1_DragDrop(ByVal sender As Object,
        ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragDrop

        Dim files() As String =
            CType(e.Data.GetData(DataFormats.FileDrop), String())

        Dim DrawName As String
        Dim NODROP As Integer = 0
        Dim CHK As String
        Dim myID As Integer

        Dim cnt As Integer

        For cnt = 0 To files.Length - 1


            ' Drop_Judgement returns "1" for a file to add and "2" for one the installed AutoCAD
            ' cannot open; any other result skips the file silently and is not counted.
            CHK = Drop_OK.Drop_Judgement(files(cnt))
            If CHK = "1" Then

                ' The displayed name is the part after the last backslash, with the full path kept
                ' in column 3.
                DrawName = files(cnt).Substring(files(cnt).LastIndexOf("\") + 1)

                ' DataGridView1 gets its own new 1-based row number for now; the loop after
                ' sorting overwrites it with the DataGridView2 position.
                DataGridView1.Rows.Add("削除", DrawName, Drop_OK.DrawingVer, files(cnt), DataGridView1.RowCount + 1)

                ' DataGridView1.RowCount now includes the row just added, so this is that row's
                ' 1-based position in DataGridView1.
                DataGridView2.Rows.Add("削除", DrawName, Drop_OK.DrawingVer, files(cnt), DataGridView1.RowCount)

            ElseIf CHK = "2" Then
                NODROP = NODROP + 1

            End If

        Next

        ' Sorting by the name column reorders DataGridView2 only; DataGridView1 keeps drop order.
        DataGridView2.Sort(DataGridView2.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        ' For each sorted DataGridView2 row, the DataGridView1 row it points at is told its new
        ' 1-based position in DataGridView2. Example: drops B then A sort to A(→2), B(→1), so
        ' DataGridView1 row 2 gets "1" and row 1 gets "2".
        For cnt = 0 To DataGridView2.RowCount - 1

            myID = Integer.Parse(DataGridView2.Rows(cnt).Cells(4).Value)

            DataGridView1.Rows(myID - 1).Cells(4).Value = (cnt + 1).ToString


        Next

        DATACount.Text = DataGridView1.RowCount

        ' Files rejected as unopenable are reported once, with their count, after all accepted
        ' files are added.
        If NODROP > 0 Then

            MsgBox("        ご使用中のAutoCADでは開けないファイルが存在します。" & vbCrLf & vbCrLf & _
                 "           " & NODROP & " ファイル 読み飛ばしました。", MsgBoxStyle.SystemModal, "確認")

        End If

    End Sub

    ''' <summary>
    ''' DragDrop is only raised when DragEnter sets an effect other than None, so non-file data
    ''' never reaches the drop handler.
    ''' </summary>
    Private Sub DataGridView1_DragEnter(ByVal sender As Object,
                                 ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            'ドラッグされているデータがファイルのときはコピーでドラッグ
            e.Effect = System.Windows.Forms.DragDropEffects.Copy
        Else
            'それ以外のときはドラッグできないようにする
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If
    End Sub


End Class
