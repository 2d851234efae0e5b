Module Drop_OK
    Public VerCodeX As String      'CADデータの版数
    Public Function Drop_Judgement(fileNo As String) As String
        Dim randam_Str As String
        Dim DXF(5) As Char
        Dim VerCode1 As String
        Drop_Judgement = "0"       'DWG,DXFファイル読込
        ' Only all-lower or all-upper extensions match below, so "Dwg" gives "0".
        randam_Str = fileNo.Substring(fileNo.Length - 3, 3)     'ファイルの末尾３文字
        If (randam_Str = "dwg" Or randam_Str = "DWG") Then
            ' A drawing stays "2" until a release below lists its code, so an unknown code stays
            ' "2".
            Drop_Judgement = "2"
            Dim sr As New System.IO.StreamReader(fileNo, System.Text.Encoding.GetEncoding("shift_jis"))
            ' A DWG begins with its six-character version code in ASCII, which Shift_JIS decodes
            ' unchanged.
            sr.ReadBlock(DXF, 0, DXF.Length)
            sr.Close()
        ElseIf (randam_Str = "dxf" Or randam_Str = "DXF") Then
            Drop_Judgement = "2"
            Dim sr As New System.IO.StreamReader(fileNo, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Only the eighth line is kept. In a DXF header that line holds the $ACADVER value,
            ' e.g. AC1032.
            For i = 0 To 7
                DXF = sr.ReadLine
            Next
            sr.Close()
            ' Pad to six characters so reading DXF(0) to DXF(5) stays in range.
            If DXF.Length < 6 Then
                ReDim Preserve DXF(5)
            End If
        End If
        ' For any other extension DXF holds six null characters, which match no code, so the
        ' result stays "0".
        VerCode1 = DXF(0) + DXF(1) + DXF(2) + DXF(3) + DXF(4) + DXF(5)  '読み込んだ先頭６文字　例）AC1032,AC1027,AC1024   
        ' An unknown code leaves VerCodeX as the previous call set it.
        Select Case VerCode1
            Case "AC1032"
                VerCodeX = "2018/LT2018 図面"
            Case "AC1027"
                VerCodeX = "2013/LT2013 図面"
            Case "AC1024"
                VerCodeX = "2010/LT2010 図面"
            Case "AC1021"
                VerCodeX = "2007/LT2007 図面"
            Case "AC1018"
                VerCodeX = "2004/LT2004 図面"
            Case "AC1015"
                VerCodeX = "2000/LT2000 図面"
            Case "AC1014"
                VerCodeX = "R14/LT98/LT97図面"
            Case "AC1012"
                VerCodeX = "R13/LT95 図面"
            Case "AC1009"
                VerCodeX = "R12/LT2 図面"
            Case "AC1006"
                VerCodeX = "GX-3 図面"
            Case "AC1003"
                VerCodeX = "EX-II 図面"
            Case "AC1002"
                VerCodeX = "ADE-3EX 図面"
            Case "AC2.10"
                VerCodeX = "ADE-3 図面"
            Case "AC1.50"
                VerCodeX = "AutoCAD 2 図面"
        End Select
        ' Each group lists one more code than the next older group, because a release opens its
        ' own format and all older ones. A release name not listed here leaves the result as set
        ' above.
        Select Case AutoCAD_Ver
            Case "AutoCAD LT 2023", "AutoCAD LT 2022", "AutoCAD LT 2021", "AutoCAD LT 2020", "AutoCAD LT 2019", "AutoCAD LT 2018", "AutoCAD 2020", "AutoCAD 2019", "AutoCAD 2018"
                Select Case VerCode1
                    Case "AC1032", "AC1027", "AC1024", "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2017", "AutoCAD LT 2016", "AutoCAD LT 2015", "AutoCAD LT 2014", "AutoCAD LT 2013", "AutoCAD 2017", "AutoCAD 2016", "AutoCAD 2015", "AutoCAD 2014", "AutoCAD 2013"
                Select Case VerCode1
                    Case "AC1027", "AC1024", "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2012", "AutoCAD LT 2011", "AutoCAD LT 2010", "AutoCAD 2012", "AutoCAD 2011", "AutoCAD 2010"
                Select Case VerCode1
                    Case "AC1024", "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2009", "AutoCAD LT 2008", "AutoCAD LT 2007", "AutoCAD 2009", "AutoCAD 2008", "AutoCAD 2007"
                Select Case VerCode1
                    Case "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2006", "AutoCAD LT 2005", "AutoCAD LT 2004", "AutoCAD 2006", "AutoCAD 2005", "AutoCAD 2004"
                Select Case VerCode1
                    Case "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2002", "AutoCAD LT 2000i", "AutoCAD 2002", "AutoCAD 2000i", "AutoCAD 2000"
                Select Case VerCode1
                    Case "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
        End Select
    End Function
End Module
