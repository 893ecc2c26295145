Option Explicit On

Imports System
Imports System.IO

''' <summary>
''' Helpers that locate the program's configuration, its registry values and its license file. Most
''' registry reads first derive the application key name through Get_KeyCurrentApp, which reads
''' KeyStartZ.cfg again on every call.
''' </summary>
Module RegistryUtilities
    ''' <summary>
    ''' Reads the first three lines of KeyStartZ.cfg into the ByRef arguments, keeping the text
    ''' after each line's first colon. It returns False after a message when the file cannot be
    ''' found or read, or has fewer than three lines, because a missing line is Nothing and its
    ''' Substring call throws.
    ''' </summary>
    Function Get_KeyStartCfg(ByRef Version As String, ByRef App As String, ByRef Units As String) As Boolean
        Dim RootDir As String
        Dim Pos As Integer
        Try
            RootDir = VB_FindFile("KeyStartZ.cfg")
            ' Read Setup File
            Using MyinputFile As StreamReader = New StreamReader(RootDir)
            ' Version
            Version = MyinputFile.ReadLine
            ' InStr is 1-based, so Pos+1 as a 0-based Substring start skips the colon and one more
            ' character: 'Version: 5' gives Pos 8 and keeps '5'.
            Pos = InStr(Version, ":")
            Version = Version.Substring(Pos + 1)
            ' App
            App = MyinputFile.ReadLine
            Pos = InStr(App, ":")
            App = App.Substring(Pos + 1)
            ' Units
            Units = MyinputFile.ReadLine
            Pos = InStr(Units, ":")
            Units = Units.Substring(Pos + 1)
            ' Close stream
            MyinputFile.Close()
            End Using
            ' Normal return
            Get_KeyStartCfg = True
        Catch e As Exception
            ' Every failure lands here with the same message, not only a missing file.
            MsgBox("Cannot find the configuration file!", MsgBoxStyle.Critical)
            Get_KeyStartCfg = False
        End Try
    End Function

    ''' <summary>
    ''' Asks the host's file search for the full path of FileName, passing the active drawing's
    ''' database, so an open active document is needed.
    ''' </summary>
    Function VB_FindFile(ByVal FileName As String) As String
        Dim MyDwg As ZwSoft.ZwCAD.ApplicationServices.Document = ZwSoft.ZwCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
        VB_FindFile = ZwSoft.ZwCAD.DatabaseServices.HostApplicationServices.Current.FindFile(FileName, MyDwg.Database, ZwSoft.ZwCAD.DatabaseServices.FindFileHint.Default)
    End Function

    ''' <summary>
    ''' Parses the file the same way as Get_KeyStartCfg but silently: any failure returns an empty
    ''' string, which every caller here treats as no application.
    ''' </summary>
    Function Get_KeyCurrentApp() As String
        ' Get App name for Path Registry
        Dim RootDir As String, App As String, Version As String, Units As String
        Dim Pos As Integer
        ' Read Setup File
        Try
            RootDir = VB_FindFile("KeyStartZ.cfg")
            Using MyinputFile As System.IO.StreamReader = New System.IO.StreamReader(RootDir)
            '   Version
            Version = MyinputFile.ReadLine
            Pos = InStr(Version, ":")
            Version = Version.Substring(Pos + 1)
            ' App
            App = MyinputFile.ReadLine
            Pos = InStr(App, ":")
            App = App.Substring(Pos + 1)
            '   Units
            Units = MyinputFile.ReadLine
            Pos = InStr(Units, ":")
            Units = Units.Substring(Pos + 1)
            ' Close stream
            MyinputFile.Close()
            End Using
            ' Get App
            Get_KeyCurrentApp = "Reinf" & Version
            ' The key name is 'Reinf' plus the version, with 'mm' appended for any unit other than
            ' exactly 'm': version '5' with units 'cm' gives 'Reinf5mm', and with 'm' gives
            ' 'Reinf5'.
            If Units <> "m" Then Get_KeyCurrentApp = Get_KeyCurrentApp + "mm"
        Catch ex As Exception
            Get_KeyCurrentApp = ""
        End Try
    End Function

    ''' <summary>
    ''' True only when a value named &lt;App&gt;Path exists under the current user's CadSystems key.
    ''' GetKeyPath and GetKeyRelease use this to choose between the per-user key and the
    ''' machine-wide key.
    ''' </summary>
    Function CheckIfNotAdminUser() As Boolean
        Dim Current_App As String, Key_Name As String, RegistryCU As String, ClsidKey As Object
        CheckIfNotAdminUser = False
        Current_App = Get_KeyCurrentApp()
        If Current_App <> "" Then
            Key_Name = Current_App + "Path"
            RegistryCU = "HKEY_CURRENT_USER\SOFTWARE\CadSystems\" + Current_App
            ClsidKey = My.Computer.Registry.GetValue(RegistryCU, Key_Name, Nothing)
            If ClsidKey <> Nothing Then
                CheckIfNotAdminUser = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the &lt;App&gt;Path value, for example 'Reinf5mmPath', as text, or an empty string
    ''' when the app name or the value is missing.
    ''' </summary>
    Function GetKeyPath() As String
        Dim Current_App As String, Key_Name As String, RegistryLM As String, ClsidKey As Object
        GetKeyPath = ""
        Current_App = Get_KeyCurrentApp()
        If Current_App <> "" Then
            Key_Name = Current_App + "Path"
            If CheckIfNotAdminUser() Then
                RegistryLM = "HKEY_CURRENT_USER\Software\CadSystems\" + Current_App
            Else
                ' Fallback to the 32-bit registry view of the machine-wide key, used when no
                ' per-user value exists.
                RegistryLM = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\CadSystems\" + Current_App
            End If
            ClsidKey = My.Computer.Registry.GetValue(RegistryLM, Key_Name, Nothing)
            If ClsidKey <> Nothing Then
                GetKeyPath = ClsidKey.ToString
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads &lt;App&gt;AppDataPath from the current-user key only, empty when absent.
    ''' CreateAboutFile writes into this folder, and GetCustomerData looks for the license file in
    ''' its parent.
    ''' </summary>
    Function GetKeyAppdataPath() As String
        Dim Current_App As String, Key_Name As String, RegistryCU As String, ClsidKey As Object
        GetKeyAppdataPath = ""
        Current_App = Get_KeyCurrentApp()
        If Current_App <> "" Then
            Key_Name = Current_App + "AppDataPath"
            RegistryCU = "HKEY_CURRENT_USER\Software\CadSystems\" + Current_App
            ClsidKey = My.Computer.Registry.GetValue(RegistryCU, Key_Name, Nothing)
            If ClsidKey <> Nothing Then
                GetKeyAppdataPath = ClsidKey
            End If
        End If
    End Function

    Function Key_GetSlRegistryPath() As String
        'This function determines the Registry Path to find or store the License parameters
        Key_GetSlRegistryPath = "HKEY_CURRENT_USER\Software\CadSystems\Allcad\"
    End Function

    ''' <summary>
    ''' A missing 'Top' value yields Nothing, which VB string comparison treats as equal to an empty
    ''' string, so GetCustomerData's test against "" catches it.
    ''' </summary>
    Function Key_GetLicDays() As String
        ' Get the Old formatted Registry (version 3 and numeric license)
        Dim RegKey As String
        RegKey = Key_GetSlRegistryPath()
        Key_GetLicDays = My.Computer.Registry.GetValue(RegKey, "Top", Nothing)
    End Function

    ''' <summary>
    ''' Fills the shared license variables from the comma-separated 'Data' value and returns True,
    ''' or returns False when that value is missing or empty.
    ''' </summary>
    Function Key_GetLicData() As Boolean
        ' Get the Old formatted Registry (version 3 and numeric license)
        Dim RegKey As String, Temp As String, TmpList() As String
        RegKey = Key_GetSlRegistryPath()
        Temp = My.Computer.Registry.GetValue(RegKey, "Data", Nothing)
        If Temp = "" Then
            Key_GetLicData = False
        Else
            Key_GetLicData = True
            ' GetSubStrings drops empty fields, so at least four non-empty fields are needed, in
            ' the order name, serial, modules, type; 'a,,b,c,d' still yields four.
            TmpList = GetSubStrings(Temp, ",")
            CustomerName = TmpList(0)
            CustomerSN = TmpList(1)
            Modules = TmpList(2)
            LicType = TmpList(3)
            ' The serial is kept in its EncodeSimple form, the same form GetCustomerData stores
            ' for the SN line.
            CustomerSN = EncodeSimple(CustomerSN)
            LicType = LicType.Substring(0, 1)
            LicDays = Key_GetLicDays()
        End If
    End Function

    ''' <summary>
    ''' Same key choice as GetKeyPath, but reads the fixed value name 'Release'.
    ''' </summary>
    Function GetKeyRelease() As String
        Dim Current_App As String, Key_Name As String, RegistryLM As String, ClsidKey As Object
        GetKeyRelease = ""
        Current_App = Get_KeyCurrentApp()
        If Current_App <> "" Then
            Key_Name = "Release"
            If CheckIfNotAdminUser() Then
                RegistryLM = "HKEY_CURRENT_USER\Software\CadSystems\" + Current_App
            Else
                RegistryLM = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\CadSystems\" + Current_App
            End If
            ClsidKey = My.Computer.Registry.GetValue(RegistryLM, Key_Name, Nothing)
            If ClsidKey <> Nothing Then
                GetKeyRelease = ClsidKey.ToString
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns a compact timestamp of the last write of Fname inside the GetKeyPath folder, or an
    ''' empty string when the file does not exist.
    ''' </summary>
    Function GetFileData(ByVal Fname As String) As String
        Dim Path As String
        Dim MyFile As FileInfo
        Dim LastModifiedDate As Date
        Dim SmY, SmM, SmD, SmH, SmMM As String
        Path = GetKeyPath() & "\" & Fname
        If File.Exists(Path) Then
            MyFile = New FileInfo(Path)
            LastModifiedDate = MyFile.LastWriteTime
            SmY = LastModifiedDate.Year
            SmM = LastModifiedDate.Month
            SmD = LastModifiedDate.Day
            SmH = LastModifiedDate.Hour
            SmMM = LastModifiedDate.Minute
            ' The year was converted to text, so Substring(2) keeps the last two digits of a
            ' four-digit year.
            SmY = SmY.Substring(2)
            ' Parts are joined with no separator or zero padding: day 5, month 3, year digits
            ' 'yy', hour 9, minute 7 give '53yy97'.
            GetFileData = SmD & SmM & SmY & SmH & SmMM
        Else
            GetFileData = ""
        End If
    End Function

    ''' <summary>
    ''' Parses KeyReinfLicz.lic into the shared customer variables. It returns False on any
    ''' exception, including a missing AppData value or a missing file.
    ''' </summary>
    Function GetCustomerData() As Boolean
        Dim Text As String, PathAppData As String, PathLic As String
        Dim FINFO() As String, Lenght As Short, j As Short, t As Integer
        Dim info As String
        Try
            ' The last path segment is dropped, so the license is looked for in the parent of the
            ' AppData folder: 'X\Y\Z' gives 'X\Y\KeyReinfLicz.lic'.
            FINFO = GetKeyAppdataPath().Split("\")
            Lenght = FINFO.Length
            PathLic = ""
            For j = 0 To Lenght - 2
                PathLic = PathLic & FINFO(j) & "\"
            Next
            PathLic = PathLic & "KeyReinfLicz.lic"
            PathAppData = VB_FindFile(PathLic)
            Dim MyinputFile As System.IO.StreamReader = New System.IO.StreamReader(PathAppData, System.Text.Encoding.Default)
            Do
                Text = MyinputFile.ReadLine()
                If Text Is Nothing Then Exit Do
                ' Lines starting with ';' are skipped. Each tag test takes a fixed-length prefix,
                ' so an empty line, or one shorter than the tag being tested, throws and ends the
                ' read with False.
                If Text.Substring(0, 1) <> ";" Then
                    ' The value text starts one character after the tag, skipping a separator such
                    ' as a space.
                    If Text.Substring(0, 5) = "User:" Then
                        CustomerName = Text.Substring(6)
                    ElseIf Text.Substring(0, 3) = "SN:" Then
                        ' Only the first eight decoded characters form the serial.
                        CustomerSN = Decode(Text.Substring(4)).Substring(0, 8)
                        CustomerSN = EncodeSimple(CustomerSN)
                    ElseIf Text.Substring(0, 7) = "Module:" Then
                        ' In the decoded module text, characters 0-1 are the modules, character 2
                        ' is the license type, and 3-4 are a month count turned into days at 30
                        ' per month, so '12' gives 360.
                        info = Decode(Text.Substring(8))
                        Modules = info.Substring(0, 2)
                        LicType = info.Substring(2, 1)
                        t = CInt(info.Substring(3, 2)) * 30
                        LicDays = Key_GetLicDays()  ' Check for an exact number of LicDays in Registry
                        ' The registry count wins; the figure from the file is used only when
                        ' 'Top' is missing or empty.
                        If LicDays = "" Then LicDays = t.ToString
                    End If
                End If
            Loop Until Text Is Nothing
            ' Close The file
            MyinputFile.Close()
            ' Normal return
            GetCustomerData = True
        Catch e As Exception
            GetCustomerData = False
        End Try
    End Function

    ' Create a new KeyReinfAbout.txt file
    Sub CreateAboutFile(ByVal NewForm As Form1)
        Dim AboutFile As String, AppDataPath As String
        Dim tmpMessage As String
        Dim objWriter As StreamWriter
        ' Writes a fresh report of the values shown on NewForm into the AppData folder, with Greek
        ' labels, then confirms with a message box. Nothing is written when the AppData path is
        ' unknown.
        AppDataPath = GetKeyAppdataPath()
        If AppDataPath <> "" Then
            AboutFile = AppDataPath + "\KeyReinfAbout.txt"
            ' Delete the file if it exists.
            If File.Exists(AboutFile) Then
                ' Deleting first makes the append-mode writer below start from an empty file.
                File.Delete(AboutFile)
            End If
            'Create the file.
            objWriter = New StreamWriter(AboutFile, True)
            tmpMessage = "Ημερομηνία δημιουργίας του αρχείου:"
            objWriter.WriteLine(tmpMessage)
            tmpMessage = Date.Now.ToString
            objWriter.WriteLine(tmpMessage)
            objWriter.WriteLine()
            tmpMessage = "Έκδοση του προγράμματος: " + NewForm.VersionBox.Text
            objWriter.WriteLine(tmpMessage)
            tmpMessage = "Ημερομηνία έκδοσης: " + NewForm.DateBox.Text
            objWriter.WriteLine(tmpMessage)
            tmpMessage = "Serial Number: " + NewForm.SerialNumberBox.Text
            objWriter.WriteLine(tmpMessage)
            tmpMessage = "Δικαιούχος: " + NewForm.CustomerBox.Text
            objWriter.WriteLine(tmpMessage)
            tmpMessage = "Modules: " + Environment.NewLine + NewForm.ModuleBox.Text
            objWriter.WriteLine(tmpMessage)
            'Close the file.
            objWriter.Close()
            MsgBox("Το αρχείο καταγραφής των πληροφοριών του προγράμματος δημιουργήθηκε με επιτυχία!" + Environment.NewLine + "  - Όνομα αρχείου: " + AboutFile, MsgBoxStyle.Information)
        Else
            MsgBox("Error: cannot retrieve Key Application Data path!", MsgBoxStyle.Critical)
        End If
    End Sub


End Module
