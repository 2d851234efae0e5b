Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share. Each test starts with no marker files, the settings at their defaults,
''' the setting hand on with "AutoCAD LT 2018" and a scratch folder of plot styles, and puts the
''' marker files and settings back when it ends, the settings it saved removed.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Friend ReadOnly Settings As Easy_Print_for_AutoCAD.My.MySettings = Easy_Print_for_AutoCAD.My.MySettings.Default
    Protected ReadOnly Common As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "WISATAPI.dll")
    Protected ReadOnly Local As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "WINTEMP.dll")
    Protected ReadOnly Scratch As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Protected ReadOnly Messages As New List(Of String)
    Private ReadOnly markers As New Dictionary(Of String, Byte())

    Public Sub New()
        For Each marker In {Common, Local}
            If File.Exists(marker) Then
                markers(marker) = File.ReadAllBytes(marker)
                File.Delete(marker)
            End If
        Next
        Directory.CreateDirectory(Scratch)
        For Each style In {"acad.CTB", "monochrome.CTB", "acad.STB"}
            File.WriteAllText(Path.Combine(Scratch, style), "")
        Next
        Settings.Reload()
        Settings.UpdateRequired = False
        Settings.hand = True
        Settings.Ver = "AutoCAD LT 2018"
        Settings.PLOT = Scratch
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        For Each marker In {Common, Local}
            File.Delete(marker)
            If markers.ContainsKey(marker) Then File.WriteAllBytes(marker, markers(marker))
        Next
        Directory.Delete(Scratch, True)
        ' The settings this test process saved.
        For Each saved In Directory.GetDirectories(Path.GetDirectoryName(Local), "Tests_*", SearchOption.AllDirectories)
            Directory.Delete(saved, True)
        Next
        Settings.Reload()
    End Sub

    ''' <summary>Shows a new Form1 as the program does, its messages answered.</summary>
    Protected Function Start() As Form1
        Dim form As New Form1()
        Answer(Sub() form.Show())
        Return form
    End Function

    ''' <summary>Runs the action, closing each MsgBox it opens and keeping the message's text.</summary>
    Protected Sub Answer(action As Action)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                        Messages.Add(String.Join(" ", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its On method.</summary>
    Protected Shared Sub Raise(target As Control, onEvent As String, e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Protected Sub Drop(grid As DataGridView, ParamArray files() As String)
        Answer(Sub() Raise(grid, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)))
    End Sub

    ''' <summary>Writes a drawing with its version code: a DWG's first six characters, a DXF's
    ''' eighth line.</summary>
    Protected Function Drawing(name As String, code As String) As String
        Dim file = Path.Combine(Scratch, name)
        If name.EndsWith("dxf", StringComparison.OrdinalIgnoreCase) Then
            IO.File.WriteAllLines(file, {"  0", "SECTION", "  2", "HEADER", "  9", "$ACADVER", "  1", code})
        Else
            IO.File.WriteAllText(file, code & New String(ChrW(0), 20))
        End If
        Return file
    End Function

    ''' <summary>Each row as its file name and its link number, e.g. "b(2) a(1)".</summary>
    Protected Shared Function Links(grid As DataGridView) As String
        Return String.Join(" ", grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Path.GetFileNameWithoutExtension(r.Cells(1).Value) & "(" & r.Cells(4).Value & ")"))
    End Function
End Class
