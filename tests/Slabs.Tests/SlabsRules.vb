Imports Xunit
Imports Autodesk.AutoCAD.DatabaseServices
Imports Slabs.Cfg

' The rules the jobs rest on: the opening and rib checks, the formwork types and the files.
Public Class SlabsRules

    ''' <summary>
    ''' Each call starts from a fresh setup with NewZoellner, points ZregPath at the HKCU key built
    ''' from Zoel, and runs ZoelFirstRun. It then writes the slab type into RegData(10) last, so the
    ''' type this test asks for is the one in place when the code under test runs.
    ''' </summary>
    Private Shared Sub Defaults(slabType As String)
        NewZoellner("5.0", "4.2")
        ZregPath = "HKEY_CURRENT_USER\" & Zoel
        Global.Slabs.Definitions.ZoelFirstRun()
        RegData(10) = slabType
    End Sub

    ''' <summary>
    ''' Each row is slab type, slab, open, beam, n and sz, followed by what Ανοίγματα must return to
    ''' six decimals; -1 marks a rejected case. With n = 6 the result is 50, but n = 7 gives -1.
    ''' With n = 0 the rows expect a count instead: 6 for a 500 slab, 5 once sz = 100, and -1 for a
    ''' 60 slab.
    ''' </summary>
    <Theory>
    <InlineData("1", 500, 50, 20, 6, Nothing, 50)>
    <InlineData("1", 500, 50, 20, 7, Nothing, -1)>
    <InlineData("1", 500, 0, 20, 6, 100, 50)>
    <InlineData("1", 500, 0, 20, 6, 400, -1)>
    <InlineData("1", 500, 50, 20, 0, Nothing, 6)>
    <InlineData("1", 60, 50, 20, 0, Nothing, -1)>
    <InlineData("1", 500, 50, 20, 0, 100, 5)>
    <InlineData("2", 500, 50, 13.5, 0, Nothing, 9)>
    Public Sub Openings(slabType As String, slab As Double, open As Double, beam As Double, n As Short, sz As Object, expected As Double)
        Defaults(slabType)
        Assert.Equal(expected, Global.Slabs.Definitions.Ανοίγματα(slab, open, beam, n, sz), 6)
    End Sub

    <Theory>
    <InlineData("1", 13.888889)>
    <InlineData("2", 13.5)>
    <InlineData("3", 10)>
    <InlineData("0", 0)>
    Public Sub RibWidthOfFormworkType(mode As String, expected As Double)
        ' RegData(30) is written after Defaults, so the formwork mode is not replaced by the
        ' setup. With mode "1", predefined type 1 gives a rib of 13.888889; with mode "0" it gives
        ' 0.
        Defaults("2")
        RegData(30) = mode
        Dim t As PlastTypes
        Global.Slabs.Module4.PlPredefinedTypes(1, t)
        Assert.Equal(expected, Global.Slabs.Definitions.CalculateLbeam(t), 5)
    End Sub

    ''' <summary>A value typed into Form1 (after an optional click), the message box answered, then Cancel.</summary>
    <Theory>
    <InlineData("", "nx", "7", "OK", "6|50.0|20.0|50.0|50.0")>
    <InlineData("", "bx", "35", "Yes", "5|50.0|35.0|55.0|55.0")>
    <InlineData("", "bx", "35", "No", "6|50.0|20.0|50.0|50.0")>
    <InlineData("", "opx", "15", "No", "6|50.0|20.0|50.0|50.0")>
    <InlineData("nxl", "opx", "55", "", "6|55.0|20.0|35.0|35.0")>
    <InlineData("nxl", "opx", "60", "OK", "6|50.0|20.0|50.0|50.0")>
    <InlineData("sbxdiv", "sbx1", "60", "", "6|50.0|20.0|60.0|40.0")>
    <InlineData("sbxdiv", "sbx1", "90", "Yes", "6|50.0|20.0|90.0|10.0")>
    <InlineData("", "htot", "15", "OK", "30.0|12.0")>
    <InlineData("", "h1", "26", "OK", "30.0|12.0")>
    <InlineData("", "h1", "10", "", "30.0|10.0")>
    Public Sub OpeningAndRibChecks(pre As String, field As String, value As String, reply As String, expected As String)
        NewZoellner("5.0", "4.2")
        Dim shown As String = ""
        ' RunDialogs works these steps in order, each on whatever form or message box is open at
        ' that moment. The Answer step is added only when the typed value is expected to raise a
        ' box.
        Dim steps As New List(Of Action(Of Form)) From {
            Sub(f)
                If pre <> "" Then Click(f, pre)
                ' The count is set as its arrows set it; the other fields are typed and left.
                If field = "nx" Then CType(Ctl(f, field), NumericUpDown).Value = CDec(value) Else Type(f, field, value)
            End Sub}
        If reply <> "" Then steps.Add(Sub(box) Answer(box, reply))
        steps.Add(Sub(f)
                      ' Rib-height fields are checked through htot and h1; the rest through the
                      ' five opening boxes. Unchanged defaults read "6|50.0|20.0|50.0|50.0", so a
                      ' rejected value shows up as that string.
                      Dim names = If(field.StartsWith("h"), {"htot", "h1"}, {"nx", "opx", "bx", "sbx1", "sbx2"})
                      shown = String.Join("|", names.Select(Function(n) Ctl(f, n).Text))
                      Click(f, "Cancel")
                  End Sub)
        Dim ret = RunDialogs(Function() Global.Slabs.Cfg.StartZoellner(New ResultBuffer()), steps.ToArray())
        Assert.Equal(0, ret)
        Assert.Equal(expected, shown)
        ' After Cancel, StartZoellner returns 0 and must leave no SlabData.txt in the folder named
        ' by the registry value.
        Assert.False(IO.File.Exists(IO.Path.Combine(CStr(RegValue(Root, "Reinf2015-2AppDataPath")), "SlabData.txt")))
    End Sub

    ''' <summary>
    ''' Slab kind 2: after the drawing options the rib widths follow the chosen option, and OK
    ''' closes without checking the boxes that kind 2 leaves disabled (h2 against a 12 cm rib).
    ''' </summary>
    <Fact>
    Public Sub Kind2_OptionsRecomputeAndOkChecksNoDisabledBox()
        Dim folder = NewZoellner("5.0", "4.2")
        Dim shown As String = ""
        ' Three steps run here: the main form, the options dialog, then the main form again. The
        ' bx of 12 typed first is replaced by 13.9 once RadioButton1 is chosen, and sbx1 follows
        ' as 31.9.
        Dim ret = RunDialogs(Function() Global.Slabs.Cfg.StartZoellner(New ResultBuffer()),
            Sub(f)
                Type(f, "bx", "12")
                Click(f, "Image1")
                Click(f, "PlOptions")
            End Sub,
            Sub(f)
                Click(f, "RadioButton1")
                Click(f, "OK")
            End Sub,
            Sub(f)
                shown = Ctl(f, "bx").Text & "|" & Ctl(f, "sbx1").Text
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal("13.9|31.9", shown)
        ' SlabData reads back what OK wrote, as ";key value" pairs: 9 openings of 31.9 along X and
        ' 7 of 41.9 along Y.
        Assert.Equal(";Xn 9 ;Xsz1 31.9 ;Xsz2 31.9 ;Yn 7 ;Ysz1 41.9 ;Ysz2 41.9", SlabData(folder))
    End Sub

    ''' <summary>A user type's field in Form3b, out of its limits: the box answered, then Cancel.</summary>
    <Theory>
    <InlineData("Laxis", "130", "No", "50.0")>
    <InlineData("Laxis", "130", "Yes", "130.0")>
    <InlineData("Laxis", "49", "No", "50.0")>
    <InlineData("Blen", "25", "OK", "10.0")>
    <InlineData("Blen", "7", "Yes", "7.0")>
    <InlineData("Bmlen", "10", "OK", "13.5")>
    <InlineData("hb", "x", "OK", "15.0")>
    <InlineData("hb", "61", "No", "15.0")>
    <InlineData("Radius", "-1", "OK", "0.5")>
    <InlineData("Radius", "12", "", "12.0")>
    Public Sub FormworkTypeLimits(field As String, value As String, reply As String, expected As String)
        Defaults("2")
        Dim file = IO.Path.Combine(CStr(RegValue(Root, "Reinf2015-2AppDataPath")), "ZplTypes.dat")
        ' The bytes of ZplTypes.dat are taken before the form opens and compared at the end, so
        ' any write made on Cancel fails the test.
        Dim before = IO.File.ReadAllBytes(file)
        GlobalInt = 1
        RenveriaTypeCreation = False
        Dim shown As String = ""
        ' Typing alone triggers the limit check. A value out of range is either reset to the
        ' default shown ("No" or "OK") or kept ("Yes"), as the expected column records.
        Dim steps As New List(Of Action(Of Form)) From {Sub(f) Type(f, field, value)}
        If reply <> "" Then steps.Add(Sub(box) Answer(box, reply))
        steps.Add(Sub(f)
                      shown = Ctl(f, field).Text
                      Click(f, "Cancel")
                  End Sub)
        ' Mono checks every field again when the form closes, so a kept value is asked about twice.
        If reply = "Yes" Then steps.Add(Sub(box) Answer(box, "Yes"))
        RunDialogs(Function() New Global.Slabs.Form3b().ShowDialog(), steps.ToArray())
        Assert.Equal(expected, shown)
        Assert.Equal(0, RenveriaRet)
        Assert.Equal(before, IO.File.ReadAllBytes(file))
    End Sub

    Private Shared Function Fields(t As PlastTypes) As String
        ' The seven fields are joined into one string, so a mismatch names every field at once
        ' instead of a bare structure inequality.
        Return String.Join(" ", t.Ptype, t.AxLength, t.Blen, t.BmLength, t.Bheight, t.FilRad, t.Desc)
    End Function

    ''' <summary>
    ''' A user type 11, copied from predefined type 4, is saved and then read back. Form3's Reset is
    ''' then expected to remove it and leave only the ten predefined types on disk.
    ''' </summary>
    <Fact>
    Public Sub FormworkTypesFileRoundTripAndReset()
        Defaults("2")
        Dim t As PlastTypes
        Global.Slabs.Module4.PlPredefinedTypes(4, t)
        t.Ptype = 11
        t.Desc = "User 70/27"
        ' ReDim Preserve keeps entries 0 to 10 and adds slot 11 for the user type.
        ReDim Preserve PlastTypeList(11)
        PlastTypeList(11) = t
        Global.Slabs.Module4.SavePredefinedTypes()
        ' Shrinking the list to one entry means the checks below pass only if GetPlastTypes
        ' rebuilt it from the saved file.
        ReDim PlastTypeList(0)
        Global.Slabs.Module4.GetPlastTypes()
        Assert.Equal(11, UBound(PlastTypeList))
        Assert.Equal(Fields(t), Fields(PlastTypeList(11)))
        Dim p8 As PlastTypes
        Global.Slabs.Module4.PlPredefinedTypes(8, p8)
        ' Predefined entries must survive the save unchanged; type 8 is compared against a fresh
        ' copy from PlPredefinedTypes.
        Assert.Equal(Fields(p8), Fields(PlastTypeList(8)))

        ' The user type is selected through RegData(28), so Reset has a user type to remove.
        RegData(28) = "11"
        Dim shown As String = ""
        RunDialogs(Function() New Global.Slabs.Form3().ShowDialog(),
            Sub(f) Click(f, "Reset"),
            Sub(box) Answer(box, "Yes"),
            Sub(f)
                shown = Ctl(f, "UserNo").Text & "|" & Ctl(f, "PtypeNo").Text & "|" & Ctl(f, "Reset").Enabled
                Click(f, "OK")
            End Sub)
        ' After Reset is confirmed, the user number reads " 0", the type falls back to 1, and
        ' Reset disables itself. RegData(28) must follow with "1".
        Assert.Equal(" 0|1|False", shown)
        Assert.Equal("1", RegData(28))
        Global.Slabs.Module4.GetPlastTypes()
        ' UBound 10 after reloading shows the reset also rewrote the file without type 11.
        Assert.Equal(10, UBound(PlastTypeList))
    End Sub

    ''' <summary>The exchange files the LISP side leaves: a missing SlabEdit.txt ends the call.</summary>
    <Fact>
    Public Sub MissingEditFileEndsTheCall()
        ' NewInput writes no SlabEdit.txt. VbaSlab therefore shows one box, answered OK, returns 0
        ' and stores "0" under VbaSlabRet.
        NewInput("1")
        Dim ret = RunDialogs(Function() VbaSlab(New ResultBuffer()), Sub(box) Answer(box, "OK"))
        Assert.Equal(0, ret)
        Assert.Equal("0", RegValue(Conf, "VbaSlabRet"))
    End Sub

    ''' <summary>Any mode but 9 and 10 opens the new-label dialog on the values of SlabEdit.txt.</summary>
    <Fact>
    Public Sub OtherModeShowsTheEditFile()
        Dim folder = NewInput("1")
        ' Writes SlabEdit.txt with the values the dialog is expected to show.
        WriteSlabEdit(folder, "Α", "3", "16", "2V", "0")
        Dim shown As String = ""
        Dim ret = RunDialogs(Function() VbaSlab(New ResultBuffer()),
            Sub(f)
                shown = Ctl(f, "Letter").Text & "|" & Ctl(f, "Number").Text & "|" & Ctl(f, "SType").Text & "|" & Ctl(f, "Comment").Text
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal("Α|3|2V|Ανάμεσα στα υπάρχοντα δοκάρια ο μέγιστος αριθμός είναι 5", shown)
        ' WidthOnly, DrawMultiple and NumStep do not come from the edit file; they are the values
        ' the dialog writes when OK is clicked without changes.
        Assert.Equal(";WidthOnly 0 ;SlabLetter Α ;SlabNumber 3 ;SlabHeight 16 ;SlabType 2V ;DrawMultiple 0 ;NumStep 1", SlabData(folder))
    End Sub

End Class
