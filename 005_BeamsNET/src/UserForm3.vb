''' <summary>
''' Edits a set of shared beam-annotation settings and reports how the dialog was closed. On Load it
''' copies module-level values into the controls: the letter list, number, dimensions, building, top
''' comment, block position and reinforcement lines and position. Each control's change handler then
''' writes the edited value straight back to the same shared variable. InitJust keeps the block
''' position found at load, so later handlers can tell whether it changed. VbRet is set to vbOK
''' after SaveDefaultValues(3) by OK, to 2 after SaveDefaultValues(2) by RfDwg, and to 0 by Cancel.
''' Help opens a page of a compiled help file or reactivates the viewer it opened earlier.
''' </summary>
Public Class UserForm3

	''' <summary>
	''' Block position index as it was when the form loaded; compared with BlockJust to detect a
	''' user change.
	''' </summary>
	Dim InitJust As Integer

	Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

		SaveDefaultValues(3, False)

		VbRet = vbOK

		Me.Close()

	End Sub

	Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

		VbRet = 0

	End Sub

	Private Sub Help_Click(sender As System.Object, e As System.EventArgs) Handles Help.Click
		Dim Stemp As String
		Dim strSubkey, strKeyname, strAtpsHv, helpFile As String
		Dim hv As Long, ShellExecuteExist As Boolean

		'===================================
		If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then

			' Both the registry key and the value name are built from GetKeyVersion().
			strSubkey = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" + GetKeyVersion()

			strKeyname = GetKeyVersion() + "Path"

			strAtpsHv = ""
			' GetValue returns the "" default when the value is missing, so ShellExecuteExist is
			' set only when an install path is found.
			strAtpsHv = My.Computer.Registry.GetValue(strSubkey, strKeyname, "")
			If strAtpsHv <> "" Then
				ShellExecuteExist = True
			End If


			Stemp = ""
			Stemp = My.Computer.Registry.GetValue(strSubkey, strKeyname, "")
			If Stemp <> "" Then
				ShellExecuteExist = True
			End If


			'===================================
			If ShellExecuteExist Then
				' The "file.chm::page.htm" form makes Hh.exe open that page inside the compiled
				' help file.
				helpFile = Stemp + "\KeyReinf.chm::fm12_4.htm"

				' With this handler active, a failing Shell call shows up in Err.Number instead of
				' raising an exception.
				On Error Resume Next
				Err.Clear()
				hv = Shell("Hh.exe """ & helpFile & """", AppWinStyle.NormalFocus, False, -1)
				If Err.Number <> 0 Then
					MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
				Else
					' Shell returns the started process ID; it is stored so a later click can
					' reactivate that viewer with AppActivate.
					HelpFileHwnd = hv
				End If
			Else
				MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
			End If

		Else
			'===================================

			AppActivate(HelpFileHwnd)

		End If


	End Sub

	Private Sub Number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Number.TextChanged
		Dim Item As String
		Dim bypass As Boolean = False

		BeamNumber = Number.Text

		' The text returned by CheckNumber for the new number is shown in the Comment box.
		Item = CheckNumber(bypass)

		Comment.Text = Item

		UpdateNumberWidth()

	End Sub

	Private Sub Dims_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dims.TextChanged

		LastDims = Dims.Text

		UpdateDimsWidth()
	End Sub

	Private Sub Letter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Letter.SelectedIndexChanged

		BeamLetter = Letter.Text

	End Sub

	Private Sub Letter_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating

		Dim lastIndex As Integer

		' While FirstTime is set, the typed letter is neither stored nor added to the list.
		If FirstTime Then Exit Sub

		If Letter.Text = "" Then
			' An empty entry is stored as a single space, so BeamLetter is never empty.
			BeamLetter = Chr(32)
		Else
			BeamLetter = Letter.Text
		End If

		' New letters are appended to both the array and the combo box, keeping their indices
		' aligned; for example, a 3-entry list (UBound 2) grows to 4 entries with the new letter
		' at index 3.
		If Not IsMember(BeamLettersList, BeamLetter) Then

			lastIndex = UBound(BeamLettersList)
			ReDim Preserve BeamLettersList(lastIndex + 1)
			BeamLettersList(UBound(BeamLettersList)) = BeamLetter

			Letter.Items.Add(BeamLetter)

		End If

	End Sub

	Private Sub Building_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Building.TextChanged

		If FirstTime Then Exit Sub

		BeamBuilding = Building.Text

	End Sub

	Private Sub UpsideComment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpsideComment.TextChanged

		UpsideText = UpsideComment.Text

		UpdateCommentWidth()

	End Sub

	Private Sub BlPos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlPos.SelectedIndexChanged

		BlockJust = BlPos.SelectedIndex

		' Index 0 or an unchanged position leaves nothing to update, so the checkbox is disabled.
		If BlockJust = 0 Or InitJust = BlockJust Then
			BlockPosUpdate.Enabled = False
		Else
			BlockPosUpdate.Enabled = True
		End If

		' When reinforcement is written, the position changed, updating is opted in and the
		' reinforcement position is still 0, it moves to 1; setting RfPos fires its handler, which
		' stores the same value.
		If WriteReinf = True And InitJust <> BlockJust And BlkPosUpdate AndAlso EditRfPosition = 0 Then
			EditRfPosition = 1
			RfPos.SelectedIndex = EditRfPosition
		End If

	End Sub

	Private Sub BlockPosUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockPosUpdate.CheckedChanged

		If BlockPosUpdate.Checked = True Then
			BlkPosUpdate = True

			' Same rule as in BlPos_SelectedIndexChanged, so it applies whichever of the two
			' controls is changed last.
			If WriteReinf = True And InitJust <> BlockJust AndAlso EditRfPosition = 0 Then

				EditRfPosition = 1
				RfPos.SelectedIndex = EditRfPosition

			End If

		Else
			BlkPosUpdate = False
		End If

	End Sub

	Private Sub TType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TType.CheckedChanged

		UseTType = TType.Checked

	End Sub

	Private Sub Reinf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reinf.CheckedChanged

		If Reinf.Checked = True Then
			WriteReinf = True
		Else
			WriteReinf = False
		End If

		UpdateReinf()

	End Sub

	Private Sub RfDwg_Click(sender As Object, e As EventArgs) Handles RfDwg.Click

		' Reinforcement drawing is allowed only with reinforcement writing enabled; otherwise a
		' warning is shown and the form stays open.
		If Reinf.Checked = True Then

			SaveDefaultValues(2, False)

			VbRet = 2

			Me.Close()
		Else
			MsgBox("Πρέπει να ενεργοποιήσετε πρώτα την Αναγραφή οπλισμών!", vbOKOnly + vbExclamation)
		End If


	End Sub

	Private Sub RfLine1_TextChanged(sender As Object, e As EventArgs) Handles RfLine1.TextChanged

		ReinfLine(1) = RfLine1.Text

	End Sub

	Private Sub RfLine2_TextChanged(sender As Object, e As EventArgs) Handles RfLine2.TextChanged

		ReinfLine(2) = RfLine2.Text

	End Sub

	Private Sub RfLine3_TextChanged(sender As Object, e As EventArgs) Handles RfLine3.TextChanged

		ReinfLine(3) = RfLine3.Text

	End Sub

	Private Sub RfLine4_TextChanged(sender As Object, e As EventArgs) Handles RfLine4.TextChanged

		ReinfLine(4) = RfLine4.Text

	End Sub

	Private Sub RfLine5_TextChanged(sender As Object, e As EventArgs) Handles RfLine5.TextChanged

		ReinfLine(5) = RfLine5.Text

	End Sub

	Private Sub RfPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RfPos.SelectedIndexChanged

		EditRfPosition = RfPos.SelectedIndex

	End Sub

	Private Sub UpdateReinf()

		If WriteReinf Then
			RfFrame.Enabled = True
		Else
			RfFrame.Enabled = False
		End If

	End Sub

    Private Sub UpdateDimsWidth()
        Dim border As String = Dims.Text
        Dim size As Integer = Dims.TextLength
        ' Width is 8 pixels per character, clamped to 35..90: 3 characters give 24, raised to 35;
        ' 6 give 48; 20 give 160, cut to 90.
        size = size * 8

        If size > 90 Then
            size = 90
        ElseIf size < 35 Then
            size = 35
        End If
        Dims.Width = size

    End Sub

    ''' <summary>
    ''' Same sizing rule as UpdateDimsWidth, applied to Number.
    ''' </summary>
    Private Sub UpdateNumberWidth()
        Dim border As String = Number.Text
        Dim size As Integer = Number.TextLength
        size = size * 8

        If size > 90 Then
            size = 90
        ElseIf size < 35 Then
            size = 35
        End If
        Number.Width = size

    End Sub

    ''' <summary>
    ''' Same sizing rule as UpdateDimsWidth, applied to UpsideComment.
    ''' </summary>
    Private Sub UpdateCommentWidth()
        Dim border As String = UpsideComment.Text
        Dim size As Integer = UpsideComment.TextLength
        size = size * 8

        If size > 90 Then
            size = 90
        ElseIf size < 35 Then
            size = 35
        End If
        UpsideComment.Width = size

    End Sub

    Private Sub UserForm3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        Dim j As Short

        For i = 0 To UBound(BeamLettersList)
            Letter.Items.Add(BeamLettersList(i))
        Next
        ' A negative index means the letter is not in the list, so it is placed in the text part
        ' of the combo box instead.
        j = ElementIndex(BeamLettersList, BeamLetter)
        i = j
        If i >= 0 Then Letter.SelectedIndex = i Else Letter.Text = BeamLetter

        Number.Text = BeamNumber

        Dims.Text = LastDims

        Building.Text = BeamBuilding

        UpsideComment.Text = UpsideText
        ' Assigning "" to an already empty box raises no TextChanged, so the width is applied
        ' directly.
        If UpsideText = "" Then
            UpdateCommentWidth()
        End If

        ' Captured before BlPos.SelectedIndex is set, so the handler sees no change and leaves the
        ' update checkbox disabled.
        InitJust = BlockJust

        If BlkPosUpdate = True Then
            BlockPosUpdate.Checked = True
        Else
            BlockPosUpdate.Checked = False
        End If

        BlPos.Items.Add("Σημείο εισαγωγής")
        BlPos.Items.Add("Το block τοποθετείται επάνω από τη δοκό")
        BlPos.Items.Add("Το block τοποθετείται μέσα στη δοκό")
        BlPos.Items.Add("Το block τοποθετείται κάτω από τη δοκό")

        If UseTType Then TType.Checked = True Else TType.Checked = False

        '=========================================================================================

        RfLine1.Text = ReinfLine(1)
        RfLine2.Text = ReinfLine(2)
        RfLine3.Text = ReinfLine(3)
        RfLine4.Text = ReinfLine(4)
        RfLine5.Text = ReinfLine(5)

        ' The wording of the first reinforcement-position entry depends on whether reinforcement
        ' is written.
        If WriteReinf Then
            RfPos.Items.Add("Θα παραμείνουν ως έχουν")
        Else
            RfPos.Items.Add("Θα παραμείνουν στην αρχική τους θέση")
        End If

        RfPos.Items.Add("Επάνω και κάτω από τη δοκό")
        RfPos.Items.Add("Επάνω από τη δοκό")
        RfPos.Items.Add("Κάτω από τη δοκό")

        If WriteReinf Then
            ' Selecting index 0 also resets EditRfPosition to 0 through
            ' RfPos_SelectedIndexChanged.
            RfPos.SelectedIndex = 0
            Reinf.Checked = True
        Else
            RfPos.SelectedIndex = EditRfPosition
            ' Setting Checked to a value it already has raises no event, so UpdateReinf is also
            ' called explicitly below.
            Reinf.Checked = False
        End If

        ' Set only after the four items exist and after InitJust is recorded.
        BlPos.SelectedIndex = BlockJust

        UpdateReinf()

    End Sub

End Class
