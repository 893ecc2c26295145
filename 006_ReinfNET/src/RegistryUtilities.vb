' Gets the running AutoCAD version through the COM document of the active drawing and reads the
' program's install and data folders from the Windows registry. Every registry path is built from
' the fixed key name returned by GetKeyVersion, so changing that string moves all lookups at once.
Imports Autodesk.AutoCAD.ApplicationServices

Module RegistryUtilities
#Region "Αναγνώριση Έκδοσης του Autocad"
    Public ReadOnly Property ThisDrawing() As Autodesk.AutoCAD.Interop.AcadDocument
        Get
            Return Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.GetAcadDocument
        End Get
    End Property
    Public Function GetAcadVersion() As String
        Dim strVer As String, strret As String
        strVer = ThisDrawing.Application.Version
        strret = strVer
        Return strret
    End Function
    Public Function GetKeyVersion() As String
        Dim keyver As String
        keyver = "Reinf2015-2"
        Return keyver
    End Function
    Public Function GetKeyAppDataPath() As String
        Dim keyver As String, txt As String, key1 As String, keyUnits As String, keypath As String, Val2 As String, Val1 As String
        keyver = GetKeyVersion()
        keypath = "HKEY_CURRENT_USER\Software\BelsaFen\" & keyver & "\Configuration\" & "General"
        Val1 = ""
        Val2 = ""
        keyUnits = "CurrentUnits"
        Val1 = My.Computer.Registry.GetValue(keypath, keyUnits, "")
        txt = Val1
        ' Only an exact "m" picks the metre value name. Any other text, the empty default or a
        ' missing key falls to the millimetre one. For example, "m" gives Reinf2015-2AppDataPath
        ' and "mm" gives Reinf2015-2mmAppDataPath.
        Select Case txt
            Case "m"
                key1 = keyver & "AppDataPath"
            Case Else
                key1 = keyver & "mmAppDataPath"
        End Select
        keypath = "HKEY_CURRENT_USER\Software\BelsaFen\" & keyver
        Val2 = My.Computer.Registry.GetValue(keypath, key1, "")
        Return Val2
    End Function
    Public Function GetKeyPath() As String
        Dim keyver As String, keypath As String, keyt As String, Val As String
        keyver = GetKeyVersion()
        ' Reads from the machine-wide hive under Wow6432Node, which is the 32-bit registry view on
        ' 64-bit Windows. The empty string comes back when the value is absent under an existing
        ' key.
        keypath = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & keyver
        keyt = keyver & "Path"
        Val = My.Computer.Registry.GetValue(keypath, keyt, "")
        Return Val
    End Function
#End Region
End Module
