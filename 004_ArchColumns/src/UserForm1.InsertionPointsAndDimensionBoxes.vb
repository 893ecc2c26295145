' Keeps the column settings in step with the form's controls. Radio-button handlers record which
' insertion node the user picked for each part of the column, and Validating handlers accept or
' reject typed dimensions. Each radio handler writes a fixed node number into one slot of
' ColInsNode: slot 3 for the T buttons, 4 for the z buttons and 5 for the p buttons. Several of
' them also write a remapped number into the same slot of ColConsNode when DrawConstPoint is set.
' Each dimension box owns one cell of ColDims, whose row matches the slot of its group: O row 0, G
' row 1, C row 2, T row 3, Z row 4 and P row 5. Every box asks CheckColumnDim for the decision and
' UserFormat for the displayed text, so the stored number and the box change together.
Option Explicit On

Imports ArchData.Config
Imports ArchColumns.Config
Imports ArchColumns.Config.Drawing
Imports ArchData.TextUtilities

Imports acCom = Autodesk.AutoCAD.Interop.Common
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

#Region "Event Handlers"

#Region "Covers"


    ''' <summary>
    ''' CheckedChanged fires when a button is cleared as well as when it is set, and this handler
    ''' does not test Checked, so it writes 5 in both cases; the value left in ColInsNode(3) is
    ''' whatever the last handler to run wrote.
    ''' </summary>
    Private Sub TInsPoint5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TInsPoint5.CheckedChanged
        ColInsNode(3) = 5
    End Sub
    Private Sub TInsPoint6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TInsPoint6.CheckedChanged
        ColInsNode(3) = 6
    End Sub
    ''' <summary>
    ''' The T handlers write only ColInsNode(3) and never touch ColConsNode, whatever DrawConstPoint
    ''' holds.
    ''' </summary>
    Private Sub TInsPoint7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TInsPoint7.CheckedChanged
        ColInsNode(3) = 7
    End Sub
#End Region
#Region "Section Size"

    ''' <summary>
    ''' Node 0 of the z group sets only the insertion slot, so whatever ColConsNode(4) held from an
    ''' earlier choice stays as it was.
    ''' </summary>
    Private Sub zInsPoint0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint0.CheckedChanged
        ColInsNode(4) = 0
    End Sub
    ''' <summary>
    ''' When DrawConstPoint is True, the z insertion node is translated into a construction node: 1
    ''' maps to 0, 2 to 1, 4 to 3 and 5 to 2, while nodes 0, 3 and 6 leave ColConsNode(4) unchanged.
    ''' Example: picking z node 5 gives ColInsNode(4) = 5 and ColConsNode(4) = 2.
    ''' </summary>
    Private Sub zInsPoint1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint1.CheckedChanged
        ColInsNode(4) = 1
        ' With DrawConstPoint False the block is skipped and ColConsNode(4) keeps its previous
        ' value.
        If DrawConstPoint Then
            ColConsNode(4) = 0
        End If
    End Sub
    ''' <summary>
    ''' Same shift down by one as node 1: z node 2 becomes construction node 1.
    ''' </summary>
    Private Sub zInsPoint2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint2.CheckedChanged
        ColInsNode(4) = 2
        If DrawConstPoint Then ColConsNode(4) = 1
    End Sub
    Private Sub zInsPoint3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint3.CheckedChanged
        ColInsNode(4) = 3
    End Sub
    ''' <summary>
    ''' The mapping is not a plain shift here: node 4 maps to 3, while node 5 below maps to 2, so
    ''' construction numbers do not follow insertion order.
    ''' </summary>
    Private Sub zInsPoint4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint4.CheckedChanged
        ColInsNode(4) = 4
        If DrawConstPoint Then ColConsNode(4) = 3
    End Sub
    Private Sub zInsPoint5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint5.CheckedChanged
        ColInsNode(4) = 5
        If DrawConstPoint Then ColConsNode(4) = 2
    End Sub
    ''' <summary>
    ''' Node 6, like nodes 0 and 3, has no construction counterpart in the z group.
    ''' </summary>
    Private Sub zInsPoint6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles zInsPoint6.CheckedChanged
        ColInsNode(4) = 6
    End Sub
    ''' <summary>
    ''' The p group writes slot 5 of both arrays and offers eight nodes, 0 to 7.
    ''' </summary>
    Private Sub pInsPoint0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint0.CheckedChanged
        ColInsNode(5) = 0
    End Sub
    ''' <summary>
    ''' For p the construction mapping is a plain shift down by one for nodes 1 to 3 (1 to 0, 2 to
    ''' 1, 3 to 2). Example: p node 3 gives ColInsNode(5) = 3 and ColConsNode(5) = 2.
    ''' </summary>
    Private Sub pInsPoint1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint1.CheckedChanged
        ColInsNode(5) = 1
        If DrawConstPoint Then ColConsNode(5) = 0
    End Sub
    Private Sub pInsPoint2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint2.CheckedChanged
        ColInsNode(5) = 2
        If DrawConstPoint Then ColConsNode(5) = 1
    End Sub
    Private Sub pInsPoint3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint3.CheckedChanged
        ColInsNode(5) = 3
        If DrawConstPoint Then ColConsNode(5) = 2
    End Sub
    ''' <summary>
    ''' Nodes 4 to 7 of the p group set only the insertion slot.
    ''' </summary>
    Private Sub pInsPoint4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint4.CheckedChanged
        ColInsNode(5) = 4
    End Sub
    Private Sub pInsPoint5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint5.CheckedChanged
        ColInsNode(5) = 5
    End Sub
    Private Sub pInsPoint6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint6.CheckedChanged
        ColInsNode(5) = 6
    End Sub
    Private Sub pInsPoint7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles pInsPoint7.CheckedChanged
        ColInsNode(5) = 7
    End Sub
#End Region
#Region "Input Dims"
    ''' <summary>
    ''' Every dimension box follows this pattern when focus leaves it. It compares the typed number
    ''' with the stored one and validates through CheckColumnDim. It then either restores the old
    ''' text and keeps focus, or stores the new number and reformats the text. This box owns
    ''' ColDims(0, 1).
    ''' </summary>
    Private Sub ODim1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ODim1.Validating
        ' local variables
        Dim ts As String
        ' Code
        ts = ODim1.Text
        ' Val reads only the leading numeric part and always uses a period as decimal separator,
        ' so "12.5abc" counts as 12.5 and an empty box as 0. When that equals the stored value the
        ' handler leaves without validating or reformatting, so the box keeps the text exactly as
        ' typed.
        If Val(ts) = ColDims(0, 1) Then Exit Sub
        ' CheckColumnDim returns True to reject; that result goes straight into e.Cancel, which
        ' keeps focus in this box.
        e.Cancel = CheckColumnDim(ts, 0S, 1S)
        If e.Cancel Then
            With ODim1
                ' The rejected text is discarded and replaced by the stored value passed through
                ' UserFormat with the same second argument 1S used on acceptance, so the box shows
                ' the last accepted number.
                .Text = UserFormat(ColDims(0, 1), 1S)
                .Focus()
                ' Selecting the whole text lets the user type over it straight away.
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ' ColDims gets the number parsed from the raw text, not from UserFormat's output, so
            ' the stored value does not depend on how the box displays it.
            ColDims(0, 1) = Val(ODim1.Text)
            ' Reformatting after storing shows the accepted value in the same form a reject would.
            ' Example: typed "12.5abc" is stored as 12.5 and redisplayed as UserFormat(12.5, 1S).
            ts = UserFormat(Val(ts), 1S)
            ODim1.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for ColDims(0, 2), with the row and column written as literal Short values
    ''' instead of locals.
    ''' </summary>
    Private Sub ODim2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ODim2.Validating
        ' local variables
        Dim ts As String
        ' Code
        ts = ODim2.Text
        ' The early exit runs before CheckColumnDim, so re-entering the current number never calls
        ' the check.
        If Val(ts) = ColDims(0, 2) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, 0S, 2S)
        If e.Cancel Then
            With ODim2
                .Text = UserFormat(ColDims(0, 2), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(0, 2) = Val(ODim2.Text)
            ts = UserFormat(Val(ts), 1S)
            ODim2.Text = ts
        End If
    End Sub

    ''' <summary>
    ''' From here each handler keeps its cell position in the Row and Col locals, so only the
    ''' declaration line differs between them; the G boxes use row 1, columns 1 to 4.
    ''' </summary>
    Private Sub GDim1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GDim1.Validating
        ' local variables
        Dim ts As String, Col As Integer = 1, Row As Integer = 1
        ' Code
        ts = GDim1.Text
        ' Val of "abc" is 0, so garbled text typed over a stored 0 passes this test and stays in
        ' the box unformatted.
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With GDim1
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(GDim1.Text)
            ts = UserFormat(Val(ts), 1S)
            GDim1.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' G box for row 1, column 2.
    ''' </summary>
    Private Sub GDim2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GDim2.Validating
        ' local variables
        Dim ts As String, Col As Integer = 2, Row As Integer = 1
        ' Code
        ts = GDim2.Text
        If Val(ts) = Cfg.ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With GDim2
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(GDim2.Text)
            ts = UserFormat(Val(ts), 1S)
            GDim2.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' G box for row 1, column 3.
    ''' </summary>
    Private Sub GDim3_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GDim3.Validating
        ' local variables
        Dim ts As String, Col As Integer = 3, Row As Integer = 1
        ' Code
        ts = GDim3.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With GDim3
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(GDim3.Text)
            ts = UserFormat(Val(ts), 1S)
            GDim3.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' G box for row 1, column 4, the last of the G group.
    ''' </summary>
    Private Sub GDim4_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GDim4.Validating
        ' local variables
        Dim ts As String, Col As Integer = 4, Row As Integer = 1
        ' Code
        ts = GDim4.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With GDim4
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(GDim4.Text)
            ts = UserFormat(Val(ts), 1S)
            GDim4.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' The C group has a single box, row 2, column 1.
    ''' </summary>
    Private Sub CDim1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CDim1.Validating

        ' local variables
        Dim ts As String, Col As Integer = 1, Row As Integer = 2
        ' Code
        ts = CDim1.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With CDim1
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(CDim1.Text)
            ts = UserFormat(Val(ts), 1S)
            CDim1.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' T boxes cover row 3, columns 1 to 6, the same index as the T insertion slot ColInsNode(3).
    ''' </summary>
    Private Sub TDim1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TDim1.Validating

        ' local variables
        Dim ts As String, Col As Integer = 1, Row As Integer = 3
        ' Code
        ts = TDim1.Text
        ' Example: if ColDims(3, 1) is 300 and the user types "300.0", Val gives 300, so the
        ' handler exits and the box keeps "300.0" instead of the formatted form.
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With TDim1
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(TDim1.Text)
            ts = UserFormat(Val(ts), 1S)
            TDim1.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 3, column 2; a rejected entry leaves ColDims(3, 2) untouched and only resets the text.
    ''' </summary>
    Private Sub TDim2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TDim2.Validating

        ' local variables
        Dim ts As String, Col As Integer = 2, Row As Integer = 3
        ' Code
        ts = TDim2.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With TDim2
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(TDim2.Text)
            ts = UserFormat(Val(ts), 1S)
            TDim2.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 3, column 3.
    ''' </summary>
    Private Sub TDim3_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TDim3.Validating

        ' local variables
        Dim ts As String, Col As Integer = 3, Row As Integer = 3
        ' Code
        ts = TDim3.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With TDim3
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(TDim3.Text)
            ts = UserFormat(Val(ts), 1S)
            TDim3.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 3, column 4.
    ''' </summary>
    Private Sub TDim4_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TDim4.Validating

        ' local variables
        Dim ts As String, Col As Integer = 4, Row As Integer = 3
        ' Code
        ts = TDim4.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With TDim4
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(TDim4.Text)
            ts = UserFormat(Val(ts), 1S)
            TDim4.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 3, column 5.
    ''' </summary>
    Private Sub TDim5_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TDim5.Validating

        ' local variables
        Dim ts As String, Col As Integer = 5, Row As Integer = 3
        ' Code
        ts = TDim5.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With TDim5
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(TDim5.Text)
            ts = UserFormat(Val(ts), 1S)
            TDim5.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 3, column 6, the last T column.
    ''' </summary>
    Private Sub TDim6_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TDim6.Validating


        ' local variables
        Dim ts As String, Col As Integer = 6, Row As Integer = 3
        ' Code
        ts = TDim6.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With TDim6
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(TDim6.Text)
            ts = UserFormat(Val(ts), 1S)
            TDim6.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Z boxes cover row 4, columns 1 to 6, the row matching the slot used by ColInsNode(4) and
    ''' ColConsNode(4).
    ''' </summary>
    Private Sub ZDim1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ZDim1.Validating

        ' local variables
        Dim ts As String, Col As Integer = 1, Row As Integer = 4
        ' Code
        ts = ZDim1.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With ZDim1
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(ZDim1.Text)
            ts = UserFormat(Val(ts), 1S)
            ZDim1.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 4, column 2.
    ''' </summary>
    Private Sub ZDim2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ZDim2.Validating

        ' local variables
        Dim ts As String, Col As Integer = 2, Row As Integer = 4
        ' Code
        ts = ZDim2.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With ZDim2
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(ZDim2.Text)
            ts = UserFormat(Val(ts), 1S)
            ZDim2.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 4, column 3.
    ''' </summary>
    Private Sub ZDim3_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ZDim3.Validating

        ' local variables
        Dim ts As String, Col As Integer = 3, Row As Integer = 4
        ' Code
        ts = ZDim3.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With ZDim3
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(ZDim3.Text)
            ts = UserFormat(Val(ts), 1S)
            ZDim3.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 4, column 4.
    ''' </summary>
    Private Sub ZDim4_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ZDim4.Validating

        ' local variables
        Dim ts As String, Col As Integer = 4, Row As Integer = 4
        ' Code
        ts = ZDim4.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With ZDim4
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(ZDim4.Text)
            ts = UserFormat(Val(ts), 1S)
            ZDim4.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 4, column 5.
    ''' </summary>
    Private Sub ZDim5_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ZDim5.Validating

        ' local variables
        Dim ts As String, Col As Integer = 5, Row As Integer = 4
        ' Code
        ts = ZDim5.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With ZDim5
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(ZDim5.Text)
            ts = UserFormat(Val(ts), 1S)
            ZDim5.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 4, column 6, the last Z column.
    ''' </summary>
    Private Sub ZDim6_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ZDim6.Validating

        ' local variables
        Dim ts As String, Col As Integer = 6, Row As Integer = 4
        ' Code
        ts = ZDim6.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With ZDim6
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(ZDim6.Text)
            ts = UserFormat(Val(ts), 1S)
            ZDim6.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' P boxes cover row 5, columns 1 and 2, matching slot 5 used by the p radio buttons.
    ''' </summary>
    Private Sub PDim1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PDim1.Validating

        ' local variables
        Dim ts As String, Col As Integer = 1, Row As Integer = 5
        ' Code
        ts = PDim1.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With PDim1
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ColDims(Row, Col) = Val(PDim1.Text)
            ts = UserFormat(Val(ts), 1S)
            PDim1.Text = ts
        End If
    End Sub
    ''' <summary>
    ''' Row 5, column 2, the last dimension box.
    ''' </summary>
    Private Sub PDim2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PDim2.Validating

        ' local variables
        Dim ts As String, Col As Integer = 2, Row As Integer = 5
        ' Code
        ts = PDim2.Text
        If Val(ts) = ColDims(Row, Col) Then Exit Sub
        e.Cancel = CheckColumnDim(ts, Row, Col)
        If e.Cancel Then
            With PDim2
                .Text = UserFormat(ColDims(Row, Col), 1S)
                .Focus()
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        Else
            ' The cell is written only on this branch, so a rejected entry never reaches ColDims.
            ColDims(Row, Col) = Val(PDim2.Text)
            ts = UserFormat(Val(ts), 1S)
            PDim2.Text = ts
        End If
    End Sub

#End Region
#End Region

End Class
