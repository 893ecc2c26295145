' Keeps an eight-tab options dialog and a set of global string flags in step, inside AutoCAD.
' Form1_Load calls FillAllPages, which copies each global into its tab's checkboxes, radio buttons
' and combo boxes. From then on, each control's change handler writes its state straight back to a
' global, mostly as "1" or "0". ResetButton calls RfEdit_ReadDefaultValues with a page bit mask,
' then refills one tab or all of them. OK_Click stores the open tab in DefPage and calls
' RfEdit_WriteCfgData before closing. Further option forms open modally through
' AcApp.ShowModalDialog.
Imports AcApp = Autodesk.AutoCAD.ApplicationServices.Application

Public Class Form1

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' This routine is executed when OK button is pressed

        ' 1. Saving the page number
        DefPage = Multipage1.SelectedIndex
        ' DefPage is assigned first, so RfEdit_WriteCfgData sees the tab now on screen. Form1_Load
        ' selects that same tab the next time this form loads. The option flags need no copying
        ' here, because each control's handler has already written its value into its global.
        RfEdit_WriteCfgData()
        ' End evryhing
        Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation in UserForm3, then restores default values either for the current tab
    ''' or for every tab, depending on DefResetOption.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' This routine resets the options to the values of the default file
        Dim iBitPos As Integer ' Defines the form to be reset
        Dim MyForm2 = New UserForm3
        Dim DefTabNum As Integer = Multipage1.SelectedIndex ' Finds the active tab

        ' Find out if the permission of reseting is granted
        AcApp.ShowModalDialog(MyForm2)
        ' DiaStat is read only after the modal UserForm3 has closed. Any value other than 1 leaves
        ' all options as they were.
        If DiaStat = 1 Then
            ' A DefResetOption of "1" limits the reset to the open tab. Any other value, including
            ' an empty one, resets every tab.
            If DefResetOption = "1" Then
                ' Reset to default values only the active form
                iBitPos = 2 ^ DefTabNum
                RfEdit_ReadDefaultValues(iBitPos)
                ' Refresh active form
                Select Case DefTabNum
                    Case 0
                        Edit_FillPage1() ' Refresh page 1
                    Case 1
                        Edit_FillPage2() ' Refresh page 2
                    Case 2
                        Edit_FillPage3() ' Refresh page 3
                    Case 3
                        Edit_FillPage4() ' Refresh page 4
                    Case 4
                        Edit_FillPage5() ' Refresh page 5
                    Case 5
                        Edit_FillPage6() ' Refresh page 6
                    Case 6
                        Edit_FillPage7() ' Refresh page 7
                    Case 7
                        Edit_FillPage8() ' Refresh page 8
                End Select
            Else
                ' Full update of all forms
                RfEdit_ReadDefaultValues(PageBits)
                FillAllPages()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox handler stores its state as the string "1" or "0". The Edit_FillPage routines
    ''' test that same encoding when they redraw the controls.
    ''' </summary>
    Private Sub EditUpdateSame_CheckedChanged(sender As Object, e As EventArgs) Handles EditUpdateSame.CheckedChanged
        If EditUpdateSame.Checked = True Then
            EdUpdSame = "1"
        Else
            EdUpdSame = "0"
        End If
    End Sub

    Private Sub EditUpdSameAsk_CheckedChanged(sender As Object, e As EventArgs) Handles EditUpdSameAsk.CheckedChanged
        If EditUpdSameAsk.Checked = True Then
            UpdSameAsk = "1"
        Else
            UpdSameAsk = "0"
        End If
    End Sub

    Private Sub EditUpdateTable_CheckedChanged(sender As Object, e As EventArgs) Handles EditUpdateTable.CheckedChanged
        If EditUpdateTable.Checked = True Then
            EdUpdTable = "1"
        Else
            EdUpdTable = "0"
        End If
    End Sub

    ''' <summary>
    ''' Besides the group box's Enter event, this handler is wired to
    ''' EditUpdTableAsk.CheckedChanged, and that wiring is what keeps UpdTableAsk in step with the
    ''' checkbox. Entering the group box just rewrites the same value.
    ''' </summary>
    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter, EditUpdTableAsk.CheckedChanged
        If EditUpdTableAsk.Checked = True Then
            UpdTableAsk = "1"
        Else
            UpdTableAsk = "0"
        End If
    End Sub

    ''' <summary>
    ''' Checked is not tested, so this also runs when Update1 is cleared. Update1 stands for "1" and
    ''' Update2 for "2". Edit_FillPage2 shows any value other than "1" as Update2.
    ''' </summary>
    Private Sub Update1_CheckedChanged(sender As Object, e As EventArgs) Handles Update1.CheckedChanged
        UpdFlag = "1"
    End Sub

    Private Sub Update2_CheckedChanged(sender As Object, e As EventArgs) Handles Update2.CheckedChanged
        UpdFlag = "2"
    End Sub

    Private Sub UpdateAskToggle_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateAskToggle.CheckedChanged
        If UpdateAskToggle.Checked = True Then
            UpdQuestion = "1"
        Else
            UpdQuestion = "0"
        End If
    End Sub

    Private Sub UpdateRfNameToggle_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateRfNameToggle.CheckedChanged
        If UpdateRfNameToggle.Checked = True Then
            UpdMoveBlock = "1"
        Else
            UpdMoveBlock = "0"
        End If
    End Sub

    Private Sub UpdateSlensToggle_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateSlensToggle.CheckedChanged
        If UpdateSlensToggle.Checked = True Then
            UpdMoveSlen = "1"
        Else
            UpdMoveSlen = "0"
        End If
    End Sub

    Private Sub UpdateFormatToggle_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateFormatToggle.CheckedChanged
        If UpdateFormatToggle.Checked = True Then
            UpdSlenFormat = "1"
        Else
            UpdSlenFormat = "0"
        End If
    End Sub

    Private Sub MirrorUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles MirrorUpdate.CheckedChanged
        If MirrorUpdate.Checked = True Then
            RfBarMirrorUpdFlag = "1"
        Else
            RfBarMirrorUpdFlag = "0"
        End If
    End Sub

    Private Sub XnumConflictToggle_CheckedChanged(sender As Object, e As EventArgs) Handles XnumConflictToggle.CheckedChanged
        If XnumConflictToggle.Checked = True Then
            CheckConflict = "1"
        Else
            CheckConflict = "0"
        End If
    End Sub

    Private Sub XnumExistToggle_CheckedChanged(sender As Object, e As EventArgs) Handles XnumExistToggle.CheckedChanged
        If XnumExistToggle.Checked = True Then
            CheckExisting = "1"
        Else
            CheckExisting = "0"
        End If
    End Sub

    ''' <summary>
    ''' The codes do not follow button order: Radio1 is "1", Radio2 is "2" and Radio3 is "0".
    ''' Edit_FillPage3 reverses this mapping and shows any unknown value as Radio2.
    ''' </summary>
    Private Sub XnumUpdateRadio1_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpdateRadio1.CheckedChanged
        XnumDwgUpdate = "1"
    End Sub
    Private Sub XnumUpdateRadio2_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpdateRadio2.CheckedChanged
        XnumDwgUpdate = "2"
    End Sub
    Private Sub XnumUpdateRadio3_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpdateRadio3.CheckedChanged
        XnumDwgUpdate = "0"
    End Sub

    Private Sub XnumUpdateAsk_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpdateAsk.CheckedChanged
        If XnumUpdateAsk.Checked = True Then
            XnumUpdateQuestion = "1"
        Else
            XnumUpdateQuestion = "0"
        End If
    End Sub

    Private Sub XnumUpdOptions_Click()
        Dim MyForm = New Form5
        AcApp.ShowModalDialog(MyForm)
    End Sub

    ''' <summary>
    ''' AcApp.ShowModalDialog shows Form5 as a modal AutoCAD dialog, so this form waits until Form5
    ''' is closed.
    ''' </summary>
    Private Sub XnumUpdOptions_Click(sender As Object, e As EventArgs) Handles XnumUpdOptions.Click
        Dim MyForm = New Form5
        AcApp.ShowModalDialog(MyForm)
    End Sub

    Private Sub PasteCheckToggle_CheckedChanged(sender As Object, e As EventArgs) Handles PasteCheckToggle.CheckedChanged
        If PasteCheckToggle.Checked = True Then
            PasteRenumber = "1"
        Else
            PasteRenumber = "0"
        End If
    End Sub

    Private Sub PasteSameToggle_CheckedChanged(sender As Object, e As EventArgs) Handles PasteSameToggle.CheckedChanged
        If PasteSameToggle.Checked = True Then
            PasteSame = "1"
        Else
            PasteSame = "0"
        End If
    End Sub

    ''' <summary>
    ''' PasteCheck uses "1", "2" and "3" for the three radio buttons. Edit_FillPage4 shows any value
    ''' other than "1" or "2" as Radio3.
    ''' </summary>
    Private Sub PasteCheckRadio1_CheckedChanged(sender As Object, e As EventArgs) Handles PasteCheckRadio1.CheckedChanged
        PasteCheck = "1"
    End Sub

    Private Sub PasteCheckRadio2_CheckedChanged(sender As Object, e As EventArgs) Handles PasteCheckRadio2.CheckedChanged
        PasteCheck = "2"
    End Sub

    Private Sub PasteCheckRadio3_CheckedChanged(sender As Object, e As EventArgs) Handles PasteCheckRadio3.CheckedChanged
        PasteCheck = "3"
    End Sub

    Private Sub ReactorToggle_CheckedChanged(sender As Object, e As EventArgs) Handles ReactorToggle.CheckedChanged
        If ReactorToggle.Checked = True Then
            UseReactors = "1"
        Else
            UseReactors = "0"
        End If
    End Sub

    ''' <summary>
    ''' Opens Form7 modally. Nothing on this form reads a result from it afterwards.
    ''' </summary>
    Private Sub ReactorsInfo_Click(sender As Object, e As EventArgs) Handles ReactorsInfo.Click
        Dim MyForm = New Form7
        AcApp.ShowModalDialog(MyForm)
    End Sub

    Private Sub EraseToggle_CheckedChanged(sender As Object, e As EventArgs) Handles EraseToggle.CheckedChanged
        If EraseToggle.Checked = True Then
            RfPolyEraseFlag = "1"
        Else
            RfPolyEraseFlag = "0"
        End If
    End Sub
    Private Sub ReactorPolyToggle1_CheckedChanged(sender As Object, e As EventArgs) Handles ReactorPolyToggle1.CheckedChanged
        If ReactorPolyToggle1.Checked = True Then
            ReactEditUpdFlag = "1"
        Else
            ReactEditUpdFlag = "0"
        End If
    End Sub

    ''' <summary>
    ''' UpdateSlenOptions can only be clicked while this box is checked. Edit_FillPage5 sets the
    ''' same Enabled state itself, because assigning an unchanged Checked value raises no
    ''' CheckedChanged event.
    ''' </summary>
    Private Sub UpdateSlensFormat_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateSlensFormat.CheckedChanged
        If UpdateSlensFormat.Checked = True Then
            ReactLenFlag = "1"
            UpdateSlenOptions.Enabled = True
        Else
            ReactLenFlag = "0"
            UpdateSlenOptions.Enabled = False
        End If
    End Sub

    Private Sub UpdateItemsToggle_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateItemsToggle.CheckedChanged
        If UpdateItemsToggle.Checked = True Then
            ReactUpdItemsFlag = "1"
        Else
            ReactUpdItemsFlag = "0"
        End If
    End Sub

    ''' <summary>
    ''' ReactorUpdOptions is enabled only while ReactAskFlag is "1", paired the same way as
    ''' UpdateSlenOptions above.
    ''' </summary>
    Private Sub ReactorUpdQuestion_CheckedChanged(sender As Object, e As EventArgs) Handles ReactorUpdQuestion.CheckedChanged
        If ReactorUpdQuestion.Checked = True Then
            ReactAskFlag = "1"
            ReactorUpdOptions.Enabled = True
        Else
            ReactAskFlag = "0"
            ReactorUpdOptions.Enabled = False
        End If
    End Sub

    Private Sub UpdateSlenOptions_Click(sender As Object, e As EventArgs) Handles UpdateSlenOptions.Click
        Dim MyForm = New Form2
        AcApp.ShowModalDialog(MyForm)
    End Sub

    Private Sub ReactorUpdOptions_Click(sender As Object, e As EventArgs) Handles ReactorUpdOptions.Click
        Dim MyForm = New Form6
        AcApp.ShowModalDialog(MyForm)
    End Sub

    Private Sub DrawBarWarn1_CheckedChanged(sender As Object, e As EventArgs) Handles DrawBarWarn1.CheckedChanged
        If DrawBarWarn1.Checked = True Then
            RfBarWarn1 = "1"
        Else
            RfBarWarn1 = "0"
        End If
    End Sub

    Private Sub DrawBarWarn2_CheckedChanged(sender As Object, e As EventArgs) Handles DrawBarWarn2.CheckedChanged
        If DrawBarWarn2.Checked = True Then
            RfBarWarn2 = "1"
        Else
            RfBarWarn2 = "0"
        End If
    End Sub

    Private Sub DrawBarWarn3_CheckedChanged(sender As Object, e As EventArgs) Handles DrawBarWarn3.CheckedChanged
        If DrawBarWarn3.Checked = True Then
            RfBarWarn3 = "1"
        Else
            RfBarWarn3 = "0"
        End If
    End Sub

    Private Sub DrawBarWarn4_CheckedChanged(sender As Object, e As EventArgs) Handles DrawBarWarn4.CheckedChanged
        If DrawBarWarn4.Checked = True Then
            RfBarWarn4 = "1"
        Else
            RfBarWarn4 = "0"
        End If
    End Sub

    Private Sub DrawBarWarn5_CheckedChanged(sender As Object, e As EventArgs) Handles DrawBarWarn5.CheckedChanged
        If DrawBarWarn5.Checked = True Then
            RfBarWarn5 = "1"
        Else
            RfBarWarn5 = "0"
        End If
    End Sub

    ''' <summary>
    ''' Option buttons 1, 2 and 3 store "0", "1" and "2" in XrecConflictAlertFlag. Edit_FillPage6
    ''' shows anything other than "0" or "1" as OptionButton3.
    ''' </summary>
    Private Sub OptionButton1_CheckedChanged(sender As Object, e As EventArgs) Handles OptionButton1.CheckedChanged
        XrecConflictAlertFlag = "0"
    End Sub
    Private Sub OptionButton2_CheckedChanged(sender As Object, e As EventArgs) Handles OptionButton2.CheckedChanged
        XrecConflictAlertFlag = "1"
    End Sub
    Private Sub OptionButton3_CheckedChanged(sender As Object, e As EventArgs) Handles OptionButton3.CheckedChanged
        XrecConflictAlertFlag = "2"
    End Sub

    ''' <summary>
    ''' The selected index (0 to 2 for the three entries added in Edit_FillPage7) is passed to
    ''' UserFormat with zero decimals and kept as a string. Edit_FillPage7 turns it back into an
    ''' index with Val. A cleared selection would give an index of -1.
    ''' </summary>
    Private Sub ErrorDimFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ErrorDimFlag.SelectedIndexChanged
        Dim SNum As Double, lDec As Short
        SNum = ErrorDimFlag.SelectedIndex
        lDec = 0
        ErrDimFlag = UserFormat(SNum, lDec)
    End Sub
    Private Sub ErrorInDimFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ErrorInDimFlag.SelectedIndexChanged
        Dim SNum As Double, lDec As Short
        SNum = ErrorInDimFlag.SelectedIndex
        lDec = 0
        ErrInDimFlag = UserFormat(SNum, lDec)
    End Sub
    ''' <summary>
    ''' This handler is also attached to ErrorSlen2Flag, yet it always reads ErrorSlenFlag. Changing
    ''' the second combo box therefore stores the first box's index in ErrSlenFlag again.
    ''' </summary>
    Private Sub ErrorSlenFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ErrorSlenFlag.SelectedIndexChanged, ErrorSlen2Flag.SelectedIndexChanged
        Dim SNum As Double, lDec As Short
        SNum = ErrorSlenFlag.SelectedIndex
        lDec = 0
        ErrSlenFlag = UserFormat(SNum, lDec)
    End Sub

    Private Sub ErrorSlen2Flag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ErrorSlen2Flag.SelectedIndexChanged, ErrorSlen2Flag.SelectedIndexChanged
        Dim SNum As Double, lDec As Short
        SNum = ErrorSlen2Flag.SelectedIndex
        lDec = 0
        ErrSlen2Flag = UserFormat(SNum, lDec)
    End Sub

    Private Sub ItemsConfWarning_CheckedChanged(sender As Object, e As EventArgs) Handles ItemsConfWarning.CheckedChanged
        If ItemsConfWarning.Checked = True Then
            ItemsConfWarn = "1"
        Else
            ItemsConfWarn = "0"
        End If
    End Sub

    Private Sub ItemsConfCorrect_CheckedChanged(sender As Object, e As EventArgs) Handles ItemsConfCorrect.CheckedChanged
        If ItemsConfCorrect.Checked = True Then
            ItemsConfCorrection = "1"
        Else
            ItemsConfCorrection = "0"
        End If
    End Sub

    ''' <summary>
    ''' ItemsTol lists "0", "1" and "2" in that order, so the stored index equals the value shown:
    ''' choosing "2" stores index 2.
    ''' </summary>
    Private Sub ItemsTol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ItemsTol.SelectedIndexChanged
        Dim SNum As Double, lDec As Short
        SNum = ItemsTol.SelectedIndex
        lDec = 0
        ItemsConfTol = UserFormat(SNum, lDec)
    End Sub

    ''' <summary>
    ''' The two sub-options are disabled while MathFlag is cleared. Their Checked states, and so
    ''' MathBitQuestion and MathBitInform, are left as they are.
    ''' </summary>
    Private Sub MathFlag_CheckedChanged(sender As Object, e As EventArgs) Handles MathFlag.CheckedChanged
        If MathFlag.Checked = True Then
            MathBitFlag = "1"
            MathCheckBox1.Enabled = True
            MathCheckBox2.Enabled = True
        Else
            MathBitFlag = "0"
            MathCheckBox1.Enabled = False
            MathCheckBox2.Enabled = False
        End If
    End Sub

    Private Sub MathCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles MathCheckBox1.CheckedChanged
        If MathCheckBox1.Checked = True Then
            MathBitQuestion = "1"
        Else
            MathBitQuestion = "0"
        End If
    End Sub
    Private Sub MathCheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles MathCheckBox2.CheckedChanged
        If MathCheckBox2.Checked = True Then
            MathBitInform = "1"
        Else
            MathBitInform = "0"
        End If
    End Sub

    Private Sub MathButton_Click(sender As Object, e As EventArgs) Handles MathButton.Click
        Dim MyForm = New Form4
        AcApp.ShowModalDialog(MyForm)
    End Sub

    ''' <summary>
    ''' Unlike the later pages, page 1 treats every value except "0" as checked. An empty EdUpdSame
    ''' ticks the box, and if the box was clear, its handler then rewrites the flag as "1".
    ''' </summary>
    Public Sub Edit_FillPage1()
        ' Page 1 - General options
        If EdUpdSame = "0" Then
            EditUpdateSame.Checked = False
        Else
            EditUpdateSame.Checked = True
        End If
        If UpdSameAsk = "0" Then
            EditUpdSameAsk.Checked = False
        Else
            EditUpdSameAsk.Checked = True
        End If
        If EdUpdTable = "0" Then
            EditUpdateTable.Checked = False
        Else
            EditUpdateTable.Checked = True
        End If
        If UpdTableAsk = "0" Then
            EditUpdTableAsk.Checked = False
        Else
            EditUpdTableAsk.Checked = True
        End If
    End Sub

    Private Sub SetFocus_Page1()
        EditUpdateSame.Focus()
    End Sub

    ''' <summary>
    ''' Only one radio button is set to True here; checking it clears the other one in the same
    ''' container. Any value other than "1" selects Update2.
    ''' </summary>
    Public Sub Edit_FillPage2()
        ' Page 2 - Update options
        If UpdFlag = "1" Then
            Update1.Checked = True
        Else
            Update2.Checked = True
        End If
        If UpdQuestion = "1" Then
            UpdateAskToggle.Checked = True
        Else
            UpdateAskToggle.Checked = False
        End If
        If UpdMoveBlock = "1" Then
            UpdateRfNameToggle.Checked = True
        Else
            UpdateRfNameToggle.Checked = False
        End If
        If UpdMoveSlen = "1" Then
            UpdateSlensToggle.Checked = True
        Else
            UpdateSlensToggle.Checked = False
        End If
        If UpdSlenFormat = "1" Then
            UpdateFormatToggle.Checked = True
        Else
            UpdateFormatToggle.Checked = False
        End If
        If RfBarMirrorUpdFlag = "1" Then
            MirrorUpdate.Checked = True
        Else
            MirrorUpdate.Checked = False
        End If
    End Sub

    Private Sub SetFocus_Page2()
        ' Focuses the radio button that Edit_FillPage2 would check, using the same test on
        ' UpdFlag.
        If UpdFlag = "1" Then
            Update1.Focus()
        Else
            Update2.Focus()
        End If
    End Sub

    Public Sub Edit_FillPage3()
        ' Page 3 - Xnum options
        If CheckConflict = "1" Then
            XnumConflictToggle.Checked = True
        Else
            XnumConflictToggle.Checked = False
        End If
        If CheckExisting = "1" Then
            XnumExistToggle.Checked = True
        Else
            XnumExistToggle.Checked = False
        End If
        Select Case XnumDwgUpdate
            Case "0"
                XnumUpdateRadio3.Checked = True
            Case "1"
                XnumUpdateRadio1.Checked = True
            Case Else
                XnumUpdateRadio2.Checked = True
        End Select
        If XnumUpdateQuestion = "1" Then
            XnumUpdateAsk.Checked = True
        Else
            XnumUpdateAsk.Checked = False
        End If
    End Sub
    Private Sub SetFocus_Page3()
        Select Case XnumDwgUpdate
            Case "0"
                XnumUpdateRadio3.Focus()
            Case "1"
                XnumUpdateRadio1.Focus()
            Case Else
                XnumUpdateRadio2.Focus()
        End Select
    End Sub

    Public Sub Edit_FillPage4()
        ' Page 4 - Paste options
        If PasteRenumber = "1" Then
            PasteCheckToggle.Checked = True
        Else
            PasteCheckToggle.Checked = False
        End If
        If PasteSame = "1" Then
            PasteSameToggle.Checked = True
        Else
            PasteSameToggle.Checked = False
        End If
        Select Case PasteCheck
            Case "1"
                PasteCheckRadio1.Checked = True
            Case "2"
                PasteCheckRadio2.Checked = True
            Case Else
                PasteCheckRadio3.Checked = True
        End Select
    End Sub
    Private Sub SetFocus_Page4()
        Select Case PasteCheck
            Case "1"
                PasteCheckRadio1.Focus()
            Case "2"
                PasteCheckRadio2.Focus()
            Case Else
                PasteCheckRadio3.Focus()
        End Select

    End Sub

    Public Sub Edit_FillPage5()
        ' Page 5 - Reactors
        If UseReactors = "1" Then
            ReactorToggle.Checked = True
        Else
            ReactorToggle.Checked = False
        End If
        If RfPolyEraseFlag = "1" Then
            EraseToggle.Checked = True
        Else
            EraseToggle.Checked = False
        End If
        If ReactEditUpdFlag = "1" Then
            ReactorPolyToggle1.Checked = True
        Else
            ReactorPolyToggle1.Checked = False
        End If
        ' Enabled is set here directly because, when Checked already matches,
        ' UpdateSlensFormat_CheckedChanged does not run to do it.
        If ReactLenFlag = "1" Then
            UpdateSlensFormat.Checked = True
            UpdateSlenOptions.Enabled = True
        Else
            UpdateSlensFormat.Checked = False
            UpdateSlenOptions.Enabled = False
        End If
        If ReactUpdItemsFlag = "1" Then
            UpdateItemsToggle.Checked = True
        Else
            UpdateItemsToggle.Checked = False
        End If
        If ReactAskFlag = "1" Then
            ReactorUpdQuestion.Checked = True
            ReactorUpdOptions.Enabled = True
        Else
            ReactorUpdQuestion.Checked = False
            ReactorUpdOptions.Enabled = False
        End If
    End Sub
    Private Sub SetFocus_Page5()
        ReactorToggle.Focus()
    End Sub

    Public Sub Edit_FillPage6()
        ' Page 6 - Warning messages
        If RfBarWarn1 = "1" Then
            DrawBarWarn1.Checked = True
        Else
            DrawBarWarn1.Checked = False
        End If
        If RfBarWarn2 = "1" Then
            DrawBarWarn2.Checked = True
        Else
            DrawBarWarn2.Checked = False
        End If
        If RfBarWarn3 = "1" Then
            DrawBarWarn3.Checked = True
        Else
            DrawBarWarn3.Checked = False
        End If
        If RfBarWarn4 = "1" Then
            DrawBarWarn4.Checked = True
        Else
            DrawBarWarn4.Checked = False
        End If
        If RfBarWarn5 = "1" Then
            DrawBarWarn5.Checked = True
        Else
            DrawBarWarn5.Checked = False
        End If
        Select Case XrecConflictAlertFlag
            Case "0"
                OptionButton1.Checked = True
            Case "1"
                OptionButton2.Checked = True
            Case Else
                OptionButton3.Checked = True
        End Select
    End Sub
    Private Sub SetFocus_Page6()
        Select Case XrecConflictAlertFlag
            Case "0"
                OptionButton1.Focus()
            Case "1"
                OptionButton2.Focus()
            Case Else
                OptionButton3.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Fills the three error-handling combo boxes and the tolerance combo box, then selects the
    ''' entry named by each stored flag.
    ''' </summary>
    Public Sub Edit_FillPage7()
        ' Page 7 - Error checks page
        Dim i As Integer
        ' The three Greek entries say, in order, that the problem is ignored silently, that a
        ' message is shown and the program carries on, and that a message is shown and the program
        ' stops. Their positions 0, 1 and 2 are the values kept in the error flags.
        Dim Options(2) As String
        Options(0) = "Το πρόβλημα αγνοείται χωρίς καμία ενημέρωση"
        Options(1) = "Εμφανίζεται μήνυμα αλλά το πρόγραμμα συνεχίζει"
        Options(2) = "Εμφανίζεται μήνυμα και το πρόγραμμα σταματά"
        ' Items are added only while the list is empty. Calling this routine again from
        ' FillAllPages or a reset therefore does not repeat them.
        If ErrorDimFlag.Items.Count = 0 Then
            ErrorDimFlag.Items.Add(Options(0))
            ErrorDimFlag.Items.Add(Options(1))
            ErrorDimFlag.Items.Add(Options(2))
        End If
        ' Val turns the stored text into a number: "2" gives 2 and selects the third entry, while
        ' an empty flag gives 0 and selects the first. A value above 2 lies outside the list, and
        ' the SelectedIndex setter throws for it. A changed selection raises SelectedIndexChanged,
        ' which stores the index again through UserFormat.
        i = Val(ErrDimFlag)
        ErrorDimFlag.SelectedIndex = i
        If ErrorInDimFlag.Items.Count = 0 Then
            ErrorInDimFlag.Items.Add(Options(0))
            ErrorInDimFlag.Items.Add(Options(1))
            ErrorInDimFlag.Items.Add(Options(2))
        End If
        i = Val(ErrInDimFlag)
        ErrorInDimFlag.SelectedIndex = i
        If ErrorSlenFlag.Items.Count = 0 Then
            ErrorSlenFlag.Items.Add(Options(0))
            ErrorSlenFlag.Items.Add(Options(1))
            ErrorSlenFlag.Items.Add(Options(2))
        End If
        i = Val(ErrSlenFlag)
        ErrorSlenFlag.SelectedIndex = i
        If ErrorSlen2Flag.Items.Count = 0 Then
            ErrorSlen2Flag.Items.Add(Options(0))
            ErrorSlen2Flag.Items.Add(Options(1))
            ErrorSlen2Flag.Items.Add(Options(2))
        End If
        i = Val(ErrSlen2Flag)
        ErrorSlen2Flag.SelectedIndex = i
        If ItemsConfWarn = "1" Then
            ItemsConfWarning.Checked = True
        Else
            ItemsConfWarning.Checked = False
        End If
        If ItemsConfCorrection = "1" Then
            ItemsConfCorrect.Checked = True
        Else
            ItemsConfCorrect.Checked = False
        End If
        If ItemsTol.Items.Count = 0 Then
            ItemsTol.Items.Add("0")
            ItemsTol.Items.Add("1")
            ItemsTol.Items.Add("2")
        End If
        ' This uses the same Val lookup as the error flags: an ItemsConfTol of "1" selects the
        ' entry "1".
        ItemsTol.SelectedIndex = Val(ItemsConfTol)

    End Sub
    Private Sub SetFocus_Page7()
        ErrorDimFlag.Focus()
    End Sub

    ''' <summary>
    ''' MathFlag's value also sets whether the two sub-option boxes are enabled, as
    ''' MathFlag_CheckedChanged does. The handler cannot be relied on here, because an unchanged
    ''' Checked value raises no event.
    ''' </summary>
    Public Sub Edit_FillPage8()
        ' Page 8 - Mathematical Functions
        If MathBitFlag = "1" Then
            MathFlag.Checked = True
            MathCheckBox1.Enabled = True
            MathCheckBox2.Enabled = True
        Else
            MathFlag.Checked = False
            MathCheckBox1.Enabled = False
            MathCheckBox2.Enabled = False
        End If
        If MathBitQuestion = "1" Then
            MathCheckBox1.Checked = True
        Else
            MathCheckBox1.Checked = False
        End If
        If MathBitInform = "1" Then
            MathCheckBox2.Checked = True
        Else
            MathCheckBox2.Checked = False
        End If
    End Sub
    Private Sub SetFocus_Page8()
        MathFlag.Focus()
    End Sub

    ''' <summary>
    ''' Runs the eight page fillers in tab order. It is used by Form1_Load and by ResetButton_Click
    ''' when every tab is reset.
    ''' </summary>
    Public Sub FillAllPages()
        ' This routine reads the status of the global variables 
        ' and fills all pages
        Edit_FillPage1()
        Edit_FillPage2()
        Edit_FillPage3()
        Edit_FillPage4()
        Edit_FillPage5()
        Edit_FillPage6()
        Edit_FillPage7()
        Edit_FillPage8()
    End Sub

    ''' <summary>
    ''' Filling happens before the tab is chosen, so every control already shows the globals
    ''' whichever page opens. DefPage, last set by OK_Click, reopens the tab that was active then.
    ''' Label24 is emptied on each load.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fill all Pages
        FillAllPages()
        ' Erases indicator
        Label24.Text = ""
        ' Page number
        Multipage1.SelectedIndex = DefPage
    End Sub

End Class
