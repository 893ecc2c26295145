''' <summary>
''' Edits slab drawing settings that live in shared variables outside this class: Load copies them
''' into the controls, and each control's change event writes its value straight back. OK and Config
''' call SaveDefaultValues and set VbRet to 1 or 2 before closing, while Cancel sets VbRet to 0.
''' Help starts the Windows HTML Help viewer once and later brings that same window forward. New
''' slab letters typed by the user are appended to SlabLettersList, and the Dims and Number boxes
''' resize to fit their text.
''' </summary>
Public Class UserForm1

    'Exit without Cancel
    Private Sub Config_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles Config.Click

        ' The first argument passed to SaveDefaultValues matches the code then stored in VbRet.
        SaveDefaultValues(2, True)
        VbRet = 2
        Me.Close()

    End Sub

    'Exit OK
    Private Sub OK_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles OK.Click

        SaveDefaultValues(1, True)
        VbRet = 1
        Me.Close()

    End Sub

    'Exit Cancel
    Private Sub Cancel_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles Cancel.Click

        ' Only the return code is set here, and this handler does not close the form.
        VbRet = 0

    End Sub

    'Help
    Private Sub Help_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles Help.Click

        ' A new viewer is started only when no handle is recorded or the recorded one is no longer
        ' running; otherwise the existing window is activated.
        If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then
            Dim Res As String
            Dim Dummy As Long
            Dim Av As String, Y As String, HelpSubject As String

            ' The key and the value name both come from the version string, so for version Y the
            ' value read is "YPath" under the key ending in Y.
            Y = GetKeyVersion()
            HelpSubject = "HKEY_CURRENT_USER\Software\BelsaFen\" & Y
            Av = Y & "Path"

            Res = My.Computer.Registry.GetValue(HelpSubject, Av, "")

            ' GetValue returns the "" default when the key or value is missing.
            If Not Res = "" Then

                Av = Res & "\KeyReinf.chm::fm13_2.htm"
                ' Errors from Shell are caught through Err.Number rather than raised, and Err is
                ' cleared first so an earlier error is not mistaken for a Shell failure.
                On Error Resume Next
                Err.Clear()
                ' The quotes keep a path containing spaces as one argument, and the "::" part
                ' selects a page inside the compiled help file.
                Dummy = Shell("Hh.exe """ & Av & """", vbNormalFocus)
                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical + vbOKOnly)
                    Exit Sub
                Else
                    ' Shell returns a process ID, which AppActivate accepts on the next Help
                    ' click.
                    HelpFileHwnd = Dummy
                End If

            Else
                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", vbCritical)
                Exit Sub
            End If
        Else
            AppActivate(HelpFileHwnd)
        End If

    End Sub

    Private Sub Letter_SelectedIndexChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles Letter.SelectedIndexChanged

        SlabLetter = Letter.Text

    End Sub

    Private Sub Letter_Validating(ByVal sender As System.Object, _
                                  ByVal e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating

        Dim i As Integer

        If FirstTime = False Then
            ' A blank entry is stored as a single space.
            If Letter.Text = "" Then
                SlabLetter = " "
            Else
                SlabLetter = Letter.Text
            End If

            ' An unknown letter is appended to both the array and the combo box, so Load offers it
            ' next time; for example, an upper bound of 3 grows to 4 and the letter goes to index
            ' 4.
            If Not IsMember(SlabLettersList, SlabLetter) Then

                i = UBound(SlabLettersList)

                ReDim Preserve SlabLettersList(i + 1)

                SlabLettersList(UBound(SlabLettersList)) = SlabLetter
                Letter.Items.Add(SlabLetter)

            End If

        End If

    End Sub

    Private Sub Number_TextChanged(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles Number.TextChanged

        Dim Come As String

        SlabNumber = Number.Text

        ' The text returned by CheckNumber is shown in Comment.
        Come = CheckNumber(True)

        Comment.Text = Come

        UpdateNumberWidth()

    End Sub

    Private Sub Dims_TextChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles Dims.TextChanged

        SlabHeight = Dims.Text

        UpdateDimsWidth()

    End Sub

    Private Sub OnlyHeight_CheckedChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles OnlyHeight.CheckedChanged


        If OnlyHeight.Checked = True Then
            WidthOnly = True
        Else
            WidthOnly = False
        End If

        HeightOnlyAction()

    End Sub

    Private Sub HeightOnlyAction()

        Dim E As Boolean

        ' Letter and Number are disabled whenever WidthOnly is True.
        If WidthOnly = True Then
            E = False
        Else
            E = True
        End If

        Letter.Enabled = E
        Number.Enabled = E

    End Sub

    Private Sub EnableStep(ByVal State As Boolean)

        NumberStep.Enabled = State

    End Sub

    Private Sub MulitpleBeams_CheckedChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles MulitpleBeams.CheckedChanged

        Dim State As Boolean

        If MulitpleBeams.Checked = True Then
            MultipleDwg = True
            State = True
        Else
            MultipleDwg = False
            State = False
        End If

        EnableStep(State)

    End Sub

    Private Sub NumberStep_ValueChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles NumberStep.ValueChanged

        Dim V As String

        V = NumberStep.Value

        NumStep = Val(V)

        'put the correct format
        If Not V = UserFormat(NumStep, 0) Then
            NumberStep.Value = UserFormat(NumStep, 0)
        End If

    End Sub

    Private Sub BlockImage_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles BlockImage.Click

        Dim SlabFrm As New SlabBlocks   'SlabFrm is an instance of the SlabBlocks form

        ' ShowDialog blocks until SlabBlocks closes, and only then are SlabSelResult and SlabIndex
        ' read.
        SlabFrm.ShowDialog()
        SlabFrm.Dispose()

        If SlabSelResult = 1 Then
            ' Setting SelectedIndex raises SType_SelectedIndexChanged, which updates the picture.
            SType.SelectedIndex = SlabIndex
        End If

    End Sub

    Private Sub SType_SelectedIndexChanged(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles SType.SelectedIndexChanged

        SlabIndex = SType.SelectedIndex

        UpdateStype()

    End Sub

    Private Sub UpdateStype()

        BlockImage.Image = SlabPictures(SlabIndex)

    End Sub

    Private Sub UpdateDimsWidth()

        Dim S As String
        Dim L As Integer

        S = Dims.Text
        L = Dims.TextLength
        ' The width is 8 pixels per character, clamped to 35..90; 3 characters give 24, raised to
        ' 35, and 12 give 96, cut to 90.
        L = L * 8

        If L > 90 Then
            L = 90
        ElseIf L < 35 Then
            L = 35
        End If

        Dims.Width = L

    End Sub

    Private Sub UpdateNumberWidth()

        Dim S As String
        Dim L As Integer

        S = Number.Text
        L = Number.TextLength
        ' Same rule as UpdateDimsWidth but with a floor of 25; 2 characters give 16, raised to 25,
        ' and 5 give 40.
        L = L * 8

        If L > 90 Then
            L = 90
        ElseIf L < 25 Then
            L = 25
        End If

        Number.Width = L

    End Sub

    Private Sub UserForm1_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' Indices 0 to 14 are read, so SlabTypes needs at least 15 entries.
        For i = 0 To 14
            SType.Items.Add(SlabTypes(i))
        Next i
        SType.SelectedIndex = SlabIndex

        NumberStep.Value = UserFormat(NumStep, 0)

        If MultipleDwg = True Then
            MulitpleBeams.Checked = True
        Else
            MulitpleBeams.Checked = False
        End If

        ' EnableStep is called directly because setting Checked to its current value raises no
        ' CheckedChanged.
        EnableStep(MultipleDwg)

        For i = 0 To UBound(SlabLettersList)
            Letter.Items.Add(SlabLettersList(i))
        Next i

        i = ElementIndex(SlabLettersList, SlabLetter)

        ' A letter missing from the list gives a negative index and is shown as free text instead
        ' of a selection.
        If i >= 0 Then
            Letter.SelectedIndex = i
        Else
            Letter.Text = SlabLetter
        End If

        Number.Text = SlabNumber

        Dims.Text = SlabHeight

        ' Letter and Number are enabled or disabled only through CheckedChanged, so this takes
        ' effect only when the box's state actually changes.
        If WidthOnly Then
            OnlyHeight.Checked = True
        Else
            OnlyHeight.Checked = False
        End If

    End Sub

End Class
