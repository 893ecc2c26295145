''' <summary>
''' Validates text typed for beam input and builds notices about beam numbering, using limits and
''' lists held in Cfg. Each numeric checker follows the same path: a non-numeric or non-positive
''' entry shows an error box, and a value outside the allowed band asks the user whether to keep it,
''' with No preselected. Anything else passes silently. The checkers return True to reject the entry
''' and False to accept it, so callers must treat True as failure. CheckNumber shows no box and only
''' returns message text built from Cfg's beam list and current beam number.
''' </summary>
Module CheckFunctions
    ''' <summary>
    ''' Ci equal to 1 takes the lower limit from Cfg.MinWidth, and any other value takes it from
    ''' Cfg.MinHeight. There is no upper limit here, and a value equal to the minimum passes without
    ''' a prompt.
    ''' </summary>
    Function CheckBeamDim(ByVal Text As String, ByVal ci As Integer) As Boolean
        ' Starts as rejected so every early Exit Function reports failure; only the accept
        ' branches set False.
        CheckBeamDim = True
        If Not IsNumeric(Text) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            Exit Function
        End If
        Dim quan As Double = Val(Text)
        Dim mindim As Double
        If ci = 1 Then
            mindim = Cfg.MinWidth
        Else
            mindim = Cfg.MinHeight
        End If
        If quan > 0 Then
            If quan < mindim Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μικρή: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                ' Yes keeps the too-small value and accepts it. No, the default button, falls
                ' through to return True and rejects it.
                If ans <> MsgBoxResult.No Then
                    CheckBeamDim = False
                    Exit Function
                End If
                Return True
            End If
            ' Reached only for positive values at or above the minimum: with mindim 20, input 25
            ' ends here as accepted.
            CheckBeamDim = False
        Else
            ' Zero and negative numbers land here and keep the initial True.
            MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
        End If
    End Function

    ''' <summary>
    ''' Full is only read here, despite being ByRef. An empty result means there is no notice to
    ''' show.
    ''' </summary>
    Function CheckNumber(ByRef Full As Boolean) As String
        CheckNumber = ""
        ' CheckNum decides whether the current number is compared against the list. A non-empty
        ' first entry marks the list as holding existing numbers.
        Dim CheckNum = False
        If Cfg.BeamNumList(0) <> "" Then
            CheckNum = True
        End If
        ' Comparison binds tighter than Not, so this means VbaColRet is not 10. In that case,
        ' unless Full is set, a number still equal to Cfg.InitNumber suppresses the check, and any
        ' other number forces it even when the list is empty.
        If Not Cfg.VbaColRet = 10 And Not Full Then
            If Cfg.BeamNumber = Cfg.InitNumber Then
                CheckNumber = ""
                CheckNum = False
            Else
                CheckNum = True
            End If
        End If
        If CheckNum Then
            If IsMember(Cfg.BeamNumList, Cfg.BeamNumber) Then
                CheckNumber = "Παρατήρηση: η δοκός " & Cfg.BeamNumber & " υπάρχει ήδη στο σχέδιο!!"
            Else
                If Cfg.BeamNumList(0) <> "" Then
                    CheckNumber = "Ανάμεσα στα υπάρχοντα δοκάρια ο μέγιστος αριθμός είναι "
                    ' The last element is reported as the highest, so the message depends on the
                    ' list's order.
                    CheckNumber += Cfg.BeamNumList(UBound(Cfg.BeamNumList))
                Else
                    CheckNumber = "Δεν βρέθηκαν block με αρίθμηση δοκών στο σχέδιο."
                End If
            End If
        Else
            ' With VbaColRet 10 and an empty list, the no-blocks notice is still returned;
            ' otherwise the result stays empty.
            If Cfg.VbaColRet = 10 Then
                CheckNumber = "Δεν βρέθηκαν block με αρίθμηση δοκών στο σχέδιο."
            End If
        End If
    End Function

    ''' <summary>
    ''' Matches the Latin capital A, the Greek capital Alpha and the Greek capital Phi; the first
    ''' two look alike but are different characters.
    ''' </summary>
    Function IsLetterHidden(ByRef Letter As String) As Boolean
        If Letter = "A" Or Letter = "Α" Or Letter = "Φ" Then
            IsLetterHidden = True
        Else
            IsLetterHidden = False
        End If
    End Function

    ''' <summary>
    ''' Accepts 5 to 20 inclusive without prompting, and outside that band the user confirms. For
    ''' "25", which exceeds 20, Yes returns False (accepted) and No returns True (rejected).
    ''' </summary>
    Function CheckDist(ByVal Text As String) As Boolean
        CheckDist = True
        If Not IsNumeric(Text) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            Exit Function
        End If
        Dim quan As Double = Val(Text)
        If quan > 0 Then
            If quan < 5 Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μικρή: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                If ans <> MsgBoxResult.No Then
                    CheckDist = False
                    Exit Function
                End If
                Return True
            End If
            If quan > 20 Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μεγάλη: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                If ans <> MsgBoxResult.No Then
                    CheckDist = False
                    Exit Function
                End If
                Return True
            End If
            CheckDist = False
        Else
            MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
        End If
    End Function

    ''' <summary>
    ''' Hflag picks the band: 0.2 to 10 when set, 2 to 20 otherwise. With Hflag False, 1.5 is below
    ''' 2 and triggers the confirmation, while 2 itself passes quietly.
    ''' </summary>
    Function CheckFactor(ByVal Text As String, ByVal Hflag As Boolean) As Boolean
        CheckFactor = True
        Dim quan As Double
        Dim MinQ As Double
        Dim MaxQ As Double
        If Hflag Then
            MinQ = 0.2
            MaxQ = 10
        Else
            MinQ = 2
            MaxQ = 20
        End If
        If Not IsNumeric(Text) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            Exit Function
        End If
        quan = Val(Text)
        If quan > 0 Then
            If quan < MinQ Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μικρή: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                If ans <> MsgBoxResult.No Then
                    CheckFactor = False
                    Exit Function
                End If
                Return True
            End If
            If quan > MaxQ Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μεγάλη: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                If ans <> MsgBoxResult.No Then
                    CheckFactor = False
                    Exit Function
                End If
                Return True
            End If
            CheckFactor = False
        Else
            MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
        End If
    End Function

    ''' <summary>
    ''' The band is 0.25 to 9 inclusive. An input of 0.1 prompts as too small, 9 passes quietly, and
    ''' 9.5 prompts as too large.
    ''' </summary>
    Function CheckLength(ByVal Text As String) As Boolean
        CheckLength = True
        If Not IsNumeric(Text) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            Exit Function
        End If
        Dim quan As Double = Val(Text)
        If quan > 0 Then
            If quan < 0.25 Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μικρή: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                If ans <> MsgBoxResult.No Then
                    CheckLength = False
                    Exit Function
                End If
                Return True
            End If
            If quan > 9 Then
                Dim ans As MsgBoxResult = MsgBox("Η τιμή που έχετε δώσει είναι πολύ μεγάλη: " & UserFormat(quan, 1) & " cm!" _
                & ControlChars.Cr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;", _
                                                 MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                If ans <> MsgBoxResult.No Then
                    CheckLength = False
                    Exit Function
                End If
                Return True
            End If
            CheckLength = False
        Else
            MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
        End If
    End Function
End Module
