' Records the insertion point the user picks on the form into the shared Cfg settings, with one
' radio-button group per column shape. Each group writes its button's number into its own slot of
' Cfg.ColInsNode: slot 0 for InsPoint, 1 for GInsPoint, 3 for TInsPoint, 4 for zInsPoint and 5 for
' pInsPoint. No handler here writes slot 2. When Cfg.DrawConstPoint is on, some buttons also write
' a position into the same slot of Cfg.ColConsNode and move ConsLabels to that position, which
' keeps the stored value and the list selection in step. Changing the MultiPage1 tab stores the
' tab index in Cfg.CurrentPage and then calls UpdatePage.
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.GraphicsInterface
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Columns.MainModule

Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cfg.CurrentPage is written before UpdatePage is called, so the new tab index is already in
    ''' Cfg when that call runs.
    ''' </summary>
    Private Sub MultiPage1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles MultiPage1.SelectedIndexChanged
        Cfg.CurrentPage = MultiPage1.SelectedIndex
        UpdatePage()
    End Sub


    ''' <summary>
    ''' For the InsPoint group the ColConsNode position equals the button number, so InsPoint3
    ''' stores 3 in both slots. In the other groups only some buttons have a position, and their
    ''' positions are numbered in a compacted order. No handler tests whether its button became
    ''' checked or unchecked, so every CheckedChanged event writes its value, and a slot holds
    ''' whatever the last handler to run wrote.
    ''' </summary>
    Private Sub InsPoint0_CheckedChanged(sender As Object, e As System.EventArgs) Handles InsPoint0.CheckedChanged
        Cfg.ColInsNode(0) = 0
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(0) = 0
            ' ConsLabels is shared by every group, so its selection follows whichever handler set
            ' it most recently, whatever tab is showing.
            ConsLabels.SelectedIndex = Cfg.ColConsNode(0)
        End If
    End Sub
    Private Sub InsPoint1_CheckedChanged(sender As Object, e As System.EventArgs) Handles InsPoint1.CheckedChanged
        Cfg.ColInsNode(0) = 1
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(0) = 1
            ConsLabels.SelectedIndex = Cfg.ColConsNode(0)
        End If
    End Sub
    Private Sub InsPoint2_CheckedChanged(sender As Object, e As System.EventArgs) Handles InsPoint2.CheckedChanged
        Cfg.ColInsNode(0) = 2
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(0) = 2
            ConsLabels.SelectedIndex = Cfg.ColConsNode(0)
        End If
    End Sub
    Private Sub InsPoint3_CheckedChanged(sender As Object, e As System.EventArgs) Handles InsPoint3.CheckedChanged
        Cfg.ColInsNode(0) = 3
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(0) = 3
            ConsLabels.SelectedIndex = Cfg.ColConsNode(0)
        End If
    End Sub
    Private Sub InsPoint4_CheckedChanged(sender As Object, e As System.EventArgs) Handles InsPoint4.CheckedChanged
        Cfg.ColInsNode(0) = 4
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(0) = 4
            ConsLabels.SelectedIndex = Cfg.ColConsNode(0)
        End If
    End Sub
    ''' <summary>
    ''' GInsPoint0, GInsPoint3 and GInsPoint4 set only the insertion node. With DrawConstPoint on,
    ''' ColConsNode(1) and the ConsLabels selection keep their previous values.
    ''' </summary>
    Private Sub GInsPoint0_CheckedChanged(sender As Object, e As System.EventArgs) Handles GInsPoint0.CheckedChanged
        Cfg.ColInsNode(1) = 0
    End Sub
    ''' <summary>
    ''' The G group maps insertion nodes 1, 2 and 5 to positions 0, 1 and 2 in ColConsNode(1).
    ''' Picking GInsPoint5 therefore stores 5 as the insertion node but 2 as the ConsLabels index.
    ''' </summary>
    Private Sub GInsPoint1_CheckedChanged(sender As Object, e As System.EventArgs) Handles GInsPoint1.CheckedChanged
        Cfg.ColInsNode(1) = 1
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(1) = 0
            ConsLabels.SelectedIndex = Cfg.ColConsNode(1)
        End If
    End Sub
    Private Sub GInsPoint2_CheckedChanged(sender As Object, e As System.EventArgs) Handles GInsPoint2.CheckedChanged
        Cfg.ColInsNode(1) = 2
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(1) = 1
            ConsLabels.SelectedIndex = Cfg.ColConsNode(1)
        End If
    End Sub
    Private Sub GInsPoint3_CheckedChanged(sender As Object, e As System.EventArgs) Handles GInsPoint3.CheckedChanged
        Cfg.ColInsNode(1) = 3
    End Sub
    Private Sub GInsPoint4_CheckedChanged(sender As Object, e As System.EventArgs) Handles GInsPoint4.CheckedChanged
        Cfg.ColInsNode(1) = 4
    End Sub
    Private Sub GInsPoint5_CheckedChanged(sender As Object, e As System.EventArgs) Handles GInsPoint5.CheckedChanged
        Cfg.ColInsNode(1) = 5
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(1) = 2
            ConsLabels.SelectedIndex = Cfg.ColConsNode(1)
        End If
    End Sub
    ''' <summary>
    ''' In the T group only TInsPoint1 to TInsPoint3 carry a constraint position. Buttons 0 and 4 to
    ''' 7 leave ColConsNode(3) and ConsLabels unchanged.
    ''' </summary>
    Private Sub TInsPoint0_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint0.CheckedChanged
        Cfg.ColInsNode(3) = 0
    End Sub
    ''' <summary>
    ''' The position here is the button number minus one, so TInsPoint1 gives 0 and TInsPoint3 gives
    ''' 2.
    ''' </summary>
    Private Sub TInsPoint1_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint1.CheckedChanged
        Cfg.ColInsNode(3) = 1
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(3) = 0
            ConsLabels.SelectedIndex = Cfg.ColConsNode(3)
        End If
    End Sub
    Private Sub TInsPoint2_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint2.CheckedChanged
        Cfg.ColInsNode(3) = 2
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(3) = 1
            ConsLabels.SelectedIndex = Cfg.ColConsNode(3)
        End If
    End Sub
    Private Sub TInsPoint3_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint3.CheckedChanged
        Cfg.ColInsNode(3) = 3
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(3) = 2
            ConsLabels.SelectedIndex = Cfg.ColConsNode(3)
        End If
    End Sub
    Private Sub TInsPoint4_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint4.CheckedChanged
        Cfg.ColInsNode(3) = 4
    End Sub
    Private Sub TInsPoint5_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint5.CheckedChanged
        Cfg.ColInsNode(3) = 5
    End Sub
    Private Sub TInsPoint6_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint6.CheckedChanged
        Cfg.ColInsNode(3) = 6
    End Sub
    Private Sub TInsPoint7_CheckedChanged(sender As Object, e As System.EventArgs) Handles TInsPoint7.CheckedChanged
        Cfg.ColInsNode(3) = 7
    End Sub
    ''' <summary>
    ''' In the z group, buttons 1, 2, 4 and 5 have constraint positions and buttons 0, 3 and 6 do
    ''' not.
    ''' </summary>
    Private Sub zInsPoint0_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint0.CheckedChanged
        Cfg.ColInsNode(4) = 0
    End Sub
    Private Sub zInsPoint1_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint1.CheckedChanged
        Cfg.ColInsNode(4) = 1
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(4) = 0
            ConsLabels.SelectedIndex = Cfg.ColConsNode(4)
        End If
    End Sub
    Private Sub zInsPoint2_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint2.CheckedChanged
        Cfg.ColInsNode(4) = 2
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(4) = 1
            ConsLabels.SelectedIndex = Cfg.ColConsNode(4)
        End If
    End Sub
    Private Sub zInsPoint3_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint3.CheckedChanged
        Cfg.ColInsNode(4) = 3
    End Sub
    ''' <summary>
    ''' The z positions are not in button order. zInsPoint4 stores ColConsNode(4) = 3 while
    ''' zInsPoint5 stores 2, so ConsLabels index 2 belongs to button 5 and index 3 to button 4.
    ''' </summary>
    Private Sub zInsPoint4_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint4.CheckedChanged
        Cfg.ColInsNode(4) = 4
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(4) = 3
            ConsLabels.SelectedIndex = Cfg.ColConsNode(4)
        End If
    End Sub
    Private Sub zInsPoint5_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint5.CheckedChanged
        Cfg.ColInsNode(4) = 5
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(4) = 2
            ConsLabels.SelectedIndex = Cfg.ColConsNode(4)
        End If
    End Sub
    Private Sub zInsPoint6_CheckedChanged(sender As Object, e As System.EventArgs) Handles zInsPoint6.CheckedChanged
        Cfg.ColInsNode(4) = 6
    End Sub
    ''' <summary>
    ''' pInsPoint0 and pInsPoint4 set only ColInsNode(5). With DrawConstPoint on, buttons 1 to 3
    ''' also store positions 0 to 2 in ColConsNode(5) and select the same index in ConsLabels.
    ''' </summary>
    Private Sub pInsPoint0_CheckedChanged(sender As Object, e As System.EventArgs) Handles pInsPoint0.CheckedChanged
        Cfg.ColInsNode(5) = 0
    End Sub
    Private Sub pInsPoint1_CheckedChanged(sender As Object, e As System.EventArgs) Handles pInsPoint1.CheckedChanged
        Cfg.ColInsNode(5) = 1
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(5) = 0
            ConsLabels.SelectedIndex = Cfg.ColConsNode(5)
        End If
    End Sub
    Private Sub pInsPoint2_CheckedChanged(sender As Object, e As System.EventArgs) Handles pInsPoint2.CheckedChanged
        Cfg.ColInsNode(5) = 2
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(5) = 1
            ConsLabels.SelectedIndex = Cfg.ColConsNode(5)
        End If
    End Sub
    Private Sub pInsPoint3_CheckedChanged(sender As Object, e As System.EventArgs) Handles pInsPoint3.CheckedChanged
        Cfg.ColInsNode(5) = 3
        If Cfg.DrawConstPoint Then
            Cfg.ColConsNode(5) = 2
            ConsLabels.SelectedIndex = Cfg.ColConsNode(5)
        End If
    End Sub
    ''' <summary>
    ''' pInsPoint4 is the highest insertion node in the p group and has no constraint position, so
    ''' ColConsNode(5) keeps whatever pInsPoint1 to pInsPoint3 last stored.
    ''' </summary>
    Private Sub pInsPoint4_CheckedChanged(sender As Object, e As System.EventArgs) Handles pInsPoint4.CheckedChanged
        Cfg.ColInsNode(5) = 4
    End Sub

End Class
