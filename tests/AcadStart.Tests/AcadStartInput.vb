' The input a start of AcadStart needs: a registry of its own (the advapi32 replacement's folder,
' set per test) holding the sample's fake AutoCAD and ZWCAD, and the main window as the program
' opens it.
Imports AcadStart
Imports Xunit

Module AcadStartInput
    Public ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
    Public ReadOnly Sample As String = IO.Path.Combine(Root, "stubs/samples/acadstart")
    Public Const HKCU As Integer = &H80000001
    Public Const HKLM As Integer = &H80000002

    ''' <summary>A fresh test folder whose registry (the advapi32 replacement's folder) holds
    ''' the sample's installations, whose programs are the sample's stand-ins.</summary>
    Public Function NewRegistry() As String
        Dim folder = NewTestData()
        Dim registry = IO.Path.Combine(folder, "registry")
        Environment.SetEnvironmentVariable("ADVAPI32_REGISTRY", registry)
        For Each file In IO.Directory.GetFiles(IO.Path.Combine(Sample, "registry"), "*", IO.SearchOption.AllDirectories)
            Dim target = registry & file.Substring(Sample.Length + "/registry".Length)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
            IO.File.WriteAllText(target, IO.File.ReadAllText(file).Replace("@HOME@", Sample))
        Next
        Return folder
    End Function

    Public Sub SetReg(hkey As Integer, key As String, name As String, value As String)
        Assert.True(Cad_SetRegistryValue(hkey, key, name, value, True, 0))
    End Sub

    Public Function Reg(key As String, name As String) As String
        Dim value As String = Nothing
        Cad_GetRegistryValue(HKCU, key, name, value, "", 0)
        Return value
    End Function

    Public Const Keystart = "Software\BelsaFen\Applications\Keystart"

    ''' <summary>Opens the main window as the program does and works it with the steps.</summary>
    Public Function RunForm1(ParamArray steps As Action(Of Form)()) As DialogResult
        Return RunDialogs(Function() Global.AcadStart.My.MyProject.Forms.Form1.ShowDialog(), steps)
    End Function

    Public Function Items(f As Form, name As String) As String()
        Dim c = Ctl(f, name)
        Dim list As IList = If(TypeOf c Is ComboBox, CType(c, ComboBox).Items, CType(c, ListBox).Items)
        Return list.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    Public Function Selected(f As Form, name As String) As Integer
        Return CType(Ctl(f, name), Object).SelectedIndex
    End Function
End Module
