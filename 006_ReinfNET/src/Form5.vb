''' <summary>
''' Lets the user pick which of five numbering-update options apply, stored as a bit mask with
''' values 1, 2, 4, 8 and 16, plus whether the update covers everything or only a selection. On
''' load, the stored mask and mode are read, and FillPage5a sets the checkboxes and radio buttons to
''' match them. Each checkbox handler then adds or subtracts its bit to keep XnumBits equal to the
''' checked total. SelAll and SelNone set every box at once and force the total. OK writes the mask
''' and mode back to XnumUpdateBits and XnumUpdateFull before closing.
''' </summary>
Public Class Form5
    ''' <summary>
    ''' Running sum of the checked boxes' bit values; 31 means all five are checked.
    ''' </summary>
    Private XnumBits As Integer
    ''' <summary>
    ''' "1" when XnumUpdAll is chosen and "0" when XnumUpdSelect is chosen.
    ''' </summary>
    Private UpdFull As String

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim numDbl As Double
        numDbl = XnumBits
        ' The mask is formatted as text, with 0 passed to UserFormat, before it is stored.
        XnumUpdateBits = UserFormat(numDbl, 0)
        XnumUpdateFull = UpdFull
        Close()
    End Sub

    Private Sub FillPage5a()
        ' This local shadows the field, but setting Checked below still raises the handlers, which
        ' change the field.
        Dim XnumBits As Integer
        ' Αναγνωρίζουμε τα δ/τα ενημέρωσης της αρίθμησης
        XnumBits = Val(XnumUpdateBits)
        ' ράβδοι
        If (XnumBits And 1) = 1 Then
            XnumUpd1.Checked = True
        Else
            XnumUpd1.Checked = False
        End If
        If (XnumBits And 2) = 2 Then
            XnumUpd2.Checked = True
        Else
            XnumUpd2.Checked = False
        End If
        If (XnumBits And 4) = 4 Then
            XnumUpd3.Checked = True
        Else
            XnumUpd3.Checked = False
        End If
        If (XnumBits And 8) = 8 Then
            XnumUpd4.Checked = True
        Else
            XnumUpd4.Checked = False
        End If
        If (XnumBits And 16) = 16 Then
            XnumUpd5.Checked = True
        Else
            XnumUpd5.Checked = False
        End If
        ' Any value other than "1", including an empty one, selects XnumUpdSelect.
        If UpdFull = "1" Then
            XnumUpdAll.Checked = True
        Else
            XnumUpdSelect.Checked = True
        End If
        CheckOK()
        OK.Focus()
    End Sub

    Private Sub CheckOK()
        Label3.Text = ""
    End Sub

    Private Sub XnumUpd1_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpd1.CheckedChanged
        ' The handler runs only when the state changes, so adding on check and subtracting on
        ' uncheck keeps the sum exact: with boxes 1 and 3 checked the total is 5, and unchecking
        ' box 3 leaves 1.
        If XnumUpd1.Checked Then
            XnumBits += 1
        Else
            XnumBits -= 1
        End If
        CheckOK()
    End Sub

    Private Sub XnumUpd2_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpd2.CheckedChanged
        If XnumUpd2.Checked Then
            XnumBits += 2
        Else
            XnumBits -= 2
        End If
        CheckOK()
    End Sub

    Private Sub XnumUpd3_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpd3.CheckedChanged
        If XnumUpd3.Checked Then
            XnumBits += 4
        Else
            XnumBits -= 4
        End If
        CheckOK()
    End Sub

    Private Sub XnumUpd4_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpd4.CheckedChanged
        If XnumUpd4.Checked Then
            XnumBits += 8
        Else
            XnumBits -= 8
        End If
        CheckOK()
    End Sub

    Private Sub XnumUpd5_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpd5.CheckedChanged
        If XnumUpd5.Checked Then
            XnumBits += 16
        Else
            XnumBits -= 16
        End If
        CheckOK()
    End Sub

    Private Sub SelAll_Click(sender As Object, e As EventArgs) Handles SelAll.Click
        XnumUpd1.Checked = True
        XnumUpd2.Checked = True
        XnumUpd3.Checked = True
        XnumUpd4.Checked = True
        XnumUpd5.Checked = True
        ' Handlers have already added bits for the boxes that changed, and this sets the total to
        ' 31 whatever it was before.
        XnumBits = 31
        CheckOK()
    End Sub

    Private Sub SelNone_Click(sender As Object, e As EventArgs) Handles SelNone.Click
        XnumUpd1.Checked = False
        XnumUpd2.Checked = False
        XnumUpd3.Checked = False
        XnumUpd4.Checked = False
        XnumUpd5.Checked = False
        XnumBits = 0
        CheckOK()
    End Sub

    Private Sub XnumUpdAll_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpdAll.CheckedChanged
        ' Runs on every change of this button, whether it became checked or unchecked.
        UpdFull = "1"
    End Sub

    Private Sub XnumUpdSelect_CheckedChanged(sender As Object, e As EventArgs) Handles XnumUpdSelect.CheckedChanged
        UpdFull = "0"
    End Sub

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        XnumBits = CInt(XnumUpdateBits)
        ' A zero or negative stored mask is treated as all five bits.
        If XnumBits <= 0 Then XnumBits = 31
        UpdFull = XnumUpdateFull
        FillPage5a()
        ' Handlers fired during FillPage5a shifted the field, so it is reset to the stored mask,
        ' which also replaces the 31 default.
        XnumBits = CInt(XnumUpdateBits)
        CheckOK()
    End Sub

End Class
