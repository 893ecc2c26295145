Imports Xunit
Imports Autodesk.AutoCAD.DatabaseServices
Imports Reinf.NET

Public Class ReinfTests

    ''' <summary>
    ''' Maps a job name to one Cfg entry point, each called with an empty ResultBuffer as the host
    ''' would call the LISP function; any other name, such as "report", reaches CheckItems_Report.
    ''' </summary>
    Private Shared Function Start(job As String) As Integer
        Select Case job
            Case "general" : Return Cfg.RfBar_GeneralOptions(New ResultBuffer())
            Case "edit" : Return Cfg.RfBar_EditOptions(New ResultBuffer())
            Case "convert" : Return Cfg.RfType_ConvertOptions(New ResultBuffer())
            Case Else : Return Cfg.CheckItems_Report(New ResultBuffer())
        End Select
    End Function

    ' ---- one run per LISP function ----

    <Fact>
    Public Sub GeneralOptions_OkSavesTheDialogAndItsLengthDetails()
        ' Each test starts from the sample data set named here, so the expected values below are
        ' the sample's values as changed by the steps.
        NewInput("reinf-general")
        ' RunDialogs gives each step the form on top when that step comes, so the second step
        ' works the dialog opened by the "SlenDet" click. The first step waits at that click until
        ' the dialog closes, then selects the tab and clicks OK.
        Dim ret = RunDialogs(Function() Start("general"),
            Sub(f)
                Type(f, "PosText1", "άνω")
                Combo(f, "SlenDir").SelectedIndex = 1
                Type(f, "TotlPrefix", "Lt=")
                Type(f, "Sep", "~")
                Type(f, "MultOperator", "x")
                Click(f, "SlenDet")
                ' Changing the tab after the sub-dialog closes is what puts "2" into DefBarPage:
                ' the page that is open at OK is the page that gets stored.
                CType(Ctl(f, "MultiPage1"), TabControl).SelectedIndex = 2
                Click(f, "OK")
            End Sub,
            Sub(d)
                ' The asserted "0" for RfBarPoslenApplyFlag comes from this click. The
                ' sub-dialog's OK must come before the main form's OK, because the main form's
                ' steps resume only when it closes.
                Click(d, "PoslenApply")
                Click(d, "OK")
            End Sub)
        ' OK on the general options returns 0, the same as Cancel does in the theory below, while
        ' convert and report return 1.
        Assert.Equal(0, ret)
        Assert.Equal("άνω", Reg(ReinfData, "StandardText1"))
        Assert.Equal("1", Reg(ReinfData, "RfBarSlenDir"))
        Assert.Equal("Lt=", Reg(ReinfData, "TotLenPrefix"))
        Assert.Equal("~", Reg(ReinfData, "RfBarLenSeparator"))
        Assert.Equal("x", Reg(ReinfData, "MultSymbol"))
        Assert.Equal("0", Reg(ReinfData, "RfBarPoslenApplyFlag"))
        Assert.Equal("2", Reg(DefGenReinf, "DefBarPage"))
    End Sub

    <Fact>
    Public Sub EditOptions_OkSavesTheDialogAndItsSubDialogs()
        NewInput("reinf-edit")
        ' Six steps in the order the dialogs open: the main form, then the three option dialogs
        ' opened by UpdateSlenOptions, ReactorUpdOptions and XnumUpdOptions, then the two
        ' information dialogs opened by MathButton and ReactorsInfo. If the Click calls were
        ' reordered, each modal form would be handed another form's step.
        Dim ret = RunDialogs(Function() Start("edit"),
            Sub(f)
                Click(f, "EditUpdSameAsk")
                Click(f, "PasteCheckRadio2")
                Click(f, "UpdateSlenOptions")
                Click(f, "ReactorUpdOptions")
                Click(f, "XnumUpdOptions")
                Click(f, "MathButton")
                Click(f, "ReactorsInfo")
                CType(Ctl(f, "Multipage1"), TabControl).SelectedIndex = 4
                Click(f, "OK")
            End Sub,
            Sub(d)
                ' Each sub-dialog's click ends up in one comma list below: SlenCheck2 in
                ' RfBarLengthReactorFlags, AskCheck4 in RfReactUpdateFlags, and XnumUpd2 in
                ' XnumUpdateTypes.
                Click(d, "SlenCheck2")
                Click(d, "OK")
            End Sub,
            Sub(d)
                Click(d, "AskCheck4")
                Click(d, "OK")
            End Sub,
            Sub(d)
                Click(d, "XnumUpd2")
                Click(d, "OK")
            End Sub,
            AddressOf ReadAllOfIt,
            AddressOf ReadAllOfIt)
        Assert.Equal(0, ret)
        Assert.Equal("2", Reg(GenReinf, "RfBarDwgUpdate"))
        Assert.Equal("1,1,2", Reg(GenReinf, "RfBarPasteFlags"))
        Assert.Equal("1,13,7", Reg(GenReinf, "RfBarLengthReactorFlags"))
        Assert.Equal("1,7", Reg(GenReinf, "RfReactUpdateFlags"))
        Assert.Equal("29,1", Reg(GenReinf, "XnumUpdateTypes"))
        ' Tab index 4, selected just before OK, is stored as DefPage under DefGenReinf. The
        ' general options store theirs in DefBarPage instead.
        Assert.Equal("4", Reg(DefGenReinf, "DefPage"))
    End Sub

    ''' <summary>An information dialog (Form4, Form7) shows its whole text above its OK button.</summary>
    Private Shared Sub ReadAllOfIt(d As Form)
        ' MeasureString with a width limit wraps the text at the label's width and returns the
        ' height the wrapped text needs. If the label is 45 pixels high and the text needs 60, the
        ' check fails and names the form.
        Dim text = Ctl(d, "Label1")
        Using g = text.CreateGraphics()
            Dim needed = g.MeasureString(text.Text, text.Font, text.Width)
            Assert.True(needed.Height <= text.Height AndAlso text.Bottom <= Ctl(d, "OK").Top AndAlso text.Right <= d.ClientSize.Width, d.Name & " cuts its text")
        End Using
        ' Closing the dialog with OK lets the main form's step go on to its next click.
        Click(d, "OK")
    End Sub

    <Fact>
    Public Sub ConvertOptions_OkSavesTheBoxesAndReturns1()
        NewInput("reinf-convert")
        ' The two checks before the clicks confirm the sample's starting state. In the Cancel
        ' theory the sample reads "1,0,1,0", so clicking boxes 1 and 2 turns them into 0 and 1,
        ' giving "0,1,1,0".
        Dim ret = RunDialogs(Function() Start("convert"),
            Sub(f)
                Assert.True(Check(f, "CheckBox3").Checked)
                Assert.False(Check(f, "CheckBox4").Checked)
                Click(f, "CheckBox1")
                Click(f, "CheckBox2")
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal("0,1,1,0", Reg(GenReinf, "RfTypeConvertFlags"))
    End Sub

    <Fact>
    Public Sub Report_ListsEachLineUnderItsCodeAndDeletesTheFile()
        ' The folder is kept so that the test can check afterwards that the exchange file is gone.
        Dim folder = NewInput("reinf-report")
        Dim lists As New List(Of String)
        Dim ret = RunDialogs(Function() Start("report"),
            Sub(f)
                ' The list boxes are numbered Lbox0 to Lbox4. Each one's items are joined with
                ' spaces, so every group becomes one string in display order.
                For i = 0 To 4
                    lists.Add(String.Join(" ", CType(Ctl(f, "Lbox" & i), ListBox).Items.Cast(Of String)()))
                Next
                Click(f, "OK_Button")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal({"1 2 5", "3", "4 7", "8", "9 12"}, lists.ToArray())
        Assert.False(IO.File.Exists(IO.Path.Combine(folder, "exchange", "Report.txt")))
    End Sub

    <Fact>
    Public Sub Report_WithoutTheFileWarnsAndShowsNoReport()
        Dim folder = NewInput("reinf-report")
        ' With Report.txt removed, the job shows a message box instead of the report. The single
        ' step answers that box and records which form was on top.
        IO.File.Delete(IO.Path.Combine(folder, "exchange", "Report.txt"))
        Dim shown As Form = Nothing
        Dim ret = RunDialogs(Function() Start("report"),
            Sub(box)
                shown = box
                Answer(box, "OK")
            End Sub)
        Assert.Equal(1, ret)
        ' The job still returns 1 even though no report was shown.
        Assert.IsNotType(Of FormReport1)(shown)
    End Sub

    <Theory>
    <InlineData("general", "reinf-general", "PosText1", ReinfData, "StandardText1", "α")>
    <InlineData("edit", "reinf-edit", "EditUpdSameAsk", GenReinf, "RfBarDwgUpdate", "1")>
    <InlineData("convert", "reinf-convert", "CheckBox1", GenReinf, "RfTypeConvertFlags", "1,0,1,0")>
    Public Sub Cancel_LeavesTheRegistryAndReturns0(job As String, sample As String, control As String, key As String, name As String, value As String)
        NewInput(sample)
        Dim ret = RunDialogs(Function() Start(job),
            Sub(f)
                ' A text box gets its text through Type, so that its validation runs before
                ' Cancel; any other control is clicked. Both kinds are changes that Cancel must
                ' throw away.
                If TypeOf Ctl(f, control) Is TextBox Then Type(f, control, "άλλο") Else Click(f, control)
                Click(f, "Cancel")
            End Sub)
        ' Cancel returns 0 for all three jobs, including convert, which returns 1 on OK; the
        ' registry keeps the sample's value given in each row.
        Assert.Equal(0, ret)
        Assert.Equal(value, Reg(key, name))
    End Sub

    ' ---- the rules the jobs rest on ----

    ''' <summary>Each comma list comes back field for field after an OK that changed nothing.</summary>
    <Theory>
    <InlineData("general")>
    <InlineData("edit")>
    Public Sub CommaLists_AreWrittenBackInTheOrderTheyAreRead(job As String)
        Dim lists As String()()
        If job = "general" Then
            NewInput("reinf-general")
            lists = {New String() {DefGenReinf, "RfBarAutoTxtFlags", "0,1"},
                     New String() {ReinfData, "RfBarLengthFormatFlags", "0,1,1,2,0,0,2,1,1"},
                     New String() {ReinfData, "RfBarUpperFlags", "1,2,5,1,2"},
                     New String() {ReinfData, "RfHiddenWildcards", "πά*,μέ*"},
                     New String() {ReinfData, "RfHiddenWildcardsB", "TT*,BB*"},
                     New String() {ReinfData, "RfBarEndingFlags", "1,1,3.5,0"},
                     New String() {ReinfData, "RfBarEndNumFlags", "2.5,0,4.0,3.0"},
                     New String() {StatCommon, "DiamSymbol", "%%c,Ø,Φ"}}
        Else
            NewInput("reinf-edit")
            lists = {New String() {GenReinf, "UpdateBar_Flags", "2,0,1,0,1"},
                     New String() {GenReinf, "XnumCheckFlags", "0,1"},
                     New String() {GenReinf, "XnumUpdateTypes", "21,0"},
                     New String() {GenReinf, "RfBarPasteFlags", "0,1,2"},
                     New String() {GenReinf, "RfBarReactorFlags", "0,1"},
                     New String() {GenReinf, "RfBarLengthReactorFlags", "1,9,5"},
                     New String() {GenReinf, "RfReactUpdateFlags", "1,6"},
                     New String() {GenReinf, "RfBarErrorFlags", "2,1,0,2"},
                     New String() {GenReinf, "RfBarItemsConflictFlags", "0,1,2"}}
        End If
        For Each l In lists
            ' Every list is written before the run, so the dialog reads these values on load
            ' rather than the sample's own.
            SetReg(l(0), l(1), l(2))
        Next
        ' A single OK with nothing touched means each list must come back unchanged, field for
        ' field.
        RunDialogs(Function() Start(job), Sub(f) Click(f, "OK"))
        For Each l In lists
            ' Putting the value's name in front of both sides makes a failure show which list came
            ' back different.
            Assert.Equal(l(1) & "=" & l(2), l(1) & "=" & Reg(l(0), l(1)))
        Next
    End Sub

    ''' <summary>
    ''' Each row holds a value and the result after one click on a box. 23 becomes 19 (bit 4
    ''' cleared), 7 becomes 5 (bit 2 cleared), 4 becomes 5 (bit 1 set), and the third field of
    ''' "1,0,5,0,0" becomes 1 (bit 4 cleared).
    ''' </summary>
    <Theory>
    <InlineData("edit", "reinf-edit", GenReinf, "RfBarWarnings", "23", "DrawBarWarn3", "19")>
    <InlineData("edit", "reinf-edit", GenReinf, "RfBarMathFlags", "7", "MathCheckBox1", "5")>
    <InlineData("edit", "reinf-edit", GenReinf, "XnumUpdateFlags", "4", "XnumUpdateAsk", "5")>
    <InlineData("general", "reinf-general", ReinfData, "RfBarUpperFlags", "1,0,5,0,0", "HiddenPlFlag", "1,0,1,0,0")>
    Public Sub BitMasks_FollowTheirBoxes(job As String, sample As String, key As String, name As String, value As String, box As String, expected As String)
        NewInput(sample)
        SetReg(key, name, value)
        RunDialogs(Function() Start(job),
            Sub(f)
                Click(f, box)
                Click(f, "OK")
            End Sub)
        Assert.Equal(expected, Reg(key, name))
    End Sub

    ''' <summary>
    ''' Each preset shows its own texts, letters and precision, and a text typed under it is kept
    ''' under that preset's name.
    ''' </summary>
    <Theory>
    <InlineData(0, "α", "Φ", "/", "2 δεκαδικά", "StandardText1", "1,0")>
    <InlineData(2, "T", "T", "-", "3 δεκαδικά", "StandardText1B", "1,0")>
    <InlineData(3, "T", "#", "@", "3 δεκαδικά", "StandardText1B", "0,0")>
    <InlineData(4, "OBEN", "Φ", "-", "2 δεκαδικά", "StandardText1D", "1,0")>
    Public Sub Presets_ChooseTheTextsTheyUse(preset As Integer, text1 As String, diam As String, slash As String, prec As String, key As String, autoTxt As String)
        NewInput("reinf-general")
        ' This value is set before the run so that preset 4's expected diameter text does not
        ' depend on the sample.
        SetReg(StatCommon, "DiamSymbol-D", "Φ")
        Dim seen = ""
        RunDialogs(Function() Start("general"),
            Sub(f)
                ' Choosing the preset fills the fields, so they are read before any typing. A text
                ' typed afterwards is saved under that preset's key: preset 0 uses StandardText1,
                ' presets 2 and 3 use StandardText1B, and preset 4 uses StandardText1D.
                Combo(f, "UnitsPresetMethod").SelectedIndex = preset
                seen = Ctl(f, "PosText1").Text & "|" & Ctl(f, "DiamText").Text & "|" & Ctl(f, "SlashText").Text & "|" & Combo(f, "DclPrec").Text
                Type(f, "PosText1", "Νέο")
                Click(f, "OK")
            End Sub)
        Assert.Equal(text1 & "|" & diam & "|" & slash & "|" & prec, seen)
        Assert.Equal("Νέο", Reg(ReinfData, key))
        ' The first field of RfBarLengthFormatFlags records the preset index; after preset 3 it
        ' begins "3,".
        Assert.StartsWith(preset & ",", Reg(ReinfData, "RfBarLengthFormatFlags"))
        ' Preset 3 is the only row whose auto text flags come out as "0,0".
        Assert.Equal(autoTxt, Reg(DefGenReinf, "RfBarAutoTxtFlags"))
    End Sub

    <Fact>
    Public Sub AmericanDetails_OkSavesTheThreeFlags()
        NewInput("reinf-general")
        RunDialogs(Function() Start("general"),
            Sub(f)
                ' Preset 3 is chosen first, because the ACI details and RfTxtPosition are checked
                ' under it. The Enabled assertion runs only after the details dialog, worked by
                ' the second step, has closed.
                Combo(f, "UnitsPresetMethod").SelectedIndex = 3
                Click(f, "ACI_Details")
                Assert.True(Ctl(f, "RfTxtPosition").Enabled)
                Click(f, "OK")
            End Sub,
            Sub(d)
                Click(d, "ACI_flag1")
                Click(d, "ACI_flag3")
                Click(d, "OkButton")
            End Sub)
        ' The boxes clicked, flag1 and flag3, save "0"; the flag left alone, TransDistToMM, saves
        ' "1".
        Assert.Equal("0", Reg(ReinfData, "ACI_UseParentheses"))
        Assert.Equal("1", Reg(ReinfData, "ACI_TransDistToMM"))
        Assert.Equal("0", Reg(ReinfData, "ACI_ForceAutoFront"))
    End Sub

    <Theory>
    <InlineData("PosText1", " ", "OK", "α")>
    <InlineData("PosText6", "", "OK", "διαν")>
    <InlineData("SlashText", " ", "OK", "/")>
    <InlineData("UpWild", "", "OK", "ά*")>
    <InlineData("MultOperator", " ", "OK", "X")>
    Public Sub RefusedEntries_PutBackTheLastValue(field As String, entry As String, button As String, restored As String)
        NewInput("reinf-general")
        Dim shown = ""
        RunDialogs(Function() Start("general"),
            Sub(f)
                ' A blank or space entry is refused during Validating. The message box it shows is
                ' answered by the second step while this step waits, and only then is the field's
                ' restored text read.
                Type(f, field, entry)
                shown = Ctl(f, field).Text
                Click(f, "Cancel")
            End Sub,
            Sub(box) Answer(box, button))
        ' The restored text is the value the field held before the entry, as given in each row.
        Assert.Equal(restored, shown)
    End Sub

    <Theory>
    <InlineData(False, "Χ")>
    <InlineData(True, "α")>
    Public Sub GeneralReset_ResetsTheActivePageOrAll(allPages As Boolean, text1 As String)
        NewInput("reinf-general")
        ' Both values are set away from their defaults, so a reset can be seen. StandardText1 sits
        ' on another page than SlenDir, which is on tab 1.
        SetReg(ReinfData, "StandardText1", "Χ")
        SetReg(ReinfData, "RfBarSlenDir", "0")
        Dim items = 0
        RunDialogs(Function() Start("general"),
            Sub(f)
                CType(Ctl(f, "MultiPage1"), TabControl).SelectedIndex = 1
                ' The reset asks, through a dialog, whether to reset the active page or all pages.
                ' Clicking AllPages chooses all pages.
                Click(f, "ResetButton")
                items = Combo(f, "SlenDir").Items.Count
                Click(f, "OK")
            End Sub,
            Sub(d)
                If allPages Then Click(d, "AllPages")
                Click(d, "OK")
            End Sub)
        ' Four entries in SlenDir, so the default "3" is its last entry. That default comes back
        ' with either choice, because tab 1 is the active page.
        Assert.Equal(4, items)
        Assert.Equal("3", Reg(ReinfData, "RfBarSlenDir"))
        ' StandardText1 returns to "α" only when all pages are reset; otherwise the "Χ" set above
        ' stays.
        Assert.Equal(text1, Reg(ReinfData, "StandardText1"))
    End Sub

    <Theory>
    <InlineData(False, "0")>
    <InlineData(True, "7")>
    Public Sub EditReset_ResetsTheActivePageOrAll(allPages As Boolean, math As String)
        NewInput("reinf-edit")
        SetReg(GenReinf, "RfBarWarnings", "0")
        SetReg(GenReinf, "RfBarMathFlags", "0")
        RunDialogs(Function() Start("edit"),
            Sub(f)
                CType(Ctl(f, "Multipage1"), TabControl).SelectedIndex = 5
                Click(f, "ResetButton")
                Click(f, "OK")
            End Sub,
            Sub(d)
                If allPages Then Click(d, "AllPages")
                Click(d, "OK")
            End Sub)
        ' RfBarWarnings is on the active tab 5 and is reset to 23 either way. RfBarMathFlags
        ' returns to 7 only with AllPages.
        Assert.Equal("23", Reg(GenReinf, "RfBarWarnings"))
        Assert.Equal(math, Reg(GenReinf, "RfBarMathFlags"))
    End Sub

End Class
