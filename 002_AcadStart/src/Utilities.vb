''' <summary>
''' Finds the installed CAD applications of two families in the Windows registry, fills Form1's
''' application combo box and profile list, and reads and writes the user's current profile and
''' last-launched choice. GetAllAcad runs first. It fills module-level parallel arrays and counters,
''' one row per registered installation, with slot 0 left empty. Acad rows come before Zcad rows, in
''' the same order as Combo1's items. GetApplicationProfiles then takes a 1-based position in that
''' combined order, sets CurrentAcad and CurrentApp, and calls the matching profile reader, which
''' fills List1 and stores the install folder in Apath or Zpath. Fatal registry failures end the
''' whole application with End.
''' </summary>
Module Utilities

    'Esternal Variables
    Public Apath As String
    ''' <summary>
    ''' Name of a release key: first the CurVer value read by GetAllAcad, later replaced by the
    ''' release of the selected entry in GetApplicationProfiles.
    ''' </summary>
    Public CurrentAcad As String
    ''' <summary>
    ''' Subkey under the release in CurrentAcad: set from that release's own CurVer value, later
    ''' replaced by the registered subkey of the selected entry.
    ''' </summary>
    Public CurrentApp As String
    ''' <summary>
    ''' Release key for each registered Acad entry, parallel to AllAcadRegistered; slot 0 stays
    ''' empty, so entry k is at index k in both.
    ''' </summary>
    Public AllAcadVersions() As String
    Public AllAcadRegistered() As String
    Public FileList() As String
    'Internal Variables
    Public ErrComment As String

    'ZWCAD related variables
    Public Zpath As String
    ''' <summary>
    ''' Zcad counterparts of the two arrays above, filled the same way and also indexed from 1.
    ''' </summary>
    Public AllZcadVersions() As String
    Public AllZcadRegistered() As String

    'Common variables (both applications)
    Public AllCADVersions() As String
    ''' <summary>
    ''' Count of filled Acad entries; GetApplicationProfiles uses it to split a combined position
    ''' between the Acad and Zcad arrays.
    ''' </summary>
    Public AcadNumber As Integer
    Public ZcadNumber As Integer

    'Searches the registry for both AutoCAD and ZWCAD
    Public Function GetAllAcad() As String
        Dim err_No As Long
        Dim RetVal As Boolean, RetVal1 As Boolean
        Dim SubKeys() As String, SubKeys1() As String
        Dim SubKeysAcad() As String, SubKeysZcad() As String
        Dim SubKeyName As String, SubKeyName1 As String
        Dim ProdVal1 As String, ReadRes As String, CurrentZcad As String
        Dim ProgramType As String, ProgramRel As String
        Dim SubKeys_n() As String, SubKeysAcad_n() As String, SubKeysZcad_n() As String
        Dim RegPath1 As String, RegPath2 As String
        Dim Indx1 As Integer, Acad_End As Integer, Zcad_End As Integer
        Dim i As Integer, i1 As Integer


        ' Returns "1" once either family's branch completes, and stays empty when a family key was
        ' read but has no subkeys past index 0.
        GetAllAcad = ""
        ErrComment = ""
        ' Any runtime error below jumps to error2, which shows the error and ends the application.
        On Error GoTo error2
        AcadNumber = 0
        ZcadNumber = 0

        'set Registry name
        SubKeyName = "Software\Autodesk\AutoCAD"
        'check existing keys
        RetVal = Cad_GetRegistrySubkeys(HKEY_CURRENT_USER, SubKeyName, SubKeys, err_No)


        SubKeyName1 = "Software\ZWSOFT\ZWCAD"
        RetVal1 = Cad_GetRegistrySubkeys(HKEY_CURRENT_USER, SubKeyName1, SubKeys1, err_No)

        ' Neither family key could be read, so there is nothing to offer and the program stops
        ' through error1.
        If RetVal = False And RetVal1 = False Then
            MsgBox("ZalbeNo error(1): Δεν βρέθηκαν CAD εφαρμογές συμβατές με τους Οπλισμούς!", vbCritical)
            GoTo error1
        End If


        ' Every subkey loop in this method starts at index 1, so element 0 of a returned subkey
        ' array is never examined.
        If RetVal = True And UBound(SubKeys) > 0 Then
            'find current AutoCAD version
            RetVal = Cad_GetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "CurVer", CurrentAcad, "", err_No)
            If RetVal = False Then
                MsgBox("ZalbeNo error(2): cannot read AutoCAD current version!", vbCritical)
                GoTo error1
            End If


            'R14 Case
            If CurrentAcad = "" Then
                MsgBox("ZalbeNo error(3): cannot detect current AutoCAD version from registry!", vbCritical)
                GoTo error2
            End If

            'find all AutoCAD Versions (Rx.x)
            SubKeysAcad = {"AutoCAD Versions"}
            ' Keeps only release keys whose names start with R1 or R2 and appends them after the
            ' placeholder at index 0.
            For i = 1 To UBound(SubKeys)
                If Left(SubKeys(i), 2) = "R1" Or Left(SubKeys(i), 2) = "R2" Then
                    ReDim Preserve SubKeysAcad(UBound(SubKeysAcad) + 1)
                    SubKeysAcad(UBound(SubKeysAcad)) = SubKeys(i)
                End If
            Next i


            'find installed CAD Versions
            'and List only the AutoCAD versions
            AllCADVersions = {"CAD Versions"}
            ' Applies the same filter again, this time into the shared AllCADVersions list with
            ' its own placeholder.
            For i = 1 To UBound(SubKeys)
                If Left(SubKeys(i), 2) = "R1" Or Left(SubKeys(i), 2) = "R2" Then
                    ReDim Preserve AllCADVersions(UBound(AllCADVersions) + 1)
                    AllCADVersions(UBound(AllCADVersions)) = SubKeys(i)
                End If
            Next i

            'find the release of the current AutoCAD version
            Acad_End = UBound(SubKeysAcad)
            ' Reads each release's CurVer. Only the release whose key equals CurrentAcad sets
            ' CurrentApp, and any failed read is fatal.
            For i = 1 To Acad_End
                ProgramType = SubKeysAcad(i)
                RegPath1 = SubKeyName & "\" & ProgramType
                ReadRes = ""
                RetVal = Cad_GetRegistryValue(HKEY_CURRENT_USER, RegPath1, "CurVer", ReadRes, "", err_No)
                If RetVal = False Then
                    MsgBox("ZalbeNo error(5): cannot read AutoCAD current version!", vbCritical)
                    GoTo error1
                End If
                If ProgramType = CurrentAcad Then
                    CurrentApp = ReadRes
                End If
            Next i

            ' find ProductName for autoCAD 
            ReDim SubKeysAcad_n(0)
            ReDim AllAcadRegistered(0)
            ReDim AllAcadVersions(0)
            ' For every release, each machine-wide subkey whose ProductName is non-empty and does
            ' not contain "Help" becomes one entry. The three arrays grow together, so index k
            ' describes the same entry in each. Example: two releases with 2 and 1 qualifying
            ' subkeys give AcadNumber 3.
            For i = 1 To Acad_End
                ProgramType = SubKeysAcad(i)
                RegPath1 = SubKeyName & "\" & ProgramType
                RetVal = Cad_GetRegistrySubkeys(HKEY_LOCAL_MACHINE, RegPath1, SubKeys_n, err_No)
                ' An unreadable machine-wide release key is not fatal: it is noted in ErrComment
                ' and that release is skipped.
                If RetVal = False Then
                    ErrComment = "Error(6): Acad " & ProgramType
                Else
                    For i1 = 1 To UBound(SubKeys_n)
                        ProgramRel = SubKeys_n(i1)
                        RegPath2 = RegPath1 & "\" & ProgramRel
                        RetVal = Cad_GetRegistryValue(HKEY_LOCAL_MACHINE, RegPath2, "ProductName", ProdVal1, "", err_No)
                        If RetVal = False Then
                            MsgBox("ZalbeNo error(8): cannot read AutoCAD Product Name!", vbCritical)
                            GoTo error1
                        End If
                        If ProdVal1 <> "" And ProdVal1.IndexOf("Help") = -1 Then
                            ReDim Preserve SubKeysAcad_n(UBound(SubKeysAcad_n) + 1)
                            ReDim Preserve AllAcadRegistered(UBound(AllAcadRegistered) + 1)
                            ReDim Preserve AllAcadVersions(UBound(AllAcadVersions) + 1)
                            SubKeysAcad_n(UBound(SubKeysAcad_n)) = ProdVal1
                            AllAcadRegistered(UBound(AllAcadRegistered)) = ProgramRel
                            AllAcadVersions(UBound(AllAcadVersions)) = ProgramType
                            AcadNumber = AcadNumber + 1
                        End If
                    Next i1
                End If
            Next i


            Acad_End = UBound(SubKeysAcad_n)
            For i = 1 To Acad_End
                ' Combo item k (0-based) matches array slot k+1, which keeps combo positions lined
                ' up with the arrays.
                Form1.Combo1.Items.Add(SubKeysAcad_n(i))
            Next i
            GetAllAcad = "1"

        End If

        'Search for Zwcad
        If RetVal1 = True And UBound(SubKeys1) > 0 Then
            'find current ZWCAD version
            RetVal = Cad_GetRegistryValue(HKEY_CURRENT_USER, SubKeyName1, "CurVer", CurrentZcad, "", err_No)
            If RetVal = False Then
                MsgBox("ZalbeNo error(2): cannot read ZWCAD current version!", vbCritical)
                GoTo error1
            End If


            'R14 Case
            If CurrentZcad = "" Then
                MsgBox("ZalbeNo error(3): cannot detect current ZWCAD version from registry!", vbCritical)
                GoTo error2
            End If
            SubKeysZcad = {"ZWCAD Versions"}
            For i = 1 To UBound(SubKeys1)
                ' Zcad release keys are taken to be the ones whose names start with "20".
                If Left(SubKeys1(i), 2) = "20" Then
                    ReDim Preserve SubKeysZcad(UBound(SubKeysZcad) + 1)
                    SubKeysZcad(UBound(SubKeysZcad)) = SubKeys1(i)
                End If
            Next i

            'if Autocad not installed init AllCADVersions
            If AcadNumber = 0 Then
                AllCADVersions = {"CAD Versions"}
            End If
            ' find ProductName for Zwcad 
            ReDim SubKeysZcad_n(0)
            ReDim AllZcadRegistered(0)
            ReDim AllZcadVersions(0)
            Zcad_End = UBound(SubKeysZcad)
            For i = 1 To Zcad_End
                ProgramType = SubKeysZcad(i)
                RegPath1 = SubKeyName1 & "\" & ProgramType
                RetVal = Cad_GetRegistrySubkeys(HKEY_LOCAL_MACHINE, RegPath1, SubKeys_n, err_No)
                If RetVal = False Then
                    ErrComment = "Error(6): Zwcad " & ProgramType
                Else
                    ' No ProductName is read for Zcad. Every subkey of a release gets the same
                    ' label built from the release key, so one release can add several identical
                    ' combo items.
                    ProdVal1 = "ZWCAD " & ProgramType
                    For i1 = 1 To UBound(SubKeys_n)
                        ProgramRel = SubKeys_n(i1)
                        ReDim Preserve SubKeysZcad_n(UBound(SubKeysZcad_n) + 1)
                        ReDim Preserve AllZcadRegistered(UBound(AllZcadRegistered) + 1)
                        ReDim Preserve AllZcadVersions(UBound(AllZcadVersions) + 1)

                        SubKeysZcad_n(UBound(SubKeysZcad_n)) = ProdVal1
                        AllZcadRegistered(UBound(AllZcadRegistered)) = ProgramRel
                        AllZcadVersions(UBound(AllZcadVersions)) = ProgramType
                        ZcadNumber = ZcadNumber + 1
                    Next i1
                End If
            Next i

            ' Zcad items are added after the Acad items, so combo index AcadNumber is the first
            ' Zcad entry.
            Zcad_End = UBound(SubKeysZcad_n)
            For i = 1 To Zcad_End
                Form1.Combo1.Items.Add(SubKeysZcad_n(i))
            Next i
            Indx1 = GetLastUsedAcad()
            ' Clamps a stored index that lies past the list to the last item. For example, a
            ' stored 5 with 3 items selects index 2.
            If Indx1 >= Form1.Combo1.Items.Count - 1 Then
                Indx1 = Form1.Combo1.Items.Count - 1
            End If
            Form1.Combo1.SelectedIndex = Indx1
            GetAllAcad = "1"
        End If

        ' With zero or one item there is nothing to choose, so the combo is disabled and the
        ' single item, if any, is selected. Otherwise the last-used index is applied again, which
        ' also covers the case where only the Acad branch ran.
        If Form1.Combo1.Items.Count < 2 Then
            If Form1.Combo1.Items.Count > 0 Then Form1.Combo1.SelectedIndex = 0
            ' Disable Combo1 control if no more than one AutoCAD version installed 
            Form1.Combo1.Enabled = False
        Else
            Indx1 = GetLastUsedAcad()
            If Indx1 >= Form1.Combo1.Items.Count - 1 Then
                Indx1 = Form1.Combo1.Items.Count - 1
            End If
            Form1.Combo1.SelectedIndex = Indx1
        End If

        Exit Function
    error1:
        ' err_No holds the code left by the last registry call. The message appears only when that
        ' code is positive, and End terminates the application in either case.
        If err_No > 0 Then
            MsgBox("Registry Error" & Str(err_No), vbOKOnly + vbCritical + vbOKOnly, "Application Terminated")
        End If
        End
    error2:
        MsgBox("Error:" & Str(Err.Number) & ": " & Err.Description() & "!", vbOKOnly + vbCritical + vbOKOnly, "Application Terminated")
        End
    End Function

    Public Function GetLastUsedAcad() As Integer

        Dim sValue As String
        Dim RetVal As Boolean, err_No As Long
        Dim SubKeyName As String

        SubKeyName = "Software\BelsaFen\Applications\Zalbeno"
        ' Reads the last-launched value from the application's settings key, with a default of "0"
        ' so that a missing value gives index 0.
        RetVal = Cad_GetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "LastLaunched", sValue, "0", err_No)
        ' Val parses the leading number and skips leading spaces, which is how the padded text
        ' written by SaveLastUsedAcad reads back.
        GetLastUsedAcad = CInt(Val(sValue))

    End Function

    Public Sub SaveLastUsedAcad(i As Integer)
        Dim RetVal As Boolean, err_No As Long
        Dim SubKeyName As String

        SubKeyName = "Software\BelsaFen\Applications\Zalbeno"
        ' Str puts a leading space before non-negative numbers (3 becomes " 3"), and
        ' GetLastUsedAcad's Val still reads it as 3.
        RetVal = Cad_SetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "LastLaunched", Str(i), True, err_No)

    End Sub

    Public Sub GetApplicationProfiles(i As Integer)
        Dim App As String
        Dim Reg As String
        ' Positions up to AcadNumber index the Acad arrays directly, and higher positions are
        ' shifted down by AcadNumber into the Zcad arrays. Example: with AcadNumber 2, position 3
        ' gives Zcad slot 1. The parameter is ByVal by default, so the shift does not change the
        ' caller's variable.
        If i <= AcadNumber Then
            App = AllAcadVersions(i)
            Reg = AllAcadRegistered(i)
            Call GetAcadProfiles(App & "\" & Reg)
        Else
            i = i - AcadNumber
            App = AllZcadVersions(i)
            Reg = AllZcadRegistered(i)
            Call GetZcadProfiles(App & "\" & Reg)
        End If

        ' After this, CurrentAcad and CurrentApp name the release and subkey of the selected
        ' entry, the same pair that was joined to build the profile path.
        CurrentAcad = App
        CurrentApp = Reg
    End Sub

    Public Function GetAcadProfiles(ByVal AppPath As String) As String

        Dim SubKeyName As String, Profile As String, CurrentProfile As String, SubKeys() As String
        Dim err_No As Long, RetVal As Boolean, i As Integer, nSub As Integer, ProfileSpot As Integer
        ' This local ErrComment hides the module field and is never changed, so every path that
        ' returns gives an empty string.
        Dim ErrComment As String

        On Error GoTo error1

        ErrComment = ""

        ' get AcadLocation value from registry. This value tell's the path of Application   
        SubKeyName = "Software\Autodesk\AutoCAD\" & AppPath
        ' Stores the install folder in the module-level Apath. If that value cannot be read, the
        ' profile list is left as it was.
        RetVal = Cad_GetRegistryValue(HKEY_LOCAL_MACHINE, SubKeyName, "AcadLocation", Apath, "", err_No)
        If RetVal = True Then
            SubKeyName = "Software\Autodesk\AutoCAD\" & AppPath & "\Profiles" 'Profiles directories is parent directory and not accesible from AutoCAD program directoy. 
            RetVal = Cad_GetRegistrySubkeys(HKEY_CURRENT_USER, SubKeyName, SubKeys, err_No)
            If RetVal = False Then
                MsgBox("Error: no profiles were found!!!", vbOKOnly + vbCritical)
                GetAcadProfiles = ErrComment
            Else
                ' An empty value name reads the default value of the Profiles key, which holds the
                ' current profile name; AcadMakeProfileCurrent writes that same value.
                RetVal = Cad_GetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "", CurrentProfile, "", err_No)
                If RetVal = False Then
                    MsgBox("Error: cannot read current profile!!!", vbOKOnly + vbCritical)
                    GetAcadProfiles = ErrComment
                Else
                    Form1.List1.Items.Clear()
                    nSub = UBound(SubKeys)

                    For i = 1 To nSub
                        Profile = SubKeys(i)
                        Form1.List1.Items.Add(Profile)
                        If Profile = CurrentProfile Then
                            ' Subkeys start at index 1 while list items start at 0, hence i - 1.
                            ' If no profile matches, ProfileSpot stays 0 and the first profile is
                            ' selected.
                            ProfileSpot = CInt(i) - 1
                        End If
                    Next i

                    Form1.List1.SelectedIndex = ProfileSpot
                    GetAcadProfiles = ErrComment
                    Exit Function
                End If
            End If
        End If

        GetAcadProfiles = ErrComment
        Exit Function
error1:
        MsgBox("Error:" & Str(Err.Number), vbOKOnly + vbCritical, "Application Terminated")
        End
    End Function
    'Reads the ZWCAD profiles
    Public Function GetZcadProfiles(ByVal AppPath As String) As String

        Dim SubKeyName As String, Profile As String, CurrentProfile As String, SubKeys() As String
        Dim err_No As Long, RetVal As Boolean, i As Integer, nSub As Integer, ProfileSpot As Integer
        Dim ErrComment As String

        On Error GoTo error1

        ErrComment = ""

        ' get Location value from registry. This value tell's the path of Application   
        SubKeyName = "Software\Zwsoft\Zwcad\" & AppPath
        ' Stores the install folder in Zpath and otherwise follows GetAcadProfiles step for step.
        ' Registry key names are case-insensitive, so this path and the one in
        ' ZcadMakeProfileCurrent reach the same key.
        RetVal = Cad_GetRegistryValue(HKEY_LOCAL_MACHINE, SubKeyName, "Location", Zpath, "", err_No)
        If RetVal = True Then
            SubKeyName = "Software\Zwsoft\Zwcad\" & AppPath & "\Profiles"
            RetVal = Cad_GetRegistrySubkeys(HKEY_CURRENT_USER, SubKeyName, SubKeys, err_No)
            If RetVal = False Then
                MsgBox("Error: no profiles were found for ZWCAD!!!", vbOKOnly + vbCritical)
                GetZcadProfiles = ErrComment
            Else
                RetVal = Cad_GetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "", CurrentProfile, "", err_No)
                If RetVal = False Then
                    MsgBox("Error: cannot read current profile for ZWCAD!!!", vbOKOnly + vbCritical)
                    GetZcadProfiles = ErrComment
                Else
                    Form1.List1.Items.Clear()
                    nSub = UBound(SubKeys)

                    For i = 1 To nSub
                        Profile = SubKeys(i)
                        Form1.List1.Items.Add(Profile)
                        If Profile = CurrentProfile Then
                            ProfileSpot = CInt(i) - 1
                        End If
                    Next i

                    Form1.List1.SelectedIndex = ProfileSpot
                    GetZcadProfiles = ErrComment
                    Exit Function
                End If
            End If
        End If

        GetZcadProfiles = ErrComment
        Exit Function
error1:
        MsgBox("Error:" & Str(Err.Number), vbOKOnly + vbCritical, "Application Terminated")
        End
    End Function

    Public Sub AcadMakeProfileCurrent(AppPath As String, Profile As String)
        Dim SubKeyName As String, RetVal As Boolean, err_No As Long

        SubKeyName = "Software\Autodesk\AutoCAD\" & AppPath & "\Profiles"
        ' Writes the default value of the Profiles key, which the profile readers treat as the
        ' current profile. A failure is reported but does not end the program.
        RetVal = Cad_SetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "", Profile, True, err_No)
        If RetVal = False Then
            MsgBox("Error: cannot write current profile to registry!!!", vbOKOnly + vbCritical)
        End If
    End Sub

    Public Sub ZcadMakeProfileCurrent(AppPath As String, Profile As String)
        Dim SubKeyName As String, RetVal As Boolean, err_No As Long

        SubKeyName = "Software\ZWSOFT\ZWCAD\" & AppPath & "\Profiles"
        RetVal = Cad_SetRegistryValue(HKEY_CURRENT_USER, SubKeyName, "", Profile, True, err_No)
        If RetVal = False Then
            MsgBox("Error: cannot write current profile to registry!!!", vbOKOnly + vbCritical)
        End If
    End Sub

    Public Function ZipPath(ByVal Path As String, ByVal n As Integer) As String
        Dim SLash As String, SearchFrom As String
        Dim Found As Boolean, LastSlash As Integer, LastitemIndex As Integer
        Dim Temp As String, LastPart As String, RetStr As String
        Dim DirArray() As String, DirNum As Integer

        RetStr = ""
        ' A path that already fits in n characters is returned unchanged.
        If Len(Path) <= n Then ' path is already shorter
            ZipPath = Path
            Exit Function
        End If
        'is slash "\"
        LastSlash = InStr(Path, "\")
        ' The separator is backslash if present, otherwise slash; a path containing neither is
        ' returned whole.
        If LastSlash <> 0 Then
            SLash = "\"
        Else ' try "/"
            LastSlash = InStr(Path, "/")
            If LastSlash = 0 Then
                ZipPath = Path ' reurn the full path without zipping
                Exit Function ' exit
            Else
                SLash = "/" 'got second slash
            End If
        End If
        'make array of directories from path

        Found = False
        SearchFrom = Path
        DirNum = 0
        ' Splits the path into DirArray, with the first piece (for example a drive) at index 0 and
        ' the final element last.
        Do While Found = False
            LastSlash = InStr(SearchFrom, SLash)
            If LastSlash = 0 Then 'found last item
                DirNum = UBound(DirArray) + 1
                ReDim Preserve DirArray(DirNum)
                DirArray(DirNum) = SearchFrom
                Found = True
            Else 'add item to array
                If DirNum = 0 Then ' first time
                    ReDim DirArray(0)
                Else
                    DirNum = UBound(DirArray) + 1
                    ReDim Preserve DirArray(DirNum)
                End If
                DirArray(DirNum) = Left(SearchFrom, LastSlash - 1)
                ' Setting DirNum to 1 only marks the array as started. The next index always comes
                ' from UBound + 1, so the first piece stays at index 0.
                DirNum = 1 ' skip disk letter
                SearchFrom = Right(SearchFrom, Len(SearchFrom) - LastSlash)
            End If
        Loop
        LastitemIndex = UBound(DirArray)
        ' The final element is always kept, after a "..\" marker.
        LastPart = "..\" & DirArray(LastitemIndex)
        ' When "..\" plus the final element already reaches n, no leading pieces are added, and
        ' the result can be longer than n.
        If Len(LastPart) < n Then
            Found = False
            DirNum = 0
            RetStr = ""
            ' Adds leading pieces in order while the result still fits in n, and stops at the
            ' first piece that does not fit. Example: "C:\Program Files\App\bin\tool.exe" with n
            ' 20 keeps "C:\" (14 characters together with "..\tool.exe"), rejects "Program Files\"
            ' (28), and returns "C:\..\tool.exe".
            Do While Found = False And DirNum < LastitemIndex
                ' Pieces are joined again with a backslash, whichever separator was found.
                Temp = DirArray(DirNum) & "\"
                If Len(RetStr & Temp & LastPart) <= n Then
                    RetStr = RetStr & Temp
                Else
                    Found = True
                End If
                DirNum = DirNum + 1
            Loop
        End If
        LastPart = RetStr & LastPart
        ZipPath = LastPart

    End Function

End Module
