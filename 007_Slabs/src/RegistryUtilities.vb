' Reads a folder path from the current user's registry, chosen by the running AutoCAD version and
' a stored units option. GetAcadVersion feeds GetKeyVersion, whose key name GetKeyAppDataPath uses
' twice: first to read CurrentUnits, then to read the chosen path value.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Module RegistryUtilities
    ''' <summary>
    ''' Needs an active document, since it is used without a check.
    ''' </summary>
    Public ReadOnly Property ThisDrawing() As Autodesk.AutoCAD.Interop.AcadDocument
        Get
            Return Core.Application.DocumentManager.MdiActiveDocument.GetAcadDocument
        End Get
    End Property

    Public Function GetAcadVersion() As String
        Dim strVersion As String
        strVersion = ThisDrawing.Application.Version

        Return strVersion
    End Function

    Public Function GetKeyVersion() As String
        Dim strKey, strversion, str2 As String
        Dim strRetVal As String = ""

        str2 = ("-2")
        ' Only the first four characters are compared, so a version starting "18.2" gives
        ' "Reinf2012-2", while an unlisted version leaves the year empty and gives "Reinf-2".
        strversion = Left(GetAcadVersion(), 4)

        Select Case strversion
            Case "18.0"
                strRetVal = "2010"
            Case "18.1"
                strRetVal = "2011"
            Case "18.2"
                strRetVal = "2012"
            Case "19.0"
                strRetVal = "2013"
            Case "19.1"
                strRetVal = "2014"
            Case "20.0"
                strRetVal = "2015"
        End Select

        strRetVal = "Reinf" & strRetVal & str2

        strKey = strRetVal

        Return strKey
    End Function

    Public Function GetKeyAppDataPath() As String
        Dim strKeyVersion, strKeyPath, strKeyOption, strKeyValue, strKeyPathValue As String

        strKeyVersion = GetKeyVersion()

        strKeyPath = "HKEY_CURRENT_USER\Software\BelsaFen\" & strKeyVersion & "\Configuration\General"
        strKeyValue = ""
        strKeyPathValue = ""

        strKeyOption = My.Computer.Registry.GetValue(strKeyPath, "CurrentUnits", "")
        ' Any option other than "m", including an empty default, selects the "mm" value name.
        Select Case strKeyOption
            Case "m"
                strKeyValue = strKeyVersion & "AppDataPath"

            Case Else
                strKeyValue = strKeyVersion & "mmAppDataPath"
        End Select

        strKeyPath = "HKEY_CURRENT_USER\Software\BelsaFen\" & strKeyVersion

        ' Yields the default "" when that value name is absent.
        strKeyPathValue = My.Computer.Registry.GetValue(strKeyPath, strKeyValue, "")

        Return strKeyPathValue
    End Function

End Module
