''' <summary>
''' Drives Form1's two file grids through drops, header and row clicks, the clear button and the
''' name-order box. Drop raises the grid's OnDragDrop with a file list, and Links reads every row as
''' its name and link number. DataGridView1 keeps drop order while DataGridView2 holds the same
''' files sorted by name, and each row's link number is its partner's 1-based place in the other
''' grid.
''' </summary>
Public Class ListTests
    Inherits FormTest

    <Fact>
    Public Sub DroppedDrawingsTheReleaseOpensAreListedInBothGrids()
        Dim form = Start()
        ' The messages from starting the form are dropped, so only what the drop raises is
        ' checked.
        Messages.Clear()
        ' c.txt is judged 0 and left out, so two rows remain.
        Drop(form.DataGridView1, Drawing("b.dwg", "AC1032"), Drawing("a.dxf", "AC1027"), Drawing("c.txt", "AC1032"))
        ' b sits second in the sorted grid, hence b(2); a sits first, hence a(1).
        Assert.Equal("b(2) a(1)", Links(form.DataGridView1))
        ' a was dropped second, so a(2) points back to it.
        Assert.Equal("a(2) b(1)", Links(form.DataGridView2))
        Assert.Equal("2018/LT2018 図面", form.DataGridView1.Rows(0).Cells(2).Value)
        Assert.Equal("2", form.DATACount.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DrawingsTooNewForTheReleaseAreCountedAsSkipped()
        Settings.Ver = "AutoCAD 2010"
        Dim form = Start()
        ' AC1032 is too new for the 2010 release, so only old.dwg gets a row.
        Drop(form.DataGridView2, Drawing("new.dwg", "AC1032"), Drawing("old.dwg", "AC1024"))
        Assert.Equal("old(1)", Links(form.DataGridView1))
        Assert.Contains(Messages, Function(m) m.Contains("1 ファイル 読み飛ばしました"))
    End Sub

    <Fact>
    Public Sub DeletingFromEitherGridKeepsTheLinksInStep()
        Dim form = Start()
        Drop(form.DataGridView1, Drawing("b.dwg", "AC1032"), Drawing("a.dwg", "AC1032"), Drawing("c.dwg", "AC1032"))
        ' On Windows a click on the button column's header comes with the row index -1 and deletes
        ' nothing. Mono stops it before the event, so each handler is called as the event calls it.
        For Each grid In {form.DataGridView1, form.DataGridView2}
            GetType(Form1).GetMethod(grid.Name & "_CellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {grid, New DataGridViewCellEventArgs(0, -1)})
        Next
        ' The header clicks removed no rows and changed no links.
        Assert.Equal("b(2) a(1) c(3)", Links(form.DataGridView1))
        Assert.Equal("a(2) b(1) c(3)", Links(form.DataGridView2))
        ' Deleting a from the sorted grid removes it from grid 1 as well and renumbers every link,
        ' leaving b first and c second on both sides.
        Raise(form.DataGridView2, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("b(1) c(2)", Links(form.DataGridView1))
        Assert.Equal("b(1) c(2)", Links(form.DataGridView2))
        ' Deleting b leaves c alone at place 1 in each grid.
        Raise(form.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("c(1)", Links(form.DataGridView1))
        Assert.Equal("c(1)", Links(form.DataGridView2))
        Assert.Equal("1", form.DATACount.Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesBothGrids()
        Dim form = Start()
        Drop(form.DataGridView1, Drawing("a.dwg", "AC1032"))
        form.Button1.PerformClick()
        Assert.Equal(0, form.DataGridView1.RowCount)
        Assert.Equal(0, form.DataGridView2.RowCount)
        Assert.Equal("0", form.DATACount.Text)
    End Sub

    <Fact>
    Public Sub NameOrderShowsTheSortedGrid()
        Dim form = Start()
        ' Ticking the box swaps which grid is visible, and unticking swaps back.
        form.CheckBox6.Checked = True
        Assert.True(form.DataGridView2.Visible)
        Assert.False(form.DataGridView1.Visible)
        form.CheckBox6.Checked = False
        Assert.True(form.DataGridView1.Visible)
        Assert.False(form.DataGridView2.Visible)
    End Sub
End Class
