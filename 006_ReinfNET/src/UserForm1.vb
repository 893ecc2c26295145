' Edits the rebar drawing settings held in shared variables across pages two to four of a settings
' dialog, and shows live previews of the resulting text. Each FillPage routine adds the combo
' items, then sets each list's SelectedIndex from the stored string with Val. In WinForms, setting
' that index fires the matching SelectedIndexChanged handler, which writes the index back into the
' same variable. Validating handlers reject blank text and restore the stored value.
' UnitsPresetMethod drives most enable and disable rules through ACI_Action, SameFlagAction and
' FillPage1, so it must be filled before the controls it locks are used.
Imports AcadApp = Autodesk.AutoCAD.ApplicationServices.Application

Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes one of three stored texts, chosen by whether foreign or German standards
    ''' are active, so each standard keeps its own copy. A blank entry is rejected: e.Cancel keeps
    ''' focus in the box, and the last accepted value for that standard is put back and fully
    ''' selected so typing replaces it. Only non-blank text is stored.
    ''' </summary>
    Private Sub PosText6_Validating(sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PosText6.Validating

        Dim txt2val As String
        Dim defvalue As String

        ' The default is taken before the text is checked, so it is the value that was stored
        ' before this edit. Foreign is tested first, so it wins when both tests are true.
        If UseForeignStandards() Then
            defvalue = StandardText6B
        ElseIf UseGermanStandards() Then
            defvalue = StandardText6D
        Else
            defvalue = StandardText6
        End If

        txt2val = PosText6.Text
        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            PosText6.Text = defvalue
            With PosText6
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(Me.PosText6.Text)
            End With
        Else
            If UseForeignStandards() Then
                StandardText6B = txt2val
            ElseIf UseGermanStandards() Then
                StandardText6D = txt2val
            Else
                StandardText6 = txt2val
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as PosText6_Validating, applied to the seventh text and its three per-standard
    ''' variables.
    ''' </summary>
    Private Sub PosText7_Validating(sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PosText7.Validating

        Dim txt2val As String
        Dim defvalue As String

        If UseForeignStandards() Then
            defvalue = StandardText7B
        ElseIf UseGermanStandards() Then
            defvalue = StandardText7D
        Else
            defvalue = StandardText7
        End If

        txt2val = PosText7.Text
        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            PosText7.Text = defvalue
            With PosText7
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(Me.PosText7.Text)
            End With
        Else
            If UseForeignStandards() Then
                StandardText7B = txt2val
            ElseIf UseGermanStandards() Then
                StandardText7D = txt2val
            Else
                StandardText7 = txt2val
            End If
        End If

    End Sub


    ''' <summary>
    ''' Fills page two from the stored strings. The combo item order is the stored code: for
    ''' example, AutoTxtPos "1" selects the second position entry. Both previews are refreshed at
    ''' the end so they match the loaded values.
    ''' </summary>
    Public Sub FillPage2()

        Dim list(3) As String
        Dim dummylist(1) As String
        Dim lengthslist(3) As String
        Dim idx As Integer

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Options for automatic text positioning in rebar schedule'
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        list(0) = "Πίσω"
        list(1) = "Μπροστά"

        RfTxtPosition.Items.Add(list(0))
        RfTxtPosition.Items.Add(list(1))

        ' Val of a non-numeric string gives 0, so an unset AutoTxtPos selects the first entry.
        idx = Val(AutoTxtPos)
        RfTxtPosition.SelectedIndex = idx

        ' Only "0" clears the caps box; any other stored value, including empty, checks it.
        If AutoTxtCase = "0" Then
            CapsToggle.Checked = False
        Else
            CapsToggle.Checked = True
        End If

        '''''''''''''''''''''''''''''''''
        'Options for rebar name display'
        '''''''''''''''''''''''''''''''''

        list(0) = "Θα είναι παράλληλο με τη φορά σχεδίασης της ράβδου"
        list(1) = "Θα τοποθετείται πάντα οριζόντιο"
        list(2) = "Θα τοποθετείται παράλληλα με τη βασική πλευρά της ράβδου"

        RfNameOrientation.Items.Add(list(0))
        RfNameOrientation.Items.Add(list(1))
        RfNameOrientation.Items.Add(list(2))

        ' RfBarTotlHoriz holds the index of the rebar name orientation, with three choices from 0
        ' to 2.
        idx = Val(RfBarTotlHoriz)
        RfNameOrientation.SelectedIndex = idx

        '''''''''''''''''''''''''''''''''''''''''
        'Options for plan length text rotation'
        '''''''''''''''''''''''''''''''''''''''''

        lengthslist(0) = "Θα αναγράφονται παράλληλα με τις πλευρές της ράβδου"
        lengthslist(1) = "Θα αναγράφονται παράλληλα με τη φορά σχεδίασης της ράβδου"
        lengthslist(2) = "Θα αναγράφονται οριζόντια ανεξάρτητα από τη στροφή της ράβδου"
        lengthslist(3) = "Θα αναγράφονται κάθετα στις πλευρές της ράβδου"

        SlenOrientation.Items.Add(lengthslist(0))
        SlenOrientation.Items.Add(lengthslist(1))
        SlenOrientation.Items.Add(lengthslist(2))
        SlenOrientation.Items.Add(lengthslist(3))

        ' RfBarSlenHoriz holds one of four orientation codes, 0 to 3, in the order the items are
        ' added above.
        idx = Val(RfBarSlenHoriz)
        SlenOrientation.SelectedIndex = idx

        '''''''''''''''''''''''''''''''''
        'Options for plan dim placement'
        '''''''''''''''''''''''''''''''''

        list(0) = "Θα τοποθετούνται στην εσωτερική πλευρά της ράβδου"
        list(1) = "Θα τοποθετούνται εσωτερικά πλην της βασικής πλευράς"
        list(2) = "Θα τοποθετούνται στην εξωτερική πλευρά της ράβδου"
        list(3) = "Θα τοποθετούνται εξωτερικά πλην της βασικής πλευράς"

        SlenDir.Items.Add(list(0))
        SlenDir.Items.Add(list(1))
        SlenDir.Items.Add(list(2))
        SlenDir.Items.Add(list(3))

        ' RfBarSlenDir picks inside or outside placement, with or without the base side, as codes
        ' 0 to 3.
        idx = Val(RfBarSlenDir)
        SlenDir.SelectedIndex = idx

        '''''''''''''''''
        'Total Length Text
        '''''''''''''''''

        TotlPrefix.Text = TotLenPrefix
        TotlSuffix.Text = TotLenSuffix

        Page2Preview()

        TotlTextPreview()

    End Sub
    ''' <summary>
    ''' Keeps AutoTxtPos in step with the combo so Page2Preview and ACI_Action see the current
    ''' choice.
    ''' </summary>
    Private Sub RfTxtPosition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfTxtPosition.SelectedIndexChanged

        AutoTxtPos = UserFormat(RfTxtPosition.SelectedIndex, 0)
        Page2Preview()
    End Sub
    ''' <summary>
    ''' AutoTxtCase uses "1" for capitals and "0" otherwise, matching the test in FillPage2 and
    ''' Page2Preview.
    ''' </summary>
    Private Sub CapsToggle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapsToggle.CheckedChanged

        If CapsToggle.Checked Then
            AutoTxtCase = "1"
        Else
            AutoTxtCase = "0"
        End If

        Page2Preview()
    End Sub
    Private Sub RfNameOrientation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfNameOrientation.SelectedIndexChanged
        RfBarTotlHoriz = UserFormat(RfNameOrientation.SelectedIndex, 0)
    End Sub
    Private Sub SlenOrientation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlenOrientation.SelectedIndexChanged
        RfBarSlenHoriz = UserFormat(SlenOrientation.SelectedIndex, 0)
    End Sub
    Private Sub SlenDir_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SlenDir.SelectedIndexChanged
        RfBarSlenDir = UserFormat(SlenDir.SelectedIndex, 0)
    End Sub

    ''' <summary>
    ''' Opens the detail dialog modally through AutoCAD's host, so this form waits until it closes.
    ''' </summary>
    Private Sub SlenDet_Click(sender As Object, e As EventArgs) Handles SlenDet.Click
        Dim userform2 As New UserForm2
        AcadApp.ShowModalDialog(userform2)
    End Sub

    ''' <summary>
    ''' Prefix and suffix are stored on every keystroke, with no blank check, so an empty prefix or
    ''' suffix is allowed.
    ''' </summary>
    Private Sub TotlPrefix_TextChanged(sender As Object, e As EventArgs) Handles TotlPrefix.TextChanged
        TotLenPrefix = Me.TotlPrefix.Text
        TotlTextPreview()
    End Sub
    Private Sub TotlSuffix_TextChanged(sender As Object, e As EventArgs) Handles TotlSuffix.TextChanged
        TotLenSuffix = Me.TotlSuffix.Text
        TotlTextPreview()
    End Sub
    ''' <summary>
    ''' Builds a sample callout showing the letter case and its position around a fixed bar text.
    ''' For example, AutoTxtCase "1" and AutoTxtPos "1" give "Α 2Φ20", while "0" and "0" give "2Φ20
    ''' α".
    ''' </summary>
    Private Sub Page2Preview()
        Dim caseoption As String
        Dim positionoption As String
        Dim prevtext As String

        If AutoTxtCase = "0" Then
            caseoption = "α"
        Else
            caseoption = "Α"
        End If

        ' Only "0" puts the letter after the bar text; any other value puts it before.
        If AutoTxtPos = "0" Then
            positionoption = "2Φ20 " + caseoption
        Else
            positionoption = caseoption + " 2Φ20"
        End If

        prevtext = positionoption

        Me.Preview.Text = prevtext
    End Sub
    ''' <summary>
    ''' Joins the stored prefix and suffix around a fixed sample length, so an empty prefix and
    ''' suffix show just "7.00".
    ''' </summary>
    Private Sub TotlTextPreview()

        Dim dummystr As String
        dummystr = TotLenPrefix + "7.00" + TotLenSuffix
        Me.TotlPreview.Text = dummystr

    End Sub

    ''' <summary>
    ''' Fills page three: length units, decimals per unit, the lead and trail flags, the callout
    ''' preset, and the decimal places for rebar values. The order matters here. Setting
    ''' UnitsPresetMethod.SelectedIndex runs its handler, which enables or locks controls and
    ''' refills page one. That happens while DclPrec is still empty, so the handler's DclPrec resync
    ''' is skipped and DclPrec is set here afterwards.
    ''' </summary>
    Public Sub FillPage3()

        Dim list(2) As String
        Dim placeholder As String
        Dim idx As Integer
        Dim maxunits(4) As String

        '''''''''''''''''''''''''''''''''''''''''''
        'Options for units and number of decimals'
        '''''''''''''''''''''''''''''''''''''''''''
        list(0) = "m"
        list(1) = "cm"
        list(2) = "mm"

        UnitsSlen.Items.Add(list(0))
        UnitsSlen.Items.Add(list(1))
        UnitsSlen.Items.Add(list(2))

        ' Both units combos share the same three entries, so codes 0, 1 and 2 mean the same unit
        ' in SlenUnits and TotlUnits.
        idx = Val(SlenUnits)
        UnitsSlen.SelectedIndex = idx

        UnitsTotl.Items.Add(list(0))
        UnitsTotl.Items.Add(list(1))
        UnitsTotl.Items.Add(list(2))

        idx = Val(TotlUnits)
        UnitsTotl.SelectedIndex = idx

        ' Only the first three slots are filled here; all five are reused below for the preset
        ' texts.
        maxunits(0) = "0"
        maxunits(1) = "1"
        maxunits(2) = "2"

        dec_m.Items.Add(maxunits(0))
        dec_m.Items.Add(maxunits(1))
        dec_m.Items.Add(maxunits(2))

        idx = Val(DecM)
        dec_m.SelectedIndex = idx

        dec_cm.Items.Add(maxunits(0))
        dec_cm.Items.Add(maxunits(1))
        dec_cm.Items.Add(maxunits(2))

        idx = Val(DecCM)
        dec_cm.SelectedIndex = idx

        dec_mm.Items.Add(maxunits(0))
        dec_mm.Items.Add(maxunits(1))
        dec_mm.Items.Add(maxunits(2))

        idx = Val(DecMM)
        dec_mm.SelectedIndex = idx

        If LeadFlag = "1" Then
            UnitsLead.Checked = True
        Else
            UnitsLead.Checked = False
        End If

        If TrailFlag = "1" Then
            UnitsTrail.Checked = True
        Else
            UnitsTrail.Checked = False
        End If

        If TotlSame = "1" Then
            SameUnitsToggle.Checked = True
        Else
            SameUnitsToggle.Checked = False
        End If

        '''''''''''''''''''''''''''''''''''''''''''
        'Options for  type of rebar callout
        '''''''''''''''''''''''''''''''''''''''''''

        maxunits(0) = "Θα χρησιμοποιηθούν οι ακόλουθες ρυθμίσεις"
        maxunits(1) = "Θα χρησιμοποιηθεί το τρέχον Dimension Style"
        maxunits(2) = "Θα χρησιμοποιηθούν Βρετανικά πρότυπα"
        maxunits(3) = "Θα χρησιμοποιηθούν Αμερικανικά πρότυπα"
        maxunits(4) = "Θα χρησιμοποιηθούν Γερμανικά πρότυπα"
        UnitsPresetMethod.Items.Add(maxunits(0))
        UnitsPresetMethod.Items.Add(maxunits(1))
        UnitsPresetMethod.Items.Add(maxunits(2))
        UnitsPresetMethod.Items.Add(maxunits(3))
        UnitsPresetMethod.Items.Add(maxunits(4))

        ' ProFlag codes follow the item order, 0 to 4, and 5 is the extra entry added only when
        ' UseQatarStandards is "1".
        idx = Val(ProFlag)

        If UseQatarStandards = "1" Then
            Me.UnitsPresetMethod.Items.Add("Θα χρησιμοποιηθούν πρότυπα για το Qatar")
        Else
            ' Without the extra entry, index 5 would be out of range. A stored 5 falls back to 4,
            ' the last listed preset, which selects German instead.
            If idx = 5 Then idx = 4
        End If

        UnitsPresetMethod.SelectedIndex = idx

        '''''''''''''''''''''''''''''''''''''''''''
        'Options for number of decimals
        '''''''''''''''''''''''''''''''''''''''''''

        DclPrec.Items.Add("2 δεκαδικά")
        DclPrec.Items.Add("3 δεκαδικά")


        If UseForeignStandards() Then
            placeholder = DclRfBarDigitsB
        Else
            placeholder = DclRfBarDigits
        End If

        ' Stored digits are 2 or 3, so subtracting 2 maps them to item index 0 or 1. For example,
        ' "3" selects the second entry.
        idx = Val(placeholder) - 2

        DclPrec.SelectedIndex = idx
    End Sub
    ''' <summary>
    ''' After the modal details dialog closes, the force flag is read again. When it is "1", the
    ''' text position is fixed to the first choice and its combo is locked.
    ''' </summary>
    Private Sub ACI_Details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACI_Details.Click

        Dim userform4 As New UserForm4

        AcadApp.ShowModalDialog(userform4)

        If ACI_ForceAutoFront = "1" Then
            AutoTxtPos = "0"
            RfTxtPosition.SelectedIndex = 0
            RfTxtPosition.Enabled = False
        Else
            RfTxtPosition.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies a preset. It sets the diameter and spacing separator texts, then decides which
    ''' fields are editable and which units controls are active. It resyncs decimal places with the
    ''' storage variable for the current standard, and finally runs ACI_Action and refills page one.
    ''' </summary>
    Private Sub UnitsPresetMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitsPresetMethod.SelectedIndexChanged

        Dim dummystr As String
        Dim idx As Integer

        ProFlag = UserFormat(UnitsPresetMethod.SelectedIndex, 0)

        Select Case ProFlag
            ' Code 5 shares the British diameter letter and "-" separator. Code 3 uses the fixed
            ' "#" and "@" pair.
            Case "2", "5"
                DiamText.Text = DiamLetterBr
                SlashText.Text = "-"
            Case "3"
                DiamText.Text = "#"
                SlashText.Text = "@"
            Case "4"
                DiamText.Text = DiamLetterD
                SlashText.Text = "-"
            Case Else
                DiamText.Text = DiamLetter
                SlashText.Text = SlashLetter
        End Select


        ' With code 3 the "#" diameter mark is fixed and cannot be edited.
        If ProFlag = "3" Then
            DiamText.Enabled = False
        Else
            DiamText.Enabled = True
        End If


        ' The separator can be edited only under codes 0 and 1. Every other preset fixes it.
        If (ProFlag = "0" Or ProFlag = "1") Then
            SlashText.Enabled = True
        Else
            SlashText.Enabled = False

        End If


        ' The units and decimal controls take effect only with code 0. SameFlagAction runs after
        ' enabling them so UnitsTotl stays disabled when one set of units is used for all lengths.
        If ProFlag = "0" Then

            Frame5.Enabled = True

            UnitsSlen.Enabled = True
            UnitsTotl.Enabled = True
            dec_m.Enabled = True
            dec_cm.Enabled = True
            dec_mm.Enabled = True
            UnitsLead.Enabled = True
            UnitsTrail.Enabled = True

            SameFlagAction()

        Else
            UnitsSlen.Enabled = False
            UnitsTotl.Enabled = False
            dec_m.Enabled = False
            dec_cm.Enabled = False
            dec_mm.Enabled = False
            UnitsLead.Enabled = False
            UnitsTrail.Enabled = False

            Frame5.Enabled = False
        End If

        ' The count test skips this block during FillPage3, before DclPrec has its two items.
        ' DclRfBarDigits and DclRfBarDigitsB are separate stores, so the combo is reloaded from
        ' whichever one is active.
        If Me.DclPrec.Items.Count > 1 Then
            If UseForeignStandards() Then
                dummystr = DclRfBarDigitsB
            Else
                dummystr = DclRfBarDigits
            End If


            idx = Val(dummystr) - 2
            DclPrec.SelectedIndex = idx
        End If

        ACI_Action()
        FillPage1()

    End Sub
    ''' <summary>
    ''' Locks or unlocks the text position combo for the current preset. With code 3 the lock
    ''' depends on the force flag, and the details button is shown. Otherwise, Qatar standards
    ''' always force the first position and lock the combo; in every other case the combo is
    ''' unlocked and the button hidden.
    ''' </summary>
    Private Sub ACI_Action()
        ProFlag = UserFormat(UnitsPresetMethod.SelectedIndex, 0)

        If ProFlag = "3" Then
            If ACI_ForceAutoFront = "1" Then
                AutoTxtPos = "0"
                Me.RfTxtPosition.SelectedIndex = 0
                Me.RfTxtPosition.Enabled = False
            End If

            ACI_Details.Visible = True
        ElseIf UseQatarStandards = "1" Then
            AutoTxtPos = "0"
            Me.RfTxtPosition.SelectedIndex = 0
            Me.RfTxtPosition.Enabled = False

            ACI_Details.Visible = False
        Else
            ACI_Details.Visible = False
            Me.RfTxtPosition.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Validates the diameter letter for the active standard. British, German and default each keep
    ''' their own stored value. ProFlag is resynced from the combo before the standard checks run,
    ''' and the same check order is used to choose both the default and the store.
    ''' </summary>
    Private Sub DiamText_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DiamText.Validating

        Dim defvalue As String
        Dim txt2val As String

        ProFlag = UserFormat(UnitsPresetMethod.SelectedIndex, 0)

        If UseBritishStandards() Then
            defvalue = DiamLetterBr
        ElseIf UseGermanStandards() Then
            defvalue = DiamLetterD
        Else
            defvalue = DiamLetter
        End If

        txt2val = DiamText.Text
        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            DiamText.Text = defvalue
            With DiamText
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(Me.DiamText.Text)
            End With
        Else
            If UseBritishStandards() Then
                DiamLetterBr = txt2val
            ElseIf UseGermanStandards() Then
                DiamLetterD = txt2val
            Else
                DiamLetter = txt2val
            End If
        End If

    End Sub
    ''' <summary>
    ''' Unlike the other text checks, a single SlashLetter is used for every standard, so a blank
    ''' entry always goes back to that one value.
    ''' </summary>
    Private Sub SlashText_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SlashText.Validating

        Dim txt2val As String

        Dim defvalue As String = SlashLetter

        txt2val = SlashText.Text

        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            SlashText.Text = defvalue
            With SlashText
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(Me.SlashText.Text)
            End With
        Else
            SlashLetter = txt2val
        End If
    End Sub

    Private Sub SameUnitsToggle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameUnitsToggle.CheckedChanged
        SameFlagAction()
    End Sub
    ''' <summary>
    ''' With one set of units for all lengths, the label changes and the total length units combo is
    ''' disabled. TotlSame records the state as "1" or "0".
    ''' </summary>
    Private Sub SameFlagAction()
        If SameUnitsToggle.Checked Then
            UnitsLabel.Text = "Μονάδες αναγραφής όλων των μηκών"
            UnitsTotl.Enabled = False
            TotlSame = "1"
        Else
            UnitsLabel.Text = "Μονάδες αναγραφής των επιμέρους μηκών"
            UnitsTotl.Enabled = True
            TotlSame = "0"
        End If
    End Sub
    ''' <summary>
    ''' The units and decimal combos each store their selected index as a string code, read back
    ''' with Val in FillPage3.
    ''' </summary>
    Private Sub UnitsSlen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitsSlen.SelectedIndexChanged
        SlenUnits = UserFormat(UnitsSlen.SelectedIndex, 0)
    End Sub
    Private Sub UnitsTotl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitsTotl.SelectedIndexChanged
        TotlUnits = UserFormat(UnitsTotl.SelectedIndex, 0)
    End Sub
    Private Sub dec_m_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dec_m.SelectedIndexChanged
        DecM = UserFormat(dec_m.SelectedIndex, 0)
    End Sub
    Private Sub dec_cm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dec_cm.SelectedIndexChanged
        DecCM = UserFormat(dec_cm.SelectedIndex, 0)
    End Sub
    Private Sub dec_mm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dec_mm.SelectedIndexChanged
        DecMM = UserFormat(dec_mm.SelectedIndex, 0)
    End Sub

    Private Sub UnitsLead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitsLead.CheckedChanged
        If UnitsLead.Checked Then
            LeadFlag = "1"
        Else
            LeadFlag = "0"
        End If
    End Sub
    Private Sub UnitsTrail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitsTrail.CheckedChanged
        If UnitsTrail.Checked Then
            TrailFlag = "1"
        Else
            TrailFlag = "0"
        End If
    End Sub
    ''' <summary>
    ''' Item 0 means 2 decimal places and item 1 means 3, so 2 is added back before storing. The
    ''' result goes to the store of the active standard, the reverse of the mapping in FillPage3.
    ''' </summary>
    Private Sub DclPrec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DclPrec.SelectedIndexChanged
        Dim placeholder As Integer
        Dim dummystr As String

        placeholder = DclPrec.SelectedIndex + 2
        dummystr = UserFormat(placeholder, 0)

        If UseForeignStandards() Then
            DclRfBarDigitsB = dummystr
        Else
            DclRfBarDigits = dummystr
        End If
    End Sub

    ''' <summary>
    ''' Fills page four: the hidden line options, the top and inside choices with their custom
    ''' texts, and four checkboxes unpacked from the UpperBits bit mask. It ends by applying the
    ''' main hidden flag to the dependent controls.
    ''' </summary>
    Public Sub FillPage4()
        Dim idx As Integer
        Dim idx2 As Integer
        Dim list(2) As String
        Dim list2(2) As String

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Options for type of hidden line linetype
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        list(0) = "Θα σχεδιάζονται με διακεκομμένη μόνο τα αντίγραφα"
        list(1) = "Θα σχεδιάζονται με διακεκομμένη αναπτύγματα και αντίγραφα"
        list(2) = "Θα σχεδιάζονται με διακεκομμένη μόνο τα αναπτύγματα"

        HiddenOptions.Items.Add(list(0))
        HiddenOptions.Items.Add(list(1))
        HiddenOptions.Items.Add(list(2))

        idx = Val(CopyOnly)
        HiddenOptions.SelectedIndex = idx

        '''''''''''''''''''''''''''''''''''''''''
        'Options for Wildcard text for stirrups
        '''''''''''''''''''''''''''''''''''''''''

        list2(0) = "άνω"
        list2(1) = "κάτω"
        list2(2) = "άλλο"

        ' Wild1 and Wild2 keep the loaded custom texts; UpWild_Validating and InWild_Validating
        ' restore them when a blank entry is rejected.
        Wild1 = HiddenWildUp
        If UseForeignStandards() Then
            Wild1 = HiddenWildUpB
        Else
            Wild1 = HiddenWildUp
        End If
        UpWild.Text = Wild1

        HiddenUpList.Items.Add(list2(0))
        HiddenUpList.Items.Add(list2(1))
        HiddenUpList.Items.Add(list2(2))

        ' Item 2 of each list means a custom entry. Only that choice enables the matching text
        ' box, through HiddenUpAction and HiddenInAction.
        idx2 = Val(HiddenUpVal)
        HiddenUpList.SelectedIndex = idx2

        list2(0) = "μέσα"
        list2(1) = "έξω"
        list2(2) = "άλλο"

        If UseForeignStandards() Then
            Wild2 = HiddenWildInB
        Else
            Wild2 = HiddenWildIn
        End If
        InWild.Text = Wild2

        HiddenInList.Items.Add(list2(0))
        HiddenInList.Items.Add(list2(1))
        HiddenInList.Items.Add(list2(2))

        idx2 = Val(HiddenInVal)
        HiddenInList.SelectedIndex = idx2

        '''''''''''''''''''''''''''''''''''''''''''''
        'Decomposing UpperBits value to 4 flags
        '''''''''''''''''''''''''''''''''''''''''''''

        idx = Val(UpperBits)

        If (idx And 1) = 1 Then
            HiddenFlag1 = "1"
        Else
            HiddenFlag1 = "0"
        End If

        If (idx And 2) = 2 Then
            HiddenFlag2 = "1"
        Else
            HiddenFlag2 = "0"
        End If

        If (idx And 4) = 4 Then
            HiddenFlag3 = "1"
        Else
            HiddenFlag3 = "0"
        End If

        If (idx And 8) = 8 Then
            HiddenFlag4 = "1"
        Else
            HiddenFlag4 = "0"
        End If

        ' Setting Checked fires CheckedChanged only when the value changes. The handlers then
        ' rewrite the same flag and, for the top and inside boxes, update their dependent
        ' controls.
        If HiddenFlag1 = "1" Then
            HiddenUpFlag.Checked = True
        Else
            HiddenUpFlag.Checked = False
        End If

        If HiddenFlag2 = "1" Then
            HiddenInFlag.Checked = True
        Else
            HiddenInFlag.Checked = False
        End If

        If HiddenFlag3 = "1" Then
            HiddenPlFlag.Checked = True
        Else
            HiddenPlFlag.Checked = False
        End If

        If HiddenFlag4 = "1" Then
            HiddenDianFlag.Checked = True
        Else
            HiddenDianFlag.Checked = False
        End If

        If HiddenFlag = "1" Then
            HiddenMainFlag.Checked = True
        Else
            HiddenMainFlag.Checked = False
        End If

        ' Called directly so the dependent controls match the loaded flag even when setting
        ' Checked fired no event.
        HiddenMainFlagAction()


    End Sub

    Private Sub HiddenMainFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenMainFlag.CheckedChanged
        If HiddenMainFlag.Checked Then
            HiddenFlag = "1"
        Else
            HiddenFlag = "0"
        End If
        Me.HiddenMainFlagAction()
    End Sub
    ''' <summary>
    ''' Stores the flag, then enables the top choice list when the flag is "1". When it is "0", it
    ''' disables the list and its custom text box together.
    ''' </summary>
    Private Sub HiddenUpFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenUpFlag.CheckedChanged
        If HiddenUpFlag.Checked Then
            HiddenFlag1 = "1"
        Else
            HiddenFlag1 = "0"
        End If
        Me.HiddenUpFlagAction()
    End Sub
    ''' <summary>
    ''' When enabled, the list is switched on and HiddenUpAction decides whether the custom text box
    ''' follows, so UpWild is active only if both the flag and the custom choice are set.
    ''' </summary>
    Private Sub HiddenUpFlagAction()
        If HiddenFlag1 = "0" Then
            Label26.Enabled = False
            HiddenUpList.Enabled = False
            UpWild.Enabled = False
        Else
            Label26.Enabled = True
            HiddenUpList.Enabled = True
            HiddenUpAction()
        End If
    End Sub
    Private Sub HiddenUpList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenUpList.SelectedIndexChanged
        HiddenUpVal = UserFormat(Me.HiddenUpList.SelectedIndex, 0)
        HiddenUpAction()
    End Sub
    ''' <summary>
    ''' Only the third entry, the custom choice, lets the user type custom text, including when
    ''' nothing is selected (index -1).
    ''' </summary>
    Private Sub HiddenUpAction()

        If (Me.HiddenUpList.SelectedIndex <> 2) Then
            UpWild.Enabled = False
        Else
            UpWild.Enabled = True
        End If
    End Sub


    Private Sub HiddenInFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenInFlag.CheckedChanged
        If HiddenInFlag.Checked Then
            HiddenFlag2 = "1"
        Else
            HiddenFlag2 = "0"
        End If
        Me.HiddenInFlagAction()
    End Sub
    ''' <summary>
    ''' Mirrors HiddenUpFlagAction for the inside list, its label and InWild.
    ''' </summary>
    Private Sub HiddenInFlagAction()
        If HiddenFlag2 = "0" Then
            Me.Label27.Enabled = False
            Me.HiddenInList.Enabled = False
            Me.InWild.Enabled = False
        Else
            Me.Label27.Enabled = True
            Me.HiddenInList.Enabled = True
            Me.HiddenInAction()
        End If
    End Sub
    Private Sub HiddenInList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenInList.SelectedIndexChanged
        HiddenInVal = UserFormat(Me.HiddenInList.SelectedIndex, 0)
        HiddenInAction()
    End Sub
    Private Sub HiddenInAction()
        If (Me.HiddenInList.SelectedIndex <> 2) Then
            InWild.Enabled = False
        Else
            InWild.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The plan and development flags only record their state here; no other controls depend on
    ''' them in this form.
    ''' </summary>
    Private Sub HiddenPlFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenPlFlag.CheckedChanged
        If HiddenPlFlag.Checked Then
            HiddenFlag3 = "1"
        Else
            HiddenFlag3 = "0"
        End If
    End Sub
    Private Sub HiddenDianFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenDianFlag.CheckedChanged
        If HiddenDianFlag.Checked Then
            HiddenFlag4 = "1"
        Else
            HiddenFlag4 = "0"
        End If
    End Sub
    Private Sub HiddenOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenOptions.SelectedIndexChanged
        CopyOnly = UserFormat(Me.HiddenOptions.SelectedIndex, 0)
    End Sub


    ''' <summary>
    ''' A blank entry restores Wild2, the inside text loaded in FillPage4, even if a different text
    ''' was accepted since then. Non-blank text goes to the foreign or default store.
    ''' </summary>
    Private Sub InWild_Validating(sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles InWild.Validating

        Dim txt2val As String
        Dim defvalue As String = Wild2

        txt2val = InWild.Text
        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            InWild.Text = defvalue
            With InWild
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(Me.InWild.Text)
            End With
        Else
            If UseForeignStandards() Then
                HiddenWildInB = txt2val
            Else
                HiddenWildIn = txt2val
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as InWild_Validating for the top text, using Wild1 as the fallback and HiddenWildUp or
    ''' HiddenWildUpB as the store.
    ''' </summary>
    Private Sub UpWild_Validating(sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpWild.Validating

        Dim txt2val As String
        Dim defvalue As String = Wild1

        txt2val = UpWild.Text
        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            UpWild.Text = defvalue
            With UpWild
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(Me.UpWild.Text)
            End With
        Else
            If UseForeignStandards() Then
                HiddenWildUpB = txt2val
            Else
                HiddenWildUp = txt2val
            End If
        End If
    End Sub

End Class
