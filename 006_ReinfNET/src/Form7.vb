''' <summary>
''' Information on the reactors of page 5 of Form1. It edits no setting.
''' </summary>
Public Class Form7
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Name = "Label1", .Location = New Point(12, 12), .Size = New Size(420, 96),
        .Text = "Οι reactors συνδέουν τα μέλη μιας ράβδου οπλισμού (polyline, κείμενα μηκών," & vbCrLf &
                "αριθμό και διάσταση διανομής). Όταν μεταβάλλεται ένα μέλος με εντολές του" & vbCrLf &
                "AutoCAD (πχ. stretch, extend, attedit), το πρόγραμμα ενημερώνει αυτόματα" & vbCrLf &
                "και τα υπόλοιπα, σύμφωνα με τις επιλογές της σελίδας."}
    ''' <summary>
    ''' DialogResult.OK closes the modal dialog without a Click handler, and nothing is saved.
    ''' </summary>
    Friend WithEvents OK As New Button With {.Name = "OK", .Text = "OK", .Location = New Point(354, 116), .Size = New Size(78, 24), .DialogResult = DialogResult.OK}

    Public Sub New()
        Name = "Form7"
        Text = "Reactors"
        ClientSize = New Size(444, 152)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ' CenterParent places the dialog over its owner when it is shown modally.
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {Label1, OK})
        AcceptButton = OK
        ' The single button serves as both the accept and the cancel button, so Enter and Esc both
        ' close the dialog.
        CancelButton = OK
    End Sub

End Class
