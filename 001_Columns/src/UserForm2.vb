' Edits the settings for labelling column or pier blocks, keeping every value in the shared Cfg
' object. Load copies Cfg into the controls, and each control's change or validate handler writes
' its new value straight back into Cfg. The letter decides whether the four reinforcement lines
' and the next number come from the pier lists or the column lists. Three settings pick the
' preview image: block type, draw line and TType. OK, the reinforcement-drawing button and Cancel
' set Cfg.VbRet to 1, 2 or 0 before closing, and only OK and the drawing button call
' Cfg.SaveDefaultValues.
Imports System.ComponentModel

Public Class UserForm2

    Private Sub RotationCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationCheck.CheckedChanged
        RotationFlagAction()
    End Sub

    ''' <summary>
    ''' A checked rotation box disables the Angle box, so a typed angle is only editable while
    ''' BlockRotFlag is False.
    ''' </summary>
    Private Sub RotationFlagAction()
        If RotationCheck.Checked = False Then
            Cfg.BlockRotFlag = False
            Angle.Enabled = True
        Else
            Cfg.BlockRotFlag = True
            Angle.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A non-numeric entry cancels validation so focus stays in the box, and the last accepted
    ''' value is put back and selected. A numeric entry is parsed into Cfg.BlockRotation and shown
    ''' again through TrailZero, so the box always holds the stored form.
    ''' </summary>
    Private Sub Angle_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles Angle.Validating
        Dim TextValue As String
        TextValue = Angle.Text

        If Not IsNumeric(TextValue) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Λάθος!")
            e.Cancel = True
            With Angle
                .Text = TrailZero(Cfg.BlockRotation)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            e.Cancel = False
            Cfg.BlockRotation = Atof(TextValue)
            Angle.Text = TrailZero(Cfg.BlockRotation)
        End If
    End Sub

    ''' <summary>
    ''' Sizes the box at 8 pixels per character, clamped to 25..90. For example, 5 characters give
    ''' 40, 2 characters give 16 and become 25, and 12 characters give 96 and become 90.
    ''' </summary>
    Private Sub UpdateNumberWidth()
        Dim Mystring As String
        Dim W As Int32
        Mystring = Number.Text
        W = Number.TextLength
        W = W * 8
        If W > 90 Then
            W = 90
        ElseIf W < 25 Then
            W = 25
        End If
        Number.Width = W
    End Sub

    ''' <summary>
    ''' Uses the same 8-pixels-per-character rule as UpdateNumberWidth, but with a wider minimum: 3
    ''' characters give 24, which becomes 35.
    ''' </summary>
    Private Sub UpdateDimsWidth()
        Dim Mystring As String
        Dim W As Int32
        Mystring = Dims.Text
        W = Dims.TextLength
        W = W * 8
        If W > 90 Then
            W = 90
        ElseIf W < 35 Then
            W = 35
        End If
        Dims.Width = W
    End Sub

    Private Sub Building_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Building.TextChanged
        Cfg.ColBuilding = Building.Text
    End Sub

    Private Sub Number_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Number.TextChanged
        Dim CommentText As String
        Dim ColPierFlag As Boolean = True
        Cfg.ColNumber = Number.Text
        ' The comment label is recomputed by CheckNumber on every edit, and Load calls it with
        ' False instead of True.
        CommentText = CheckNumber(ColPierFlag)
        Comment.Text = CommentText
        UpdateNumberWidth()

    End Sub

    Private Sub Number_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Number.Enter
        With Number
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With

    End Sub

    Private Sub Dims_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dims.TextChanged
        Cfg.LastDims = Dims.Text
        UpdateDimsWidth()
    End Sub

    Private Sub Dims_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dims.Enter
        With Dims
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' An empty letter is stored as a single space. The pier/column switch runs only when the
    ''' letter really changed and either the old or the new letter is a pier letter. Cfg.LastLetter
    ''' is updated before UpdateReinf runs, so the RfLine TextChanged handlers it triggers write
    ''' back into the same list that was just read.
    ''' </summary>
    Private Sub Letter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Letter.SelectedIndexChanged
        Dim LastCharLetter As String
        LastCharLetter = Cfg.LastLetter
        If Letter.Text = "" Then
            Cfg.LastLetter = " "
        Else
            Cfg.LastLetter = Letter.Text
        End If
        If (IsLetterPier(Cfg.LastLetter) Or IsLetterPier(LastCharLetter)) And (LastCharLetter <> Cfg.LastLetter) Then
            ' While Reinf is unchecked, the frame and lines are briefly enabled around
            ' UpdateReinf, then disabled again so their earlier state is restored.
            If PierUpdateCheck() Then
                If Not Reinf.Checked Then
                    RfFrame.Enabled = True
                    RfLine1.Enabled = True
                    RfLine2.Enabled = True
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
                ' The next number is the last entry of PierNumList for a pier letter when
                ' PierNumbers is set, and of ColNumList otherwise. An empty first entry means the
                ' list is empty, so counting starts from 0. For example, a last entry of 14 gives
                ' 15.
                If IsLetterPier(Cfg.LastLetter) And Cfg.PierNumbers Then
                    If Cfg.PierNumList(0) <> "" Then
                        Cfg.ColNumber = Cfg.PierNumList(UBound(Cfg.PierNumList))
                    Else
                        Cfg.ColNumber = 0
                    End If
                Else
                    If Cfg.ColNumList(0) <> "" Then
                        Cfg.ColNumber = Cfg.ColNumList(UBound(Cfg.ColNumList))
                    Else
                        Cfg.ColNumber = 0
                    End If
                End If
                Cfg.ColNumber = UserFormat(Cfg.ColNumber + 1, 0)
                ' Assigning Number.Text fires Number_TextChanged, which stores the number again,
                ' refreshes the comment and resizes the box.
                Number.Text = Cfg.ColNumber
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the selection-change logic for typed letters, but skips it while Cfg.FirstTime is
    ''' set.
    ''' </summary>
    Private Sub Letter_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating
        Dim index As Int32
        Dim LastCharLetter As String
        If Not Cfg.FirstTime Then
            LastCharLetter = Cfg.LastLetter
            If Letter.Text = "" Then
                Cfg.LastLetter = " "
            Else
                Cfg.LastLetter = Letter.Text
            End If
            If (IsLetterPier(Cfg.LastLetter) Or IsLetterPier(LastCharLetter)) And (LastCharLetter <> Cfg.LastLetter) Then
                If PierUpdateCheck() Then
                    If Not Reinf.Checked Then
                        RfFrame.Enabled = True
                        RfLine1.Enabled = True
                        RfLine2.Enabled = True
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
                            Cfg.ColNumber = Cfg.PierNumList(UBound(Cfg.PierNumList))
                        Else
                            Cfg.ColNumber = 0
                        End If
                    Else
                        If Cfg.ColNumList(0) <> "" Then
                            Cfg.ColNumber = Cfg.ColNumList(UBound(Cfg.ColNumList))
                        Else
                            Cfg.ColNumber = 0
                        End If
                    End If
                    Cfg.ColNumber = UserFormat(Cfg.ColNumber + 1, 0)
                    Number.Text = Cfg.ColNumber
                End If
            End If
            ' A typed letter that is new is appended to ColumnLettersList, grown by one with ReDim
            ' Preserve, and to the combo items, so it is offered next time.
            If LastCharLetter <> Cfg.LastLetter Then
                If Not IsMember(Cfg.ColumnLettersList, Cfg.LastLetter) Then
                    index = UBound(Cfg.ColumnLettersList)
                    ReDim Preserve Cfg.ColumnLettersList(index + 1)
                    Cfg.ColumnLettersList(UBound(Cfg.ColumnLettersList)) = Cfg.LastLetter
                    Letter.Items.Add(Cfg.LastLetter)
                End If
            End If
        End If
    End Sub

    Private Sub Reinf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reinf.CheckedChanged
        EnableReinf()
    End Sub

    ''' <summary>
    ''' The reinforcement drawing can be requested only while reinforcement labelling is on. It
    ''' saves defaults with mode 2 and returns 2 through Cfg.VbRet.
    ''' </summary>
    Private Sub RfDwg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfDwg.Click
        If Reinf.Checked Then
            Cfg.SaveDefaultValues(2, False)
            Cfg.VbRet = 2
            Me.Close()
        Else
            MsgBox("Πρέπει να ενεργοποιήσετε πρώτα την Αναγραφή οπλισμών!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Each of the four line handlers writes its text into PierRfLines or ColRfLines at its line
    ''' position, chosen by the current letter.
    ''' </summary>
    Private Sub RfLine1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine1.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(1) = RfLine1.Text
        Else
            Cfg.ColRfLines(1) = RfLine1.Text
        End If
    End Sub

    Private Sub RfLine2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine2.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(2) = RfLine2.Text
        Else
            Cfg.ColRfLines(2) = RfLine2.Text
        End If
    End Sub

    Private Sub RfLine3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine3.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(3) = RfLine3.Text
        Else
            Cfg.ColRfLines(3) = RfLine3.Text
        End If
    End Sub

    Private Sub RfLine4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfLine4.TextChanged
        If IsLetterPier(Cfg.LastLetter) Then
            Cfg.PierRfLines(4) = RfLine4.Text
        Else
            Cfg.ColRfLines(4) = RfLine4.Text
        End If
    End Sub

    Private Sub BlPos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlPos.SelectedIndexChanged
        Cfg.BlockInsMethod = BlPos.SelectedIndex
    End Sub

    ''' <summary>
    ''' Indexes 0, 1 and 2 map to block types "1", "2" and "3". Any other index, such as -1, leaves
    ''' BlockType unchanged. The preview is redrawn only when the type actually changed.
    ''' </summary>
    Private Sub Btype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btype.SelectedIndexChanged
        Dim LastBlockItem As String
        Dim ListNum As Int32
        ListNum = Btype.SelectedIndex
        LastBlockItem = Cfg.BlockType
        If ListNum = 0 Then
            Cfg.BlockType = "1"
        ElseIf ListNum = 1 Then
            Cfg.BlockType = "2"
        ElseIf ListNum = 2 Then
            Cfg.BlockType = "3"
        End If
        If LastBlockItem <> Cfg.BlockType Then
            UpdateSlide()
        End If
    End Sub

    Private Sub Bline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bline.CheckedChanged
        Cfg.BlkDrawLine = Bline.Checked
        UpdateSlide()
    End Sub

    Private Sub TType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TType.CheckedChanged
        Cfg.UseTType = TType.Checked
        UpdateSlide()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Cfg.SaveDefaultValues(1, False)
        Cfg.VbRet = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the return code is set here, so values the handlers have already written into Cfg stay
    ''' there.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Cfg.VbRet = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' On the first use, or when the stored viewer is no longer running, the help folder is read
    ''' from the registry. If the key or value is missing, the path does not compare unequal to "",
    ''' and the error message is shown.
    ''' </summary>
    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click
        Dim x As String
        Dim y As Int32

        If Cfg.HelpFileHwnd = 0 OrElse Not HelpViewerRunning(Cfg.HelpFileHwnd) Then 'Open our Help File
            Dim regpath, keyname, acVersionNumber, HelpFilePath As String
            Dim KeyExist As Boolean
            acVersionNumber = GetKeyVersion()
            regpath = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & acVersionNumber
            keyname = acVersionNumber & "Path"
            HelpFilePath = ""
            HelpFilePath = CType(My.Computer.Registry.GetValue(regpath, keyname, ""), String)

            If HelpFilePath <> "" Then
                KeyExist = True
            End If
            If KeyExist Then
                x = HelpFilePath & "\KeyReinf.chm::fm11_3.htm"

                ' On Error Resume Next lets a Shell failure be detected through Err.Number instead
                ' of raising an exception.
                On Error Resume Next
                Err.Clear()
                ' The HTML Help viewer opens the named topic inside the .chm file. The id Shell
                ' returns is kept so a later click can reactivate that window instead of starting
                ' a second viewer.
                y = Shell("Hh.exe """ & x & """", 1)
                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Cfg.HelpFileHwnd = y
                Exit Sub
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            AppActivate(Cfg.HelpFileHwnd)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into Cfg.ColReinf and enables or disables the frame and all four lines
    ''' together.
    ''' </summary>
    Private Sub EnableReinf()
        Dim EnableFlag As Boolean
        If Reinf.Checked Then
            EnableFlag = True
        Else
            EnableFlag = False
        End If
        Cfg.ColReinf = EnableFlag
        RfFrame.Enabled = EnableFlag
        RfLine1.Enabled = EnableFlag
        RfLine2.Enabled = EnableFlag
        RfLine3.Enabled = EnableFlag
        RfLine4.Enabled = EnableFlag
    End Sub

    ''' <summary>
    ''' Fills the four lines from the pier set or the column set according to Cfg.LastLetter.
    ''' Setting each Text fires its TextChanged handler, which writes the same value back.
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
    ''' Picks one of twelve images: three block types, each with or without the line (L) and with or
    ''' without TType (T). A BlockType outside "1".."3" leaves the current image in place.
    ''' </summary>
    Private Sub UpdateSlide()
        Select Case Cfg.BlockType
            Case "1"
                If Cfg.BlkDrawLine Then
                    If Cfg.UseTType Then
                        Image1.Image = My.Resources.cblk1LT
                    Else
                        Image1.Image = My.Resources.cblk1L
                    End If
                Else
                    If Cfg.UseTType Then
                        Image1.Image = My.Resources.cblk1T
                    Else
                        Image1.Image = My.Resources.cblk1
                    End If
                End If
            Case "2"
                If Cfg.BlkDrawLine Then
                    If Cfg.UseTType Then
                        Image1.Image = My.Resources.cblk2LT
                    Else
                        Image1.Image = My.Resources.cblk2L
                    End If
                Else
                    If Cfg.UseTType Then
                        Image1.Image = My.Resources.cblk2T
                    Else
                        Image1.Image = My.Resources.cblk2
                    End If
                End If
            Case "3"
                If Cfg.BlkDrawLine Then
                    If Cfg.UseTType Then
                        Image1.Image = My.Resources.cblk3LT
                    Else
                        Image1.Image = My.Resources.cblk3L
                    End If
                Else
                    If Cfg.UseTType Then
                        Image1.Image = My.Resources.cblk3T
                    Else
                        Image1.Image = My.Resources.cblk3
                    End If
                End If
        End Select
    End Sub

    Private Sub UserForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ComText As String
        Dim index As Int32
        Angle.Text = TrailZero(Cfg.BlockRotation)
        If Cfg.BlockRotFlag Then
            RotationCheck.Checked = True
        Else
            RotationCheck.Checked = False
        End If
        Number.Text = Cfg.ColNumber
        Dims.Text = Cfg.LastDims

        Building.Text = Cfg.ColBuilding

        ' The letter list must be filled before the stored letter can be selected by index.
        For index = 0 To UBound(Cfg.ColumnLettersList)
            Letter.Items.Add(Cfg.ColumnLettersList(index))
        Next

        ' A stored letter that is not in the list is shown as typed text instead. Selecting a
        ' known letter fires Letter_SelectedIndexChanged, but because it equals Cfg.LastLetter the
        ' pier/column switch does not run.
        index = ElementIndex(Cfg.ColumnLettersList, Cfg.LastLetter)
        If index >= 0 Then
            Letter.SelectedIndex = index
        Else
            Letter.Text = Cfg.LastLetter
        End If

        Building.Text = Cfg.ColBuilding
        BlPos.Items.Add("Σημείο εισαγωγής")
        BlPos.Items.Add("Κάτω αριστερά")
        BlPos.Items.Add("Κάτω στο κέντρο")
        BlPos.Items.Add("Κάτω δεξιά")
        BlPos.Items.Add("Επάνω αριστερά")
        BlPos.Items.Add("Επάνω στο κέντρο")
        BlPos.Items.Add("Επάνω δεξιά")
        BlPos.Items.Add("Αριστερά στο μέσο")
        BlPos.Items.Add("Δεξιά στο μέσο")
        ' BlockInsMethod must be -1..8 to match the nine positions added above.
        BlPos.SelectedIndex = Cfg.BlockInsMethod

        ' The reinforcement texts are loaded first, and then EnableReinf sets their enabled state
        ' from the stored flag.
        UpdateReinf()
        Reinf.Checked = Cfg.ColReinf
        EnableReinf()
        ' The preview is drawn from Cfg directly, before Btype has items. Restoring Btype
        ' afterwards leaves BlockType unchanged, so no redraw follows. Bline and TType redraw only
        ' if setting them changes their checked state.
        UpdateSlide()
        Btype.Items.Add("1")
        Btype.Items.Add("2")
        Btype.Items.Add("3")
        Select Case Cfg.BlockType
            Case "1"
                Btype.SelectedIndex = 0
            Case "2"
                Btype.SelectedIndex = 1
            Case "3"
                Btype.SelectedIndex = 2
        End Select
        Bline.Checked = Cfg.BlkDrawLine
        TType.Checked = Cfg.UseTType
        ComText = CheckNumber(False)
        Comment.Text = ComText
    End Sub

End Class
