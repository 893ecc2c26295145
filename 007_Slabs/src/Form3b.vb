''' <summary>
''' Dialog that edits the dimensions of one entry in the shared PlastTypeList array, or builds a new
''' entry from an existing one when RenveriaTypeCreation is set. Load takes the entry at index
''' GlobalInt as the starting values and keeps it in TempPtype, so each Validating handler can
''' restore a field's earlier text when its input is rejected. OK writes the fields back into the
''' list, either appending or overwriting, then calls SavePredefinedTypes. RenveriaRet tells the
''' caller whether OK (1) or Cancel (0) closed the form.
''' </summary>
Public Class Form3b

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click

        Dim j As Integer
        Dim NewPtype As PlastTypes

        With Me

            ' In edit mode the number in TypeNumber picks the slot that is overwritten; in
            ' creation mode it is only stored in Ptype.
            j = Val(.TypeNumber.Text)

            NewPtype.AxLength = Val(.Laxis.Text)
            NewPtype.Bheight = Val(.hb.Text)
            NewPtype.Blen = Val(.Blen.Text)
            NewPtype.BmLength = Val(.Bmlen.Text)
            NewPtype.FilRad = Val(.Radius.Text)
            NewPtype.Ptype = Val(.TypeNumber.Text)
            NewPtype.Desc = .Comment.Text

        End With

        ' Creation adds one slot after the current upper bound. For example, UBound 4 grows the
        ' array to 0..5 and fills slot 5, the number Load displayed.
        If RenveriaTypeCreation Then
            Dim i As Integer = UBound(PlastTypeList)
            ReDim Preserve PlastTypeList(i + 1)
            PlastTypeList(i + 1) = NewPtype

        Else
            PlastTypeList(j) = NewPtype

        End If

        ' Saving comes after the array change, so the saved list includes the new or edited entry.
        SavePredefinedTypes()

        RenveriaRet = 1

        Me.Close()


    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click

        RenveriaRet = 0
        Me.Close()


    End Sub

    Private Sub Laxis_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Laxis.Validating

        Dim LastMeasure As String = UserFormat(TempPtype.AxLength, 1)
        Dim s1 As String = Laxis.Text
        ' A True result from CheckTextboxValue cancels leaving the box and restores the TempPtype
        ' value; otherwise the text is rewritten through UserFormat with one decimal.
        e.Cancel = CheckTextboxValue(s1, 1, 50, 120, 1)
        If e.Cancel Then
            Laxis.Text = LastMeasure
        Else
            Laxis.Text = UserFormat(Val(s1), 1)
        End If


    End Sub

    Private Sub Blen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Blen.Validating

        Dim reschk As Boolean
        Dim LastMeasure As String = UserFormat(TempPtype.Blen, 1)
        Dim s1$ = Blen.Text


        ' The width must stay below half of the current Laxis text; for example, Laxis 60 rejects
        ' 30 and above. This branch reverts the text without setting e.Cancel.
        If Val(s1) >= 0.5 * Val(Laxis.Text) Then
            MsgBox("Λάθος: η τιμή που έχετε δώσει για το πλάτος της δοκίδας" & Chr(13) &
                    "είναι πολύ μεγάλη σε σύγκριση με την αξονική απόσταση των δοκίδων!", vbCritical)
            reschk = False
        Else

            e.Cancel = CheckTextboxValue(s1, 1, 8, 30, 1)

            If e.Cancel Then
                reschk = False
            Else
                reschk = True
            End If

        End If

        If reschk Then
            Blen.Text = UserFormat(Val(s1), 1)
        Else
            Blen.Text = LastMeasure
        End If

    End Sub

    Private Sub Bmlen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Bmlen.Validating

        Dim reschk As Boolean
        Dim LastMeasure As String = UserFormat(TempPtype.BmLength, 1)
        Dim s1$ = Bmlen.Text


        ' Bmlen must be strictly greater than the Blen text currently shown; for example, Blen 12
        ' rejects 12 and accepts 12.5 if CheckTextboxValue also passes.
        If Val(s1) <= Val(Blen.Text) Then
            MsgBox("Λάθος: η τιμή που έχετε δώσει για το Μέσο πλάτος της δοκίδας" & Chr(13) &
                    "είναι πολύ μικρή σε σύγκριση με το Κάτω πλάτος της δοκίδας!", vbCritical)
            reschk = False
        Else

            e.Cancel = CheckTextboxValue(s1, 1, 10, 30, 1)

            If e.Cancel Then
                reschk = False
            Else
                reschk = True
            End If

        End If

        If reschk Then
            Bmlen.Text = UserFormat(Val(s1), 1)
        Else
            Bmlen.Text = LastMeasure
        End If


    End Sub

    Private Sub hb_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles hb.Validating

        Dim LastMeasure As String = UserFormat(TempPtype.Bheight, 1)
        Dim s1$ = hb.Text
        e.Cancel = CheckTextboxValue(s1, 1, 15, 60, 1)
        If e.Cancel Then
            hb.Text = LastMeasure
        Else
            hb.Text = UserFormat(Val(s1), 1)
        End If

    End Sub

    Private Sub Radius_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Radius.Validating

        Dim LastMeasure As String = UserFormat(TempPtype.FilRad, 1)
        Dim s1$ = Radius.Text
        e.Cancel = CheckTextboxValue(s1, 1, 0.5, 15, 1)
        If e.Cancel Then
            Radius.Text = LastMeasure
        Else
            Radius.Text = UserFormat(Val(s1), 1)
        End If

    End Sub

    ''' <summary>
    ''' Fills the dimension boxes from entry i and puts the index and description into the Frame1
    ''' caption, leaving TypeNumber and Comment unchanged.
    ''' </summary>
    Private Sub FillPlTypeData(ByVal i As Integer)

        With PlastTypeList(i)
            Bmlen.Text = UserFormat(.BmLength, 1)
            Blen.Text = UserFormat(.Blen, 1)
            hb.Text = UserFormat(.Bheight, 1)
            Laxis.Text = UserFormat(.AxLength, 1)
            Radius.Text = UserFormat(.FilRad, 1)
            Frame1.Text = "Διαστάσεις Τύπου " & UserFormat(i, 0) & "  ( " & .Desc & " )"
        End With

    End Sub

    Private Sub Form3b_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim j As Integer
        Dim Plt As New PlastTypes

        ' GlobalInt selects the entry that supplies the starting values, in both edit and creation
        ' mode.
        j = GlobalInt

        Plt = PlastTypeList(j)
        TempPtype = Plt              'Αποθήκευση σε TEMP για έλεγχο αλλαγών κατά το Validation

        ' In creation mode the displayed number is the next free index, so UBound 4 shows 5. Str
        ' adds a leading space, which Val ignores in OK_Click.
        If RenveriaTypeCreation Then
            j = (UBound(PlastTypeList) + 1)
        Else
            j = j
        End If

        Bmlen.Text = UserFormat(Plt.BmLength, 1)
        Blen.Text = UserFormat(Plt.Blen, 1)
        hb.Text = UserFormat(Plt.Bheight, 1)
        Laxis.Text = UserFormat(Plt.AxLength, 1)
        Radius.Text = UserFormat(Plt.FilRad, 1)
        TypeNumber.Text = Str(j)
        Comment.Text = Plt.Desc

        Plt = Nothing

    End Sub

End Class
