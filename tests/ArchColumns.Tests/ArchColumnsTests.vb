Imports Xunit
Imports Cfg = Columns.Cfg

''' <summary>
''' Each test builds new registry defaults and ColData.txt with NewInput, works VbaArchColumn's
''' dialog through Start's steps, and then checks Cfg.ColDims, the box texts, the registry or the
''' rewritten ColData.txt.
''' </summary>
Public Class ArchColumnsTests

    <Fact>
    Public Sub Start_OpensSavedShape_OkSavesDefaultsAndColData()
        ' Shape 4 has six dimensions followed by three more values; the dialog opens on page 3,
        ' which is the shape number minus one.
        Dim folder = NewInput(4, "100,60,30,25,25,35,0,1,0")
        Dim page As Integer = -1
        Dim ret = Start(Sub(f)
                            page = CType(Ctl(f, "MultiPage1"), TabControl).SelectedIndex
                            Type(f, "TDim2", "70")
                            Click(f, "OK")
                        End Sub)
        Assert.Equal(1, ret)
        Assert.Equal(3, page)
        ' After OK the dialog returns 1 and also leaves "1" in VbaColRet.
        Assert.Equal("1", RegValue(Root & "\Configuration\Column", "VbaColRet"))
        Assert.Equal("4", RegValue(Defs, "ColumnType"))
        Assert.StartsWith("100.0,70.0,30.0,25.0,25.0,35.0,", CStr(RegValue(Defs, "Dimensions4")))
        Dim lines = IO.File.ReadAllLines(IO.Path.Combine(folder, "ColData.txt"))
        Assert.Equal("4", lines(1))
        Assert.StartsWith("100.0,70.0,30.0,25.0,25.0,35.0,", lines(3))
    End Sub

    ''' <summary>
    ''' Types value into box on the dialog opened on shape colType, answers the message boxes that
    ''' come, then reads the cell (row, col) of ColDims and the box's text before Cancel.
    ''' </summary>
    Private Shared Function TypeDim(colType As Integer, colDims As String, box As String, value As String,
                                    answers As String, ByRef text As String, row As Integer, col As Integer) As Double
        NewInput(colType, colDims)
        Dim cell As Double, shown As String = Nothing
        ' The first step types the value. Each answer then gets one step for the message box it
        ' closes, and a last step reads the results before Cancel.
        Dim steps As New List(Of Action(Of Form)) From {Sub(f) Type(f, box, value)}
        ' Answers are comma-separated, so "Yes,OK" expects two boxes in turn, and an empty string
        ' expects none (an accepted value).
        For Each a In answers.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            steps.Add(Sub(b) Answer(b, a))
        Next
        steps.Add(Sub(f)
                      ' Both the cell and the box text are read while the dialog is still open,
                      ' after every message box has been answered.
                      cell = Cfg.ColDims(row, col)
                      shown = Ctl(f, box).Text
                      Click(f, "Cancel")
                  End Sub)
        ' Cancel makes the dialog return 0, whatever was typed.
        Assert.Equal(0, Start(steps.ToArray()))
        ' VB does not allow a ByRef parameter inside a lambda, so the local shown carries the text
        ' out and is copied into text here.
        text = shown
        Return cell
    End Function

    ' CheckColumnDim: a value past its shape's bound is refused (message, old value back in the
    ' box); one on the bound is kept. Asymmetric shapes; MinDiff 5, MinWidth 15.
    <Theory>
    <InlineData(1, "40,60,0,0,0", "ODim1", "abc", "OK", 40)>
    <InlineData(1, "40,60,0,0,0", "ODim1", "-5", "OK", 40)>
    <InlineData(1, "40,60,0,0,0", "ODim1", "10", "No", 40)>
    <InlineData(1, "40,60,0,0,0", "ODim1", "10", "Yes", 10)>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim1", "34", "OK", 100)>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim1", "35", "", 35)>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim2", "29", "OK", 90)>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim3", "96", "OK", 30)>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim3", "95", "", 95)>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim4", "86", "OK", 25)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim1", "69", "OK", 100)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim1", "70", "", 70)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim2", "29", "OK", 60)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim3", "61", "OK", 30)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim4", "56", "OK", 20)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim5", "56", "OK", 25)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim6", "66", "OK", 35)>
    <InlineData(4, "100,60,30,20,25,35,0,1,0", "TDim6", "10", "", 10)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim1", "24", "OK", 80)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim2", "24", "OK", 70)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim3", "29", "OK", 60)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim4", "66", "Yes,OK", 20)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim5", "56", "OK", 25)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim6", "56", "OK", 20)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim1", "24", "OK", 80)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim2", "71", "OK", 20)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim3", "24", "OK", 70)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim4", "76", "OK", 25)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim5", "49", "OK", 100)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim6", "66", "Yes,OK", 20)>
    Public Sub CheckColumnDim_Bounds(colType As Integer, colDims As String, box As String, value As String,
                                     answers As String, expected As Double)
        Dim text As String = Nothing
        ' Box names are a four-character prefix plus the dimension number, so "GDim3" gives column
        ' 3, and the row is the shape minus one. With "100,90,30,25", GDim1 is refused at 34 and
        ' kept at 35 (GDim3 30 + 5), and GDim3 is kept at 95 (GDim1 100 − 5).
        Dim col = CInt(box.Substring(4))
        Assert.Equal(expected, TypeDim(colType, colDims, box, value, answers, text, colType - 1, col))
        ' The box shows the resulting value with one decimal, whether the typed value was kept or
        ' the old one was put back; for example, a refused "abc" leaves "40.0".
        Assert.Equal(F1(expected), text)
    End Sub

    ' Thickness of the web with "No" (lengths follow it): both lengths keep their excess over it.
    <Theory>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim4", 1, 2, 85, 75)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim6", 1, 3, 85, 75)>
    Public Sub CheckColumnDim_WebThicknessMovesLengths(colType As Integer, colDims As String, box As String,
                                                       a As Integer, b As Integer, lenA As Double, lenB As Double)
        Dim text As String = Nothing
        ' The web thickness 20 becomes 25, and each length grows by the same 5: 80 becomes 85 and
        ' 70 becomes 75, so each keeps its 60 or 50 over the web.
        Assert.Equal(25.0, TypeDim(colType, colDims, box, "25", "No", text, colType - 1, CInt(box.Substring(4))))
        Assert.Equal(lenA, Cfg.ColDims(colType - 1, a))
        Assert.Equal(lenB, Cfg.ColDims(colType - 1, b))
    End Sub

    ' Symmetric shapes: an accepted value also sets its pair (row, pairCol) and that box.
    <Theory>
    <InlineData(2, "100,100,25,25,1,1,0", "GDim1", "90", 2, 90)>
    <InlineData(2, "100,100,25,25,1,1,0", "GDim3", "30", 4, 30)>
    <InlineData(4, "100,60,30,20,20,35,1,1,0", "TDim1", "50", 6, 10)>
    <InlineData(4, "100,60,30,20,20,35,1,1,0", "TDim3", "80", 6, 10)>
    <InlineData(4, "100,60,30,20,20,35,1,1,0", "TDim5", "22", 4, 22)>
    <InlineData(5, "80,80,60,20,20,20,1,1,0", "ZDim1", "90", 2, 90)>
    <InlineData(5, "80,80,60,20,20,20,1,1,0", "ZDim5", "30", 6, 30)>
    <InlineData(6, "80,20,80,20,100,20,1,1,0", "PDim1", "90", 3, 90)>
    <InlineData(6, "80,20,80,20,100,20,1,1,0", "PDim2", "40", 4, 40)>
    Public Sub CheckColumnDim_SymmetricPairs(colType As Integer, colDims As String, box As String, value As String,
                                             pairCol As Integer, pair As Double)
        Dim pairText As String = Nothing
        NewInput(colType, colDims)
        Dim row = colType - 1
        Dim got As Double
        Start(Sub(f)
                  Type(f, box, value)
                  ' The pair is read straight after typing, with no message box in between,
                  ' because every case here is accepted.
                  got = Cfg.ColDims(row, pairCol)
                  ' The pair's box name is built from the four-character prefix and pairCol, for
                  ' example "TDim" & 6.
                  pairText = Ctl(f, box.Substring(0, 4) & pairCol).Text
                  Click(f, "Cancel")
              End Sub)
        ' On shape 4, TDim1 50 gives TDim6 10, half of 50 − 30, and TDim3 80 also gives 10, half
        ' of 100 − 80.
        Assert.Equal(pair, got)
        Assert.Equal(F1(pair), pairText)
    End Sub

    ' The symmetric half-width rule of the cross: 2 * value + MinDiff must fit in dimension 5.
    <Fact>
    Public Sub CheckColumnDim_SymmetricCrossArmTooLong()
        Dim text As String = Nothing
        ' With 48, 2 × 48 + 5 = 101 exceeds dimension 5 (100), so the value is refused and 20
        ' stays. Row 5 is shape 6.
        Assert.Equal(20.0, TypeDim(6, "80,20,80,20,100,20,1,1,0", "PDim2", "48", "OK", text, 5, 2))
    End Sub

    ' Mirror on an asymmetric shape sets dimensions a and b from their pairs and locks their boxes.
    <Theory>
    <InlineData(2, "100,90,30,25,0,1,0", "GDim", 2, 4, 100, 30)>
    <InlineData(4, "100,60,30,20,25,30,0,1,0", "TDim", 4, 6, 25, 35)>
    <InlineData(5, "80,70,60,20,25,20,0,1,0", "ZDim", 2, 6, 80, 25)>
    <InlineData(6, "80,20,70,25,100,20,0,1,0", "PDim", 3, 4, 80, 20)>
    Public Sub Mirror_SetsPairsAndLocksThem(colType As Integer, colDims As String, prefix As String,
                                            a As Integer, b As Integer, aValue As Double, bValue As Double)
        NewInput(colType, colDims)
        Dim row = colType - 1
        Dim got As Object() = Nothing
        Start(Sub(f)
                  ' On shape 2 with "100,90,30,25", Mirror copies 100 into GDim2 and 30 into
                  ' GDim4.
                  Click(f, "Mirror")
                  got = {Cfg.ColDims(row, a), Cfg.ColDims(row, b), Ctl(f, prefix & a).Text, Ctl(f, prefix & b).Text,
                         Ctl(f, prefix & a).Enabled Or Ctl(f, prefix & b).Enabled}
                  Click(f, "Cancel")
              End Sub)
        Assert.Equal(New Object() {aValue, bValue, F1(aValue), F1(bValue), False}, got)
    End Sub

    Private Shared Function F1(x As Double) As String
        ' The invariant culture always gives a "." separator, so the expected texts do not depend
        ' on the culture of the machine running the tests.
        Return x.ToString("F1", Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
