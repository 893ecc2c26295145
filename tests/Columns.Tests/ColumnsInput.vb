' The input that the product's LISP side writes before it calls a Columns function: registry
' values under HKCU\Software\BelsaFen\Reinf2015-2 and the exchange files in AppDataPath.
Module ColumnsInput
    Public Const Root As String = "Software\BelsaFen\Reinf2015-2"
    Public Const Conf As String = Root & "\Configuration\Column"
    Public Const Defs As String = Root & "\Default\Column"

    Public Sub SetReg(key As String, name As String, value As String)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & key, name, value)
    End Sub

    ''' <summary>A fresh registry and exchange folder as the sample sets hold them; returns the folder.</summary>
    Public Function NewInput(vbaColRet As String) As String
        Dim folder = NewTestData()
        SetReg(Root, "Reinf2015-2mmAppDataPath", folder)
        For Each pair In {
            "BlockSymbol=/", "InsBlockOptions=1,1", "PierUpdate=0,1,1", "DrawConstPoint=1",
            "ColNumList=1,2,3,4,5,6,7", "PierNumList=1,2", "VbaColRet=" & vbaColRet,
            "ColBlockName=ColumnName1", "ColBlockType=1"}
            SetReg(Conf, pair.Split("="c)(0), pair.Substring(pair.IndexOf("="c) + 1))
        Next
        For Each pair In {
            "ColumnLettersList=K,T,A", "LastLetter=K", "ColBuilding=A", "LastColDims=40/60",
            "LastPierDims=25/120", "BlockInsMethod=0", "BlockJustification=2", "ColReinf=1",
            "ColRfLine1=4Φ20", "ColRfLine2=4Φ16", "ColRfLine3=Φ8/10", "ColRfLine4=",
            "PierRfLine1=2x6Φ16", "PierRfLine2=Φ10/15", "PierRfLine3=", "PierRfLine4=",
            "ColumnType=1", "Dimensions1=40.0,60.0,0,0,0", "Dimensions2=100.0,80.0,25.0,25.0,0,1,0",
            "Dimensions3=50.0,0,0,0", "Dimensions4=80.0,60.0,20.0,20.0,20.0,30.0,1,2,1",
            "Dimensions5=60.0,60.0,20.0,20.0,15.0,15.0,1,1,0",
            "Dimensions6=80.0,25.0,80.0,25.0,100.0,25.0,1,1,0",
            "RotationFlag=0", "Rotation=0.0", "BlockRotationFlag=0", "BlockRotation=0.0",
            "MultEditFlags=1,0", "MultValFlags=1,1,0,0,0,0"}
            SetReg(Defs, pair.Split("="c)(0), pair.Substring(pair.IndexOf("="c) + 1))
        Next
        Return folder
    End Function

    ''' <summary>ColData.txt as the LISP side writes it for the placement dialog: description and value pairs.</summary>
    Public Sub WriteColData(folder As String, colType As String, colDims As String, letter As String,
                            Optional number As String = "8", Optional lastDims As String = "45/70")
        WritePairs(folder, "ColData.txt", {"ColumnType", colType, "ColDims", colDims, "LastLetter", letter,
            "ColBuilding", "B", "BlInsMethod", "1", "ColReinf", "1", "RfLine1", "4Φ20", "RfLine2", "4Φ16",
            "RfLine3", "Φ8/10", "RfLine4", "", "ColNumber", number, "LastDims", lastDims, "RotFlag", "0",
            "Rotation", "0.0", "ColumnHidden", "0", "DrawMultiple", "0", "NumStep", "1"})
    End Sub

    ''' <summary>ColData.txt in the label-block layout.</summary>
    Public Sub WriteLabelData(folder As String, Optional rotFlag As String = "0", Optional rotation As String = "30.0")
        WritePairs(folder, "ColData.txt", {"blktype", "1", "ttype", "1", "bline", "0", "LastLetter", "K",
            "ColBuilding", "B", "ColReinf", "1", "RfLine1", "4Φ20", "RfLine2", "4Φ16", "RfLine3", "Φ8/10",
            "RfLine4", "", "ColNumber", "5", "LastDims", "40/60", "BlockRotFlag", rotFlag,
            "BlockRotation", rotation, "BlockJust", "2"})
    End Sub

    Private Sub WritePairs(folder As String, name As String, items As String())
        Dim lines As New List(Of String)
        For i = 0 To items.Length - 1 Step 2
            lines.Add(";" & items(i))
            lines.Add(items(i + 1))
        Next
        IO.File.WriteAllLines(IO.Path.Combine(folder, name), lines)
    End Sub

    ''' <summary>
    ''' Answers a message box. Mono's box stays owned by the dialog under it and is left to the
    ''' finalizer, which then lays out that dialog after its fonts are gone: the box is let go first.
    ''' </summary>
    Public Sub Reply(box As Form, caption As String)
        box.Owner = Nothing
        Answer(box, caption)
    End Sub

    ''' <summary>The value lines of an exchange file written in pairs, by description.</summary>
    Public Function ReadPairs(folder As String) As Dictionary(Of String, String)
        Dim lines = IO.File.ReadAllLines(IO.Path.Combine(folder, "ColData.txt"))
        Dim result As New Dictionary(Of String, String)
        For i = 0 To lines.Length - 2 Step 2
            result(lines(i).TrimStart(";"c)) = lines(i + 1)
        Next
        Return result
    End Function
End Module
