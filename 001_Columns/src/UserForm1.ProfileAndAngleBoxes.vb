Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    Private Sub PDim5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PDim5.Validating
        Dim NewText As String
        Dim Col As Integer
        Dim row As Integer

        row = 5
        Col = 5

        NewText = PDim5.Text

        ' Val compares only the number parsed from the text, so an unchanged value skips checking,
        ' storing and reformatting, and leaves e.Cancel false.
        If (Val(NewText) <> Cfg.ColDims(row, Col)) Then
            ' CheckColumnDim returning True means the value is rejected, and the user stays in
            ' this box.
            e.Cancel = CheckColumnDim(NewText, row, Col)
            If e.Cancel Then
                With PDim5
                    .Text = UserFormat(Cfg.ColDims(row, Col), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                ' The value is stored before UpdateColDims so that the refresh reads the new
                ' dimension.
                Cfg.ColDims(row, Col) = Val(PDim5.Text)

                UpdateColDims()

                NewText = UserFormat(Val(NewText), 1)

                PDim5.Text = NewText
            End If
        End If
    End Sub

    Private Sub PDim6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PDim6.Validating
        Dim NewText As String
        Dim Col As Integer
        Dim row As Integer

        row = 5
        Col = 6

        NewText = PDim6.Text

        If (Val(NewText) <> Cfg.ColDims(row, Col)) Then
            e.Cancel = CheckColumnDim(NewText, row, Col)
            If e.Cancel Then
                With PDim6
                    .Text = UserFormat(Cfg.ColDims(row, Col), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(row, Col) = Val(PDim6.Text)

                UpdateColDims()

                NewText = UserFormat(Val(NewText), 1)

                PDim6.Text = NewText
            End If
        End If
    End Sub

    Private Sub Angle_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Angle.Validating
        Dim NewText As String

        NewText = Angle.Text

        ' Non-numeric text is rejected here, so Atof only ever receives text that IsNumeric
        ' accepts.
        If (Not IsNumeric(NewText)) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            e.Cancel = True
            With Angle
                .Text = TrailZero(Cfg.ColAngle)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            e.Cancel = False
            Cfg.ColAngle = Atof(NewText)
            Angle.Text = TrailZero(Cfg.ColAngle)
            ' Dimensions are refreshed only while the first MultiPage1 page is selected; otherwise
            ' only the angle is stored.
            If MultiPage1.SelectedIndex = 0 Then UpdateColDims()
        End If
    End Sub

End Class
