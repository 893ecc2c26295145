''' <summary>
''' Checks a column or pier number typed by the user against the numbers already found in the
''' drawing, and supplies small letter-classification helpers. CheckNumber calls IsLetterPier on the
''' shared LastLetter to choose between the pier list and the column list. It then calls IsMember to
''' report either a duplicate or the largest existing number as a Greek message, and returns an
''' empty string when there is nothing to report. PierUpdateCheck shows a modal confirmation dialog
''' when the shared PierRfConf flag is set and returns the shared PierRfUpd flag. Apart from Full,
''' every input comes from shared variables outside this module.
''' </summary>
Module CheckFunctions
    '==============================================================================================================
    Public Function CheckNumber(ByRef Full As Boolean) As String
        ' Retvar1 is the message returned, and an empty string means nothing to report. Retvar2
        ' decides whether the duplicate check runs at all.
        Dim Retvar1 As String
        Dim Retvar2 As Boolean
        Dim Ret1 As Boolean
        Dim Ret2 As Boolean
        Dim IsPort As Boolean
        '------------------------------------------------- current column
        'returns any error message
        '--------------------------------------------------
        Retvar1 = ""
        Retvar2 = False
        Ret1 = False
        Ret2 = False
        '-----------------------------------------------------------
        IsPort = False
        ' A pier letter counts only while PierNumbers is on; otherwise the column list is used
        ' even for a pier letter. Retvar2 starts True when the chosen list's first entry is
        ' non-empty, that is, when the list holds numbers.
        If IsLetterPier(LastLetter) And PierNumbers = True Then
            IsPort = True
            If (PierNumList(0) <> "") Then
                Retvar2 = True
            Else
                Retvar2 = False
            End If
        Else
            If (ColNumList(0) <> "") Then
                Retvar2 = True
            Else
                Retvar2 = False
            End If
        End If
        '-----------------------
        If Not (VbaColRet = 10) And Full = False Then
            If ColNumber = InitNumber Then
                'not exist 1 existing column
                Retvar1 = ""
                Retvar2 = False
            Else
                Retvar2 = True
            End If
        End If
        '-------------------------------------------
        '--------------------------------------------------------2) Update Num
        If Retvar2 = True Then
            '
            If IsPort = True Then
                ' The lookup uses the same list that set IsPort, so a pier number is never
                ' reported as a duplicate of a column number or the reverse.
                Ret1 = IsMember(PierNumList, ColNumber)
            Else
                Ret1 = IsMember(ColNumList, ColNumber)
            End If
            '
            If Ret1 = True Then
                If IsPort = True Then
                    Retvar1 = "Παρατήρηση: το τοιχίο " + ColNumber + " υπάρχει ήδη στο σχέδιο!!"
                Else
                    Retvar1 = "Παρατήρηση: η κολώνα " + ColNumber + " υπάρχει ήδη στο σχέδιο!!"
                End If
            Else
                If IsPort = True Then
                    If (PierNumList(0) <> "") Then
                        Retvar1 = "Ανάμεσα στα υπάρχοντα τοιχία ο μέγιστος αριθμός είναι "
                        ' The last entry is reported as the largest, which holds only while the
                        ' list is kept in ascending order.
                        Retvar1 = Retvar1 + PierNumList(UBound(PierNumList))
                    Else
                        Retvar1 = "Δεν βρέθηκαν block με αρίθμηση τοιχίων στο σχέδιο."
                    End If
                Else
                    If (ColNumList(0) <> "") Then
                        Retvar1 = "Ανάμεσα στις υπάρχουσες κολώνες ο μέγιστος αριθμός είναι "
                        Retvar1 = Retvar1 + ColNumList(UBound(ColNumList))
                    Else
                        Retvar1 = "Δεν βρέθηκαν block με αρίθμηση υποστυλωμάτων στο σχέδιο."
                    End If
                End If
            End If
        Else
            ' With Retvar2 False, VbaColRet 10 gives the no-numbered-blocks notice for the chosen
            ' kind, and every other case returns an empty string.
            If VbaColRet = 10 Then
                If IsPort = True Then
                    Retvar1 = "Δεν βρέθηκαν block με αρίθμηση τοιχίων στο σχέδιο."
                Else
                    Retvar1 = "Δεν βρέθηκαν block με αρίθμηση υποστυλωμάτων στο σχέδιο."
                End If
            End If
        End If
        '-------------------------------------
        CheckNumber = Retvar1
    End Function
    '==============================================================================================================
    Public Function IsLetterPier(ByRef Letter As String) As Boolean
        '
        If Letter = "T" Or Letter = "Τ" Or Letter = "P" Then
            IsLetterPier = True
        Else
            IsLetterPier = False
        End If
        '
    End Function
    '==============================================================================================================
    Public Function IsLetterHidden(ByRef Letter As String) As Boolean
        '
        If Letter = "A" Or Letter = "Α" Or Letter = "Φ" Then
            IsLetterHidden = True
        Else
            IsLetterHidden = False
        End If
        '
    End Function
    '==============================================================================================================
    Public Function PierUpdateCheck() As Boolean

        ' The dialog appears only when PierRfConf is set, and its label shows which of the two
        ' choices PierRfUpd currently holds. The return value is read after the modal dialog
        ' closes.
        If PierRfConf = True Then
            Dim Warn1 As New Warning1
            If PierRfUpd = True Then
                Warn1.UpdText.Text = "διαφοροποίηση"
            Else
                Warn1.UpdText.Text = "μη διαφοροποίηση"
            End If
            Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(Warn1)
            PierUpdateCheck = PierRfUpd
        End If
        PierUpdateCheck = PierRfUpd
        '
    End Function
End Module
