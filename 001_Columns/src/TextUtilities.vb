''' <summary>
''' Provides string and number helpers: splitting text on a separator, converting between numbers
''' and strings, and searching string arrays. The formatting helpers go through
''' ThisDrawing.Utility.RealToString, so they need an active drawing and produce its decimal output.
''' Atof instead parses with Val after turning a comma into a point. The three search functions
''' share one linear-scan loop and differ only in what they return and in the width of their index.
''' TransLetter turns Greek capitals into Latin look-alikes so that letters can be compared against
''' Latin codes.
''' </summary>
Public Module TextUtilities

    Public ReadOnly Property ThisDrawing As Autodesk.AutoCAD.Interop.AcadDocument
        Get
            Return Autodesk.AutoCAD.ApplicationServices.DocumentExtension.GetAcadDocument(Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument)
        End Get
    End Property
    '
    '============================================================================
    '
    Public Function GetSubStrings(ByRef Text As String, ByRef Char1 As String) As String()
        '
        Dim SubStr(0) As String
        Dim RetPos1 As Integer
        Dim Strlen As Integer
        Dim NoLastDot As Boolean
        Dim Code As Short
        Dim ExeText As String
        Dim Pc As Integer

        '-----------------------------------
        SubStr(0) = Text
        ' Splits Text on Char1 and drops the empty pieces that leading, doubled or trailing
        ' separators would produce. Example with ",": "a,,b," gives {"a","b"}, and ",a" gives
        ' {"a"}.
        RetPos1 = InStr(Text, Char1)          'find the 1st position of Char1
        '-----------------------------------no ellipsis
        If RetPos1 = 0 Then       'the case of Text = "" needs no handling because it does not enter the loop and SubStr(0) = ""
            ReDim SubStr(0)
            SubStr(0) = Text
        Else
            '-----------------------------------
            Strlen = Len(Text) 'calculate the length of Text
            Code = 0 'if until the end of the String " is detected, code increases by one
            ExeText = Text
            NoLastDot = False

            ' Each pass does one of three things: it strips a leading separator (Pc 1), cuts off
            ' the piece before the next separator, or stores the remainder when no separator is
            ' left. Mid skips only one character past a match, so Char1 is treated as a single
            ' character.
            While NoLastDot = False
                Pc = InStr(ExeText, Char1)        'find the 1st position of Char1
                Select Case Pc
                    Case 0  'if no Char1 remains
                        NoLastDot = True    'end of catalogue
                        If ExeText = "" Then      'meaning that the end of the string is Char1
                        Else                                             'the end of the string is not Char1. the current value of ExeText is the last desired
                            ' Appends unless nothing has been stored yet. With Code 0 the
                            ' remainder overwrites the whole Text kept in index 0.
                            If Code > 0 Then ReDim Preserve SubStr(UBound(SubStr) + 1)
                            SubStr(UBound(SubStr)) = ExeText
                            ExeText = Mid(ExeText, Pc + 1)
                        End If
                    Case 1    'and-txt inside
                        ExeText = Mid(ExeText, 2)
                        ' Code -1 plus the increment below brings it back to 0. Separators before
                        ' the first piece therefore still leave the next piece to overwrite index
                        ' 0 rather than append.
                        If Code = 0 Then Code = -1
                    Case Else
                        ' Before the first piece is written, the whole Text stored at index 0 is
                        ' discarded.
                        If Code = 0 Then    'the 1st Char1 position is >1
                            ReDim SubStr(0)
                        Else
                            ReDim Preserve SubStr(UBound(SubStr) + 1)
                        End If
                        SubStr(UBound(SubStr)) = Left(ExeText, Pc - 1)    'the exe text takes the 1st substring until its the last
                        ExeText = Mid(ExeText, Pc + 1)
                End Select

                ' If Text holds only separators, no piece is ever written and the single element
                ' stays the original Text.
                If ExeText = "" Then
                    NoLastDot = True    'end or catalogue
                End If
                Code = Code + 1 'increases by 1
            End While
        End If
        '
        GetSubStrings = SubStr
        '
    End Function
    '
    '========================================================================
    '
    Public Function UserFormat(ByVal num As Double,
                                     ByRef dec As Short) As String
        '
        UserFormat = ThisDrawing.Utility.RealToString(num, Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, dec)
        '
    End Function
    '
    '============================================================================
    '
    Public Function Atof(ByVal Snum As String) As Double
        Dim ComPos As Short
        '
        ComPos = InStr(Snum, ",")
        ' Only the first comma becomes a point, and Val reads up to the first character it cannot
        ' use, independent of regional settings. Example: "12,5" gives 12.5, "1,234,5" gives
        ' 1.234, and non-numeric text gives 0. Snum is ByVal, so the caller's string is unchanged.
        If ComPos = 0 Then
            Atof = Val(Snum)
        Else
            Mid(Snum, ComPos, 1) = "."
            Atof = Val(Snum)
        End If
        '
    End Function
    '
    '============================================================================
    '
    Public Function TrailZero(ByVal num) As String
        Dim Dum As String
        Dim E3 As String
        '
        Dum = ThisDrawing.Utility.RealToString(CType(num, Double), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, 1)
        ' One decimal is tried first. A final "0" means the rounded tenth is zero, so the value is
        ' reformatted as a whole number. Example: 2.04 gives "2.0" and then "2", while 2.5 stays
        ' "2.5".
        E3 = Right(Dum, 1)
        If E3 = "0" Then Dum = ThisDrawing.Utility.RealToString(CType(num, Double), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, 0)
        TrailZero = Dum
        '
    End Function
    '
    '============================================================================
    '
    Public Function TrailManyZero(ByVal Num As Object, ByVal Dec As Integer) As String
        Dim LastZero As Boolean
        Dim StrNum As String
        '
        StrNum = ThisDrawing.Utility.RealToString(CType(Num, Double), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, Dec)
        LastZero = False

        While LastZero = False
            ' Zeros are stripped only while a comma or point is present, so whole numbers such as
            ' "100" keep their zeros. Example: 3.1400 with Dec 4 gives "3.14".
            If Right(StrNum, 1) = "0" AndAlso (InStr(StrNum, ",") > 0 OrElse InStr(StrNum, ".") > 0) Then
                StrNum = Left(StrNum, Len(StrNum) - 1)
            Else
                LastZero = True
            End If
        End While
        ' A separator left at the end means every decimal was zero, so the number is reformatted
        ' with no decimals. Example: 5 with Dec 3 gives "5.000", then "5.", then "5".
        If Right(StrNum, 1) = "," Or Right(StrNum, 1) = "." Then
            StrNum = ThisDrawing.Utility.RealToString(CType(Num, Double), Autodesk.AutoCAD.Interop.Common.AcUnits.acDecimal, 0)
        End If
        TrailManyZero = StrNum
        '
    End Function
    '
    '============================================================================
    '
    Public Function IsMember(ByRef Slist() As String,
                             ByRef Item As String) As Boolean
        Dim i As Short
        Dim UppB As Short
        Dim LetMeOut As Boolean
        Dim Result As Boolean
        '
        i = LBound(Slist)
        UppB = UBound(Slist)
        LetMeOut = False
        Result = False
        While LetMeOut = False
            If Slist(i) = Item Then
                LetMeOut = True
                Result = True
            Else
                i = i + 1
            End If
            If i > UppB Then
                LetMeOut = True
            End If
        End While
        IsMember = Result
        '
    End Function
    '
    '========================================================================
    '
    Public Function ElementIndex(ByRef Slist() As String,
                             ByRef Item As String) As Short
        Dim i As Short
        Dim UppB As Short
        Dim LetMeOut As Boolean
        Dim Result As Boolean
        Dim Index As Short
        '
        i = LBound(Slist)
        UppB = UBound(Slist)
        LetMeOut = False
        Result = False
        While LetMeOut = False
            If Slist(i) = Item Then
                LetMeOut = True
                Result = True
                Index = i
            Else
                i = i + 1
            End If
            If i > UppB Then
                LetMeOut = True
            End If
        End While
        If Result = True Then
            ElementIndex = Index
        Else
            ElementIndex = -1
        End If
        '
    End Function
    '
    '========================================================================
    '
    Public Function SlistIndex(ByVal Slist() As String,
                               ByVal Item As String) As Integer
        Dim i As Integer
        Dim UppB As Integer
        Dim LetMeOut As Boolean
        Dim Result As Boolean
        Dim Index As Integer
        '
        i = LBound(Slist)
        UppB = UBound(Slist)
        LetMeOut = False
        Result = False
        While LetMeOut = False
            If Slist(i) = Item Then
                LetMeOut = True
                Result = True
                Index = i
            Else
                i = i + 1
            End If
            If i > UppB Then
                LetMeOut = True
            End If
        End While
        If Result = True Then
            SlistIndex = Index
        Else
            SlistIndex = -1
        End If
        '
    End Function
    '
    '========================================================================
    '
    Public Function TransLetter(ByRef LastLetter As String) As String
        '
        If LastLetter = "Κ" Then LastLetter = "K"
        ' LastLetter is ByRef, so the caller's variable is converted as well. Greek capital Kappa,
        ' Tau and Alpha become Latin K, T and A, and any other letter passes through unchanged.
        If LastLetter = "Τ" Then LastLetter = "T"
        If LastLetter = "Α" Then LastLetter = "A"
        TransLetter = LastLetter
        '
    End Function

End Module
