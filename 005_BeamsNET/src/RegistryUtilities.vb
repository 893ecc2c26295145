' Finds the application data folder for the current user in the Windows registry and exposes the
' active ZWCAD document and its application version. GetKeyAppDataPath takes the stored units
' setting first, then uses it to choose which value name to read under the version key that
' GetKeyVersion supplies.
Imports System.ComponentModel
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.Geometry
Imports ZwSoft.ZwCAD.Internal
Module RegistryUtilities
    Public ReadOnly Property ThisDrawing() As Global.ZWCAD.ZcadDocument
        Get
            ' Evaluated on each access, so it always follows whichever drawing is currently
            ' active.
            Return Core.Application.DocumentManager.MdiActiveDocument.ZcadDocument()
        End Get
    End Property

    Public Function GetAcadVersion() As String
        GetAcadVersion = ThisDrawing.Application.Version
    End Function

    Public Function GetKeyVersion() As String
        GetKeyVersion = "Reinf2026-2Z"
    End Function

    Public Function GetKeyAppDataPath() As String
        Dim volKeyCurrentUser As String, keyCurrentUserVersion As String, volKeyValueNameCurrentUser As String
        keyCurrentUserVersion = GetKeyVersion()
        volKeyCurrentUser = "HKEY_CURRENT_USER\Software\BelsaFen\" & keyCurrentUserVersion & "\Configuration\General"
        volKeyValueNameCurrentUser = "CurrentUnits"
        Dim TempValue As String
        TempValue = My.Computer.Registry.GetValue(volKeyCurrentUser, volKeyValueNameCurrentUser, "")
        ' Only an exact "m" selects the plain value name; a missing value, a missing key or any
        ' other units text falls to the mm-prefixed name.
        If TempValue = "m" Then
            volKeyValueNameCurrentUser = keyCurrentUserVersion & "AppDataPath"
        Else
            volKeyValueNameCurrentUser = keyCurrentUserVersion & "mmAppDataPath"
        End If
        volKeyCurrentUser = "HKEY_CURRENT_USER\Software\BelsaFen\" & keyCurrentUserVersion
        ' Reads from the version key itself, one level above Configuration\General, yielding ""
        ' when the value is absent.
        GetKeyAppDataPath = My.Computer.Registry.GetValue(volKeyCurrentUser, volKeyValueNameCurrentUser, "")
    End Function
End Module
