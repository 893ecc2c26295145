' Keeps two option pages of the settings form in step with shared string settings: page 5 holds
' the separators and the multiplication symbol, and page 6 holds the ending length, number height,
' box size and several "1"/"0" flags. The fill methods copy stored values into the controls and
' then run the *Action helpers, so that enabled states match the check boxes. The CheckedChanged
' handlers write "1" or "0" back and rerun the same helpers. The Validating handlers range-check
' numeric text, revert on failure and store reformatted text on success. On load, the form fills
' every page, drops one tab and selects the default page.
Option Strict Off
Option Explicit On
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.ApplicationServices
Imports System.Windows.Forms
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables or disables the whole hidden-bars group from one check box; when the group is
    ''' switched off, the lines below disable the nested lists directly.
    ''' </summary>
    Private Sub HiddenMainFlagAction()
        
        Dim Flag As Boolean
        
        If HiddenMainFlag.Checked = True Then
            
            Flag = True
            
        Else
            
            Flag = False
            
        End If
        
        HiddenUpFlag.Enabled = Flag
        HiddenUpList.Enabled = Flag
        
        HiddenInFlag.Enabled = Flag
        HiddenInList.Enabled = Flag
        
        HiddenPlFlag.Enabled = Flag
        HiddenDianFlag.Enabled = Flag
        
        HiddenOptions.Enabled = Flag
        HiddenBarsFrame.Enabled = Flag
        
        ' The per-flag helpers run only when the group is on, so that they can restore each nested
        ' control to match its own check box; when the group is off, nothing re-enables those
        ' controls.
        If Flag = True Then
            
            HiddenUpFlagAction()
            HiddenInFlagAction()
            
        End If
        
    End Sub

    '-------------------------------------------------------------------------

    Public Sub FillPage5()

        ' Assigning Text fires the Sep and T_Sep TextChanged handlers, which copy the same value
        ' back into the settings, so this round trip leaves the settings unchanged.
        Sep.Text = RfBarLenSeparator
        T_Sep.Text = T_RfBarLenSeparator
        MultOperator.Text = MultSymbol

    End Sub

    '-----------------------------------------------------------------------

    Private Sub Sep_TextChanged(sender As Object, e As EventArgs) Handles Sep.TextChanged

        ' Neither separator is validated; every keystroke, including deleting all text, updates
        ' the setting at once.
        RfBarLenSeparator = Sep.Text

    End Sub

    '-----------------------------------------------------------------------

    Private Sub T_Sep_TextChanged(sender As Object, e As EventArgs) Handles T_Sep.TextChanged

        T_RfBarLenSeparator = T_Sep.Text

    End Sub

    '-----------------------------------------------------------------------

    Private Sub MultOperator_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MultOperator.Validating

        Dim OldString As String

        ' The last accepted symbol is captured before the edit, so that a blank entry can be
        ' reverted to it.
        OldString = MultSymbol

        Dim NewString As String
        Dim ReturnFldString As String

        NewString = MultOperator.Text

        Dim IsBlankString As Boolean

        IsBlankString = AllBlanks(NewString)

        ' Blank input is the only rejected case; any non-blank text, of any length, becomes the
        ' new symbol.
        If IsBlankString = True Then

            Dim MsgText As String

            MsgText = "Λάθος: το σύμβολο δεν μπορεί να είναι κενό!"

            MsgBox(MsgText, MsgBoxStyle.Critical)

            ' Cancelling keeps focus in the box; the old symbol is restored and fully selected so
            ' the user can simply type over it.
            e.Cancel = True
            MultOperator.Text = OldString

            With MultOperator

                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)

            End With

        Else

            MultSymbol = NewString

        End If

    End Sub

    '----------------------------------------------------------------------------------------------------

    Public Sub FillPage6()

        Dim ReturnFldString As String
        Dim ReturnFldValue, ReturnFldValue1, ReturnFldValue2 As Double

        ' Stored strings are parsed and passed back through UserFormat, so the boxes show the same
        ' formatting that the Validating handlers later store.
        ReturnFldValue = Atof(EndLength)
        EndingsLength.Text = UserFormat(ReturnFldValue, 1)

        ReturnFldValue = Atof(NumHeight)
        ReturnFldValue1 = Atof(NumBoxLength)
        ReturnFldValue2 = Atof(NumBoxHeight)

        EndNumHeight.Text = UserFormat(ReturnFldValue, 1)
        BoxLength.Text = UserFormat(ReturnFldValue1, 1)
        BoxHeight.Text = UserFormat(ReturnFldValue2, 1)

        ' Only the exact string "1" checks a box; "0", an empty string or any other value leaves
        ' it unchecked.
        If EndNumbers = "1" Then

            EndNumFlag.Checked = True

        Else

            EndNumFlag.Checked = False

        End If

        If NumBoxFlag = "1" Then

            EndNumBoxFlag.Checked = True

        Else

            EndNumBoxFlag.Checked = False

        End If

        If CommonBlock = "1" Then

            ComBlock.Checked = True

        Else

            ComBlock.Checked = False

        End If

        If DrawEndings = "1" Then

            DrawEndingsFlag.Checked = True

        Else

            DrawEndingsFlag.Checked = False

        End If

        ' CheckedChanged fires only when Checked actually changes, so a box that already had the
        ' right state would not refresh its dependants; these calls force the enabled states to
        ' match regardless.
        EndNumFlagAction()

        EndingsFlagAction()

    End Sub

    '-------------------------------------------------------------------------

    Private Sub DrawEndingsFlag_CheckedChanged(sender As Object, e As EventArgs) Handles DrawEndingsFlag.CheckedChanged

        If DrawEndingsFlag.Checked = True Then

            DrawEndings = "1"

        Else

            DrawEndings = "0"

        End If

        EndingsFlagAction()

    End Sub

    '-------------------------------------------------------------------------

    Private Sub EndingsFlagAction()

        ' Disabling the group box also disables every control inside it.
        If DrawEndingsFlag.Checked = True Then

            GroupBox7.Enabled = True

        Else

            GroupBox7.Enabled = False

        End If

    End Sub

    '-----------------------------------------------------------------------

    Private Sub EndNumFlag_CheckedChanged(sender As Object, e As EventArgs) Handles EndNumFlag.CheckedChanged

        If EndNumFlag.Checked = True Then

            EndNumbers = "1"

        Else

            EndNumbers = "0"

        End If

        EndNumFlagAction()

    End Sub

    '-----------------------------------------------------------------------

    Private Sub EndNumFlagAction()

        Dim Flag As Boolean

        If EndNumFlag.Checked = True Then

            Flag = True

        Else

            Flag = False

        End If

        EndLabel2.Enabled = Flag
        EndNumHeight.Enabled = Flag
        EndNumBoxFlag.Enabled = Flag
        ComBlock.Enabled = Flag

        ' Two levels cascade here: with numbering on, the box-size fields follow the box check
        ' box; with numbering off, they are forced off whatever the box check box says.
        If Flag = True Then

            EndNumBoxFlagAction()

        Else

            BoxFlagsEnable(Flag)

        End If

    End Sub

    '--------------------------------------------------------------------------------

    Private Sub EndNumBoxFlag_CheckedChanged(sender As Object, e As EventArgs) Handles EndNumBoxFlag.CheckedChanged

        If EndNumBoxFlag.Checked = True Then

            NumBoxFlag = "1"

        Else

            NumBoxFlag = "0"

        End If

        EndNumBoxFlagAction()

    End Sub

    '----------------------------------------------------------------------

    Private Sub EndNumBoxFlagAction()

        Dim Flag As Boolean

        If EndNumBoxFlag.Checked = True Then

            Flag = True

        Else

            Flag = False

        End If

        BoxFlagsEnable(Flag)

    End Sub

    '-------------------------------------------------------------------------

    Private Sub BoxFlagsEnable(ByVal Flag As Boolean)

        ' Shared by EndNumFlagAction and EndNumBoxFlagAction, so both paths switch the same four
        ' controls together.
        EndLabel3.Enabled = Flag
        EndLabel4.Enabled = Flag
        BoxLength.Enabled = Flag
        BoxHeight.Enabled = Flag

    End Sub

    '-----------------------------------------------------------------------

    Private Sub EndingsLength_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles EndingsLength.Validating

        Dim NewString, OldString As String
        Dim ReturnFldString As String


        NewString = EndingsLength.Text
        OldString = EndLength

        ' Unchanged text skips the range check, so a stored value outside the range stays accepted
        ' until the user edits it.
        If NewString <> OldString Then

            ' CheckLength returning True means reject; the bounds here are 0.5 and 10, and the
            ' sibling handlers use 0.8 and 5, 2 and 50, and 1.5 and 30.
            e.Cancel = CheckLength(NewString, 0.5, 10)

        Else

            e.Cancel = False

        End If

        If e.Cancel = True Then

            With EndingsLength

                ' The text is restored before Focus and the selection, so that the selection spans
                ' the restored value.
                .Text = OldString
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)

            End With

        Else

            Dim Value, ReturnFldValue As Double

            ' Accepted text is parsed and reformatted, and the same string goes to both the
            ' setting and the box; an untouched box then compares equal on the next validation and
            ' skips CheckLength.
            ReturnFldValue = Atof(NewString)
            ReturnFldString = UserFormat(ReturnFldValue, 1)
            EndLength = ReturnFldString
            EndingsLength.Text = ReturnFldString

        End If

    End Sub

    '----------------------------------------------------------------------------------------------------

    Private Sub EndNumHeight_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles EndNumHeight.Validating

        Dim NewString, OldString As String
        Dim ReturnFldString As String

        NewString = EndNumHeight.Text
        OldString = NumHeight

        If NewString <> OldString Then

            ' Number height uses the range 0.8 to 5; otherwise this follows the same
            ' revert-or-normalize pattern as EndingsLength.
            e.Cancel = CheckLength(NewString, 0.8, 5)

        Else

            e.Cancel = False

        End If

        If e.Cancel = True Then

            With EndNumHeight

                .Text = OldString
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)

            End With

        Else

            Dim Value, ReturnFldValue As Double

            ReturnFldValue = Atof(NewString)
            ReturnFldString = UserFormat(ReturnFldValue, 1)
            NumHeight = ReturnFldString
            EndNumHeight.Text = ReturnFldString

        End If

    End Sub

    '----------------------------------------------------------------------------------------------------

    Private Sub BoxLength_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BoxLength.Validating

        Dim NewString, OldString As String
        Dim ReturnFldString As String

        NewString = BoxLength.Text
        OldString = NumBoxLength

        If NewString <> OldString Then

            ' Box length uses the range 2 to 50.
            e.Cancel = CheckLength(NewString, 2, 50)

        Else

            e.Cancel = False

        End If

        If e.Cancel = True Then

            With BoxLength

                .Text = OldString
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)

            End With

        Else

            Dim Value, ReturnFldValue As Double

            ReturnFldValue = Atof(NewString)
            ReturnFldString = UserFormat(ReturnFldValue, 1)
            NumBoxLength = ReturnFldString
            BoxLength.Text = ReturnFldString

        End If

    End Sub

    '----------------------------------------------------------------------------------------------------

    Private Sub Boxheight_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BoxHeight.Validating

        Dim NewString, OldString As String
        Dim ReturnFldString As String

        NewString = BoxHeight.Text
        OldString = NumBoxHeight

        If NewString <> OldString Then

            ' Box height uses the range 1.5 to 30.
            e.Cancel = CheckLength(NewString, 1.5, 30)

        Else

            e.Cancel = False

        End If

        If e.Cancel = True Then

            With BoxHeight

                .Text = OldString
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)

            End With

        Else

            Dim Value, ReturnFldValue As Double

            ReturnFldValue = Atof(NewString)
            ReturnFldString = UserFormat(ReturnFldValue, 1)
            NumBoxHeight = ReturnFldString
            BoxHeight.Text = ReturnFldString

        End If

    End Sub

    ''' <summary>
    ''' Only the flag is stored here; unlike the other check boxes, this one has no dependent
    ''' controls to refresh.
    ''' </summary>
    Private Sub ComBlock_CheckedChanged(sender As Object, e As EventArgs) Handles ComBlock.CheckedChanged

        If ComBlock.Checked = True Then

            CommonBlock = "1"

        Else

            CommonBlock = "0"

        End If

    End Sub
    ''' <summary>
    ''' Page 6 is filled last; its CheckedChanged handlers may fire while it is filled and rewrite
    ''' its flags as "1" or "0".
    ''' </summary>
    Public Sub FillAllPages()

        Call FillPage1()
        Call FillPage2()
        Call FillPage3()
        Call FillPage4()
        Call FillPage5()
        Call FillPage6()

    End Sub

    Private Sub UserForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillAllPages()

        ' The tab at index 5 is removed only after all pages are filled; later tabs shift down by
        ' one, so DefPage is an index into the shortened list.
        MultiPage1.TabPages.Remove(MultiPage1.TabPages.Item(5))

        MultiPage1.SelectedIndex = DefPage

    End Sub

End Class
