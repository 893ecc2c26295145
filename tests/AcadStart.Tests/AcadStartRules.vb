' The rules the jobs rest on: shortened folder names, the recent folders' order and cap, and the
' one index that numbers the AutoCAD entries and then the ZWCAD entries.
Imports AcadStart
Imports Xunit

Public Class AcadStartRules
    Const Zalbeno = "Software\BelsaFen\Applications\Zalbeno"

    ''' <summary>
    ''' n is a length budget. In case 4, C:\ fits but the long first folder does not, so the short α
    ''' after it is dropped too and only "C:\..\Σχέδιο" is left. A name with no separator comes back
    ''' whole even though it is longer than 10, and when no leading folder fits, only "..\" and the
    ''' last item remain.
    ''' </summary>
    <Theory>
    <InlineData("C:\Program Files\Autodesk\AutoCAD 2020", 30, "C:\..\AutoCAD 2020")>
    <InlineData("ΣχέδιαΧωρίςΚαμίαΔιαδρομή", 10, "ΣχέδιαΧωρίςΚαμίαΔιαδρομή")>
    <InlineData("C:\Έργα\ΠολυκατοικίαΣτηνΟδόΑθηνάςΑριθμός12", 20, "..\ΠολυκατοικίαΣτηνΟδόΑθηνάςΑριθμός12")>
    <InlineData("C:\ΠολύΜακρύςΦάκελος\α\Σχέδιο", 20, "C:\..\Σχέδιο")>
    Public Sub ZipPathKeepsTheLeadingFoldersThatFitAndTheLastItem(path As String, n As Integer, expected As String)
        Assert.Equal(expected, ZipPath(path, n))
    End Sub

    <Fact>
    Public Sub AFolderAddedToAFullListGoesOnTopAndTheLastDropsOff()
        NewRegistry()
        ' Nine values, File 1 to File 9, fill the list to its cap before the window opens.
        For i = 1 To 9
            SetReg(HKCU, Keystart, "File " & i, "C:\F" & i)
        Next
        RunForm1(Sub(f)
                     ' CheckIfPathExists adds a path directly, as browsing would. The new path
                     ' goes on top and C:\F9 drops off the end, so nine entries remain.
                     CheckIfPathExists("C:\Νέος")
                     Assert.Equal({"C:\Νέος", "C:\F1", "C:\F2", "C:\F3", "C:\F4", "C:\F5", "C:\F6", "C:\F7", "C:\F8"}, Items(f, "Combo2"))
                     Click(f, "ExitButton")
                 End Sub)
        ' After saving, File 9 holds C:\F8, the entry pushed down from eighth place.
        Assert.Equal({"C:\Νέος", "C:\F8"}, {Reg(Keystart, "File 1"), Reg(Keystart, "File 9")})
    End Sub

    <Fact>
    Public Sub AFolderAlreadyListedInAnyCaseIsSelectedInItsPlace()
        NewRegistry()
        SetReg(HKCU, Keystart, "File 1", "C:\Α")
        SetReg(HKCU, Keystart, "File 2", "C:\Β")
        SetReg(HKCU, Keystart, "File 3", "C:\Γ")
        RunForm1(Sub(f)
                     CheckIfPathExists("c:\β")
                     Assert.Equal({"C:\Α", "C:\Β", "C:\Γ"}, Items(f, "Combo2"))
                     Assert.Equal(1, Selected(f, "Combo2"))
                     Click(f, "ExitButton")
                 End Sub)
        Assert.Equal({"C:\Α", "C:\Β"}, {Reg(Keystart, "File 1"), Reg(Keystart, "File 2")})
    End Sub

    ' Two AutoCAD releases (and a Help entry, not listed), then two ZWCAD 2020 languages; the last
    ' used index is clamped to the last entry.
    <Theory>
    <InlineData(" 1", 1, "Autodesk/AutoCAD 2020/acad.exe", "Software\Autodesk\AutoCAD\R24.0\ACAD-4101-409\Profiles", "A2021")>
    <InlineData(" 3", 3, "ZWSOFT/ZWCAD 2020/zwcad.exe", "Software\ZWSOFT\ZWCAD\2020\zh-CN\Profiles", "Chinese")>
    Public Sub OneIndexNumbersTheAutoCadThenTheZwcadEntries(last As String, index As Integer, program As String, profiles As String, profile As String)
        Dim folder = NewRegistry()
        SetReg(HKCU, Zalbeno, "LastLaunched", last)
        ' CurVer names the product key of a second release. That key's AcadLocation points at the
        ' sample's existing program folder, which is why index 1 starts the acad.exe path in the
        ' first case.
        SetReg(HKCU, "Software\Autodesk\AutoCAD\R24.0", "CurVer", "ACAD-4101-409")
        SetReg(HKLM, "Software\Autodesk\AutoCAD\R24.0\ACAD-4101-409", "ProductName", "AutoCAD 2021")
        SetReg(HKLM, "Software\Autodesk\AutoCAD\R24.0\ACAD-4101-409", "AcadLocation", Sample & "/Program Files/Autodesk/AutoCAD 2020")
        SetReg(HKLM, "Software\Autodesk\AutoCAD\R24.0\ACAD-4101-HELP", "ProductName", "AutoCAD 2021 Help")
        SetReg(HKCU, "Software\Autodesk\AutoCAD\R24.0\ACAD-4101-409\Profiles\A2021", "", "")
        SetReg(HKCU, "Software\Autodesk\AutoCAD\R24.0\ACAD-4101-409\Profiles\P2021", "", "")
        ' A second language key for the second CAD adds a fourth entry, which is index 3 and has
        ' its own Chinese profile.
        SetReg(HKLM, "Software\ZWSOFT\ZWCAD\2020\zh-CN", "Location", Sample & "/Program Files/ZWSOFT/ZWCAD 2020")
        SetReg(HKCU, "Software\ZWSOFT\ZWCAD\2020\zh-CN\Profiles\Chinese", "", "")
        SetReg(HKCU, Keystart, "File 1", folder)
        RunForm1(Sub(f)
                     Assert.Equal({"AutoCAD 2020", "AutoCAD 2021", "ZWCAD 2020", "ZWCAD 2020"}, Items(f, "Combo1"))
                     Assert.Equal(index, Selected(f, "Combo1"))
                     ' Item 0 of List1 is the first profile of the selected entry: A2021 for index
                     ' 1 and Chinese for index 3.
                     Assert.Equal(profile, Items(f, "List1")(0))
                     Click(f, "StartButton")
                 End Sub)
        Assert.Equal(Sample & "/Program Files/" & program & " in " & folder, StubCalls().Trim())
        Assert.Equal(profile, Reg(profiles, ""))
        Assert.Equal(Str(index), Reg(Zalbeno, "LastLaunched"))
    End Sub

    <Fact>
    Public Sub TheOnlyInstalledCadIsSelectedAndLocked()
        Dim folder = NewRegistry()
        ' Removing the whole HKCU subtree of the first CAD leaves one entry. The stored index 1 is
        ' then past the end, so entry 0 is selected and Combo1 is disabled.
        IO.Directory.Delete(IO.Path.Combine(folder, "registry/HKEY_CURRENT_USER/Software/Autodesk"), True)
        SetReg(HKCU, Zalbeno, "LastLaunched", " 1")
        RunForm1(Sub(f)
                     Assert.Equal({"ZWCAD 2020"}, Items(f, "Combo1"))
                     Assert.Equal(0, Selected(f, "Combo1"))
                     Assert.False(Ctl(f, "Combo1").Enabled)
                     Assert.Equal({"Default", "Structural"}, Items(f, "List1"))
                     Click(f, "ExitButton")
                 End Sub)
    End Sub
End Class
