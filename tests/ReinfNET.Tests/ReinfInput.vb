' The input that the product's LISP side and installer leave before a Reinf function is called:
' the registry of the sample sets in stubs/samples/reinf-* and the exchange folder.
Imports System.Xml.Linq

Module ReinfInput
    Public Const Root As String = "Software\BelsaFen\Reinf2015-2"
    Public Const ReinfData As String = Root & "\Configuration\ReinfData"
    Public Const StatCommon As String = Root & "\Configuration\StatCommon"
    Public Const GenReinf As String = Root & "\Configuration\GenReinf"
    Public Const DefGenReinf As String = Root & "\Default\GenReinf"

    Public Sub SetReg(key As String, name As String, value As String)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & key, name, value)
    End Sub

    Public Function Reg(key As String, name As String) As String
        Return CStr(RegValue(key, name))
    End Function

    Public Function SampleFolder(sample As String) As String
        Dim dir = AppContext.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(dir, "stubs", "samples"))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Return IO.Path.Combine(dir, "stubs", "samples", sample)
    End Function

    ''' <summary>
    ''' A fresh registry and exchange folder holding what the sample set holds ("@HOME@" becomes
    ''' the folder); returns the folder.
    ''' </summary>
    Public Function NewInput(sample As String) As String
        Dim folder = NewTestData()
        Dim src = SampleFolder(sample)
        Dim regRoot = IO.Path.Combine(src, ".mono", "registry", "CurrentUser")
        For Each file In IO.Directory.GetFiles(regRoot, "values.xml", IO.SearchOption.AllDirectories)
            Dim key = IO.Path.GetDirectoryName(file).Substring(regRoot.Length + 1).Replace("/", "\")
            For Each v In XDocument.Load(file).Root.Elements("value")
                SetReg(key, v.@name, v.Value.Replace("@HOME@", folder))
            Next
        Next
        Dim exchange = IO.Path.Combine(src, "exchange")
        If IO.Directory.Exists(exchange) Then
            IO.Directory.CreateDirectory(IO.Path.Combine(folder, "exchange"))
            For Each file In IO.Directory.GetFiles(exchange)
                IO.File.Copy(file, IO.Path.Combine(folder, "exchange", IO.Path.GetFileName(file)))
            Next
        End If
        Return folder
    End Function

    Public Function Combo(f As Form, name As String) As ComboBox
        Return CType(Ctl(f, name), ComboBox)
    End Function

    Public Function Check(f As Form, name As String) As CheckBox
        Return CType(Ctl(f, name), CheckBox)
    End Function
End Module
