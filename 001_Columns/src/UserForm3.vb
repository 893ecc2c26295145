''' <summary>
''' Lets the user choose which shared attributes to write when several items are edited at once,
''' keeping every choice in the shared Cfg object as the user works. Load copies Cfg into the
''' controls, and each control's change handler writes its value straight back. Fields whose Cfg
''' value is the marker "*VAR*" are shown empty with a red caption. UpdateValueFlags,
''' ReinfFlagAction and UpdateReinf then cascade the enabled state from the master checkbox down to
''' the reinforcement lines. OK saves through Cfg.SaveMultValues and sets Cfg.VbRet to 1, while
''' Cancel sets it to 0.
''' </summary>
Public Class UserForm3

    Private Sub AttFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AttFlag.CheckedChanged
        Dim State As Boolean = False
        If AttFlag.Checked = True Then
            State = True
        End If

        ' Cfg.ValuesFlag is the master switch that AllOk tests; the cascade then enables or greys
        ' out every attribute control under it.
        Cfg.ValuesFlag = State
        UpdateValueFlags(State)

    End Sub


    Private Sub LetterFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LetterFlag.CheckedChanged
        If LetterFlag.Checked = True Then
            Letter.Enabled = True
            ' AttFlags holds "1"/"0" strings: 0 letter, 1 number, 2 dims, 3 building, 4 ReinfFlag,
            ' 5 Reinf. AllOk and MultipleUpdate walk the whole array, so any new slot also counts
            ' there.
            Cfg.AttFlags(0) = "1"
        Else
            Letter.Enabled = False
            Cfg.AttFlags(0) = "0"
        End If
    End Sub

    Private Sub Letter_TextChanged(sender As System.Object, e As System.EventArgs) Handles Letter.TextChanged
        Cfg.LastLetter = Letter.Text
    End Sub

    Private Sub NumberFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles NumberFlag.CheckedChanged

        If NumberFlag.Checked = True Then
            Number.Enabled = True
            Cfg.AttFlags(1) = "1"
        Else
            Number.Enabled = False
            Cfg.AttFlags(1) = "0"
        End If

    End Sub

    Private Sub Number_TextChanged(sender As System.Object, e As System.EventArgs) Handles Number.TextChanged
        Cfg.ColNumber = Number.Text
        ' Resizes the box after every keystroke so its width follows the typed length.
        UpdateNumberWidth()

    End Sub

    Private Sub DimsFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DimsFlag.CheckedChanged
        If DimsFlag.Checked = True Then
            Dims.Enabled = True
            Cfg.AttFlags(2) = "1"
        Else
            Dims.Enabled = False
            Cfg.AttFlags(2) = "0"
        End If
    End Sub

    Private Sub Dims_TextChanged(sender As System.Object, e As System.EventArgs) Handles Dims.TextChanged
        Cfg.LastDims = Dims.Text
        UpdateDimsWidth()
    End Sub

    Private Sub BuildFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BuildFlag.CheckedChanged
        If BuildFlag.Checked = True Then
            Building.Enabled = True
            Cfg.AttFlags(3) = "1"

        Else
            Building.Enabled = False
            Cfg.AttFlags(3) = "0"

        End If
    End Sub

    Private Sub Building_TextChanged(sender As System.Object, e As System.EventArgs) Handles Building.TextChanged
        Cfg.ColBuilding = Building.Text
    End Sub

    Private Sub AllVal_Click(sender As System.Object, e As System.EventArgs) Handles AllVal.Click
        MultipleUpdate(True)
    End Sub

    Private Sub NoneVal_Click(sender As System.Object, e As System.EventArgs) Handles NoneVal.Click
        MultipleUpdate(False)
    End Sub

    Private Sub ReinfFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ReinfFlag.CheckedChanged
        ' Shared with UpdateValueFlags, so the reinforcement frame follows both this checkbox and
        ' the master switch.
        ReinfFlagAction()
    End Sub

    Private Sub Reinf_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Reinf.CheckedChanged
        Dim State As Boolean = True
        If Reinf.Checked = True Then
            State = True
            Cfg.AttFlags(5) = "1"
        Else
            State = False
            Cfg.AttFlags(5) = "0"
        End If

        ' Passing False greys out all four lines at once; passing True still lets UpdateReinf
        ' check Reinf itself.
        UpdateReinf(State)
    End Sub

    Private Sub RfLine1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RfLine1.TextChanged
        Cfg.ColRfLines(1) = RfLine1.Text
    End Sub

    Private Sub RfLine2_TextChanged(sender As System.Object, e As System.EventArgs) Handles RfLine2.TextChanged
        Cfg.ColRfLines(2) = RfLine2.Text
    End Sub

    Private Sub RfLine3_TextChanged(sender As System.Object, e As System.EventArgs) Handles RfLine3.TextChanged
        Cfg.ColRfLines(3) = RfLine3.Text
    End Sub

    Private Sub RfLine4_TextChanged(sender As System.Object, e As System.EventArgs) Handles RfLine4.TextChanged
        Cfg.ColRfLines(4) = RfLine4.Text
    End Sub

    Private Sub JustFlag_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles JustFlag.CheckedChanged
        Dim State As Boolean = True
        If JustFlag.Checked = True Then
            State = True
            BlPos.Enabled = True
        Else
            State = False
            BlPos.Enabled = False
        End If
        ' When this is True, AllOk accepts OK even if no attribute flag is set.
        Cfg.JustUpdFlag = State

    End Sub

    Private Sub BlPos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles BlPos.SelectedIndexChanged
        ' The selected index is stored as text and parsed back with Val at load, so the order of
        ' the BlPos items must match the meaning of JustMode.
        Cfg.JustMode = TextUtilities.UserFormat(CDbl(BlPos.SelectedIndex), 0)

    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        If AllOk() = True Then
            ' VbRet is set to 1 and the form closes whatever SaveMultValues returns.
            Dim ErrFlag As Boolean = Cfg.SaveMultValues()
            Cfg.VbRet = 1
            Close()
        Else
            ' Shown when AllOk fails, and the form stays open so the user can choose something.
            MsgBox("Δεν έχετε επιλέξει κάτι για ενημέρωση!", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        Cfg.VbRet = 0
        Close()
    End Sub

    Private Sub Help_Click(sender As Object, e As EventArgs) Handles Help.Click
        ' Reuses the running viewer when possible, so the help window isn't opened twice.
        If Cfg.HelpFileHwnd = 0 OrElse Not HelpViewerRunning(Cfg.HelpFileHwnd) Then
            Dim HelpFileHwnd As Long = 0
            Dim Path As String = ""
            Dim RegFlag As Boolean = False

            Dim str1 As String = RegistryUtilities.GetKeyVersion()
            ' The install folder is read from the 32-bit registry view, in a key named after the
            ' version string, with the value name formed from that version plus "Path".
            Dim str2 As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & str1

            Dim str3 As String = str1 & "Path"

            ' GetValue returns the default "" when the value is absent, and that empty path is
            ' treated as a failure.
            Path = CStr(My.Computer.Registry.GetValue(str2, str3, ""))
            If Path <> "" Then
                RegFlag = True
            End If

            If RegFlag = True Then
                ' The "::topic" suffix makes Hh.exe open this page inside the CHM.
                Dim HelpFile As String = Path & "\KeyReinf.chm::fm11_7.htm"

                On Error Resume Next
                Err.Clear()
                ' With Wait set to False, Shell returns the process ID of Hh.exe, which is what
                ' AppActivate takes below.
                HelpFileHwnd = Shell("Hh.exe """ & HelpFile & """", AppWinStyle.NormalFocus, False)

                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Cfg.HelpFileHwnd = CInt(HelpFileHwnd)
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                Exit Sub
            End If

        Else
            AppActivate(Cfg.HelpFileHwnd)
        End If

    End Sub

    ''' <summary>
    ''' Returns False when both switches are off, and True when justification is on. Otherwise it
    ''' returns True only if at least one AttFlags entry is "1"; for example, with all six set to
    ''' "0" it returns False.
    ''' </summary>
    Private Function AllOk() As Boolean
        Dim result As Boolean

        If (Cfg.JustUpdFlag = False) And (Cfg.ValuesFlag = False) Then
            result = False
        ElseIf Cfg.JustUpdFlag = True Then
            result = True
        Else
            Dim IsOne As Boolean = False
            Dim Nn As Integer = UBound(Cfg.AttFlags)
            For n As Integer = 0 To Nn
                If Cfg.AttFlags(n) = "1" Then IsOne = True
            Next
            result = IsOne
        End If
        Return result
    End Function

    ''' <summary>
    ''' A True from the caller becomes an enabled state only if Reinf is also checked, while a False
    ''' always disables the four line boxes and their labels.
    ''' </summary>
    Private Sub UpdateReinf(State As Boolean)
        If State = True Then
            If Reinf.Checked = True Then
                State = True
            Else
                State = False
            End If
        End If

        RfLine1.Enabled = State
        RfLine2.Enabled = State
        RfLine3.Enabled = State
        RfLine4.Enabled = State

        RfText1.Enabled = State
        RfText2.Enabled = State
        RfText3.Enabled = State
        RfText4.Enabled = State
    End Sub

    Private Sub UpdateNumberWidth()

        Dim Txt As String = Number.Text

        Dim Wd As Integer = Number.TextLength
        ' Allows about 8 pixels per character, clamped to 25..90. For example, 5 characters give
        ' 40; 2 characters give 16, raised to 25; 12 characters give 96, cut to 90.
        Wd = Wd * 8

        If Wd > 90 Then
            Wd = 90
        ElseIf Wd < 25 Then
            Wd = 25
        End If

        Number.Width = Wd
    End Sub

    Private Sub UpdateDimsWidth()

        Dim Txt As String = Dims.Text

        Dim Wd As Integer = Dims.TextLength
        Wd = Wd * 8

        ' Same rule as for Number, but with a floor of 35.
        If Wd > 90 Then
            Wd = 90
        ElseIf Wd < 35 Then
            Wd = 35
        End If


        Dims.Width = Wd
    End Sub

    Private Sub ReinfFlagAction()
        If ReinfFlag.Checked = True Then
            ' The flag tracks the checkbox even when it is disabled, so the user's choice survives
            ' the master switch going off.
            Cfg.AttFlags(4) = "1"
        Else
            Cfg.AttFlags(4) = "0"
        End If

        Dim State As Boolean = False

        ' ReinfFlag.Enabled is read here, so UpdateValueFlags must set it before calling this
        ' method, or the frame would keep a stale state.
        If ReinfFlag.Enabled And ReinfFlag.Checked = True Then
            State = True
        End If
        Frame4.Enabled = State
        Reinf.Enabled = State

        UpdateReinf(State)
    End Sub

    Private Sub UpdateValueFlags(State As Boolean)
        Frame2.Enabled = State

        LetterFlag.Enabled = State
        NumberFlag.Enabled = State
        DimsFlag.Enabled = State
        BuildFlag.Enabled = State
        ReinfFlag.Enabled = State

        AllVal.Enabled = State
        NoneVal.Enabled = State

        ' Each value box is enabled only when its own flag is "1", so turning the master switch
        ' back on restores the earlier per-field choices.
        If State = True Then
            If Cfg.AttFlags(0) = "0" Then
                State = False
            Else
                State = True
            End If

            Letter.Enabled = State

            If Cfg.AttFlags(1) = "0" Then
                State = False
            Else
                State = True
            End If
            Number.Enabled = State

            If Cfg.AttFlags(2) = "0" Then
                State = False
            Else
                State = True
            End If
            Dims.Enabled = State

            If Cfg.AttFlags(3) = "0" Then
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
        End If

        ' This call comes last because it reads ReinfFlag.Enabled, which was just set above.
        ReinfFlagAction()
    End Sub

    Private Sub MultipleUpdate(State As Boolean)
        Dim Val As String = "0"
        If State = True Then
            Val = "1"
        End If

        Dim n As Integer
        ' All flags, including 4 and 5, are written before the checkboxes change. Their handlers
        ' then write the same values again, and only when Checked actually changes.
        Dim Nn As Integer = UBound(Cfg.AttFlags, 1)
        For n = 0 To Nn
            Cfg.AttFlags(n) = Val
        Next

        LetterFlag.Checked = State
        NumberFlag.Checked = State
        DimsFlag.Checked = State
        BuildFlag.Checked = State
        ReinfFlag.Checked = State

        ' This raises Reinf_CheckedChanged when the state differs, which refreshes the
        ' reinforcement line boxes.
        Reinf.Checked = State
    End Sub

    Private Sub UserForm3_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim Indx As Integer = 0
        Dim State As Boolean = False
        ' This marker in a Cfg field means the field has no single value to show; it is displayed
        ' as an empty box with a red caption.
        Dim BaseStr As String = "*VAR*"
        Dim ColorVal As Color = Color.Red
        'Λίστα τρόπων στοίχισης

        BlPos.Items.Add("Σημείο εισαγωγής")
        BlPos.Items.Add("Κάτω αριστερά")
        BlPos.Items.Add("Κάτω στο κέντρο")
        BlPos.Items.Add("Κάτω δεξιά")
        BlPos.Items.Add("Επάνω αριστερά")
        BlPos.Items.Add("Επάνω στο κέντρο")
        BlPos.Items.Add("Επάνω δεξιά")
        BlPos.Items.Add("Αριστερά στο μέσο")
        BlPos.Items.Add("Δεξιά στο μέσο")

        ' A marker here selects index 0, so setting SelectedIndex below fires the handler and
        ' replaces the marker in Cfg.JustMode with the formatted index 0.
        If Cfg.JustMode = BaseStr Then
            Indx = 0
            JustFlag.ForeColor = ColorVal
        Else
            Indx = CInt(Val(Cfg.JustMode))
        End If

        ' The items must be added before this line, or the index would be out of range.
        BlPos.SelectedIndex = Indx

        If Cfg.LastLetter = BaseStr Then
            LetterFlag.ForeColor = ColorVal
            ' Clearing Cfg before the Text assignment keeps the marker out of the saved value,
            ' even if TextChanged does not fire.
            Cfg.LastLetter = ""
        End If
        Letter.Text = Cfg.LastLetter

        If Cfg.ColNumber = BaseStr Then
            NumberFlag.ForeColor = ColorVal
            Cfg.ColNumber = ""
        End If
        Number.Text = Cfg.ColNumber

        If Cfg.LastDims = BaseStr Then
            DimsFlag.ForeColor = ColorVal
            Cfg.LastDims = ""
        End If
        Dims.Text = Cfg.LastDims

        If Cfg.ColBuilding = BaseStr Then
            BuildFlag.ForeColor = ColorVal
            Cfg.ColBuilding = ""
        End If
        Building.Text = Cfg.ColBuilding

        ' RfLines

        Dim sTmp As String = Cfg.ColRfLines(1)

        If sTmp = BaseStr Then
            RfText1.ForeColor = ColorVal
            ' Only the local copy is cleared here; Cfg.ColRfLines changes only if
            ' RfLine1_TextChanged fires.
            sTmp = ""
        End If
        RfLine1.Text = sTmp

        ' 2
        sTmp = Cfg.ColRfLines(2)

        If sTmp = BaseStr Then
            RfText2.ForeColor = ColorVal
            sTmp = ""
        End If
        RfLine2.Text = sTmp

        ' 3
        sTmp = Cfg.ColRfLines(3)

        If sTmp = BaseStr Then
            RfText3.ForeColor = ColorVal
            sTmp = ""
        End If
        RfLine3.Text = sTmp

        ' 4
        sTmp = Cfg.ColRfLines(4)

        If sTmp = BaseStr Then
            RfText4.ForeColor = ColorVal
            sTmp = ""
        End If
        RfLine4.Text = sTmp

        Comment.Text = "Το κόκκινο χρώμα υποδηλώνει διαφορετικές τιμές"

        If Cfg.JustUpdFlag = True Then
            JustFlag.Checked = True
        Else
            JustFlag.Checked = False
            BlPos.Enabled = False
        End If

        If Cfg.AttFlags(0) = "1" Then
            State = True
        Else
            State = False
        End If

        ' Setting Checked fires the flag handlers, which write AttFlags back and toggle the boxes;
        ' UpdateValueFlags later overrides these enabled states.
        LetterFlag.Checked = State

        If Cfg.AttFlags(1) = "1" Then
            State = True
        Else
            State = False
        End If

        NumberFlag.Checked = State

        If Cfg.AttFlags(2) = "1" Then
            State = True
        Else
            State = False
        End If

        DimsFlag.Checked = State

        If Cfg.AttFlags(3) = "1" Then
            State = True
        Else
            State = False
        End If

        BuildFlag.Checked = State

        If Cfg.AttFlags(4) = "1" Then
            State = True
        Else
            State = False
        End If

        ReinfFlag.Checked = State

        If Cfg.AttFlags(5) = "1" Then
            State = True
        Else
            State = False
        End If

        Reinf.Checked = State

        If Cfg.ValuesFlag = True Then
            AttFlag.Checked = True
        Else
            AttFlag.Checked = False
        End If

        ' Called explicitly because AttFlag_CheckedChanged does not fire when AttFlag is already
        ' in the wanted state, and the cascade must run once after all boxes are filled.
        UpdateValueFlags(Cfg.ValuesFlag)
    End Sub


End Class
