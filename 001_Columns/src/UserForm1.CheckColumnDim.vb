' Validates one column cross-section dimension typed into the form, for the column shape selected
' by Page and the field selected by ci. It first rejects text that is not a number or is not
' positive. It then offers a confirmation when the value is below a configured floor, and finally
' checks the value against the related dimensions already held in Cfg.ColDims(Page, n), using
' Cfg.MinDiff as the required margin. When Cfg.ColTypSymmetry(Page) is set, an accepted value is
' also copied or halved into the paired dimension slot and shown in that slot's text box. The Z
' and irregular-cross thickness fields can instead shift both horizontal lengths. The result is
' True when the value is refused or the user backs out, and False when it is accepted.
Imports Autodesk.AutoCAD.EditorInput

Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

#Region "Eπεξεργασία Tablet Έντυπου"

    ''' <summary>
    ''' Text is the raw entry and is only read, as are Page and ci even though all three are ByRef.
    ''' The case comments give the Page numbers: 1 is one or more rectangles, 2 is casing, 3 is the
    ''' T type, 4 is the Z type and 5 is the irregular cross. The function never writes NewDim into
    ''' ColDims(Page, ci) itself; it writes only the mirrored or derived slots named in each case.
    ''' Storing the checked value in its own slot is left to the caller.
    ''' </summary>
    Private Function CheckColumnDim(ByRef Text As String,
                                    ByRef Page As Short,
                                    ByRef ci As Short) As Boolean

        Dim NewDim As Double
        ' These locals hold stored dimensions read back from Cfg.ColDims under the drawing labels
        ' used in the case comments. The slot behind a label changes from case to case. For
        ' example, l5 is slot 6 in cross field 1, slot 4 in cross fields 2 and 5, and slot 2 in
        ' cross field 4.
        Dim l1, l2, w3, l3, l4, l5, l6, w1, w5, w1w5, Lenx, Dx As Double
        Dim Sb As String
        Dim CyesNo As MsgBoxResult
        Dim Ok As Boolean
        Dim DimOk As Boolean
        Dim MinW As Double

        ' Ok starts True and is not reset on the non-numeric or non-positive paths. Those paths
        ' therefore fall through to the final assignment and report the value as refused.
        Ok = True

        ' Αν το Text της Tdim[1.....6] δεν είναι αριθμός
        If Not IsNumeric(Text) Then
            ' There is no Exit Function here, so control reaches the end and returns the initial
            ' True.
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", vbCritical, "Λάθος!")
        Else
            ' IsNumeric has already accepted the text, so Val yields the number the user typed.
            NewDim = Val(Text)
            ' T-type field 6 uses MinDiff as its floor rather than MinWidth; every other field
            ' uses MinWidth. With example settings MinWidth 20 and MinDiff 5, the value 8 triggers
            ' the warning on any other field but passes silently here.
            If ci = 6 And Page = 3 Then
                MinW = Cfg.MinDiff
            Else
                MinW = Cfg.MinWidth
            End If

            ' Zero and negative values skip all shape checks and end at the message near the
            ' bottom, returning True.
            If NewDim > 0.0# Then
                ' Πρώτα ελέγχω να μην δοθεί πολύ μικρή διάσταση

                If NewDim < MinW Then

                    Sb = "Η τιμή που έχετε δώσει είναι πολύ μικρή: " _
                         & TextUtilities.UserFormat(NewDim, 1) & " cm!" _
                         & vbCr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    CyesNo = MsgBox(Sb, vbYesNo + vbDefaultButton2, "Προσοχή!")
                    ' Answering No refuses the value at once with True, so none of the shape
                    ' checks below run.
                    If CyesNo = vbNo Then
                        CheckColumnDim = True
                        Exit Function
                    Else
                        Ok = False
                    End If
                End If

                ' Dexomai thn timi pou dothike, check sygkekrimena gia type and sides

                Ok = False

                ' Page values with no matching Case, and ci values with no matching inner Case,
                ' get no shape check and are accepted.
                Select Case Page

                    Case 1   ' Τύπος Ενός ή Περισσοτέρων Ορθογωνίων

                        Select Case ci

                            Case 1
                                '1 w3

                                w3 = Cfg.ColDims(Page, 3)

                                ' Rectangle field 1 must exceed slot 3 (w3) by at least MinDiff.
                                ' With w3 = 25 and MinDiff = 5, the value 29 is refused and 30 is
                                ' accepted.
                                If NewDim < w3 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(w3, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(w3 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                Else
                                    ' For a symmetric rectangle type, field 1 is copied into slot
                                    ' 2 and shown in GDim2. The box is enabled only while its Text
                                    ' is set, then disabled again, so the mirrored field stays
                                    ' read-only for the user.
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Cfg.ColDims(Page, 2) = NewDim
                                        GDim2.Enabled = True
                                        GDim2.Text = TextUtilities.UserFormat(NewDim, 1)
                                        GDim2.Enabled = False
                                    End If
                                End If

                            Case 2
                                '2 w5

                                w5 = Cfg.ColDims(Page, 4)

                                ' Field 2 needs a lower bound of slot 4 (w5) plus MinDiff. It has
                                ' no symmetric copy.
                                If NewDim < w5 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(w5, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(w5 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 3
                                '3 l1 μήκος της 1

                                l1 = Cfg.ColDims(Page, 1)

                                ' Field 3 is capped at slot 1 (l1) minus MinDiff. With l1 = 60 and
                                ' MinDiff = 5, the largest value allowed is 55.
                                If NewDim > l1 - Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(l1, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. maximum " & TextUtilities.UserFormat(l1 - Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                Else
                                    ' When symmetric, field 3 is mirrored into slot 4 and GDim4,
                                    ' using the same enable, set and disable steps as GDim2.
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Cfg.ColDims(Page, 4) = NewDim
                                        GDim4.Enabled = True
                                        GDim4.Text = TextUtilities.UserFormat(NewDim, 1)
                                        GDim4.Enabled = False
                                    End If
                                End If

                            Case 4

                                ' Τx
                                l2 = Cfg.ColDims(Page, 2)

                                ' Field 4 is capped at slot 2 (l2) minus MinDiff.
                                If NewDim > l2 - Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "μήκος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(l2, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. maximum " & TextUtilities.UserFormat(l2 - Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                        End Select

                    Case 3  ' Τύπος Τ

                        Select Case ci

                            Case 1
                                '1 w3, l3

                                w3 = Cfg.ColDims(Page, 3)
                                l3 = Cfg.ColDims(Page, 6)

                                ' For a symmetric T, the two side parts are each set to (NewDim -
                                ' w3) / 2 further down. Requiring 2*MinDiff above w3 keeps each
                                ' half at least MinDiff. For an asymmetric T, the value must cover
                                ' w3, the stored side length l3 in slot 6, and MinDiff.
                                If Cfg.ColTypSymmetry(Page) Then
                                    If NewDim < w3 + 2 * Cfg.MinDiff Then
                                        DimOk = False
                                    Else
                                        DimOk = True
                                    End If
                                Else
                                    If NewDim < w3 + l3 + Cfg.MinDiff Then
                                        DimOk = False
                                    Else
                                        DimOk = True
                                    End If
                                End If

                                If Not DimOk Then

                                    ' The refusal message states the same bound that was tested,
                                    ' either w3 + 2*MinDiff or w3 + l3 + MinDiff, so the text
                                    ' shown always matches the branch that failed.
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                             ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                             "πλάτος της κατακόρυφης κολώνας (" _
                                                 & TextUtilities.UserFormat(w3, 1) & ")," _
                                                 & vbCr & "τουλάχιστον κατά 2*" & TextUtilities.UserFormat(Cfg.MinDiff, 1) & " cm (δηλ. minimum " & TextUtilities.UserFormat(w3 + 2 * Cfg.MinDiff, 1) & " cm)!!"
                                    Else
                                        Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                             ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                             "πλάτος της κατακόρυφης κολώνας (" _
                                                 & TextUtilities.UserFormat(w3, 1) & ")," & vbCr & "τουλάχιστον κατά " _
                                                 & TextUtilities.UserFormat(l3, 1) & "+" & TextUtilities.UserFormat(Cfg.MinDiff, 1) & " cm (δηλ. minimum " _
                                                 & TextUtilities.UserFormat(w3 + l3 + Cfg.MinDiff, 1) & " cm)!!"
                                    End If
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function

                                End If

                                If Cfg.ColTypSymmetry(Page) Then
                                    ' The side length is derived from the new total and stored in
                                    ' slot 6. With w3 = 25 and NewDim = 85, slot 6 becomes 30. At
                                    ' the minimum allowed value of 35 with MinDiff = 5, it becomes
                                    ' exactly 5.
                                    Cfg.ColDims(Page, 6) = (NewDim - Cfg.ColDims(Page, 3)) / 2
                                    TDim6.Enabled = True
                                    TDim6.Text = TextUtilities.UserFormat(Cfg.ColDims(Page, 6), 1)
                                    TDim6.Enabled = False
                                End If

                            Case 2
                                ' w1, w5

                                w1 = Cfg.ColDims(Page, 5)
                                w5 = Cfg.ColDims(Page, 4)
                                ' When symmetric, only w1 (slot 5) is compared. Otherwise the
                                ' larger of w1 and w5 (slot 4) is used, so the value must clear
                                ' both. With w1 = 20, w5 = 30 and MinDiff = 5, the minimum is 35.
                                If Cfg.ColTypSymmetry(Page) Then
                                    w1w5 = w1
                                Else
                                    If w1 >= w5 Then
                                        w1w5 = w1
                                    Else
                                        w1w5 = w5
                                    End If
                                End If

                                If NewDim < w1w5 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(w1w5, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(w1w5 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 3

                                ' Tx
                                l1 = Cfg.ColDims(Page, 1)
                                l3 = Cfg.ColDims(Page, 6)

                                ' This is the upper-bound mirror of field 1. When symmetric, slot
                                ' 6 becomes (l1 - NewDim) / 2, and the 2*MinDiff margin keeps that
                                ' at least MinDiff. When asymmetric, NewDim + l3 + MinDiff must
                                ' not exceed l1.
                                If Cfg.ColTypSymmetry(Page) Then
                                    If NewDim > l1 - 2 * Cfg.MinDiff Then
                                        DimOk = False
                                    Else
                                        DimOk = True
                                    End If
                                Else
                                    If NewDim > l1 - (l3 + Cfg.MinDiff) Then
                                        DimOk = False
                                    Else
                                        DimOk = True
                                    End If
                                End If

                                If Not DimOk Then
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                             ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                             "μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(l1, 1) & ")," &
                                             vbCr & "τουλάχιστον κατά 2*" & TextUtilities.UserFormat(Cfg.MinDiff, 1) & " cm (δηλ. maximum " & TextUtilities.UserFormat(l1 - 2 * Cfg.MinDiff, 1) & " cm)!!"

                                    Else
                                        Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                             ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                             "μήκος της οριζόντιας κολώνας (" _
                                                 & TextUtilities.UserFormat(l1, 1) & ")," & vbCr & "τουλάχιστον κατά " _
                                                 & TextUtilities.UserFormat(l3, 1) & "+" & TextUtilities.UserFormat(Cfg.MinDiff, 1) _
                                                 & " cm (δηλ. maximum " _
                                                 & TextUtilities.UserFormat(l1 - (l3 + Cfg.MinDiff), 1) & " cm)!!"
                                    End If
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                                If Cfg.ColTypSymmetry(Page) Then
                                    ' With l1 = 100 and NewDim = 40, the derived side length in
                                    ' slot 6 is 30. Both field 1 and field 3 write slot 6, so
                                    ' whichever of them is edited last sets its value.
                                    Cfg.ColDims(Page, 6) = (l1 - NewDim) / 2
                                    TDim6.Enabled = True
                                    TDim6.Text = TextUtilities.UserFormat(Cfg.ColDims(Page, 6), 1)
                                    TDim6.Enabled = False
                                End If


                            Case 4
                                l2 = Cfg.ColDims(Page, 2)
                                ' T field 4 is capped at slot 2 (l2) minus MinDiff.
                                If NewDim > l2 - Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(l2, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. maximum " & TextUtilities.UserFormat(l2 - Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 5
                                l2 = Cfg.ColDims(Page, 2)
                                ' T field 5 has the same cap as field 4. When symmetric, it is
                                ' additionally copied into slot 4 and shown in TDim4.
                                If NewDim > l2 - Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(l2, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. maximum " & TextUtilities.UserFormat(l2 - Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                                If Cfg.ColTypSymmetry(Page) Then
                                    Cfg.ColDims(Page, 4) = NewDim
                                    TDim4.Enabled = True
                                    TDim4.Text = TextUtilities.UserFormat(Cfg.ColDims(Page, 4), 1)
                                    TDim4.Enabled = False
                                End If


                            Case 6
                                l1 = Cfg.ColDims(Page, 1)
                                w3 = Cfg.ColDims(Page, 3)
                                ' Field 6 must leave w3 plus MinDiff inside l1. With l1 = 100, w3
                                ' = 25 and MinDiff = 5, the largest value allowed is 70.
                                If NewDim > l1 - (w3 + Cfg.MinDiff) Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(l1, 1) _
                                         & ")," _
                                         & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(w3, 1) _
                                         & "+" & TextUtilities.UserFormat(Cfg.MinDiff, 1) _
                                         & " cm (δηλ. maximum " _
                                         & TextUtilities.UserFormat(l1 - (w3 + Cfg.MinDiff), 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                        End Select

                    Case 4   ' Τύπος Ζ

                        Select Case ci

                            Case 1
                                ' l4
                                l4 = Cfg.ColDims(Page, 4)
                                ' Z field 1 must exceed the stored thickness in slot 4 by MinDiff.
                                ' When symmetric, it is mirrored into slot 2 and ZDim2.
                                If NewDim < l4 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος του κορμού (" & TextUtilities.UserFormat(l4, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(l4 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                Else
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Cfg.ColDims(Page, 2) = NewDim
                                        ZDim2.Enabled = True
                                        ZDim2.Text = TextUtilities.UserFormat(NewDim, 1)
                                        ZDim2.Enabled = False
                                    End If
                                End If

                            Case 2
                                ' l4
                                l4 = Cfg.ColDims(Page, 4)

                                ' Z field 2 takes the same lower bound from slot 4 as field 1 but
                                ' has no mirror.
                                If NewDim < l4 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος του κορμού (" & TextUtilities.UserFormat(l4, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(l4 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 3

                                ' w1, w5
                                w1 = Cfg.ColDims(Page, 5)
                                w5 = Cfg.ColDims(Page, 6)

                                ' This follows the same rule as T field 2, except that w5 comes
                                ' from slot 6 on this page.
                                If Cfg.ColTypSymmetry(Page) Then
                                    w1w5 = w1
                                Else
                                    If w1 >= w5 Then
                                        w1w5 = w1
                                    Else
                                        w1w5 = w5
                                    End If
                                End If

                                If NewDim < w1w5 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(w1w5, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(w1w5 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 4
                                ' Dx
                                l1 = Cfg.ColDims(Page, 1)
                                l2 = Cfg.ColDims(Page, 2)

                                ' Z field 4 first asks whether the horizontal lengths stay as they
                                ' are (Yes) or move with the new thickness (No). Only the Yes
                                ' branch applies a bound.
                                Sb = "Θέλετε να παραμείνει σταθερό το μήκος των οριζοντίων τμημάτων," & vbCr & _
                                     "ή να αλλάξουν τα μήκη με βάση το νέο πάχος του κορμού;" & vbCr & _
                                     "Πατήστε [Yes] για σταθερά οριζόντια μήκη ή [No] για αλλαγή:"
                                CyesNo = MsgBox(Sb, vbYesNo, "Προσοχή!")

                                If CyesNo = vbYes Then
                                    ' The new thickness must stay under the shorter horizontal
                                    ' length, or under l1 alone when symmetric. With l1 = 80, l2 =
                                    ' 60 and MinDiff = 5, the largest value allowed is 55.
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Lenx = l1
                                    Else
                                        If l1 <= l2 Then
                                            Lenx = l1
                                        Else
                                            Lenx = l2
                                        End If
                                    End If

                                    If NewDim > Lenx - Cfg.MinDiff Then
                                        Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                             ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                             "μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(Lenx, 1) & _
                                             ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                             " cm (δηλ. maximum " & TextUtilities.UserFormat(Lenx - Cfg.MinDiff, 1) & " cm)!!"
                                        MsgBox(Sb, vbCritical, "Λάθος!")
                                        CheckColumnDim = True
                                        Exit Function
                                    End If

                                Else
                                    ' Dx is the part of l1 beyond the thickness currently stored
                                    ' in slot 4. Adding Dx to NewDim keeps that part fixed. With
                                    ' l1 = 100, slot 4 = 25 and NewDim = 30, Dx is 75 and l1
                                    ' becomes 105.
                                    Dx = l1 - Cfg.ColDims(Page, 4)
                                    l1 = NewDim + Dx
                                    Cfg.ColDims(Page, 1) = l1
                                    ZDim1.Text = TextUtilities.UserFormat(l1, 1)
                                    ' l2 is shifted the same way using its own difference from
                                    ' slot 4. ZDim1 is written directly, while ZDim2 gets the
                                    ' enable, set and disable steps only when symmetric, as with
                                    ' the other mirrored boxes.
                                    Dx = l2 - Cfg.ColDims(Page, 4)
                                    l2 = NewDim + Dx
                                    Cfg.ColDims(Page, 2) = l2

                                    If Cfg.ColTypSymmetry(Page) Then
                                        ZDim2.Enabled = True
                                        ZDim2.Text = TextUtilities.UserFormat(l2, 1)
                                        ZDim2.Enabled = False
                                    Else
                                        ZDim2.Text = TextUtilities.UserFormat(l2, 1)
                                    End If
                                End If


                            Case 5
                                'w3, l3
                                w3 = Cfg.ColDims(Page, 3)

                                ' Z field 5 is capped at slot 3 (w3) minus MinDiff. When
                                ' symmetric, it is copied into slot 6 and ZDim6.
                                If NewDim > w3 - Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(w3, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. maximum " & TextUtilities.UserFormat(w3 - Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                Else
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Cfg.ColDims(Page, 6) = NewDim
                                        ZDim6.Enabled = True
                                        ZDim6.Text = TextUtilities.UserFormat(NewDim, 1)
                                        ZDim6.Enabled = False
                                    End If
                                End If

                            Case 6
                                w3 = Cfg.ColDims(Page, 3)

                                ' Z field 6 has the same cap as field 5 but is not mirrored.
                                If NewDim > w3 - Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(w3, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. maximum " & TextUtilities.UserFormat(w3 - Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                        End Select

                    ' The casing type has no shape rules, so any value that passed the generic
                    ' checks is accepted with False.
                    Case 2   '  Τύπος Casing

                    Case 5   ' Ανώμαλος Σταυρός

                        Select Case ci

                            Case 1
                                ' l5

                                l5 = Cfg.ColDims(Page, 6)

                                ' Cross field 1 must exceed slot 6 by MinDiff. When symmetric, it
                                ' is mirrored into slot 3 and PDim3.
                                If NewDim < l5 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος του κορμού (" & TextUtilities.UserFormat(l5, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(l5 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                Else
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Cfg.ColDims(Page, 3) = NewDim
                                        PDim3.Enabled = True
                                        PDim3.Text = TextUtilities.UserFormat(NewDim, 1)
                                        PDim3.Enabled = False
                                    End If
                                End If

                            Case 2
                                ' l5

                                If Cfg.ColTypSymmetry(Page) Then
                                    l5 = NewDim
                                Else
                                    l5 = Cfg.ColDims(Page, 4)
                                End If
                                l6 = Cfg.ColDims(Page, 5)

                                If NewDim > l6 - (l5 + Cfg.MinDiff) Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "μήκος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(l6, 1) & ")," & vbCr & "τουλάχιστον κατά " _
                                         & TextUtilities.UserFormat(l5, 1) & "+" & TextUtilities.UserFormat(Cfg.MinDiff, 1) & " cm (δηλ. maximum " _
                                         & TextUtilities.UserFormat(l6 - (l5 + Cfg.MinDiff), 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                Else
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Cfg.ColDims(Page, 4) = NewDim
                                        PDim4.Enabled = True
                                        PDim4.Text = TextUtilities.UserFormat(NewDim, 1)
                                        PDim4.Enabled = False
                                    End If
                                End If


                            Case 3
                                l5 = Cfg.ColDims(Page, 6)
                                ' Cross field 3 needs a lower bound of slot 6 plus MinDiff. It has
                                ' no mirror.
                                If NewDim < l5 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr & _
                                         "πλάτος του κορμού (" & TextUtilities.UserFormat(l5, 1) & _
                                         ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                         " cm (δηλ. minimum " & TextUtilities.UserFormat(l5 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 4
                                ' l6

                                l5 = Cfg.ColDims(Page, 2)
                                l6 = Cfg.ColDims(Page, 5)

                                ' Field 4 must leave slot 2 plus MinDiff inside slot 5 (l6). With
                                ' l6 = 100, slot 2 = 30 and MinDiff = 5, the largest value allowed
                                ' is 65.
                                If NewDim > l6 - (l5 + Cfg.MinDiff) Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                         "μήκος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(l6, 1) & ")," & vbCr & "τουλάχιστον κατά " _
                                         & TextUtilities.UserFormat(l5, 1) & "+" & TextUtilities.UserFormat(Cfg.MinDiff, 1) & " cm (δηλ. maximum " _
                                         & TextUtilities.UserFormat(l6 - (l5 + Cfg.MinDiff), 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 5
                                ' l2 οριζ1
                                l2 = Cfg.ColDims(Page, 2)
                                l5 = Cfg.ColDims(Page, 4)

                                ' Field 5 must exceed the two horizontal widths together. With
                                ' slot 2 = 20, slot 4 = 30 and MinDiff = 5, the minimum is 55.
                                If NewDim < l2 + l5 + Cfg.MinDiff Then
                                    Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                         ") είναι πολύ μικρή!" & vbCr & "Πρέπει να δώσετε μεγαλύτερη διάσταση από τα" & vbCr & _
                                         "πλάτη των οριζοντίων τμημάτων (" & TextUtilities.UserFormat(l2, 1) & _
                                         "+" & TextUtilities.UserFormat(l5, 1) & ")," & vbCr & "τουλάχιστον κατά " _
                                         & TextUtilities.UserFormat(Cfg.MinDiff, 1) & " cm (δηλ. minimum " _
                                         & TextUtilities.UserFormat(l2 + l5 + Cfg.MinDiff, 1) & " cm)!!"
                                    MsgBox(Sb, vbCritical, "Λάθος!")
                                    CheckColumnDim = True
                                    Exit Function
                                End If

                            Case 6
                                l1 = Cfg.ColDims(Page, 1)
                                l3 = Cfg.ColDims(Page, 3)
                                Sb = "Θέλετε να παραμείνει σταθερό το μήκος των οριζοντίων τμημάτων," & vbCr & _
                                     "ή να αλλάξουν τα μήκη με βάση το νέο πάχος του κορμού;" & vbCr & _
                                     "Πατήστε [Yes] για σταθερά οριζόντια μήκη ή [No] για αλλαγή:"
                                ' This is the same keep-or-shift choice as Z field 4. Here the
                                ' current thickness is slot 6, and the horizontal lengths are slot
                                ' 1 and slot 3.
                                CyesNo = MsgBox(Sb, vbYesNo, "Προσοχή!")

                                If CyesNo = vbYes Then

                                    ' With Yes, the cap is the shorter of l1 and l3 minus MinDiff,
                                    ' or l1 minus MinDiff when symmetric.
                                    If Cfg.ColTypSymmetry(Page) Then
                                        Lenx = l1
                                    Else
                                        If l1 <= l3 Then
                                            Lenx = l1
                                        Else
                                            Lenx = l3
                                        End If
                                    End If

                                    If NewDim > Lenx - Cfg.MinDiff Then
                                        Sb = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(NewDim, 1) & _
                                             ") είναι πολύ μεγάλη!" & vbCr & "Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr & _
                                             "μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(Lenx, 1) & _
                                             ")," & vbCr & "τουλάχιστον κατά " & TextUtilities.UserFormat(Cfg.MinDiff, 1) & _
                                             " cm (δηλ. maximum " & TextUtilities.UserFormat(Lenx - Cfg.MinDiff, 1) & " cm)!!"
                                        MsgBox(Sb, vbCritical, "Λάθος!")
                                        CheckColumnDim = True
                                        Exit Function
                                    End If

                                Else
                                    ' With No, l1 and l3 each keep their part beyond the current
                                    ' slot 6. With l1 = 90, slot 6 = 20 and NewDim = 25, l1
                                    ' becomes 95. This branch applies no upper bound.
                                    Dx = l1 - Cfg.ColDims(Page, 6)
                                    l1 = NewDim + Dx
                                    Cfg.ColDims(Page, 1) = l1
                                    PDim1.Text = TextUtilities.UserFormat(l1, 1)
                                    Dx = l3 - Cfg.ColDims(Page, 6)
                                    l3 = NewDim + Dx
                                    Cfg.ColDims(Page, 3) = l3

                                    ' PDim3 is toggled around the update only for a symmetric
                                    ' cross, matching how its mirrored value is written in field
                                    ' 1.
                                    If Cfg.ColTypSymmetry(Page) Then
                                        PDim3.Enabled = True
                                        PDim3.Text = TextUtilities.UserFormat(l3, 1)
                                        PDim3.Enabled = False
                                    Else
                                        PDim3.Text = TextUtilities.UserFormat(l3, 1)
                                    End If

                                End If
                        End Select

                End Select   ' End Select current case Page

            Else
                MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", vbCritical, "Error!")
            End If

        End If

        ' The value here is False after any accepted value. It is True only on the non-numeric and
        ' non-positive paths, which never cleared the initial setting.
        CheckColumnDim = Ok

    End Function

#End Region

End Class
