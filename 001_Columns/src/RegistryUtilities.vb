''' <summary>
''' Builds the registry location of the application's data folder from the running AutoCAD release.
''' ThisDrawing gives the COM document of the active drawing, and GetAcadVersion reads the host
''' version string from it. GetKeyVersion turns that version into a key name, and GetKeyAppDataPath
''' uses that name both for the subkey and as the prefix of the value name it reads under the
''' current user's hive.
''' </summary>
Public Module RegistryUtilities

    Public ReadOnly Property ThisDrawing As Autodesk.AutoCAD.Interop.AcadDocument
        Get
            Return Autodesk.AutoCAD.ApplicationServices.DocumentExtension.GetAcadDocument(Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument)
        End Get
    End Property
    '
    '----------------------------------------------------------------------------------------
    '
    Public Function GetAcadVersion() As String
        Dim Retvar As String = ThisDrawing.Application.Version
        Return Retvar
    End Function
    '
    '------------------------------------------
    '
    Public Function GetKeyVersion() As String
        Dim Retvar As String = ""
        Dim CurVersion As String
        Dim QinV As String
        '
        QinV = "-2"
        ' Only the first four characters (major.minor) are compared. An unlisted release leaves
        ' the label empty, so the key name becomes "Reinf-2".
        CurVersion = Left(GetAcadVersion(), 4)
        Select Case CurVersion
            Case "18.0"
                Retvar = "2010"
            Case "18.1"
                Retvar = "2011"
            Case "18.2"
                Retvar = "2012"
            Case "19.0"
                Retvar = "2013"
            Case "19.1"
                Retvar = "2014"
            Case "20.0"
                Retvar = "2015"
        End Select
        Retvar = "Reinf" + Retvar + QinV
        GetKeyVersion = Retvar
    End Function
    '
    '----------------------------------------------------------------------------------------
    '
    Public Function GetKeyAppDataPath() As String
        Dim KeyVer As String
        Dim RegisteyKey As String
        Dim CurUnit As String = ""
        Dim ValueName As String = ""
        Dim RegVal As String = ""
        '
        KeyVer = GetKeyVersion()
        RegisteyKey = "HKEY_CURRENT_USER\Software\BelsaFen\" + KeyVer + "\Configuration\General"
        CurUnit = CType(My.Computer.Registry.GetValue(RegisteyKey, "CurrentUnits", ""), String)
        ' A missing key or value, or any unit other than "m", selects the mm value name. Example:
        ' KeyVer "Reinf-2" with units "m" reads the value "Reinf-2AppDataPath".
        Select Case CurUnit
            Case "m"
                ValueName = KeyVer + "AppDataPath"
            Case Else
                ValueName = KeyVer + "mmAppDataPath"
        End Select
        RegisteyKey = "HKEY_CURRENT_USER\Software\BelsaFen\" + KeyVer
        ' This read is under the version key itself, not the Configuration\General subkey. An
        ' absent value gives "", while an absent key makes GetValue return Nothing.
        RegVal = CType(My.Computer.Registry.GetValue(RegisteyKey, ValueName, ""), String)
        GetKeyAppDataPath = RegVal
    End Function
    '
    '-------------------------------------------------------------------------------------
    '
End Module
