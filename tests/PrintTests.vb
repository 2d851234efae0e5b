Imports System.Drawing.Printing

''' <summary>
''' Checks how the PRT_Box choice reshapes Form1. The PDF entry fills PAPER_Box from its own list,
''' disables Option2_0 in favour of Option2_1, captions STARTProg for saving and offers all three
''' scratch styles. A printer lists its own paper sizes, re-enables Option2_0 and offers なし then
''' only the CTB styles.
''' </summary>
Public Class PrintTests
    Inherits FormTest

    ''' <summary>
    ''' The tests need at least one installed printer.
    ''' </summary>
    Private ReadOnly printer As String = PrinterSettings.InstalledPrinters(0)

    <Fact>
    Public Sub ChoosingPdfOrAPrinterSetsPapersStylesAndCaption()
        Dim form = Start()
        form.Option2_0.Checked = True
        form.PRT_Box.SelectedItem = "同一フォルダにPDFを作成"
        Assert.Equal("ISO フルブリード B5 (250.00 x 176.00 ミリ)", form.PAPER_Box.Items(0))
        Assert.False(form.Option2_0.Enabled)
        Assert.True(form.Option2_1.Checked)
        Assert.Equal("PDF保存", form.STARTProg.Text)
        ' Order is not asserted, so both sides are sorted before comparing.
        Assert.Equal({"acad.CTB", "acad.STB", "monochrome.CTB"}, form.ComboBox1.Items.Cast(Of String).OrderBy(Function(s) s, StringComparer.Ordinal))
        form.PRT_Box.SelectedItem = printer
        Dim papers = New PrinterSettings() With {.PrinterName = printer}.PaperSizes.Cast(Of PaperSize).Select(Function(p) p.PaperName)
        Assert.Equal(papers, form.PAPER_Box.Items.Cast(Of String))
        Assert.True(form.Option2_0.Enabled)
        Assert.Equal("Print", form.STARTProg.Text)
        Assert.Equal("なし", form.ComboBox1.Items(0))
        Assert.Equal({"acad.CTB", "monochrome.CTB"}, form.ComboBox1.Items.Cast(Of String).Skip(1).OrderBy(Function(s) s, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub ChoosingAPaperSetsItOnThePrintDocument()
        Dim form = Start()
        form.PRT_Box.SelectedItem = printer
        ' Choosing a paper sets the printer and that paper on PrintDocument1.
        form.PAPER_Box.SelectedIndex = 2
        Assert.Equal(printer, form.PrintDocument1.PrinterSettings.PrinterName)
        Assert.Equal(form.PAPER_Box.SelectedItem, form.PrintDocument1.DefaultPageSettings.PaperSize.PaperName)
    End Sub
End Class
