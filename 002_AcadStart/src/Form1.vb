''' <summary>
''' Lets the user choose a CAD installation, one of its profiles and a start folder, then makes that
''' profile current, saves the choices and starts the program in that folder.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'CAD versions (Combo1, which lists the profiles of the selected one) and recent start folders (Combo2)
        GetAllAcad()
        CheckKeyRegistry()
        FillRecentFileList(1)
    End Sub

    Private Sub Combo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Combo1.SelectedIndexChanged
        If Combo1.SelectedIndex >= 0 Then
            ' SelectedIndex is zero-based, so adding 1 passes a one-based installation number, and
            ' the -1 of no selection is skipped.
            GetApplicationProfiles(Combo1.SelectedIndex + 1)
        End If
    End Sub

    Private Sub Combo2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Combo2.SelectedIndexChanged
        If Combo2.SelectedIndex >= 0 Then
            UpdateToolTip()
        End If
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        ' Only OK passes a folder on; cancelling the dialog leaves the current folder as it is.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            CheckIfPathExists(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartButton.Click
        Dim Program As String

        SaveLastUsedAcad(Combo1.SelectedIndex)
        ' Entries up to AcadNumber are AutoCAD and later ones are ZWCAD. For example, with
        ' AcadNumber = 2 the third entry (index 2) gives 3 > 2 and starts zwcad.exe.
        If Combo1.SelectedIndex + 1 <= AcadNumber Then
            AcadMakeProfileCurrent(CurrentAcad & "\" & CurrentApp, List1.Text)
            Program = Apath & "\acad.exe"
        Else
            ZcadMakeProfileCurrent(CurrentAcad & "\" & CurrentApp, List1.Text)
            Program = Zpath & "\zwcad.exe"
        End If
        UpdateRegistry()

        'starts the CAD program in the chosen folder
        Process.Start(New ProcessStartInfo(Program) With {.WorkingDirectory = FileList(1), .UseShellExecute = False})
        Close()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
