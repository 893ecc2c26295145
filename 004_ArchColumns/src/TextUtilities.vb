Imports Autodesk.AutoCAD.ApplicationServices

Module TextUtilities

    Public ReadOnly Property ThisDrawing() As Autodesk.AutoCAD.Interop.AcadDocument
        Get
            ' Needs an open drawing, because MdiActiveDocument is Nothing when none is active.
            Return Application.DocumentManager.MdiActiveDocument.GetAcadDocument()
        End Get
    End Property

    Public Function GetSubStrings(ByRef Text As String, ByRef Char1 As String) As String()
        '-----------------------------------------------------------
        ' GetSubStrings Function
        ' it returns a string array taken from the substring included
        ' between char1 and the next char1 in the string Text
        '----------------------------------------------------------
        Dim IndexFound As Integer
        Dim ArrayIndex As Short
        Dim CycleText As String
        Dim Stop1 As Boolean

        Dim StrUtilE(0) As String
        StrUtilE(0) = Text
        IndexFound = InStr(Text, Char1)
        If IndexFound = 0 Then
            ReDim StrUtilE(0)
            StrUtilE(0) = Text
            GetSubStrings = StrUtilE
            Exit Function
        End If

        ArrayIndex = 0
        CycleText = Text
        Stop1 = False

        Do While Not Stop1
            IndexFound = InStr(CycleText, Char1)
            If IndexFound = 0 Then
                Stop1 = True
                If CycleText <> "" Then
                    If ArrayIndex > 0 Then ReDim Preserve StrUtilE(UBound(StrUtilE) + 1)
                    StrUtilE(UBound(StrUtilE)) = CycleText
                    CycleText = Mid(CycleText, IndexFound + 1)
                End If
            Else
                ' A separator at the front of the remainder is skipped, so runs of Char1 give no
                ' empty pieces: "a,,b" gives {"a","b"}.
                If IndexFound = 1 Then
                    CycleText = Mid(CycleText, 2)
                    If ArrayIndex = 0 Then ArrayIndex = -1
                Else
                    ' Before the first piece is written, the whole Text stored at index 0 is
                    ' dropped.
                    If ArrayIndex = 0 Then
                        ReDim StrUtilE(0)
                    Else
                        ReDim Preserve StrUtilE(UBound(StrUtilE) + 1)
                    End If
                    StrUtilE(UBound(StrUtilE)) = Left(CycleText, IndexFound - 1)
                    CycleText = Mid(CycleText, IndexFound + 1)
                End If
            End If
            ' A trailing Char1 leaves an empty remainder here, so "a,b," gives {"a","b"} with no
            ' empty last piece.
            If CycleText = "" Then
                Stop1 = True
            End If
            ArrayIndex = ArrayIndex + 1
        Loop

        GetSubStrings = StrUtilE

    End Function

    Public Function UserFormat(num As Double, ByRef dec As Short) As String
        '--------------------------------------------------------------------------
        ' it returns a string with the user format
        ' num is the real input argument
        ' dec is the decimal digits
        '-------------------------------------------------------------------------
        UserFormat = ThisDrawing.Utility.RealToString(num, Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, dec)
    End Function

    Public Function Atof(Snum As String) As Double
        '-----------------------------------------------------------------------
        ' it gives the real value of Snum (is a real number)
        ' it is the complement of function str
        '-----------------------------------------------------------------------

        Dim Vpos As Short
        ' Only the first comma becomes a point. Val always expects a point and stops at the first
        ' character it can't read, so "12,5" gives 12.5. Snum is passed by value, so the caller's
        ' string keeps its comma.
        Vpos = InStr(Snum, ",")

        If Vpos = 0 Then
            Atof = Val(Snum)
        Else
            Mid(Snum, Vpos, 1) = "."
            Atof = Val(Snum)
        End If

    End Function

    Public Function TrailZero(num As Object) As String
        '---------------------------------------------------------------------------------------------
        ' It deletes the last zero digit in a real number
        '----------------------------------------------------------------------------------------------
        Dim Formatted As String
        Formatted = ThisDrawing.Utility.RealToString(CDbl(num), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, 1)
        ' Example: 2.04 gives "2.0" and so "2", while 2.36 gives "2.4". The value is rounded to
        ' one decimal, not truncated.
        If Right(Formatted, 1) = "0" Then
            Formatted = ThisDrawing.Utility.RealToString(CDbl(num), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, 0)
        End If
        TrailZero = Formatted
    End Function

    Public Function TrailManyZero(Num As Object, Dec As Integer) As String
        '---------------------------------------------------------------------------------------------
        ' It deletes the last zero digits
        '----------------------------------------------------------------------------------------------
        Dim Formatted As String
        Dim exit1 As Boolean
        Formatted = ThisDrawing.Utility.RealToString(CDbl(Num), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, Dec)
        ' Zeros are stripped only when a decimal separator is present, so "100" stays "100"
        ' instead of becoming "1".
        exit1 = (InStr(Formatted, ".") = 0 And InStr(Formatted, ",") = 0)
        Do While Not exit1
            If Right$(Formatted, 1) = "0" Then
                Formatted = Left(Formatted, Len(Formatted) - 1)
            Else
                exit1 = True
            End If
        Loop
        ' When every decimal was zero only the separator is left, as "3." from "3.000", so the
        ' value is formatted again with no decimals to give "3".
        If Right(Formatted, 1) = "," Or Right(Formatted, 1) = "." Then
            Formatted = ThisDrawing.Utility.RealToString(CDbl(Num), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, 0)
        End If
        TrailManyZero = Formatted

    End Function

    Public Function IsMember(ByRef Slist() As String, ByRef Item As String) As Boolean
        '--------------------------------------------------------------------------------------------
        ' This function is TRUE if Item is a characterString Member of the characterStrings array Slist
        ' else it is false
        ' The case of characters is considered
        '--------------------------------------------------------------------------------------------
        Dim Inf As Short
        Dim Sup As Short
        Dim Exit1 As Boolean
        Dim Trovato As Boolean

        ' Inf and Sup are Short, so an upper bound above 32767 overflows.
        Inf = LBound(Slist)
        Sup = UBound(Slist)
        Exit1 = False
        Trovato = False
        Do While Not Exit1
            ' Slist must hold at least one element, since Slist(Inf) is read before the bound
            ' check. The first match wins when Item appears more than once.
            If Slist(Inf) = Item Then
                Exit1 = True
                Trovato = True
            Else
                Inf = Inf + 1
            End If
            If Inf > Sup Then Exit1 = True
        Loop
        IsMember = Trovato
    End Function

    Public Function ElementIndex(ByRef Slist() As String, ByRef Item As String) As Short
        '--------------------------------------------------------------------------------------------
        ' This function gives the index of Item in the characterStrings array Slist if Item is a Member of Slist
        ' this function return -1 if fails
        ' The case of characters is considered
        '--------------------------------------------------------------------------------------------
        Dim Inf As Short
        Dim Sup As Short
        Dim index As Short
        Dim Exit1 As Boolean
        Dim found As Boolean


        Inf = LBound(Slist)
        Sup = UBound(Slist)
        Exit1 = False
        found = False
        Do While Not Exit1
            ' Same search as IsMember, and Slist must not be empty. The -1 result can't be taken
            ' for an index as long as the array starts at zero or above.
            If Slist(Inf) = Item Then
                Exit1 = True
                found = True
                index = Inf
            Else
                Inf = Inf + 1
            End If
            If Inf > Sup Then Exit1 = True
        Loop
        If found Then
            ElementIndex = index
        Else
            ElementIndex = -1
        End If
    End Function

    Public Function SlistIndex(Slist() As String, Item As String) As Integer
        '--------------------------------------------------------------------------------------------
        ' This function gives the index of Item in the characterStrings array Slist if Item is a Member of Slist
        ' this function return -1 if fails
        ' The case of characters is considered
        '--------------------------------------------------------------------------------------------
        Dim Inf As Integer
        Dim Sup As Integer
        Dim index As Integer
        Dim Exit1 As Boolean
        Dim found As Boolean

        Inf = LBound(Slist)
        Sup = UBound(Slist)

        Exit1 = False
        found = False
        Do While Not Exit1
            ' Same search with Integer bounds, for arrays longer than a Short can index.
            If Slist(Inf) = Item Then
                Exit1 = True
                found = True
                index = Inf
            Else
                Inf = Inf + 1
            End If
            If Inf > Sup Then Exit1 = True
        Loop
        If found Then
            SlistIndex = index
        Else
            SlistIndex = -1
        End If
    End Function

End Module
