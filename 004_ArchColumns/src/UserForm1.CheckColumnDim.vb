' Validates one column dimension typed on the form before it is accepted, returning True when the
' entry must be rejected and False when it may be kept. The check runs in two stages: general
' checks on the text (numeric, positive, not below a configured minimum unless the user
' overrides), then a rule chosen by Page and ci that compares the value with other entries of
' Cfg.ColDims, keeping a Cfg.MinDiff margin. When Cfg.ColTypSymmetry marks the page's shape as
' symmetrical, an accepted value is also mirrored into its partner slot of Cfg.ColDims and shown
' in the matching disabled text box. For two indices the user may instead choose to shift the
' dependent horizontal lengths by the change. Each rejection is preceded by a message box.
Imports acApp = Autodesk.AutoCAD.ApplicationServices
Imports acDb = Autodesk.AutoCAD.DatabaseServices
Imports acEd = Autodesk.AutoCAD.EditorInput
Imports acGe = Autodesk.AutoCAD.Geometry
Imports acMgd = Autodesk.AutoCAD.Runtime
Imports acActWin = Autodesk.AutoCAD.Windows

Partial Public Class UserForm1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns True to reject and False to accept, so callers treat True as "invalid". Page picks
	''' the shape's rule set and ci the edited field; the code only reads Text, Page and ci. Besides
	''' the result, it may write mirrored or shifted values into Cfg.ColDims and the form's text
	''' boxes.
	''' </summary>
	Private Function CheckColumnDim(ByRef Text As String, ByRef Page As Short, ByRef ci As Short) As Boolean
	'Function to check if the specified dimension is valid for the specific column.

		CheckColumnDim = True		'set default return

		'Check if Text is number
		If Not IsNumeric(Text) Then
			' Text that is not numeric is reported and rejected; the result is still the True
			' default set above.
			MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical + vbOKOnly, "Λάθος!")
			Exit Function
		End If
		' Only text that passed IsNumeric reaches this conversion.
		Dim dblValue As Double = Val(Text)			'new value for the varied dimension

		Dim dblMin As Double		'to store the minimum possible dimension
		' The sixth field of page 3 uses the smaller Cfg.MinDiff as its general minimum; every
		' other page and field uses Cfg.MinWidth.
		If ci = 6 And Page = 3 Then
			dblMin = Cfg.MinDiff
		Else
			dblMin = Cfg.MinWidth
		End If

		' Zero or negative values are rejected outright, with no option to keep them, unlike the
		' minimum check below.
		If dblValue <= 0.0 Then
			MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
			Exit Function
		End If

		Dim Msg As String		'for Message
		' Falling below the minimum is only a warning. Example: with Cfg.MinWidth 25 and a value
		' of 20 the user is asked whether to continue.
		If dblValue < dblMin Then		'check if the value is too small
			Msg = "Η τιμή που έχετε δώσει είναι πολύ μικρή: " & TextUtilities.UserFormat(dblValue, 1) & " cm!" &
				vbCr & "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
			' DefaultButton2 makes No the default, so pressing Enter rejects the value; Yes lets
			' the page rules below run.
			If MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!") = vbNo Then
				CheckColumnDim = True : Exit Function
			End If
			CheckColumnDim = False
		End If
		' From here the result is False (accepted) unless a rule below rejects; each rejection
		' sets True and exits at once. Any Page or ci without a case below is therefore accepted
		' after the general checks alone.
		CheckColumnDim = False

		' These hold the reference dimensions read from Cfg.ColDims for whichever rule runs;
		' dblmax holds the larger of two references where a rule needs it.
		Dim dblW0, dblW1, dblH0, dblH1, dblmax As Double		'We will use only for readability
		' Used only on page 3 to choose between the symmetric and asymmetric limits before one
		' shared message is built.
		Dim blnValid As Boolean

		Select Case Page

			' On page 1, fields 1 and 2 must exceed a reference by at least Cfg.MinDiff, and
			' fields 3 and 4 must stay at least Cfg.MinDiff below one.
			Case 1		'vertical column
				Select Case ci
					Case 1		' thickness of the vertical column (dim2)
						dblW0 = Cfg.ColDims(1, 3)			'what the horizontal left width should be
						' Example: with Cfg.ColDims(1, 3) at 25 and Cfg.MinDiff at 5, the value
						' must be at least 30.
						If dblValue >= dblW0 + Cfg.MinDiff Then
							If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
								' Mirroring happens only after the check passes. The text box is
								' enabled just while it is written and ends disabled, so the user
								' cannot edit the mirrored dimension.
								Cfg.ColDims(Page, 2) = dblValue		'assign to symmetrical
								GDim2.Enabled = True : GDim2.Text = TextUtilities.UserFormat(dblValue, 1) : GDim2.Enabled = False
							End If
						Else
							' Each message states the entered value, the reference, the margin and
							' the resulting limit, so the user sees the exact bound.
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" &
								" είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 2		' thickness of the horizontal column (dim4)
						dblH0 = Cfg.ColDims(1, 4)		'minimum height should be
						' Lower bound is Cfg.ColDims(1, 4) plus Cfg.MinDiff; nothing is mirrored
						' for this field.
						If dblValue >= dblH0 + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" &
								" είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblH0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblH0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 3		'length of the horizontal column (dim1)
						dblW1 = Cfg.ColDims(1, 1)		'what should be the maximum length
						' Upper bound. Example: Cfg.ColDims(1, 1) at 100 and Cfg.MinDiff at 5
						' allow at most 95; in the symmetric case the value is also copied to
						' Cfg.ColDims(1, 4).
						If dblValue <= dblW1 - Cfg.MinDiff Then
							If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
								Cfg.ColDims(Page, 4) = dblValue
								GDim4.Enabled = True : GDim4.Text = TextUtilities.UserFormat(dblValue, 1) : GDim4.Enabled = False
							End If
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblW1, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW1 - Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 4		'length of the vertical column (dim2)
						dblH1 = Cfg.ColDims(1, 2)		'what should be the maximum length
						' Upper bound is Cfg.ColDims(1, 2) minus Cfg.MinDiff, with no mirroring.
						If dblValue <= dblH1 - Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"μήκος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblH1, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblH1 - Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case Else
				End Select

			' On page 3 the limits for fields 1 and 3 depend on symmetry, because in the symmetric
			' case the leftover width is split equally and stored in Cfg.ColDims(3, 6).
			Case 3		'triangular brackets
				Select Case ci
					Case 1		'thickness of the vertical part (dim2)
						dblW0 = Cfg.ColDims(3, 3)		'minimum should be
						dblH0 = Cfg.ColDims(3, 6)
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							' In the symmetric case, requiring 2 * Cfg.MinDiff above
							' Cfg.ColDims(3, 3) guarantees that each half written to
							' Cfg.ColDims(3, 6) below is at least Cfg.MinDiff.
							If dblValue >= dblW0 + 2.0 * Cfg.MinDiff Then
								blnValid = True
							Else
								blnValid = False				'no condition is met
							End If
						Else
							' In the asymmetric case the value must hold Cfg.ColDims(3, 3), the
							' stored Cfg.ColDims(3, 6) and Cfg.MinDiff together. Example: 20, 10
							' and 5 need at least 35.
							If dblValue >= dblW0 + dblH0 + Cfg.MinDiff Then
								blnValid = True
							Else
								blnValid = False				'no condition is met
							End If

						End If
						If Not blnValid Then

							If Cfg.ColTypSymmetry(Page) Then
								Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" &
									" είναι πολύ μικρή!" & vbCr &
									"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
									"πλάτος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblW0, 1) &
									"),"	 & vbCr & "τουλάχιστον κατά 2*" &
									TextUtilities.UserFormat(Cfg.MinDiff, 1) &
									" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + 2.0 * Cfg.MinDiff, 1) &
									" cm)!!"
							Else
								Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" &
									" είναι πολύ μικρή!" & vbCr &
									"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
									"πλάτος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblW0, 1) &
									"),"	 & vbCr & "τουλάχιστον κατά " &
									TextUtilities.UserFormat(dblH0, 1) &
									"+" &
									TextUtilities.UserFormat(Cfg.MinDiff, 1) &
									" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + dblH0 + Cfg.MinDiff, 1) &
									" cm)!!"
							End If

							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						Else
							' Example: with Cfg.ColDims(3, 3) at 20 and a value of 40,
							' Cfg.ColDims(3, 6) becomes 10, and the disabled TDim6 box shows it.
							If Cfg.ColTypSymmetry(Page) Then			' Symmetrical
								'we take that dblH0 will be equal to 0.5*(dblValue-dblW0)
								Cfg.ColDims(Page, 6) = 0.5 * (dblValue - Cfg.ColDims(Page, 3))
								TDim6.Enabled = True : TDim6.Text = TextUtilities.UserFormat(Cfg.ColDims(Page, 6), 1) : TDim6.Enabled = False
							End If
						End If

					Case 2
						dblW1 = Cfg.ColDims(3, 5)		'minimum should be
						dblH1 = Cfg.ColDims(3, 4)		'minimum should be
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							' The symmetric case compares only with Cfg.ColDims(3, 5); otherwise
							' the larger of Cfg.ColDims(3, 5) and Cfg.ColDims(3, 4) is used.
							' Example: 30 and 35 with Cfg.MinDiff 5 need at least 40.
							dblmax = dblW1			'put the largest of width or height
						ElseIf dblW1 >= dblH1 Then
							dblmax = dblW1			'put the largest of width or height
						Else
							dblmax = dblH1			'put the largest of width or height
						End If
						If dblValue >= dblmax + Cfg.MinDiff Then
						Else

							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblmax, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblmax + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 3		'length of the horizontal column (dim1)
						dblW1 = Cfg.ColDims(3, 1)		'what should be the maximum length
						dblH0 = Cfg.ColDims(3, 6)

						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							' In the symmetric case the value must leave 2 * Cfg.MinDiff inside
							' Cfg.ColDims(3, 1), so the half written to Cfg.ColDims(3, 6) below is
							' at least Cfg.MinDiff.
							If dblValue <= dblW1 - 2.0 * Cfg.MinDiff Then
								blnValid = True
							Else
								blnValid = False				'no condition is met
							End If
						Else
							' In the asymmetric case the value must leave room for the stored
							' Cfg.ColDims(3, 6) plus Cfg.MinDiff inside Cfg.ColDims(3, 1).
							If dblValue <= dblW1 - (dblH0 + Cfg.MinDiff) Then
								blnValid = True
							Else
								blnValid = False				'no condition is met
							End If

						End If
						If Not blnValid Then

							If Cfg.ColTypSymmetry(Page) Then
								Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
									"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
									"μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblW1, 1) &
									"),"	 & vbCr & "τουλάχιστον κατά 2*" &
									TextUtilities.UserFormat(Cfg.MinDiff, 1) &
									" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW1 - 2.0 * Cfg.MinDiff, 1) &
									" cm)!!"
							Else
								Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
									"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
									"μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblW1, 1) &
									"),"	 & vbCr & "τουλάχιστον κατά " &
									TextUtilities.UserFormat(dblH0, 1) &
									"+" &
									TextUtilities.UserFormat(Cfg.MinDiff, 1) &
									" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW1 - (dblH0 + Cfg.MinDiff), 1) &
									" cm)!!"
							End If

							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						Else
							' Example: Cfg.ColDims(3, 1) at 100 and a value of 80 give
							' Cfg.ColDims(3, 6) = 0.5 * 20 = 10.
							If Cfg.ColTypSymmetry(Page) Then			' Symmetrical
								Cfg.ColDims(Page, 6) = 0.5 * (dblW1 - dblValue)
								TDim6.Enabled = True : TDim6.Text = TextUtilities.UserFormat(Cfg.ColDims(Page, 6), 1) : TDim6.Enabled = False
							End If
						End If

					Case 4
						dblH1 = Cfg.ColDims(3, 2)		'what should be the maximum length
						' Field 4 must stay at least Cfg.MinDiff below Cfg.ColDims(3, 2).
						If dblValue <= dblH1 - Cfg.MinDiff Then
						Else

							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblH1, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblH1 - Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 5
						dblW1 = Cfg.ColDims(3, 2)		'what should be the maximum length
						' Field 5 has the same upper bound from Cfg.ColDims(3, 2) and, in the
						' symmetric case, is copied to Cfg.ColDims(3, 4).
						If dblValue <= dblW1 - Cfg.MinDiff Then
							If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
								Cfg.ColDims(Page, 4) = dblValue
								TDim4.Enabled = True : TDim4.Text = TextUtilities.UserFormat(Cfg.ColDims(Page, 4), 1) : TDim4.Enabled = False
							End If
						Else

							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblW1, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW1 - Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 6		'length of the horizontal column (dim1)
						dblW1 = Cfg.ColDims(3, 1)		'what should be the maximum length
						dblW0 = Cfg.ColDims(3, 3)
						' Field 6 must leave Cfg.ColDims(3, 3) plus Cfg.MinDiff inside
						' Cfg.ColDims(3, 1). Example: 100, 20 and 5 allow at most 75. Its general
						' minimum above was Cfg.MinDiff.
						If dblValue <= dblW1 - (dblW0 + Cfg.MinDiff) Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblW1, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(dblW0, 1) &
								"+" &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW1 - (dblW0 + Cfg.MinDiff), 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case Else
				End Select

			Case 4			'Z-bracket
				Select Case ci
					Case 1
						dblW0 = Cfg.ColDims(4, 4)		' minimum should be
						' Fields 1 and 2 of page 4 share this lower bound from Cfg.ColDims(4, 4);
						' only field 1 is mirrored, into Cfg.ColDims(4, 2).
						If dblValue >= dblW0 + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος του κορμού (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							Cfg.ColDims(Page, 2) = dblValue
							ZDim2.Enabled = True : ZDim2.Text = TextUtilities.UserFormat(dblValue, 1) : ZDim2.Enabled = False
						End If

					Case 2
						dblW0 = Cfg.ColDims(4, 4)		' minimum should be
						If dblValue >= dblW0 + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος του κορμού (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 3
						dblH0 = Cfg.ColDims(4, 5)
						dblW0 = Cfg.ColDims(4, 6)
						' The symmetric case uses only Cfg.ColDims(4, 5); otherwise the larger of
						' Cfg.ColDims(4, 5) and Cfg.ColDims(4, 6) must be exceeded by Cfg.MinDiff.
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							dblmax = dblH0			'put the largest of width or height
						ElseIf dblH0 >= dblW0 Then
							dblmax = dblH0				'put the largest of width or height
						Else
							dblmax = dblW0				'put the largest of width or height
						End If
						If dblValue >= dblmax + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblmax, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblmax + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 4		'length of the horizontal columns (dim1 & dim2)
						Dim dblW00 As Double
						dblW1 = Cfg.ColDims(4, 1)		'minimum length should be for dim1
						dblW0 = Cfg.ColDims(4, 2)		'minimum length should be for dim2
						' The user chooses whether the two horizontal lengths stay fixed (Yes) or
						' shift with the new value (No).
						Msg = "Θέλετε να παραμείνει σταθερό το μήκος των οριζοντίων τμημάτων," & vbCr &
							"ή να αλλάξουν τα μήκη με βάση το νέο πάχος του κορμού;" & vbCr &
							"Πατήστε [Yes] για σταθερά οριζόντια μήκη ή [No] για αλλαγή:"
						If MsgBox(Msg, MsgBoxStyle.YesNo, "Προσοχή!") = MsgBoxResult.Yes Then
							If Cfg.ColTypSymmetry(Page) Then
								dblMin = dblW1
							ElseIf dblW1 <= dblW0 Then
								dblMin = dblW1			'put the smallest of width
							Else
								dblMin = dblW0			'put the smallest of width
							End If
							' The comparison is strict, so a value exactly equal to the smaller
							' length minus Cfg.MinDiff is accepted. Example: lengths 100 and 90
							' with Cfg.MinDiff 5 allow at most 85 in the asymmetric case.
							If dblValue > dblMin - Cfg.MinDiff Then

								Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
									"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
									"μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblMin, 1) &
									"),"	 & vbCr & "τουλάχιστον κατά " &
									TextUtilities.UserFormat(Cfg.MinDiff, 1) &
									" cm (δηλ. maximum " & TextUtilities.UserFormat(dblMin - Cfg.MinDiff, 1) &
									" cm)!!"
								MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
								CheckColumnDim = True : Exit Function
							End If
						Else
							' Each length keeps its overhang beyond Cfg.ColDims(4, 4) as currently
							' stored. Example: length 100, stored 20 and new value 30 give 80 + 30
							' = 110. This branch checks no limit on the value.
							dblW00 = dblW1 - Cfg.ColDims(4, 4)
							dblW1 = dblValue + dblW00
							' The first length is written whatever the symmetry; the enable toggle
							' is applied only to the second length's box, and only in the
							' symmetric case.
							Cfg.ColDims(Page, 1) = dblW1
							ZDim1.Text = TextUtilities.UserFormat(dblW1, 1)

							dblW00 = dblW0 - Cfg.ColDims(4, 4)
							dblW0 = dblValue + dblW00
							Cfg.ColDims(Page, 2) = dblW0
							If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
								ZDim2.Enabled = True : ZDim2.Text = TextUtilities.UserFormat(dblW0, 1) : ZDim2.Enabled = False
							Else
								ZDim2.Text = TextUtilities.UserFormat(dblW0, 1)
							End If
						End If

					Case 5
						dblW0 = Cfg.ColDims(4, 3)
						' Rejects values above Cfg.ColDims(4, 3) minus Cfg.MinDiff; once accepted,
						' the symmetric case copies the value to Cfg.ColDims(4, 6).
						If dblValue > dblW0 - Cfg.MinDiff Then

							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW0 - Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							Cfg.ColDims(Page, 6) = dblValue
							ZDim6.Enabled = True : ZDim6.Text = TextUtilities.UserFormat(dblValue, 1) : ZDim6.Enabled = False
						End If

					Case 6
						dblW0 = Cfg.ColDims(4, 3)
						' Field 6 shares the bound of field 5 but is not mirrored.
						If dblValue <= dblW0 - Cfg.MinDiff Then
						Else

							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"ύψος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblW0 - Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case Else
				End Select

			Case 5			'counter-ble
				Select Case ci
					Case 1
						dblW0 = Cfg.ColDims(5, 6)		' minimum should be
						' Lower bound from Cfg.ColDims(5, 6); in the symmetric case the accepted
						' value is copied to Cfg.ColDims(5, 3).
						If dblValue >= dblW0 + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος του κορμού (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							Cfg.ColDims(Page, 3) = dblValue
							PDim3.Enabled = True : PDim3.Text = TextUtilities.UserFormat(dblValue, 1) : PDim3.Enabled = False
						End If

					Case 2
						' In the symmetric case the partner width equals the value itself, so the
						' rule becomes 2 * value <= Cfg.ColDims(5, 5) - Cfg.MinDiff. Example: 100
						' and 5 allow at most 47.5.
						If Cfg.ColTypSymmetry(Page) Then
							dblW0 = dblValue
						Else
							dblW0 = Cfg.ColDims(5, 4)
						End If
						dblH0 = Cfg.ColDims(5, 5)
						If dblValue <= dblH0 - (dblW0 + Cfg.MinDiff) Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"μήκος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblH0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(dblW0, 1) &
								"+" &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblH0 - (dblW0 + Cfg.MinDiff), 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If
						If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
							Cfg.ColDims(Page, 4) = dblValue
							PDim4.Enabled = True : PDim4.Text = TextUtilities.UserFormat(dblValue, 1) : PDim4.Enabled = False
						End If

					Case 3
						dblW0 = Cfg.ColDims(5, 6)		' minimum should be
						' Same lower bound as field 1, with no mirroring.
						If dblValue >= dblW0 + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από το" & vbCr &
								"πλάτος του κορμού (" & TextUtilities.UserFormat(dblW0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 4
						dblW0 = Cfg.ColDims(5, 2)
						dblH0 = Cfg.ColDims(5, 5)
						' Field 4 must leave Cfg.ColDims(5, 2) plus Cfg.MinDiff inside
						' Cfg.ColDims(5, 5).
						If dblValue <= dblH0 - (dblW0 + Cfg.MinDiff) Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
								"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
								"μήκος της κατακόρυφης κολώνας (" & TextUtilities.UserFormat(dblH0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(dblW0, 1) &
								"+" &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. maximum " & TextUtilities.UserFormat(dblH0 - (dblW0 + Cfg.MinDiff), 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 5
						dblW0 = Cfg.ColDims(5, 2)
						dblH0 = Cfg.ColDims(5, 4)
						' Field 5 must exceed the sum of Cfg.ColDims(5, 2) and Cfg.ColDims(5, 4)
						' by Cfg.MinDiff. Example: 20 + 25 + 5 needs at least 50.
						If dblValue >= dblW0 + dblH0 + Cfg.MinDiff Then
						Else
							Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μικρή!" & vbCr &
								"Πρέπει να δώσετε μεγαλύτερη διάσταση από τα" & vbCr &
								"πλάτη των οριζοντίων τμημάτων (" & TextUtilities.UserFormat(dblW0, 1) & "+" & TextUtilities.UserFormat(dblH0, 1) &
								"),"	 & vbCr & "τουλάχιστον κατά " &
								TextUtilities.UserFormat(Cfg.MinDiff, 1) &
								" cm (δηλ. minimum " & TextUtilities.UserFormat(dblW0 + dblH0 + Cfg.MinDiff, 1) &
								" cm)!!"
							MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
							CheckColumnDim = True : Exit Function
						End If

					Case 6
						'when we change d6, length of horizontal part (d1) should be changed too by the same value
						Dim dW0 As Double
						dblW1 = Cfg.ColDims(5, 1)		'we need to add the same value/difference
						dblW0 = Cfg.ColDims(5, 3)		'what the vertical left width should be

						Msg = "Θέλετε να παραμείνει σταθερό το μήκος των οριζοντίων τμημάτων," & vbCr &
							"ή να αλλάξουν τα μήκη με βάση το νέο πάχος του κορμού;" & vbCr &
							"Πατήστε [Yes] για σταθερά οριζόντια μήκη ή [No] για αλλαγή:"
						' Same choice as on page 4, using Cfg.ColDims(5, 1) and Cfg.ColDims(5, 3)
						' as the lengths; Yes caps the value at the smaller one minus Cfg.MinDiff.
						If MsgBox(Msg, MsgBoxStyle.YesNo, "Προσοχή!") = MsgBoxResult.Yes Then
							If Cfg.ColTypSymmetry(Page) Then
								dblMin = dblW1
							ElseIf dblW1 <= dblW0 Then
								dblMin = dblW1			'put the smallest of width
							Else
								dblMin = dblW0			'put the smallest of width
							End If
							If dblValue > dblMin - Cfg.MinDiff Then
								Msg = "Η τιμή που έχετε δώσει (" & TextUtilities.UserFormat(dblValue, 1) & ")" & " είναι πολύ μεγάλη!" & vbCr &
									"Πρέπει να δώσετε μικρότερη διάσταση από το" & vbCr &
									"μήκος της οριζόντιας κολώνας (" & TextUtilities.UserFormat(dblMin, 1) &
									"),"	 & vbCr & "τουλάχιστον κατά " &
									TextUtilities.UserFormat(Cfg.MinDiff, 1) &
									" cm (δηλ. maximum " & TextUtilities.UserFormat(dblMin - Cfg.MinDiff, 1) &
									" cm)!!"
								MsgBox(Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Λάθος!")
								CheckColumnDim = True : Exit Function
							End If
						Else
							' Offsets are taken against Cfg.ColDims(5, 6) as currently stored.
							' Example: length 120, stored 25 and new value 30 give 95 + 30 = 125.
							' No limit is checked on this branch.
							dW0 = dblW1 - Cfg.ColDims(5, 6)
							dblW1 = dblValue + dW0
							Cfg.ColDims(Page, 1) = dblW1
							PDim1.Text = TextUtilities.UserFormat(dblW1, 1)

							dW0 = dblW0 - Cfg.ColDims(5, 6)
							dblW0 = dblValue + dW0
							Cfg.ColDims(Page, 3) = dblW0
							If Cfg.ColTypSymmetry(Page) Then		' Symmetrical
								PDim3.Enabled = True : PDim3.Text = TextUtilities.UserFormat(dblW0, 1) : PDim3.Enabled = False
							Else
								PDim3.Text = TextUtilities.UserFormat(dblW0, 1)

							End If
						End If

					Case Else
				End Select

			' Pages without a case here keep the False result set earlier.
			Case Else
		End Select

		' Reaching this point means no rule rejected the value, so the function returns False.
		Exit Function
	End Function		' CheckColumnDim()

End Class
