' The four LISP functions as the host calls them, with the dialogs worked as a user would.
Imports Beams.NET
Imports Xunit

''' <summary>
''' Each test starts from NewBeamData's folder, runs one command through RunDialogs, and checks its
''' return code, values under Default\Beams or Default\FoundBeams, and the text file written in the
''' folder.
''' </summary>
Public Class BeamCommandTests

    <Fact>
    Public Sub VbaBeam_OK_WritesDefaultsAndBeamData()
        Dim folder = NewBeamData()
        Dim number As String = Nothing
        Dim ret = RunDialogs(Function() Cfg.VbaBeam(NilArg()),
            Sub(f)
                number = Ctl(f, "Number").Text
                Type(f, "Number", "7")
                Type(f, "Dim1", "30")
                Type(f, "Letter", "Κ")
                Click(f, "InsPoint2")
                SetIndex(f, "StatusLine2", 1)
                Click(f, "MultipleItems")
                SetValue(f, "NumberStep", 2)
                Type(f, "Building", "Β")
                SetIndex(f, "BlPos", 2)
                Click(f, "OK")
            End Sub)
        Assert.Equal("4", number)
        Assert.Equal(1, ret)
        ' Width was typed as "30" and is saved with one decimal; BeamData.txt's BeamDims combines
        ' it with the height as "30/50".
        Assert.Equal("30.0", Reg("Default\Beams", "Width"))
        ' The typed letter Κ is appended after the letters already listed.
        Assert.Equal("Δ,Π,Κ", Reg("Default\Beams", "BeamLettersList"))
        Assert.Equal("2", Reg("Default\Beams", "Upside"))
        ' Each value follows a ";Name" line, the same pairs layout the file uses everywhere else.
        Assert.Equal({";BeamSide", "2", ";Upside", "2", ";BeamLetter", "Κ", ";BeamNumber", "7", ";BeamWidth", "30.0",
                      ";BeamHeight", "50.0", ";BeamDims", "30/50", ";UpsideText", "", ";Building", "Β", ";BlockPosition", "2",
                      ";DrawMultiple", "1", ";NumStep", "2", ";WriteReinf", "0"}, FileLines(folder, "BeamData.txt"))
    End Sub

    <Theory>
    <InlineData("Config", 2)>
    <InlineData("Cancel", 0)>
    Public Sub VbaBeam_OptionsAndCancel(button As String, expected As Integer)
        Dim folder = NewBeamData()
        ' Config returns 2 and still writes BeamData.txt and EditRfPosition "0", while Cancel
        ' returns 0 and writes no file.
        Dim ret = RunDialogs(Function() Cfg.VbaBeam(NilArg()), Sub(f) Click(f, button))
        Assert.Equal(expected, ret)
        Assert.Equal(expected = 2, IO.File.Exists(IO.Path.Combine(folder, "BeamData.txt")))
        If expected = 2 Then Assert.Equal("0", Reg("Default\Beams", "EditRfPosition"))
    End Sub

    ''' <summary>Foundation beam: a new letter, reinforcement, back to the beam, on to the stirrups and back, OK from the stirrups.</summary>
    <Fact>
    Public Sub VbaBeam_Reinforcement_BackAndForth_StirrupOK()
        Dim folder = NewBeamData()
        SetReg("Default\FoundBeams", "StirRValues", "1, ,12,10, ")
        ' Seen on the way; the loops reopen a dialog that a failed step closes, so checks come after.
        Dim seen As New List(Of String)
        Dim ret = RunDialogs(Function() Cfg.VbaBeam(Args(True)),
            Sub(f)
                Type(f, "Letter", "ΘΔ")
                Click(f, "Reinf")
            End Sub,
            Sub(f)
                SetValue(f, "NumberUp", 4)
                Ctl(f, "CommentUp").Text = "άνω"
                ' ReinfUp combines the NumberUp of 4 just set, the diameter, and the comment:
                ' "4Φ16 άνω".
                seen.Add(Ctl(f, "ReinfUp").Text)
                Click(f, "Back")
            End Sub,
            Sub(f)
                ' After Back, the beam dialog still shows the letter typed before Reinf, so the
                ' value survives the round trip.
                seen.Add(Ctl(f, "Letter").Text)
                Click(f, "Reinf")
            End Sub,
            Sub(f) Click(f, "StirPykn"),
            Sub(f)
                seen.Add(Ctl(f, "RDiam").Text)
                Click(f, "Back")
            End Sub,
            Sub(f)
                ' Coming back from the stirrups, NumberUp still reads 4.
                seen.Add(Ctl(f, "NumberUp").Text)
                Click(f, "StirPykn")
            End Sub,
            Sub(f)
                Type(f, "LDist", "12")
                seen.Add(Ctl(f, "RDist").Text)
                Click(f, "OK")
            End Sub)
        Assert.Equal({"4Φ16 άνω", "ΘΔ", "12", "4", "12"}, seen)
        Assert.Equal(1, ret)
        ' The saved reinforcement starts with the values from the reinforcement dialog: 4, 16,
        ' άνω.
        Assert.Equal("4,16,άνω,3,16, , ,8,15, , ,+,0,2,12,πλ.", Reg("Default\FoundBeams", "ReinfValues"))
        ' The seeded fourth field changes from 10 to 12 once LDist is typed as 12.
        Assert.Equal("1, ,12,12, ", Reg("Default\FoundBeams", "StirRValues"))
        ' The foundation-beam letters list gains ΘΔ after its existing entry.
        Assert.Equal("ΣΔ,ΘΔ", Reg("Default\FoundBeams", "BeamLettersList"))
        Dim lines = FileLines(folder, "BeamData.txt")
        Assert.Equal({";BeamSide", "1", ";BeamLetter", "ΘΔ"}, lines.Take(4))
        Assert.Equal({";WriteReinf", "1", ";ReinfData", "4,16,άνω,3,16, , ,8,15, , ,+,0,2,12,πλ.", ";ReinfFlags", "0,0,0,0,1,0",
                      ";StirPyknFlag", "1", ";StirMethod", "1,1,4,0.75,0.75", ";LStirData", "1, ,10,12, ", ";RStirData", "1, ,12,12, ",
                      ";StirDrawDim", "0", ";StirPosition", "1"}, lines.Skip(22))
    End Sub

    <Fact>
    Public Sub VbaBeamData_OK_WritesRegistryAndBeamData()
        Dim folder = NewBeamData()
        Dim ret = RunDialogs(Function() Cfg.VbaBeamData(Args()),
            Sub(f)
                Type(f, "Number", "5")
                Type(f, "Dims", "30/60")
                Type(f, "Building", "Γ")
                Type(f, "UpsideComment", "(ανεστρ.)")
                Type(f, "Angle", "45")
                Click(f, "TType")
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal("45.0", Reg("Default\Beams", "Rotation"))
        Assert.Equal("(ανεστρ.)", Reg("Default\Beams", "UpsideText"))
        Assert.Equal({";BeamLetter", "Δ", ";BeamNumber", "5", ";BeamDims", "30/60", ";UpsideText", "(ανεστρ.)", ";Building", "Γ",
                      ";BlockJust", "0", ";UseTType", "1", ";RotFlag", "0", ";Rotation", "45", ";WriteReinf", "0"},
                     FileLines(folder, "BeamData.txt"))
    End Sub

    <Fact>
    Public Sub VbaBeamData_Reinforcement_BackThenOK()
        Dim folder = NewBeamData()
        Dim okText As String = Nothing
        Dim ret = RunDialogs(Function() Cfg.VbaBeamData(Args()),
            Sub(f) Click(f, "Reinf"),
            Sub(f) Click(f, "Back"),
            Sub(f) Click(f, "Reinf"),
            Sub(f)
                ' On this path, the second time the reinforcement dialog opens, its OK button
                ' reads "Εισαγωγή".
                okText = Ctl(f, "OK").Text
                Click(f, "OneLine")
                Click(f, "CheckPl")
                SetIndex(f, "DiamDn", 2)
                Click(f, "OK")
            End Sub)
        Assert.Equal("Εισαγωγή", okText)
        Assert.Equal(1, ret)
        Assert.Equal("3,16, ,3,12, , ,8,15, , ,+,1,2,12,πλ.", Reg("Default\Beams", "ReinfValues"))
        ' Nine pairs, BeamLetter through Rotation, come before WriteReinf, so Skip(18) starts the
        ' comparison at the ";WriteReinf" line.
        Assert.Equal({";WriteReinf", "1", ";ReinfData", "3,16, ,3,12, , ,8,15, , ,+,1,2,12,πλ.", ";ReinfFlags", "0,0,1,0,1,0",
                      ";StirPyknFlag", "0"}, FileLines(folder, "BeamData.txt").Skip(18))
    End Sub

    ''' <summary>OK in the stirrup dialog saves as the reinforcement dialog's OK does on this path: the beam-name layout.</summary>
    <Fact>
    Public Sub VbaBeamData_StirrupOK()
        Dim folder = NewBeamData()
        Dim ret = RunDialogs(Function() Cfg.VbaBeamData(Args()),
            Sub(f) Click(f, "Reinf"),
            Sub(f) Click(f, "StirPykn"),
            Sub(f) Click(f, "OK"))
        Assert.Equal(1, ret)
        Dim lines = FileLines(folder, "BeamData.txt")
        ' Take(2) is the BeamLetter pair, and Skip(24).Take(2) is the StirPyknFlag pair that
        ' follows WriteReinf, ReinfData and ReinfFlags.
        Assert.Equal({";BeamLetter", "Δ", ";StirPyknFlag", "1"}, lines.Take(2).Concat(lines.Skip(24).Take(2)))
    End Sub

    <Theory>
    <InlineData("OK", 1)>
    <InlineData("RfDwg", 2)>
    <InlineData("Cancel", 0)>
    Public Sub VbaBeamEdit_Buttons(button As String, expected As Integer)
        Dim folder = NewBeamData()
        WriteEditData(folder)
        Dim ret = RunDialogs(Function() Cfg.VbaBeamEdit(Args()),
            Sub(f)
                Assert.Equal("12", Ctl(f, "Number").Text)
                Assert.Equal("3Φ16", Ctl(f, "RfLine1").Text)
                Type(f, "RfLine4", "2Φ12")
                SetIndex(f, "BlPos", 1)
                Click(f, "BlockPosUpdate")
                Click(f, button)
            End Sub)
        Assert.Equal(expected, ret)
        Dim data = IO.Path.Combine(folder, "BeamData.txt")
        ' OK (1) and RfDwg (2) write BeamData.txt, while Cancel (0) leaves no file.
        Assert.Equal(expected > 0, IO.File.Exists(data))
        If expected > 0 Then
            ' The file holds the typed RfLine4 2Φ12, BlockJust 1 from BlPos index 1, and
            ' BlkPosUpdate 1 from the update click.
            Assert.Equal({";BeamLetter", "Δ", ";BeamNumber", "12", ";BeamDims", "25/50", ";UpsideText", "", ";Building", "Α",
                          ";BlockJust", "1", ";UseTType", "0", ";BlkPosUpdate", "1", ";WriteReinf", "1",
                          ";RfLine1", "3Φ16", ";RfLine2", "3Φ16", ";RfLine3", "Φ8/15", ";RfLine4", "2Φ12", ";RfLine5", "",
                          ";EditRfPosition", "1"}, FileLines(folder, "BeamData.txt"))
        End If
        ' Only RfDwg stores RfLine4 in the registry; for the other buttons the value reads back as
        ' Nothing.
        Assert.Equal(If(expected = 2, "2Φ12", Nothing), Reg("Default\Beams", "BeamRfLine4"))
    End Sub

    <Fact>
    Public Sub VbaBeamMultiEdit_OK_WritesFlagsAndBeamEdit()
        Dim folder = NewBeamData()
        SetReg("Default\Beams", "MultValFlags", "0,0,0,0,0,1,0")
        IO.File.WriteAllText(IO.Path.Combine(folder, "BeamEdit.txt"),
            String.Join(vbCrLf, "*VAR*", "Δ", "*VAR*", "25/50", "", "Α", "3Φ16", "*VAR*", "Φ8/15", "", "") & vbCrLf)
        Dim ret = RunDialogs(Function() Cfg.VbaBeamMultiEdit(Args()),
            Sub(f)
                ' The sixth flag is seeded on, yet the Number flag is the one shown in red.
                Assert.Equal(Color.Red, Ctl(f, "NumberFlag").ForeColor)
                Assert.False(IsChecked(f, "Reinf"))
                Click(f, "NumberFlag")
                Type(f, "Number", "14")
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        ' Clicking NumberFlag sets the second flag, and the seeded sixth stays set:
        ' "0,0,0,0,0,1,0" becomes "0,1,0,0,0,1,0".
        Assert.Equal("0,1,0,0,0,1,0", Reg("Default\Beams", "MultValFlags"))
        ' The file is rewritten with the flags line and the new number 14 in place of the first
        ' "*VAR*"; the later "*VAR*" is kept.
        Assert.Equal({"1,0", "0,1,0,0,0,1,0", "0", "Δ", "14", "25/50", "", "Α", "3Φ16", "*VAR*", "Φ8/15", "", ""},
                     FileLines(folder, "BeamEdit.txt"))
    End Sub

    ''' <summary>All sets every flag; None leaves nothing to update, so OK only warns.</summary>
    <Theory>
    <InlineData("AllVal", 1, "1,1,1,1,1,1,1")>
    <InlineData("NoneVal", 0, "0,0,0,0,0,0,0")>
    Public Sub VbaBeamMultiEdit_AllNone(button As String, expected As Integer, flags As String)
        Dim folder = NewBeamData()
        IO.File.WriteAllText(IO.Path.Combine(folder, "BeamEdit.txt"), String.Join(vbCrLf, "0", "Δ", "1", "25/50", "", "", "", "", "", "", "") & vbCrLf)
        Dim steps As New List(Of Action(Of Form)) From {Sub(f)
                                                             Click(f, button)
                                                             Click(f, "OK")
                                                         End Sub}
        ' Only the NoneVal case raises a warning box, so only that case needs the extra step that
        ' answers it.
        If expected = 0 Then steps.Add(Sub(box) Answer(box, "OK"))
        Dim ret = RunDialogs(Function() Cfg.VbaBeamMultiEdit(Args()), steps.ToArray())
        Assert.Equal(expected, ret)
        Assert.Equal(flags, Reg("Default\Beams", "MultValFlags"))
    End Sub

    ''' <summary>Help on each dialog opens its topic of KeyReinf.chm, again once its viewer is closed.</summary>
    <Theory>
    <InlineData("VbaBeam", "", "fm12_2")>
    <InlineData("VbaBeam", "Reinf,StirPykn", "fm12_211")>
    Public Sub Help_OpensTopic(command As String, path As String, topic As String)
        Dim folder = NewBeamData()
        WriteEditData(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "BeamEdit.txt"), String.Join(vbCrLf, "0", "Δ", "1", "25/50", "", "", "", "", "", "", "") & vbCrLf)
        Dim machineKey = "SOFTWARE\Wow6432Node\BelsaFen\Reinf2026-2Z"
        ' The help file is looked up under this machine key, so pointing it at the test folder
        ' makes the expected call text "Hh.exe <folder>\KeyReinf.chm::<topic>.htm".
        Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\" & machineKey, "Reinf2026-2ZPath", folder)
        Try
            ' path names the buttons clicked to reach the dialog under test: empty stays on the
            ' beam dialog, while "Reinf,StirPykn" reaches the stirrup dialog and its topic
            ' fm12_211.
            Dim steps = path.Split({","c}, StringSplitOptions.RemoveEmptyEntries).
                Select(Function(b) CType(Sub(f As Form) Click(f, b), Action(Of Form))).ToList()
            steps.Add(Sub(f)
                          HelpTwice(f)
                          Click(f, "Cancel")
                      End Sub)
            ' The command is found by name through reflection on Cfg, so one theory can drive any
            ' of its methods; Invoke returns Object, which CInt converts.
            Dim start As Func(Of Integer) = Function() CInt(GetType(Cfg).GetMethod(command).Invoke(Nothing, {NilArg()}))
            Assert.Equal(0, RunDialogs(start, steps.ToArray()))
            ' Splitting on the expected call text gives one more piece than there are occurrences,
            ' so 2 means the topic was opened exactly twice.
            Assert.Equal(2, Split(StubCalls(), "Hh.exe " & folder & "\KeyReinf.chm::" & topic & ".htm").Length - 1)
        Finally
            ' The machine key is removed even when an assert fails, and passing False means no
            ' error is raised if it is already gone.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(machineKey, False)
        End Try
    End Sub
End Class
