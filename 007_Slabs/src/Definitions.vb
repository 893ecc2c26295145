''' <summary>
''' Fills the shared lookup tables and loads 30 settings from the registry, seeding them with
''' defaults on first use. It then offers helpers that work from those settings: reading two point
''' values from the registry, working out a beam length, sizing or counting openings, writing
''' settings back and writing a text file of results. ZoelFirstRun has to run before the other
''' routines, because it fills RegValues, RegData and ufac, which they read. All state is held in
''' module-level arrays and variables that are declared elsewhere.
''' </summary>
Module Definitions
    ''' <summary>
    ''' SlabNames, SlabTypes and the first 15 SlabPictures share indices 0 to 14, so one index gives
    ''' a slab's name, its type code and its picture.
    ''' </summary>
    Public Sub DefineSlabNames()
        SlabNames(0) = "Πρόβολος Αριστερά"
        SlabNames(1) = "Πρόβολος Κάτω"
        SlabNames(2) = "Πρόβολος Δεξιά"
        SlabNames(3) = "Πρόβολος Επάνω"
        SlabNames(4) = "Τριέρειστη Αριστερά"
        SlabNames(5) = "Τριέρειστη Κάτω"
        SlabNames(6) = "Τριέρειστη Δεξιά"
        SlabNames(7) = "Τριέρειστη Επάνω"
        SlabNames(8) = "Διέρειστη Αριστερά-Επάνω"
        SlabNames(9) = "Διέρειστη Δεξιά-Επάνω"
        SlabNames(10) = "Διέρειστη Αριστερά-Κάτω"
        SlabNames(11) = "Διέρειστη Δεξιά-Κάτω"
        SlabNames(12) = "Αμφιέρειστη Οριζόντια"
        SlabNames(13) = "Αμφιέρειστη Κατακόρυφη"
        SlabNames(14) = "Τετραέρειστη"

        SlabTypes(0) = "1L"
        SlabTypes(1) = "1D"
        SlabTypes(2) = "1R"
        SlabTypes(3) = "1U"
        SlabTypes(4) = "3L"
        SlabTypes(5) = "3D"
        SlabTypes(6) = "3R"
        SlabTypes(7) = "3U"
        SlabTypes(8) = "2LU"
        SlabTypes(9) = "2RU"
        SlabTypes(10) = "2LD"
        SlabTypes(11) = "2RD"
        SlabTypes(12) = "2H"
        SlabTypes(13) = "2V"
        SlabTypes(14) = "4"

        ' SlabPictures holds 30 images: the p-prefixed resources at 0 to 14 and the r-prefixed
        ' ones at 15 to 29, so index k + 15 is the second image for type k.
        SlabPictures(0) = My.Resources.p1L
        SlabPictures(1) = My.Resources.p1D
        SlabPictures(2) = My.Resources.p1R
        SlabPictures(3) = My.Resources.p1U
        SlabPictures(4) = My.Resources.p3L
        SlabPictures(5) = My.Resources.p3D
        SlabPictures(6) = My.Resources.p3R
        SlabPictures(7) = My.Resources.p3U
        SlabPictures(8) = My.Resources.p2LU
        SlabPictures(9) = My.Resources.p2RU
        SlabPictures(10) = My.Resources.p2LD
        SlabPictures(11) = My.Resources.p2RD
        SlabPictures(12) = My.Resources.p2H
        SlabPictures(13) = My.Resources.p2V
        SlabPictures(14) = My.Resources.p4
        SlabPictures(15) = My.Resources.r1L
        SlabPictures(16) = My.Resources.r1D
        SlabPictures(17) = My.Resources.r1R
        SlabPictures(18) = My.Resources.r1U
        SlabPictures(19) = My.Resources.r3L
        SlabPictures(20) = My.Resources.r3D
        SlabPictures(21) = My.Resources.r3R
        SlabPictures(22) = My.Resources.r3U
        SlabPictures(23) = My.Resources.r2LU
        SlabPictures(24) = My.Resources.r2RU
        SlabPictures(25) = My.Resources.r2LD
        SlabPictures(26) = My.Resources.r2RD
        SlabPictures(27) = My.Resources.r2H
        SlabPictures(28) = My.Resources.r2V
        SlabPictures(29) = My.Resources.r4

        ' ZoelPictures is filled from index 1, and index 0 is never set here.
        ZoelPictures(1) = My.Resources.Zoel1
        ZoelPictures(2) = My.Resources.Zoel2
        ZoelPictures(3) = My.Resources.Zoel3

    End Sub

    ''' <summary>
    ''' Searches SlabTypes linearly from index 0 and returns the first index whose code equals
    ''' SbType, or -1 if none of the 15 codes match; for example "2H" gives 12.
    ''' </summary>
    Public Function GetSlabIndex(ByVal SbType As String) As Integer
        Dim IndOut As Integer = -1
        Dim Flag As Boolean

        Dim k As Integer
        ' k starts at its default of 0, and the loop stops at the first match or after index 14.
        While Flag = False And k < 15
            If SlabTypes(k) = SbType Then
                Flag = True
                IndOut = k
            End If
            k = k + 1
        End While

        Return IndOut

    End Function
    ''' <summary>
    ''' Index i of RegValues is the registry value name for RegData(i) throughout this module, and
    ''' index 0 is not used.
    ''' </summary>
    Public Sub FillRegValues()

        RegValues(1) = "Πλάτος ανοίγματος κατά X"
        RegValues(2) = "Πλάτος δοκίδας κατά X"
        RegValues(3) = "Πλάτος ανοίγματος κατά Y"
        RegValues(4) = "Πλάτος δοκίδας κατά Y"
        RegValues(5) = "Ελάχιστο πλάτος Συμπαγούς Ζώνης"
        RegValues(6) = "Κλείδωμα κατά X"
        RegValues(7) = "Κλείδωμα κατά Y"
        RegValues(8) = "Ισομοίρασμα κατά X"
        RegValues(9) = "Ισομοίρασμα κατά Y"
        RegValues(10) = "Τύπος πλάκας"
        RegValues(11) = "Συνολικό πάχος πλάκας"
        RegValues(12) = "Πάχος πάνω πλάκας"
        RegValues(13) = "Πάχος κάτω πλάκας (για τύπο πλάκας 3 μόνο)"
        RegValues(14) = "Σχεδίαση λεπτομέρειας τομής"
        RegValues(15) = "Σχεδίαση συμβόλου πλάκας"
        RegValues(16) = "Σχεδίαση διαστάσεων στην κάτοψη"
        RegValues(17) = "Σχεδίαση τομής"
        RegValues(18) = "Layer σχεδίασης δοκίδων"
        RegValues(19) = "Ελάχιστο πλάτος ανοίγματος"
        RegValues(20) = "Σχεδίαση διαγωνίου γραμμής πλάκας"
        RegValues(21) = "Κόψιμο γραμμών δοκίδων μέσα στο σύμβολο της πλάκας"
        RegValues(22) = "Layer σχεδίασης διαστάσεων"
        RegValues(23) = "Style σχεδίασης διαστάσεων"
        RegValues(24) = "Block πλάκας"
        RegValues(25) = "Ελάχιστο πλάτος δοκίδας"
        RegValues(26) = "Μέγιστο πλάτος δοκίδας"
        RegValues(27) = "Αριθμός πλάκας"
        RegValues(28) = "Τύπος πλαστικότυπου"
        RegValues(29) = "Διαστάσεις πλαστικότυπου"
        RegValues(30) = "Τρόπος σχεδίασης πλαστικότυπου"

    End Sub
    Public Sub ZoelFirstRun()

        FillRegValues()

        Dim Zreg = ZregPath
        Dim t1 As String
        Dim t2 As String
        Dim t3 As String

        Dim ASK As String = "Πλάτος ανοίγματος κατά X"
        ' An empty first setting is taken to mean that no settings exist yet, so all 30 defaults
        ' are written before anything is read.
        t1 = My.Computer.Registry.GetValue(Zreg, ASK, "")

        If t1 = "" Then
            RegData(1) = "50.0"
            RegData(2) = "20.0"
            RegData(3) = "50.0"
            RegData(4) = "20.0"
            RegData(5) = "25.0"
            RegData(6) = "1"
            RegData(7) = "1"
            RegData(8) = "1"
            RegData(9) = "1"
            RegData(10) = "1"
            RegData(11) = "30.0"
            RegData(12) = "12.0"
            RegData(13) = "8.0"
            RegData(14) = "0"
            RegData(15) = "1"
            RegData(16) = "1"
            RegData(17) = "1"
            RegData(18) = "Slab_Zoellner"
            RegData(19) = "20.0"
            RegData(20) = "0"
            RegData(21) = "1"
            RegData(22) = "Dim"
            RegData(23) = "User"
            RegData(24) = "4"
            RegData(25) = "9.0"
            RegData(26) = "30.0"
            RegData(27) = "1"
            RegData(28) = "1"
            RegData(29) = "50 10 13.5 15 0.5"
            RegData(30) = "2"

            For i As Short = 1 To 30
                My.Computer.Registry.SetValue(Zreg, RegValues(i), RegData(i))
            Next

        End If

        ' RegData is always reloaded from the registry, including just after seeding, so it holds
        ' the stored strings rather than the literals above.
        For i As Short = 1 To 30
            t2 = RegValues(i)
            RegData(i) = My.Computer.Registry.GetValue(Zreg, RegValues(i), "")
            t3 = RegData(i)
        Next

        ' ufac is fixed at 0.001 here, which makes GetAutoLispPoints scale the points by 100.
        ufac = 0.001
        GetPlastTypes()

    End Sub
    Public Sub EndProgram()
        VbaColRet = 0
        SaveSlabRet()
    End Sub
    ''' <summary>
    ''' Reads TempX and TempY from the registry, rejects them if either is below the minimum opening
    ''' width, and otherwise stores them scaled into Xslab and Yslab.
    ''' </summary>
    Public Sub GetAutoLispPoints()

        Dim REGt As String

        Dim Xtemp As Double
        Dim Ytemp As Double
        Dim minD As Double
        Dim mind_Usr As Double
        Dim TXT As String

        Dim Zreg = ZregPath

        TXT = "TempX"
        REGt = My.Computer.Registry.GetValue(Zreg, TXT, "")
        ' Val gives 0 for a missing or non-numeric value, so such a point always falls below the
        ' threshold.
        Xtemp = Val(REGt)

        TXT = "TempY"
        REGt = My.Computer.Registry.GetValue(Zreg, TXT, "")
        Ytemp = Val(REGt)

        ' With ufac = 0.001, minD is 0.01, and the default RegData(19) of 20 gives a threshold of
        ' 0.2, so a TempX of 0.15 is rejected.
        minD = 10 * ufac
        mind_Usr = Val(RegData(19)) * minD
        If Xtemp < mind_Usr Or Ytemp < mind_Usr Then
            MsgBox("Μη αποδεκτά σημεία! Εις το επανιδείν...",
                   MsgBoxStyle.Critical, "Error!")
            EndProgram()
        End If

        ' The multiplier is 100 when ufac is 0.001 and 0.1 otherwise; for example, a TempX of 3.5
        ' becomes an Xslab of 350.
        If ufac = 0.001 Then
            minD = 100
        Else
            minD = 0.1
        End If

        Xslab = Xtemp * minD
        Yslab = Ytemp * minD

    End Sub
    ''' <summary>
    ''' RegData(30) chooses the result: 1 gives a length derived from Blen and BmLength, 2 gives
    ''' BmLength, 3 gives Blen, and any other value returns 0.
    ''' </summary>
    Public Function CalculateLbeam(ByRef Ptype As PlastTypes) As Double

        Dim Lbeam As Double
        Dim Hinter As Double

        Dim Len_SmallH As Double = Ptype.Blen
        Dim Len_BigH As Double = Ptype.BmLength
        Dim Sheight As Double = Ptype.Bheight

        Dim Browth As Double = Val(RegData(12))
        Dim Sum_th As Double = Sheight + Browth

        ' Hinter is half the difference between the long and short lengths.
        Hinter = (Len_BigH - Len_SmallH) * 0.5

        Dim prc_calc As Short = Val(RegData(30))
        Select Case prc_calc
            Case 1 'mpel
                ' Example: Blen 40, BmLength 50, Bheight 13.5 and RegData(12) 12 give Sum_th 25.5
                ' and Hinter 5, so calcHmean = 13.5 / 12.75 × 5 ≈ 5.29 and Lbeam ≈ 50.59.
                Dim calcHmean As Double = (Sheight / (Sum_th * 0.5)) * Hinter
                Lbeam = Len_SmallH + (calcHmean * 2)
            Case 2 'akraia
                Lbeam = Len_BigH
            Case 3
                Lbeam = Len_SmallH
        End Select

        Return Lbeam

    End Function
    ''' <summary>
    ''' With n &gt; 0, returns a size: the edge strip width, or the per-opening width when SZ is
    ''' given. With n ≤ 0, returns how many openings fit. It returns -1 whenever the limits from
    ''' RegData(5) or RegData(19) are not met.
    ''' </summary>
    Public Function Ανοίγματα(ByVal Xslab As Double, ByVal Xopen As Double, ByVal Xbeam As Double, ByVal n As Short,
                              Optional ByRef SZ As Object = Nothing) As Double


        If RegData(10) = "2" Then
            ' Xopen is passed ByVal, so this reduction for slab type "2" affects only this call.
            Xopen -= Xbeam
        End If

        Dim Xtemp As Double
        Dim nOut As Double

        Dim mind As Double = Val(RegData(5))
        Dim minOP As Double = Val(RegData(19))

        If n > 0 Then
            Dim bc As Short = n - 1

            If IsNothing(SZ) Then

                ' Example: Xslab 500, Xopen 50, Xbeam 20 and n 6 give totOp 300 + 100 = 400, so
                ' each edge is 50, which passes the default minimum of 25.
                Dim totOp As Double = (Xopen * n) + (Xbeam * bc)
                Xtemp = (Xslab - totOp) * 0.5
                If Xtemp >= mind Then
                    nOut = Xtemp
                Else
                    nOut = -1
                End If

            Else

                ' The given SZ is removed along with the n - 1 beams, and the rest is shared among
                ' n openings; Xslab 500, n 6, Xbeam 20 and SZ 60 give 340 / 6 ≈ 56.67.
                Xtemp = Xslab - (bc * Xbeam)
                Xtemp -= SZ
                nOut = Xtemp / n
                If nOut < minOP Then
                    nOut = -1
                End If

            End If

        Else

            If IsNothing(SZ) Then

                ' At least one opening plus two minimum edges must fit; otherwise -1 is returned.
                Xtemp = (2 * mind) + Xopen
                If Xtemp <= Xslab Then
                    ' Example: 500 / (50 + 20) gives 7, so totOp is 350 + 120 = 470 and each edge
                    ' is 15, below 25, so the result drops to 6. It never goes below 1.
                    Dim tt As Short = Int(Xslab / (Xopen + Xbeam))
                    Dim totOp As Double = (Xopen * tt) + (Xbeam * (tt - 1))
                    Xtemp = (Xslab - totOp) * 0.5
                    If Xtemp >= mind Then
                        nOut = tt
                    Else
                        nOut = tt - 1
                    End If
                    If nOut < 1 Then nOut = 1
                Else
                    nOut = -1
                End If

            Else

                Xtemp = Xslab - SZ
                If Xtemp > minOP Then
                    ' The count is based on Xslab less SZ, while the edge check below still uses
                    ' the full Xslab.
                    Dim tt As Short = Int(Xtemp / (Xopen + Xbeam))
                    Dim totOp As Double = (Xopen * tt) + (Xbeam * (tt - 1))
                    Xtemp = (Xslab - totOp) * 0.5
                    If Xtemp >= mind Then
                        nOut = tt
                    Else
                        nOut = tt - 1
                    End If
                    If nOut < 1 Then nOut = 1
                Else
                    nOut = -1
                End If

            End If
        End If

        Return nOut

    End Function
    ''' <summary>
    ''' Writes RegData back under the RegValues names. Entries 1 and 3 are skipped when their lock
    ''' setting, RegData(6) or RegData(7), is "0" or "2". For slab type "2", only entries 5 to 30
    ''' other than 11 are written, so entries 1 to 4 and 11 keep their stored values.
    ''' </summary>
    Public Sub UpdateRegistry()

        Dim Zreg = ZregPath
        Dim REGt As String
        Dim REGd As String

        Dim DoX As Boolean
        Dim DoY As Boolean

        Select Case RegData(6)
            Case "0", "2"
                DoX = False
            Case Else
                DoX = True
        End Select

        Select Case RegData(7)
            Case "0", "2"
                DoY = False
            Case Else
                DoY = True
        End Select

        For i As Short = 1 To 30

            ' Clearing REGt on each pass makes skipped entries fail the REGt <> "" test. REGd may
            ' still hold the previous entry's value, but it is only written when REGt was set in
            ' the same pass.
            REGt = ""

            Select Case i
                Case 1
                    If DoX Then
                        REGt = RegValues(i)
                        REGd = RegData(i)
                    End If
                Case 3
                    If DoY Then
                        REGt = RegValues(i)
                        REGd = RegData(i)
                    End If
                Case Else
                    REGt = RegValues(i)
                    REGd = RegData(i)
            End Select

            If REGt <> "" Then
                If RegData(10) = "2" Then
                    If i > 4 And i <> 11 Then
                        My.Computer.Registry.SetValue(Zreg, REGt, REGd)
                    End If
                Else
                    My.Computer.Registry.SetValue(Zreg, REGt, REGd)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Writes TempData(1) to TempData(6) to SlabData.txt under the application data path, each
    ''' value preceded by a label line starting with a semicolon, in the order Xn, Xsz1, Xsz2, Yn,
    ''' Ysz1, Ysz2.
    ''' </summary>
    Public Sub SendAutolispValues()

        Dim Xres As String
        ' The counts are stored in Short, so any fractional part in TempData(1) or TempData(2) is
        ' rounded to a whole number.
        Dim sX As Short = Val(TempData(1))
        Dim sX1 As Double = Val(TempData(3))
        Dim sX2 As Double = Val(TempData(4))
        Dim sY As Short = Val(TempData(2))
        Dim sY1 As Double = Val(TempData(5))
        Dim sY2 As Double = Val(TempData(6))

        Dim fname As String
        Dim sPath As String = RegistryUtilities.GetKeyAppDataPath()
        fname = sPath + "\SlabData.txt"
        ' On Error Resume Next covers the rest of the method, and only a failure to open file
        ' number 1 is checked, which shows the error number and exits.
        On Error Resume Next
        FileOpen(1, fname, OpenMode.Output, OpenAccess.Write)
        If Err.Number <> 0 Then
            MsgBox("File Creating error: " & Str(Err.Number))
            Exit Sub
        End If

        PrintLine(1, ";Xn")
        ' CStr formats numbers with the current culture, so the decimal separator written follows
        ' the system settings.
        Xres = CStr(sX)
        PrintLine(1, Xres)
        PrintLine(1, ";Xsz1")
        Xres = CStr(sX1)
        PrintLine(1, Xres)
        PrintLine(1, ";Xsz2")
        Xres = CStr(sX2)
        PrintLine(1, Xres)

        PrintLine(1, ";Yn")
        Xres = CStr(sY)
        PrintLine(1, Xres)
        PrintLine(1, ";Ysz1")
        Xres = CStr(sY1)
        PrintLine(1, Xres)
        PrintLine(1, ";Ysz2")
        Xres = CStr(sY2)
        PrintLine(1, Xres)

        FileClose(1)

    End Sub

End Module
