Module AutoCAD_Version
    Public AutoCAD_Ver As String       '使用中のAutoCADのリリース名
    Public CADpath As String           'AutoCADの起動ファイル
    Public CAD_PlotStyle As String     '印刷スタイルのフォルダ

    ''' <summary>
    ''' Each sub-folder of folder that holds exeName is an installed release, named by that
    ''' sub-folder. The newest name wins and sets CADpath and CAD_PlotStyle. With none found, ""
    ''' is returned and nothing changes.
    ''' </summary>
    Public Function CAD_Ver(folder As String, exeName As String) As String
        CAD_Ver = ""
        If Not System.IO.Directory.Exists(folder) Then
            Exit Function
        End If
        For Each sub_Dir As String In System.IO.Directory.GetDirectories(folder)
            If System.IO.File.Exists(System.IO.Path.Combine(sub_Dir, exeName)) And String.CompareOrdinal(System.IO.Path.GetFileName(sub_Dir), CAD_Ver) > 0 Then
                CAD_Ver = System.IO.Path.GetFileName(sub_Dir)
            End If
        Next
        If CAD_Ver <> "" Then
            CADpath = System.IO.Path.Combine(folder, CAD_Ver, exeName)
            CAD_PlotStyle = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), "Autodesk", CAD_Ver)
        End If
    End Function
End Module
