Imports System.Reflection

''' <summary>
''' Tests Form1's start-up trial, whose start date is kept in the KE_PL2 setting and in marker files
''' under the common and local application data folders, and what the form fills in on load. Later
''' runs count days from the stored date and keep the elapsed count in zx. Past seven days, or when
''' the stored values disagree, STARTProg is disabled, Form2 is shown and zx becomes 100.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub FirstRunStartsTheSevenDayTrialAndFillsTheForm()
        ' A new install upgrades and saves its settings first, which leaves no AutoCAD release here.
        Settings.UpdateRequired = True
        Dim form = Start()
        Assert.Contains(Messages, Function(m) m.Contains("残り7日"))
        Assert.True(form.STARTProg.Enabled)
        Assert.Equal(CStr(Today), Settings.KE_PL2)
        ' Both marker files get today's date on their first line.
        Assert.Equal(CStr(Today), File.ReadAllLines(Common)(0))
        Assert.Equal(CStr(Today), File.ReadAllLines(Local)(0))
        ' No release holding acad.exe is found, so the label shows unknown and a message names the
        ' program.
        Assert.Equal("AutoCAD ???", form.Label4.Text)
        Assert.Contains(Messages, Function(m) m.Contains("acad.exe"))
        Assert.Contains("同一フォルダにPDFを作成", form.PRT_Box.Items.Cast(Of String))
        Assert.True(form.RadioButton1.Checked)
        Assert.Equal("mm", form.Label11.Text)
    End Sub

    ''' <summary>
    ''' Worked cases: three days used leaves four; seven days ends the trial, and so do a setting
    ''' one day off the files or a zx of 5 after two days.
    ''' </summary>
    <Theory>
    <InlineData(-3, -3, "0", True, "残り4日")>
    <InlineData(-7, -7, "0", False, "試用期間が過ぎました")>
    <InlineData(-1, -2, "0", False, "試用期間が過ぎました")>
    <InlineData(-2, -2, "5", False, "試用期間が過ぎました")>
    Public Sub LaterRunsCountTheDaysFromTheStoredDate(settingDays As Integer, fileDays As Integer, zx As String, enabled As Boolean, title As String)
        Settings.KE_PL2 = CStr(Today.AddDays(settingDays))
        Settings.zx = zx
        File.WriteAllText(Common, CStr(Today.AddDays(fileDays)))
        File.WriteAllText(Local, CStr(Today.AddDays(fileDays)))
        Dim form = Start()
        Assert.Contains(title, form.Text)
        Assert.Equal(enabled, form.STARTProg.Enabled)
        Assert.Equal(Not enabled, Application.OpenForms.OfType(Of Form2)().Any(Function(f) f.Visible))
        ' While the trial runs, zx holds the days used, 3 for the first case.
        Assert.Equal(If(enabled, CStr(-fileDays), "100"), Settings.zx)
    End Sub

    <Fact>
    Public Sub AMissingMarkerFileIsRestoredFromTheOther()
        Settings.KE_PL2 = CStr(Today.AddDays(-1))
        ' Only the local marker exists; the common one is rewritten from it, and one day used
        ' leaves six.
        File.WriteAllText(Local, CStr(Today.AddDays(-1)))
        Dim form = Start()
        Assert.Equal(CStr(Today.AddDays(-1)), File.ReadAllLines(Common)(0))
        Assert.Contains("残り6日", form.Text)
    End Sub

    <Fact>
    Public Sub DraggingTheWindowNeedsWindows()
        Dim form = Start()
        ' The mouse-down handler's native call has no entry point off Windows, so Invoke wraps
        ' EntryPointNotFoundException.
        Dim thrown = Assert.Throws(Of TargetInvocationException)(Sub() Raise(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
        Assert.IsType(Of EntryPointNotFoundException)(thrown.InnerException)
    End Sub
End Class
