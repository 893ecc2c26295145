' One test per job of the main window, started as the program starts it, on the sample's fake
' AutoCAD 2020 (profiles Structural, Unnamed Profile) and ZWCAD 2020 (Default, Structural).
Imports AcadStart
Imports Xunit

Public Class AcadStartJobs
    ''' <summary>
    ''' The LastLaunched value under this key is an index stored as a string with a leading space ("
    ''' 1"), the form VB's Str gives to a positive number; tests set it and read it back in that
    ''' form.
    ''' </summary>
    Const Zalbeno = "Software\BelsaFen\Applications\Zalbeno"

    <Fact>
    Public Sub OpeningListsTheCadsWithTheLastUsedSelectedAndCancelStartsNothing()
        ' NewRegistry points the registry at a new folder for this test, so values set by other
        ' tests never reach this one.
        NewRegistry()
        SetReg(HKCU, Zalbeno, "LastLaunched", " 1")
        Dim result = RunForm1(Sub(f)
                                  Assert.Equal({"AutoCAD 2020", "ZWCAD 2020"}, Items(f, "Combo1"))
                                  Assert.Equal(1, Selected(f, "Combo1"))
                                  Assert.True(Ctl(f, "Combo1").Enabled)
                                  Assert.Equal({"Default", "Structural"}, Items(f, "List1"))
                                  Click(f, "ExitButton")
                              End Sub)
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal("", StubCalls())
    End Sub

    <Fact>
    Public Sub ChoosingACadListsItsProfilesWithItsCurrentOneSelected()
        NewRegistry()
        SetReg(HKCU, "Software\ZWSOFT\ZWCAD\2020\en-US\Profiles", "", "Structural")
        RunForm1(Sub(f)
                     Assert.Equal(0, Selected(f, "Combo1"))
                     Assert.Equal({"Structural", "Unnamed Profile"}, Items(f, "List1"))
                     Assert.Equal(1, Selected(f, "List1"))
                     ' Setting SelectedIndex in code runs the same change handling as a user's
                     ' pick, which refills List1 with the newly chosen CAD's profiles.
                     CType(Ctl(f, "Combo1"), ComboBox).SelectedIndex = 1
                     Assert.Equal({"Default", "Structural"}, Items(f, "List1"))
                     Assert.Equal(1, Selected(f, "List1"))
                     Click(f, "ExitButton")
                 End Sub)
    End Sub

    <Fact>
    Public Sub ACadWithoutProfilesIsReportedAndTheWindowStaysOpen()
        Dim folder = NewRegistry()
        ' With its Profiles folder gone, the second CAD has no profiles. Choosing it brings up a
        ' message box, answered by the second step, and the window still needs the third step to
        ' close.
        IO.Directory.Delete(IO.Path.Combine(folder, "registry/HKEY_CURRENT_USER/Software/ZWSOFT/ZWCAD/2020/en-US/Profiles"), True)
        RunForm1(Sub(f) CType(Ctl(f, "Combo1"), ComboBox).SelectedIndex = 1,
                 Sub(box) Answer(box, "OK"),
                 Sub(f) Click(f, "ExitButton"))
    End Sub

    <Fact>
    Public Sub FirstOpeningSeedsTheRecentFoldersWithDocumentsAndShowsThemShortened()
        NewRegistry()
        ' A non-ASCII path tests shortening on Unicode names. The list shows the first folder,
        ' "..", and the last item, while the tooltip keeps the full path.
        Const docs = "C:\Users\Μηχανικός\Documents\Σχέδια Στατικά"
        SetReg(HKCU, "Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Personal", docs)
        RunForm1(Sub(f)
                     Assert.Equal({"C:\Users\Μηχανικός\..\Σχέδια Στατικά"}, Items(f, "Combo2"))
                     Assert.Equal(docs, CType(f, Form1).ToolTip1.GetToolTip(Ctl(f, "Combo2")))
                     Click(f, "ExitButton")
                 End Sub)
        ' The seeded list is saved even when the window closes through Exit. File 9 was never
        ' written, so Reg returns its default "".
        Assert.Equal(docs, Reg(Keystart, "File 1"))
        Assert.Equal("", Reg(Keystart, "File 9"))
    End Sub

    <Fact>
    Public Sub AddingAFolderPutsItOnTopAndSavesTheList()
        Dim folder = NewRegistry()
        SetReg(HKCU, Keystart, "File 1", "C:\Έργα\Α")
        SetReg(HKCU, Keystart, "File 2", "C:\Έργα\Β")
        RunForm1(Sub(f)
                     ' SelectedPath is set before Browse is clicked, so when the next step answers
                     ' the folder dialog with OK, it returns this test folder.
                     CType(f, Form1).FolderBrowserDialog1.SelectedPath = folder
                     Click(f, "BrowseButton")
                 End Sub,
                 Sub(browser) Answer(browser, "OK"),
                 Sub(f)
                     ' The browsed folder goes on top and the earlier entries move down one place;
                     ' its long full path is shown as "..\" plus its last name.
                     Assert.Equal({"..\" & IO.Path.GetFileName(folder), "C:\Έργα\Α", "C:\Έργα\Β"}, Items(f, "Combo2"))
                     Assert.Equal(0, Selected(f, "Combo2"))
                     Assert.Equal(folder, CType(f, Form1).ToolTip1.GetToolTip(Ctl(f, "Combo2")))
                     Click(f, "ExitButton")
                 End Sub)
        Assert.Equal({folder, "C:\Έργα\Α", "C:\Έργα\Β"}, {Reg(Keystart, "File 1"), Reg(Keystart, "File 2"), Reg(Keystart, "File 3")})
    End Sub

    <Fact>
    Public Sub StartMakesTheChoicesCurrentAndStartsTheCadInTheChosenFolder()
        Dim folder = NewRegistry()
        SetReg(HKCU, Keystart, "File 1", "C:\Α")
        SetReg(HKCU, Keystart, "File 2", "C:\Β")
        SetReg(HKCU, Keystart, "File 3", folder)
        SetReg(HKCU, Keystart, "File 4", "C:\Δ")
        RunForm1(Sub(f)
                     CType(Ctl(f, "Combo1"), ComboBox).SelectedIndex = 1
                     CType(Ctl(f, "List1"), ListBox).SelectedIndex = 1
                     CType(Ctl(f, "Combo2"), ComboBox).SelectedIndex = 2
                     Click(f, "StartButton")
                 End Sub)
        ' One start is recorded: the second CAD's program, run in the chosen folder.
        Assert.Equal(Sample & "/Program Files/ZWSOFT/ZWCAD 2020/zwcad.exe in " & folder, StubCalls().Trim())
        Assert.Equal(" 1", Reg(Zalbeno, "LastLaunched"))
        Assert.Equal("Structural", Reg("Software\Zwsoft\Zwcad\2020\en-US\Profiles", ""))
        ' The first CAD, which was not chosen, still reads back the profile selected for it when
        ' the window opened.
        Assert.Equal("Unnamed Profile", Reg("Software\Autodesk\AutoCAD\R23.1\ACAD-3001-409\Profiles", ""))
        ' The chosen folder moves from third place to first, and the remaining folders keep their
        ' order below it: Α, Β, Δ.
        Assert.Equal({folder, "C:\Α", "C:\Β", "C:\Δ"}, {Reg(Keystart, "File 1"), Reg(Keystart, "File 2"), Reg(Keystart, "File 3"), Reg(Keystart, "File 4")})
    End Sub
End Class
