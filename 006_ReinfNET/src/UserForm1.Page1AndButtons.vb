Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The preset chosen on page 3 (ProFlag) selects which set of texts and letters is used:
    ''' British "2" and Qatar "5" use the British letter, German "4" the German set, and the
    ''' British, American and Qatar presets the foreign (B) texts.
    ''' </summary>
    Private Function UseBritishStandards() As Boolean
        Return ProFlag = "2" Or ProFlag = "5"
    End Function
    Private Function UseGermanStandards() As Boolean
        Return ProFlag = "4"
    End Function
    Private Function UseForeignStandards() As Boolean
        Return ProFlag = "2" Or ProFlag = "3" Or ProFlag = "5"
    End Function

    Public Sub FillPage1()
        If UseForeignStandards() Then
            PosText1.Text = StandardText1B
            PosText2.Text = StandardText2B
            PosText3.Text = StandardText3B
            PosText4.Text = StandardText4B
            PosText5.Text = StandardText5B
            PosText6.Text = StandardText6B
            PosText7.Text = StandardText7B
        ElseIf UseGermanStandards() Then
            PosText1.Text = StandardText1D
            PosText2.Text = StandardText2D
            PosText3.Text = StandardText3D
            PosText4.Text = StandardText4D
            PosText5.Text = StandardText5D
            PosText6.Text = StandardText6D
            PosText7.Text = StandardText7D
        Else
            PosText1.Text = StandardText1
            PosText2.Text = StandardText2
            PosText3.Text = StandardText3
            PosText4.Text = StandardText4
            PosText5.Text = StandardText5
            PosText6.Text = StandardText6
            PosText7.Text = StandardText7
        End If
    End Sub

    ''' <summary>
    ''' The same rules as PosText6_Validating, for the first five texts: the text of the active
    ''' standards set is kept, and a blank text is refused and put back.
    ''' </summary>
    Private Sub PosTextCheck(Box As TextBox, ByRef Std As String, ByRef StdB As String, ByRef StdD As String, e As System.ComponentModel.CancelEventArgs)
        Dim txt2val As String = Box.Text
        If AllBlanks(txt2val) Then
            MsgBox("Λάθος: το κείμενο δεν μπορεί να είναι κενό!", MsgBoxStyle.Critical)
            e.Cancel = True
            If UseForeignStandards() Then
                Box.Text = StdB
            ElseIf UseGermanStandards() Then
                Box.Text = StdD
            Else
                Box.Text = Std
            End If
            Box.Focus()
            Box.SelectionStart = 0
            Box.SelectionLength = Len(Box.Text)
        ElseIf UseForeignStandards() Then
            StdB = txt2val
        ElseIf UseGermanStandards() Then
            StdD = txt2val
        Else
            Std = txt2val
        End If
    End Sub
    Private Sub PosText1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PosText1.Validating
        PosTextCheck(PosText1, StandardText1, StandardText1B, StandardText1D, e)
    End Sub
    Private Sub PosText2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PosText2.Validating
        PosTextCheck(PosText2, StandardText2, StandardText2B, StandardText2D, e)
    End Sub
    Private Sub PosText3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PosText3.Validating
        PosTextCheck(PosText3, StandardText3, StandardText3B, StandardText3D, e)
    End Sub
    Private Sub PosText4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PosText4.Validating
        PosTextCheck(PosText4, StandardText4, StandardText4B, StandardText4D, e)
    End Sub
    Private Sub PosText5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PosText5.Validating
        PosTextCheck(PosText5, StandardText5, StandardText5B, StandardText5D, e)
    End Sub

    Private Sub MultiPage1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MultiPage1.SelectedIndexChanged
        DefPage = MultiPage1.SelectedIndex
    End Sub

    ''' <summary>
    ''' OK saves the page and every setting, as Form1 does. Cancel writes nothing.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        DefPage = MultiPage1.SelectedIndex
        WriteCfgData()
        Close()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' As Form1's Reset: UserForm3 offers the active page or all pages, and only those get their
    ''' default values. Their lists are emptied first, because the FillPage routines add their items
    ''' again.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Dim DefTabNum As Integer = MultiPage1.SelectedIndex ' Finds the active tab
        Dim PageLists()() As ComboBox = {New ComboBox() {}, New ComboBox() {RfTxtPosition, RfNameOrientation, SlenOrientation, SlenDir},
            New ComboBox() {UnitsSlen, UnitsTotl, dec_m, dec_cm, dec_mm, UnitsPresetMethod, DclPrec},
            New ComboBox() {HiddenOptions, HiddenUpList, HiddenInList}}

        Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(New UserForm3)
        If DiaStat <> 1 Then Exit Sub
        For Page As Integer = 0 To UBound(PageLists)
            If DefResetOption <> "1" Or Page = DefTabNum Then
                For Each Box As ComboBox In PageLists(Page)
                    Box.Items.Clear()
                Next
            End If
        Next
        If DefResetOption = "1" Then
            ' Reset to default values only the active page
            ReadDefaultValues(2 ^ DefTabNum)
            Select Case DefTabNum
                Case 0
                    FillPage1()
                Case 1
                    FillPage2()
                Case 2
                    FillPage3()
                Case 3
                    FillPage4()
                Case 4
                    FillPage5()
            End Select
        Else
            ReadDefaultValues(PageBits)
            FillAllPages()
        End If
    End Sub

End Class
