Option Explicit On

Imports System

Public Module TextUtilities
    ''' <summary>
    ''' COM document of the active drawing. The formatting helpers below go through its Utility
    ''' object, so they need an active drawing.
    ''' </summary>
    Public ReadOnly Property ThisDrawing() As ZWCAD.ZcadDocument
        Get
            Dim MyDwg As ZwSoft.ZwCAD.ApplicationServices.Document = ZwSoft.ZwCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument
            Return MyDwg.ZcadDocument
        End Get
    End Property

    ''' <summary>
    ''' Splits Text on SepChar, which is expected to be one character since each split skips just
    ''' one. Empty fields, including those from leading and trailing separators, are dropped:
    ''' 'a,,b,' gives {'a','b'}.
    ''' </summary>
    Function GetSubStrings(ByVal Text As String, ByVal SepChar As String) As String()
        ' List(-1) starts as an empty array with UBound -1, so UBound(List)+1 gives index 0 for
        ' the first element.
        Dim TextLen As Long, S As String, Pos As Long, i As Integer, List(-1) As String
        Dim Done As Boolean
        Pos = InStr(Text, SepChar)
        ' Without any separator, the whole text, even an empty one, becomes the single element.
        If Pos = 0 Then
            ReDim List(0)
            List(0) = Text
        Else
            TextLen = Len(Text)

            i = 0
            S = Text
            Done = False
            Do Until Done
                Pos = InStr(S, SepChar)
                If Pos = 0 Then
                    Done = True
                    If (S <> "") Then
                        ReDim Preserve List(If(List Is Nothing, 0, UBound(List) + 1))
                        List(UBound(List)) = S
                        S = Mid(S, Pos + 1)
                    End If
                ElseIf (Pos = 1) Then
                    ' A separator at the front marks an empty field, which is skipped without
                    ' adding anything.
                    S = Mid(S, 2)
                Else
                    If (List Is Nothing) Then
                        ReDim List(0)
                    Else
                        ReDim Preserve List(UBound(List) + 1)
                    End If
                    List(UBound(List)) = Left(S, Pos - 1)
                    S = Mid(S, Pos + 1)
                End If
                ' A text made only of separators ends here with the list still empty.
                If (S = "") Then Done = True
                i = i + 1
            Loop
        End If
        GetSubStrings = List

    End Function

    ''' <summary>
    ''' Formats num in decimal units with dec places through the host's own number formatting.
    ''' </summary>
    Function UserFormat(ByVal num As Double, ByVal dec As Integer) As String
        UserFormat = ThisDrawing.Utility().RealToString(num, ZWCAD.ZcUnits.zcDecimal, dec)
    End Function

    Public Function Atof(ByVal Snum As String) As Double
        ' Only the first comma becomes a dot, so "1,5" gives 1.5.
        Dim ComPos As Short
        ' Val always reads a dot as the decimal point and stops at the first character it cannot
        ' use, so '1,5,2' becomes '1.5,2' and gives 1.5.
        ComPos = InStr(Snum, ",")
        If ComPos = 0 Then
            Atof = Val(Snum)
        Else
            Mid(Snum, ComPos, 1) = "."
            Atof = Val(Snum)
        End If
    End Function

    Public Function TrailZero(ByVal num) As String
        ' One decimal, dropped when it is zero: 2.5 gives "2.5" and 2.0 gives "2".
        Dim Dum As String
        ' Rounding is done by the host, so 2.04 gives '2.0' and then '2', and 10 gives '10.0' and
        ' then '10'.
        Dum = ThisDrawing.Utility().RealToString(CType(num, Double), ZWCAD.ZcUnits.zcDecimal, 1)
        If Right(Dum, 1) = "0" Then Dum = ThisDrawing.Utility().RealToString(CType(num, Double), ZWCAD.ZcUnits.zcDecimal, 0)
        TrailZero = Dum
    End Function

    Public Function TrailManyZero(ByVal Num As Object, ByVal Dec As Integer) As String
        ' Strips trailing zeros; with only the separator left the value is formatted with none.
        Dim LastZero As Boolean
        Dim StrNum As String
        StrNum = ThisDrawing.Utility().RealToString(CType(Num, Double), ZWCAD.ZcUnits.zcDecimal, Dec)
        ' Only a text with a decimal separator has zeros to strip.
        LastZero = (InStr(StrNum, ".") = 0 And InStr(StrNum, ",") = 0)
        ' With Dec 3, 2.500 becomes '2.5', while 3.000 becomes '3.' and is then reformatted as
        ' '3'. Text with no separator, such as '100', skips this loop and keeps its zeros.
        While LastZero = False
            If Right(StrNum, 1) = "0" Then
                StrNum = Left(StrNum, Len(StrNum) - 1)
            Else
                LastZero = True
            End If
        End While
        If Right(StrNum, 1) = "," Or Right(StrNum, 1) = "." Then
            StrNum = ThisDrawing.Utility().RealToString(CType(Num, Double), ZWCAD.ZcUnits.zcDecimal, 0)
        End If
        TrailManyZero = StrNum
    End Function

    ''' <summary>
    ''' Passes straight through to SlistIndex; ElementIndex below does the same but narrows the
    ''' result to Short.
    ''' </summary>
    Public Function IsMember(ByRef Slist() As String, ByRef Item As String) As Boolean
        IsMember = (SlistIndex(Slist, Item) >= 0)
    End Function

    Public Function ElementIndex(ByRef Slist() As String, ByRef Item As String) As Short
        ElementIndex = SlistIndex(Slist, Item)
    End Function

    Public Function SlistIndex(ByVal Slist() As String, ByVal Item As String) As Integer
        ' The index of the first match, or -1 when there is none.
        Dim i As Integer
        ' An empty array, such as GetSubStrings returns for a separator-only text, runs no
        ' iterations and gives -1.
        For i = LBound(Slist) To UBound(Slist)
            If Slist(i) = Item Then
                SlistIndex = i
                Exit Function
            End If
        Next
        SlistIndex = -1
    End Function

    ''' <summary>
    ''' Replaces each character found in SimpleAlphabet with the character at the same position in
    ''' SimpleCode2 for odd 1-based positions, or in SimpleCode1 for even ones. Other characters
    ''' pass through, so the length is kept.
    ''' </summary>
    Public Function EncodeSimple(ByVal Text As String) As String
        Dim i As Integer, Length As Integer, S As String, q As String
        Length = Text.Length
        EncodeSimple = ""
        Dim LetterIndex As Integer
        For i = 1 To Length
            S = Text.Substring(i - 1, 1)
            LetterIndex = InStr(SimpleAlphabet, S)

            If LetterIndex > 0 Then
                If (i Mod 2) = 0 Then
                    q = SimpleCode1.Substring(LetterIndex - 1, 1)
                Else
                    q = SimpleCode2.Substring(LetterIndex - 1, 1)
                End If
            Else
                q = S
            End If
            EncodeSimple = EncodeSimple & q
        Next
    End Function

    ''' <summary>
    ''' Same position-parity substitution as EncodeSimple, using Alphabet, with Encode_2 for odd
    ''' positions and Encode_1 for even ones.
    ''' </summary>
    Public Function Encode(ByVal Text As String) As String
        Dim i As Integer, Length As Integer, S As String, q As String
        Length = Text.Length
        Encode = ""
        Dim LetterIndex As Integer
        For i = 1 To Length
            S = Text.Substring(i - 1, 1)
            LetterIndex = InStr(Alphabet, S)

            If LetterIndex > 0 Then
                If (i Mod 2) = 0 Then
                    q = Encode_1.Substring(LetterIndex - 1, 1)
                Else
                    q = Encode_2.Substring(LetterIndex - 1, 1)
                End If
            Else
                q = S
            End If
            Encode = Encode & q
        Next
    End Function

    ''' <summary>
    ''' Expects two leading decimal digits as a shift z; fewer than two characters throws. Each
    ''' later character is looked up in one of three tables chosen by its position, and its 0-based
    ''' index minus z selects the output letter in Alphabet.
    ''' </summary>
    Public Function Decode(ByVal Text As String) As String
        Dim i As Integer, Length As Integer, S As String, q As String
        Dim h As Integer, w As Integer, z As Integer
        Length = Text.Length
        h = Alphabet.Length
        z = Convert.ToInt32(Text.Substring(0, 2))
        Text = Text.Substring(2, Length - 2)
        Decode = ""
        For i = 1 To Length - 2
            S = Text.Substring(i - 1, 1)
            ' Position 1 uses Encode_2, position 2 uses Encode_3 and position 3 uses Encode_1,
            ' then the cycle repeats.
            Select Case i Mod 3
                Case 0
                    w = InStr(Encode_1, S)
                Case 1
                    w = InStr(Encode_2, S)
                Case Else
                    w = InStr(Encode_3, S)
            End Select
            If w > 0 Then
                w = w - 1
                w = w - z
                ' One wrap by the alphabet length brings a negative index back into range: index 3
                ' with z 5 and length 10 gives -2, then 8.
                If w < 0 Then w = w + h
                q = Alphabet.Substring(w, 1)
            Else
                q = S
            End If
            Decode = Decode & q
        Next
    End Function
End Module
