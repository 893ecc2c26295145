' Collects the names of the active drawing's layers, dimension styles and blocks into the
' module-level arrays DwgLayers, DwgDimStyles and DwgBlocks, and looks names up in them without
' regard to case. It also wraps point picking, converts radians to degrees and checks numeric text
' typed by the user. Each Get function rebuilds its array from the drawing and returns an index.
' Each Exists function fills its array only while it is still Nothing, so a list goes stale until
' its Get function is called again. Layer and dimension style lists are sorted in place by
' QuickSortVariants before the active name is located; the block list keeps drawing order.
Option Explicit On
Imports System.Math
Imports System.Windows.Forms

Imports Autodesk.AutoCAD.Interop
Imports Autodesk.AutoCAD.Interop.Common
Imports Autodesk.AutoCAD.DatabaseServices

Module Module3
    Public DwgLayers() As Object
    Public DwgDimStyles() As Object
    Public DwgBlocks() As String
    Public Const Pi As Double = 3.14159265358979
#Region " UtePoint "
    Public FormAnswer
    Public TurnToWcs As Boolean
    ''' <summary>
    ''' Rebuilds DwgLayers from the active drawing, sorts it, and returns the sorted index of the
    ''' active layer. If no entry matches, j keeps its default and 0 is returned.
    ''' </summary>
    Public Function GetLayers() As Short
        Dim doc As Autodesk.AutoCAD.Interop.AcadDocument
        Dim Layers As Autodesk.AutoCAD.Interop.Common.AcadLayers
        Dim Layer As Autodesk.AutoCAD.Interop.Common.AcadLayer
        Dim x As Object
        Dim ULayer As String
        Dim i
        Dim j As Short, imax
        Dim flag As Boolean

        ULayer = RegistryUtilities.ThisDrawing.ActiveLayer.Name
        doc = RegistryUtilities.ThisDrawing
        Layers = doc.Layers
        imax = Layers.Count
        ' Sized to one slot per layer, so indexes 0 to Count-1 are all filled before sorting.
        ReDim DwgLayers(imax - 1)
        For i = 0 To imax - 1
            Layer = Layers.Item(i)
            x = Layer.Name
            DwgLayers(i) = x
        Next
        QuickSortVariants(DwgLayers, LBound(DwgLayers), UBound(DwgLayers))
        i = 0
        flag = False
        Do While i < imax And Not flag
            x = DwgLayers(i)
            ' Matches either exactly or after upper-casing both sides, so an entry 'walls' matches
            ' an active layer 'WALLS'.
            If (x = ULayer) Or (UCase(x) = UCase(ULayer)) Then
                flag = True
                j = i
            End If
            i = i + 1
        Loop

        GetLayers = j

    End Function

    ''' <summary>
    ''' Returns the index of LayerName in the cached DwgLayers list, compared without regard to
    ''' case, or -1 when absent. The list is built here only if it has never been built.
    ''' </summary>
    Public Function LayerExists(ByVal LayerName As String) As Short
        Dim i
        Dim max
        Dim LName As String
        Dim flag As Boolean

        LayerExists = -1
        If DwgLayers Is Nothing Then
            GetLayers()
        End If
        max = UBound(DwgLayers)
        flag = False
        i = 0
        Do While i <= max And Not flag
            LName = DwgLayers(i)
            If LName = LayerName Or UCase(LName) = UCase(LayerName) Then
                flag = True
                LayerExists = i
            End If
            i = i + 1
        Loop

    End Function
    ''' <summary>
    ''' Rebuilds DwgDimStyles from the drawing and returns the sorted index of the active dimension
    ''' style. When Flag is True, names containing '$' are left out of the list.
    ''' </summary>
    Public Function GetDimStyles(ByRef Flag As Boolean) As Short
        Dim Doc As Autodesk.AutoCAD.Interop.AcadDocument
        Dim Layers As Autodesk.AutoCAD.Interop.Common.AcadDimStyles
        Dim Layer As Autodesk.AutoCAD.Interop.Common.AcadDimStyle
        Dim x, j As Object
        Dim ULayer As String
        Dim i
        Dim imax
        Dim found As Boolean
        Dim IsFirst

        ULayer = RegistryUtilities.ThisDrawing.ActiveDimStyle.Name
        Doc = RegistryUtilities.ThisDrawing
        Layers = Doc.DimStyles
        imax = Layers.Count

        ReDim DwgDimStyles(0)
        IsFirst = True
        For i = 0 To imax - 1
            Layer = Layers.Item(i)
            x = Layer.Name
            ' Parsed as Not Flag Or (Flag And ...). With Flag False every name is kept; with Flag
            ' True a name such as 'ISO$2' is dropped.
            If Not Flag Or Flag And InStr(x, "$") = 0 Then
                ' The array starts with one empty slot from ReDim DwgDimStyles(0). The first kept
                ' name fills that slot and each later one grows the array by one, so no empty slot
                ' is left once a name is kept.
                If IsFirst = True Then
                    IsFirst = False
                    j = 0
                Else
                    ReDim Preserve DwgDimStyles(UBound(DwgDimStyles) + 1)
                    j = UBound(DwgDimStyles)
                End If
                DwgDimStyles(j) = x
            End If
        Next
        QuickSortVariants(DwgDimStyles, LBound(DwgDimStyles), UBound(DwgDimStyles))
        i = 0
        imax = UBound(DwgDimStyles)
        found = False

        Do While i <= imax And Not found
            x = DwgDimStyles(i)
            If (x = ULayer) Or (UCase(x) = UCase(ULayer)) Then
                found = True
                GetDimStyles = i
            End If
            i = i + 1
        Loop
    End Function

    ''' <summary>
    ''' Same lookup as LayerExists, over DwgDimStyles. If the list was never built, it is built with
    ''' '$' names filtered out.
    ''' </summary>
    Public Function DimStyleExists(ByVal DStyleName As String) As Short
        Dim i, max
        Dim LName As String
        Dim flag As Boolean

        DimStyleExists = -1
        If DwgDimStyles Is Nothing Then GetDimStyles(True)
        max = UBound(DwgDimStyles)
        flag = False
        i = 0
        Do While i <= max And Not flag
            LName = DwgDimStyles(i)
            If LName = DStyleName Or UCase(LName) = UCase(DStyleName) Then
                flag = True
                DimStyleExists = i
            End If
            i = i + 1
        Loop


    End Function

    ''' <summary>
    ''' Fills DwgBlocks, unsorted, with the names of blocks that are neither layouts nor external
    ''' references. Returns the last used index, which is the count minus one, or -1 when there are
    ''' none.
    ''' </summary>
    Public Function GetBlocks() As Short
        Dim Entities As Autodesk.AutoCAD.Interop.Common.AcadBlocks
        Dim Ent As Autodesk.AutoCAD.Interop.Common.AcadBlock
        Dim i, j, Imax
        Dim x As String
        Dim Bstyle As Boolean

        GetBlocks = -1
        Entities = RegistryUtilities.ThisDrawing.Blocks
        Imax = Entities.Count

        Bstyle = True
        ReDim DwgBlocks(0)
        For i = 0 To Imax - 1
            Ent = Entities.Item(i)
            x = Ent.Name
            If Not Ent.IsLayout And Not Ent.IsXRef Then
                If Bstyle Then
                    Bstyle = False
                    j = 0
                Else
                    ReDim Preserve DwgBlocks(UBound(DwgBlocks) + 1)
                    j = UBound(DwgBlocks)
                End If
                DwgBlocks(j) = x
                GetBlocks = j
            End If
        Next
    End Function
    ''' <summary>
    ''' Lookup in DwgBlocks without regard to case, returning the index or -1. GetBlocks runs only
    ''' when the array is still Nothing.
    ''' </summary>
    Public Function BlockExists(ByRef Bname As String) As Short
        Dim i, max
        Dim Name As String
        Dim Flag As Boolean

        BlockExists = -1
        If DwgBlocks Is Nothing Then
            max = GetBlocks()
        End If
        max = UBound(DwgBlocks)
        i = 0
        flag = False
        Do While Not flag And i <= max
            Name = DwgBlocks(i)
            If Name = Bname Or UCase(Name) = UCase(Bname) Then
                flag = True
                BlockExists = i
            End If
            i = i + 1
        Loop
    End Function

    ''' <summary>
    ''' Prompts for a point in the active drawing. bit is the input-control flag set and kwd the
    ''' optional keyword list, both passed to InitializeUserInput; pref, when given, is the base
    ''' point for GetPoint. Because of On Error Resume Next, an error raised by GetPoint leaves the
    ''' result as Nothing, so callers must test for that.
    ''' </summary>
    Public Function UPoint(ByRef bit As Short, ByRef msg As String, Optional ByRef kwd As Object = Nothing, _
                           Optional ByRef pref As Object = Nothing) As Object

        Dim UserOutput As String

        On Error Resume Next
        ' The leading carriage return starts the prompt at the beginning of the command line; msg
        ' 'Insertion point' shows 'Insertion point: '.
        UserOutput = Chr(13) & msg & ": "

        If IsNothing(kwd) Then
            RegistryUtilities.ThisDrawing.Utility.InitializeUserInput(bit)
        Else
            RegistryUtilities.ThisDrawing.Utility.InitializeUserInput(bit, kwd)
        End If

        If IsNothing(pref) Then
            UPoint = RegistryUtilities.ThisDrawing.Utility.GetPoint(, UserOutput)
        Else
            UPoint = RegistryUtilities.ThisDrawing.Utility.GetPoint(pref, UserOutput)
        End If

    End Function
#End Region
    ''' <summary>
    ''' Converts radians to degrees; Pi/2 gives 90.
    ''' </summary>
    Public Function RTD(ByVal angle As Double) As Double
        RTD = angle * 180 / Pi
    End Function
    ''' <summary>
    ''' Recursive in-place quicksort of vArray from inLow to inHi, using the middle element as pivot
    ''' and the late-bound &lt; operator to compare. Trace for c,a,b: the pivot is 'a', the low scan
    ''' stops at 'c' and the high scan stops at 'a'. They swap to give a,c,b, and then the right
    ''' part c,b is sorted, giving a,b,c.
    ''' </summary>
    Public Sub QuickSortVariants(ByRef vArray As Object, ByRef inLow As Integer, ByRef inHi As Integer)
        Dim pivot As Object
        Dim tmpSwap As Object
        Dim tmpLow As Integer
        Dim tmpHi As Integer

        tmpLow = inLow
        tmpHi = inHi

        pivot = vArray((inLow + inHi) \ 2)

        Do While (tmpLow <= tmpHi)


            ' The tmpLow < inHi and tmpHi > inLow guards keep both scans inside the range.
            Do While (vArray(tmpLow) < pivot And tmpLow < inHi)
                tmpLow = tmpLow + 1
            Loop


            Do While (pivot < vArray(tmpHi) And tmpHi > inLow)
                tmpHi = tmpHi - 1
            Loop

            ' After the swap both cursors step past the swapped pair. The outer loop ends once
            ' they cross, leaving inLow..tmpHi and tmpLow..inHi to be sorted.
            If (tmpLow <= tmpHi) Then
                tmpSwap = vArray(tmpLow)
                vArray(tmpLow) = vArray(tmpHi)
                vArray(tmpHi) = tmpSwap


                tmpLow = tmpLow + 1
                tmpHi = tmpHi - 1
            End If

        Loop

        If (inLow < tmpHi) Then QuickSortVariants(vArray, inLow, tmpHi)
        If (tmpLow < inHi) Then QuickSortVariants(vArray, tmpLow, inHi)
    End Sub

    ''' <summary>
    ''' Checks text meant as a number and returns True when it is rejected, False when it is
    ''' accepted. Positive &gt; 0 requires N &gt; 0, Positive = 0 requires N &gt;= 0, and a negative
    ''' Positive skips the sign check. Abort = 0 skips the range check, Abort = 2 rejects any value
    ''' outside MinValue..MaxValue, and any other positive Abort asks the user, with No as the
    ''' default button.
    ''' </summary>
    Public Function CheckTextboxValue(ByVal Text As String, ByRef Positive As Short, _
                            ByRef MinValue As Double, ByRef MaxValue As Double, _
                            ByRef Abort As Short) As Boolean
        Dim Ok As Boolean
        Dim N As Double
        Dim S As String
        Dim Ans As Short

        Ok = False
        If Not IsNumeric(Text) Then
            MsgBox("Πρέπει να δώσετε έναν αριθμό!", MsgBoxStyle.Critical, "Error!")
        Else
            N = Val(Text)
            If Positive > 0 And N <= 0 Then
                MsgBox("Πρέπει να δώσετε έναν θετικό αριθμό!", MsgBoxStyle.Critical, "Error!")
            ElseIf Positive = 0 And N < 0 Then
                MsgBox("Πρέπει να δώσετε έναν μη αρνητικό αριθμό!", MsgBoxStyle.Critical, "Error!")
            Else
                Ok = True
            End If
        End If

        ' Example: Text '5', MinValue 10, MaxValue 100, Abort 1. N is below MinValue, so the
        ' too-small warning is shown, and answering No makes the function return True.
        If Ok And Abort > 0 Then
            Ok = False
            If N < MinValue Or N > MaxValue Then
                If Abort = 2 Then
                    MsgBox("Μη αποδεκτή τιμή!", MsgBoxStyle.Critical, "Error!")
                Else
                    If N < MinValue Then
                        S = " μικρή!"
                    Else
                        S = " μεγάλη!"
                    End If
                    S = "Η τιμή που δώσατε είναι πολύ" & S & Chr(13) & "Είστε σίγουροι ότι θέλετε να συνεχίσετε;"
                    Ans = MsgBox(S, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Προσοχή!")
                    If Ans = vbYes Then
                        Ok = True
                    End If
                End If
            Else
                Ok = True
            End If
        End If

        CheckTextboxValue = Not Ok

    End Function
End Module
