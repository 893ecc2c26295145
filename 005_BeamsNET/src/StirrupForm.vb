''' <summary>
''' Dialog for editing the stirrup settings of a beam: the main stirrups, optional denser zones at
''' the left and right ends, where the labels sit on a preview picture, and how the zone length is
''' set. Every control writes straight into fields of the shared Cfg object, so Cfg holds the live
''' state and the form only mirrors it. Load copies Cfg into the controls while FirstTime is True,
''' which stops the change handlers fired by that filling from redrawing or copying values across.
''' After that, editing the left zone's diameter, spacing or length also overwrites the right zone,
''' while right-side edits touch only the right. Closing through OK or Back leaves a code in
''' Cfg.Result for the caller.
''' </summary>
Public Class StirrupForm
    ''' <summary>
    ''' Number of decimal places used to show the height factor, length factor and zone lengths;
    ''' Load sets it to 2.
    ''' </summary>
    Dim Dec As Integer
    ''' <summary>
    ''' True only while Load runs, so handlers triggered by filling the controls skip image
    ''' refreshes and left-to-right copying.
    ''' </summary>
    Dim FirstTime As Boolean
    ''' <summary>
    ''' Label texts for the main, left and right stirrups, rebuilt by CreateStText whenever a
    ''' diameter or spacing changes.
    ''' </summary>
    Dim StText, LStText, RStText As String


    Private Sub Back_Click(sender As System.Object, e As System.EventArgs) Handles Back.Click
        ' Result 9 marks a return to the previous step, as distinct from 1 for OK and 0 for
        ' Cancel.
        Cfg.Result = 9
        Me.Close()
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        ' Marks the reinforcement for writing and sets the dense-zone flag to True whatever
        ' CheckBothPykn last stored.
        Cfg.WriteReinf = True
        Cfg.StirPyknFlag = True
        ' Both branches make the same call and differ only in the Boolean, which equals the
        ' current value of Cfg.DrawBeam.
        If Cfg.DrawBeam = True Then
            Cfg.SaveDefaultValues(1, True)
        Else
            Cfg.SaveDefaultValues(1, False)
        End If
        Cfg.Result = 1
        Cfg.VbRet = vbOK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        ' Only the result code is set here; closing is left to the button's dialog behaviour.
        Cfg.Result = 0
    End Sub

    Private Sub LStir_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LStir.CheckedChanged
        ' Keeps Cfg.LStFlag equal to the box, then updates the left frame and label and the shared
        ' frame that depends on either side being on.
        If (LStir.Checked) Then Cfg.LStFlag = True Else Cfg.LStFlag = False
        LStirFlagUpdate()
        CheckBothPykn()
    End Sub

    Private Sub RStir_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RStir.CheckedChanged
        If (RStir.Checked) Then Cfg.RStFlag = True Else Cfg.RStFlag = False
        RStirFlagUpdate()
        CheckBothPykn()
    End Sub

    Private Sub LItems_TextChanged(sender As System.Object, e As System.EventArgs) Handles LItems.TextChanged
        ' Stored as raw text, with no check or conversion.
        Cfg.LStItems = LItems.Text
    End Sub

    Private Sub LDiam_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LDiam.SelectedIndexChanged
        ' The combo is zero-based but DiamList is read one-based, so SelectedIndex 2 reads
        ' DiamList(3); SlistIndex is used below with -1 for the reverse mapping.
        Cfg.LStDiam = Cfg.DiamList(LDiam.SelectedIndex + 1)
        ' During Load, FillDiams sets this combo before the right one, so the right diameter read
        ' from Cfg is not overwritten by the left.
        If Not FirstTime Then
            Cfg.RStDiam = Cfg.LStDiam
            ' Setting RDiam here fires RDiam_SelectedIndexChanged, which rebuilds the right label
            ' once more from the same value.
            RDiam.SelectedIndex = SlistIndex(Cfg.DiamList, Cfg.RStDiam) - 1
            LStText = CreateStText("L")
            StLeft.Text = LStText
            RStText = CreateStText("R")
            StRight.Text = RStText
        End If
    End Sub

    Private Sub LDist_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles LDist.Validating
        Dim NewStirDist As String
        NewStirDist = LDist.Text
        ' The comparison is on text, so retyping the stored value in another form (for example
        ' with an extra trailing zero) still goes through the check and reformatting.
        If NewStirDist = Cfg.LStDist Then Exit Sub
        ' Ελέγχει την ορθότητα της εισόδου
        e.Cancel = CheckDist(NewStirDist)
        If e.Cancel = True Then
            With LDist
                .Text = Cfg.LStDist
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        ' The accepted text is parsed and reformatted by TrailZero before it is stored and shown
        ' again.
        Cfg.LStDist = TrailZero(Atof(NewStirDist))
        LDist.Text = Cfg.LStDist
        ' A valid left spacing is also copied to the right zone, overwriting whatever spacing was
        ' set there.
        Cfg.RStDist = Cfg.LStDist
        RDist.Text = Cfg.RStDist
        LStText = CreateStText("L")
        RStText = CreateStText("R")
        StLeft.Text = LStText
        StRight.Text = RStText
    End Sub

    Private Sub LComment_TextChanged(sender As System.Object, e As System.EventArgs) Handles LComment.TextChanged
        Cfg.LStCom = LComment.Text
    End Sub

    Private Sub RItems_TextChanged(sender As System.Object, e As System.EventArgs) Handles RItems.TextChanged
        Cfg.RStItems = RItems.Text
    End Sub

    Private Sub RDiam_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles RDiam.SelectedIndexChanged
        ' Right-side changes update only the right label and never feed back to the left.
        Cfg.RStDiam = Cfg.DiamList(RDiam.SelectedIndex + 1)
        RStText = CreateStText("R")
        StRight.Text = RStText
    End Sub

    Private Sub RDist_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RDist.Validating
        Dim NewStirDist As String
        NewStirDist = RDist.Text
        ' Same flow as LDist_Validating, except that nothing is copied to the other side.
        If NewStirDist = Cfg.RStDist Then Exit Sub
        ' Ελέγχει την ορθότητα της εισόδου
        e.Cancel = CheckDist(NewStirDist)
        If e.Cancel = True Then
            With RDist
                .Text = Cfg.RStDist
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        Cfg.RStDist = TrailZero(Atof(NewStirDist))
        RDist.Text = Cfg.RStDist
        RStText = CreateStText("R")
        StRight.Text = RStText
    End Sub

    Private Sub RComment_TextChanged(sender As System.Object, e As System.EventArgs) Handles RComment.TextChanged
        Cfg.RStCom = RComment.Text
    End Sub

    Private Sub StirPos1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles StirPos1.CheckedChanged
        ' Position codes are stored as the strings "1" to "3"; UpdateImage and Load read them back
        ' in the same form.
        Cfg.StirPosition = "1"
        ' Only position 3 enables the dimension option, so in positions 1 and 2 the DrawDim box is
        ' greyed out but keeps its value.
        DrawDim.Enabled = False
        If Not FirstTime Then UpdateImage()
    End Sub

    Private Sub StirPos2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles StirPos2.CheckedChanged
        Cfg.StirPosition = "2"
        DrawDim.Enabled = False
        If Not FirstTime Then UpdateImage()
    End Sub

    Private Sub StirPos3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles StirPos3.CheckedChanged
        Cfg.StirPosition = "3"
        DrawDim.Enabled = True
        If Not FirstTime Then UpdateImage()
    End Sub

    Private Sub DrawDim_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DrawDim.CheckedChanged
        ' The dimensioned picture is used only when this flag is set and the position is 3, which
        ' UpdateImage checks.
        If DrawDim.Checked Then Cfg.StirDrawDim = True Else Cfg.StirDrawDim = False
        If Not FirstTime Then UpdateImage()
    End Sub

    Private Sub ByHeight_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ByHeight.CheckedChanged
        ' Method codes: "1" takes the zone length from a factor of the height, "2" from a fraction
        ' of the span, and "3" from absolute lengths; UpdateStirMethod enables the matching
        ' inputs.
        Cfg.StirMethod = "1"
        UpdateStirMethod()
    End Sub

    Private Sub HeightFactor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles HeightFactor.Validating
        Dim NewFactor As String
        NewFactor = HeightFactor.Text
        ' Compared numerically with Val, unlike the spacing fields, so "0.5" and "0.50" count as
        ' unchanged when the stored factor is 0.5.
        If Val(NewFactor) = Cfg.Hfac Then Exit Sub
        ' Ελέγχει την ορθότητα της εισόδου
        e.Cancel = CheckFactor(NewFactor, True)
        ' Αν το κείμενο που εισήχθη ελέγχθηκε από την CheckFactor και επεστράφει false (passed test)
        ' η σημαία Cancel παίρνει την τιμή false και έτσι προσδιορίζεται η ορθότητα του NewFactor.
        ' Διαφορετικά η Cancel παίρνει την τιμή true, το κείμενο επαναφέρεται στην προυπάρχουσα τιμή του, 
        ' μαρκάρεται και επαναφέρεται το focus στο πεδίο αυτό.
        If e.Cancel = True Then
            With HeightFactor
                .Text = TrailManyZero(Cfg.Hfac, Dec)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        ' On success the value is parsed, shown again with Dec decimals, and the example text next
        ' to the field is refreshed.
        Cfg.Hfac = Atof(NewFactor)
        HeightFactor.Text = TrailManyZero(Cfg.Hfac, Dec)
        HPreview()
    End Sub

    Private Sub ByLength_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ByLength.CheckedChanged
        Cfg.StirMethod = "2"
        UpdateStirMethod()
    End Sub

    Private Sub LengthFactor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles LengthFactor.Validating
        Dim NewFactor As String
        NewFactor = LengthFactor.Text
        If Val(NewFactor) = Cfg.Lfac Then Exit Sub
        ' Ελέγχει την ορθότητα της εισόδου
        e.Cancel = CheckFactor(NewFactor, False)
        ' Αν το κείμενο που εισήχθη ελέγχθηκε από την CheckFactor και επεστράφει false (passed test)
        ' η σημαία Cancel παίρνει την τιμή false και έτσι προσδιορίζεται η ορθότητα του NewFactor.
        ' Διαφορετικά η Cancel παίρνει την τιμή true, το κείμενο επαναφέρεται στην προυπάρχουσα τιμή του, 
        ' μαρκάρεται και επαναφέρεται το focus στο πεδίο αυτό.
        If e.Cancel = True Then
            With LengthFactor
                .Text = TrailManyZero(Cfg.Lfac, Dec)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        Cfg.Lfac = Atof(NewFactor)
        LengthFactor.Text = TrailManyZero(Cfg.Lfac, Dec)
        LPreview()
    End Sub

    Private Sub AbsLength_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AbsLength.CheckedChanged
        Cfg.StirMethod = "3"
        UpdateStirMethod()
    End Sub

    Private Sub LLen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles LLen.Validating
        Dim NewLen As String
        NewLen = LLen.Text
        ' Numeric comparison with the stored left length; unchanged values skip the check.
        If Val(NewLen) = Cfg.Llength Then Exit Sub
        ' Ελέγχει την ορθότητα της εισόδου
        e.Cancel = CheckLength(NewLen)
        If e.Cancel = True Then
            With LLen
                .Text = TrailManyZero(Cfg.Llength, Dec)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        Cfg.Llength = Atof(NewLen)
        LLen.Text = TrailManyZero(Cfg.Llength, Dec)
        ' An accepted left length is also written to the right length and its box, just as the
        ' left spacing is.
        Cfg.Rlength = Cfg.Llength
        RLen.Text = TrailManyZero(Cfg.Rlength, Dec)
    End Sub

    Private Sub RLen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RLen.Validating
        Dim NewLen As String
        NewLen = RLen.Text
        If Val(NewLen) = Cfg.Rlength Then Exit Sub
        ' Ελέγχει την ορθότητα της εισόδου
        e.Cancel = CheckLength(NewLen)
        If e.Cancel = True Then
            With RLen
                .Text = TrailManyZero(Cfg.Rlength, Dec)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        ' The right length is stored alone and does not change the left.
        Cfg.Rlength = Atof(NewLen)
        RLen.Text = TrailManyZero(Cfg.Rlength, Dec)
    End Sub

    Private Sub FillDiams()
        Dim Dindex As Integer
        ' SlistIndex returns a one-based position in DiamList, so 1 is subtracted to get the combo
        ' index.
        Dindex = SlistIndex(Cfg.DiamList, Cfg.LStDiam) - 1
        LDiam.SelectedIndex = Dindex
        Dindex = SlistIndex(Cfg.DiamList, Cfg.RStDiam) - 1
        RDiam.SelectedIndex = Dindex
    End Sub

    ' Επιστρέφει το κείμενο της ετικέτας των συνδετήρων: "L" για την αριστερή πύκνωση,
    ' "R" για τη δεξιά, οτιδήποτε άλλο για τους κύριους συνδετήρες.
    Private Function CreateStText(stpos As String) As String
        Dim stLabel As String
        Dim stDiam, stDist As String
        Select Case stpos
            Case "L"
                stDiam = Cfg.LStDiam
                stDist = Cfg.LStDist
            Case "R"
                stDiam = Cfg.RStDiam
                stDist = Cfg.RStDist
            Case Else
                stDiam = Cfg.StDiam
                stDist = Cfg.StDist
        End Select
        ' With diameter "10" and spacing "15", the label is Cfg.StirrupLetter followed by Φ10/15;
        ' any stpos other than "L" or "R", such as the "M" passed by Load, uses the main stirrup
        ' values.
        stLabel = Cfg.StirrupLetter & "Φ" & stDiam & "/" & stDist
        CreateStText = stLabel
    End Function

    ''' <summary>
    ''' Chooses the background picture and moves the left and right labels to match the stirrup
    ''' position, scaled for high-DPI screens.
    ''' </summary>
    Private Sub UpdateImage()
        Dim LenFactor As Double
        Dim xDPI As Single
        ' A Graphics object is created only to read the horizontal DPI, and the Using block
        ' disposes of it right away.
        Using G As Graphics = CreateGraphics()
            xDPI = G.DpiX
        End Using
        ' At 120 DPI the factor is 1.35, so in position 1 the left label goes to 380 × 1.35 = 513
        ' pixels; at 96 DPI it stays at 380.
        If xDPI > 100 Then LenFactor = 1.35 Else LenFactor = 1
        ' Position 3 with dimensions on shows the bmrfposd picture; every other combination shows
        ' bmrfpos.
        If (Cfg.StirPosition = "3") And Cfg.StirDrawDim Then PictureBox1.Image = My.Resources.bmrfposd Else PictureBox1.Image = My.Resources.bmrfpos
        ' Any position code other than "1" to "3" leaves the labels where they are.
        Select Case Cfg.StirPosition
            Case "1"
                StLeft.Left = LenFactor * 380
                StRight.Left = LenFactor * 525
            Case "2"
                StLeft.Left = LenFactor * 330
                StRight.Left = LenFactor * 560
            Case "3"
                StLeft.Left = LenFactor * 342
                StRight.Left = LenFactor * 548
        End Select
    End Sub

    Private Sub LStirFlagUpdate()
        ' Enabling the left frame and showing the left label both follow the checkbox, not
        ' Cfg.LStFlag, so they stay correct even before the flag is copied.
        Dim TForm As Boolean
        If LStir.Checked Then TForm = True Else TForm = False
        Frame2.Enabled = TForm
        StLeft.Visible = TForm
    End Sub

    Private Sub RStirFlagUpdate()
        Dim TForm As Boolean
        If RStir.Checked Then TForm = True Else TForm = False
        Frame4.Enabled = TForm
        StRight.Visible = TForm
    End Sub

    Private Sub CheckBothPykn()
        ' The frame for the zone-length method is usable if at least one end zone is on, and
        ' Cfg.StirPyknFlag records the same condition.
        If (Cfg.LStFlag Or Cfg.RStFlag) Then
            Frame3.Enabled = True
            Cfg.StirPyknFlag = True
        Else
            Frame3.Enabled = False
            Cfg.StirPyknFlag = False
        End If
    End Sub

    Private Sub HPreview()
        ' The example text shows the current height factor with Dec decimals followed by *H, so a
        ' factor of 0.5 reads as 0.50*H inside the brackets.
        HeightPreview.Text = "(πχ. " & TrailManyZero(Cfg.Hfac, Dec) & "*H" & ")"
    End Sub

    Private Sub LPreview()
        ' The length example shows L divided by the factor, again with Dec decimals.
        LengthPreview.Text = "(πχ. L/" & TrailManyZero(Cfg.Lfac, Dec) & ")"
    End Sub

    ' Ρύθμιση της ορατότητας των λειτουργικών στα δεξιά κουμπιά.  Γίνονται μόνο ορατά τα
    ' στοιχεία που είναι απαραίτητα για την εισαγωγή των τιμών που αντιστοιχούν στην επιλογή και
    ' κρίνονται απαραίτητα, ενώ τα υπόλοιπα γίνονται αόρατα ή απενεργοποιούνται.
    Private Sub UpdateStirMethod()
        Dim TForm As Boolean
        ' Label16 and Label17 go with the two absolute-length boxes and are switched with them. A
        ' method code outside "1" to "3" leaves every control as it was.
        Select Case Cfg.StirMethod
            Case "1"
                TForm = True
                HeightFactor.Enabled = TForm
                HeightPreview.Enabled = TForm
                TForm = False
                LengthFactor.Enabled = TForm
                LengthPreview.Enabled = TForm
                LLen.Enabled = TForm
                RLen.Enabled = TForm
                Label16.Enabled = TForm
                Label17.Enabled = TForm
            Case "2"
                TForm = True
                LengthFactor.Enabled = TForm
                LengthPreview.Enabled = TForm
                TForm = False
                HeightFactor.Enabled = TForm
                HeightPreview.Enabled = TForm
                LLen.Enabled = TForm
                RLen.Enabled = TForm
                Label16.Enabled = TForm
                Label17.Enabled = TForm
            Case "3"
                TForm = True
                LLen.Enabled = TForm
                RLen.Enabled = TForm
                Label16.Enabled = TForm
                Label17.Enabled = TForm
                TForm = False
                HeightFactor.Enabled = TForm
                HeightPreview.Enabled = TForm
                LengthFactor.Enabled = TForm
                LengthPreview.Enabled = TForm
        End Select
    End Sub
    '
    '==============================================================================
    '===================== S T I R R U P   F O R M  ===============================
    '==============================================================================
    '
    Private Sub StirrupForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Dec must be set before any TrailManyZero call below, and FirstTime before any control
        ' change that could fire a handler.
        Dec = 2
        FirstTime = True
        ' The zone diameters are raised to at least the main diameter by numeric comparison of the
        ' strings; with main "10" and left "8", the left becomes "10".
        If Val(Cfg.LStDiam) < Val(Cfg.StDiam) Then Cfg.LStDiam = Cfg.StDiam
        If Val(Cfg.RStDiam) < Val(Cfg.StDiam) Then Cfg.RStDiam = Cfg.StDiam

        FillDiams()
        LItems.Text = Cfg.LStItems
        LDist.Text = Cfg.LStDist
        LComment.Text = Cfg.LStCom
        ' Setting the checkbox fires LStir_CheckedChanged only when the state changes, so the
        ' explicit flag updates below keep the frames right in either case.
        If Cfg.LStFlag Then LStir.Checked = True Else LStir.Checked = False
        RItems.Text = Cfg.RStItems
        RDist.Text = Cfg.RStDist
        RComment.Text = Cfg.RStCom
        If Cfg.RStFlag Then RStir.Checked = True Else RStir.Checked = False
        LStirFlagUpdate()
        RStirFlagUpdate()

        HeightFactor.Text = TrailManyZero(Cfg.Hfac, Dec)
        LengthFactor.Text = TrailManyZero(Cfg.Lfac, Dec)
        HPreview()
        LPreview()
        LLen.Text = TrailManyZero(Cfg.Llength, Dec)
        RLen.Text = TrailManyZero(Cfg.Rlength, Dec)
        ' Checking the radio button runs its handler, which stores the same code and enables the
        ' matching inputs.
        Select Case Cfg.StirMethod
            Case "1"
                ByHeight.Checked = True
            Case "2"
                ByLength.Checked = True
            Case "3"
                AbsLength.Checked = True
        End Select

        If Cfg.StirDrawDim Then DrawDim.Checked = True Else DrawDim.Checked = False
        Select Case Cfg.StirPosition
            Case "1"
                StirPos1.Checked = True
            Case "2"
                StirPos2.Checked = True
            Case "3"
                StirPos3.Checked = True
        End Select

        ' Labels are built only after every diameter and spacing has been loaded into Cfg, then
        ' the picture is placed once before FirstTime is cleared.
        StText = CreateStText("M")
        LStText = CreateStText("L")
        RStText = CreateStText("R")
        Stirrups.Text = StText
        StLeft.Text = LStText
        StRight.Text = RStText
        UpdateImage()
        ' From here on, handlers redraw the picture and copy left-side edits to the right.
        FirstTime = False
    End Sub

    Private Sub Help_Click(sender As Object, e As EventArgs) Handles Help.Click
        Dim HwndH As Long
        Dim Ent As Boolean
        Dim kv As String
        Dim helpstr, ActiveHelpdir, ActiveHelppath, CadSystem As String
        ' A new viewer is started only if no handle is stored or HelpViewerRunning reports that
        ' the stored one is no longer running; otherwise the open viewer is brought to the front.
        If Cfg.HelpFileHwnd = 0 OrElse Not HelpViewerRunning(Cfg.HelpFileHwnd) Then
            kv = GetKeyVersion()
            ' The help folder is read from a value named after the key version under the 32-bit
            ' registry view of HKEY_LOCAL_MACHINE; a missing value gives the "" default and leads
            ' to the error message.
            CadSystem = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & kv
            ActiveHelppath = kv & "Path"
            Ent = False
            ActiveHelpdir = ""
            ActiveHelpdir = My.Computer.Registry.GetValue(CadSystem, ActiveHelppath, "")
            If ActiveHelpdir <> "" Then Ent = True
            If Ent Then
                ' The chm::topic form makes Hh.exe open the help file directly at this form's
                ' page.
                helpstr = ActiveHelpdir & "\KeyReinf.chm::fm12_211.htm"
                ' On Error Resume Next stays in force for the rest of the procedure, so a failed
                ' Shell is caught by reading Err.Number instead of raising an exception.
                On Error Resume Next
                Err.Clear()
                HwndH = Shell("Hh.exe """ & helpstr & """", vbNormalFocus)
                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                Else
                    ' The value kept is what Shell returns, the process ID of the viewer, and
                    ' AppActivate later uses it to bring that window forward.
                    Cfg.HelpFileHwnd = HwndH
                End If
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
            End If

        Else
            AppActivate(Cfg.HelpFileHwnd)
        End If
    End Sub
End Class
