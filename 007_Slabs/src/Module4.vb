' Manages the predefined Cfg.PlastTypes records stored in the binary file ZplTypes.dat. The file's
' folder is read from a registry value under the current user's per-version key, and the value
' name depends on whether Cfg.ufac is 0.001. CreatePredefinedTypes writes the ten built-in records
' from PlPredefinedTypes when the file is missing or a reset is asked for. GetPlastTypes calls it
' and then loads every record into Cfg.PlastTypeList, and SavePredefinedTypes writes that list
' back. Index 0 of Cfg.PlastTypeList never holds a record, so entries run from 1 to UBound.
Option Explicit On

Imports System.Windows.Forms
Module Module4
    ''' <summary>
    ''' Sets Ptype.Ptype to i and, for i from 1 to 10, fills the other fields from a fixed table.
    ''' Desc is AxLength and Bheight joined by '/', so case 8 gives '90/22.5'. Any other i leaves
    ''' those fields as they were.
    ''' </summary>
    Public Sub PlPredefinedTypes(ByRef i As Short, ByRef Ptype As Cfg.PlastTypes)
        Ptype.Ptype = i
        Select Case i
            Case 1
                Ptype.AxLength = 50
                Ptype.Bheight = 15
                Ptype.Blen = 10
                Ptype.BmLength = 13.5
                Ptype.FilRad = 0.5
                Ptype.Desc = "50/15"
            Case 2
                Ptype.AxLength = 50
                Ptype.Bheight = 19
                Ptype.Blen = 9
                Ptype.BmLength = 13.5
                Ptype.FilRad = 0.5
                Ptype.Desc = "50/19"
            Case 3
                Ptype.AxLength = 70
                Ptype.Bheight = 22
                Ptype.Blen = 12
                Ptype.BmLength = 18
                Ptype.FilRad = 6
                Ptype.Desc = "70/22"
            Case 4
                Ptype.AxLength = 70
                Ptype.Bheight = 27
                Ptype.Blen = 12
                Ptype.BmLength = 18
                Ptype.FilRad = 6
                Ptype.Desc = "70/27"
            Case 5
                Ptype.AxLength = 80
                Ptype.Bheight = 25
                Ptype.Blen = 12
                Ptype.BmLength = 20
                Ptype.FilRad = 6
                Ptype.Desc = "80/25"
            Case 6
                Ptype.AxLength = 80
                Ptype.Bheight = 30
                Ptype.Blen = 12.5
                Ptype.BmLength = 20
                Ptype.FilRad = 8
                Ptype.Desc = "80/30"
            Case 7
                Ptype.AxLength = 80
                Ptype.Bheight = 40
                Ptype.Blen = 12.5
                Ptype.BmLength = 22
                Ptype.FilRad = 8
                Ptype.Desc = "80/40"
            Case 8
                Ptype.AxLength = 90
                Ptype.Bheight = 22.5
                Ptype.Blen = 12.5
                Ptype.BmLength = 18.5
                Ptype.FilRad = 10
                Ptype.Desc = "90/22.5"
            Case 9
                Ptype.AxLength = 90
                Ptype.Bheight = 32.5
                Ptype.Blen = 12.5
                Ptype.BmLength = 20
                Ptype.FilRad = 10
                Ptype.Desc = "90/32.5"
            Case 10
                Ptype.AxLength = 90
                Ptype.Bheight = 42.5
                Ptype.Blen = 12.5
                Ptype.BmLength = 24
                Ptype.FilRad = 10
                Ptype.Desc = "90/42.5"
        End Select
    End Sub
    ''' <summary>
    ''' Reset deletes the file first so the ten built-in records replace any saved ones. Without
    ''' Reset, an existing file is left untouched.
    ''' </summary>
    Public Sub CreatePredefinedTypes(ByVal Reset As Boolean)
        Dim i As Short
        Dim ZplTypeFile As String
        Dim Ptype As Cfg.PlastTypes
        Dim App_Path As String
        Dim MyKey As String
        Dim VersionKey As String

        VersionKey = RegistryUtilities.GetKeyVersion()
        MyKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & VersionKey
        If Cfg.ufac = 0.001 Then
            App_Path = VersionKey & "AppDataPath"
        Else
            App_Path = VersionKey & "mmAppDataPath"
        End If
        App_Path = My.Computer.Registry.GetValue(MyKey, App_Path, "")
        ZplTypeFile = App_Path & "\ZplTypes.dat"

        ' From here on errors are ignored, so a missing folder or a locked file does not stop the
        ' caller, and FileClose(1) still runs.
        On Error Resume Next
        If Reset Then
            If System.IO.File.Exists(ZplTypeFile) Then
                System.IO.File.Delete(ZplTypeFile)
            End If
        End If
        If Not System.IO.File.Exists(ZplTypeFile) Then
            ' Uses fixed file number 1 rather than FreeFile. FilePut in binary mode writes the
            ' records back to back, one per type, in type order 1 to 10.
            FileOpen(1, ZplTypeFile, OpenMode.Binary, OpenAccess.Write)
            For i = 1 To 10
                PlPredefinedTypes(i, Ptype)
                FilePut(1, Ptype)
            Next
        End If
        FileClose(1)
    End Sub

    Public Sub GetPlastTypes()
        Dim FileNum As Short
        Dim ZplTypeFile As String
        Dim Ptype As Cfg.PlastTypes
        Dim App_Path As String
        Dim MyKey As String
        Dim VersionKey As String

        VersionKey = RegistryUtilities.GetKeyVersion()
        MyKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & VersionKey
        If Cfg.ufac = 0.001 Then
            App_Path = VersionKey & "AppDataPath"
        Else
            App_Path = VersionKey & "mmAppDataPath"
        End If
        App_Path = My.Computer.Registry.GetValue(MyKey, App_Path, "")

        ' Makes sure the file exists before it is opened for reading.
        CreatePredefinedTypes(False)

        ' Slot 0 stays empty so that record n of the file lands at index n and UBound equals the
        ' number of records.
        ReDim Cfg.PlastTypeList(0)

        ZplTypeFile = App_Path & "\ZplTypes.dat"
        FileNum = FreeFile()
        FileOpen(FileNum, ZplTypeFile, OpenMode.Binary, OpenAccess.Read)
        Dim eof As Boolean = False
        Try
            ' Reads until FileGet throws EndOfStreamException at the end of the file. That
            ' exception is the loop's only exit, and the file is closed only in that handler.
            Do While eof = False
                FileGet(FileNum, Ptype)
                ReDim Preserve Cfg.PlastTypeList(UBound(Cfg.PlastTypeList) + 1)
                Cfg.PlastTypeList(UBound(Cfg.PlastTypeList)) = Ptype
            Loop
        Catch ex As System.IO.EndOfStreamException
            FileClose(FileNum)
        End Try
        Ptype = Nothing
    End Sub
    Public Sub SavePredefinedTypes()
        Dim i As Short
        Dim App_Path As String
        Dim ZplTypeFile As String
        Dim MyKey As String
        Dim VersionKey As String
        Dim NoOfTypes As Short
        Dim Ptype As Cfg.PlastTypes

        VersionKey = RegistryUtilities.GetKeyVersion()
        MyKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & VersionKey
        If Cfg.ufac = 0.001 Then
            App_Path = VersionKey & "AppDataPath"
        Else
            App_Path = VersionKey & "mmAppDataPath"
        End If
        App_Path = My.Computer.Registry.GetValue(MyKey, App_Path, "")
        ZplTypeFile = App_Path & "\ZplTypes.dat"

        ' Because index 0 is unused, UBound is the record count, and an array holding only slot 0
        ' produces an empty file.
        NoOfTypes = UBound(Cfg.PlastTypeList)

        If System.IO.File.Exists(ZplTypeFile) Then
            System.IO.File.Delete(ZplTypeFile)
        End If
        ' Writes through fixed file number 1, so no other file may hold that number while saving.
        FileOpen(1, ZplTypeFile, OpenMode.Binary, OpenAccess.Write)
        For i = 1 To NoOfTypes
            Ptype = Cfg.PlastTypeList(i)
            FilePut(1, Ptype)
        Next
        FileClose(1)

    End Sub
End Module
