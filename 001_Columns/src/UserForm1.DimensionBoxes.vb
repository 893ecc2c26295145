' Keeps the form's dimension text boxes and insertion-point options in step with the shared Cfg
' object. Each Validating handler parses its box with Val and does nothing unless that number
' differs from its cell in Cfg.ColDims. When it differs, CheckColumnDim decides whether to reject
' the text: a rejection cancels validation, shows the stored value again and selects it. An
' accepted value is written into Cfg.ColDims, most handlers then call UpdateColDims, and the box
' text is rewritten through TextUtilities.UserFormat. The first ColDims index follows the box
' prefix (O 0, G 1, C 2, T 3, Z 4, P 5), and the second index is the box number.
Imports VALLALOR_05

Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes 5 into ColInsNode(5) on every change of checked state without testing Checked, so
    ''' losing the check writes 5 as well. The slot keeps whatever value the last of the three
    ''' pInsPoint handlers to run wrote.
    ''' </summary>
    Private Sub pInsPoint5_CheckedChanged(sender As Object, e As EventArgs) Handles pInsPoint5.CheckedChanged
        Cfg.ColInsNode(5) = 5
    End Sub

    ''' <summary>
    ''' Shares ColInsNode(5) with the pInsPoint5 and pInsPoint7 handlers and differs from them only
    ''' in the value written, 6.
    ''' </summary>
    Private Sub pInsPoint6_CheckedChanged(sender As Object, e As EventArgs) Handles pInsPoint6.CheckedChanged
        Cfg.ColInsNode(5) = 6
    End Sub

    ''' <summary>
    ''' Writes 7 into the same shared ColInsNode(5) slot, again whether the control became checked
    ''' or unchecked.
    ''' </summary>
    Private Sub pInsPoint7_CheckedChanged(sender As Object, e As EventArgs) Handles pInsPoint7.CheckedChanged
        Cfg.ColInsNode(5) = 7
    End Sub

    ''' <summary>
    ''' Validating runs as the box is about to give up focus. This box edits row 0, column 1 of
    ''' Cfg.ColDims.
    ''' </summary>
    Private Sub ODim1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ODim1.Validating
        Dim TextVal As String = ODim1.Text
        ' Val reads the leading number and ignores what follows, and it gives 0 for empty text, so
        ' "250mm" counts as 250 and a blank box counts as 0. If that number equals the stored one,
        ' nothing runs: with 250 stored, the text "250.0" is left exactly as typed, unformatted.
        If Val(TextVal) <> Cfg.ColDims(0, 1) Then
            ' CheckColumnDim gets the raw text, not Val's number, plus the cell indexes. Its True
            ' means reject and goes straight into e.Cancel, which holds focus in this box until a
            ' value passes.
            e.Cancel = CheckColumnDim(TextVal, 0, 1)
            If e.Cancel Then
                With ODim1
                    ' Rejected input is thrown away and the box shows the stored value again,
                    ' formatted by the same UserFormat call with 1 that the accept path uses.
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(0, 1), 1)
                    .Focus()
                    .SelectionStart = 0
                    ' Selecting the whole restored text lets the next keystroke replace it instead
                    ' of appending to it.
                    .SelectionLength = Len(.Text)
                End With
            Else
                ' The box text has not changed since TextVal was read, so this is the same number
                ' that was compared. Storing it before UpdateColDims means that call runs with the
                ' new value already in Cfg.
                Cfg.ColDims(0, 1) = Val(ODim1.Text)
                UpdateColDims()
                ' Formats from the parsed number, not the typed text, so an entry such as "250mm"
                ' is shown back as the formatted 250.
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ODim1.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits Cfg.ColDims(0, 2), the second box of row 0, by the same steps as the ODim1 handler.
    ''' </summary>
    Private Sub ODim2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ODim2.Validating
        Dim TextVal As String = ODim2.Text
        ' With 40 stored, the text "40" exits here at once, while "45" moves on to CheckColumnDim
        ' with indexes 0 and 2.
        If Val(TextVal) <> Cfg.ColDims(0, 2) Then
            e.Cancel = CheckColumnDim(TextVal, 0, 2)
            If e.Cancel Then
                With ODim2
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(0, 2), 1)
                    .Focus()
                    .SelectionStart = 0
                    ' Len counts the characters of the restored text, so the selection covers all
                    ' of it.
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(0, 2) = Val(ODim2.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ODim2.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' From here on, each handler names its cell once in index1 and index2, so the comparison, the
    ''' check, the restore and the store all address the same cell, here (1, 1).
    ''' </summary>
    Private Sub GDim1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GDim1.Validating
        Dim index1 As Integer = 1
        Dim index2 As Integer = 1
        Dim TextVal As String = GDim1.Text
        ' A cancelled edit leaves Cfg unchanged, so the next Validating of this box compares
        ' against the same stored value.
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With GDim1
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(GDim1.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                GDim1.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 1, column 2 of Cfg.ColDims.
    ''' </summary>
    Private Sub GDim2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GDim2.Validating
        Dim index1 As Integer = 1
        Dim index2 As Integer = 2
        Dim TextVal As String = GDim2.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With GDim2
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(GDim2.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                GDim2.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 1, column 3 of Cfg.ColDims.
    ''' </summary>
    Private Sub GDim3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GDim3.Validating
        Dim index1 As Integer = 1
        Dim index2 As Integer = 3
        Dim TextVal As String = GDim3.Text
        ' Typed "abc" parses to 0, so if the stored value is not 0 the text still reaches
        ' CheckColumnDim, which alone decides whether it stands.
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With GDim3
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(GDim3.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                GDim3.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 1, column 4, the highest column that row 1 reaches in these handlers.
    ''' </summary>
    Private Sub GDim4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GDim4.Validating
        Dim index1 As Integer = 1
        Dim index2 As Integer = 4
        Dim TextVal As String = GDim4.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With GDim4
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(GDim4.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                GDim4.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 2, column 1. It is the only row 2 box handled here.
    ''' </summary>
    Private Sub CDim1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CDim1.Validating
        Dim index1 As Integer = 2
        Dim index2 As Integer = 1
        Dim TextVal As String = CDim1.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            ' The indexes passed with the text are the same pair that is later used to store or
            ' restore the value.
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With CDim1
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(CDim1.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                CDim1.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 3, column 1. Row 3 runs from column 1 to column 6 across the TDim handlers.
    ''' </summary>
    Private Sub TDim1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TDim1.Validating
        Dim index1 As Integer = 3
        Dim index2 As Integer = 1
        Dim TextVal As String = TDim1.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With TDim1
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(TDim1.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                TDim1.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 3, column 2 of Cfg.ColDims.
    ''' </summary>
    Private Sub TDim2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TDim2.Validating
        Dim index1 As Integer = 3
        Dim index2 As Integer = 2
        Dim TextVal As String = TDim2.Text
        ' With 12.5 stored, the text "12.50" parses to 12.5 and is equal, so there is no check and
        ' no reformat.
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With TDim2
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(TDim2.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                TDim2.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 3, column 3 of Cfg.ColDims.
    ''' </summary>
    Private Sub TDim3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TDim3.Validating
        Dim index1 As Integer = 3
        Dim index2 As Integer = 3
        Dim TextVal As String = TDim3.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With TDim3
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(TDim3.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                TDim3.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 3, column 4 of Cfg.ColDims.
    ''' </summary>
    Private Sub TDim4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TDim4.Validating
        Dim index1 As Integer = 3
        Dim index2 As Integer = 4
        Dim TextVal As String = TDim4.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With TDim4
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(TDim4.Text)
                ' TextVal still holds the typed text here, so Val(TextVal) gives the same number
                ' that was just stored.
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                TDim4.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 3, column 5 of Cfg.ColDims.
    ''' </summary>
    Private Sub TDim5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TDim5.Validating
        Dim index1 As Integer = 3
        Dim index2 As Integer = 5
        Dim TextVal As String = TDim5.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With TDim5
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(TDim5.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                TDim5.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 3, column 6, the highest column index used by any handler here.
    ''' </summary>
    Private Sub TDim6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TDim6.Validating
        Dim index1 As Integer = 3
        Dim index2 As Integer = 6
        Dim TextVal As String = TDim6.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With TDim6
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(TDim6.Text)
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                TDim6.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 4 begins here. Its six ZDim handlers cover columns 1 to 6 by the same steps as row 3.
    ''' </summary>
    Private Sub ZDim1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ZDim1.Validating
        Dim index1 As Integer = 4
        Dim index2 As Integer = 1
        Dim TextVal As String = ZDim1.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            ' e.Cancel is set only on this branch. When the number is unchanged, it is left as the
            ' event supplied it.
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With ZDim1
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(ZDim1.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ZDim1.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 4, column 2 of Cfg.ColDims.
    ''' </summary>
    Private Sub ZDim2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ZDim2.Validating
        Dim index1 As Integer = 4
        Dim index2 As Integer = 2
        Dim TextVal As String = ZDim2.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With ZDim2
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(ZDim2.Text)
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ZDim2.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 4, column 3 of Cfg.ColDims.
    ''' </summary>
    Private Sub ZDim3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ZDim3.Validating
        Dim index1 As Integer = 4
        Dim index2 As Integer = 3
        Dim TextVal As String = ZDim3.Text
        ' Text such as "7.5 x 2" parses to 7.5, because Val stops at the first character that
        ' cannot continue a number.
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With ZDim3
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(ZDim3.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ZDim3.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 4, column 4 of Cfg.ColDims.
    ''' </summary>
    Private Sub ZDim4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ZDim4.Validating
        Dim index1 As Integer = 4
        Dim index2 As Integer = 4
        Dim TextVal As String = ZDim4.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With ZDim4
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(ZDim4.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ZDim4.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 4, column 5 of Cfg.ColDims.
    ''' </summary>
    Private Sub ZDim5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ZDim5.Validating
        Dim index1 As Integer = 4
        Dim index2 As Integer = 5
        Dim TextVal As String = ZDim5.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With ZDim5
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(ZDim5.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ZDim5.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 4, column 6 of Cfg.ColDims.
    ''' </summary>
    Private Sub ZDim6_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ZDim6.Validating
        Dim index1 As Integer = 4
        Dim index2 As Integer = 6
        Dim TextVal As String = ZDim6.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With ZDim6
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(ZDim6.Text)
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                ZDim6.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 5 begins here. Its PDim handlers cover columns 1 to 4.
    ''' </summary>
    Private Sub PDim1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PDim1.Validating
        Dim index1 As Integer = 5
        Dim index2 As Integer = 1
        Dim TextVal As String = PDim1.Text
        ' With 600 stored, typing "600" and tabbing away changes nothing, while "650" goes to
        ' CheckColumnDim with (5, 1) and, if accepted, becomes the new ColDims(5, 1).
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With PDim1
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(PDim1.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                PDim1.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 5, column 2 of Cfg.ColDims.
    ''' </summary>
    Private Sub PDim2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PDim2.Validating
        Dim index1 As Integer = 5
        Dim index2 As Integer = 2
        Dim TextVal As String = PDim2.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With PDim2
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(PDim2.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                PDim2.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 5, column 3 of Cfg.ColDims.
    ''' </summary>
    Private Sub PDim3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PDim3.Validating
        Dim index1 As Integer = 5
        Dim index2 As Integer = 3
        Dim TextVal As String = PDim3.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With PDim3
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                Cfg.ColDims(index1, index2) = Val(PDim3.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                PDim3.Text = TextVal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 5, column 4, the last cell handled in this part of the form.
    ''' </summary>
    Private Sub PDim4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PDim4.Validating
        Dim index1 As Integer = 5
        Dim index2 As Integer = 4
        Dim TextVal As String = PDim4.Text
        If Val(TextVal) <> Cfg.ColDims(index1, index2) Then
            e.Cancel = CheckColumnDim(TextVal, index1, index2)
            If e.Cancel Then
                With PDim4
                    .Text = TextUtilities.UserFormat(Cfg.ColDims(index1, index2), 1)
                    .Focus()
                    .SelectionStart = 0
                    .SelectionLength = Len(.Text)
                End With
            Else
                ' Stores before UpdateColDims, as in the other handlers, so that call sees this
                ' cell's new value.
                Cfg.ColDims(index1, index2) = Val(PDim4.Text)
                UpdateColDims()
                TextVal = TextUtilities.UserFormat(Val(TextVal), 1)
                PDim4.Text = TextVal
            End If
        End If
    End Sub

End Class
