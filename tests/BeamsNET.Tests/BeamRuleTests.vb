' The rules the beam dialogs rest on: value checks, the number hint and the exchange-file layouts.
Imports Beams.NET
Imports Xunit

Public Class BeamRuleTests

    ''' <summary>Runs a check; answer is the button pressed on its message box, if one comes.</summary>
    Private Shared Function Run(check As Func(Of Boolean), reply As String) As Boolean
        If reply Is Nothing Then Return RunDialogs(check)
        Return RunDialogs(check, Sub(box) Answer(box, reply))
    End Function

    ''' <summary>True means the value is rejected. ci 1 checks the minimum width, any other the minimum height.</summary>
    <Theory>
    <InlineData("25", 1, Nothing, False)>
    <InlineData("20", 2, "Yes", False)>
    <InlineData("10", 1, "No", True)>
    <InlineData("abc", 1, "OK", True)>
    <InlineData("-5", 1, "OK", True)>
    Public Sub CheckBeamDim_Rules(text As String, ci As Integer, reply As String, rejected As Boolean)
        NewTestData()
        Cfg.MinWidth = 15
        Cfg.MinHeight = 30
        Assert.Equal(rejected, Run(Function() CheckBeamDim(text, ci), reply))
    End Sub

    ''' <summary>Stirrup spacing 5 to 20, height factor 0.2 to 10, length factor 2 to 20, zone length 0.25 to 9.</summary>
    <Theory>
    <InlineData("Dist", "12", Nothing, False)>
    <InlineData("Dist", "3", "Yes", False)>
    <InlineData("Dist", "25", "No", True)>
    <InlineData("Dist", "x", "OK", True)>
    <InlineData("Height", "10", Nothing, False)>
    <InlineData("Height", "0.1", "No", True)>
    <InlineData("Factor", "2", Nothing, False)>
    <InlineData("Factor", "21", "Yes", False)>
    <InlineData("Length", "0.25", Nothing, False)>
    <InlineData("Length", "0.2", "No", True)>
    <InlineData("Length", "10", "Yes", False)>
    <InlineData("Length", "0", "OK", True)>
    Public Sub CheckDistFactorLength_Rules(which As String, text As String, reply As String, rejected As Boolean)
        NewTestData()
        Dim checks As New Dictionary(Of String, Func(Of Boolean)) From {
            {"Dist", Function() CheckDist(text)}, {"Height", Function() CheckFactor(text, True)},
            {"Factor", Function() CheckFactor(text, False)}, {"Length", Function() CheckLength(text)}}
        Assert.Equal(rejected, Run(checks(which), reply))
    End Sub

    ''' <summary>A width or height that CheckBeamDim refuses puts the old value back in its box.</summary>
    <Theory>
    <InlineData("Dim1", "abc", "OK", "25.0")>
    <InlineData("Dim2", "10", "No", "50.0")>
    Public Sub RefusedDimension_PutsBackTheOldValue(box As String, typed As String, reply As String, old As String)
        NewBeamData()
        Dim shown As String = Nothing
        RunDialogs(Function() Cfg.VbaBeam(NilArg()),
            Sub(f) Type(f, box, typed),
            Sub(b) Answer(b, reply),
            Sub(f)
                shown = Ctl(f, box).Text
                Click(f, "Cancel")
            End Sub)
        Assert.Equal(old, shown)
    End Sub

    <Theory>
    <InlineData("1,2,3", 0, "2", "", True, "Παρατήρηση: η δοκός 2 υπάρχει ήδη στο σχέδιο!!")>
    <InlineData("1,2,3", 0, "7", "", True, "Ανάμεσα στα υπάρχοντα δοκάρια ο μέγιστος αριθμός είναι 3")>
    <InlineData("1,2", 0, "5", "5", False, "")>
    <InlineData("", 10, "1", "1", False, "Δεν βρέθηκαν block με αρίθμηση δοκών στο σχέδιο.")>
    <InlineData("", 0, "4", "1", False, "Δεν βρέθηκαν block με αρίθμηση δοκών στο σχέδιο.")>
    Public Sub CheckNumber_Hint(list As String, ret As Integer, number As String, init As String, full As Boolean, hint As String)
        Cfg.BeamNumList = list.Split(","c)
        Cfg.VbaColRet = ret
        Cfg.BeamNumber = number
        Cfg.InitNumber = init
        Assert.Equal(hint, CheckNumber(full))
    End Sub

    <Theory>
    <InlineData("BeamData.txt")>
    <InlineData("BeamEdit.txt")>
    Public Sub ShortExchangeFile_IsAReadError(name As String)
        Dim folder = NewBeamData()
        IO.File.WriteAllText(IO.Path.Combine(folder, name), ";BeamLetter" & vbCrLf & "Δ" & vbCrLf)
        Dim ok = RunDialogs(Function() If(name = "BeamData.txt", ReadTempFile(False), ReadEditTempFile()),
                            Sub(box) Answer(box, "OK"))
        Assert.False(ok)
    End Sub

    ''' <summary>A letter list saved after a new letter was added to an empty one reads back.</summary>
    <Fact>
    Public Sub ReadDefValues_LetterListWithLeadingSeparator()
        NewBeamData()
        SetReg("Default\Beams", "BeamLettersList", ",Κ")
        Assert.True(RunDialogs(Function() ReadDefValues(False)))
        Assert.Equal({"Κ"}, Cfg.BeamLettersList)
    End Sub
    ''' <summary>Empty bar comments are saved as one space, so the comma lists keep their fields and read back empty.</summary>
    <Fact>
    Public Sub ReinfValues_EmptyCommentsReadBack()
        NewBeamData()
        Assert.True(ReadDefValues(False))
        Assert.True(ReadReinfDefValues(True))
        Cfg.UpCom = ""
        Cfg.SdCom = ""
        Cfg.WriteReinf = True
        Cfg.StirPyknFlag = False
        SaveDefaultValues(1, False)
        Assert.True(RunDialogs(Function() ReadReinfDefValues(True)))
        Assert.Equal({"", "", "12"}, {Cfg.UpCom, Cfg.SdCom, Cfg.SdDiam})
    End Sub
End Class
