''' <summary>
''' Asks which type the new formwork type starts from. OK leaves it in GlobalInt, the type
''' Form3b loads, and sets RenveriaRet to 1; Cancel leaves RenveriaRet at 0.
''' </summary>
Public Class Form3a

    Private Sub Form3a_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RenveriaRet = 0
        For i As Integer = 1 To UBound(PlastTypeList)
            PtypeNo.Items.Add(UserFormat(i, 0))
        Next i
        PtypeNo.SelectedIndex = GlobalInt - 1
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        GlobalInt = PtypeNo.SelectedIndex + 1
        RenveriaRet = 1
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        RenveriaRet = 0
    End Sub

End Class
