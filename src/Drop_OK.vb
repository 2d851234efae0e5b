''' <summary>
''' Classifies a dropped file by its extension and by the six-character version code at its start.
''' It returns "0" for files that are neither DWG nor DXF, "2" for a DWG or DXF whose code is not
''' accepted for the current AutoCAD_Ver value, and "1" when it is. A recognised code also sets the
''' shared DrawingVer label, so callers should read DrawingVer only after calling Drop_Judgement.
''' </summary>
Module Drop_OK
    ''' <summary>
    ''' Holds the label for the last recognised version code. It is only overwritten on a match, so
    ''' it can keep a label from an earlier file.
    ''' </summary>
    Public DrawingVer As String      'CADデータの版数
    Public Function Drop_Judgement(filePath As String) As String
        Dim ext_Str As String
        Dim VerChars(5) As Char
        Dim VerCode As String
        Drop_Judgement = "0"       'DWG,DXFファイル読込
        ' The extension test is case-sensitive for exactly all-lower or all-upper case, so "Dwg"
        ' falls through and returns "0". A path shorter than three characters throws here.
        ext_Str = filePath.Substring(filePath.Length - 3, 3)     'ファイルの末尾３文字
        If (ext_Str = "dwg" Or ext_Str = "DWG") Then
            Drop_Judgement = "2"
            Dim sr As New System.IO.StreamReader(filePath, System.Text.Encoding.GetEncoding("shift_jis"))
            ' A DWG file begins with its version code, such as AC1032. ReadBlock copies at most
            ' six characters, and a shorter file leaves the remaining slots as null characters,
            ' which match no code.
            sr.ReadBlock(VerChars, 0, VerChars.Length)
            sr.Close()
        ElseIf (ext_Str = "dxf" Or ext_Str = "DXF") Then
            Drop_Judgement = "2"
            Dim sr As New System.IO.StreamReader(filePath, System.Text.Encoding.GetEncoding("shift_jis"))
            ' In a DXF whose header section comes first, the lines read 0, SECTION, 2, HEADER, 9,
            ' $ACADVER, 1, then the version code. After eight reads, VerChars holds that eighth
            ' line converted to a character array.
            For i = 0 To 7
                VerChars = sr.ReadLine
            Next
            sr.Close()
            ' Pad to six characters so reading VerChars(0) to VerChars(5) stays in range.
            If VerChars.Length < 6 Then
                ReDim Preserve VerChars(5)
            End If
        End If
        ' For any other extension VerChars holds six null characters, which match no code, so the
        ' result stays "0".
        VerCode = VerChars(0) + VerChars(1) + VerChars(2) + VerChars(3) + VerChars(4) + VerChars(5)  '読み込んだ先頭６文字　例）AC1032,AC1027,AC1024   
        ' An unknown code leaves DrawingVer as the previous call set it.
        Select Case VerCode
            Case "AC1032"
                DrawingVer = "2018/LT2018 図面"
            Case "AC1027"
                DrawingVer = "2013/LT2013 図面"
            Case "AC1024"
                DrawingVer = "2010/LT2010 図面"
            Case "AC1021"
                DrawingVer = "2007/LT2007 図面"
            Case "AC1018"
                DrawingVer = "2004/LT2004 図面"
            Case "AC1015"
                DrawingVer = "2000/LT2000 図面"
            Case "AC1014"
                DrawingVer = "R14/LT98/LT97図面"
            Case "AC1012"
                DrawingVer = "R13/LT95 図面"
            Case "AC1009"
                DrawingVer = "R12/LT2 図面"
            Case "AC1006"
                DrawingVer = "GX-3 図面"
            Case "AC1003"
                DrawingVer = "EX-II 図面"
            Case "AC1002"
                DrawingVer = "ADE-3EX 図面"
            Case "AC2.10"
                DrawingVer = "ADE-3 図面"
            Case "AC1.50"
                DrawingVer = "AutoCAD 2 図面"
        End Select
        ' Each group of AutoCAD_Ver names accepts every code from AC1.50 up to the newest one
        ' listed for it. For example, "AutoCAD 2015" with AC1032 keeps "2", but with AC1027 it
        ' returns "1". A name in no group leaves the result at "0" or "2".
        Select Case AutoCAD_Ver
            Case "AutoCAD LT 2023", "AutoCAD LT 2022", "AutoCAD LT 2021", "AutoCAD LT 2020", "AutoCAD LT 2019", "AutoCAD LT 2018", "AutoCAD 2020", "AutoCAD 2019", "AutoCAD 2018"
                Select Case VerCode
                    Case "AC1032", "AC1027", "AC1024", "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2017", "AutoCAD LT 2016", "AutoCAD LT 2015", "AutoCAD LT 2014", "AutoCAD LT 2013", "AutoCAD 2017", "AutoCAD 2016", "AutoCAD 2015", "AutoCAD 2014", "AutoCAD 2013"
                Select Case VerCode
                    Case "AC1027", "AC1024", "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2012", "AutoCAD LT 2011", "AutoCAD LT 2010", "AutoCAD 2012", "AutoCAD 2011", "AutoCAD 2010"
                Select Case VerCode
                    Case "AC1024", "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2009", "AutoCAD LT 2008", "AutoCAD LT 2007", "AutoCAD 2009", "AutoCAD 2008", "AutoCAD 2007"
                Select Case VerCode
                    Case "AC1021", "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2006", "AutoCAD LT 2005", "AutoCAD LT 2004", "AutoCAD 2006", "AutoCAD 2005", "AutoCAD 2004"
                Select Case VerCode
                    Case "AC1018", "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
            Case "AutoCAD LT 2002", "AutoCAD LT 2000i", "AutoCAD 2002", "AutoCAD 2000i", "AutoCAD 2000"
                Select Case VerCode
                    Case "AC1015", "AC1014", "AC1012", "AC1009", "AC1006", "AC1003", "AC1002", "AC2.10", "AC1.50"
                        Drop_Judgement = "1"
                End Select
        End Select
    End Function
End Module
