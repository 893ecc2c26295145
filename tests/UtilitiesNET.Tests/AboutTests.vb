Imports Xunit
Imports Utilities.NET
Imports ZwSoft.ZwCAD.ApplicationServices

' The program-information dialog as its caller opens it (stubs/UtilitiesExample), and the rules
' behind what it shows. The input is what the installer leaves: KeyStartZ.cfg in a ZWCAD support
' folder, the registry values under HKCU\Software\CadSystems\<app> and the installed .vlx files.
' No licence data is given anywhere.
Public Class AboutTests
    Private Shared ReadOnly Stamp As New DateTime(2025, 3, 14, 9, 30, 0)

    ''' <summary>Writes the installer's input for the edition in app; returns the install folder.</summary>
    Private Shared Function NewInput(Optional app As String = "Stat", Optional units As String = "m",
                                     Optional release As String = "2025, 14/03/2025",
                                     Optional modules As String() = Nothing) As String
        Dim folder = NewTestData()
        Dim support = IO.Path.Combine(folder, "Support")
        Dim program = IO.Path.Combine(folder, "Program")
        IO.Directory.CreateDirectory(support)
        IO.Directory.CreateDirectory(program)
        IO.File.WriteAllText(IO.Path.Combine(support, "KeyStartZ.cfg"),
                             "Version: 2025" & vbCrLf & "App: " & app & vbCrLf & "Units: " & units & vbCrLf)
        Environment.SetEnvironmentVariable("ZWCAD_SUPPORT", support)
        For Each name In If(modules, {"k2General.vlx", "k2Formw.vlx", "k2Reinf.vlx", "KeyPoly.vlx"})
            Dim file = IO.Path.Combine(program, name)
            IO.File.WriteAllText(file, "")
            IO.File.SetLastWriteTime(file, Stamp)
        Next
        Dim key = "HKEY_CURRENT_USER\Software\CadSystems\Reinf2025" & If(units = "m", "", "mm")
        Microsoft.Win32.Registry.SetValue(key, "Reinf2025" & If(units = "m", "", "mm") & "Path", program)
        Microsoft.Win32.Registry.SetValue(key, "Release", release)
        Return folder
    End Function

    ''' <summary>What the example does: shows Form1 modally in the host.</summary>
    Private Shared Function OpenAbout() As DialogResult
        Using about As New Form1()
            Return Application.ShowModalDialog(about)
        End Using
    End Function

    ''' <summary>Opens Form1 as the example does and reads its boxes; then works the given steps.</summary>
    Private Shared Function ShowAbout(ByRef shown As Dictionary(Of String, String), ParamArray more As Action(Of Form)()) As DialogResult
        Dim read As New Dictionary(Of String, String)
        Dim steps As New List(Of Action(Of Form)) From {
            Sub(f)
                For Each name In {"VersionBox", "DateBox", "SerialNumberBox", "CustomerBox", "ModuleBox", "Label7", "Label8"}
                    read(name) = Ctl(f, name).Text
                Next
            End Sub}
        steps.AddRange(more)
        steps.Add(Sub(f) Click(f, "OkButton"))
        Dim result = RunDialogs(AddressOf OpenAbout, steps.ToArray())
        shown = read
        Return result
    End Function

    ''' <summary>The text of a message box (Mono draws it; it is no control).</summary>
    Private Shared Function BoxText(box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    <Fact>
    Public Sub ShowsTheProgramInformation_OkCloses()
        NewInput()
        Dim shown As Dictionary(Of String, String) = Nothing
        Dim result = ShowAbout(shown)
        Assert.EndsWith(" - Οπλισμοί, v. 2025", shown("VersionBox"))
        Assert.Equal("14/03/2025", shown("DateBox"))
        Assert.Equal(String.Join(Environment.NewLine, "Γενική σχεδίαση: 14325930", "Ξυλότυποι: 14325930",
                                 "Οπλισμοί: 14325930", "Οδοποιία: -"), shown("ModuleBox"))
        ' Without licence data: the code's default licence type, no days, serial number or customer.
        Assert.Equal("Μόνιμη", shown("Label7"))
        Assert.Equal("", shown("Label8"))
        Assert.Equal("", shown("SerialNumberBox"))
        Assert.Equal("", shown("CustomerBox"))
        ' OK closes the form with Me.Close(), so ShowDialog reports Cancel.
        Assert.Equal(DialogResult.Cancel, result)
    End Sub

    ''' <summary>
    ''' The web link asks the system to open the address (Process.Start). Mono 6.8 on Linux opens no
    ''' address that way (mono/mono#19836: it never reaches xdg-open), so here the code's own apology
    ''' shows.
    ''' </summary>
    <Fact>
    Public Sub WebLink_ApologisesWhereTheSystemOpensNoAddress()
        NewInput()
        Dim box = ""
        Dim shown As Dictionary(Of String, String) = Nothing
        ShowAbout(shown,
            Sub(f)
                Dim link = CType(Ctl(f, "LinkLabel1"), LinkLabel)
                link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                    .Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                Assert.True(link.LinkVisited)
            End Sub,
            Sub(f)
                box = BoxText(f)
                Answer(f, "OK")
            End Sub)
        Assert.Equal("Δυστυχώς υπήρξε πρόβλημα με την πρόσβαση στην ιστοσελίδα! Λυπούμαστε...", box)
    End Sub

    <Theory>
    <InlineData("Arch", True, " - Αρχιτεκτονικό, v. 2025", "Οδοποιία: -")>
    <InlineData("stat", False, " - Αρχιτεκτονικό, v. 2025", "Οπλισμοί: 14325930")>
    Public Sub EditionText_AndRoadLineOnlyWithKeyPoly(app As String, withKeyPoly As Boolean, version As String, lastModule As String)
        Dim modules = {"k2General.vlx", "k2Formw.vlx", "k2Reinf.vlx"}
        NewInput(app, modules:=If(withKeyPoly, modules.Concat({"KeyPoly.vlx"}).ToArray(), modules))
        Dim shown As Dictionary(Of String, String) = Nothing
        ShowAbout(shown)
        Assert.EndsWith(version, shown("VersionBox"))
        Assert.EndsWith(lastModule, shown("ModuleBox"))
        Assert.Equal("Μόνιμη", shown("Label7"))
    End Sub

    <Fact>
    Public Sub ShortRelease_ShowsTheErrorInTheLicenceTypeLabel()
        NewInput(release:="2025")
        Dim shown As Dictionary(Of String, String) = Nothing
        ShowAbout(shown)
        Assert.EndsWith(" - Οπλισμοί, v. 2025", shown("VersionBox"))
        Assert.Equal("", shown("DateBox"))
        Assert.Equal("", shown("ModuleBox"))
        Assert.NotEqual("Μόνιμη", shown("Label7"))
        Assert.NotEqual("Label7", shown("Label7"))
    End Sub

    <Fact>
    Public Sub MissingConfiguration_WarnsAndLeavesTheBoxesEmpty()
        NewTestData()
        Environment.SetEnvironmentVariable("ZWCAD_SUPPORT", Nothing)
        Dim read As New Dictionary(Of String, String)
        RunDialogs(AddressOf OpenAbout,
                   Sub(box)
                       read("box") = BoxText(box)
                       Answer(box, "OK")
                   End Sub,
                   Sub(f)
                       read("VersionBox") = Ctl(f, "VersionBox").Text
                       read("ModuleBox") = Ctl(f, "ModuleBox").Text
                       Click(f, "OkButton")
                   End Sub)
        Assert.Equal("Cannot find the configuration file!", read("box"))
        Assert.Equal("", read("VersionBox"))
        Assert.Equal("", read("ModuleBox"))
    End Sub

    <Theory>
    <InlineData("Stat", "m", "Reinf2025")>
    <InlineData("Arch", "cm", "Reinf2025mm")>
    Public Sub KeyStartCfg_GivesVersionAppUnitsAndTheRegistryApp(app As String, units As String, regApp As String)
        NewInput(app, units)
        Dim version = "", gotApp = "", gotUnits = ""
        Assert.True(Get_KeyStartCfg(version, gotApp, gotUnits))
        Assert.Equal({"2025", app, units}, {version, gotApp, gotUnits})
        Assert.Equal(regApp, Get_KeyCurrentApp())
    End Sub

    <Theory>
    <InlineData("k2General.vlx", "2511241435")>
    <InlineData("k2Missing.vlx", "")>
    Public Sub FileStamp_IsDayMonthYearHourMinute(name As String, stamp As String)
        Dim program = IO.Path.Combine(NewInput(), "Program")
        IO.File.WriteAllText(IO.Path.Combine(program, "k2General.vlx"), "")
        IO.File.SetLastWriteTime(IO.Path.Combine(program, "k2General.vlx"), New DateTime(2024, 11, 25, 14, 35, 0))
        Assert.Equal(stamp, GetFileData(name))
    End Sub
End Class
