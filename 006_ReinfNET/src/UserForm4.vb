''' <summary>
''' Lets the user edit three "0"/"1" option strings kept in Reinf.NET: ACI_UseParentheses,
''' ACI_TransDistToMM and ACI_ForceAutoFront. On load the form copies them into Flag1 to Flag3 and
''' sets the matching check boxes. Each box change rewrites its flag, and only OK copies the flags
''' back.
''' </summary>
Public Class UserForm4

    Dim Flag1 As String
    Dim Flag2 As String
    Dim Flag3 As String

    Private Sub ACI_flag1_CheckedChanged(sender As Object, e As EventArgs) Handles ACI_flag1.CheckedChanged
        ' The flag tracks the box, so OK saves the last state shown.
        If ACI_flag1.Checked = False Then
            Flag1 = "0"
        Else
            Flag1 = "1"
        End If


    End Sub

    Private Sub ACI_flag2_CheckedChanged(sender As Object, e As EventArgs) Handles ACI_flag2.CheckedChanged
        If ACI_flag2.Checked = False Then
            Flag2 = "0"
        Else
            Flag2 = "1"
        End If


    End Sub

    Private Sub ACI_flag3_CheckedChanged(sender As Object, e As EventArgs) Handles ACI_flag3.CheckedChanged
        If ACI_flag3.Checked = False Then
            Flag3 = "0"
        Else
            Flag3 = "1"
        End If


    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' Settings are written back only here, so closing by Cancel or the window leaves them
        ' unchanged.
        Reinf.NET.ACI_UseParentheses = Flag1
        Reinf.NET.ACI_TransDistToMM = Flag2
        Reinf.NET.ACI_ForceAutoFront = Flag3

        Me.Close()
    End Sub

    Private Sub UserForm4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Flag1 = Reinf.NET.ACI_UseParentheses
        Flag2 = Reinf.NET.ACI_TransDistToMM
        Flag3 = Reinf.NET.ACI_ForceAutoFront

        ' Any stored value other than "0" shows as checked.
        If Flag1 = "0" Then
            ACI_flag1.Checked = False
        Else
            ACI_flag1.Checked = True
        End If

        If Flag2 = "0" Then
            ACI_flag2.Checked = False
        Else
            ACI_flag2.Checked = True
        End If

        If Flag3 = "0" Then
            ACI_flag3.Checked = False
        Else
            ACI_flag3.Checked = True
        End If

    End Sub
End Class
