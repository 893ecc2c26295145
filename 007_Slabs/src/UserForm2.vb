' Dialog that edits slab label settings kept in variables shared outside this class: SlabLetter,
' SlabNumber, SlabHeight, SlabIndex, WidthOnly and UseTType. Load copies those variables into the
' controls, and each control's change handler writes its value straight back, so the variables
' change while the user types, not just on OK. OK calls SaveDefaultValues, sets VbRet to 1 and
' closes; Cancel only sets VbRet to 0. Help starts a help viewer on a page of KeyReinf.chm, or
' brings an already running viewer to the front.
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.GraphicsInterface




Public Class UserForm2

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click

        SaveDefaultValues(1, False)
        VbRet = 1
        Me.Close()

    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click

        VbRet = 0

    End Sub

    Private Sub Help_Click(sender As System.Object, e As System.EventArgs) Handles Help.Click

        ' A stored process ID of 0 means no viewer was started yet; otherwise HelpViewerRunning
        ' decides between starting a new viewer and reactivating the old one.
        If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then

            Dim HelpFile As String
            Dim taskid As Long
            Dim RetVal, KeyName, FName As String
            Dim Version As String

            Version = RegistryUtilities.GetKeyVersion()

            KeyName = "HKEY_CURRENT_USER\Software\BelsaFen\" & Version
            ' The registry value name is the version string with "Path" appended, read under that
            ' same version's key; a missing value yields "" and the error box.
            FName = Version & "Path"
            RetVal = ""
            RetVal = CStr(My.Computer.Registry.GetValue(KeyName, FName, ""))

            If RetVal <> "" Then

                HelpFile = RetVal & "\KeyReinf.chm::fm13_3.htm"
                ' Shell raises an error when Hh.exe cannot be launched; Resume Next turns that
                ' into the Err.Number test below instead of an unhandled exception.
                On Error Resume Next
                Err.Clear()
                taskid = Shell("Hh.exe """ & HelpFile & """", AppWinStyle.NormalFocus)
                If Err.Number <> 0 Then
                    MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' Shell returns the process ID, which AppActivate accepts on the next click to
                ' focus the existing viewer.
                HelpFileHwnd = CInt(taskid)

            Else

                MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
                Exit Sub

            End If

        Else

            AppActivate(HelpFileHwnd)

        End If

    End Sub

    Private Sub Letter_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Letter.SelectedIndexChanged

        SlabLetter = Letter.Text


    End Sub

    Private Sub Letter_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Letter.Validating


        Dim UB As Integer
        Dim Remark As Boolean

        ' FirstTime skips validation, so no letter is added to the list then.
        If FirstTime = True Then Exit Sub

        If Letter.Text = "" Then
            ' An empty entry is stored as a single space so it can still be matched and listed as
            ' a letter.
            SlabLetter = " "
        Else
            SlabLetter = Letter.Text
        End If

        ' Duplicates are ignored; a new letter is appended to both the shared array, which grows
        ' by one via ReDim Preserve, and the combo box, keeping the two in the same order.
        Remark = IsMember(SlabLettersList, SlabLetter)
        If Remark = True Then
            Exit Sub
        Else
            UB = UBound(SlabLettersList)
            ReDim Preserve SlabLettersList(UB + 1)
            SlabLettersList(UBound(SlabLettersList)) = SlabLetter
            Letter.Items.Add(SlabLetter)
        End If

    End Sub

    Private Sub Number_TextChanged(sender As System.Object, e As System.EventArgs) Handles Number.TextChanged

        Dim Remark As String

        SlabNumber = Number.Text
        ' CheckNumber's result is shown in the Comment label as feedback on each keystroke.
        Remark = CheckNumber(False)
        Comment.Text = Remark
        UpdateNumberWidth()

    End Sub

    Private Sub Dims_TextChanged(sender As System.Object, e As System.EventArgs) Handles Dims.TextChanged

        SlabHeight = Dims.Text
        UpdateDimsWidth()

    End Sub

    Private Sub OnlyHeight_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OnlyHeight.CheckedChanged

        If OnlyHeight.Checked = True Then
            WidthOnly = True
        Else
            WidthOnly = False
        End If

        HeightOnlyAction()

    End Sub

    Private Sub HeightOnlyAction()

        Dim bRet As Boolean

        If WidthOnly = True Then
            bRet = False
        Else
            bRet = True
        End If

        ' Letter and Number are disabled while WidthOnly is set, because only the height value
        ' applies then.
        Letter.Enabled = bRet
        Number.Enabled = bRet

    End Sub

    Private Sub TType_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TType.CheckedChanged

        If TType.Checked = True Then
            UseTType = True
        Else
            UseTType = False
        End If

    End Sub


    Private Sub BlockImage_Click(sender As System.Object, e As System.EventArgs) Handles BlockImage.Click

        Dim SelForm As New SlabBlocks

        SelForm.ShowDialog()
        SelForm.Dispose()

        ' SlabBlocks reports through SlabSelResult and SlabIndex; setting SelectedIndex fires
        ' SType_SelectedIndexChanged, which refreshes the picture.
        If SlabSelResult = 1 Then
            SType.SelectedIndex = SlabIndex
        End If

    End Sub

    Private Sub SType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SType.SelectedIndexChanged

        SlabIndex = SType.SelectedIndex
        UpdateStype()

    End Sub

    Private Sub UpdateStype()

        BlockImage.Image = SlabPictures(SlabIndex)

    End Sub

    Private Sub UpdateDimsWidth()

        Dim Temp As String
        Dim Width As Integer

        Temp = Dims.Text
        Width = Dims.TextLength
        ' About 8 pixels per character, clamped to 35..90: 6 characters give 48, 2 give 16 and are
        ' raised to 35, 15 give 120 and are cut to 90.
        Width = Width * 8
        If Width > 90 Then
            Width = 90
        ElseIf Width < 35 Then
            Width = 35
        End If

        Dims.Width = Width

    End Sub

    Private Sub UpdateNumberWidth()

        Dim Temp As String
        Dim Width As Integer

        Temp = Number.Text
        Width = Number.TextLength
        ' Same rule with a floor of 25: 2 characters give 16 and become 25, 5 give 40.
        Width = Width * 8
        If Width > 90 Then
            Width = 90
        ElseIf Width < 25 Then
            Width = 25
        End If

        Number.Width = Width

    End Sub

    Private Sub UserForm1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        'Setting the Slab types

        For i = 0 To 14
            ' Exactly 15 entries, 0 to 14, are read from SlabTypes.
            SType.Items.Add(SlabTypes(i))
        Next i

        ' This fires SType_SelectedIndexChanged, so the block picture matches the stored type.
        SType.SelectedIndex = SlabIndex

        'setting the Letter 

        For i = 0 To UBound(SlabLettersList)
            Letter.Items.Add(SlabLettersList(i))
        Next i

        ' A negative index means the stored letter is not in the list, so it is shown as free text
        ' instead.
        i = ElementIndex(SlabLettersList, SlabLetter)
        If i >= 0 Then
            Letter.SelectedIndex = i
        Else
            Letter.Text = SlabLetter
        End If

        'setting the Number 

        Number.Text = SlabNumber

        'setting the Height

        Dims.Text = SlabHeight

        ' CheckedChanged runs only if this changes the state, and then also applies
        ' HeightOnlyAction.
        If WidthOnly = True Then
            OnlyHeight.Checked = True
        Else
            OnlyHeight.Checked = False
        End If

        If UseTType = True Then
            TType.Checked = True
        Else
            TType.Checked = False
        End If


    End Sub


End Class
