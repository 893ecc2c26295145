' Checks edits to four profile-dimension text boxes and an angle box before focus can leave them.
' Each dimension handler is tied to one fixed cell of ColDims: column 5, rows 3 to 6. It asks
' CheckColumnDim about the new value only when that value differs from the stored one. A True
' result cancels the edit, restores the stored number and selects it; otherwise the value is
' stored and the box is reformatted with UserFormat. The angle handler accepts any numeric text
' into ColAngle and writes it back through TrailZero.
Imports System.ComponentModel
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PDim3 edits ColDims(5, 3).
    ''' </summary>
    Private Sub PDim3_Validating(sender As Object, e As CancelEventArgs) Handles PDim3.Validating
        ' Διαστάσεις Υποστυλώματος
        Dim col, row As Integer
        Dim S As String
        col = 5 : row = 3
        S = PDim3.Text
        ' Val reads only the leading number, so "12abc" compares as 12. An unchanged value skips
        ' the check entirely, so reformatting the box never triggers CheckColumnDim again.
        If Val(S) <> ColDims(col, row) Then
            e.Cancel = CheckColumnDim(S, col, row)
            If e.Cancel Then
                ' Επαναφορά παλιάς τιμής
                With PDim3
                    ' Selecting the whole restored text lets the user type over it at once, and
                    ' the cancelled event keeps focus in the box.
                    .Text = UserFormat(ColDims(col, row), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                ' The value is stored before the box is reformatted, so the next Validating pass
                ' sees equal values and does nothing.
                ColDims(col, row) = Val(PDim3.Text)
                S = UserFormat(Val(S), 1)
                PDim3.Text = S
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PDim3, for ColDims(5, 4).
    ''' </summary>
    Private Sub PDim4_Validating(sender As Object, e As CancelEventArgs) Handles PDim4.Validating
        ' Διαστάσεις Υποστυλώματος
        Dim col, row As Integer
        Dim S As String
        col = 5 : row = 4
        S = PDim4.Text
        If Val(S) <> ColDims(col, row) Then
            e.Cancel = CheckColumnDim(S, col, row)
            If e.Cancel Then
                ' Επαναφορά παλιάς τιμής
                With PDim4
                    .Text = UserFormat(ColDims(col, row), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                ColDims(col, row) = Val(PDim4.Text)
                S = UserFormat(Val(S), 1)
                PDim4.Text = S
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PDim3, for ColDims(5, 5).
    ''' </summary>
    Private Sub PDim5_Validating(sender As Object, e As CancelEventArgs) Handles PDim5.Validating
        ' Διαστάσεις Υποστυλώματος
        Dim col, row As Integer
        Dim S As String
        col = 5 : row = 5
        S = PDim5.Text
        If Val(S) <> ColDims(col, row) Then
            e.Cancel = CheckColumnDim(S, col, row)
            If e.Cancel Then
                ' Επαναφορά παλιάς τιμής
                With PDim5
                    .Text = UserFormat(ColDims(col, row), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                ColDims(col, row) = Val(PDim5.Text)
                S = UserFormat(Val(S), 1)
                PDim5.Text = S
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PDim3, for ColDims(5, 6).
    ''' </summary>
    Private Sub PDim6_Validating(sender As Object, e As CancelEventArgs) Handles PDim6.Validating
        ' Διαστάσεις Υποστυλώματος
        Dim col, row As Integer
        Dim S As String
        col = 5 : row = 6
        S = PDim6.Text
        If Val(S) <> ColDims(col, row) Then
            e.Cancel = CheckColumnDim(S, col, row)
            If e.Cancel Then
                ' Επαναφορά παλιάς τιμής
                With PDim6
                    .Text = UserFormat(ColDims(col, row), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                ColDims(col, row) = Val(PDim6.Text)
                S = UserFormat(Val(S), 1)
                PDim6.Text = S
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the dimension boxes, the angle has no range check and no test for an unchanged value:
    ''' any numeric text is accepted.
    ''' </summary>
    Private Sub Angle_Validating(sender As Object, e As CancelEventArgs) Handles Angle.Validating
        Dim S As String = Angle.Text
        ' Non-numeric text is refused and the box reverts to the last accepted ColAngle.
        If Not IsNumeric(S) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            e.Cancel = True
            With Angle
                ' Επαναφορά παλιάς τιμής
                .Text = TrailZero(ColAngle)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
            Exit Sub
        End If
        e.Cancel = False
        ' The shown text is rebuilt from the parsed ColAngle, so the box always shows the stored
        ' angle's formatting and not the raw input.
        ColAngle = Atof(S)
        Angle.Text = TrailZero((ColAngle))
    End Sub

End Class
