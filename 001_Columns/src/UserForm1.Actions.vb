' Handlers and helpers for the column-input form, which copy each control's value into the shared
' Cfg object as the user edits and enable or disable dependent controls to match. The closing
' buttons leave a return code in Cfg.VbRet: 0 for Cancel, 1 for OK, 2 for the reinforcement
' drawing and 3 for configuration. Every button except Cancel first calls Cfg.SaveDefaultValues
' with that same code. The selected page index of MultiPage1 is the column type, and it addresses
' Cfg's per-type tables such as ColDims, ColTypSymmetry, ColConsNode and ColInsNode. UpdatePage
' reaches the dimension boxes and insertion-point buttons only through Cfg.ColDimTiles and
' Cfg.ColInsTiles, so those tables must already hold the controls that FillColumnArrays places in
' them. Reinforcement lines and the next member number are kept in separate pier and column sets,
' and IsLetterPier on Cfg.LastLetter picks the set each time one is read or written.
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors the Reinf check box into Cfg.ColReinf and enables or disables the reinforcement
    ''' frame and all four line boxes together, so the stored flag and the controls agree after
    ''' every CheckedChanged.
    ''' </summary>
    Private Sub EnableReinf()
        Dim State As Boolean
        If Reinf.Checked Then
            State = True
        Else
            State = False
        End If
        Cfg.ColReinf = State
        RfFrame.Enabled = State
        RfLine1.Enabled = State
        RfLine2.Enabled = State
        RfLine3.Enabled = State
        RfLine4.Enabled = State
    End Sub

    ''' <summary>
    ''' Loads the four reinforcement boxes from the pier set or the column set, using indexes 1 to
    ''' 4. Setting Text fires the RfLineN_TextChanged handlers, which write each value back into the
    ''' same set because Cfg.LastLetter does not change in between.
    ''' </summary>
    Private Sub UpdateReinf()
        If IsLetterPier(Cfg.LastLetter) Then
            RfLine1.Text = Cfg.PierRfLines(1)
            RfLine2.Text = Cfg.PierRfLines(2)
            RfLine3.Text = Cfg.PierRfLines(3)
            RfLine4.Text = Cfg.PierRfLines(4)
        Else
            RfLine1.Text = Cfg.ColRfLines(1)
            RfLine2.Text = Cfg.ColRfLines(2)
            RfLine3.Text = Cfg.ColRfLines(3)
            RfLine4.Text = Cfg.ColRfLines(4)
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables all data-entry controls together, following Data.Enabled, so it has
    ''' effect only after Data.Enabled has been set.
    ''' </summary>
    Private Sub EnableData()
        Dim State As Boolean
        If Data.Enabled Then
            State = True
        Else
            State = False
        End If
        Letter.Enabled = State
        Number.Enabled = State
        Dims.Enabled = State
        Building.Enabled = State
        Label4.Enabled = State
        Label5.Enabled = State
        Label6.Enabled = State
        Reinf.Enabled = State
        RfDwg.Enabled = State
        Frame3.Enabled = State
        BlPos.Enabled = State
    End Sub

    Private Sub Building_TextChanged(sender As Object, e As System.EventArgs) Handles Building.TextChanged
        Cfg.ColBuilding = Building.Text
    End Sub
    Private Sub EnableStep(State As Boolean)
        NumberStep.Enabled = State
    End Sub

    Private Sub RfDwg_Click(sender As System.Object, e As System.EventArgs) Handles RfDwg.Click
        ' The reinforcement drawing can be requested only while reinforcement writing is switched
        ' on; otherwise a warning is shown and the form stays open.
        If Reinf.Checked Then
            ' Code 2 both tags the saved defaults and stays in Cfg.VbRet after the form closes.
            Cfg.SaveDefaultValues(2, True)
            Cfg.VbRet = 2
            Me.Close()
        Else
            MsgBox("Πρέπει να ενεργοποιήσετε πρώτα την Αναγραφή οπλισμών!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Config_Click(sender As System.Object, e As System.EventArgs) Handles Config.Click
        Cfg.SaveDefaultValues(3, True)
        Cfg.VbRet = 3
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        ' Cancel is the only closing button that saves no defaults before leaving code 0.
        Cfg.VbRet = 0
        Me.Close()
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        Cfg.SaveDefaultValues(1, True)
        Cfg.VbRet = 1
        Me.Close()
    End Sub

    Private Sub Help_Click(sender As System.Object, e As System.EventArgs) Handles Help.Click
        Dim HelpPath As String, Ret As Long
        Dim keyName As String, subKeyName As String
        Dim path As String, found As Boolean
        ' HelpFileHwnd keeps the value returned by Shell. While it is 0, or its viewer has been
        ' closed, the help file is launched; otherwise the existing window is activated.
        If Cfg.HelpFileHwnd = 0 OrElse Not HelpViewerRunning(Cfg.HelpFileHwnd) Then
            ' The install folder is read from a per-version key in the 32-bit registry view, from
            ' a value named after the version plus "Path"; any result with no text leaves found
            ' False and shows the error box.
            Dim keyVers As String = GetKeyVersion()
            subKeyName = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & keyVers
            keyName = keyVers & "Path"
            path = ""
            path = (My.Computer.Registry.GetValue(subKeyName, keyName, ""))
            If path <> "" Then
                found = True
            End If
            If found Then
                ' The "::" part tells Hh.exe to open that topic page inside the compiled help
                ' file.
                HelpPath = path & "\KeyReinf.chm::fm11_2.htm"      ' name of .chm and .htm files to display
                'Ignore error in line below
                On Error Resume Next
                Err.Clear()
                ' Style 1 opens the viewer as a normal focused window, and Shell returns the
                ' process ID, which is stored so later clicks can bring this viewer forward
                ' instead of starting another.
                Ret = Shell("Hh.exe """ & HelpPath & """", 1)
                If Err.Number Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                ' Normal error handling is restored here, so only the Shell call above has its
                ' errors ignored.
                On Error GoTo 0
                Cfg.HelpFileHwnd = Ret
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
            End If
        Else
            ' AppActivate takes the stored process ID and brings the running help viewer to the
            ' front.
            AppActivate(Cfg.HelpFileHwnd)     ' already have it. Activate it.
        End If
    End Sub
    Private Sub Reinf_CheckedChanged(sender As Object, e As System.EventArgs) Handles Reinf.CheckedChanged
        EnableReinf()
    End Sub
    Private Sub RotationCheck_CheckedChanged(sender As Object, e As System.EventArgs) Handles RotationCheck.CheckedChanged
        RotationFlagAction()
    End Sub
    Private Sub Mirror_CheckedChanged(sender As Object, e As System.EventArgs) Handles Mirror.CheckedChanged
        ' The mirror choice is stored per column type, and UpdateSymmetry then copies the mirrored
        ' dimensions and locks their boxes.
        Dim Index As Integer = MultiPage1.SelectedIndex
        Cfg.ColTypSymmetry(Index) = Mirror.Checked
        UpdateSymmetry()
    End Sub

    Private Sub NumberStep_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumberStep.ValueChanged
        ' The step is read through its string form with Val. If that text differs from
        ' UserFormat(Cfg.NumStep, 0), the control is set to the formatted value, which raises
        ' ValueChanged once more.
        Dim ValStep As String = CStr(NumberStep.Value)
        Cfg.NumStep = Val(ValStep)
        If ValStep <> UserFormat(Cfg.NumStep, 0) Then NumberStep.Value = UserFormat(Cfg.NumStep, 0)
    End Sub
    Private Sub NumberStep_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles NumberStep.Scroll
        ' Scrolling only stores the step and skips the reformatting done in ValueChanged.
        Dim ValStep As String = CStr(NumberStep.Value)
        Cfg.NumStep = Val(ValStep)
    End Sub

    Private Sub MultipleItems_CheckedChanged(sender As Object, e As System.EventArgs) Handles MultipleItems.CheckedChanged 'updates the Dim Step
        ' The step control can be edited only while multiple items are being drawn, and
        ' Cfg.DrawMultiple follows the check box.
        If MultipleItems.Checked Then
            Cfg.DrawMultiple = True
            EnableStep(True)
        Else
            Cfg.DrawMultiple = False
            EnableStep(False)
        End If
    End Sub

    Private Sub Number_TextChanged(sender As Object, e As System.EventArgs) Handles Number.TextChanged
        'Change the width of the text entering box
        Cfg.ColNumber = Number.Text()
        Comment.Text = CheckNumber(True)
        UpdateNumberWidth()
    End Sub

    Private Sub Dims_TextChanged(sender As Object, e As System.EventArgs) Handles Dims.TextChanged
        Cfg.LastDims = Dims.Text
        UpdateDimsWidth()
    End Sub

    Private Sub Number_Enter(sender As Object, e As System.EventArgs) Handles Number.Enter
        With Number
            ' Entering the box selects all of its text, so typing replaces the old value at once.
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub Dims_Enter(sender As Object, e As System.EventArgs) Handles Dims.Enter
        With Dims
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub ConsLabels_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ConsLabels.SelectedIndexChanged
        Dim IndexSelected As Integer = ConsLabels.SelectedIndex
        ' An index of -1, which the list has after Items.Clear in UpdatePage, is ignored, so the
        ' stored construction node of the current type is not overwritten.
        If IndexSelected >= 0 Then Cfg.ColConsNode(MultiPage1.SelectedIndex) = IndexSelected
    End Sub

    Private Sub ColHidden_CheckedChanged(sender As Object, e As System.EventArgs) Handles ColHidden.CheckedChanged
        If ColHidden.Checked = True Then
            Cfg.ColumnHidden = True
        Else
            Cfg.ColumnHidden = False
        End If
    End Sub

    Private Sub RfLine1_TextChanged(sender As Object, e As System.EventArgs) Handles RfLine1.TextChanged
        ' Each line goes to the pier or column set chosen by the letter at the moment of the edit,
        ' so changing the letter changes which set later edits fill.
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(1) = RfLine1.Text
        Else
            Cfg.ColRfLines(1) = RfLine1.Text
        End If
    End Sub

    Private Sub RfLine2_TextChanged(sender As Object, e As System.EventArgs) Handles RfLine2.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(2) = RfLine2.Text
        Else
            Cfg.ColRfLines(2) = RfLine2.Text
        End If
    End Sub

    Private Sub RfLine3_TextChanged(sender As Object, e As System.EventArgs) Handles RfLine3.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(3) = RfLine3.Text
        Else
            Cfg.ColRfLines(3) = RfLine3.Text
        End If
    End Sub

    Private Sub RfLine4_TextChanged(sender As Object, e As System.EventArgs) Handles RfLine4.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(4) = RfLine4.Text
        Else
            Cfg.ColRfLines(4) = RfLine4.Text
        End If
    End Sub

    Private Sub Letter_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Letter.SelectedIndexChanged
        ' An empty selection is stored as a single space. If the letter moves into or out of a
        ' pier letter and PierUpdateCheck returns True, the reinforcement boxes are reloaded for
        ' the new set, and numbering restarts one past the last number of the matching list.
        Dim PreviousLetter As String = Cfg.LastLetter
        'When user changes no need to call letter change function
        If Letter.Text = "" Then
            Cfg.LastLetter = " "
        Else
            Cfg.LastLetter = Letter.Text
        End If
        If (IsLetterPier(Cfg.LastLetter) Or IsLetterPier(PreviousLetter)) And Not PreviousLetter = Cfg.LastLetter Then ' Με "Ρ" η με το πριν "Ρ". δημιουργία ΚΑΠΟΙΟΥ Frame??
            If PierUpdateCheck() Then  'ΜΕ ΤΙ ΣΥΓΚΡΙΝΟΜΑΙ;
                ' The boxes are enabled only around UpdateReinf and are disabled again afterwards,
                ' so their state still matches Reinf.Checked when the handler ends.
                If Not Reinf.Checked Then
                    RfFrame.Enabled = True
                    RfLine1.Enabled = True
                    RfLine2.Enabled = True 'fortwnei tis times
                    RfLine3.Enabled = True
                    RfLine4.Enabled = True
                End If
                UpdateReinf()
                If Not Reinf.Checked Then
                    RfFrame.Enabled = False
                    RfLine1.Enabled = False
                    RfLine2.Enabled = False
                    RfLine3.Enabled = False
                    RfLine4.Enabled = False
                End If
                ' The pier list is used only when the letter is a pier letter and Cfg.PierNumbers
                ' is also set; otherwise the column list is used. An empty first entry counts as
                ' an empty list, so numbering starts from 0 + 1.
                If IsLetterPier(Cfg.LastLetter) And Cfg.PierNumbers Then
                    If Cfg.PierNumList(0) <> "" Then
                        'If updating the lists again it must provide more numbers
                        Cfg.ColNumber = Cfg.PierNumList(UBound(Cfg.PierNumList))
                    Else
                        Cfg.ColNumber = 0
                    End If
                Else
                    If Cfg.ColNumList(0) <> "" Then
                        'If updating the lists again it must provide more numbers
                        Cfg.ColNumber = Cfg.ColNumList(UBound(Cfg.ColNumList))
                    Else
                        Cfg.ColNumber = 0
                    End If
                End If
                ' For example, if the chosen list ends in "7", ColNumber becomes UserFormat(8, 0).
                ' Showing it in Number fires Number_TextChanged, which stores it again and
                ' refreshes Comment.
                Cfg.ColNumber = UserFormat(CDbl(Cfg.ColNumber) + 1, 0)
                Number.Text = Cfg.ColNumber
            End If
        End If
        ' ColHidden follows IsLetterHidden only on a real change of letter, so selecting the same
        ' letter again keeps a hidden setting made by hand.
        If Not PreviousLetter = Cfg.LastLetter Then
            If IsLetterHidden(Cfg.LastLetter) Then
                ColHidden.Checked = True
            Else
                ColHidden.Checked = False
            End If
        End If
    End Sub

    Private Sub Letter_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating
        ' This repeats the selection logic for typed letters and is skipped while Cfg.FirstTime is
        ' set. If SelectedIndexChanged has already stored the same letter, PreviousLetter equals
        ' it and every block below is skipped.
        If Not Cfg.FirstTime Then
            Dim PreviousLetter As String = Cfg.LastLetter
            'When user changes no need to call letter change function
            If Letter.Text = "" Then
                Cfg.LastLetter = " "
            Else
                Cfg.LastLetter = Letter.Text
            End If
            If (IsLetterPier(Cfg.LastLetter) Or IsLetterPier(PreviousLetter)) And Not PreviousLetter = Cfg.LastLetter Then ' Με "Ρ" η με το πριν "Ρ". δημιουργία ΚΑΠΟΙΆΟΥ Frame??
                If PierUpdateCheck() Then  'ΜΕ ΤΙ ΣΥΓΚΡΙΝΟΜΑΙ;
                    If Not Reinf.Checked Then
                        RfFrame.Enabled = True
                        RfLine1.Enabled = True
                        RfLine2.Enabled = True 'fortwnei tis times
                        RfLine3.Enabled = True
                        RfLine4.Enabled = True
                    End If
                    UpdateReinf()
                    If Not Reinf.Checked Then
                        RfFrame.Enabled = False
                        RfLine1.Enabled = False
                        RfLine2.Enabled = False
                        RfLine3.Enabled = False
                        RfLine4.Enabled = False
                    End If
                    If IsLetterPier(Cfg.LastLetter) And Cfg.PierNumbers Then
                        If Cfg.PierNumList(0) <> "" Then
                            'If updating the lists again it must provide more numbers
                            Cfg.ColNumber = Cfg.PierNumList(UBound(Cfg.PierNumList))
                        Else
                            Cfg.ColNumber = 0
                        End If
                    Else
                        If Cfg.ColNumList(0) <> "" Then
                            'If updating the lists again it must provide more numbers
                            Cfg.ColNumber = Cfg.ColNumList(UBound(Cfg.ColNumList))
                        Else
                            Cfg.ColNumber = 0
                        End If
                    End If
                    Cfg.ColNumber = UserFormat(CDbl(Cfg.ColNumber) + 1, 0)
                    Number.Text = Cfg.ColNumber
                End If
            End If
            If Not PreviousLetter = Cfg.LastLetter Then
                If IsLetterHidden(Cfg.LastLetter) Then
                    ColHidden.Checked = True
                Else
                    ColHidden.Checked = False
                End If
                Dim LetterPos As Integer
                ' A letter not yet known is appended both to Cfg.ColumnLettersList, which grows by
                ' one and keeps its contents, and to the combo box items, so the letter is offered
                ' again later.
                If Not IsMember(Cfg.ColumnLettersList, Cfg.LastLetter) Then
                    LetterPos = UBound(Cfg.ColumnLettersList)
                    'the array to be redimmed preserving the contents.
                    ReDim Preserve Cfg.ColumnLettersList(LetterPos + 1)
                    Cfg.ColumnLettersList(UBound(Cfg.ColumnLettersList)) = Cfg.LastLetter
                    Letter.Items.Add(Cfg.LastLetter)
                End If
            End If
        End If
    End Sub

    Private Sub BlPos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles BlPos.SelectedIndexChanged
        ' The selected index of BlPos is stored directly as the block insertion method.
        Cfg.BlockInsMethod = BlPos.SelectedIndex
    End Sub

    ''' <summary>
    ''' For types 1, 3, 4 and 5 with Mirror checked, this copies the master dimensions into their
    ''' mirrored slots in both Cfg.ColDims and the text boxes, then disables the mirrored boxes.
    ''' Unchecking only re-enables those boxes. Types 0 and 2 change nothing, and UpdatePage hides
    ''' Mirror for them.
    ''' </summary>
    Private Sub UpdateSymmetry()
        Dim ColumnType As Integer = MultiPage1.SelectedIndex
        Dim Check As Boolean = Mirror.Checked
        Select Case ColumnType
            Case 1 'General
                If Check Then
                    Cfg.ColDims(ColumnType, 2) = Cfg.ColDims(ColumnType, 1)
                    Cfg.ColDims(ColumnType, 4) = Cfg.ColDims(ColumnType, 3)
                    GDim2.Text = GDim1.Text() : GDim4.Text = GDim3.Text
                    GDim2.Enabled = False : GDim4.Enabled = False
                Else
                    GDim2.Enabled = True : GDim4.Enabled = True
                End If
            Case 3 'Profile
                If Check Then
                    Dim temp As Double
                    Cfg.ColDims(ColumnType, 4) = Cfg.ColDims(ColumnType, 5)
                    ' The web offset is half of what remains of the flange, as CheckColumnDim
                    ' derives it. With dim1 = 60 and dim3 = 20 this gives 20.
                    temp = (Cfg.ColDims(ColumnType, 1) - Cfg.ColDims(ColumnType, 3)) / 2
                    Cfg.ColDims(ColumnType, 6) = temp
                    ' The derived web offset is shown through UserFormat with 1, the same call
                    ' UpdatePage uses for every dimension box.
                    TDim4.Text = TDim5.Text : TDim6.Text = UserFormat(temp, 1)
                    TDim4.Enabled = False : TDim6.Enabled = False
                Else
                    TDim4.Enabled = True : TDim6.Enabled = True
                End If
            Case 4 'Z / S
                If Check Then
                    Cfg.ColDims(ColumnType, 2) = Cfg.ColDims(ColumnType, 1)
                    Cfg.ColDims(ColumnType, 6) = Cfg.ColDims(ColumnType, 5)
                    ZDim2.Text = ZDim1.Text : ZDim6.Text = ZDim5.Text
                    ZDim2.Enabled = False : ZDim6.Enabled = False
                Else
                    ZDim2.Enabled = True : ZDim6.Enabled = True
                End If
            Case 5 'Angular
                If Check Then
                    Cfg.ColDims(ColumnType, 3) = Cfg.ColDims(ColumnType, 1)
                    Cfg.ColDims(ColumnType, 4) = Cfg.ColDims(ColumnType, 2)
                    PDim3.Text = PDim1.Text : PDim4.Text = PDim2.Text
                    PDim3.Enabled = False : PDim4.Enabled = False
                Else
                    PDim3.Enabled = True : PDim4.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Builds the dimension label of the current type from Cfg.ColDims, joined by Cfg.ColSymbol,
    ''' and stores it in Cfg.LastDims and the Dims box. While Cfg.TempShow is set, that flag is
    ''' cleared on this call, and a non-empty LastDims is shown as it is instead of being rebuilt.
    ''' With WriteDimsFlag off, the box is emptied and disabled.
    ''' </summary>
    Private Sub UpdateColDims()
        Dim a As Integer
        Dim colString As String = ""
        If Cfg.WriteDimsFlag Then
            Label5.Enabled = True
            Dims.Enabled = True
            Dim Show As Boolean
            If Cfg.TempShow Then
                Cfg.TempShow = False ' just setting flag...
                If Cfg.LastDims = "" Then
                    Show = True
                Else
                    Dims.Text = Cfg.LastDims
                    Show = False
                End If
            Else
                Show = True
            End If
            If Show Then
                a = MultiPage1.SelectedIndex
                Dim angleCheck As Boolean
                Select Case a
                    Case 0 'Flat
                        If Not Cfg.RotationFlag Then 'Dims orientetion
                            ' Mod keeps the sign of the dividend, so a negative angle is shifted
                            ' into 0 to 360. For example, -100 Mod 360 is -100, which becomes 260.
                            Dim temp As Double = Cfg.ColAngle Mod 360
                            If temp < 0 Then temp = 360 + temp
                            ' Angles within 45 degrees of 0 or 180 keep dim1 first, and all other
                            ' angles put dim2 first. With 260 from the example above, the
                            ' dimensions are swapped; with RotationFlag set, they never are.
                            If temp >= 315 Or temp <= 45 Or (temp >= 135 And temp <= 225) Then
                                angleCheck = False
                            Else
                                angleCheck = True
                            End If
                        Else
                            angleCheck = False
                        End If
                        If angleCheck Then
                            colString = TrailZero(Cfg.ColDims(a, 2)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 1))
                        Else
                            colString = TrailZero(Cfg.ColDims(a, 1)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 2))
                        End If
                    Case 1 'General
                        ' General writes its slots in the order 1, 4, 3, 2, and Profile, Z and
                        ' Angular below each use their own fixed slot order rather than index
                        ' order.
                        colString = TrailZero(Cfg.ColDims(a, 1)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 4)) & Cfg.ColSymbol & _
                            TrailZero(Cfg.ColDims(a, 3)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 2))
                    Case 2 'Circular
                        ' The circular label is a diameter letter followed by dim1 alone.
                        colString = "Φ" & TrailZero(Cfg.ColDims(a, 1))
                    Case 3 'Profile
                        colString = TrailZero(Cfg.ColDims(a, 1)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 5)) & Cfg.ColSymbol & _
                            TrailZero(Cfg.ColDims(a, 3)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 2))
                    Case 4 'Z
                        colString = TrailZero(Cfg.ColDims(a, 1)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 6)) & Cfg.ColSymbol & _
                            TrailZero(Cfg.ColDims(a, 4)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 3))
                    Case 5 'Angular
                        colString = TrailZero(Cfg.ColDims(a, 1)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 2)) & Cfg.ColSymbol & _
                            TrailZero(Cfg.ColDims(a, 6)) & Cfg.ColSymbol & TrailZero(Cfg.ColDims(a, 5))
                End Select
                Cfg.LastDims = colString
                Dims.Text() = colString
            End If
        Else
            Dims.Text = ""
            Dims.Enabled = False
            Label5.Enabled = False
        End If
    End Sub

    Private Sub RotationFlagAction()
        ' With rotation unchecked, Angle is editable, and a flat column with block insertion has
        ' its label rebuilt because the dimension order depends on the angle. When checked, Angle
        ' is locked and no rebuild happens.
        If Not RotationCheck.Checked Then
            Cfg.RotationFlag = False
            Angle.Enabled = True
            If Cfg.InsBlockFlag And Cfg.ColumnType = 0 Then UpdateColDims() 'Dims orientetion
        Else
            Cfg.RotationFlag = True
            Angle.Enabled = False
        End If
    End Sub

    Private Sub UpdateDimsWidth()
        Dim width As Integer
        Dim Var As String = Dims.Text
        ' The width is 8 pixels per character, kept within 35 to 90: 6 characters give 48, 2 give
        ' 16 raised to 35, and 15 give 120 cut to 90.
        width = Dims.TextLength * 8
        If width > 90 Then
            width = 90
        ElseIf width < 35 Then
            width = 35
        End If
        Dims.Width = width
    End Sub

    Private Sub UpdateNumberWidth()
        Dim width As Integer
        Dim Var As String = Number.Text
        ' Uses the same 8-pixel rule as UpdateDimsWidth, but with a lower bound of 25.
        width = Number.TextLength * 8
        If width > 90 Then
            width = 90
        ElseIf width < 25 Then
            width = 25
        End If
        Number.Width = width
    End Sub


    Private Sub UpdatePage()
        ' Runs when the page changes and sets up Mirror, the rotation controls, the
        ' construction-point list, the dimension boxes, the label and the insertion point for the
        ' new type, then focuses the first dimension box. Any runtime error jumps to Er1, which
        ' handles it as a cancel.
        On Error GoTo Er1
        'This procedure updates the multipage1 when the index is changed, to acomodate for user's input
        Dim ColumnType As Integer = MultiPage1.SelectedIndex
        Dim ConsPointNo As Integer, consIndex As Integer, IndNo As Integer

        Cfg.ColumnType = ColumnType
        If ColumnType = 0 Or ColumnType = 2 Then
            Mirror.Visible = False
        Else
            Mirror.Visible = True
            If Cfg.ColTypSymmetry(ColumnType) Then
                ' Changing Mirror.Checked also fires Mirror_CheckedChanged. The explicit
                ' UpdateSymmetry below still runs, so the boxes are set even when the value stays
                ' the same.
                Mirror.Checked = True
            Else
                Mirror.Checked = False
            End If
            UpdateSymmetry() 'This will take care of the choices precedence...
        End If


        ' Circular sections get no rotation, so the frame, check box and angle are disabled. Other
        ' types rerun RotationFlagAction to restore Angle and the label.
        If ColumnType = 2 Then 'Circular
            Frame1.Enabled = False
            RotationCheck.Enabled = False
            Angle.Enabled = False
        Else
            Frame1.Enabled = True
            RotationCheck.Enabled = True
            RotationFlagAction()
        End If

        If Cfg.DrawConstPoint Then
            ' The list is rebuilt for each type. Clearing it leaves SelectedIndex at -1, which its
            ' handler ignores, and selecting the stored node then writes the same index back.
            ConsLabels.Items.Clear() ' initialize consLabels
            ConsPointNo = Cfg.ColConsItems(ColumnType)
            For consIndex = 0 To ConsPointNo - 1
                ConsLabels.Items.Add(Cfg.ColConsLabels(ColumnType, consIndex))
            Next
            IndNo = Cfg.ColConsNode(ColumnType)
            ConsLabels.SelectedIndex = IndNo ' will trigger the SelectedIndexChanged event
        End If
        'Then fill in textboxes values
        ConsPointNo = Cfg.ColTypDimNo(ColumnType)
        ' Dimension boxes are numbered from 1 up to the type's dimension count, matching the
        ' numbering in FillColumnArrays.
        For IndNo = 1 To ConsPointNo
            Cfg.ColDimTiles(ColumnType, IndNo).Text = UserFormat(Cfg.ColDims(ColumnType, IndNo), 1)
        Next IndNo

        If Cfg.InsBlockFlag Then
            UpdateColDims() 'Dims orientetion
        End If

        ' Circular uses the single CircleCenter button instead of Cfg.ColInsTiles, whose row 2
        ' FillColumnArrays leaves unset.
        If ColumnType <> 2 Then
            Cfg.ColInsTiles(ColumnType, Cfg.ColInsNode(ColumnType)).Checked = True
        Else
            CircleCenter.Checked = True
        End If

        'Make width of textbox compliant to text
        UpdateDimsWidth()
        'when case is changed
        With Cfg.ColDimTiles(ColumnType, 1)
            .Focus()
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
        Exit Sub

Er1:
        ' Any error in UpdatePage ends the form as if the user had cancelled: code 0 is stored,
        ' SaveColRet runs and the form is hidden.
        Cfg.VbaColRet = 0         ' User cancelled!
        SaveColRet()              ' Close the Column form
        Me.Hide()
    End Sub

    Private Sub FillColumnArrays()
        ' Maps every page's controls into the Cfg tables, with dimension boxes numbered from 1 and
        ' insertion points from 0. Flat has 2 boxes and 5 points, General 4 and 6, Circular 1 and
        ' none, Profile 6 and 8, Z 6 and 7, and Angular 6 and 8.
        Cfg.ColDimTiles(0, 1) = ODim1 : Cfg.ColDimTiles(0, 2) = ODim2
        Cfg.ColInsTiles(0, 0) = InsPoint0 : Cfg.ColInsTiles(0, 1) = InsPoint1
        Cfg.ColInsTiles(0, 2) = InsPoint2 : Cfg.ColInsTiles(0, 3) = InsPoint3
        Cfg.ColInsTiles(0, 4) = InsPoint4
        Cfg.ColDimTiles(1, 1) = GDim1 : Cfg.ColDimTiles(1, 2) = GDim2
        Cfg.ColDimTiles(1, 3) = GDim3 : Cfg.ColDimTiles(1, 4) = GDim4
        Cfg.ColInsTiles(1, 0) = GInsPoint0 : Cfg.ColInsTiles(1, 1) = GInsPoint1
        Cfg.ColInsTiles(1, 2) = GInsPoint2 : Cfg.ColInsTiles(1, 3) = GInsPoint3
        Cfg.ColInsTiles(1, 4) = GInsPoint4 : Cfg.ColInsTiles(1, 5) = GInsPoint5
        Cfg.ColDimTiles(2, 1) = CDim1
        Cfg.ColDimTiles(3, 1) = TDim1 : Cfg.ColDimTiles(3, 2) = TDim2
        Cfg.ColDimTiles(3, 3) = TDim3 : Cfg.ColDimTiles(3, 4) = TDim4
        Cfg.ColDimTiles(3, 5) = TDim5 : Cfg.ColDimTiles(3, 6) = TDim6
        Cfg.ColInsTiles(3, 0) = TInsPoint0 : Cfg.ColInsTiles(3, 1) = TInsPoint1
        Cfg.ColInsTiles(3, 2) = TInsPoint2 : Cfg.ColInsTiles(3, 3) = TInsPoint3
        Cfg.ColInsTiles(3, 4) = TInsPoint4 : Cfg.ColInsTiles(3, 5) = TInsPoint5
        Cfg.ColInsTiles(3, 6) = TInsPoint6 : Cfg.ColInsTiles(3, 7) = TInsPoint7
        Cfg.ColDimTiles(4, 1) = ZDim1 : Cfg.ColDimTiles(4, 2) = ZDim2
        Cfg.ColDimTiles(4, 3) = ZDim3 : Cfg.ColDimTiles(4, 4) = ZDim4
        Cfg.ColDimTiles(4, 5) = ZDim5 : Cfg.ColDimTiles(4, 6) = ZDim6
        Cfg.ColInsTiles(4, 0) = zInsPoint0 : Cfg.ColInsTiles(4, 1) = zInsPoint1
        Cfg.ColInsTiles(4, 2) = zInsPoint2 : Cfg.ColInsTiles(4, 3) = zInsPoint3
        Cfg.ColInsTiles(4, 4) = zInsPoint4 : Cfg.ColInsTiles(4, 5) = zInsPoint5
        Cfg.ColInsTiles(4, 6) = zInsPoint6
        Cfg.ColDimTiles(5, 1) = PDim1 : Cfg.ColDimTiles(5, 2) = PDim2
        Cfg.ColDimTiles(5, 3) = PDim3 : Cfg.ColDimTiles(5, 4) = PDim4
        Cfg.ColDimTiles(5, 5) = PDim5 : Cfg.ColDimTiles(5, 6) = PDim6
        Cfg.ColInsTiles(5, 0) = pInsPoint0 : Cfg.ColInsTiles(5, 1) = pInsPoint1
        Cfg.ColInsTiles(5, 2) = pInsPoint2 : Cfg.ColInsTiles(5, 3) = pInsPoint3
        Cfg.ColInsTiles(5, 4) = pInsPoint4 : Cfg.ColInsTiles(5, 5) = pInsPoint5
        Cfg.ColInsTiles(5, 6) = pInsPoint6 : Cfg.ColInsTiles(5, 7) = pInsPoint7
    End Sub

End Class
