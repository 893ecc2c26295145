''' <summary>
''' Lets the user pick one of three detail cases by radio button, showing a matching picture, with
''' the choice read from configuration slot 30 when the form opens and written back there only on
''' OK.
''' </summary>
Public Class Form3c

    Dim CurDetail As Int32

    Private Sub Help_Click(sender As Object, e As EventArgs) Handles Help.Click

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        CurDetail = 1
        Image1.Image = My.Resources.ZplCase1
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        CurDetail = 2
        Image1.Image = My.Resources.ZplCase2
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        CurDetail = 3
        Image1.Image = My.Resources.ZplCase3
    End Sub

    Private Sub Form3c_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tmp As Int32

        ' Val gives 0 for empty or non-numeric text, so such entries end up selecting the third
        ' case below.
        tmp = CInt(Val(Cfg.RegData(30)))

        CurDetail = tmp

        Select Case tmp
            Case 1
                RadioButton1.Checked = True
            Case 2
                RadioButton2.Checked = True
            ' Any value other than 1 or 2, for example 0 or 7, checks the third button.
            Case Else
                RadioButton3.Checked = True
        End Select
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' The choice is saved with zero decimals, only on this path; closing the form any other
        ' way leaves slot 30 unchanged.
        Cfg.RegData(30) = TextUtilities.UserFormat(CurDetail, 0)
        Me.Close()
    End Sub
End Class
