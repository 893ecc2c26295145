Public Class Form1
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Only slab type 2 packs the chosen plaster type's values into item 29. Str puts a leading
        ' space before a non-negative number, and that space is what separates the five values: 60
        ' and 12 give " 60 12".
        If Cfg.RegData(10) = "2" Then
            ' For manual input of xlength and Beam data.
            Dim SlaType As Cfg.PlastTypes
            ' The combo is zero-based but list entries are read from 1. Form1_Load labels item k
            ' as k + 1, so choosing "3" reads PlastTypeList(3), and entry 0 is never offered.
            Dim i As Integer = PlTypeNo.SelectedIndex + 1
            SlaType = Cfg.PlastTypeList(i)
            Dim txt As String
            txt = Str(SlaType.AxLength) & Str(SlaType.Blen) & Str(SlaType.BmLength) & Str(SlaType.Bheight) & Str(SlaType.FilRad)
            Cfg.RegData(29) = txt
        End If
        ' The registry is written before the values are sent, and VbRet is set before the form closes.
        ' Cancel only sets VbRet to 0; RegData items changed by the handlers stay changed in
        ' memory, and only OK calls UpdateRegistry.
        Call Definitions.UpdateRegistry()
        Call Definitions.SendAutolispValues()
        Cfg.VbRet = vbOK
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Cfg.VbRet = 0
        DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Item 6 codes the X locks: "1" means only the width (bxl) is locked, "2" only the count
    ''' (nxl), and "3" both. Neither-locked is refused. Re-checking nxl here raises this handler
    ''' again, which then takes the checked branch and writes "2" once more.
    ''' </summary>
    Private Sub nxl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nxl.CheckedChanged
        'If only one of the nxl and bxl checkboxes are checked, then we have
        'to uncheck the other when re-checking. This means we must activate
        'the event again! Note that when at least one has been checked, no
        'event is triggered because the checked state does not change at all.
        If Not Cfg.FirstRun Then
            Dim opies As Boolean = nxl.Checked
            Dim brkes As Boolean = bxl.Checked
            If Not opies Then
                If brkes Then
                    Cfg.RegData(6) = "1"
                Else
                    MsgBox("Δεν μπορούν και τα δύο κλειδιά να είναι ανοιχτά!", vbOKOnly + vbCritical, "Error!")
                    nxl.Checked = True
                    Cfg.RegData(6) = "2"
                End If
            Else
                If brkes Then
                    Cfg.RegData(6) = "3"
                Else
                    Cfg.RegData(6) = "2"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' TempData(1) holds the last accepted X count as text, in the same form nx.Value converts to.
    ''' Restoring .Value from it raises this event again, but the value then equals TempData(1), so
    ''' nothing further runs.
    ''' </summary>
    Private Sub nx_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nx.ValueChanged
        'This function is activated every time the value changes and
        'thus capturing the situation that the user uses the mouse to
        'change the contents. The new value is compared with the stored
        'one and, if it differs, it is checked by CheckOpeningNumber().
        If Not Cfg.FirstRun Then
            Dim cancelled As Boolean, vtxt As String
            vtxt = nx.Value
            If vtxt <> Cfg.TempData(1) Then
                cancelled = CheckOpeningNumber(vtxt, "x")
                If cancelled Then
                    With nx
                        .Value = Cfg.TempData(1)
                        .Focus()
                        .Select()
                    End With
                Else
                    Cfg.TempData(1) = nx.Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both this handler and nx_ValueChanged check against TempData(1). Once one of them has
    ''' accepted a value, the other finds no difference and does nothing.
    ''' </summary>
    Private Sub nx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles nx.Validating
        'This function handles the case where the user has typed
        'a new value in the numeric updown textbox. The old value is
        'kept in the temporary variable and compared with the contents
        'when the control loses the focus. If the contents are different,
        'the new value is checked in the CheckOpeningNumber() function,
        'which also shows the error message.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = nx.Text
            If txt <> Cfg.TempData(1) Then
                e.Cancel = CheckOpeningNumber(txt, "x")
                If e.Cancel Then
                    With nx
                        .Value = Cfg.TempData(1)
                        .Focus()
                        .Select()
                    End With
                Else
                    Cfg.TempData(1) = txt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting bxl.Checked back to True raises this handler again. opbee is also forced True so
    ''' that this run still writes the right code for item 6.
    ''' </summary>
    Private Sub bxl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bxl.CheckedChanged
        'If only one of the nxl and bxl checkboxes are checked, then we have
        'to uncheck the other when re-checking. This means we must activate
        'the event again! However, when at least one has been checked, no
        'event is triggered because the checked state does not change.
        'In addition, we must also enable or disable the sbx1 textbox.
        If Not Cfg.FirstRun Then
            Dim opbee As Boolean = bxl.Checked
            Dim opens As Boolean = nxl.Checked
            If Not opbee Then
                If Not opens Then
                    MsgBox("Δεν μπορούν και τα δύο κλειδιά να είναι ανοιχτά!", vbOKOnly + vbCritical, "Error!")
                    bxl.Checked = True
                    opbee = True
                Else
                    sbx1.Enabled = True
                End If
            Else
                ' sbx1 is disabled only when the width is locked and equal division is on, since
                ' the left zone is then derived. Unlocking the width always re-enables it.
                If sbxdiv.Checked Then sbx1.Enabled = False
            End If
            If opbee And opens Then
                Cfg.RegData(6) = "3"
            ElseIf opbee And Not opens Then
                Cfg.RegData(6) = "1"
            Else
                Cfg.RegData(6) = "2"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 1 holds the last accepted X width. A rejected entry is restored and fully selected so
    ''' the user can retype it at once.
    ''' </summary>
    Private Sub opx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles opx.Validating
        'This subroutine is used for the validation of the
        'user inputed values. We cannot use keypress, because
        'we have to capture a decimal point, the "-" sign etc.
        'We compare if the contents have been modified.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = opx.Text
            If txt <> Cfg.RegData(1) Then
                e.Cancel = CheckOpeningValue(txt, "x")
                If e.Cancel Then
                    With opx
                        .Text = Cfg.RegData(1)
                        .Focus()
                        .SelectionStart = 0
                        .SelectionLength = Len(.Text)
                    End With
                Else
                    Cfg.RegData(1) = opx.Text
                End If
            End If
        End If
    End Sub

    Private Sub bx_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles bx.Validating
        'This subroutine is used for the validation of the
        'user inputed values. We compare if the contents have been modified.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = bx.Text
            If txt <> Cfg.RegData(2) Then
                e.Cancel = CheckBeamValue(txt, "x")
                If e.Cancel Then
                    With bx
                        .Text = Cfg.RegData(2)
                        .Focus()
                        .SelectionStart = 0
                        .SelectionLength = Len(.Text)
                    End With
                Else
                    Cfg.RegData(2) = bx.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 8 is "1" for equal division and "0" otherwise. Averaging keeps the zone total, so the
    ''' openings do not change: 30 and 40 become 35 and 35, still 70.
    ''' </summary>
    Private Sub sbxdiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbxdiv.CheckedChanged
        'The first part of this subroutine decides whether the sbx1
        'textbox will be active. The second part makes the contents of
        'the sbx1 and sbx2 textboxes equal when the equal division
        'checkbox is checked.
        If Not Cfg.FirstRun Then
            Dim opbee As Boolean = sbxdiv.Checked
            Dim sbxL As Double, sbxR As Double, Block As Double
            If opbee Then
                Cfg.RegData(8) = "1"
                ' if the division is checked...
                If bxl.Checked Then
                    sbx1.Enabled = False
                Else
                    sbx1.Enabled = True
                End If
                sbxL = Val(sbx1.Text)
                sbxR = Val(sbx2.Text)
                If sbxR <> sbxL Then
                    Block = (sbxL + sbxR) * 0.5
                    sbx1.Text = TextUtilities.UserFormat(Block, 1)
                    sbx2.Text = TextUtilities.UserFormat(Block, 1)
                    ' The new zone texts go into TempData(3) and TempData(4) so that
                    ' sbx1_Validating does not treat them as a fresh entry.
                    Cfg.TempData(3) = sbx1.Text
                    Cfg.TempData(4) = sbx2.Text
                End If
            Else
                Cfg.RegData(8) = "0"
                sbx1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' TempData(3) is the last accepted left zone. Both zones are written by CheckLeftSZValue when
    ''' it accepts the value.
    ''' </summary>
    Private Sub sbx1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sbx1.Validating
        'This subroutine is used for the validation of the
        'user inputed values. We compare if the contents have been modified.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = sbx1.Text
            If txt <> Cfg.TempData(3) Then
                e.Cancel = CheckLeftSZValue(txt, "x")
                If e.Cancel Then
                    With sbx1
                        .Text = Cfg.TempData(3)
                        .Focus()
                        .SelectionStart = 0
                        .SelectionLength = Len(.Text)
                    End With
                Else
                    Cfg.TempData(3) = sbx1.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 7 uses the same codes for Y as item 6 does for X: "1" width, "2" count, "3" both.
    ''' </summary>
    Private Sub nyl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nyl.CheckedChanged
        'If only one of the nyl and byl checkboxes are checked, then we have
        'to uncheck the other when re-checking. This means we must activate
        'the event again! Note that when at least one has been checked, no
        'event is triggered because the checked state does not change at all.
        If Not Cfg.FirstRun Then
            Dim opies As Boolean = nyl.Checked
            Dim brkes As Boolean = byl.Checked
            If Not opies Then
                If brkes Then
                    Cfg.RegData(7) = "1"
                Else
                    MsgBox("Δεν μπορούν και τα δύο κλειδιά να είναι ανοιχτά!", vbOKOnly + vbCritical, "Error!")
                    nyl.Checked = True
                    Cfg.RegData(7) = "2"
                End If
            Else
                If brkes Then
                    Cfg.RegData(7) = "3"
                Else
                    Cfg.RegData(7) = "2"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' TempData(2) plays the same role for ny that TempData(1) plays for nx.
    ''' </summary>
    Private Sub ny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ny.ValueChanged
        'This function is activated every time the value changes and
        'thus capturing the situation that the user uses the mouse to
        'change the contents. The new value is compared with the stored
        'one and, if it differs, it is checked by CheckOpeningNumber().
        If Not Cfg.FirstRun Then
            Dim cancelled As Boolean, vtxt As String
            vtxt = ny.Value
            If vtxt <> Cfg.TempData(2) Then
                cancelled = CheckOpeningNumber(vtxt, "y")
                If cancelled Then
                    With ny
                        .Value = Cfg.TempData(2)
                        .Focus()
                        .Select()
                    End With
                Else
                    Cfg.TempData(2) = ny.Value
                End If
            End If
        End If
    End Sub

    Private Sub ny_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ny.Validating
        'This function handles the case where the user has typed
        'a new value in the numeric updown textbox. The old value is
        'kept in the temporary variable and compared with the contents
        'when the control loses the focus. If the contents are different,
        'the new value is checked in the CheckOpeningNumber() function,
        'which also shows the error message.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = ny.Text
            If txt <> Cfg.TempData(2) Then
                e.Cancel = CheckOpeningNumber(txt, "y")
                If e.Cancel Then
                    With ny
                        .Value = Cfg.TempData(2)
                        .Focus()
                        .Select()
                    End With
                Else
                    Cfg.TempData(2) = txt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This mirrors bxl_CheckedChanged for Y, with sby1 and item 7.
    ''' </summary>
    Private Sub byl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles byl.CheckedChanged
        'If only one of the nyl and byl checkboxes are checked, then we have
        'to uncheck the other when re-checking. This means we must activate
        'the event again! However, when at least one has been checked, no
        'event is triggered because the checked state does not change.
        'In addition, we must also enable or disable the sby1 textbox.
        If Not Cfg.FirstRun Then
            Dim opbee As Boolean = byl.Checked
            Dim opens As Boolean = nyl.Checked
            If Not opbee Then
                If Not opens Then
                    MsgBox("Δεν μπορούν και τα δύο κλειδιά να είναι ανοιχτά!", vbOKOnly + vbCritical, "Error!")
                    byl.Checked = True
                    opbee = True
                Else
                    sby1.Enabled = True
                End If
            Else
                If sbydiv.Checked Then sby1.Enabled = False
            End If
            If opbee And opens Then
                Cfg.RegData(7) = "3"
            ElseIf opbee And Not opens Then
                Cfg.RegData(7) = "1"
            Else
                Cfg.RegData(7) = "2"
            End If
        End If
    End Sub

    Private Sub opy_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles opy.Validating
        'This subroutine is used for the validation of the
        'user inputed values. We cannot use keypress, because
        'we have to capture a decimal point, the "-" sign etc.
        'We compare if the contents have been modified.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = opy.Text
            If txt <> Cfg.RegData(3) Then
                e.Cancel = CheckOpeningValue(txt, "y")
                If e.Cancel Then
                    With opy
                        .Text = Cfg.RegData(3)
                        .Focus()
                        .SelectionStart = 0
                        .SelectionLength = Len(.Text)
                    End With
                Else
                    Cfg.RegData(3) = opy.Text
                End If
            End If
        End If
    End Sub

    Private Sub by_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles by.Validating
        'This subroutine is used for the validation of the
        'user inputed values. We compare if the contents have been modified.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = by.Text
            If txt <> Cfg.RegData(4) Then
                e.Cancel = CheckBeamValue(txt, "y")
                If e.Cancel Then
                    With by
                        .Text = Cfg.RegData(4)
                        .Focus()
                        .SelectionStart = 0
                        .SelectionLength = Len(.Text)
                    End With
                Else
                    Cfg.RegData(4) = by.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 9 holds the Y equal-division flag. The zones are averaged so their total, and thus the
    ''' openings, stay the same.
    ''' </summary>
    Private Sub sbydiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbydiv.CheckedChanged
        'The first part of this subroutine decides whether the sby1
        'textbox will be active. The second part makes the contents of
        'the sby1 and sby2 textboxes equal when the equal division
        'checkbox is checked.
        If Not Cfg.FirstRun Then
            Dim opbee As Boolean = sbydiv.Checked
            Dim sbyL As Double, sbyR As Double, Block As Double
            If opbee Then
                Cfg.RegData(9) = "1"
                ' if the division is checked...
                If byl.Checked Then
                    sby1.Enabled = False
                Else
                    sby1.Enabled = True
                End If
                sbyL = Val(sby1.Text)
                sbyR = Val(sby2.Text)
                If sbyR <> sbyL Then
                    Block = (sbyL + sbyR) * 0.5
                    sby1.Text = TextUtilities.UserFormat(Block, 1)
                    sby2.Text = TextUtilities.UserFormat(Block, 1)
                    Cfg.TempData(5) = sby1.Text
                    Cfg.TempData(6) = sby2.Text
                End If
            Else
                Cfg.RegData(9) = "0"
                sby1.Enabled = True
            End If
        End If
    End Sub

    Private Sub sby1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sby1.Validating
        'This subroutine is used for the validation of the
        'user inputed values. We compare if the contents have been modified.
        If Not Cfg.FirstRun Then
            Dim txt As String
            txt = sby1.Text
            If txt <> Cfg.TempData(5) Then
                e.Cancel = CheckLeftSZValue(txt, "y")
                If e.Cancel Then
                    With sby1
                        .Text = Cfg.TempData(5)
                        .Focus()
                        .SelectionStart = 0
                        .SelectionLength = Len(.Text)
                    End With
                Else
                    Cfg.TempData(5) = sby1.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckTextboxValue returns True when the entry must be rejected, and that result is used
    ''' directly for e.Cancel.
    ''' </summary>
    Private Sub htot_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles htot.Validating
        Dim ValueOk As Boolean, SlabTot As Double, SlabNo As String, sla1 As Double, sla2 As Double, Temp As String
        Temp = htot.Text
        e.Cancel = Module3.CheckTextboxValue(Temp, 1, 20, 200, 2)
        If e.Cancel Then
            With htot
                .Text = Cfg.RegData(11)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        'We check if the slab height is big enough
        SlabTot = Val(Temp)
        SlabNo = Val(Cfg.RegData(10))
        sla1 = Val(h1.Text)
        ValueOk = False
        ' For types 1 and 2, the total minus the upper slab must exceed 5: 30 - 5 = 25 passes. For
        ' type 3, the total minus both slabs must exceed 5: 15 - (5 + 5) = 5 fails.
        If SlabNo < 3 Then
            If SlabTot - sla1 > 5 Then
                ValueOk = True
            Else
                MsgBox("Το συνολικό πάχος της πλάκας είναι μικρότερο από το πάχος της επάνω πλάκας!", vbOKOnly + vbCritical, "Error!")
            End If
        Else
            sla2 = Val(h2.Text)
            If SlabTot - (sla1 + sla2) > 5 Then
                ValueOk = True
            Else
                MsgBox("Το συνολικό πάχος της πλάκας είναι μικρότερο από τα πάχη των δύο πλακών!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        If ValueOk Then
            htot.Text = TextUtilities.UserFormat(Val(Temp), 1)
            Cfg.RegData(11) = htot.Text
        Else
            With htot
                .Text = Cfg.RegData(11)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        End If
    End Sub

    Private Sub h1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles h1.Validating
        Dim ValueOk As Boolean, SlabNo As String, SlabTot As Double, sla1 As Double, sla2 As Double, Temp As String
        Temp = h1.Text
        e.Cancel = Module3.CheckTextboxValue(Temp, 1, 5, 50, 2)
        If e.Cancel Then
            With h1
                .Text = Cfg.RegData(12)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        sla1 = Val(Temp)
        ' If the slab has a hanging plaster, the total height is recalculated
        SlabNo = Val(Cfg.RegData(10))
        ' For type 2 the total is derived as upper slab plus plaster height, e.g. 5 + 20 = 25. The
        ' check below then uses this new total.
        If SlabNo = 2 Then
            SlabTot = sla1 + Val(h2.Text)
            htot.Text = TextUtilities.UserFormat(SlabTot, 1)
        End If
        SlabTot = Val(htot.Text)
        ValueOk = False
        If SlabNo < 3 Then
            If SlabTot - sla1 > 5 Then
                ValueOk = True
            Else
                MsgBox("Το πάχος της επάνω πλάκας είναι μεγαλύτερο από το συνολικό πάχος !", vbOKOnly + vbCritical, "Error!")
            End If
        Else
            sla2 = Val(h2.Text)
            If SlabTot - (sla1 + sla2) > 5 Then
                ValueOk = True
            Else
                MsgBox("Το συνολικό πάχος της πλάκας είναι μικρότερο από τα πάχη των δύο πλακών!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        If ValueOk Then
            h1.Text = TextUtilities.UserFormat(Val(Temp), 1)
            Cfg.RegData(12) = h1.Text
        Else
            With h1
                .Text = Cfg.RegData(12)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        End If
    End Sub

    ''' <summary>
    ''' h2 is the plaster height (item 14) for type 2 and the lower slab (item 13) otherwise. The
    ''' restore value is chosen first so that both rejection paths restore the same item.
    ''' </summary>
    Private Sub h2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles h2.Validating
        Dim ValueOk As Boolean, sla1 As Double, sla2 As Double, SlabNo As String, Temp As String, slatot As Double, plasType As String
        Temp = h2.Text
        sla2 = Val(Temp)
        slatot = Val(htot.Text)
        SlabNo = Val(Cfg.RegData(10)) 'the slab type no.
        ' The value to restore when the new value is not accepted
        If SlabNo = 2 Then
            plasType = Cfg.RegData(14) ' The bottom plaster height is stored in item no. 14
        Else
            plasType = Cfg.RegData(13) ' The lower slab height is stored in item no. 13
        End If
        e.Cancel = Module3.CheckTextboxValue(Temp, 1, 5, 50, 2)
        If e.Cancel Then
            With h2
                .Text = plasType
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        ValueOk = False
        sla1 = Val(h1.Text)
        If SlabNo = 2 Then
            ' For type 2, h2 must be smaller than item 2, the stored X rib width.
            If sla2 < Val(Cfg.RegData(2)) Then
                ValueOk = True
            Else
                MsgBox("Το κάτω πλάτος της δοκού πρέπει να είναι μικρότερο απ' το επάνω!", vbOKOnly + vbCritical, "Error!")
            End If
        Else
            If slatot - (sla1 + sla2) > 5 Then
                ValueOk = True
            Else
                MsgBox("Το συνολικό πάχος της πλάκας είναι μικρότερο από τα πάχη των δύο πλακών!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        If ValueOk Then
            h2.Text = TextUtilities.UserFormat(sla2, 1)
            ' Update registry data.
            If SlabNo = 2 Then
                Cfg.RegData(14) = h2.Text
            Else
                Cfg.RegData(13) = h2.Text
            End If
        Else
            With h2
                .Text = plasType
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Item 28 stores the plaster type 1-based. UpdateSlab then rebuilds every X and Y value from
    ''' it.
    ''' </summary>
    Private Sub PlTypeNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlTypeNo.SelectedIndexChanged
        Dim i As Integer
        i = PlTypeNo.SelectedIndex + 1
        Cfg.RegData(28) = TextUtilities.UserFormat(i, 0)
        Call UpdateSlab(Cfg.RegData(10))
    End Sub

    Private Sub Section_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Section.CheckedChanged
        Call SectionAction()
    End Sub

    Private Sub Secx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Secx.CheckedChanged
        Cfg.RegData(17) = "1"
    End Sub

    Private Sub Secy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Secy.CheckedChanged
        Cfg.RegData(17) = "2"
    End Sub

    Private Sub Snum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Snum.TextChanged
        Cfg.RegData(27) = Snum.Text
    End Sub

    ''' <summary>
    ''' The symbol index is taken only when Cfg.SlabSelResult is 1 after the dialog closes.
    ''' </summary>
    Private Sub BlockImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockImage.Click
        Dim BlockForm As New SlabBlocks
        BlockForm.ShowDialog()
        BlockForm.Dispose()
        If Cfg.SlabSelResult = 1 Then
            BlockImage.Image = Cfg.SlabPictures(Cfg.SlabIndex)
            Cfg.RegData(24) = TextUtilities.UserFormat(Cfg.SlabIndex, 0)
        End If
    End Sub

    ''' <summary>
    ''' Item 10 cycles 1, 2, 3, 1. An empty or "0" value gives Val 0 and moves to 1.
    ''' </summary>
    Private Sub Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Image1.Click
        Dim sno As String, Num As Integer
        sno = Cfg.RegData(10)
        Num = Val(sno)
        Num = Num + 1
        If Num > 3 Then Num = 1
        sno = TextUtilities.UserFormat(Num, 0)
        Cfg.RegData(10) = sno
        Call UpdateZoelImage()
        Call UpdateSlab(sno)
    End Sub

    Private Sub PlastType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlastType.Click
        Dim SlaType As New Form3
        SlaType.ShowDialog()
        ' The catalogue may have added, removed or chosen types (item 28): the combo follows it.
        For i As Short = PlTypeNo.Items.Count + 1 To UBound(Cfg.PlastTypeList)
            PlTypeNo.Items.Add(Str(i))
        Next i
        Call UpdateSlab(Cfg.RegData(10))
        Do While PlTypeNo.Items.Count > UBound(Cfg.PlastTypeList)
            PlTypeNo.Items.RemoveAt(PlTypeNo.Items.Count - 1)
        Loop
    End Sub

    Private Sub PlOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlOptions.Click
        Dim FirstOne As New Form3c
        FirstOne.ShowDialog()
        Call UpdateSlab(Cfg.RegData(10))
    End Sub

    Private Sub Dims_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dims.CheckedChanged
        If Dims.Checked Then
            Cfg.RegData(16) = "1"
        Else
            Cfg.RegData(16) = "0"
        End If
        Call DimFlagAction()
    End Sub

    Private Sub DimFlagAction()
        Frame3.Enabled = Dims.Checked
    End Sub

    ''' <summary>
    ''' DStyle's items were added from DwgDimStyles in index order, so the selected index addresses
    ''' the same entry.
    ''' </summary>
    Private Sub DStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DStyle.SelectedIndexChanged
        Dim i As Integer
        i = DStyle.SelectedIndex
        Cfg.RegData(23) = Module3.DwgDimStyles(i)
    End Sub

    Private Sub SlabFlagAction()
        Frame4.Enabled = Slab.Checked
        If Slab.Checked Then
            BlockImage.Enabled = True
            Snum.Enabled = True
        Else
            BlockImage.Enabled = False
            Snum.Enabled = False
        End If
    End Sub

    Private Sub Slab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slab.CheckedChanged
        If Slab.Checked Then
            Cfg.RegData(15) = "1"
        Else
            Cfg.RegData(15) = "0"
        End If
        Call SlabFlagAction()
    End Sub

    Private Sub SlabD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlabD.CheckedChanged
        If SlabD.Checked Then
            Cfg.RegData(20) = "1"
        Else
            Cfg.RegData(20) = "0"
        End If
    End Sub

    Private Sub SlabCut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlabCut.CheckedChanged
        If SlabCut.Checked Then
            Cfg.RegData(21) = "1"
        Else
            Cfg.RegData(21) = "0"
        End If
    End Sub

    ''' <summary>
    ''' Item 24 stores the symbol index zero-based.
    ''' </summary>
    Private Sub Blocks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blocks.SelectedIndexChanged
        Dim i As Integer
        i = Blocks.SelectedIndex
        Cfg.SlabIndex = i
        Cfg.RegData(24) = TextUtilities.UserFormat(i, 0)
        UpdateStype()
    End Sub

    ''' <summary>
    ''' Item 19 is the minimum opening width. An accepted value is rewritten through UserFormat so
    ''' that later comparisons with item 19 see the same text.
    ''' </summary>
    Private Sub TextBox1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating
        Dim txt As String
        txt = TextBox1.Text
        If txt <> Cfg.RegData(19) Then
            e.Cancel = Module3.CheckTextboxValue(txt, 1, 5, 100, 1)
            If e.Cancel Then
                With TextBox1
                    .Text = Cfg.RegData(19)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                TextBox1.Text = TextUtilities.UserFormat(Val(txt), 1)
                Cfg.RegData(19) = TextBox1.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 5 is the minimum solid-zone width that all the zone checks read.
    ''' </summary>
    Private Sub TextBox2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating
        Dim txt As String
        txt = TextBox2.Text
        If txt <> Cfg.RegData(5) Then
            e.Cancel = Module3.CheckTextboxValue(txt, 1, 5, 100, 1)
            If e.Cancel Then
                With TextBox2
                    .Text = Cfg.RegData(5)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                TextBox2.Text = TextUtilities.UserFormat(Val(txt), 1)
                Cfg.RegData(5) = TextBox2.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 25 is the soft lower limit for rib width used by CheckBeamValue.
    ''' </summary>
    Private Sub TextBox3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox3.Validating
        Dim txt As String
        txt = TextBox3.Text
        If txt <> Cfg.RegData(25) Then
            e.Cancel = Module3.CheckTextboxValue(txt, 1, 5, 100, 1)
            If e.Cancel Then
                With TextBox3
                    .Text = Cfg.RegData(25)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                TextBox3.Text = TextUtilities.UserFormat(Val(txt), 1)
                Cfg.RegData(25) = TextBox3.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 26 is the soft upper limit for rib width used by CheckBeamValue.
    ''' </summary>
    Private Sub TextBox4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox4.Validating
        Dim txt As String
        txt = TextBox4.Text
        If txt <> Cfg.RegData(26) Then
            e.Cancel = Module3.CheckTextboxValue(txt, 1, 5, 100, 1)
            If e.Cancel Then
                With TextBox4
                    .Text = Cfg.RegData(26)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                TextBox4.Text = TextUtilities.UserFormat(Val(txt), 1)
                Cfg.RegData(26) = TextBox4.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the count must be rejected. nx and ny have a Minimum of 1 and the default
    ''' Maximum of 100, so counts from them are whole numbers from 1 to 100. Text is ByRef and is
    ''' rewritten, so "3.7" becomes "3".
    ''' </summary>
    Public Function CheckOpeningNumber(ByRef Text As String, ByVal Direction As String) As Boolean
        ' AxMin is the minimum width of the solid zones
        Dim CancelFlag As Boolean, AxMin As Double, Error_msg As String, AxSlab As Double, Axis As Double, sbx As Double
        Dim BeamFixed As Boolean, Beam As Double

        AxMin = Val(Cfg.RegData(5))
        CancelFlag = True
        If Not IsNumeric(Text) Then
            MsgBox("Υou must enter an integer!", vbOKOnly + vbCritical, "Error!")
        Else
            ' Next, we force the new value (string) to be displayed with
            ' no empty spaces on the left.
            Text = Val(Text)
            If CDbl(Text) > 0 Then
                ' If the entered value is floating, then make it an integer
                Text = Int(CDbl(Text))
                If Direction = "x" Then
                    ' Find the total length of slab in X or Y direction,
                    ' the openings and the beams in X or Y, and whether
                    ' the bxl or byl checkbox is checked.
                    AxSlab = Cfg.Xslab
                    Axis = Val(opx.Text)
                    Beam = Val(bx.Text)
                    BeamFixed = bxl.Checked
                Else
                    AxSlab = Cfg.Yslab
                    Axis = Val(opy.Text)
                    Beam = Val(by.Text)
                    BeamFixed = byl.Checked
                End If
                ' With the width locked, the zones are recomputed for the new count. Otherwise the
                ' current zone total is kept and the width is solved from it.
                If BeamFixed Then
                    ' The opening width is kept; the solid zones are recalculated.
                    sbx = Definitions.Ανοίγματα(AxSlab, Axis, Beam, CShort(Text), Nothing)
                    ' The result is a per-side value, and the same value is written to both zones.
                    If sbx > 0 Then
                        If Direction = "x" Then
                            sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                            sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(3) = sbx1.Text
                            Cfg.TempData(4) = sbx2.Text
                        Else
                            sby1.Text = TextUtilities.UserFormat(sbx, 1)
                            sby2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(5) = sby1.Text
                            Cfg.TempData(6) = sby2.Text
                        End If
                        CancelFlag = False
                    Else
                        Error_msg = "Οι συμπαγείς ζώνες προκύπτουν μικρότερες από την ελάχιστη επιτρεπόμενη τιμή (" & TextUtilities.UserFormat(AxMin, 1) & " cm)!"
                        MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                    End If
                Else
                    ' Current values of the solid zones are kept
                    If Direction = "x" Then
                        sbx = Val(sbx1.Text) + Val(sbx2.Text)
                    Else
                        sbx = Val(sby1.Text) + Val(sby2.Text)
                    End If
                    Axis = Definitions.Ανοίγματα(AxSlab, Axis, Beam, CShort(Text), sbx)
                    ' We verify that the opening width is okay
                    If Axis > 0 Then
                        If Direction = "x" Then
                            opx.Text = TextUtilities.UserFormat(Axis, 1)
                            Cfg.RegData(1) = opx.Text
                        Else
                            opy.Text = TextUtilities.UserFormat(Axis, 1)
                            Cfg.RegData(3) = opy.Text
                        End If
                        CancelFlag = False
                    Else
                        Error_msg = "Το πλάτος των ανοιγμάτων προκύπτει λάθος σύμφωνα με τα στοιχεία που έχετε δώσει!" & vbCr & _
                                    "Πρέπει να αλλάξετε το πλήθος των ανοιγμάτων ή το πλάτος των Συμπαγών Ζωνών."
                        MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                    End If
                End If
            Else
                MsgBox("Υou must enter a positive integer!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        CheckOpeningNumber = CancelFlag
    End Function

    ''' <summary>
    ''' Returns True when the width must be rejected. A width below item 19 only triggers a
    ''' question; No is the default button, so pressing Enter rejects the entry.
    ''' </summary>
    Public Function CheckOpeningValue(ByVal Text As String, ByRef Direction As String) As Boolean
        Dim CancelFlag As Boolean, AxMin As Double, Error_msg As String, AxSlab As Double, sbx As Double, Beam As Double
        Dim OpNum As Short, NewNum As Short, NumFixed As Boolean, TextVal As Double, txt As String
        Dim ans As MsgBoxResult
        AxMin = Val(Cfg.RegData(5))
        CancelFlag = True
        If Not IsNumeric(Text) Then
            MsgBox("Υou must enter a number!", vbOKOnly + vbCritical, "Error!")
        Else
            TextVal = Val(Text)
            If TextVal > 0 Then
                'We first check to see whether the opening width seems far
                'too small. The minimum clear distance is user-defined.
                If CDbl(Text) < Val(Cfg.RegData(19)) Then
                    txt = "Η τιμή που έχετε δώσει είναι πολύ μικρή: " & TextUtilities.UserFormat(TextVal, 1) & " cm!" & vbCr & _
                    "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    ans = MsgBox(txt, vbYesNo + vbDefaultButton2, "Προσοχή!")
                    If ans = vbNo Then
                        CheckOpeningValue = True
                        Exit Function
                    End If
                End If
                If Direction = "x" Then
                    ' Find the total length of slab in X or Y direction,
                    ' the number of openings, the beams in X or Y, and
                    ' whether the nxl or nyl checkbox is checked.
                    AxSlab = Cfg.Xslab
                    OpNum = Val(nx.Text)
                    Beam = Val(bx.Text)
                    NumFixed = nxl.Checked
                Else
                    AxSlab = Cfg.Yslab
                    OpNum = Val(ny.Text)
                    Beam = Val(by.Text)
                    NumFixed = nyl.Checked
                End If
                ' With the count unlocked, the count must be found first, because the zone call
                ' needs it. With the count locked, only the zones are recomputed, using the count
                ' now shown.
                If Not NumFixed Then
                    ' With 0 openings the function returns the number of openings
                    NewNum = Definitions.Ανοίγματα(AxSlab, TextVal, Beam, 0, Nothing)
                    If NewNum > 0 Then
                        ' Now calculate the new solid zone values.
                        sbx = Definitions.Ανοίγματα(AxSlab, TextVal, Beam, NewNum, Nothing)
                        If sbx > 0 Then
                            If Direction = "x" Then
                                opx.Text = TextUtilities.UserFormat(TextVal, 1)
                                Cfg.RegData(1) = opx.Text
                                nx.Text = TextUtilities.UserFormat(NewNum, 0)
                                Cfg.TempData(1) = NewNum
                                sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                                sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                                Cfg.TempData(3) = sbx1.Text
                                Cfg.TempData(4) = sbx2.Text
                            Else
                                opy.Text = TextUtilities.UserFormat(TextVal, 1)
                                Cfg.RegData(3) = opy.Text
                                ny.Text = TextUtilities.UserFormat(NewNum, 0)
                                Cfg.TempData(2) = NewNum
                                sby1.Text = TextUtilities.UserFormat(sbx, 1)
                                sby2.Text = TextUtilities.UserFormat(sbx, 1)
                                Cfg.TempData(5) = sby1.Text
                                Cfg.TempData(6) = sby2.Text
                            End If
                            CancelFlag = False
                        Else
                            Error_msg = "Οι συμπαγείς ζώνες προκύπτουν μικρότερες από την ελάχιστη επιτρεπόμενη τιμή (" & TextUtilities.UserFormat(AxMin, 1) & " cm)!"
                            MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                        End If
                    Else
                        MsgBox("Δεν προκύπτει πλήθος ανοιγμάτων με την τιμή που δώσατε στο πλάτος του ανοίγματος!", vbOKOnly + vbCritical, "Error!")
                    End If
                Else
                    sbx = Definitions.Ανοίγματα(AxSlab, TextVal, Beam, OpNum, Nothing)
                    ' We verify that the solid zones are okay first.
                    If sbx > 0 Then
                        If Direction = "x" Then
                            opx.Text = TextUtilities.UserFormat(TextVal, 1)
                            Cfg.RegData(1) = opx.Text
                            sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                            sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(3) = sbx1.Text
                            Cfg.TempData(4) = sbx2.Text
                        Else
                            opy.Text = TextUtilities.UserFormat(TextVal, 1)
                            Cfg.RegData(3) = opy.Text
                            sby1.Text = TextUtilities.UserFormat(sbx, 1)
                            sby2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(5) = sby1.Text
                            Cfg.TempData(6) = sby2.Text
                        End If
                        CancelFlag = False
                    Else
                        Error_msg = "Το πλάτος των Σ.Ζ. προκύπτει μικρότερο από την ελάχιστη επιτρεπόμενη τιμή!" & vbCr & _
                                    "Πρέπει να αλλάξετε το πλήθος ή το πλάτος των ανοιγμάτων, ή το πλάτος των δοκίδων."
                        MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                    End If
                End If
            Else
                MsgBox("Υou must enter a positive number!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        CheckOpeningValue = CancelFlag
    End Function

    ''' <summary>
    ''' Returns True when the rib width must be rejected. It has two soft limits, item 26 above and
    ''' item 25 below, each with No as the default answer.
    ''' </summary>
    Public Function CheckBeamValue(ByVal Text As String, ByRef Direction As String) As Boolean
        ' If the opening width is fixed and the number of openings is not,
        ' a new number of openings is calculated. If only the number of
        ' openings is fixed, the solid zones (or else the opening width)
        ' are recalculated. Otherwise only the solid zones change.
        Dim CancelFlag As Boolean, SbxMin As Double, Error_msg As String, AxSlab As Double, Axis As Double, sbx As Double
        Dim ansbx As MsgBoxResult, OpNum As Short, NewNum As Short, brkes As Boolean, opens As Boolean
        Dim txt As String, TextVal As Double
        SbxMin = Val(Cfg.RegData(5))
        CancelFlag = True
        If Not IsNumeric(Text) Then
            MsgBox("Υou must enter a number!", vbOKOnly + vbCritical, "Error!")
        Else
            TextVal = Val(Text)
            If TextVal > 0 Then
                ' We first check to see whether the beam width seems far
                ' too small or big, using the user-defined limits.
                If CDbl(Text) > Val(Cfg.RegData(26)) Then
                    txt = "Η τιμή που έχετε δώσει είναι πολύ μεγάλη: " & TextUtilities.UserFormat(TextVal, 1) & " cm!" & vbCr & _
                    "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    ansbx = MsgBox(txt, vbYesNo + vbDefaultButton2, "Προσοχή!")
                    If ansbx = vbNo Then
                        CheckBeamValue = True
                        Exit Function
                    End If
                End If
                If TextVal < Val(Cfg.RegData(25)) Then
                    txt = "Η τιμή που έχετε δώσει είναι πολύ μικρή: " & TextUtilities.UserFormat(TextVal, 1) & " cm!" & vbCr & _
                    "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    ansbx = MsgBox(txt, vbYesNo + vbDefaultButton2, "Προσοχή!")
                    If ansbx = vbNo Then
                        CheckBeamValue = True
                        Exit Function
                    End If
                End If
                ' Find the total length of slab in X or Y direction,
                ' the number and width of openings, and which
                ' checkboxes are checked.
                If Direction = "x" Then
                    AxSlab = Cfg.Xslab
                    OpNum = Val(nx.Text)
                    Axis = Val(opx.Text)
                    brkes = bxl.Checked
                    opens = nxl.Checked
                Else
                    AxSlab = Cfg.Yslab
                    OpNum = Val(ny.Text)
                    Axis = Val(opy.Text)
                    brkes = byl.Checked
                    opens = nyl.Checked
                End If
                ' Only the width locked: a new count and new zones. Only the count locked: three
                ' attempts in turn. Both locked or neither: only the zones change.
                If brkes And Not opens Then
                    ' With 0 openings the function returns the number of openings.
                    NewNum = Definitions.Ανοίγματα(AxSlab, Axis, TextVal, 0, Nothing)
                    If NewNum > 0 Then
                        ' Now calculate the new solid zones.
                        sbx = Definitions.Ανοίγματα(AxSlab, Axis, TextVal, NewNum, Nothing)
                        If sbx > 0 Then
                            If Direction = "x" Then
                                bx.Text = TextUtilities.UserFormat(TextVal, 1)
                                nx.Text = TextUtilities.UserFormat(NewNum, 0)
                                Cfg.TempData(1) = NewNum
                                sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                                sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                                Cfg.TempData(3) = sbx1.Text
                                Cfg.TempData(4) = sbx2.Text
                            Else
                                by.Text = TextUtilities.UserFormat(TextVal, 1)
                                ny.Text = TextUtilities.UserFormat(NewNum, 0)
                                Cfg.TempData(2) = NewNum
                                sby1.Text = TextUtilities.UserFormat(sbx, 1)
                                sby2.Text = TextUtilities.UserFormat(sbx, 1)
                                Cfg.TempData(5) = sby1.Text
                                Cfg.TempData(6) = sby2.Text
                            End If
                            CancelFlag = False
                        Else
                            Error_msg = "Οι συμπαγείς ζώνες προκύπτουν μικρότερες από την ελάχιστη επιτρεπόμενη τιμή (" & TextUtilities.UserFormat(SbxMin, 1) & " cm)!"
                            MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                        End If
                    Else
                        MsgBox("Δεν προκύπτει πλήθος ανοιγμάτων με την τιμή που δώσατε στο πλάτος των δοκίδων!", vbOKOnly + vbCritical, "Error!")
                    End If
                ElseIf Not brkes And opens Then
                    ' First try to keep the openings and change the solid zones.
                    sbx = Definitions.Ανοίγματα(AxSlab, Axis, TextVal, OpNum, Nothing)
                    ' bx_Validating and by_Validating copy the box text into item 2 or 4 after an
                    ' accepted result, so branches that only set bx.Text or by.Text still end up
                    ' stored.
                    If sbx > 0 Then
                        If Direction = "x" Then
                            bx.Text = TextUtilities.UserFormat(TextVal, 1)
                            sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                            sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(3) = sbx1.Text
                            Cfg.TempData(4) = sbx2.Text
                        Else
                            by.Text = TextUtilities.UserFormat(TextVal, 1)
                            sby1.Text = TextUtilities.UserFormat(sbx, 1)
                            sby2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(5) = sby1.Text
                            Cfg.TempData(6) = sby2.Text
                        End If
                        CancelFlag = False
                    Else
                        ' Keep the solid zones and change the opening width.
                        If Direction = "x" Then
                            sbx = Val(sbx1.Text) + Val(sbx2.Text)
                        Else
                            sbx = Val(sby1.Text) + Val(sby2.Text)
                        End If
                        Axis = Definitions.Ανοίγματα(AxSlab, Axis, TextVal, OpNum, sbx)
                        If Axis > 0 Then
                            If Direction = "x" Then
                                bx.Text = TextUtilities.UserFormat(TextVal, 1)
                                opx.Text = TextUtilities.UserFormat(Axis, 1)
                                Cfg.RegData(1) = opx.Text
                                Cfg.RegData(2) = bx.Text
                            Else
                                by.Text = TextUtilities.UserFormat(TextVal, 1)
                                opy.Text = TextUtilities.UserFormat(Axis, 1)
                                Cfg.RegData(3) = opy.Text
                                Cfg.RegData(4) = by.Text
                            End If
                            CancelFlag = False
                        Else
                            ' Next step is to use the minimum solid zones
                            ' and resize the openings.
                            sbx = 2 * SbxMin
                            Axis = Definitions.Ανοίγματα(AxSlab, Axis, TextVal, OpNum, sbx)
                            If Axis > 0 Then
                                sbx = SbxMin
                                If Direction = "x" Then
                                    bx.Text = TextUtilities.UserFormat(TextVal, 1)
                                    opx.Text = TextUtilities.UserFormat(Axis, 1)
                                    Cfg.RegData(1) = opx.Text
                                    Cfg.RegData(2) = bx.Text
                                    sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                                    sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                                    Cfg.TempData(3) = sbx1.Text
                                    Cfg.TempData(4) = sbx2.Text
                                Else
                                    by.Text = TextUtilities.UserFormat(TextVal, 1)
                                    opy.Text = TextUtilities.UserFormat(Axis, 1)
                                    Cfg.RegData(3) = opy.Text
                                    Cfg.RegData(4) = by.Text
                                    sby1.Text = TextUtilities.UserFormat(sbx, 1)
                                    sby2.Text = TextUtilities.UserFormat(sbx, 1)
                                    Cfg.TempData(5) = sby1.Text
                                    Cfg.TempData(6) = sby2.Text
                                End If
                                CancelFlag = False
                            Else
                                Error_msg = "Το πλάτος των Σ.Ζ. προκύπτει μικρότερο από την ελάχιστη επιτρεπόμενη τιμή!" & vbCr & _
                                            "Πρέπει να αλλάξετε το πλήθος ή το πλάτος των ανοιγμάτων, ή το πλάτος των δοκίδων."
                                MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                            End If
                        End If
                    End If
                Else
                    ' Only the solid zones are recalculated.
                    sbx = Definitions.Ανοίγματα(AxSlab, Axis, TextVal, OpNum, Nothing)
                    If sbx > 0 Then
                        If Direction = "x" Then
                            bx.Text = TextUtilities.UserFormat(TextVal, 1)
                            sbx1.Text = TextUtilities.UserFormat(sbx, 1)
                            sbx2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(3) = sbx1.Text
                            Cfg.TempData(4) = sbx2.Text
                        Else
                            by.Text = TextUtilities.UserFormat(TextVal, 1)
                            sby1.Text = TextUtilities.UserFormat(sbx, 1)
                            sby2.Text = TextUtilities.UserFormat(sbx, 1)
                            Cfg.TempData(5) = sby1.Text
                            Cfg.TempData(6) = sby2.Text
                        End If
                        CancelFlag = False
                    Else
                        Error_msg = "Το πλάτος των Σ.Ζ. προκύπτει μικρότερο από την ελάχιστη επιτρεπόμενη τιμή!" & vbCr & _
                                    "Πρέπει να αλλάξετε το πλήθος ή το πλάτος των ανοιγμάτων, ή το πλάτος των δοκίδων."
                        MsgBox(Error_msg, vbOKOnly + vbCritical, "Error!")
                    End If
                End If
            Else
                MsgBox("Υou must enter a positive number!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        CheckBeamValue = CancelFlag
    End Function

    ''' <summary>
    ''' Returns True when the left (X) or lower (Y) zone must be rejected. The other zone is derived
    ''' and never typed.
    ''' </summary>
    Public Function CheckLeftSZValue(ByVal Text As String, ByRef Direction As String) As Boolean
        Dim CancelFlag As Boolean, LoopEnd As Boolean, ZoneOk As Boolean, jmp As Boolean
        Dim AxSlab As Double, SbxMin As Double, SbxTot As Double, Sbxma As Double, Block2 As Double
        Dim Axis As Double, Beam As Double, TextVal As Double
        Dim txt As String, ans As MsgBoxResult
        Dim NumOp As Short, NewNum As Short, brkes As Boolean, opens As Boolean, divid As Boolean
        SbxMin = Val(Cfg.RegData(5))
        ' This first total always uses the X items; it is computed again per direction further
        ' down, before it is used.
        SbxTot = Val(Cfg.TempData(3)) + Val(Cfg.TempData(4))
        CancelFlag = True
        If Not IsNumeric(Text) Then
            MsgBox("Υou must enter a number!", vbOKOnly + vbCritical, "Error!")
        Else
            TextVal = Val(Text)
            If TextVal > 0 Then
                ' First check to see if the new value is less than the minimum
                ' solid zone width. If it is, ask the user whether to continue.
                If TextVal < SbxMin Then
                    txt = "Η τιμή που έχετε δώσει είναι πολύ μικρή: " & TextUtilities.UserFormat(TextVal, 1) & " cm!" & vbCr & _
                    "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    ans = MsgBox(txt, vbYesNo + vbDefaultButton2, "Προσοχή!")
                    If ans = vbNo Then
                        CheckLeftSZValue = True
                        Exit Function
                    End If
                End If
                If Direction = "x" Then
                    AxSlab = Cfg.Xslab
                    NumOp = Val(nx.Text)
                    Axis = Val(opx.Text)
                    Beam = Val(bx.Text)
                    brkes = bxl.Checked
                    opens = nxl.Checked
                    divid = sbxdiv.Checked
                    Sbxma = Val(sbx2.Text)
                    SbxTot = Val(Cfg.TempData(3)) + Val(Cfg.TempData(4))
                Else
                    AxSlab = Cfg.Yslab
                    NumOp = Val(ny.Text)
                    Axis = Val(opy.Text)
                    Beam = Val(by.Text)
                    brkes = byl.Checked
                    opens = nyl.Checked
                    divid = sbydiv.Checked
                    Sbxma = Val(sby2.Text)
                    SbxTot = Val(Cfg.TempData(5)) + Val(Cfg.TempData(6))
                End If
                jmp = False ' Whether the openings have to be recalculated
                ZoneOk = False ' Whether the new solid zone values are assigned
                ' With equal division both zones take the entered value. The width is solved with
                ' a zone total of twice that value, e.g. 25 gives 50, and a result that is not
                ' positive is refused.
                If divid Then
                    ' Special case when the equal division is checked. Both solid
                    ' zones get the new value and the opening width is recalculated.
                    Block2 = 2 * TextVal
                    Axis = Definitions.Ανοίγματα(AxSlab, 0, Beam, NumOp, Block2)
                    If Axis <= 0 Then
                        txt = "Το πλάτος των ανοιγμάτων προκύπτει μικρότερο από την ελάχιστη αποδεκτή τιμή!" & vbCr & _
                        "Δοκιμάστε να μειώσετε το πλήθος των ανοιγμάτων ή το πλάτος των Σ.Ζ."
                        MsgBox(txt, vbOKOnly + vbCritical, "Error!")
                        CheckLeftSZValue = True
                        Exit Function
                    End If
                    ZoneOk = True
                    Sbxma = TextVal
                    If Direction = "x" Then
                        opx.Text = TextUtilities.UserFormat(Axis, 1)
                        Cfg.RegData(1) = opx.Text
                    Else
                        opy.Text = TextUtilities.UserFormat(Axis, 1)
                        Cfg.RegData(3) = opy.Text
                    End If
                Else
                    ' ------------------------------------------------------
                    ' The other solid zone gets the rest of the total width.
                    ' We check that it is not negative or too small.
                    ' ------------------------------------------------------
                    Sbxma = SbxTot - TextVal ' Next value of the other zone
                    If Sbxma >= 0 Then
                        If Sbxma < SbxMin Then
                            ' And binds tighter than Or, so this reads (brkes And opens) Or (brkes
                            ' And NumOp = 1). With the width locked and either the count also
                            ' locked or only one opening, there is nothing left to reduce, so only
                            ' Yes/No is offered.
                            If brkes And opens Or brkes And NumOp = 1 Then
                                txt = "Η τιμή της άλλης Σ.Ζ. προκύπτει πολύ μικρή: " & TextUtilities.UserFormat(Sbxma, 1) & " cm!" & vbCr & _
                                "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                                ans = MsgBox(txt, vbYesNo + vbDefaultButton2, "Προσοχή!")
                                If ans = vbNo Then
                                    CheckLeftSZValue = True
                                    Exit Function
                                End If
                                ZoneOk = True
                            Else
                                If brkes Then
                                    txt = "Η τιμή της άλλης Σ.Ζ. προκύπτει πολύ μικρή: " & TextUtilities.UserFormat(Sbxma, 1) & " cm!" & vbCr & _
                                    "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή; Εάν όχι, τότε" & vbCr & "- πατήστε [No] για να δοκιμάσετε με μικρότερο πλήθος ανοιγμάτων, ή" & vbCr & _
                                    "- πατήστε [Cancel] για να δώσετε νέο πλάτος Σ.Ζ."
                                Else
                                    txt = "Η τιμή της άλλης Σ.Ζ. προκύπτει πολύ μικρή: " & TextUtilities.UserFormat(Sbxma, 1) & " cm!" & vbCr & _
                                    "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή; Εάν όχι, τότε" & vbCr & "- πατήστε [No] για να δοκιμάσετε με μικρότερο πλάτος ανοίγματος, ή" & vbCr & _
                                    "- πατήστε [Cancel] για να δώσετε νέο πλάτος Σ.Ζ."
                                End If
                                ' vbDefaultButton3 makes Cancel the default, so pressing Enter
                                ' rejects the entry. No sets jmp, which tries a smaller count when
                                ' the width is locked and a smaller width otherwise. Yes accepts
                                ' the small zone as it is.
                                ans = MsgBox(txt, vbYesNoCancel + vbDefaultButton3, "Προσοχή!")
                                If ans = vbCancel Then
                                    CheckLeftSZValue = True
                                    Exit Function
                                End If
                                If ans = vbNo Then
                                    jmp = True
                                ElseIf ans = vbYes Then
                                    ZoneOk = True
                                End If
                            End If
                        Else
                            ZoneOk = True
                        End If
                    Else
                        If brkes And opens Or brkes And NumOp = 1 Then
                            txt = "Η τιμή της άλλης Σ.Ζ. προκύπτει αρνητική: " & TextUtilities.UserFormat(Sbxma, 1) & " cm!"
                            MsgBox(txt, vbOKOnly + vbCritical, "Error!")
                            CheckLeftSZValue = True
                            Exit Function
                        End If
                        If brkes Then
                            txt = "Η τιμή της άλλης Σ.Ζ. προκύπτει αρνητική: " & TextUtilities.UserFormat(Sbxma, 1) & " cm! Πατήστε" & vbCr & _
                            "- [OK] για να δοκιμάσει το πρόγραμμα να μειώσει το πλήθος των ανοιγμάτων, ή" & vbCr & "- [Cancel] για να δώσετε νέα τιμή για την αριστερή Σ.Ζ."
                        Else
                            txt = "Η τιμή της άλλης Σ.Ζ. προκύπτει αρνητική: " & TextUtilities.UserFormat(Sbxma, 1) & " cm! Πατήστε" & vbCr & _
                            "- [OK] για να δοκιμάσει το πρόγραμμα να μειώσει το πλάτος του ανοίγματος, ή" & vbCr & "- [Cancel] για να δώσετε νέα τιμή για την αριστερή Σ.Ζ."
                        End If
                        ans = MsgBox(txt, vbOKCancel + vbDefaultButton2, "Προσοχή!")
                        If ans = vbCancel Then
                            CheckLeftSZValue = True
                            Exit Function
                        End If
                        jmp = True
                    End If
                    '----------------------------------------------
                    If jmp Then
                        If brkes Then
                            ' We keep the opening width and reduce the number
                            ' of openings until the other zone is wide enough.
                            LoopEnd = False
                            ' The search starts from the count that the last accepted zone total
                            ' gives. Each pass rebuilds the total from the per-side zone, doubles
                            ' it, and takes the left value off. For example, a side of 12 gives a
                            ' total of 24; with a left zone of 20 the other zone is 4, which is
                            ' below a minimum of 10, so the count drops by one. The loop always
                            ' ends, because the count only falls and stops at 1 or at a
                            ' non-positive start.
                            NewNum = Definitions.Ανοίγματα(AxSlab, Axis, Beam, 0, SbxTot)
                            While Not LoopEnd
                                If NewNum > 0 Then
                                    Block2 = Definitions.Ανοίγματα(AxSlab, Axis, Beam, NewNum, Nothing) * 2
                                    Sbxma = Block2 - TextVal
                                    If Sbxma < SbxMin Then
                                        If NewNum > 1 Then
                                            NewNum = NewNum - 1
                                        Else
                                            LoopEnd = True
                                        End If
                                    Else
                                        LoopEnd = True
                                        ZoneOk = True
                                    End If
                                Else
                                    LoopEnd = True
                                End If
                            End While
                            If ZoneOk Then
                                If Direction = "x" Then
                                    nx.Text = TextUtilities.UserFormat(NewNum, 0)
                                    Cfg.TempData(1) = NewNum
                                Else
                                    ny.Text = TextUtilities.UserFormat(NewNum, 0)
                                    Cfg.TempData(2) = NewNum
                                End If
                            Else
                                txt = "Δεν μπορεί να προκύψει αποδεκτό πλήθος ανοιγμάτων! Πρέπει να δώσετε άλλη τιμή για τη Σ.Ζ."
                                MsgBox(txt, vbOKOnly + vbCritical, "Error!")
                                CheckLeftSZValue = True
                                Exit Function
                            End If
                        Else
                            ' The number of openings is kept; the opening width is
                            ' reduced so that the other zone gets the minimum width.
                            Axis = Definitions.Ανοίγματα(AxSlab, 0, Beam, NumOp, TextVal + SbxMin)
                            If Axis > 0 Then
                                If Direction = "x" Then
                                    opx.Text = TextUtilities.UserFormat(Axis, 1)
                                    Cfg.RegData(1) = opx.Text
                                Else
                                    opy.Text = TextUtilities.UserFormat(Axis, 1)
                                    Cfg.RegData(3) = opy.Text
                                End If
                                Block2 = Definitions.Ανοίγματα(AxSlab, Axis, Beam, NumOp, Nothing) * 2
                                Sbxma = Block2 - TextVal
                                ZoneOk = True
                            Else
                                txt = "Το πλάτος των ανοιγμάτων προκύπτει μικρότερο απ' το ελάχιστο επιτρεπόμενο!"
                                MsgBox(txt, vbOKOnly + vbCritical, "Error!")
                                CheckLeftSZValue = True
                                Exit Function
                            End If
                        End If
                    End If
                End If
                ' Now all values have been set. We assign the values.
                If ZoneOk Then
                    If Direction = "x" Then
                        sbx1.Text = TextUtilities.UserFormat(TextVal, 1)
                        sbx2.Text = TextUtilities.UserFormat(Sbxma, 1)
                        Cfg.TempData(3) = sbx1.Text
                        Cfg.TempData(4) = sbx2.Text
                    Else
                        sby1.Text = TextUtilities.UserFormat(TextVal, 1)
                        sby2.Text = TextUtilities.UserFormat(Sbxma, 1)
                        Cfg.TempData(5) = sby1.Text
                        Cfg.TempData(6) = sby2.Text
                    End If
                    CancelFlag = False
                End If
            Else
                MsgBox("Υou must enter a positive number!", vbOKOnly + vbCritical, "Error!")
            End If
        End If
        CheckLeftSZValue = CancelFlag
    End Function

    ''' <summary>
    ''' Rebuilds the openings, ribs, zones, locks and heights for the given slab type. Type 2 takes
    ''' its values from the chosen plaster type, and both directions get the same values with the
    ''' width locked ("1").
    ''' </summary>
    Public Sub UpdateSlab(ByRef SlabType As String)
        ' Code suitable for each slab type, as determined by user selection.
        Dim sbx As Double, sby As Double, AxSx As Double, BeamX As Double
        Dim AxSy As Double, BeamY As Double
        Dim xop As Short, yop As Short, xAxis As Double, yAxis As Double, sa As Short, saMax As Short
        Dim brkex As String, brkey As String, xmax_div As String, pserie As String
        Dim PlaType As Cfg.PlastTypes

        If SlabType = "2" Then
            ' The values come from the selected plaster type.
            sa = Val(Cfg.RegData(28))
            saMax = UBound(Cfg.PlastTypeList)
            ' An out-of-range item 28 is clamped to the last entry and written back: 9 with UBound
            ' 6 becomes 6.
            If sa > saMax Then
                sa = saMax
                Cfg.RegData(28) = TextUtilities.UserFormat(sa, 0)
            End If
            PlaType = Cfg.PlastTypeList(sa)
            AxSx = PlaType.AxLength
            BeamX = Definitions.CalculateLbeam(PlaType)
            AxSy = AxSx
            BeamY = BeamX
            brkex = "1"
            brkey = brkex
        Else
            AxSx = Val(Cfg.RegData(1))
            BeamX = Val(Cfg.RegData(2))
            AxSy = Val(Cfg.RegData(3))
            BeamY = Val(Cfg.RegData(4))
            brkex = Cfg.RegData(6)
            brkey = Cfg.RegData(7)
        End If
        ' Next we update the beam values
        xmax_div = Cfg.RegData(30)
        ' Only the values "1", "2" and "3" of item 30 set the rib label used for type 2.
        If xmax_div = "1" Then
            pserie = "Μέγιστο πλάτο δοκίδας"
        ElseIf xmax_div = "2" Then
            pserie = "Μέσο πλάτο δοκίδας"
        ElseIf xmax_div = "3" Then
            pserie = "Ελάχιστο πλάτο δοκίδας"
        End If
        bx.Text = TextUtilities.UserFormat(BeamX, 1)
        by.Text = TextUtilities.UserFormat(BeamY, 1)

        ' Next for the X dimension. If no number of openings results, then
        ' the minimum opening width is used to calculate it.
        xop = Definitions.Ανοίγματα(Cfg.Xslab, AxSx, BeamX, 0, Nothing)
        ' When the stored width yields no count, the count is taken again from the minimum opening
        ' width (item 19), and that width replaces the stored one. If that fails too, the program
        ' is ended.
        If xop > 0 Then
            nx.Text = xop
            Cfg.TempData(1) = xop
        Else
            xop = Definitions.Ανοίγματα(Cfg.Xslab, Val(Cfg.RegData(19)), BeamX, 0, Nothing)
            If xop > 0 Then
                AxSx = Val(Cfg.RegData(19))
                nx.Text = xop
                Cfg.TempData(1) = xop
            Else
                MsgBox("Δεν μπορεί να προκύψει άνοιγμα κατά X!", vbOKOnly + vbCritical, "Error!")
                Call Definitions.EndProgram()
            End If
        End If
        opx.Text = TextUtilities.UserFormat(AxSx, 1)
        ' For type 2 the values do not come from the registry.
        If SlabType <> "2" Then
            Cfg.RegData(1) = opx.Text
        End If
        ' These lines only ever check boxes. A box that is already checked stays checked whatever
        ' code item 6 holds.
        If brkex = "1" Or brkex = "3" Then bxl.Checked = True
        If brkex = "2" Or brkex = "3" Then nxl.Checked = True

        ' We have still to calculate the values of the sbx1 and sbx2 values.
        sbx = Definitions.Ανοίγματα(Cfg.Xslab, AxSx, BeamX, xop, Nothing)
        sbx1.Text = TextUtilities.UserFormat(sbx, 1)
        sbx2.Text = TextUtilities.UserFormat(sbx, 1)
        Cfg.TempData(3) = sbx1.Text
        Cfg.TempData(4) = sbx2.Text
        If Cfg.RegData(8) = "1" Then sbxdiv.Checked = True

        ' Next for the Y dimension.
        yop = Definitions.Ανοίγματα(Cfg.Yslab, AxSy, BeamY, 0, Nothing)
        If yop > 0 Then
            ny.Text = yop
            Cfg.TempData(2) = yop
        Else
            'Recalculate with the minimum distance
            yop = Definitions.Ανοίγματα(Cfg.Yslab, Val(Cfg.RegData(19)), BeamY, 0, Nothing)
            If yop > 0 Then
                AxSy = Val(Cfg.RegData(19))
                ny.Text = yop
                Cfg.TempData(2) = yop
            Else
                MsgBox("Δεν μπορεί να προκύψει άνοιγμα κατά Y!", vbOKOnly + vbCritical, "Error!")
                Call Definitions.EndProgram()
            End If
        End If
        opy.Text = TextUtilities.UserFormat(AxSy, 1)
        If SlabType <> "2" Then
            Cfg.RegData(3) = opy.Text
        End If
        If brkey = "1" Or brkey = "3" Then byl.Checked = True
        If brkey = "2" Or brkey = "3" Then nyl.Checked = True

        ' We have still to calculate the values of the sby1 and sby2 values.
        sby = Definitions.Ανοίγματα(Cfg.Yslab, AxSy, BeamY, yop, Nothing)
        sby1.Text = TextUtilities.UserFormat(sby, 1)
        sby2.Text = TextUtilities.UserFormat(sby, 1)
        Cfg.TempData(5) = sby1.Text
        Cfg.TempData(6) = sby2.Text
        If Cfg.RegData(9) = "1" Then sbydiv.Checked = True

        ' For type 2 the opening and beam values are fixed by the plaster type.
        If SlabType = "2" Then
            bxl.Enabled = False
            bxl.Text = "Αξονική απόσταση δοκίδων"
            opx.Enabled = False
            bxText.Text = pserie
            bxText.Enabled = False
            bx.Enabled = False
            byl.Enabled = False
            byl.Text = "Αξονική απόσταση δοκίδων"
            opy.Enabled = False
            byText.Text = pserie
            byText.Enabled = False
            by.Enabled = False
        Else
            bxl.Enabled = True
            bxl.Text = "Πλάτος ανοίγματος"
            opx.Enabled = True
            bxText.Text = "Πλάτος διαδοκίδας"
            bxText.Enabled = True
            bx.Enabled = True
            byl.Enabled = True
            byl.Text = "Πλάτος ανοίγματος"
            opy.Enabled = True
            byText.Text = "Πλάτος διαδοκίδας"
            byText.Enabled = True
            by.Enabled = True
        End If
        ' Update heights. Registry index 11 has the total slab
        ' height and index 13 has the lower slab height.
        yAxis = Val(Cfg.RegData(11))
        xAxis = Val(Cfg.RegData(13))

        ' Setting SelectedIndex raises PlTypeNo_SelectedIndexChanged only when the index actually
        ' changes. That handler calls UpdateSlab again, which sets the same index this time and
        ' raises nothing, so the re-entry stops after one level.
        PlTypeNo.SelectedIndex = Val(Cfg.RegData(28)) - 1
        Select Case SlabType
            Case "1"
                htot.Text = TextUtilities.UserFormat(yAxis, 1)
                Slabtext.Enabled = False
                PlastType.Enabled = False
                PlOptions.Enabled = False
                PlastType.Enabled = False
                PlText.Enabled = False
                PlTypeNo.Enabled = False
                h2.Text = TextUtilities.UserFormat(xAxis, 1)
                h2.Enabled = False
                Slabtext.Text = "Πάχος κάτω πλάκας"
                htot.Enabled = True
            Case "2" 'Hanging plaster
                h2.Text = TextUtilities.UserFormat(PlaType.Bheight, 1)
                h2.Enabled = False
                ' For type 2 the total is derived from the upper slab and the plaster height, e.g.
                ' 5 + 20 = 25, and cannot be edited.
                htot.Text = TextUtilities.UserFormat(Val(h1.Text) + Val(h2.Text), 1)
                htot.Enabled = False
                Slabtext.Enabled = True
                PlastType.Enabled = True
                PlOptions.Enabled = True
                PlastType.Enabled = True
                PlText.Enabled = True
                PlTypeNo.Enabled = True
                Slabtext.Text = "Κρέμαση δοκίδας"
            Case Else
                htot.Text = TextUtilities.UserFormat(yAxis, 1)
                htot.Enabled = True
                Slabtext.Enabled = True
                PlastType.Enabled = False
                PlOptions.Enabled = False
                PlText.Enabled = False
                PlTypeNo.Enabled = False
                h2.Enabled = True
                Slabtext.Text = "Πάχος κάτω πλάκας"
                h2.Text = TextUtilities.UserFormat(xAxis, 1)
        End Select
    End Sub

    '----------------------------------------
    Private Sub SectionAction()
        ' Item 17 is "0" for no section, "1" for a section along X and "2" for one along Y.
        Dim i As Boolean
        i = Section.Checked
        If Not i Then
            Cfg.RegData(17) = "0"
            Secx.Enabled = False
            Secy.Enabled = False
        Else
            Secx.Enabled = True
            Secy.Enabled = True
            If Secx.Checked Then
                Cfg.RegData(17) = "1"
            Else
                Cfg.RegData(17) = "2"
            End If
        End If
    End Sub

    Private Sub UpdateStype()
        BlockImage.Image = Cfg.SlabPictures(Cfg.SlabIndex)
    End Sub

    ''' <summary>
    ''' Item 10, from 1 to 3, indexes ZoelPictures directly.
    ''' </summary>
    Private Sub UpdateZoelImage()
        Dim i As Integer
        i = Val(Cfg.RegData(10))
        Image1.Image = Cfg.ZoelPictures(i)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SlabType As String, Temp As String, Title_Frame As String, SlabName As String
        Dim SlabH1 As Double, SlabH2 As Double, i As Short, UpperIdx As Short, StyleIdx As Short, FoundIdx As Short
        SlabType = Cfg.RegData(10)
        Title_Frame = Frame1.Text & "     Μήκος: " & TextUtilities.UserFormat(Cfg.Xslab, 1)
        Frame1.Text = Title_Frame
        Title_Frame = Frame2.Text & "     Μήκος: " & TextUtilities.UserFormat(Cfg.Yslab, 1)
        Frame2.Text = Title_Frame
        Snum.Text = Cfg.RegData(27)
        If Cfg.RegData(15) = "1" Then
            Snum.Enabled = True
        Else
            Snum.Enabled = False
        End If
        ' Get the heights of the upper and lower slab.
        SlabH1 = Val(Cfg.RegData(12))
        SlabH2 = Val(Cfg.RegData(13))
        h1.Text = TextUtilities.UserFormat(SlabH1, 1)
        ' Set the possible values for the plasters.
        UpperIdx = UBound(Cfg.PlastTypeList)
        ' The plaster combo must be filled before UpdateSlab sets its SelectedIndex; an index past
        ' the items raises ArgumentOutOfRangeException.
        For i = 0 To UpperIdx - 1
            PlTypeNo.Items.Add(Str(i + 1))
        Next i
        ' Update the Radio buttons for the section checkbox
        i = Int(Val(Cfg.RegData(17)))
        ' Checking Secx or Secy raises their handlers, which write "1" or "2" into item 17 even
        ' when it held "0". The SectionAction call below writes "0" back when Section is
        ' unchecked.
        If i = 1 Then
            Secx.Checked = True
        Else
            Secy.Checked = True
        End If
        If i > 0 Then
            Section.Checked = True
        Else
            Section.Checked = False
        End If
        Call SectionAction()
        Call UpdateSlab(SlabType)
        ' The Dimension Style stored in the registry is selected if it exists
        ' in the drawing, otherwise the index returned by GetDimStyles is used.
        Temp = Cfg.RegData(23)
        Dim Options As Boolean
        Options = True
        ' GetDimStyles supplies the fallback index. A stored style name is used instead only when
        ' DimStyleExists finds it (index 0 or more).
        StyleIdx = Module3.GetDimStyles(Options)
        UpperIdx = UBound(Module3.DwgDimStyles)
        If Temp <> "" Then
            FoundIdx = Module3.DimStyleExists(Temp)
            If FoundIdx >= 0 Then StyleIdx = FoundIdx
        End If
        For i = 0 To UpperIdx
            Temp = Module3.DwgDimStyles(i)
            DStyle.Items.Add(Temp)
        Next i
        ' This raises DStyle_SelectedIndexChanged, which writes the name shown into item 23.
        DStyle.SelectedIndex = StyleIdx
        ' Get the dimension flag status from the registry data.
        If Cfg.RegData(16) = "1" Then
            Dims.Checked = True
            Frame3.Enabled = True
        Else
            Dims.Checked = False
            Frame3.Enabled = False
        End If
        ' Set the values for the box of slab names and slab index.
        Definitions.DefineSlabNames()
        ' Exactly 15 names, indexes 0 to 14, are listed. A negative stored index falls back to 14,
        ' the last one.
        For i = 0 To 14
            SlabName = Cfg.SlabNames(i)
            Blocks.Items.Add(SlabName)
        Next i
        Cfg.SlabIndex = Val(Cfg.RegData(24))
        i = Cfg.SlabIndex
        If i < 0 Then i = 14
        ' This raises Blocks_SelectedIndexChanged, which stores the index in item 24 and updates
        ' the symbol image.
        Blocks.SelectedIndex = i
        ' Get the flag for the diagonal of the slab symbol
        If Cfg.RegData(20) = "1" Then
            SlabD.Checked = True
        Else
            SlabD.Checked = False
        End If
        ' Get the flag for cutting of the ribs by the symbol.
        If Cfg.RegData(21) = "1" Then
            SlabCut.Checked = True
        Else
            SlabCut.Checked = False
        End If
        If Cfg.RegData(15) = "1" Then
            Slab.Checked = True
            Frame4.Enabled = True
            BlockImage.Enabled = True
        Else
            Slab.Checked = False
            Frame4.Enabled = False
            BlockImage.Enabled = False
        End If
        ' Get the minimum and maximum check values
        TextBox1.Text = Cfg.RegData(19)
        TextBox2.Text = Cfg.RegData(5)
        TextBox3.Text = Cfg.RegData(25)
        TextBox4.Text = Cfg.RegData(26)

        Call DimFlagAction()
        TabControl1.TabIndex = 0

        Call UpdateStype()
        ' UpdateZoelImage runs last, after item 10 has been read by UpdateSlab.
        Call UpdateZoelImage()
    End Sub
End Class
