''' <summary>
''' Tests the shared rules behind dropping and release lookup. Drop_Judgement reads a drawing's
''' version code and gives 1 when the release opens it, 2 when it does not or either side is
''' unknown, and 0 for other names. CAD_Ver scans release folders for the program, setting CADpath
''' and CAD_PlotStyle on success.
''' </summary>
Public Class RuleTests
    Inherits FormTest

    ''' <summary>
    ''' Worked cases: 2010 opens AC1024 but not AC1027, 2000 rejects AC1018, and a .txt name or the
    ''' mixed-case .Dwg gives 0 while .DWG and .DXF are judged.
    ''' </summary>
    <Theory>
    <InlineData("AutoCAD LT 2018", "a.dwg", "AC1032", "1")>
    <InlineData("AutoCAD 2010", "a.dxf", "AC1024", "1")>
    <InlineData("AutoCAD 2010", "a.DWG", "AC1027", "2")>
    <InlineData("AutoCAD 2000", "a.DXF", "AC1018", "2")>
    <InlineData("AutoCAD ???", "a.dwg", "AC1015", "2")>
    <InlineData("AutoCAD LT 2018", "a.dwg", "AC9999", "2")>
    <InlineData("AutoCAD LT 2018", "a.txt", "AC1032", "0")>
    <InlineData("AutoCAD LT 2018", "a.Dwg", "AC1032", "0")>
    Public Sub DropJudgementWeighsTheVersionCodeAgainstTheRelease(release As String, name As String, code As String, expected As String)
        ' AutoCAD_Ver is shared, so each case sets it first.
        AutoCAD_Version.AutoCAD_Ver = release
        Assert.Equal(expected, Drop_OK.Drop_Judgement(Drawing(name, code)))
    End Sub

    <Fact>
    Public Sub CAD_VerTakesTheNewestReleaseHoldingTheProgram()
        For Each release In {"AutoCAD LT 2017", "AutoCAD LT 2019", "AutoCAD LT 2020"}
            Directory.CreateDirectory(Path.Combine(Scratch, release))
        Next
        File.WriteAllText(Path.Combine(Scratch, "AutoCAD LT 2017", "acadlt.exe"), "")
        File.WriteAllText(Path.Combine(Scratch, "AutoCAD LT 2019", "acadlt.exe"), "")
        ' Only 2017 and 2019 hold acadlt.exe, so 2019 wins and 2020 is passed over.
        Assert.Equal("AutoCAD LT 2019", AutoCAD_Version.CAD_Ver(Scratch, "acadlt.exe"))
        Assert.Equal(Path.Combine(Scratch, "AutoCAD LT 2019", "acadlt.exe"), AutoCAD_Version.CADpath)
        Assert.Equal(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Autodesk", "AutoCAD LT 2019"), AutoCAD_Version.CAD_PlotStyle)
    End Sub

    <Fact>
    Public Sub CAD_VerFindsNothingWithoutTheFolderOrTheProgram()
        ' A marker value shows CADpath stays untouched when nothing is found.
        AutoCAD_Version.CADpath = "before"
        ' Both a missing folder and a folder with no release holding the program give an empty
        ' result.
        Assert.Equal("", AutoCAD_Version.CAD_Ver(Path.Combine(Scratch, "none"), "acad.exe"))
        Assert.Equal("", AutoCAD_Version.CAD_Ver(Scratch, "acad.exe"))
        Assert.Equal("before", AutoCAD_Version.CADpath)
    End Sub
End Class
