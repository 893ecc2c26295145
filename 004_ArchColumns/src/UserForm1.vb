' Copies the user's choices from groups of option controls into the shared Cfg object. Changing
' the MultiPage1 tab stores its index in Cfg.CurrentPage and then calls UpdatePage. Each InsPoint,
' GInsPoint and TInsPoint handler writes its own number into slot 0, 1 or 3 of Cfg.ColInsNode.
' While Cfg.DrawConstPoint is true, some handlers also write a matching index into the same slot
' of Cfg.ColConsNode.
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    Private Sub MultiPage1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiPage1.SelectedIndexChanged
        ' The index is stored first, so Cfg already holds the new page when UpdatePage is called.
        Cfg.CurrentPage = MultiPage1.SelectedIndex
        UpdatePage()
    End Sub

    Private Sub InsPoint0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint0.CheckedChanged
        ' Slot 0 gets the same number in both arrays. For example, choosing InsPoint3 with
        ' DrawConstPoint on sets ColInsNode(0) and ColConsNode(0) to 3.
        Cfg.ColInsNode(0) = 0
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(0) = 0
    End Sub

    Private Sub InsPoint1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint1.CheckedChanged
        Cfg.ColInsNode(0) = 1
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(0) = 1
    End Sub

    Private Sub InsPoint2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint2.CheckedChanged
        Cfg.ColInsNode(0) = 2
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(0) = 2
    End Sub

    Private Sub InsPoint3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint3.CheckedChanged
        Cfg.ColInsNode(0) = 3
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(0) = 3
    End Sub

    Private Sub InsPoint4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsPoint4.CheckedChanged
        Cfg.ColInsNode(0) = 4
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(0) = 4
    End Sub

    Private Sub GInsPoint0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GInsPoint0.CheckedChanged
        ' GInsPoint0, 3 and 4 leave ColConsNode(1) unchanged. Only options 1, 2 and 5 map onto it,
        ' renumbered as 0, 1 and 2.
        Cfg.ColInsNode(1) = 0
    End Sub

    Private Sub GInsPoint1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GInsPoint1.CheckedChanged
        Cfg.ColInsNode(1) = 1
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(1) = 0
    End Sub

    Private Sub GInsPoint2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GInsPoint2.CheckedChanged
        Cfg.ColInsNode(1) = 2
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(1) = 1
    End Sub

    Private Sub GInsPoint3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GInsPoint3.CheckedChanged
        Cfg.ColInsNode(1) = 3
    End Sub

    Private Sub GInsPoint4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GInsPoint4.CheckedChanged
        Cfg.ColInsNode(1) = 4
    End Sub

    Private Sub GInsPoint5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GInsPoint5.CheckedChanged
        Cfg.ColInsNode(1) = 5
        ' For example, GInsPoint5 stores 5 in ColInsNode(1) but 2 in ColConsNode(1).
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(1) = 2
    End Sub

    Private Sub TInsPoint0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInsPoint0.CheckedChanged
        ' TInsPoint0 and TInsPoint4 leave ColConsNode(3) unchanged. Options 1 to 3 are shifted
        ' down by one, so TInsPoint2 gives ColConsNode(3) = 1.
        Cfg.ColInsNode(3) = 0
    End Sub

    Private Sub TInsPoint1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInsPoint1.CheckedChanged
        Cfg.ColInsNode(3) = 1
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(3) = 0
    End Sub

    Private Sub TInsPoint2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInsPoint2.CheckedChanged
        Cfg.ColInsNode(3) = 2
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(3) = 1
    End Sub

    Private Sub TInsPoint3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInsPoint3.CheckedChanged
        Cfg.ColInsNode(3) = 3
        If Cfg.DrawConstPoint Then Cfg.ColConsNode(3) = 2
    End Sub

    Private Sub TInsPoint4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInsPoint4.CheckedChanged
        ' As with TInsPoint0, ColConsNode(3) keeps whatever value it already held.
        Cfg.ColInsNode(3) = 4
    End Sub

End Class
