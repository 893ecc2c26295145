''' <summary>
''' Edits the reinforcement annotation of one beam: each control handler writes its value into the
''' shared Cfg settings and then rebuilds a live preview. The preview has four labels, for top bars,
''' bottom bars, side bars and stirrups, and each is centred on a fixed column. The text of these
''' labels comes from CreateRftext, UpdateOneLineText and the UpdateText* methods. UpdateRfPositions
''' then stacks the labels vertically according to Cfg.BlockPosition, Cfg.RfPosition and the line,
''' stirrup, side-bar and inside flags. Load must run first: it sets the DPI factor Xfact used for
''' centring and fills every control from Cfg while Cfg.FirstReinf is True. The buttons leave a code
''' in Cfg.Result (0 Cancel, 1 OK, 2 Back, 3 StirPykn), and OK also saves the defaults.
''' </summary>
Public Class ReinfForm

    ' Reinforcement Form
    Dim Xfact As Double

    ''' <summary>
    ''' Result 2 is the code left for the caller when the user steps back, and the form closes
    ''' itself here.
    ''' </summary>
    Private Sub Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Back.Click
        Cfg.Result = 2
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the reinforcement text for writing and clears StirPyknFlag, then saves the defaults;
    ''' the If/Else simply passes the current Cfg.DrawBeam value as the second argument of
    ''' SaveDefaultValues.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Cfg.VbRet = 1
        Cfg.Result = 1
        Cfg.WriteReinf = True
        Cfg.StirPyknFlag = False
        If Cfg.DrawBeam = True Then
            Cfg.SaveDefaultValues(1, True)
        Else
            Cfg.SaveDefaultValues(1, False)
        End If
    End Sub

    ''' <summary>
    ''' Result 3 tells the StirPykn button apart from Back (2) and OK (1); this button is enabled
    ''' only while stirrups are on, as set in StirFlagUpdate.
    ''' </summary>
    Private Sub StirPykn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StirPykn.Click
        Cfg.Result = 3
        Me.Close()
    End Sub

    ''' <summary>
    ''' Result 0 marks cancellation.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Cfg.Result = 0
    End Sub

    ''' <summary>
    ''' Starts the help viewer when it is not running; otherwise brings it forward.
    ''' </summary>
    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click
        Dim KeyBase As String, KeyPath As String, ValueName As String
        Dim ReturnCode As Long
        Dim Cmd As String
        Dim Atutor As String
        Dim OK As Boolean

        ' A stored value of zero means no viewer was started from here; otherwise
        ' HelpViewerRunning is consulted, and OrElse skips that call when the value is zero.
        If (Cfg.HelpFileHwnd = 0) OrElse Not HelpViewerRunning(Cfg.HelpFileHwnd) Then
            ' Both the registry subkey and the value name are built from this version string: the
            ' subkey is KeyBase & version and the value name is version & "Path".
            Atutor = RegistryUtilities.GetKeyVersion()     ' extract version
            KeyBase = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\\"
            ValueName = Atutor & "Path"
            KeyPath = KeyBase + Atutor      ' Ptr to ACADxxPath keyword
            Dim HelpPath As String = ""
            ' With the default "", a missing value yields "". A missing key makes GetValue return
            ' Nothing, which VB string comparison also treats as equal to "", so both cases take
            ' the error branch below.
            HelpPath = My.Computer.Registry.GetValue(KeyPath, ValueName, "")
            If HelpPath <> "" Then
                OK = True
            End If
            If (OK) Then
                ' The "::" form addresses one topic page inside the compiled help file, which the
                ' Windows HTML Help viewer hh.exe opens directly.
                Cmd = (HelpPath + "\KeyReinf.chm::fm12_21.htm")
                ' On Error Resume Next stays in force for the rest of the procedure, so a failing
                ' Shell call is detected through Err.Number instead of being thrown.
                On Error Resume Next
                Err.Clear()
                ReturnCode = Shell("Hh.exe """ & Cmd & """", AppWinStyle.NormalFocus)
                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                Else
                    ' Shell returns the ID of the started process, and AppActivate below accepts
                    ' that ID, so it is kept in Cfg across clicks.
                    Cfg.HelpFileHwnd = CInt(ReturnCode)
                End If
            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
            End If
        Else
            ' Brings the viewer that is already running to the front instead of starting a second
            ' copy.
            AppActivate(Cfg.HelpFileHwnd)
        End If
    End Sub

    ''' <summary>
    ''' Stirrups take a row in the preview stack only when they are enabled, so the label positions
    ''' must be recomputed after the flag changes.
    ''' </summary>
    Private Sub CheckStir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckStir.CheckedChanged
        If CheckStir.Checked = True Then
            Cfg.StirFlag = True
        Else
            Cfg.StirFlag = False
        End If
        StirFlagUpdate()
        UpdateRfPositions()
    End Sub

    Private Sub DiamUp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiamUp.SelectedIndexChanged
        ' DiamList is addressed from 1, so combo entry i maps to DiamList(i + 1); for example, the
        ' first entry (index 0) reads DiamList(1). FillDiams applies the reverse mapping.
        Cfg.UpDiam = Cfg.DiamList(DiamUp.SelectedIndex + 1)
        UpdateTextUp()
    End Sub

    Private Sub DiamDn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiamDn.SelectedIndexChanged
        Cfg.DnDiam = Cfg.DiamList(DiamDn.SelectedIndex + 1)
        UpdateTextDn()
    End Sub

    Private Sub DiamPl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiamPl.SelectedIndexChanged
        Cfg.SdDiam = Cfg.DiamList(DiamPl.SelectedIndex + 1)
        UpdateTextSd()
    End Sub

    ''' <summary>
    ''' Every keystroke updates Cfg and the preview; in one-line mode UpdateTextUp hands over to the
    ''' combined line.
    ''' </summary>
    Private Sub CommentUp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentUp.TextChanged
        Cfg.UpCom = CommentUp.Text
        UpdateTextUp()
    End Sub

    Private Sub CommentDn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentDn.TextChanged
        Cfg.DnCom = CommentDn.Text
        UpdateTextDn()
    End Sub

    Private Sub CommentPl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentPl.TextChanged
        Cfg.SdCom = CommentPl.Text
        UpdateTextSd()
    End Sub

    Private Sub DiamStir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiamStir.SelectedIndexChanged
        Cfg.StDiam = Cfg.DiamList(DiamStir.SelectedIndex + 1)
        UpdateTextStir()
    End Sub

    Private Sub NumberUp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberUp.ValueChanged
        ' While Load fills the controls, FirstReinf is True, so values set from code are neither
        ' written back into Cfg nor used to rebuild the preview before the form is ready.
        If Not Cfg.FirstReinf = True Then
            Cfg.UpItems = NumberUp.Value
            UpdateTextUp()
        End If
    End Sub

    Private Sub NumberDn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberDn.ValueChanged
        If Not Cfg.FirstReinf = True Then
            Cfg.DnItems = NumberDn.Value
            UpdateTextDn()
        End If
    End Sub

    Private Sub NumberPl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberPl.ValueChanged
        If Not Cfg.FirstReinf = True Then
            Cfg.SdItems = NumberPl.Value
            UpdateTextSd()
        End If
    End Sub

    ''' <summary>
    ''' StItems is kept as free text; an empty value drops the count from the stirrup label (see
    ''' UpdateTextStir).
    ''' </summary>
    Private Sub StirItems_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StirItems.TextChanged
        Cfg.StItems = StirItems.Text
        UpdateTextStir()
    End Sub

    ''' <summary>
    ''' Runs when DistStir loses focus; text equal to the stored distance is accepted without
    ''' checking it again.
    ''' </summary>
    Private Sub DistStir_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DistStir.Validating
        Dim NewStirDistText As String = DistStir.Text
        If NewStirDistText = Cfg.StDist Then
            Exit Sub
        End If
        ' The result of CheckDist is used directly as e.Cancel, so True rejects the entry and
        ' keeps focus in the box.
        e.Cancel = CheckFunctions.CheckDist(NewStirDistText)

        ' If Validating is canceled, Select the text to be 
        ' corrected by the user. 
        If e.Cancel = True Then
            ' On rejection, the previously stored distance is put back and fully selected so the
            ' user can type over it.
            With DistStir
                .Text = Cfg.StDist
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ' Accepted text is parsed with Atof and reformatted with TrailZero, and the box is
            ' overwritten with that stored form so the display and Cfg agree.
            Cfg.StDist = TextUtilities.TrailZero(TextUtilities.Atof(NewStirDistText))
            DistStir.Text = Cfg.StDist
            UpdateTextStir()
        End If
    End Sub

    Private Sub CommentStir_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentStir.TextChanged
        Cfg.StCom = CommentStir.Text
        UpdateTextStir()
    End Sub

    ''' <summary>
    ''' PlusSym joins the top and bottom parts of the single line; the PlusChar box is enabled only
    ''' in one-line mode (see UpdateComCom).
    ''' </summary>
    Private Sub PlusChar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusChar.TextChanged
        Cfg.PlusSym = PlusChar.Text
        UpdateOneLineText()
    End Sub

    Private Sub OneComment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneComment.CheckedChanged
        If OneComment.Checked = True Then
            Cfg.RfOneComment = True
        Else
            Cfg.RfOneComment = False
        End If
        UpdateComStatus()
    End Sub

    Private Sub CommonComment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommonComment.TextChanged
        ' ComCom appears only in the one-line text, and only when both layers match; see
        ' UpdateOneLineText.
        Cfg.ComCom = CommonComment.Text
        UpdateTextUp()
    End Sub

    ''' <summary>
    ''' Enables the stirrup frame and the StirPykn button, and shows the stirrup preview label, only
    ''' while the stirrup box is checked.
    ''' </summary>
    Private Sub StirFlagUpdate()
        Dim StirFlag As Boolean = False
        If CheckStir.Checked = True Then
            StirFlag = True
        Else
            StirFlag = False
        End If
        Frame2.Enabled = StirFlag
        Stirrups.Visible = StirFlag
        StirPykn.Enabled = StirFlag

    End Sub

    ''' <summary>
    ''' SlistIndex gives a 1-based position in DiamList, so 1 is subtracted to get the combo index;
    ''' for example, a diameter at DiamList(3) selects entry 2. A changed SelectedIndex raises the
    ''' matching handler, which writes the same value back and refreshes its label.
    ''' </summary>
    Private Sub FillDiams()
        Dim Siz As Integer
        Siz = TextUtilities.SlistIndex(Cfg.DiamList, Cfg.DnDiam) - 1
        DiamDn.SelectedIndex = Siz
        Siz = TextUtilities.SlistIndex(Cfg.DiamList, Cfg.UpDiam) - 1
        DiamUp.SelectedIndex = Siz
        Siz = TextUtilities.SlistIndex(Cfg.DiamList, Cfg.SdDiam) - 1
        DiamPl.SelectedIndex = Siz
        Siz = TextUtilities.SlistIndex(Cfg.DiamList, Cfg.StDiam) - 1
        DiamStir.SelectedIndex = Siz
    End Sub

    ''' <summary>
    ''' In one-line mode this overrides the Enabled value UpdateComCom has just given CommonComment,
    ''' so the box stays enabled only when RfOneComment is also True.
    ''' </summary>
    Private Sub UpdateComStatus()
        CommonComment.Enabled = Cfg.RfOneComment
        UpdateTextUp()
    End Sub

    ''' <summary>
    ''' Enables the one-line-only controls (shared comment and plus symbol) to match RfOneLine; in
    ''' two-line mode all of them are disabled.
    ''' </summary>
    Private Sub UpdateComCom()
        Label15.Enabled = Cfg.RfOneLine
        OneComment.Enabled = Cfg.RfOneLine
        CommonComment.Enabled = Cfg.RfOneLine
        If Cfg.RfOneLine = True Then
            UpdateComStatus()
        End If
        Label14.Enabled = Cfg.RfOneLine
        PlusChar.Enabled = Cfg.RfOneLine
    End Sub

    ''' <summary>
    ''' Top and bottom count as the same reinforcement when both the bar count and the diameter
    ''' match, for example 3Φ14 over 3Φ14; the comments are not compared.
    ''' </summary>
    Private Function SameReinf() As Boolean
        If Cfg.UpItems = Cfg.DnItems And Cfg.UpDiam = Cfg.DnDiam Then
            SameReinf = True
        Else
            SameReinf = False
        End If
    End Function

    ''' <summary>
    ''' Builds the text for the top layer (Up True) or the bottom layer as count, Φ and diameter,
    ''' with that layer's comment placed before or after according to FrontComment. When SameRf and
    ''' RfOneComment are both True, the layer comment is left out because UpdateOneLineText adds
    ''' ComCom once instead. Example: UpItems 3, UpDiam 14 and UpCom "α" give "α 3Φ14" with
    ''' FrontComment True and "3Φ14 α" with it False. An empty comment adds no space.
    ''' </summary>
    Private Function CreateRftext(ByVal Up As Boolean, ByVal SameRf As Boolean) As String
        Dim Rftext As String
        Dim SameCom As Boolean

        If (Cfg.RfOneComment = True And SameRf = True) Then
            SameCom = True
        Else
            SameCom = False
        End If

        Rftext = ""

        If Up = True Then
            If Cfg.FrontComment = True And SameCom = False And Cfg.UpCom <> "" Then
                Rftext = Cfg.UpCom & " "
            End If
            Rftext = Rftext & Cfg.UpItems & "Φ" & Cfg.UpDiam
            If Cfg.FrontComment = False And SameCom = False And Cfg.UpCom <> "" Then
                Rftext = Rftext & " " & Cfg.UpCom
            End If
        Else
            If Cfg.FrontComment = True And SameCom = False And Cfg.DnCom <> "" Then
                Rftext = Cfg.DnCom & " "
            End If
            Rftext = Rftext & Cfg.DnItems & "Φ" & Cfg.DnDiam
            If Cfg.FrontComment = False And SameCom = False And Cfg.DnCom <> "" Then
                Rftext = Rftext & " " & Cfg.DnCom
            End If
        End If
        CreateRftext = Rftext
    End Function

    ''' <summary>
    ''' In two-line mode only the top layer is shown here, always with its own comment because
    ''' SameRf is passed as False; one-line mode hands over to UpdateOneLineText.
    ''' </summary>
    Private Sub UpdateTextUp()
        Dim ReinfText As String
        Dim Ctext As Integer, ReinfWidth As Integer

        ' Ctext is the horizontal centre of the preview column: 152 scaled by the DPI factor. With
        ' Xfact 1.35 it is 205.2, stored as 205.
        Ctext = 152 * Xfact

        If Cfg.RfOneLine = True Then
            UpdateOneLineText()
            Exit Sub
        End If

        ReinfText = CreateRftext(True, False)

        ReinfUp.Text = ReinfText
        ReinfWidth = ReinfUp.Width
        ' Centres the label on Ctext using the width read after the new text is set; a label 60
        ' wide at Ctext 152 gets Left 122.
        ReinfUp.Left = Ctext - (ReinfWidth * 0.5)
    End Sub

    ''' <summary>
    ''' Works like UpdateTextUp for the bottom layer; in one-line mode the combined text lives in
    ''' ReinfUp and ReinfDn stays empty.
    ''' </summary>
    Private Sub UpdateTextDn()
        Dim ReinfText As String
        Dim Ctext As Integer, ReinfWidth As Integer

        Ctext = 152 * Xfact

        If Cfg.RfOneLine = True Then
            UpdateOneLineText()
            Exit Sub
        End If

        ReinfText = CreateRftext(False, False)

        ReinfDn.Text = ReinfText
        ReinfWidth = ReinfDn.Width
        ReinfDn.Left = Ctext - (ReinfWidth * 0.5)
    End Sub
    ''' <summary>
    ''' Side bars are shown as a pair count whose form is chosen by SdItemsFlag. With SdItems "3"
    ''' and diameter 12, "0" gives "2X3Φ12 " and "1" gives the total " 6Φ12 ", because Str puts a
    ''' leading space before positive numbers. Any other flag value gives "(2X3)  6Φ12 ".
    ''' </summary>
    Private Sub UpdateTextSd()
        Dim ReinfText As String
        Dim Ctext As Integer, ReinfWidth As Integer

        Dim TotSdItems As Integer
        Ctext = 152 * Xfact

        ' Unlike the other labels, the side comment and its separating space are added even when
        ' SdCom is empty, and a space always follows the diameter.
        If Cfg.FrontComment = True Then
            ReinfText = Cfg.SdCom & " "
        Else
            ReinfText = ""
        End If

        Select Case Cfg.SdItemsFlag
            Case "0"
                ReinfText = ReinfText & "2X" & Cfg.SdItems
            Case "1"
                TotSdItems = CInt(Val(Cfg.SdItems) * 2.0#)
                ReinfText = ReinfText & Str(TotSdItems)
            Case Else
                TotSdItems = CInt(Val(Cfg.SdItems) * 2.0#)
                ReinfText = ReinfText & "(2X" & Cfg.SdItems & ") " & Str(TotSdItems)
        End Select

        ReinfText = ReinfText & "Φ" & Cfg.SdDiam & " "

        If Cfg.FrontComment = False Then
            ReinfText = ReinfText & Cfg.SdCom
        End If

        ReinfSd.Text = ReinfText

        ReinfWidth = ReinfSd.Width
        ReinfSd.Left = Ctext - (ReinfWidth * 0.5)

    End Sub

    ''' <summary>
    ''' Stirrup text is built as comment, count, StirrupLetter, Φ, diameter, "/" and spacing. For
    ''' example, StItems "2", StDiam 8, StDist "15" and no comment give "2 " &amp; StirrupLetter
    ''' &amp; "Φ8/15".
    ''' </summary>
    Private Sub UpdateTextStir()
        Dim ReinfText As String
        Dim Ctext As Integer, ReinfWidth As Integer

        Ctext = 152 * Xfact

        ReinfText = ""
        If Cfg.FrontComment = True And Cfg.StCom <> "" Then
            ReinfText = Cfg.StCom & " "
        End If
        If Cfg.StItems <> "" Then
            ReinfText = ReinfText & Cfg.StItems & " "
        Else
            ReinfText = ReinfText + ""
        End If
        ReinfText = ReinfText & Cfg.StirrupLetter & "Φ" & Cfg.StDiam & "/" & Cfg.StDist

        If Cfg.FrontComment = False And Cfg.StCom <> "" Then
            ReinfText = ReinfText & " " & Cfg.StCom
        End If
        Stirrups.Text = ReinfText

        ReinfWidth = Stirrups.Width
        Stirrups.Left = Ctext - (ReinfWidth * 0.5)
    End Sub

    ''' <summary>
    ''' Puts both layers on ReinfUp and clears ReinfDn. When the layers match and RfOneComment is
    ''' set, the line is one layer plus ComCom, for example "2Φ12 (α+κ)"; SameReinf has already
    ''' confirmed that both layers have equal count and diameter. Otherwise both layers are joined
    ''' by PlusSym, for example "α 2Φ12 + κ 3Φ14".
    ''' </summary>
    Private Sub UpdateOneLineText()
        Dim ReinfText As String,
        ReinfUpLine As String,
        ReinfDnLine As String

        Dim ReinfWidth As Integer,
        Ctext As Integer

        Dim SameRf As Boolean

        Ctext = 152 * Xfact

        SameRf = SameReinf()
        ReinfUpLine = CreateRftext(True, SameRf)
        ReinfDnLine = CreateRftext(False, SameRf)

        If Cfg.RfOneComment = True And SameRf = True Then
            If Cfg.FrontComment = True Then
                ReinfText = Cfg.ComCom & " " & ReinfUpLine
            Else
                ReinfText = ReinfUpLine & " " & Cfg.ComCom
            End If
        Else
            ReinfText = ReinfUpLine & " " & Cfg.PlusSym & " " & ReinfDnLine
        End If

        ReinfUp.Text = ReinfText
        ReinfWidth = ReinfUp.Width
        ReinfUp.Left = Ctext - (ReinfWidth * 0.5)
        ReinfDn.Text = ""
    End Sub

    ''' <summary>
    ''' Switching to two lines refreshes both labels separately, disables the one-line controls and
    ''' restacks the labels, since two lines take an extra row.
    ''' </summary>
    Private Sub TwoLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TwoLines.CheckedChanged
        Cfg.RfOneLine = False
        UpdateTextUp()
        UpdateTextDn()
        UpdateComCom()
        UpdateRfPositions()
    End Sub

    ''' <summary>
    ''' UpdateTextUp now routes to UpdateOneLineText, which also empties ReinfDn, so no separate
    ''' bottom update is needed.
    ''' </summary>
    Private Sub OneLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneLine.CheckedChanged
        Cfg.RfOneLine = True
        UpdateTextUp()
        UpdateComCom()
        UpdateRfPositions()
    End Sub

    ''' <summary>
    ''' RfPosition is the list index: 0, 1 and 2 follow the order of the three entries added in
    ''' Load.
    ''' </summary>
    Private Sub RfPos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfPos.SelectedIndexChanged
        Cfg.RfPosition = RfPos.SelectedIndex
        UpdateRfPositions()
    End Sub

    Private Sub RfInside_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RfInside.CheckedChanged
        If RfInside.Checked = True Then
            Cfg.RfInsFlag = True
        Else
            Cfg.RfInsFlag = False
        End If
        UpdateRfPositions()
    End Sub

    ''' <summary>
    ''' Reorders the comment in every visible label: the bottom label is skipped in one-line mode
    ''' and the stirrup label when stirrups are off, while the side bars are always rebuilt.
    ''' </summary>
    Private Sub ComFront_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComFront.CheckedChanged
        Cfg.FrontComment = True
        UpdateTextUp()
        If Cfg.RfOneLine = False Then
            UpdateTextDn()
        End If
        If Cfg.StirFlag = True Then
            UpdateTextStir()
        End If
        UpdateTextSd()
    End Sub
    Private Sub ComBack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComBack.CheckedChanged
        Cfg.FrontComment = False
        UpdateTextUp()
        If Cfg.RfOneLine = False Then
            UpdateTextDn()
        End If
        If Cfg.StirFlag = True Then
            UpdateTextStir()
        End If
        UpdateTextSd()
    End Sub

    ''' <summary>
    ''' Computes the Top of the four preview labels (RfText1 top bars, RfText2 bottom bars, RfText3
    ''' stirrups, RfText4 side bars) and recentres them horizontally. Each RfText starts at the
    ''' label's current Top, so a label the selected branch does not assign stays where it is. Rows
    ''' are YSpace apart and are placed relative to BeamName.Top or to the fixed rows BeamLeft,
    ''' BeamMid and BeamRight.
    ''' </summary>
    Private Sub UpdateRfPositions()
        Dim RfText1 As Integer, RfText2 As Integer, RfText3 As Integer, RfText4 As Integer,
        Ctext As Integer, BeamLeft As Integer, BeamMid As Integer, BeamRight As Integer,
        XSpace As Integer, YSpace As Integer, ReinfWidth As Integer, TxtHeight As Integer,
        StirWidth As Integer, SdWidth As Integer, BnWidth As Integer

        Dim scaleFactor As Double

        ' Recomputes the same DPI factor as Load: above 100 DPI everything scales by 1.35.
        ' Assigning to Integer rounds, so at 1.35 Ctext is 205, BeamLeft 101, BeamMid 202 (202.5
        ' rounds to even), BeamRight 151 and YSpace 27.
        Using graphics = Me.CreateGraphics
            ' get the DPI
            Dim dpiX = graphics.DpiX
            If dpiX > 100 Then        ' 144 or 192
                scaleFactor = 1.35
            Else
                scaleFactor = 1.0
            End If
        End Using

        Ctext = 152 * scaleFactor
        BeamLeft = 75 * scaleFactor
        BeamMid = 150 * scaleFactor
        BeamRight = 112 * scaleFactor

        YSpace = 20 * scaleFactor

        RfText1 = ReinfUp.Top
        RfText2 = ReinfDn.Top
        RfText3 = Stirrups.Top
        RfText4 = ReinfSd.Top
        ' TxtHeight is the Top of the beam name, which Load sets per BlockPosition, so rows placed
        ' relative to it follow the name.
        TxtHeight = BeamName.Top

        ' RfInside is re-enabled here for every block position except 2; the branches below
        ' disable it again where RfInsFlag is not used.
        If Not Cfg.BlockPosition = 2 Then
            RfInside.Enabled = True
        End If

        ReinfWidth = ReinfUp.Width
        StirWidth = Stirrups.Width
        SdWidth = ReinfSd.Width
        BnWidth = ReinfDn.Width

        ReinfUp.Left = Ctext - (ReinfWidth * 0.5)
        ReinfDn.Left = Ctext - (BnWidth * 0.5)
        Stirrups.Left = Ctext - (StirWidth * 0.5)
        ReinfSd.Left = Ctext - (SdWidth * 0.5)

        Select Case Cfg.BlockPosition

            Case 0, 1

                Select Case Cfg.RfPosition

                    ' Top bars sit one row above the name, and with RfInside the bottom bars move
                    ' to BeamRight. Example at scale 1 with two lines, not inside and stirrups on:
                    ' top at TxtHeight - 20, bottom 150, stirrups 170, side bars 190.
                    Case 0

                        If Cfg.RfOneLine = True Then
                            RfText1 = TxtHeight - YSpace
                            If Cfg.RfInsFlag = True Then
                                RfText3 = BeamRight
                            Else
                                RfText3 = BeamMid
                            End If
                        Else
                            RfText1 = TxtHeight - YSpace
                            If Cfg.RfInsFlag = True Then
                                RfText2 = BeamRight
                                RfText3 = BeamMid
                            Else
                                RfText2 = BeamMid
                                RfText3 = BeamMid + YSpace
                            End If
                        End If

                        If Cfg.StirFlag = True Then
                            RfText4 = RfText3 + YSpace
                        Else
                            RfText4 = RfText3
                        End If

                    ' Everything sits above the name, stacked upward from it. Example at scale 1
                    ' with TxtHeight 80, stirrups and side bars on and two lines: side 60,
                    ' stirrups 40, bottom 20, top 0.
                    Case 1

                        RfInside.Enabled = False

                        If Cfg.StirFlag = True Then
                            If Cfg.SdFlag = "0" Then
                                RfText3 = TxtHeight - YSpace
                            Else
                                RfText4 = TxtHeight - YSpace
                                RfText3 = RfText4 - YSpace
                            End If
                        Else
                            ' Without stirrups, RfText3 is still computed as the anchor for the
                            ' bar rows; when side bars are also off it is set to TxtHeight, so the
                            ' bars start one row above the name.
                            RfText4 = TxtHeight - YSpace
                            RfText3 = RfText4
                            If Cfg.SdFlag = "0" Then
                                RfText3 = TxtHeight
                            End If
                        End If

                        If Cfg.RfOneLine = True Then
                            RfText1 = RfText3 - YSpace
                        Else
                            RfText2 = RfText3 - YSpace
                            RfText1 = RfText2 - YSpace
                        End If

                    ' Everything is stacked downward from BeamMid, or from BeamRight for the first
                    ' row when RfInside is set.
                    Case 2

                        If Cfg.RfOneLine = True Then
                            If Cfg.RfInsFlag = True Then
                                RfText1 = BeamRight
                                RfText3 = BeamMid
                            Else
                                RfText1 = BeamMid
                                RfText3 = BeamMid + YSpace
                            End If
                        Else
                            If Cfg.RfInsFlag = True Then
                                RfText1 = BeamRight
                                RfText2 = BeamMid
                                RfText3 = BeamMid + YSpace
                            Else
                                RfText1 = BeamMid
                                RfText2 = BeamMid + YSpace
                                RfText3 = BeamMid + (YSpace * 2)
                            End If
                        End If

                        If Cfg.StirFlag = True Then
                            RfText4 = RfText3 + YSpace
                        Else
                            RfText4 = RfText3
                        End If

                End Select

            ' Block position 2 never reads RfInsFlag; Load forces it to False and disables
            ' RfInside.
            Case 2

                Select Case Cfg.RfPosition

                    ' In the two-line case the bottom bars go to BeamLeft and the top bars to
                    ' BeamMid.
                    Case 0

                        If Cfg.RfOneLine = True Then
                            RfText1 = BeamLeft
                            RfText3 = BeamMid
                        Else
                            RfText2 = BeamLeft
                            RfText1 = BeamMid
                            RfText3 = BeamMid + YSpace
                        End If

                        If Cfg.StirFlag = True Then
                            RfText4 = RfText3 + YSpace
                        Else
                            RfText4 = RfText3
                        End If

                    ' Rows are anchored on BeamLeft and stacked upward. Without stirrups the bar
                    ' rows drop one step into the free slot, and side bars push them up again.
                    ' Example at scale 1 with two lines, no stirrups and side bars on: side 75,
                    ' bottom 55, top 35.
                    Case 1

                        RfText3 = BeamLeft
                        If Cfg.RfOneLine = True Then
                            RfText1 = BeamLeft - YSpace
                        Else
                            RfText1 = BeamLeft - (YSpace * 2)
                            RfText2 = BeamLeft - YSpace
                        End If

                        If Cfg.StirFlag = False Then
                            RfText1 = RfText1 + YSpace
                            RfText2 = RfText2 + YSpace
                        End If

                        If Cfg.SdFlag = "1" Then
                            If Cfg.StirFlag = True Then
                                RfText4 = RfText3
                                RfText3 = RfText3 - YSpace
                                RfText1 = RfText1 - YSpace
                                RfText2 = RfText2 - YSpace
                            Else
                                RfText4 = BeamLeft
                                RfText1 = RfText1 - YSpace
                                RfText2 = RfText2 - YSpace
                            End If
                        End If

                    Case 2

                        If Cfg.RfOneLine = True Then
                            RfText1 = BeamMid
                            RfText3 = BeamMid + YSpace
                        Else
                            RfText1 = BeamMid
                            RfText2 = BeamMid + YSpace
                            RfText3 = BeamMid + (YSpace * 2)
                        End If

                        If Cfg.StirFlag = True Then
                            RfText4 = RfText3 + YSpace
                        Else
                            RfText4 = RfText3
                        End If

                End Select

            ' The 22 is added after scaling, so BeamMid is 172 at scale 1 and 224 at 1.35.
            Case 3

                BeamMid = BeamMid + 22        ' 150 + 22 μέση τοποθεσία ξένου αντικειμένου
                Select Case Cfg.RfPosition
                    ' Without stirrups RfText3 is left unchanged, and the side-bar row takes the
                    ' slot the stirrups would use.
                    Case 0
                        If Cfg.RfOneLine = True Then
                            If Cfg.RfInsFlag = True Then
                                RfText1 = BeamRight
                            Else
                                RfText1 = BeamLeft
                            End If
                            If Cfg.StirFlag = True Then
                                RfText3 = BeamMid
                                RfText4 = BeamMid + YSpace
                            Else
                                RfText4 = BeamMid
                            End If
                        Else
                            RfText1 = BeamLeft
                            If Cfg.RfInsFlag = True Then
                                RfText2 = BeamRight
                                If Cfg.StirFlag = True Then
                                    RfText3 = BeamMid
                                    RfText4 = BeamMid + YSpace
                                Else
                                    RfText4 = BeamMid
                                End If
                            Else
                                RfText2 = BeamMid
                                If Cfg.StirFlag = True Then
                                    RfText3 = BeamMid + YSpace
                                    RfText4 = RfText3 + YSpace
                                Else
                                    RfText4 = BeamMid + YSpace
                                End If
                            End If
                        End If

                    ' Rows are stacked upward from BeamLeft or BeamRight, and each combination of
                    ' line mode, RfInside, stirrups and side bars sets only the rows it uses.
                    ' Example at scale 1 with two lines, not inside, and stirrups and side bars
                    ' on: side 75, stirrups 55, bottom 35, top 15.
                    Case 1
                        If Cfg.RfOneLine = True Then
                            If Cfg.RfInsFlag = True Then
                                RfText3 = BeamRight
                                If Cfg.StirFlag = True Then
                                    RfText1 = BeamLeft
                                Else
                                    RfText1 = BeamRight
                                End If
                                If Cfg.SdFlag = "1" Then
                                    RfText4 = BeamRight
                                    If Cfg.StirFlag = True Then
                                        RfText1 = BeamLeft - YSpace
                                        RfText3 = BeamLeft
                                    Else
                                        RfText1 = BeamLeft
                                    End If
                                End If
                            Else
                                If Cfg.StirFlag = True Then
                                    If Cfg.SdFlag = "1" Then
                                        RfText3 = BeamLeft - YSpace
                                        RfText4 = BeamLeft
                                        RfText1 = RfText3 - YSpace
                                    Else
                                        RfText3 = BeamLeft
                                        RfText1 = BeamLeft - YSpace
                                    End If
                                Else
                                    If Cfg.SdFlag = "1" Then
                                        RfText4 = BeamLeft
                                        RfText1 = BeamLeft - YSpace
                                    Else
                                        RfText1 = BeamLeft
                                    End If
                                End If
                            End If
                        Else
                            If Cfg.RfInsFlag = True Then
                                RfText3 = BeamRight
                                If Cfg.StirFlag = True Then
                                    RfText2 = BeamLeft
                                    RfText1 = RfText2 - YSpace
                                Else
                                    RfText2 = BeamRight
                                    RfText1 = BeamLeft
                                End If
                                If Cfg.SdFlag = "1" Then
                                    RfText4 = BeamRight
                                    If Cfg.StirFlag = True Then
                                        RfText2 = BeamLeft - YSpace
                                        RfText1 = RfText2 - YSpace
                                        RfText3 = BeamLeft
                                    Else
                                        RfText2 = BeamLeft
                                        RfText1 = RfText2 - YSpace
                                    End If
                                End If
                            Else
                                If Cfg.StirFlag = True Then
                                    If Cfg.SdFlag = "1" Then
                                        RfText4 = BeamLeft
                                        RfText3 = RfText4 - YSpace
                                    Else
                                        RfText3 = BeamLeft
                                    End If
                                    RfText2 = RfText3 - YSpace
                                    RfText1 = RfText2 - YSpace
                                Else
                                    If Cfg.SdFlag = "1" Then
                                        RfText4 = BeamLeft
                                        RfText2 = RfText4 - YSpace
                                    Else
                                        RfText2 = BeamLeft
                                    End If
                                    RfText1 = RfText2 - YSpace
                                End If
                            End If
                        End If
                    ' Rows are stacked downward from the shifted BeamMid; RfInside does not apply
                    ' here.
                    Case 2
                        RfInside.Enabled = False
                        If Cfg.RfOneLine = True Then
                            RfText1 = BeamMid
                            If Cfg.StirFlag = True Then
                                RfText3 = BeamMid + YSpace
                                RfText4 = RfText3 + YSpace
                            Else
                                RfText4 = BeamMid + YSpace
                            End If
                        Else
                            RfText1 = BeamMid
                            RfText2 = BeamMid + YSpace
                            If Cfg.StirFlag = True Then
                                RfText3 = BeamMid + (2 * YSpace)
                                RfText4 = RfText3 + YSpace
                            Else
                                RfText4 = BeamMid + (2 * YSpace)
                            End If
                        End If
                End Select
        End Select
        ' All four Tops are written, even unchanged ones, so the stack is applied in one place.
        ReinfUp.Top = RfText1
        ReinfDn.Top = RfText2
        Stirrups.Top = RfText3
        ReinfSd.Top = RfText4
    End Sub
    ''' <summary>
    ''' SdFlag is kept as the string "1" or "0", which is the form UpdateRfPositions tests.
    ''' </summary>
    Private Sub CheckPl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPl.CheckedChanged
        Dim SdFlag As Boolean
        If CheckPl.Checked = True Then
            SdFlag = True
            Cfg.SdFlag = "1"
        Else
            SdFlag = False
            Cfg.SdFlag = "0"
        End If
        ReinfSd.Visible = SdFlag
        NumberPl.Enabled = SdFlag
        DiamPl.Enabled = SdFlag
        CommentPl.Enabled = SdFlag
        UpdateRfPositions()
    End Sub

    ''' <summary>
    ''' Xfact is computed first because every UpdateText* call centres on 152 * Xfact; it is 1.35
    ''' above 100 DPI and 1 otherwise.
    ''' </summary>
    Private Sub ReinfForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using graphics = Me.CreateGraphics
            ' get the DPI
            Dim dpiX = graphics.DpiX
            If dpiX > 100 Then        ' 144 or 192
                Xfact = 1.35
            Else
                Xfact = 1.0
            End If
        End Using

        Dim BeamString As String

        ' FirstReinf stays True until the end of Load, so the NumberUp, NumberDn and NumberPl
        ' handlers ignore the values assigned below.
        Cfg.FirstReinf = True
        BeamString = Cfg.BeamLetter & " " & Cfg.BeamNumber & " " & Cfg.LastDims
        BeamName.Text = BeamString
        ' BeamName.Top is set before RfPos gets its index, because selecting a position runs
        ' UpdateRfPositions, which reads the name's Top as the reference row.
        Select Case Cfg.BlockPosition
            Case 0, 1
                BeamName.Top = Xfact * 80
            Case 2
                BeamName.Top = Xfact * 122
                ' A stored position above 2 would be out of range for the three-entry RfPos list,
                ' so for block position 2 it is reset to 1.
                If Cfg.RfPosition > 2 Then
                    Cfg.RfPosition = 1
                End If
                Cfg.RfInsFlag = False
                RfInside.Checked = False
                RfInside.Enabled = False
            Case 3
                BeamName.Top = Xfact * 155
        End Select

        RfPos.Items.Add("Επάνω και κάτω από τη δοκό")
        RfPos.Items.Add("Επάνω από τη δοκό")
        RfPos.Items.Add("Κάτω από τη δοκό")

        ' Assigning the index raises RfPos_SelectedIndexChanged, which stores it back into Cfg and
        ' restacks the labels.
        RfPos.SelectedIndex = Cfg.RfPosition

        ' Checking a radio button raises its CheckedChanged handler, which sets RfOneLine and
        ' refreshes the text and layout.
        If Cfg.RfOneLine = True Then
            OneLine.Checked = True
        Else
            TwoLines.Checked = True
        End If

        If Cfg.RfInsFlag = True Then
            RfInside.Checked = True
        Else
            RfInside.Checked = False
        End If

        ' Selects the stored diameters; any selection that changes raises its handler and
        ' refreshes that label from Cfg.
        FillDiams()

        NumberUp.Text = Cfg.UpItems
        NumberDn.Text = Cfg.DnItems
        NumberPl.Text = Cfg.SdItems
        DistStir.Text = Cfg.StDist
        CommentStir.Text = Cfg.StCom

        ' Each comment box gets a blank entry plus preset abbreviations and then shows the stored
        ' comment, which may be any text.
        CommentUp.Items.Add("")
        CommentUp.Items.Add("α")
        CommentUp.Items.Add("άνω")
        CommentUp.Text = Cfg.UpCom

        CommentDn.Items.Add("")
        CommentDn.Items.Add("κ")
        CommentDn.Items.Add("κάτω")
        CommentDn.Text = Cfg.DnCom

        CommentPl.Items.Add("")
        CommentPl.Items.Add("πλ.")
        CommentPl.Text = Cfg.SdCom

        CommonComment.Items.Add("")
        CommonComment.Items.Add("(α+κ)")
        CommonComment.Items.Add("(άνω+κάτω)")
        CommonComment.Text = Cfg.ComCom

        PlusChar.Text = Cfg.PlusSym

        ' CheckedChanged fires only when the state actually changes, so UpdateTextSd is called
        ' directly to build the side-bar text in either case.
        If Cfg.SdFlag = "1" Then
            CheckPl.Checked = True
        Else
            CheckPl.Checked = False
        End If
        UpdateTextSd()

        If Cfg.RfOneComment = True Then
            OneComment.Checked = True
        Else
            OneComment.Checked = False
        End If

        ' Called directly for the same reason: if OneComment keeps its state, no event refreshes
        ' the one-line controls.
        UpdateComCom()

        If Cfg.FrontComment = True Then
            ComFront.Checked = True
        Else
            ComBack.Checked = True
        End If

        If Cfg.StirFlag = True Then
            CheckStir.Checked = True
        Else
            CheckStir.Checked = False
        End If

        ' Likewise makes the stirrup frame and label match StirFlag even when CheckStir raised no
        ' event.
        StirFlagUpdate()

        ' When no beam is being drawn, the OK button gets a different caption.
        If Cfg.DrawBeam = False Then
            OK.Text = "Εισαγωγή"
        End If

        ' From here on the count boxes write the user's changes into Cfg.
        Cfg.FirstReinf = False

    End Sub
End Class
