Option Explicit On 

Module AcadStart
    Public StartPath
    Function CheckKeyRegistry() As Boolean
        Dim regValue As String
        Dim RegPath$, Key$, DefaultApp$, StartPath$
        Dim RegCheck As Boolean
        Dim I As Short
        Dim RegError As Integer
        CheckKeyRegistry = True
        On Error GoTo MainError

            RegPath = "Software\BelsaFen\Applications\Keystart"
            'Check if "File 1" key is in registry, create it if it doesn't exist
            If Not Cad_GetRegistryValue(-2147483647, RegPath, "File 1", regValue, "", RegError) Then
                MsgBox("Error: cannot create key in registry!")
                GoTo MainError
            Else
                RegCheck = Not (regValue = "")
                'Key doesn't exist in the registry. Create it..
                If RegCheck = False Then
                    ' Seeding happens only when "File 1" is empty. Only File 1 gets the documents
                    ' folder, and the rest are written empty.
                    If Not Cad_SetRegistryValue(-2147483647, RegPath, "LastLaunched", "0", True, RegError) Then
                        MsgBox("Error: cannot create key in registry!")
                        GoTo MainError
                    End If
                    For I = 1 To 9
                        ' Str adds a leading space for positive numbers, so the key becomes "File
                        ' 1", the same name checked above.
                        Key = "File" + Str(I)
                        If I = 1 Then
                            DefaultApp = "Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders"
                            If Cad_GetRegistryValue(-2147483647, DefaultApp, "Personal", regValue, "", RegError) Then
                                'extracts official windows path for 'Personal folder'
                                StartPath = regValue
                            Else
                                StartPath = ""
                            End If
                        Else
                            StartPath = ""
                        End If
                        Cad_SetRegistryValue(-2147483647, RegPath, Key, StartPath, True, RegError)
                    Next I

                End If

            End If

            RegCheck = False
            'Read the function file list from the registry and create an on screen list
            ReDim FileList(0)
            I = 1
            ' Reading stops at the first empty value, so entries after a gap are never loaded.
            While Not (RegCheck)
                Key = "File" + Str(I)
                Cad_GetRegistryValue(-2147483647, RegPath, Key, regValue, "", RegError)
                If regValue <> "" Then
                    ' Growing by one before the assignment keeps UBound equal to I, so FileList
                    ' stays 1-based with slot 0 unused.
                    ReDim Preserve FileList(UBound(FileList) + 1)
                    FileList(I) = regValue
                Else
                    RegCheck = True
                End If
                I = I + 1
            End While

        Exit Function


MainError:
        ' After the message, End terminates the whole application.
        MsgBox("Error:" + Str(Err.Number), vbCritical, "Application Terminated")
        CheckKeyRegistry = False
        End

    End Function


    Sub FillRegistry()
        Dim RegPath$, Key$
        Dim I%
        Dim RegError As Integer


        On Error GoTo WriteError
        RegPath = "Software\BelsaFen\Applications\Keystart"


        ' Only slots up to UBound are written; higher registry slots keep their values.
        For I = 1 To UBound(FileList)
            Key = "File" + Str(I)
            Cad_SetRegistryValue(-2147483647, RegPath, Key, FileList(I), True, RegError)
        Next I
        Exit Sub

WriteError:
        MsgBox("Error:" + Str(Err.Number), vbCritical, "Application Terminated")
        End

    End Sub


    Sub UpdateRegistry()
        Dim Pos%, I%
        Dim NewPath$
        ' FileList is 1-based and the combo box is 0-based.
        Pos = Form1.Combo2.SelectedIndex + 1
        NewPath = FileList(Pos)

        ' This shifts the entries above Pos down one slot. For example, A,B,C,D with Pos 3 becomes
        ' C,A,B,D.
        For I = Pos To 2 Step -1
            FileList(I) = FileList(I - 1)
        Next I


        FileList(1) = NewPath
        'registry update function
        FillRegistry()
    End Sub


    Sub UpdateToolTip()

        Dim Path As String

        Path = FileList(Form1.Combo2.SelectedIndex + 1)
        'If the path is too long (>37 characters) activates a tooltip box with the full path
        If Len(Path) > 37 Then
            Form1.ToolTip1.SetToolTip(Form1.Combo2, Path)
        Else
            ' This clears the tooltip so a previous long path is not left showing.
            Form1.ToolTip1.SetToolTip(Form1.Combo2, "")
        End If

    End Sub

    Sub CheckIfPathExists(ByRef Path As String)
        Dim MaxFile As Short
        Dim I As Short
        Dim Pos As Short
        Dim Temp As String
        Dim NotFound As Boolean


        'Try to determine if the Path is an existing one
        MaxFile = UBound(FileList)
        I = 1
        While Not (NotFound) And (I <= MaxFile)
            Temp = FileList(I)
            If (Temp = Path) Or (UCase(Temp) = UCase(Path)) Then
                NotFound = True
            Else
                I = I + 1
            End If
        End While
        Pos = I

        'if Path does not exist, adds it on top of the list
        If Not (NotFound) Then
            ' The list is capped at 9. When it is full, the last entry is overwritten by the shift
            ' and drops off.
            If MaxFile < 9 Then
                MaxFile = MaxFile + 1
                ReDim Preserve FileList(MaxFile)
            End If
            'Pushes the File names back
            For I = MaxFile To 2 Step -1
                FileList(I) = FileList(I - 1)
            Next I
            'Adds the new entry at position 1
            FileList(1) = Path
            'Pos=1 because added at the top
            Pos = 1
        End If

        'Updates the combo box and the registry
        FillRecentFileList(Pos)
        'registry update function
        FillRegistry()

    End Sub

    Sub FillRecentFileList(ByRef pos As Short)
        Dim Length As Short
        Dim I As Short
        Dim TempPath As String

        Length = UBound(FileList)
        Form1.Combo2.Items.Clear()

        For I = 1 To Length
            TempPath = ZipPath(FileList(I), 36)
            Form1.Combo2.Items.Insert(I - 1, TempPath)
        Next I

        ' pos is 1-based.
        Form1.Combo2.SelectedIndex = pos - 1
        UpdateToolTip()

    End Sub

End Module
