Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Public Module TextUtilities
    ' The TextUtilities module contains useful functions to deal with text.
    ' Regarding Dimensions:
    ' Since REINF.NET deals with numbers that represent "real" lengths,
    ' usually in centimeters, the main dimension unit of REINF.NET is set to
    ' centimeters 9or meters, whatever seems more fit to each function), and
    ' to a generic linear behaviour - so that the same program could theoretically be
    ' used in AutoCAD as well as in other applications, that may or may not deal
    ' with vast variety of unit systems.
    ' Regarding Variable names in this module:
    ' Variable names that start lowercase mean objects, strings or other variables
    ' defined by the user (most of them, quite generic)
    ' Variable names that start uppercase are defined either in the Definitions module,
    ' or in the main program module (Main.vb) and are known globally, since both
    ' those modules are "Modules" and not "Classes"


    Public Function GetSubStrings(ByRef Text As String, ByRef Char1 As String) As String()
        ' Text is the string that is searched for the Character Char1 and broken into subtrings
        ' Returns the subtrings (based on index 0)
        Dim i As Integer
        Dim ReturnText(0) As String
        ' j is Int16, so more than 32767 passes through the loop overflow.
        Dim j As Int16
        Dim size As Integer
        Dim RemainderText As String
        Dim intended As Boolean
        ReturnText(0) = Text
        ' Text does not have the character Char1, so output = Text
        i = InStr(Text, Char1)
        If i = 0 Then
            ReDim ReturnText(0)
            ReturnText(0) = Text
        Else
            size = Len(Text)
            j = 0
            RemainderText = Text
            intended = False
            ' Consecutive and trailing separators yield no empty items, so "a,,b," gives
            ' {"a","b"}.
            Do While intended = False
                i = InStr(RemainderText, Char1)
                ' Last subString
                If i = 0 Then
                    intended = True
                    If RemainderText <> "" Then
                        If j = 0 Then
                            ReDim ReturnText(0)
                        Else
                            ReDim Preserve ReturnText(UBound(ReturnText) + 1)
                        End If
                        ReturnText(UBound(ReturnText)) = RemainderText
                        RemainderText = Mid(RemainderText, i + 1)
                    End If
                ElseIf i = 1 Then
                    'Characters arranged End-To-End: Eliminate first character of Text and loop
                    RemainderText = Mid(RemainderText, 2)
                    ' No piece is stored on this pass, so it is not counted
                    j = j - 1
                Else
                    ' On the first piece the whole-Text placeholder at index 0 is replaced; later
                    ' pieces are appended after it.
                    If j = 0 Then
                        ReDim ReturnText(0)
                    Else
                        ReDim Preserve ReturnText(UBound(ReturnText) + 1)
                    End If
                    ReturnText(UBound(ReturnText)) = Left(RemainderText, i - 1)
                    RemainderText = Mid(RemainderText, i + 1)
                End If
                ' The loop also ends once the remainder is used up, so a trailing separator adds
                ' nothing.
                If RemainderText = "" Then intended = True
                j = j + 1
            Loop
        End If
        Return ReturnText
    End Function
    Public Function Create_substring(ByVal Slist() As String, ByVal Symbol As String) As String
        Dim i As Integer
        Dim tempstring As String
        tempstring = ""
        ' Joins with Symbol between items and none after the last, so {"a","b"} with "," gives "a,b"; an
        ' empty array gives "".
        For i = LBound(Slist) To UBound(Slist)
            tempstring = tempstring + Slist(i)
            If i < UBound(Slist) Then tempstring = tempstring + Symbol
        Next i
        Create_substring = tempstring
    End Function
    ''' <summary>
    ''' Returns formated String using the Default Unit System and Linear Precision
    ''' </summary>
    ''' <param name="num"></param>
    ''' <param name="dec"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UserFormat(ByVal num As Double, ByRef dec As Short) As String
        ' Decimal units are fixed here whatever the drawing's unit setting; dec is the count of
        ' digits after the separator.
        UserFormat = ThisDrawing.Utility.RealToString(num, AcUnits.acDecimal, dec)
    End Function
    ''' <summary>
    ''' Returns a numeric value from a stroing assuming thet the "decimal" separator is the ","
    ''' </summary>
    ''' <param name="Snum"></param>
    ''' <remarks></remarks>
    Public Function Atof(ByVal Snum As String) As Double
        Dim commapos As Int16
        ' Only the first comma becomes a dot, so "1,5" gives 1.5; Val stops at any later comma or
        ' other non-numeric character and gives 0 when no number leads. Snum is ByVal, so the
        ' caller's string is unchanged.
        commapos = InStr(Snum, ",")
        If commapos = 0 Then
            Atof = Val(Snum)
        Else
            Mid(Snum, commapos, 1) = "."
            Atof = Val(Snum)
        End If
    End Function
    ''' <summary>
    ''' Creates a String from the number. If the string ends with a "0" or ,0, removes the zeros.
    ''' </summary>
    ''' <param name="num"></param>
    ''' <returns>a string from the numeric value</returns>
    ''' <remarks></remarks>
    Public Function TrailZero(ByVal num) As String
        Dim tempstr As String
        ' One decimal first; when that digit is 0 the value is formatted again with none, so 12.0
        ' gives "12" while 12.5 stays "12.5".
        tempstr = ThisDrawing.Utility.RealToString(num, AcUnits.acDecimal, 1)
        If Right(tempstr, 1) = "0" Then tempstr = ThisDrawing.Utility.RealToString(num, AcUnits.acDecimal, 0)
        TrailZero = tempstr
    End Function
    ''' <summary>
    ''' Creates a String from the value with the slected number of decimal places.
    ''' If the string ends with zeroes or zero and a comma removes those additional digits
    ''' </summary>
    ''' <param name="Num">The number that is to be changed e.g. TrailManyZeroes(0.1000,1) returns 0.1</param>
    ''' <param name="Dec">The total number of decimal digits</param>
    ''' <returns>A string from the numeric value</returns>
    ''' <remarks></remarks>
    Public Function TrailManyZero(ByVal Num As Double, ByVal Dec As Int32) As String
        Dim tempstr As String
        Dim done As Boolean
        Dim lchr$
        tempstr = ThisDrawing.Utility.RealToString(Num, AcUnits.acDecimal, Dec)
        done = False
        ' only a string with a decimal separator has zeros to remove
        If InStr(tempstr, ".") = 0 And InStr(tempstr, ",") = 0 Then done = True
        ' remove the ending zeros
        Do While done = False
            lchr$ = Right(tempstr, 1)
            If lchr$ = "0" Then
                tempstr = Left(tempstr, Len(tempstr) - 1)
            Else
                done = True
            End If
        Loop
        ' remove the terminating dot or comma
        lchr$ = Right(tempstr, 1)
        ' When every decimal was zero, e.g. 3.000 trimmed to "3.", the value is formatted again
        ' with no decimals to give "3".
        If lchr$ = "," Or lchr$ = "." Then
            tempstr = ThisDrawing.Utility.RealToString(Num, AcUnits.acDecimal, 0)
        End If
        TrailManyZero = tempstr
    End Function
    ''' <summary>
    ''' Returns True if a text belongs in a list of strings (an array), False if not
    ''' </summary>
    ''' <param name="Slist">Array of type String with some values</param>
    ''' <param name="Item">A string that may or may not belong in the array</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsMember(ByRef Slist() As String, ByRef Item As String) As Boolean
        Dim i, t As Short
        Dim done, found As Boolean
        ' Slist must hold at least one element, since the first comparison runs before the bound
        ' check. Indexes are Short, so arrays past index 32767 overflow.
        i = LBound(Slist)
        t = UBound(Slist)
        done = False
        found = False
        Do While done = False
            If Slist(i) = Item Then
                done = True
                found = True
            Else
                i = i + 1
            End If
            If i > t Then done = True
        Loop
        IsMember = found
    End Function
    ''' <summary>
    ''' Returns the index number of a Searched text, in a list of strings (an array) or -1 if not found
    ''' </summary>
    ''' <param name="Slist">Array of type String with some values</param>
    ''' <param name="Item">A string that may or may not belong in the array</param>
    ''' <returns>The index of the text in the list, or -1 if not found</returns>
    ''' <remarks></remarks>
    Public Function ElementIndex(ByRef Slist() As String, ByRef Item As String) As Short
        Dim i, t, ind As Short
        Dim done, found As Boolean
        ' Same scan as IsMember; the first match wins, so later duplicates are never reported.
        i = LBound(Slist)
        t = UBound(Slist)
        done = False
        found = False
        Do While done = False
            If Slist(i) = Item Then
                done = True
                found = True
                ind = i
            Else
                i = i + 1
            End If
            If i > t Then done = True
        Loop
        If found = True Then
            ElementIndex = ind
        Else
            ElementIndex = -1
        End If
    End Function

    Public Function SlistIndex(ByVal Slist() As String, ByVal Item As String) As Integer
        'Returns the index number of a Searched text, in a list of strings (an array) or -1 if not found
        Dim i, t, ind As Integer
        Dim done, found As Boolean
        ' Integer counterpart of ElementIndex for arrays beyond the Short range; Slist must still
        ' be non-empty.
        i = LBound(Slist)
        t = UBound(Slist)
        done = False
        found = False
        Do While done = False
            If Slist(i) = Item Then
                done = True
                found = True
                ind = i
            Else
                i = i + 1
            End If
            If i > t Then done = True
        Loop
        If found = True Then
            SlistIndex = ind
        Else
            SlistIndex = -1
        End If
    End Function


    Public Function AllBlanks(ByVal Text As String) As Boolean
        Dim ntext As String
        If Text = "" Then
            AllBlanks = True
        Else
            ' Trim removes spaces only, so a text of tabs counts as not blank.
            ntext = Trim(Text)
            If ntext = "" Then
                AllBlanks = True
            Else
                AllBlanks = False
            End If
        End If
    End Function

    Public Function CheckLength(ByVal Text As String, ByVal MinVal As Double, ByVal NaxVal As Double) As Boolean
        ' Checks if a value is a number and is above and below a specified limit
        Dim cLength As Double
        Dim tmessage As String
        Dim mbx As Integer
        ' True means the value is rejected and must be asked for again; False means accepted,
        ' either inside the limits or outside them and confirmed with Yes. The limits are
        ' exclusive, so MinVal and NaxVal themselves pass.
        CheckLength = True
        If IsNumeric(Text) = False Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
        Else
            ' Atof reads either a dot or a comma as the decimal separator, so "12,5" is checked
            ' as 12.5.
            cLength = Atof(Text)
            ' Checks if the Number is greater than 0
            If cLength > 0 Then
                'Checks if number is out of bounds ;
                If cLength < MinVal Then
                    tmessage = "Η τιμή που έχετε δώσει είναι πολύ μικρή: " & UserFormat(cLength, 1) & " cm!" + Chr(13) + "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    ' No is the default button, so pressing Enter rejects the value.
                    mbx = MsgBox(tmessage, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                    If mbx = MsgBoxResult.No Then
                        CheckLength = True
                        Exit Function
                    End If
                    CheckLength = False
                ElseIf cLength > NaxVal Then
                    tmessage = "Η τιμή που έχετε δώσει είναι πολύ μεγάλη: " & UserFormat(cLength, 1) & " cm!" + Chr(13) + "Θέλετε να συνεχιστεί το πρόγραμμα με αυτή την τιμή;"
                    mbx = MsgBox(tmessage, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Προσοχή!")
                    If mbx = MsgBoxResult.No Then
                        CheckLength = True
                        Exit Function
                    End If
                    CheckLength = False
                Else
                    CheckLength = False
                End If
            Else
                ' Zero and negative values are rejected here whatever MinVal is.
                MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical, "Λάθος!")
            End If
        End If
    End Function

End Module
