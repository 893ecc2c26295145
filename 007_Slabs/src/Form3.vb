' Shows the types held in PlastTypeList in a combo box and fills the selected type's lengths,
' height and radius into text boxes. It also opens dialog forms to edit or create a type, and can
' reset the list. The selected type number is kept in RegData(28), and GlobalInt is set before
' each dialog opens. A RenveriaRet of 1 after a dialog makes FillForm3 rebuild the combo box and
' reselect the stored number.
Option Explicit On
Imports Microsoft.VisualBasic.Strings
Imports Slabs.Cfg
Imports Slabs.Module4

Public Class Form3

    Private Sub PtypeNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PtypeNo.SelectedIndexChanged
        Dim i As Integer
        ' Combo positions start at 0 while type numbers start at 1, so position 2 is stored as
        ' type 3.
        i = PtypeNo.SelectedIndex + 1 : RegData(28) = UserFormat(i, 0)
        FillPlTypeData(i)
    End Sub

    Private Sub FillPlTypeData(i As Integer)
        With PlastTypeList(i)
            Bmlen.Text = UserFormat(.BmLength, 1)
            Blen.Text = UserFormat(.Blen, 1) : hb.Text = UserFormat(.Bheight, 1)
            Laxis.Text = UserFormat(.AxLength, 1) : Radius.Text = UserFormat(.FilRad, 1)
            ' Only type numbers above 10 can be edited.
            If i > 10 Then PlEdit.Enabled = True Else PlEdit.Enabled = False
            Frame1.Text = "Διαστάσεις Τύπου " & UserFormat(i, 0) & "  ( " & .Desc & " )"
        End With
    End Sub

    Private Sub PlEdit_Click(sender As Object, e As EventArgs) Handles PlEdit.Click
        Dim i As Integer = PtypeNo.SelectedIndex + 1
        TempPtype = PlastTypeList(i)
        GlobalInt = i
        EditExistingType(i)
        FillPlTypeData(i)
        TempPtype = PlastTypeList(i)
    End Sub

    Private Sub EditExistingType(i As Integer)

        GlobalInt = PtypeNo.SelectedIndex + 1

        ' False puts Form3b in edit mode; PlCreate_Click sets True for creation.
        RenveriaTypeCreation = False

        Dim oForm3b As New Form3b
        oForm3b.Text = "Επεξεργασία τύπου πλαστικότυπου"
        oForm3b.ShowDialog()
        oForm3b.Dispose()
        oForm3b = Nothing
        If RenveriaRet = 1 Then
            FillForm3()
        End If

    End Sub

    Private Sub Reset_Click(sender As Object, e As EventArgs) Handles Reset.Click

        Dim MsG As String
        Dim response As MsgBoxResult
        MsG = "Εάν συνεχίσετε θα χάσετε όλους τους custom τύπους που έχετε δημιουργήσει!" & vbCr & "Είστε σίγουροι ότι θέλετε να συνεχίσετε;"

        response = MsgBox(MsG, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")

        If response = MsgBoxResult.Yes Then
            ' Recreates the predefined types and reads the list back, then selects type 1.
            CreatePredefinedTypes(True)
            GetPlastTypes()
            RegData(28) = "1"
            FillForm3()
        End If

    End Sub

    Private Sub PlCreate_Click(sender As Object, e As EventArgs) Handles PlCreate.Click
        GlobalInt = PtypeNo.SelectedIndex + 1
        Dim oForm3a As New Form3a
        oForm3a.ShowDialog()
        oForm3a = Nothing
        If RenveriaRet = 1 Then
            ' Form3b only opens when Form3a returned 1.
            RenveriaTypeCreation = True
            Dim oForm3b As New Form3b
            oForm3b.ShowDialog()
            oForm3b.Dispose()
            oForm3b = Nothing
            If RenveriaRet = 1 Then
                ' Selects the last type number, UBound(PlastTypeList).
                RegData(28) = UserFormat(UBound(PlastTypeList), 0)
                FillForm3()
            End If
        End If
    End Sub

        Private Sub FillForm3()

        Dim i As Integer
        Dim UT As Integer
        Dim UN As Integer
        Dim iTemp As PlastTypes

        UT = UBound(PlastTypeList)
        ' The first 10 entries count as predefined, so an upper bound of 13 lists types 1 to 13
        ' and shows 3 in UserNo.
        UN = UT - 10

        UserNo.Text = Str(UN)

        PtypeNo.Items.Clear()

        For i = 0 To UT - 1
            PtypeNo.Items.Add(UserFormat(i + 1, 0))
        Next i

        i = Val(RegData(28))
        ' If this index differs from the current one, SelectedIndexChanged also runs, which
        ' rewrites RegData(28) and fills the boxes.
        PtypeNo.SelectedIndex = i - 1

        FillPlTypeData(i)

        ' Reset is offered only when user types exist.
        If UN = 0 Then Reset.Enabled = False Else Reset.Enabled = True

        iTemp = Nothing

    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillForm3()
    End Sub
End Class
