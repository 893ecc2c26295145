''' <summary>
''' A dialog for editing one beam's drawing settings, backed by shared variables rather than fields
''' of its own. On Load it copies those shared values into the controls, and each control's change
''' or validating handler writes its edit straight back. The upper and lower line-type lists drive
''' the Upside code and the plan and section pictures. The two dimension boxes drive the Dims label,
''' which turns red while it differs from the computed text. The buttons end the dialog by setting
''' Result and VbRet; OK and Config also call SaveDefaultValues with mode 1 or 2.
''' </summary>
Public Class UserForm1

  ''' <summary>
  ''' Returns code 9 without clearing flags or saving defaults.
  ''' </summary>
  Private Sub Reinf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reinf.Click
    Me.Close()
    Result = 9
  End Sub

  Private Sub Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config.Click
    ' Saves defaults with mode 2 and reports VbRet 2, unlike OK, which uses mode 1.
    SaveDefaultValues(2, True)
    Result = 1
    VbRet = 2
    Me.Close()
  End Sub

  Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
    ' OK clears both flags before saving, so the saved defaults never carry them as True.
    WriteReinf = False
    StirPyknFlag = False
    SaveDefaultValues(1, True)
    Result = 1
    VbRet = 1
    Me.Close()
  End Sub

  Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
    Result = 0
  End Sub

  Private Sub Help_Click(sender As Object, e As EventArgs) Handles Help.Click
    Dim TaskId As Long, HelpFile As String, l_Value As String
    Dim l_key As String, l_name As String, l_Path As String
    Dim RegIsOK As Boolean
    ' A new viewer is started only when none was recorded or the recorded one is no longer
    ' running; otherwise the existing window is brought forward.
    If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then
      l_Value = GetKeyVersion()
      l_key = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & l_Value
      l_name = l_Value & "Path"
      l_Path = ""
      ' A missing key or value yields the "" default, which is treated as not installed.
      l_Path = CStr(My.Computer.Registry.GetValue(l_key, l_name, ""))
      If l_Path <> "" Then RegIsOK = True
      If RegIsOK Then
        HelpFile = l_Path & "\KeyReinf.chm::fm12_2.htm"
        On Error Resume Next
        Err.Clear()
        ' Shell returns a process id. It is kept in HelpFileHwnd so that later clicks can
        ' reactivate that process instead of opening a second viewer.
        TaskId = Shell("Hh.exe """ & HelpFile & """", 1, False, -1)
        If Err.Number <> 0 Then
          MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
          Exit Sub
        Else
          HelpFileHwnd = CInt(TaskId)
        End If
      Else
        MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
        Exit Sub
      End If
    Else
      AppActivate(HelpFileHwnd)
    End If
  End Sub

  Private Sub InsPoint1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint1.CheckedChanged
    BeamSide = 1
  End Sub

  Private Sub InsPoint0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint0.CheckedChanged
    BeamSide = 0
  End Sub

  Private Sub InsPoint2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint2.CheckedChanged
    BeamSide = 2
  End Sub

  Private Sub Number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Number.TextChanged
    BeamNumber = Number.Text
    Dim FormerValueIsValid As Boolean = True
    ' CheckNumber looks at the new BeamNumber, and its returned description replaces the Comment
    ' text on every keystroke.
    Dim ItemDescr As String = CheckNumber(FormerValueIsValid)
    Comment.Text = ItemDescr
    UpdateNumberWidth()
  End Sub

  Private Sub Dims_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dims.TextChanged
    LastDims = Dims.Text
    UpdateDimsWidth()
  End Sub

  Private Sub ForceDims_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForceDims.Click
    ' Discards any hand-typed label and rebuilds it from the current width and height, which also
    ' clears the red warning.
    LastDims = FormatDimsText()
    Dims.Text = LastDims
    DimsWarning()
  End Sub

  Private Sub Letter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Letter.SelectedIndexChanged
    BeamLetter = Letter.Text
  End Sub

  Private Sub Letter_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating
    ' Skipped while FirstTime is set, so no letter is added to the list during initial setup.
    If FirstTime Then Exit Sub
    If Letter.Text = "" Then
      ' An empty entry is stored as a single space, so it can still be matched in BeamLettersList.
      BeamLetter = " "
    Else
      BeamLetter = Letter.Text
    End If
    If Not IsMember(BeamLettersList, BeamLetter) Then
      ' Grows the shared array by one and mirrors the new letter into the combo box, which keeps
      ' the two in the same order.
      Dim i As Integer = UBound(BeamLettersList)
      ReDim Preserve BeamLettersList(i + 1)
      BeamLettersList(UBound(BeamLettersList)) = BeamLetter
      Letter.Items.Add(BeamLetter)
    End If
  End Sub

  Private Sub Building_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Building.TextChanged
    BeamBuilding = Building.Text
  End Sub

  Private Sub StatusLine2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLine2.SelectedIndexChanged
    ' Index 0 is the solid line type; any other choice marks that side as hidden.
    If StatusLine2.SelectedIndex = 0 Then UpHidden = False Else UpHidden = True
    UpdateUpside()
    UpdatePlanImage()
  End Sub

  Private Sub StatusLine1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLine1.SelectedIndexChanged
    If StatusLine1.SelectedIndex = 0 Then DnHidden = False Else DnHidden = True
    UpdateUpside()
    UpdatePlanImage()
  End Sub

  Private Sub UpsideCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpsideCheck.CheckedChanged
    UpsideCheckAction()
  End Sub

  Private Sub UpsideComment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpsideComment.TextChanged
    UpsideText = UpsideComment.Text
    UpdateCommentWidth()
  End Sub

  Private Sub EnableStep(ByVal State As Boolean)
    NumberStep.Enabled = State
  End Sub

  Private Sub NumberStep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberStep.ValueChanged
    Dim oldValue As String = CStr(NumberStep.Value)
    NumStep = CInt(Val(oldValue))
    Dim defValue As String = UserFormat(NumStep, 0)
    ' Writing back the formatted value raises this handler again. The second pass sees matching
    ' text and stops.
    If oldValue <> defValue Then
      NumberStep.Value = CDec(UserFormat(NumStep, 0))
    End If
  End Sub

  Private Sub MultipleItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultipleItems.CheckedChanged
    Dim Flag As Boolean
    If MultipleItems.Checked Then
      MultipleDwg = True
      Flag = True
    Else
      MultipleDwg = False
      Flag = False
    End If
    EnableStep(Flag)
  End Sub


  Private Sub BlPos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlPos.SelectedIndexChanged
    BlockPosition = BlPos.SelectedIndex
  End Sub

  Private Sub UpdateDimsWidth()
    Dim Txt As String = Dims.Text
    Dim W As Integer = Dims.TextLength
    W *= 8
    ' Each character gets about 8 pixels, clamped to 35–90. For example, "25x50" gives 5×8 = 40
    ' px, while 12 characters would give 96 and be cut to 90.
    If W > 90 Then
      W = 90
    ElseIf W < 35 Then
      W = 35
    End If
    Dims.Width = W
  End Sub

  Private Sub UpdateNumberWidth()
    Dim Txt As String = Number.Text
    Dim W As Integer = Number.TextLength
    W *= 8
    If W > 90 Then
      W = 90
    ElseIf W < 25 Then
      W = 25
    End If
    Number.Width = W
  End Sub

  Private Sub UpdateCommentWidth()
    Dim Txt As String = UpsideComment.Text
    Dim W As Integer = UpsideComment.TextLength
    W *= 8
    If W > 90 Then
      W = 90
    ElseIf W < 35 Then
      W = 35
    End If
    UpsideComment.Width = W
  End Sub

  Private Sub Dim1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Dim1.Validating
    Dim newValue As String = Dim1.Text
    ' CheckBeamDim runs only when the numeric value actually changed, so retyping the same number
    ' never raises its check.
    If Val(newValue) <> BeamWidth Then
      e.Cancel = CheckBeamDim(newValue, 1)
    End If
    ' When the check cancels, the previous BeamWidth is restored and selected, and focus stays in
    ' the box.
    If e.Cancel Then
      With Dim1
        .Text = UserFormat(BeamWidth, 1)
        .Focus()
        .SelectionStart = 0
        .SelectionLength = Len(.Text)
      End With
    Else
      ' Stores the new width and reformats it to one decimal before rebuilding the Dims label.
      BeamWidth = Val(Dim1.Text)
      newValue = UserFormat(Val(newValue), 1)
      Dim1.Text = newValue
      UpdateDims()
    End If
  End Sub

  Private Sub Dim2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Dim2.Validating
    Dim newValue As String = Dim2.Text
    If Val(newValue) <> BeamHeight Then
      e.Cancel = CheckBeamDim(newValue, 1)
    End If
    If e.Cancel Then
      With Dim2
        .Text = UserFormat(BeamHeight, 1)
        .Focus()
        .SelectionStart = 0
        .SelectionLength = Len(.Text)
      End With
    Else
      BeamHeight = Val(Dim2.Text)
      newValue = UserFormat(Val(newValue), 1)
      Dim2.Text = newValue
      UpdateDims()
    End If
  End Sub

  Private Function FormatDimsText() As String
    Dim s As String
    ' Produces text such as width, BeamSymbol, height, with trailing zeros handled by TrailZero.
    s = TrailZero(BeamWidth) & BeamSymbol & TrailZero(BeamHeight)
    FormatDimsText = s
  End Function

  Private Sub DimsWarning()
    ' LastDims can be typed by hand through the Dims box. Any mismatch with the computed text
    ' lights the warning and enables ForceDims.
    If FormatDimsText() <> LastDims Then
      Dims.ForeColor = System.Drawing.Color.Red
      ForceDims.Enabled = True
    Else
      Dims.ForeColor = Control.DefaultForeColor
      ForceDims.Enabled = False
    End If
  End Sub

  Private Sub UpdateDims()
    ' With WriteDimsFlag off, the label is blanked and disabled, and LastDims is left unchanged.
    If WriteDimsFlag Then
      Label4.Enabled = True
      Dims.Enabled = True
      Dim newValue As String = FormatDimsText()
      Dims.Text = newValue
      LastDims = newValue
      DimsWarning()
    Else
      Dims.Text = ""
      Dims.Enabled = False
      Label4.Enabled = False
    End If
  End Sub

  Private Sub UpdateUpside()
    ' Encodes the two sides into one code: "0" both solid, "1" lower hidden only, "2" upper hidden
    ' only, "3" both hidden.
    If DnHidden Then
      If UpHidden Then
        Upside = "3"
      Else
        Upside = "1"
      End If
    Else
      If UpHidden Then
        Upside = "2"
      Else
        Upside = "0"
      End If
    End If
    ' In automatic mode the comment check box is ticked exactly when both sides are hidden, which
    ' overrides any manual choice.
    If AutoUpsideFlag Then
      If DnHidden And UpHidden Then
        UpsideCheck.Checked = True
      Else
        UpsideCheck.Checked = False
      End If
      UpsideCheckAction()
    End If
  End Sub

  Private Sub UpsideCheckAction()
    If UpsideCheck.Checked Then
      UpsideComment.Enabled = True
      UpsideTextFlag = True
    Else
      UpsideComment.Enabled = False
      UpsideTextFlag = False
    End If
  End Sub

  Private Sub UpdatePlanImage()
    ' Picks the image pair whose suffix matches the Upside code computed for the same hidden
    ' flags.
    If UpHidden Then
      If DnHidden Then
        PictureBox1.Image = My.Resources.Beam3
        PictureBox2.Image = My.Resources.bmsec3
      Else
        PictureBox1.Image = My.Resources.Beam2
        PictureBox2.Image = My.Resources.bmsec2
      End If
    ElseIf DnHidden Then
      PictureBox1.Image = My.Resources.Beam1
      PictureBox2.Image = My.Resources.bmsec1
    Else
      PictureBox1.Image = My.Resources.Beam0
      PictureBox2.Image = My.Resources.bmsec0
    End If

  End Sub

  Private Sub UserForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim i As Integer
    StatusLine1.Items.Add("Συνεχής")
    StatusLine1.Items.Add("Διακεκομμένη")
    ' Setting SelectedIndex raises the selection handlers, which recompute Upside and the pictures
    ' during Load.
    If DnHidden = True Then StatusLine1.SelectedIndex = 1 Else StatusLine1.SelectedIndex = 0
    StatusLine2.Items.Add("Συνεχής")
    StatusLine2.Items.Add("Διακεκομμένη")
    If UpHidden = True Then StatusLine2.SelectedIndex = 1 Else StatusLine2.SelectedIndex = 0
    Select Case BeamSide
      Case 0 : InsPoint0.Checked = True
      Case 1 : InsPoint1.Checked = True
      Case 2 : InsPoint2.Checked = True
    End Select
    ' BeamLettersList is indexed from 0 to its UBound, so this adds every stored letter in order.
    For i = 0 To UBound(BeamLettersList)
      Letter.Items.Add(BeamLettersList(i))
    Next
    i = ElementIndex(BeamLettersList, BeamLetter)
    If i >= 0 Then
      Letter.SelectedIndex = i
    Else
      ' A letter not in the list is shown as free text, not added to it.
      Letter.Text = BeamLetter
    End If
    ' Assigning the text raises Number_TextChanged, which fills Comment and sets the box width.
    Number.Text = BeamNumber
    Dim1.Text = UserFormat(BeamWidth, 1)
    Dim2.Text = UserFormat(BeamHeight, 1)
    ' With no stored label the text is computed. Otherwise the stored one is compared against the
    ' dimensions, and the warning is shown if they differ.
    If LastDims = "" Then
      UpdateDims()
    Else
      DimsWarning()
    End If
    Dims.Text = LastDims
    Building.Text = BeamBuilding
    UpsideComment.Text = UpsideText

    BlPos.Items.Add("Θα δοθεί στο σχέδιο")
    BlPos.Items.Add("Αυτόματη: Επάνω από τη δοκό")
    BlPos.Items.Add("Αυτόματη: Ανάμεσα στις γραμμές")
    BlPos.Items.Add("Αυτόματη: Κάτω από τη δοκό")

    ' BlockPosition must be a valid index from 0 to 3 for the four entries just added.
    BlPos.SelectedIndex = BlockPosition

    UpdateUpside()

    ' Without automatic mode, the saved UpsideTextFlag alone decides the check box, after
    ' UpdateUpside has already run.
    If AutoUpsideFlag = False Then
      If UpsideTextFlag = True Then
        UpsideCheck.Checked = True
      Else
        UpsideCheck.Checked = False
      End If
      UpsideCheckAction()
    End If

    ' Assigning the value raises NumberStep_ValueChanged, which sets NumStep from it.
    NumberStep.Value = CDec(UserFormat(NumStep, 0))

    If MultipleDwg = True Then
      MultipleItems.Checked = True
    Else
      MultipleItems.Checked = False
    End If

    EnableStep(MultipleDwg)

    ' For a beam that was found in the drawing, the line-type controls are hidden entirely.
    ' Otherwise they are enabled only when AllowLtypes is set, and a warning appears when it is
    ' not.
    If IsFoundBeam Then
      StatusLine1.Visible = False
      StatusLine2.Visible = False
      Label9.Visible = False
      LtypeWarning.Visible = False
    Else
      StatusLine1.Enabled = AllowLtypes
      StatusLine2.Enabled = AllowLtypes
      LtypeWarning.Visible = Not AllowLtypes
    End If

    ' Focus στο πεδίο εισαγωγής
    With Number
      .Focus()
      .SelectionStart = 0
      .SelectionLength = Len(.Text)
    End With

  End Sub


End Class
