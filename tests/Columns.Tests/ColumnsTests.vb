Imports Xunit
Imports Autodesk.AutoCAD.DatabaseServices

' The three LISP functions as the host calls them, each driving its real dialog.
Public Class ColumnsJobs

    ''' <summary>
    ''' OK on the placement dialog returns 1 and saves both the registry defaults and ColData.txt;
    ''' the shape, number and dimensions come from ColData.txt, not from the registry defaults.
    ''' </summary>
    <Fact>
    Public Sub VbaColumn_OkSavesDefaultsAndColData()
        Dim folder = NewInput("1")
        ' Shape 1 with dimensions 45 by 70 and the number 8, while the registry holds 40 by 60 and
        ' shape 1 as well.
        WriteColData(folder, "1", "45.0,70.0,0,3,0", "K")
        Dim number = "", comment = ""
        Dim r = RunDialogs(Function() Cfg.VbaColumn(New ResultBuffer()),
            Sub(f)
                number = Ctl(f, "Number").Text
                Type(f, "ODim1", "50")
                Type(f, "Building", "Γ")
                comment = Ctl(f, "Comment").Text
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, r)
        Assert.Equal("8", number)
        ' The hint names 7 because ColNumList in NewInput runs 1 to 7, and the number 8 taken from
        ' ColData.txt is not in it.
        Assert.Equal("Ανάμεσα στις υπάρχουσες κολώνες ο μέγιστος αριθμός είναι 7", comment)
        ' The typed width replaces the first field in both stores, and the last field reads 3
        ' after OK although ColData.txt gave 0.
        Assert.Equal("50.0,70.0,0,3,3", RegValue(Defs, "Dimensions1"))
        Assert.Equal("1", RegValue(Defs, "ColumnType"))
        Assert.Equal("50/70", RegValue(Defs, "LastColDims"))
        Assert.Equal("Γ", RegValue(Defs, "ColBuilding"))
        ' The registry had 0; the 1 comes from BlInsMethod in ColData.txt, so the file's values
        ' are what OK saves.
        Assert.Equal("1", RegValue(Defs, "BlockInsMethod"))
        Dim data = ReadPairs(folder)
        Assert.Equal("50.0,70.0,0,3,3", data("ColDims"))
        Assert.Equal("8", data("ColNumber"))
        Assert.Equal("50/70", data("LastDims"))
        Assert.Equal("4Φ20", data("RfLine1"))
        ' Seventeen pairs is exactly what WriteColData writes, so OK rewrites the same
        ' descriptions and adds none.
        Assert.Equal(17, data.Count)
    End Sub

    ''' <summary>
    ''' The label dialog saves the block choice as the index plus one: index 2 gives block type 3
    ''' and block name ColumnName3, both in the registry and in blktype.
    ''' </summary>
    <Fact>
    Public Sub VbaColumnData_OkSavesLabelLayout()
        Dim folder = NewInput("1")
        WriteLabelData(folder)
        Dim r = RunDialogs(Function() Cfg.VbaColumnData(New ResultBuffer()),
            Sub(f)
                Type(f, "Number", "9")
                CType(Ctl(f, "Btype"), ComboBox).SelectedIndex = 2
                CType(Ctl(f, "Bline"), CheckBox).Checked = True
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, r)
        Assert.Equal("ColumnName3", RegValue(Conf, "ColBlockName"))
        Assert.Equal("3", RegValue(Conf, "ColBlockType"))
        Assert.Equal("2", RegValue(Defs, "BlockJustification"))
        Assert.Equal("B", RegValue(Defs, "ColBuilding"))
        Dim data = ReadPairs(folder)
        ' Fifteen pairs is the count WriteLabelData writes, so the layout keeps its descriptions.
        Assert.Equal(15, data.Count)
        Assert.Equal("3", data("blktype"))
        Assert.Equal("1", data("bline"))
        Assert.Equal("9", data("ColNumber"))
        Assert.Equal("2", data("BlockJust"))
    End Sub

    ''' <summary>
    ''' Batch edit reads ColEdit.txt, where *VAR* marks a value that differs among the chosen
    ''' blocks; OK writes two flag lines in front of the value lines.
    ''' </summary>
    <Fact>
    Public Sub VbaColumnMultiEdit_OkRewritesColEdit()
        Dim folder = NewInput("1")
        IO.File.WriteAllLines(IO.Path.Combine(folder, "ColEdit.txt"),
            {"*VAR*", "K", "*VAR*", "40/60", "B", "4Φ20", "*VAR*", "Φ8/10", ""})
        Dim numberColor As Color
        Dim r = RunDialogs(Function() Cfg.VbaColumnMultiEdit(New ResultBuffer()),
            Sub(f)
                ' The colour is read before AllVal is clicked, while the number line of
                ' ColEdit.txt is still *VAR* and the box is empty.
                numberColor = Ctl(f, "NumberFlag").ForeColor
                Assert.Equal("", Ctl(f, "Number").Text)
                Click(f, "AllVal")
                Type(f, "Number", "12")
                CType(Ctl(f, "JustFlag"), CheckBox).Checked = True
                CType(Ctl(f, "BlPos"), ComboBox).SelectedIndex = 4
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, r)
        Assert.Equal(Color.Red, numberColor)
        Assert.Equal("1,1", RegValue(Defs, "MultEditFlags"))
        Assert.Equal("1,1,1,1,1,1", RegValue(Defs, "MultValFlags"))
        ' The first *VAR* line takes the position index 4 and the third takes the typed number 12;
        ' the *VAR* line whose field was not edited stays as it was.
        Assert.Equal({"1,1", "1,1,1,1,1,1", "4", "K", "12", "40/60", "B", "4Φ20", "*VAR*", "Φ8/10", ""},
                     IO.File.ReadAllLines(IO.Path.Combine(folder, "ColEdit.txt")))
    End Sub
End Class

' The rules and branches the three jobs rest on.
Public Class ColumnsRules

    ''' <summary>
    ''' Any name other than the first two starts the batch edit.
    ''' </summary>
    Private Shared Function Start(func As String) As Integer
        Select Case func
            Case "VbaColumn" : Return Cfg.VbaColumn(New ResultBuffer())
            Case "VbaColumnData" : Return Cfg.VbaColumnData(New ResultBuffer())
            Case Else : Return Cfg.VbaColumnMultiEdit(New ResultBuffer())
        End Select
    End Function

    ' The other buttons: reinforcement from the drawing (2) and Options (3) write ColData.txt only,
    ' Cancel (0) writes nothing.
    <Theory>
    <InlineData("VbaColumn", "RfDwg", 2)>
    <InlineData("VbaColumn", "Cancel", 0)>
    <InlineData("VbaColumnData", "RfDwg", 2)>
    <InlineData("VbaColumnData", "Cancel", 0)>
    Public Sub OtherButtons_ReturnTheirCode(func As String, button As String, expected As Integer)
        Dim folder = NewInput("1")
        If func = "VbaColumn" Then WriteColData(folder, "1", "45.0,70.0,0,3,0", "K") Else WriteLabelData(folder)
        Dim r = RunDialogs(Function() Start(func),
            Sub(f)
                Type(f, "Building", "Δ")
                Click(f, button)
            End Sub)
        Assert.Equal(expected, r)
        ' Still A, the NewInput value: only OK saves the registry defaults, even though the other
        ' buttons write the typed building to the file.
        Assert.Equal("A", RegValue(Defs, "ColBuilding"))
        ' ColData.txt was written before the run, so its absence after Cancel shows the run
        ' removes it.
        Assert.Equal(expected <> 0, IO.File.Exists(IO.Path.Combine(folder, "ColData.txt")))
        If expected <> 0 Then Assert.Equal("Δ", ReadPairs(folder)("ColBuilding"))
    End Sub

    <Theory>
    <InlineData("VbaColumn", "fm11_2.htm")>
    <InlineData("VbaColumnData", "fm11_3.htm")>
    <InlineData("VbaColumnMultiEdit", "fm11_7.htm")>
    Public Sub Help_OpensItsTopic(func As String, topic As String)
        ' The help folder is an installer value under HKLM: Mono keeps that store where this says.
        Dim folder = NewInput("1")
        ' Sets the Mono HKLM store path before the next line writes the installer value into it.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(folder, "machine"))
        ' The help file is looked for as KeyReinf.chm in the folder this value names.
        Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\Reinf2015-2", "Reinf2015-2Path", folder)
        WriteColData(folder, "1", "45.0,70.0,0,3,0", "K")
        ' For the label dialog, ColData.txt is overwritten with the label layout.
        If func = "VbaColumnData" Then WriteLabelData(folder)
        IO.File.WriteAllLines(IO.Path.Combine(folder, "ColEdit.txt"), {"0", "K", "1", "40/60", "B", "", "", "", ""})
        Dim r = RunDialogs(Function() Start(func),
            Sub(f)
                HelpTwice(f)
                Click(f, "Cancel")
            End Sub)
        Assert.Equal(0, r)
        ' Splitting the recorded stub calls on the path and topic and counting pieces minus one
        ' gives the occurrences: one per help press, two in all.
        Assert.Equal(2, Split(StubCalls(), folder & "\KeyReinf.chm::" & topic).Length - 1)
    End Sub

    ' CheckColumnDim per shape: (ColData shape, box, typed, message box answer, row, column, stored after).
    <Theory>
    <InlineData("1", "ODim1", "abc", "OK", 0, 1, 40.0)>
    <InlineData("1", "ODim1", "10", "No", 0, 1, 40.0)>
    <InlineData("1", "ODim1", "10", "Yes", 0, 1, 10.0)>
    <InlineData("2", "GDim1", "28", "OK", 1, 1, 100.0)>
    <InlineData("2", "GDim3", "96", "OK", 1, 3, 25.0)>
    <InlineData("2", "GDim3", "95", "", 1, 3, 95.0)>
    <InlineData("3", "CDim1", "-5", "OK", 2, 1, 50.0)>
    <InlineData("4", "TDim1", "29", "OK", 3, 1, 80.0)>
    <InlineData("4", "TDim1", "90", "", 3, 6, 35.0)>
    <InlineData("5", "ZDim1", "24", "OK", 4, 1, 60.0)>
    <InlineData("5", "ZDim1", "70", "", 4, 2, 70.0)>
    <InlineData("6", "PDim5", "50", "OK", 5, 5, 100.0)>
    <InlineData("6", "PDim2", "30", "", 5, 4, 30.0)>
    Public Sub DimensionChecks_PerShape(shape As String, box As String, typed As String, button As String,
                                        row As Integer, col As Integer, stored As Double)
        ' VbaColRet 10 makes the placement dialog load from the registry alone, so no ColData.txt
        ' is written and ColumnType picks the shape.
        Dim folder = NewInput("10")
        SetReg(Defs, "ColumnType", shape)
        Dim steps As New List(Of Action(Of Form)) From {Sub(f) Type(f, box, typed)}
        If button <> "" Then steps.Add(Sub(b) Reply(b, button))
        steps.Add(Sub(f) Click(f, "Cancel"))
        Assert.Equal(0, RunDialogs(Function() Cfg.VbaColumn(New ResultBuffer()), steps.ToArray()))
        ' The row is the shape minus 1 and the column the box number, except where a typed value
        ' moves a paired one: TDim1 90 makes column 6 35, which equals (90 − 20) / 2; ZDim1 70
        ' makes column 2 70; PDim2 30 makes column 4 30.
        Assert.Equal(stored, Cfg.ColDims(row, col))
    End Sub

    ' The numbering hint of CheckNumber and the next free number (registry only: VbaColRet 10).
    <Theory>
    <InlineData("K", "3", "3", "Παρατήρηση: η κολώνα 3 υπάρχει ήδη στο σχέδιο!!")>
    <InlineData("T", "", "3", "Ανάμεσα στα υπάρχοντα τοιχία ο μέγιστος αριθμός είναι 2")>
    <InlineData("T", "2", "2", "Παρατήρηση: το τοιχίο 2 υπάρχει ήδη στο σχέδιο!!")>
    Public Sub NumberingHint(letter As String, typed As String, number As String, hint As String)
        NewInput("10")
        ' Letter K numbers against ColNumList 1 to 7; letter T numbers against PierNumList 1,2, so
        ' an empty number becomes 3.
        SetReg(Defs, "LastLetter", letter)
        Dim shown = "", comment = ""
        RunDialogs(Function() Cfg.VbaColumn(New ResultBuffer()),
            Sub(f)
                If typed <> "" Then Type(f, "Number", typed)
                shown = Ctl(f, "Number").Text
                comment = Ctl(f, "Comment").Text
                Click(f, "Cancel")
            End Sub)
        Assert.Equal(number, shown)
        Assert.Equal(hint, comment)
    End Sub

    ' Switching between column and pier letters asks through Warning1; Change loads the pier
    ' reinforcement and numbering, Ignore keeps the column's.
    <Theory>
    <InlineData("OK", "2x6Φ16", "3", "1,1,1")>
    <InlineData("Cancel", "4Φ20", "8", "0,1,1")>
    Public Sub ColumnPierSwitch(button As String, rfLine As String, number As String, pierUpdate As String)
        ' Letter index 1 is T in ColumnLettersList K,T,A, a switch from a column letter to a pier
        ' letter.
        Dim folder = NewInput("1")
        WriteColData(folder, "1", "45.0,70.0,0,3,0", "K")
        Dim updText = "", shownRf = "", shownNumber = ""
        Dim warning As Form = Nothing
        Dim closedAs As DialogResult
        Dim r = RunDialogs(Function() Cfg.VbaColumn(New ResultBuffer()),
            Sub(f) CType(Ctl(f, "Letter"), ComboBox).SelectedIndex = 1,
            Sub(w)
                warning = w
                updText = Ctl(w, "UpdText").Text
                Click(w, button)
            End Sub,
            Sub(f)
                ' Warning1 has closed by this step, so its DialogResult shows which button ended
                ' it.
                closedAs = warning.DialogResult
                shownRf = Ctl(f, "RfLine1").Text
                shownNumber = Ctl(f, "Number").Text
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, r)
        ' This text appears while the first field of PierUpdate is 0.
        Assert.Equal("μη διαφοροποίηση", updText)
        Assert.Equal(If(button = "OK", DialogResult.OK, DialogResult.Cancel), closedAs)
        Assert.Equal(rfLine, shownRf)
        Assert.Equal(number, shownNumber)
        Assert.Equal("T", RegValue(Defs, "LastLetter"))
        ' Change stores 1 in the first field of PierUpdate; Ignore leaves it as 0,1,1.
        Assert.Equal(pierUpdate, RegValue(Conf, "PierUpdate"))
        Assert.Equal("2x6Φ16", RegValue(Defs, "PierRfLine1"))
        ' The number written to ColData.txt is the one shown after the switch: 3 from the pier
        ' list, or 8 kept from the file.
        Assert.Equal(number, ReadPairs(folder)("ColNumber"))
    End Sub

    ' A saved symmetric T shape opens on its own tab on the first open of the host session, shows
    ' the file's dimension text and writes its symmetry back as read.
    <Fact>
    Public Sub ColData_SymmetricShapeRoundTrip()
        ' These shared arrays keep state between runs; clearing them makes this run behave as the
        ' first open.
        Array.Clear(Cfg.ColDimTiles, 0, Cfg.ColDimTiles.Length)
        Array.Clear(Cfg.ColInsTiles, 0, Cfg.ColInsTiles.Length)
        Dim folder = NewInput("1")
        ' The dims text is passed as is and must show unchanged in the Dims box.
        WriteColData(folder, "4", "80.0,60.0,20.0,20.0,20.0,30.0,1,2,1", "K", lastDims:="80/20/20/60 T")
        Dim tab = -1, dims = "", tdim1 = "", mirror = False
        Dim r = RunDialogs(Function() Cfg.VbaColumn(New ResultBuffer()),
            Sub(f)
                tab = CType(Ctl(f, "MultiPage1"), TabControl).SelectedIndex
                dims = Ctl(f, "Dims").Text
                tdim1 = Ctl(f, "TDim1").Text
                mirror = CType(Ctl(f, "Mirror"), CheckBox).Checked
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, r)
        ' Index 3 is the fourth tab, the one for shape 4.
        Assert.Equal(3, tab)
        Assert.Equal("80/20/20/60 T", dims)
        Assert.Equal("80.0", tdim1)
        Assert.True(mirror)
        ' After OK, VbaColRet stays at the 1 that NewInput stored.
        Assert.Equal("1", RegValue(Conf, "VbaColRet"))
        Assert.Equal("80.0,60.0,20.0,20.0,20.0,30.0,1,2,1", ReadPairs(folder)("ColDims"))
        Assert.Equal("80.0,60.0,20.0,20.0,20.0,30.0,1,2,1", RegValue(Defs, "Dimensions4"))
    End Sub

    ' Mirror on an asymmetric T shape takes dimension 4 from 5 and dimension 6 from 1 and 3, as
    ' CheckColumnDim pairs them, and shows what it stores.
    <Fact>
    Public Sub Mirror_TShapeSetsPairs()
        Dim folder = NewInput("1")
        WriteColData(folder, "4", "100.0,60.0,30.0,20.0,25.0,30.0,0,1,0", "K")
        Dim got As Object() = Nothing
        RunDialogs(Function() Cfg.VbaColumn(New ResultBuffer()),
            Sub(f)
                Click(f, "Mirror")
                ' Both the stored values and the box texts are read before Cancel, while the
                ' dialog is still open.
                got = {Cfg.ColDims(3, 4), Cfg.ColDims(3, 6), Ctl(f, "TDim4").Text, Ctl(f, "TDim6").Text}
                Click(f, "Cancel")
            End Sub)
        ' The expected 35 equals (100 − 30) / 2, and 25 is dimension 5.
        Assert.Equal(New Object() {25.0, 35.0, "25.0", "35.0"}, got)
    End Sub

    ' The label dialog edits the block rotation that label mode loads and saves; with VbaColRet 9
    ' the stored rotation is left alone.
    <Theory>
    <InlineData("1", "45.0")>
    <InlineData("9", "0.0")>
    Public Sub LabelRotation(vbaColRet As String, registryRotation As String)
        Dim folder = NewInput(vbaColRet)
        WriteLabelData(folder, "0", "30.0")
        Dim shown = ""
        Dim r = RunDialogs(Function() Cfg.VbaColumnData(New ResultBuffer()),
            Sub(f)
                ' The box shows 30 for the file's 30.0.
                shown = Ctl(f, "Angle").Text
                Type(f, "Angle", "45")
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, r)
        Assert.Equal("30", shown)
        Assert.Equal("45.0", ReadPairs(folder)("BlockRotation"))
        ' With VbaColRet 1 the typed 45 is saved; with 9 the registry keeps the 0.0 that NewInput
        ' stored.
        Assert.Equal(registryRotation, RegValue(Defs, "BlockRotation"))
    End Sub

    ' A missing exchange file fails the load: a message, return 0 and VbaColRet 0 stored.
    <Theory>
    <InlineData("VbaColumn")>
    <InlineData("VbaColumnMultiEdit")>
    Public Sub MissingExchangeFile_FailsTheLoad(func As String)
        ' No exchange file is written, so the function meets the missing file at once and shows
        ' the message box that Reply answers.
        NewInput("1")
        Dim r = RunDialogs(Function() Start(func),
            Sub(b) Reply(b, "OK"))
        Assert.Equal(0, r)
        ' NewInput stored 1; the failed load overwrites it with 0.
        Assert.Equal("0", RegValue(Conf, "VbaColRet"))
    End Sub

    ' Batch edit with nothing chosen for update warns, and its OK button (DialogResult OK) then
    ' closes the dialog as a cancel: ColEdit.txt is not rewritten.
    <Fact>
    Public Sub MultiEdit_NothingChosenWarns()
        Dim folder = NewInput("1")
        ' Both edit flags at 0 means no field is chosen for update.
        SetReg(Defs, "MultEditFlags", "0,0")
        IO.File.WriteAllLines(IO.Path.Combine(folder, "ColEdit.txt"), {"0", "K", "1", "40/60", "B", "", "", "", ""})
        Dim r = RunDialogs(Function() Cfg.VbaColumnMultiEdit(New ResultBuffer()),
            Sub(f) Click(f, "OK"),
            Sub(b) Reply(b, "OK"))
        Assert.Equal(0, r)
        ' ColEdit.txt existed before the run; afterwards it is gone rather than rewritten.
        Assert.False(IO.File.Exists(IO.Path.Combine(folder, "ColEdit.txt")))
        ' The flags are not saved when the dialog ends as a cancel.
        Assert.Equal("0,0", RegValue(Defs, "MultEditFlags"))
    End Sub
End Class
