' The input that the product's LISP side writes before it calls VbaArchColumn: registry values
' under HKCU\Software\BelsaFen\Reinf2015-2 and ColData.txt in the AppDataPath folder.
Module ArchInput
    Public Const Root As String = "Software\BelsaFen\Reinf2015-2"
    Public Const Defs As String = Root & "\Default\Column"

    Private Sub SetReg(key As String, pairs As String())
        For Each pair In pairs
            Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & key, pair.Split("="c)(0), pair.Substring(pair.IndexOf("="c) + 1))
        Next
    End Sub

    ''' <summary>
    ''' Fresh registry defaults and a ColData.txt that opens the dialog on shape colType (1-based)
    ''' with the dimensions string colDims. Returns the exchange folder.
    ''' </summary>
    Public Function NewInput(colType As Integer, colDims As String) As String
        Dim folder = NewTestData()
        SetReg(Root, {"Reinf2015-2mmAppDataPath=" & folder})
        SetReg(Root & "\Configuration\Column", {"VbaColRet=1", "BlockSymbol=ColumnSymbol", "InsBlockOptions=1,1",
            "PierUpdate=0,0,0", "DrawConstPoint=1", "ColNumList=1,2,3", "PierNumList="})
        SetReg(Defs, {"ColumnLettersList=K,T,A", "LastLetter=K", "ColBuilding=A", "LastColDims=40x60",
            "LastPierDims=", "BlockInsMethod=0", "ColReinf=0", "ColumnType=1", "Dimensions1=40,60,0,0,0",
            "Dimensions2=100,100,25,25,0,1,0", "Dimensions3=50,0,0,0", "Dimensions4=100,60,30,25,25,35,0,1,0",
            "Dimensions5=80,80,60,20,20,20,0,1,0", "Dimensions6=80,20,80,20,100,20,0,1,0",
            "RotationFlag=0", "Rotation=0"})
        Dim items = {"ColumnType", CStr(colType), "ColDims", colDims, "LastLetter", "K", "ColBuilding", "A",
            "BlInsMethod", "0", "ColReinf", "0", "RfLine1", "", "RfLine2", "", "RfLine3", "", "RfLine4", "",
            "ColNumber", "4", "LastDims", "40x60", "RotFlag", "0", "Rotation", "0", "ColumnHidden", "0",
            "DrawMultiple", "0", "NumStep", "1"}
        Dim lines As New List(Of String)
        For i = 0 To items.Length - 1 Step 2
            lines.Add(";" & items(i))
            lines.Add(items(i + 1))
        Next
        IO.File.WriteAllLines(IO.Path.Combine(folder, "ColData.txt"), lines)
        Return folder
    End Function

    ''' <summary>Starts VbaArchColumn as the host does, while the steps work its dialog.</summary>
    Public Function Start(ParamArray steps As Action(Of Form)()) As Integer
        Return RunDialogs(Function() ArchColumns.ArchCfg.VbaArchColumn(New Autodesk.AutoCAD.DatabaseServices.ResultBuffer()), steps)
    End Function
End Module
