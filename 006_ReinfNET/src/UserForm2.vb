''' <summary>
''' Details of the length texts (UserForm1, page 2): whether the chosen placement of the lengths is
''' applied (RfBarPoslenApplyFlag, "1" or "0"). The global changes only on OK.
''' </summary>
Public Class UserForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its checked state mirrors RfBarPoslenApplyFlag: it is read into the box when the form loads
    ''' and written back only by OK_Click.
    ''' </summary>
    Friend WithEvents PoslenApply As New CheckBox With {.Name = "PoslenApply", .Location = New Point(12, 12), .Size = New Size(430, 36),
        .Text = "Η θέση των επιμέρους μηκών που επιλέξατε θα εφαρμόζεται και στις ράβδους που ενημερώνονται"}
    ''' <summary>
    ''' Pressing this button runs OK_Click first, which stores the flag, and its DialogResult of OK
    ''' then ends the modal dialog.
    ''' </summary>
    Friend WithEvents OK As New Button With {.Name = "OK", .Text = "OK", .Location = New Point(282, 60), .Size = New Size(78, 24), .DialogResult = DialogResult.OK}
    ''' <summary>
    ''' No Click handler is attached, so cancelling or closing the window leaves
    ''' RfBarPoslenApplyFlag at its loaded value.
    ''' </summary>
    Friend WithEvents Cancel As New Button With {.Name = "Cancel", .Text = "Cancel", .Location = New Point(366, 60), .Size = New Size(78, 24), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Name = "UserForm2"
        Text = "Λεπτομέρειες κειμένων μήκους"
        ClientSize = New Size(456, 96)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {PoslenApply, OK, Cancel})
        AcceptButton = OK
        CancelButton = Cancel
    End Sub

    Private Sub UserForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the exact text "1" checks the box; "0", an empty string or any other value leaves
        ' it unchecked.
        PoslenApply.Checked = (RfBarPoslenApplyFlag = "1")
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If PoslenApply.Checked Then
            RfBarPoslenApplyFlag = "1"
        Else
            RfBarPoslenApplyFlag = "0"
        End If
        Close()
    End Sub

End Class
