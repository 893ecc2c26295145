''' <summary>
''' Information on the mathematical expressions of page 8 of Form1. It edits no setting.
''' </summary>
Public Class Form4
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Name = "Label1", .Location = New Point(12, 12), .AutoSize = True,
        .Text = "Στα κείμενα των μηκών μιας ράβδου μπορείτε να γράψετε μαθηματικές παραστάσεις" & vbCrLf &
                "(πχ. 250+2*15). Το πρόγραμμα υπολογίζει την τιμή τους και τη γράφει στη ράβδο." & vbCrLf & vbCrLf &
                "Οι επιλογές της σελίδας ορίζουν αν θα χρησιμοποιούνται, αν θα γίνεται ερώτηση" & vbCrLf &
                "για την αποθήκευση του μήκους και αν θα εμφανίζεται ενημέρωση για τη μεταβολή."}
    ''' <summary>
    ''' OK carries DialogResult.OK, so clicking it closes the dialog when it is shown modally, and
    ''' no Click handler is needed. The dialog has no other button and edits no setting.
    ''' </summary>
    Friend WithEvents OK As New Button With {.Name = "OK", .Text = "OK", .Location = New Point(354, 116), .Size = New Size(78, 24), .DialogResult = DialogResult.OK}

    Public Sub New()
        Name = "Form4"
        Text = "Μαθηματικές παραστάσεις"
        ClientSize = New Size(444, 152)
        ' AutoSize lets the form grow past its ClientSize when the label's lines need more room.
        ' Without it, the text would be cut off at the edges.
        AutoSize = True
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {Label1, OK})
        ' OK is both the accept and the cancel button, so Enter and Esc close the dialog the same
        ' way.
        AcceptButton = OK
        CancelButton = OK
    End Sub

End Class
