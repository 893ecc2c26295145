''' <summary>
''' Shows the results of a bar check in five list boxes, one for each of the arrays Xnums0 to
''' Xnums4, all filled when the form loads. The OK button only closes the form.
''' </summary>
Public Class FormReport1
#Region "ΠΡΟΕΤΟΙΜΑΣΙΑ ΠΑΡΑΘΥΡΟΥ"
    Private Sub FormReport1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim nx, n As Integer, txt As String
#Region "Αποτελέσματα ελέγχου"
        '---- Xnums0 : OK
        n = UBound(Xnums0)
        ' Only this box is emptied before filling. The other four keep any items already in them,
        ' so they gain duplicate rows if the form loads again.
        Lbox0.Items.Clear()
        If n > 0 Then
            ' Indices 0 to UBound−1 are listed and the element at the upper bound is left out. For
            ' example, UBound 3 adds indices 0, 1 and 2, and UBound 0 adds nothing. The same loop
            ' shape fills every box below.
            For nx = 0 To n - 1
                txt = Xnums0(nx)
                Lbox0.Items.Add(txt)
            Next
        End If
        '------------------------------------------------------------------------
        '---- Xnums1 : Ράβδοι μόνο με Αντίγραφα 
        n = UBound(Xnums1)
        If n > 0 Then
            For nx = 0 To n - 1
                txt = Xnums1(nx)
                Lbox1.Items.Add(txt)
            Next
        End If
        '------------------------------------------------------------------------
        '---- Xnums2 : Ράβδοι μόνο με Αναπτύγματα
        n = UBound(Xnums2)
        If n > 0 Then
            For nx = 0 To n - 1
                txt = Xnums2(nx)
                Lbox2.Items.Add(txt)
            Next
        End If
        '------------------------------------------------------------------------
        '---- Xnums3 : Ράβδοι με λάθη που διορθώθηκαν
        n = UBound(Xnums3)
        If n > 0 Then
            For nx = 0 To n - 1
                txt = Xnums3(nx)
                Lbox3.Items.Add(txt)
            Next
        End If
        '------------------------------------------------------------------------
        '---- Xnums4 : Ράβδοι με λάθη που αγνοήθηκαν!
        n = UBound(Xnums4)
        If n > 0 Then
            For nx = 0 To n - 1
                txt = Xnums4(nx)
                Lbox4.Items.Add(txt)
            Next
        End If
#End Region
    End Sub
#End Region

#Region "OK Button"
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Close()
    End Sub
#End Region


End Class
