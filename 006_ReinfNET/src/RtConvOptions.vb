' Dialog that shows four shared flag strings as checkboxes, writes the choices back as "1" or "0"
' on OK and saves them with WriteRtConvFlags. It sets VbRet to 1 for OK and 0 for Cancel.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime
Public Class RtConvOptions

    Private Sub RtConvOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "1" ticks a box; any other value keeps the form's default state.
        If EraseSlengths = "1" Then CheckBox1.Checked = True
        If HideTotlen = "1" Then CheckBox2.Checked = True
        If EraseExtdim = "1" Then CheckBox3.Checked = True
        If DrawLeader = "1" Then CheckBox4.Checked = True
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        EraseSlengths = IIf(CheckBox1.Checked, "1", "0")
        HideTotlen = IIf(CheckBox2.Checked, "1", "0")
        EraseExtdim = IIf(CheckBox3.Checked, "1", "0")
        DrawLeader = IIf(CheckBox4.Checked, "1", "0")
        ' Runs after all four flags are set, so the saved values match the form.
        WriteRtConvFlags()
        VbRet = 1
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        VbRet = 0
        Me.Close()
    End Sub

End Class
