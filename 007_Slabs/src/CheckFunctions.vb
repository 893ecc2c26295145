' Builds a message about the chosen SlabNumber by comparing it with SlabNumList, loaded by
' ReadDefValues, and in edit modes with InitNumber; an empty string means there is nothing to
' report.
Option Explicit On 
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Runtime

Module CheckFunctions

    Public Function CheckNumber(ByRef Full As Boolean) As String

        Dim Msg As String
        Dim Chk As Boolean
        Dim RetInd As Boolean

        Chk = False
        Msg = ""
        If SlabNumList(0) <> "" Then
            Chk = True
        End If

        ' Outside mode 10 and with Full False, an unchanged number (InitNumber "5", SlabNumber
        ' "5") returns "" without checking.
        If VbaColRet <> 10 And Not Full Then
            If InitNumber = SlabNumber Then
                Msg = ""
                Chk = False
            Else
                Chk = True
            End If
        End If

        If Chk Then
            ' With list {"3","7"} and SlabNumber "7" the duplicate message is returned; with "9"
            ' the message quotes the last entry, "7".
            RetInd = IsMember(SlabNumList, SlabNumber)
            If RetInd Then
                Msg = "Παρατήρηση: η δοκός " + SlabNumber + " υπάρχει ήδη στο σχέδιο!!"
            ElseIf SlabNumList(0) <> "" Then
                Msg = "Ανάμεσα στα υπάρχοντα δοκάρια ο μέγιστος αριθμός είναι "
                Msg += SlabNumList(UBound(SlabNumList))
            Else
                Msg += "Δεν βρέθηκαν block με αρίθμηση δοκών στο σχέδιο."
            End If
        Else
            If VbaColRet = 10 Then
                Msg += "Δεν βρέθηκαν block με αρίθμηση δοκών στο σχέδιο."
            End If
        End If

        Return Msg
    End Function

End Module
