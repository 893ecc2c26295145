' Edits the beam's label settings, which are held in the shared Cfg object. Load copies Cfg values
' into the controls, and each change or validation handler writes its control's value straight
' back into Cfg. OK saves defaults and sets Result and VbRet to 1, Reinf sets Result to 9 and
' Cancel sets Result to 0, so Cfg.Result records which button ended the dialog. Help starts one
' help viewer process and brings it forward on later clicks. The three text boxes resize with
' their content.
Imports Beams.NET.RegistryUtilities

Public Class UserForm2
    'User Form2 (GetBeamName.frm)

    Private Sub Reinf_Click(sender As Object, e As EventArgs) Handles Reinf.Click 'Σον.KOD25
        ' Result 9 marks the reinforcement button, distinct from OK (1) and Cancel (0).
        Me.Close()
        Cfg.Result = 9
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' Both flags are cleared before SaveDefaultValues(1, False) runs, so they are already off
        ' when the defaults are saved.
        Cfg.WriteReinf = False
        Cfg.StirPyknFlag = False
        SaveDefaultValues(1, False)
        Cfg.Result = 1
        Cfg.VbRet = 1
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ' Only records Result 0; unlike OK, it neither sets VbRet nor saves defaults.
        Cfg.Result = 0
    End Sub

    Private Sub Help_Click(sender As Object, e As EventArgs) Handles Help.Click
        Dim ShellRet As Long
        Dim Key, RegEntry, K, KeyPath, VersionShort As String
        Dim VersionPath As Boolean
        ' A zero handle means no viewer was started yet, and HelpViewerRunning catches one that
        ' has since exited. Either case starts a new viewer; otherwise the existing one is
        ' activated.
        If Cfg.HelpFileHwnd = 0 OrElse Not HelpViewerRunning(Cfg.HelpFileHwnd) Then
            VersionShort = GetKeyVersion() 'έκδοση ProgeCAD ΓΙΑ ΠΑΡΑΜΕΤΡΟΥΣ
            KeyPath = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\\" & VersionShort
            ' The value name is the version string plus "Path", e.g. version "V1" reads value
            ' "V1Path".
            K = VersionShort & "Path"
            Key = ""
            Key = CStr(My.Computer.Registry.GetValue(KeyPath, K, ""))
            ' GetValue returns the "" default when the key or value is missing, which leads to the
            ' error message instead of a launch.
            If Key <> "" Then VersionPath = True
            If VersionPath Then
                ' The "::" part makes the help viewer open that topic page inside the .chm file.
                RegEntry = Key & "\" & "KeyReinf.chm::fm12_3.htm"
                On Error Resume Next ' Ignore Errors.
                ' Under Resume Next a failing Shell only sets Err; clearing first keeps an earlier
                ' error from triggering the message.
                Err.Clear() 'Freak BugFix
                ' With Wait False, Shell returns the viewer's process ID at once; AppActivate
                ' later accepts that ID.
                ShellRet = Shell("Hh.exe """ & RegEntry & """", vbNormalFocus, False, -1)
                If Err.Number Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
                Else
                    Cfg.HelpFileHwnd = CInt(ShellRet)
                End If
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
            End If
            Exit Sub
        Else
            AppActivate(Cfg.HelpFileHwnd)
        End If
    End Sub
    Private Sub Number_TextChanged(sender As Object, e As EventArgs) Handles Number.TextChanged
        ' BeamNumber is stored before CheckNumber runs, so anything it reads from Cfg sees the new
        ' text; its returned string fills the Comment label.
        Cfg.BeamNumber = Number.Text
        Dim IsEdited As Boolean = False
        Dim Comment As String = CheckNumber(IsEdited) 'ΙΙΙ.ΡΟΕΣ ΕΛΕΓΧΟΙ module
        Me.Comment.Text = Comment
        UpdateNumberWidth()
    End Sub
    Private Sub Dims_TextChanged(sender As Object, e As EventArgs) Handles Dims.TextChanged
        Cfg.LastDims = Dims.Text
        UpdateDimsWidth()
    End Sub
    Private Sub Letter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Letter.SelectedIndexChanged
        Cfg.BeamLetter = Letter.Text
    End Sub
    Private Sub Letter_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating
        'Δύνεται τυχαίος χαρακτήρας:  ΓΙΑ  ΕΚΘΕΤΗ= Cfg.BeamSuffix ΓΙΑ   ΑΡΙΘΜΟ =Cfg.BeamNumber
        Dim k As Integer
        ' While FirstTime is set, typed letters are neither stored nor added to the list.
        If Not Cfg.FirstTime Then
            If Letter.Text = "" Then
                ' An empty entry becomes a single space, so BeamLetter is never an empty string.
                Cfg.BeamLetter = " "
            Else
                Cfg.BeamLetter = Letter.Text
            End If
            ' A new letter is appended, e.g. a list with UBound 2 grows to UBound 3 with the
            ' letter at index 3. It is also added to the combo, keeping combo positions equal to
            ' array indices for ElementIndex in Load.
            If IsMember(Cfg.BeamLettersList, Cfg.BeamLetter) = False Then
                k = UBound(Cfg.BeamLettersList)
                ReDim Preserve Cfg.BeamLettersList(0 To k + 1)
                Cfg.BeamLettersList(UBound(Cfg.BeamLettersList)) = Cfg.BeamLetter
                Letter.Items.Add(Cfg.BeamLetter)
            End If
        End If
    End Sub
    Private Sub Building_TextChanged(sender As Object, e As EventArgs) Handles Building.TextChanged
        If Not Cfg.FirstTime Then Cfg.BeamBuilding = Building.Text
    End Sub
    Private Sub UpsideComment_TextChanged(sender As Object, e As EventArgs) Handles UpsideComment.TextChanged
        Cfg.UpsideText = UpsideComment.Text
        UpdateCommentWidth()
    End Sub

    Private Sub BlPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BlPos.SelectedIndexChanged
        ' BlockJust is the index into the four positions added in Load. Only 0, an arbitrary
        ' point, enables Frame1.
        Cfg.BlockJust = BlPos.SelectedIndex
        If Cfg.BlockJust = 0 Then
            Me.Frame1.Enabled = True
        Else
            Me.Frame1.Enabled = False
        End If
    End Sub
    Private Sub TType_CheckedChanged(sender As Object, e As EventArgs) Handles TType.CheckedChanged
        Cfg.UseTType = TType.Checked
    End Sub
    Private Sub RotationCheck_CheckedChanged(sender As Object, e As EventArgs) Handles RotationCheck.CheckedChanged
        RotFlagAction()
    End Sub

    Private Sub RotFlagAction() 'Δθέτει υποτιθέμενη τιμή Γωνίας Στροφής
        ' A checked box sets RotFlag and locks the typed angle; unchecking reverses both.
        If Me.RotationCheck.Checked = False Then
            Cfg.RotFlag = False
            Angle.Enabled = True
        Else
            Cfg.RotFlag = True
            Angle.Enabled = False
        End If
    End Sub
    Private Sub Angle_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Angle.Validating
        'ΕΛΕΓΧΟΣ ΕΓΚΥΡΟΤΗΤΑΣ ΑΡΙΘΜΟΥ AngleTextBox ΚΑΙ ΕΚΧΩΡΗΣΗ ΤΗΣ ΣΕ ΑΡΙΘΜΟ
        Dim a As String = Angle.Text
        ' Cancelling keeps focus in Angle, which is refilled with the last valid Rotation and
        ' fully selected for retyping. A valid entry is stored and shown reformatted.
        If Not IsNumeric(a) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", 0 + 16, "Λάθος!")
            e.Cancel = True
            With Angle
                .Text = TrailZero(Cfg.Rotation) 'ΙΙΙ.ΡΟΕΣ ΕΛΕΓΧΟΙ module
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            e.Cancel = False
            Cfg.Rotation = Atof(a)
            Angle.Text = TrailZero(Cfg.Rotation)
        End If
    End Sub
    Private Sub UpdateDimsWidth()
        Dim t As String
        Dim w As Integer
        t = Dims.Text
        w = Dims.TextLength
        ' Width is 8 pixels per character, clamped to 35..90: 3 chars give 24, raised to 35; 20
        ' chars give 160, cut to 90.
        w = w * 8
        If w > 90 Then
            w = 90
        ElseIf w < 35 Then
            w = 35
        End If
        Dims.Width = w
    End Sub
    Private Sub UpdateNumberWidth()
        Dim t As String
        Dim w As Integer
        t = Number.Text
        w = Number.TextLength
        w = w * 8
        ' Same rule with a 25 minimum: 2 chars give 16, raised to 25.
        If w > (90) Then
            w = 90
        ElseIf w < 25 Then
            w = 25
        End If
        Number.Width = w
    End Sub
    Private Sub UpdateCommentWidth()
        Dim t As String
        Dim w As Integer
        t = UpsideComment.Text
        w = UpsideComment.TextLength
        w = w * 8
        If w > (90) Then
            w = 90
        ElseIf w < 35 Then
            w = 35
        End If
        UpsideComment.Width = w
    End Sub

    Private Sub UserForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'USERFORM2 (GetBeamName.frm)
        'Χειρισμός ΦΟΡΤΩΝΕΙ ΕΙΔΟΠΟΙΗΤΑ - ΛΙΣΤΑ ΕΚΘΕΤΩΝ - ΕΚΘΕΤΗ (ΜΕΣΑ ΑΠΟ ΔΥΝΑΤΟΤΗΤΑ ΤΥΧΑΙΟΥ ΡΗΤΟΥ)
        Dim j As Integer

        'Γεμίζει η Λίστα <Συμβολισμού> με τα περιεχόμενα του πίνακα BeamLettersList
        For j = 0 To UBound(Cfg.BeamLettersList)
            ' Items are added in array order, so combo index j matches BeamLettersList(j).
            Letter.Items.Add(Cfg.BeamLettersList(j))
        Next
        j = ElementIndex(Cfg.BeamLettersList, Cfg.BeamLetter) 'ΙΙΙ.ΡΟΕΣ ΕΛΕΓΧΟΙ module 
        ' A negative result means the letter is not in the list, so it is shown as typed text
        ' instead.
        If j >= 0 Then
            Letter.SelectedIndex = j
        Else
            Letter.Text = Cfg.BeamLetter
        End If
        Number.Text = Cfg.BeamNumber
        Dims.Text = Cfg.LastDims
        Building.Text = Cfg.BeamBuilding
        UpsideComment.Text = Cfg.UpsideText
        ' Assigning an unchanged empty text raises no TextChanged, so the width is set here
        ' directly.
        If Cfg.UpsideText = "" Then UpdateCommentWidth()
        Angle.Text = TrailZero(Cfg.Rotation) 'ΙΙΙ.ΡΟΕΣ ΕΛΕΓΧΟΙ module
        If Cfg.RotFlag Then
            ' Changing Checked raises CheckedChanged, which runs RotFlagAction and sets Angle's
            ' state.
            RotationCheck.Checked = True
        Else
            RotationCheck.Checked = False
        End If
        BlPos.Items.Add("Τυχαίο σημείο")
        BlPos.Items.Add("Επάνω από υπάρχουσα δοκό")
        BlPos.Items.Add("Μέσα σε υπάρχουσα δοκό")
        BlPos.Items.Add("Κάτω από υπάρχουσα δοκό")
        'ΥΠΟΘΕΣΗ ΟΤΙ ΤΟ BlockJust ΠΕΡΙΕΧΕΙ ΕΓΚΥΡΗ ΤΙΜΗ (0,1,2 Ή 3)
        BlPos.SelectedIndex = Cfg.BlockJust
        If Cfg.UseTType = True Then
            TType.Checked = True
        Else
            TType.Checked = False
        End If
    End Sub

End Class
