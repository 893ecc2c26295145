''' <summary>
''' Dialog for changing attributes of several beams at once. On load it copies shared module values
''' into its controls: letter, number, dimensions, comment, building, five reinforcement lines and
''' block placement mode. Any field whose stored value is the *VAR* marker for differing values is
''' shown blank with a red label. Each checkbox handler writes "1" or "0" into the shared AttFlags
''' array and enables its field, and each text handler writes the edited text straight back into its
''' shared variable, so the shared state follows the controls while the form is open. ValuesFlag and
''' JustUpdFlag gate two independent groups, attribute values and block placement; OK accepts only
''' when AllOk finds something selected, then calls SaveMultValues and sets VbRet to 1, while Cancel
''' sets VbRet to 0.
''' </summary>
Public Class UserForm4

    '**************************************************************
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        ' AllOk decides from the shared flags alone; the text values themselves are not checked
        ' here.
        If AllOk() Then
            Call SaveMultValues()
            ' The caller reads VbRet after the dialog ends; 1 means the update was accepted.
            VbRet = 1
            Me.Close()
        Else
            ' Reached when AllOk is False; the message says nothing was selected for update, and
            ' the form stays open.
            MsgBox("Δεν έχετε επιλέξει κάτι για ενημέρωση!", MsgBoxStyle.Exclamation)
        End If

    End Sub

    '**************************************************************
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        ' 0 marks the dialog as cancelled for whoever reads VbRet.
        VbRet = 0

    End Sub

    '********************************************************
    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click

        Dim TaskId As Long
        Dim StrVersion, sPath, HelpFile As String
        Dim RKey, AKey As String
        Dim OK As Boolean

        ' HelpFileHwnd holds the process id returned by Shell below, not a window handle. A zero,
        ' or a viewer that HelpViewerRunning reports as gone, starts a new viewer; otherwise the
        ' existing one is brought forward.
        If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then
            StrVersion = GetKeyVersion()
            ' ενημέρωση path
            RKey = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node"
            ' Both the subkey and the value name depend on the version string from GetKeyVersion:
            ' a version V gives subkey ...\V and value name VPath.
            RKey = RKey & "\BelsaFen\" & StrVersion
            AKey = StrVersion & "Path"
            sPath = ""
            ' When the value or the key is absent, the result compares equal to the empty string
            ' in VB, so a missing install path ends in the error message instead of throwing.
            sPath = My.Computer.Registry.GetValue(RKey, AKey, sPath)
            If sPath <> "" Then
                OK = True
            End If

            If OK = True Then
                ' The ::page suffix makes the HTML Help viewer open the chm directly at that
                ' topic.
                HelpFile = sPath & "\KeyReinf.chm::fm12_6.htm"
                ' With Resume Next, a failing Shell sets Err instead of throwing, and the check
                ' below turns that into a message.
                On Error Resume Next
                Err.Clear()
                TaskId = Shell("Hh.exe """ & HelpFile & """", AppWinStyle.NormalFocus)
                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
                    Exit Sub
                Else
                    ' Storing the id lets the next Help click reuse this viewer instead of
                    ' launching another.
                    HelpFileHwnd = TaskId
                End If
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
            End If
        Else
            ' AppActivate accepts the process id stored earlier and focuses that viewer's window.
            AppActivate(HelpFileHwnd)
        End If

    End Sub

    '*************************************************************
    Private Sub AttFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttFlag.CheckedChanged

        Dim State As Boolean

        If AttFlag.Checked = True Then
            State = True
        Else
            State = False
        End If

        ' ValuesFlag is what AllOk later tests; the attribute controls are then enabled or
        ' disabled to match it.
        ValuesFlag = State
        Call UpdateValueFlags(State)

    End Sub

    '*************************************************************
    Private Sub LetterFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LetterFlag.CheckedChanged

        If LetterFlag.Checked = True Then
            Letter.Enabled = True
            ' AttFlags slots are fixed per attribute: 0 letter, 1 number, 2 dimensions, 3 comment,
            ' 4 building, 5 reinforcement section, 6 reinforcement lines. UpdateValueFlags and
            ' Load rely on this mapping.
            AttFlags(0) = "1"
        Else
            Letter.Enabled = False
            AttFlags(0) = "0"
        End If

    End Sub

    '***********************************************
    Private Sub Letter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Letter.TextChanged

        ' Written on every keystroke, so the shared value matches the box even before OK.
        BeamLetter = Letter.Text
        '-------------------------------------

    End Sub

    '***********************************************************
    Private Sub NumberFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberFlag.CheckedChanged

        If NumberFlag.Checked = True Then
            Number.Enabled = True
            AttFlags(1) = "1"
        Else
            Number.Enabled = False
            AttFlags(1) = "0"
        End If

    End Sub

    '***********************************************
    Private Sub Number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Number.TextChanged

        BeamNumber = Number.Text
        ' Resizes the box to its text length; see UpdateNumberWidth.
        Call UpdateNumberWidth()
        '-------------------------------------

    End Sub

    '*************************************************************
    Private Sub DimsFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DimsFlag.CheckedChanged

        If DimsFlag.Checked = True Then
            Dims.Enabled = True
            AttFlags(2) = "1"
        Else
            Dims.Enabled = False
            AttFlags(2) = "0"
        End If

    End Sub

    '***********************************************
    Private Sub Dims_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dims.TextChanged

        ' LastDims is the shared dimensions value that Load reads back.
        LastDims = Dims.Text
        Call UpdateDimsWidth()
        '-------------------------------------

    End Sub

    '*************************************************************
    Private Sub BuildFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildFlag.CheckedChanged

        If BuildFlag.Checked = True Then
            Building.Enabled = True
            ' Building uses slot 4 while the comment uses slot 3, so the order of the handlers
            ' here does not follow slot order.
            AttFlags(4) = "1"
        Else
            Building.Enabled = False
            AttFlags(4) = "0"
        End If

    End Sub

    '*************************************************************
    Private Sub Building_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Building.TextChanged

        ' No width adjustment is done for the building box, unlike the number, dimensions and
        ' comment boxes.
        BeamBuilding = Building.Text
        '-------------------------------------

    End Sub

    '****************************************************************
    Private Sub ComFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComFlag.CheckedChanged

        If ComFlag.Checked = True Then
            UpsideComment.Enabled = True
            AttFlags(3) = "1"
        Else
            UpsideComment.Enabled = False
            AttFlags(3) = "0"
        End If

    End Sub

    '***********************************************
    Private Sub UpsideComment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpsideComment.TextChanged

        UpsideText = UpsideComment.Text
        Call UpdateCommentWidth()
        '--------------------------------------

    End Sub

    '*************************************************************
    Private Sub AllVal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllVal.Click

        ' Selects every attribute at once; the checkbox handlers fired from MultipleUpdate then
        ' enable the matching fields.
        Call MultipleUpdate(True)

    End Sub


    '*************************************************************
    Private Sub NoneVal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoneVal.Click

        ' Clears every attribute; the placement choice (JustFlag) is left as it is.
        Call MultipleUpdate(False)

    End Sub

    '***************************************************************
    Private Sub ReinfFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReinfFlag.CheckedChanged

        If ReinfFlag.Checked = True Then
            ' Slot 5 records the reinforcement section tick whether or not the section is
            ' currently enabled.
            AttFlags(5) = "1"
        Else
            AttFlags(5) = "0"
        End If

        ' The reinforcement frame opens only when ReinfFlag is both enabled (master switch on) and
        ' checked; otherwise UpdateReinf(False) disables all five lines.
        If ReinfFlag.Enabled = True And ReinfFlag.Checked = True Then
            Frame4.Enabled = True
            Reinf.Enabled = True
            Call UpdateReinf(True)
        Else
            Frame4.Enabled = False
            Reinf.Enabled = False
            Call UpdateReinf(False)
        End If

    End Sub

    '*******************************************************
    Private Sub Reinf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reinf.CheckedChanged

        If Reinf.Checked Then
            ' Calls UpdateReinf without consulting ReinfFlag; when this fires from code, Load
            ' relies on its final UpdateValueFlags pass to settle the enabled state.
            Call UpdateReinf(True)
            AttFlags(6) = "1"
        Else
            Call UpdateReinf(False)
            AttFlags(6) = "0"
        End If

    End Sub

    '**********************************************
    Private Sub RfLine1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine1.TextChanged

        ' ReinfLine is indexed 1 to 5 to match RfLine1 to RfLine5; slot 0 is not used by this
        ' form.
        ReinfLine(1) = RfLine1.Text
        '-------------------------------------

    End Sub

    '**********************************************
    Private Sub RfLine2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine2.TextChanged

        ReinfLine(2) = RfLine2.Text
        '-------------------------------------

    End Sub

    '**********************************************
    Private Sub RfLine3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine3.TextChanged

        ReinfLine(3) = RfLine3.Text
        '-------------------------------------

    End Sub

    '**********************************************
    Private Sub RfLine4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine4.TextChanged

        ReinfLine(4) = RfLine4.Text
        '-------------------------------------

    End Sub

    '**********************************************
    Private Sub RfLine5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine5.TextChanged

        ReinfLine(5) = RfLine5.Text
        '-------------------------------------

    End Sub

    '*************************************************************
    Private Sub JustFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustFlag.CheckedChanged

        If JustFlag.Checked = True Then
            ' JustUpdFlag alone is enough for AllOk to accept, even with every attribute
            ' unchecked.
            JustUpdFlag = True
            BlPos.Enabled = True
        Else
            JustUpdFlag = False
            BlPos.Enabled = False
        End If

    End Sub

    '***********************************************
    Private Sub BlPos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlPos.SelectedIndexChanged

        Dim Code As Double
        Dim Ltrim As Short

        ' The list index 0 to 3 is passed to UserFormat and its result stored as JustMode; Load
        ' turns JustMode back into an index with Val.
        Code = CDbl(BlPos.SelectedIndex)
        Ltrim = 0
        JustMode = UserFormat(Code, Ltrim)
        '-------------------------------------

    End Sub

    '**************************************************************
    Private Sub MultipleUpdate(ByVal State As Boolean)

        Dim TextState As String
        Dim I As Integer
        If State = True Then
            TextState = "1"
        Else
            TextState = "0"
        End If

        ' Flags are set first. The assignments below then fire each CheckedChanged handler, which
        ' rewrites its slot with the same value and enables or disables the field.
        For I = 0 To UBound(AttFlags)
            AttFlags(I) = TextState
        Next
        LetterFlag.Checked = State
        NumberFlag.Checked = State
        DimsFlag.Checked = State
        BuildFlag.Checked = State
        ComFlag.Checked = State
        ' ReinfFlag is set before Reinf so the frame is opened before the inner checkbox's handler
        ' enables the lines.
        ReinfFlag.Checked = State
        Reinf.Checked = State
        '-------------------------------------

    End Sub

    '*****************************************************
    Private Sub UpdateValueFlags(ByVal State As Boolean)

        ' These controls follow the master State directly, while each text box below also needs
        ' its own slot in AttFlags.
        Frame2.Enabled = State
        LetterFlag.Enabled = State
        NumberFlag.Enabled = State
        DimsFlag.Enabled = State
        ComFlag.Enabled = State
        BuildFlag.Enabled = State
        ReinfFlag.Enabled = State
        AllVal.Enabled = State
        NoneVal.Enabled = State
        If State = True Then
            ' State is reused as scratch: for each field it becomes False only when the slot is
            ' exactly "0", so any other content counts as selected. For example, AttFlags(2) = "1"
            ' enables Dims and "0" disables it.
            If AttFlags(0) = "0" Then
                State = False
            Else
                State = True
            End If
            Letter.Enabled = State
            If AttFlags(1) = "0" Then
                State = False
            Else
                State = True
            End If
            Number.Enabled = State
            If AttFlags(2) = "0" Then
                State = False
            Else
                State = True
            End If
            Dims.Enabled = State
            If AttFlags(3) = "0" Then
                State = False
            Else
                State = True
            End If
            UpsideComment.Enabled = State
            If AttFlags(4) = "0" Then
                State = False
            Else
                State = True
            End If
            Building.Enabled = State
        Else
            Letter.Enabled = State
            Number.Enabled = State
            Dims.Enabled = State
            Building.Enabled = State
            UpsideComment.Enabled = State
        End If
        ' Runs after ReinfFlag.Enabled has just been set, so the reinforcement frame follows the
        ' master switch as well as the ReinfFlag tick.
        Call ReinfFlagAction()
        '-----------------------------------------------

    End Sub

    '*******************************************************************************
    Private Sub ReinfFlagAction()

        ' Re-derives slot 5 from the checkbox, since this is reached from paths where its
        ' CheckedChanged handler need not have fired.
        If ReinfFlag.Checked Then
            AttFlags(5) = "1"
        Else
            AttFlags(5) = "0"
        End If
        If ReinfFlag.Enabled = True And ReinfFlag.Checked = True Then
            Frame4.Enabled = True
            Reinf.Enabled = True
            Call UpdateReinf(True)
        Else
            Frame4.Enabled = False
            Reinf.Enabled = False
            Call UpdateReinf(False)
        End If
        '-----------------------------------------------

    End Sub

    '*******************************************************************************
    Private Sub UpdateReinf(ByVal State As Boolean)

        ' True is narrowed by the inner Reinf tick; False passes through unchanged, so a closed
        ' section disables every line and its label.
        If State = True Then
            If Reinf.Checked Then
                State = True
            Else
                State = False
            End If
        End If
        RfLine1.Enabled = State
        RfLine2.Enabled = State
        RfLine3.Enabled = State
        RfLine4.Enabled = State
        RfLine5.Enabled = State
        RfText1.Enabled = State
        RfText2.Enabled = State
        RfText3.Enabled = State
        RfText4.Enabled = State
        RfText5.Enabled = State
        '---------------------------------------------------------

    End Sub

    '***************************************************************
    Private Sub UpdateDimsWidth()

        Dim S As String
        Dim Sl, iLen As Integer

        S = Dims.Text
        Sl = Dims.TextLength
        ' The width is 8 units per character, clamped to 35..90. Three characters give 24, raised
        ' to 35; seven give 56; fifteen give 120, cut to 90; an empty box gets 35.
        iLen = Sl * 8
        If iLen > 90 Then iLen = 90
        If iLen < 35 Then iLen = 35
        Dims.Width = iLen
        '--------------------------------------------------

    End Sub

    '***************************************************************
    Private Sub UpdateNumberWidth()

        Dim S As String
        Dim Sl, iLen As Integer

        S = Number.Text
        Sl = Number.TextLength
        ' Same 8-per-character, 35..90 rule as UpdateDimsWidth.
        iLen = Sl * 8
        If iLen > 90 Then iLen = 90
        If iLen < 35 Then iLen = 35
        Number.Width = iLen
        '--------------------------------------------------

    End Sub

    '***************************************************************
    Private Sub UpdateCommentWidth()

        Dim S As String
        Dim Sl, iLen As Integer

        S = UpsideComment.Text
        Sl = UpsideComment.TextLength
        ' Same 8-per-character, 35..90 rule as UpdateDimsWidth.
        iLen = Sl * 8
        If iLen > 90 Then iLen = 90
        If iLen < 35 Then iLen = 35
        UpsideComment.Width = iLen
        '--------------------------------------------------

    End Sub

    '***************************************************************
    Private Function AllOk() As Boolean

        Dim OK As Boolean
        Dim I As Integer

        ' With neither placement nor values selected, the result is False. Placement selected
        ' gives True regardless of values. Values alone need at least one slot equal to "1":
        ' ValuesFlag True with every slot "0" returns False, and OK shows the warning.
        If Not JustUpdFlag And Not ValuesFlag Then
            OK = False
        ElseIf JustUpdFlag Then
            OK = True
        Else
            OK = False
            For I = 0 To UBound(AttFlags)
                If AttFlags(I) = "1" Then OK = True
            Next
        End If
        AllOk = OK
        '--------------------------------------------------

    End Function

    '*****************************************************
    Private Sub UserForm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim IDum As Integer
        ' *VAR* is the marker meaning the selected beams hold differing values; such fields are
        ' shown blank with a red label.
        Dim Value As String = "*VAR*"
        Dim Dum As String
        Dim Forec As Color = Color.Red

        ' The item order must match the index stored in JustMode, since that value becomes
        ' SelectedIndex directly.
        BlPos.Items.Add("Σημείο εισαγωγής")
        BlPos.Items.Add("Το block τοποθετείται επάνω από τη δοκό")
        BlPos.Items.Add("Το block τοποθετείται μέσα στη δοκό")
        BlPos.Items.Add("Το block τοποθετείται κάτω από τη δοκό")
        ' With differing placements the list falls back to index 0. Setting SelectedIndex raises
        ' BlPos_SelectedIndexChanged, which rewrites JustMode from that index.
        If JustMode = Value Then
            IDum = 0
            JustFlag.ForeColor = Forec
        Else
            IDum = CInt(Val(JustMode))
        End If
        BlPos.SelectedIndex = IDum

        ' Letter
        If BeamLetter = Value Then
            LetterFlag.ForeColor = Forec
            ' The shared variable is cleared as well, so unless the user types, the marker is
            ' replaced by an empty value.
            BeamLetter = ""
        End If
        Letter.Text = BeamLetter

        ' Number
        If BeamNumber = Value Then
            NumberFlag.ForeColor = Forec
            BeamNumber = ""
        End If
        Number.Text = BeamNumber

        ' Dims
        If LastDims = Value Then
            DimsFlag.ForeColor = Forec
            LastDims = ""
        End If
        Dims.Text = LastDims

        ' Comment
        If UpsideText = Value Then
            ComFlag.ForeColor = Forec
            UpsideText = ""
        End If
        UpsideComment.Text = UpsideText

        ' Building
        If BeamBuilding = Value Then
            BuildFlag.ForeColor = Forec
            BeamBuilding = ""
        End If
        Building.Text = BeamBuilding

        ' Non-empty assignments above already fired TextChanged and resized the box. Assigning
        ' empty text to an empty box raises no event, so the minimum width is applied explicitly.
        If BeamNumber = "" Then Call UpdateNumberWidth()
        If LastDims = "" Then Call UpdateDimsWidth()
        If UpsideText = "" Then Call UpdateCommentWidth()

        ' Same marker handling for each reinforcement line, but the red colour goes on the RfText
        ' label beside the box.
        Dum = ReinfLine(1)
        If Dum = Value Then
            RfText1.ForeColor = Forec
            Dum = ""
        End If
        RfLine1.Text = Dum

        Dum = ReinfLine(2)
        If Dum = Value Then
            RfText2.ForeColor = Forec
            Dum = ""
        End If
        RfLine2.Text = Dum

        Dum = ReinfLine(3)
        If Dum = Value Then
            RfText3.ForeColor = Forec
            Dum = ""
        End If
        RfLine3.Text = Dum

        Dum = ReinfLine(4)
        If Dum = Value Then
            RfText4.ForeColor = Forec
            Dum = ""
        End If
        RfLine4.Text = Dum

        Dum = ReinfLine(5)
        If Dum = Value Then
            RfText5.ForeColor = Forec
            Dum = ""
        End If
        RfLine5.Text = Dum

        Comment.Text = "Το κόκκινο χρώμα υποδηλώνει διαφορετικές τιμές"

        ' The list is disabled here directly, because JustFlag_CheckedChanged does not fire if the
        ' checkbox already holds this value.
        If JustUpdFlag = True Then
            JustFlag.Checked = True
        Else
            JustFlag.Checked = False
            BlPos.Enabled = False
        End If

        Dim State As Boolean
        ' Each checkbox is restored from its slot. Their handlers fire and partly enable fields
        ' out of order; ReinfFlag's handler runs before Reinf is restored.
        If AttFlags(0) = "1" Then State = True Else State = False
        LetterFlag.Checked = State
        If AttFlags(1) = "1" Then State = True Else State = False
        NumberFlag.Checked = State
        If AttFlags(2) = "1" Then State = True Else State = False
        DimsFlag.Checked = State
        If AttFlags(3) = "1" Then State = True Else State = False
        ComFlag.Checked = State
        If AttFlags(4) = "1" Then State = True Else State = False
        BuildFlag.Checked = State
        If AttFlags(5) = "1" Then State = True Else State = False
        ReinfFlag.Checked = State
        If AttFlags(6) = "1" Then State = True Else State = False
        Reinf.Checked = State

        If ValuesFlag Then
            AttFlag.Checked = True
        Else
            AttFlag.Checked = False
        End If
        ' Called explicitly because setting AttFlag.Checked raises no event when the value is
        ' unchanged. This final pass settles every enabled state from ValuesFlag and the restored
        ' slots.
        Call UpdateValueFlags(ValuesFlag)
        '------------------------------------

    End Sub

End Class
