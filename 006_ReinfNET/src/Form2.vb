''' <summary>
''' Lets the user choose which of four partial-length changes and three total-length changes apply,
''' using check boxes that mirror bits of two shared string settings. On load, the settings are
''' decoded into the boxes and into two integer counters. After that, each box's CheckedChanged
''' handler adds or subtracts its bit weight, and OK writes the counters back through UserFormat
''' before closing. The counters stay in step only because CheckedChanged fires on real state
''' changes, so each addition is later undone by exactly one subtraction.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Sum of the weights 1, 2, 4 and 8 of the checked partial-length boxes. The handlers update it
    ''' step by step; it is never recomputed from the boxes.
    ''' </summary>
    Private SlenBits As Integer
    ''' <summary>
    ''' Same idea for the three total-length boxes, with weights 1, 2 and 4.
    ''' </summary>
    Private TotLenBits As Integer

    ''' <summary>
    ''' Decodes each stored value by masking one bit per box. For example, 5 (binary 101) checks
    ''' SlenCheck1 and SlenCheck3 and clears the others. Setting Checked here fires the handlers
    ''' below, which also change the counters.
    ''' </summary>
    Private Sub FillPage2a()
        '
        'Μεταβολή επιμέρους μήκους
        '
        Dim bits As Integer = CInt(Val(ReactSlenBits))
        '
        If (bits And 1) = 1 Then
            SlenCheck1.Checked = True
        Else
            SlenCheck1.Checked = False
        End If
        '
        If (bits And 2) = 2 Then
            SlenCheck2.Checked = True
        Else
            SlenCheck2.Checked = False
        End If
        '
        If (bits And 4) = 4 Then
            SlenCheck3.Checked = True
        Else
            SlenCheck3.Checked = False
        End If
        '
        If (bits And 8) = 8 Then
            SlenCheck4.Checked = True
        Else
            SlenCheck4.Checked = False
        End If
        '
        'Μεταβολή συνολικού μήκους
        '
        bits = CInt(Val(ReactTotLenBits))
        '
        If (bits And 1) = 1 Then
            TotLenCheck1.Checked = True
        Else
            TotLenCheck1.Checked = False
        End If
        '
        If (bits And 2) = 2 Then
            TotLenCheck2.Checked = True
        Else
            TotLenCheck2.Checked = False
        End If
        '
        If (bits And 4) = 4 Then
            TotLenCheck3.Checked = True
        Else
            TotLenCheck3.Checked = False
        End If
        '
        OK.Focus()
        '
    End Sub

    ''' <summary>
    ''' Adds the weight when the box becomes checked and removes it when it is cleared. Because the
    ''' event fires only on an actual change, no box is ever counted twice.
    ''' </summary>
    Private Sub SlenCheck1_CheckedChanged(sender As Object, e As EventArgs) Handles SlenCheck1.CheckedChanged
        '
        If SlenCheck1.Checked = True Then
            SlenBits += 1
        Else
            SlenBits -= 1
        End If
        '
    End Sub

    Private Sub SlenCheck2_CheckedChanged(sender As Object, e As EventArgs) Handles SlenCheck2.CheckedChanged
        '
        If SlenCheck2.Checked = True Then
            SlenBits += 2
        Else
            SlenBits -= 2
        End If
        '
    End Sub

    Private Sub SlenCheck3_CheckedChanged(sender As Object, e As EventArgs) Handles SlenCheck3.CheckedChanged
        '
        If SlenCheck3.Checked = True Then
            SlenBits += 4
        Else
            SlenBits -= 4
        End If
        '
    End Sub

    Private Sub SlenCheck4_CheckedChanged(sender As Object, e As EventArgs) Handles SlenCheck4.CheckedChanged
        '
        If SlenCheck4.Checked = True Then
            SlenBits += 8
        Else
            SlenBits -= 8
        End If
        '
    End Sub

    Private Sub SlenAll_Click(sender As Object, e As EventArgs) Handles SlenAll.Click
        '
        Dim value As Boolean = True
        SlenCheck1.Checked = value
        SlenCheck2.Checked = value
        SlenCheck3.Checked = value
        SlenCheck4.Checked = value
        ' Assigned outright after the boxes change, so the counter ends at 15 whatever the
        ' handlers added on the way.
        SlenBits = 15
        '
    End Sub

    Private Sub SlenNone_Click(sender As Object, e As EventArgs) Handles SlenNone.Click
        '
        Dim value As Boolean = False
        SlenCheck1.Checked = value
        SlenCheck2.Checked = value
        SlenCheck3.Checked = value
        SlenCheck4.Checked = value
        SlenBits = 0
        '
    End Sub

    Private Sub TotLenCheck1_CheckedChanged(sender As Object, e As EventArgs) Handles TotLenCheck1.CheckedChanged
        '
        If TotLenCheck1.Checked = True Then
            TotLenBits += 1
        Else
            TotLenBits -= 1
        End If
        '
    End Sub

    Private Sub TotLenCheck2_CheckedChanged(sender As Object, e As EventArgs) Handles TotLenCheck2.CheckedChanged
        '
        If TotLenCheck2.Checked = True Then
            TotLenBits += 2
        Else
            TotLenBits -= 2
        End If
        '
    End Sub

    Private Sub TotLenCheck3_CheckedChanged(sender As Object, e As EventArgs) Handles TotLenCheck3.CheckedChanged
        '
        If TotLenCheck3.Checked = True Then
            TotLenBits += 4
        Else
            TotLenBits -= 4
        End If
        '
    End Sub

    Private Sub TotLenAll_Click(sender As Object, e As EventArgs) Handles TotLenAll.Click
        '
        Dim value As Boolean = True
        TotLenCheck1.Checked = True
        TotLenCheck2.Checked = True
        TotLenCheck3.Checked = True
        ' As in SlenAll_Click, the fixed 7 replaces whatever the three handlers summed.
        TotLenBits = 7
        '
    End Sub

    Private Sub TotLenNone_Click(sender As Object, e As EventArgs) Handles TotLenNone.Click
        '
        Dim value As Boolean = False
        TotLenCheck1.Checked = value
        TotLenCheck2.Checked = value
        TotLenCheck3.Checked = value
        TotLenBits = 0
        '
    End Sub

    ''' <summary>
    ''' Turns the counters back into the shared settings, which FillPage2a decodes the next time
    ''' this form loads.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        '
        ReactSlenBits = UserFormat(SlenBits, 0)
        ReactTotLenBits = UserFormat(TotLenBits, 0)
        Me.Close()
        '
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        FillPage2a()
        '
        SlenBits = CInt(Val(ReactSlenBits))
        TotLenBits = CInt(Val(ReactTotLenBits))
        '
    End Sub

End Class
