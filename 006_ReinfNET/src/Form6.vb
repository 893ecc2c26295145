''' <summary>
''' The questions asked before a reactor updates a bar (Form1, page 5). Bit weights in
''' ReactAskBits: 1 length and quantity, 2 bent details, 4 angle details, 8 base point. The global
''' changes only on OK.
''' </summary>
Public Class Form6
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Name = "Label1", .Location = New Point(12, 10), .Size = New Size(400, 20),
        .Text = "Θα γίνεται ερώτηση πριν από την ενημέρωση:"}
    Friend WithEvents AskCheck1 As New CheckBox With {.Name = "AskCheck1", .Location = New Point(24, 34), .Size = New Size(388, 22), .Text = "του μήκους και των τεμαχίων της ράβδου"}
    Friend WithEvents AskCheck2 As New CheckBox With {.Name = "AskCheck2", .Location = New Point(24, 58), .Size = New Size(388, 22), .Text = "των στοιχείων των καμπυλώσεων"}
    Friend WithEvents AskCheck3 As New CheckBox With {.Name = "AskCheck3", .Location = New Point(24, 82), .Size = New Size(388, 22), .Text = "των στοιχείων των γωνιών"}
    Friend WithEvents AskCheck4 As New CheckBox With {.Name = "AskCheck4", .Location = New Point(24, 106), .Size = New Size(388, 22), .Text = "του σημείου βάσης"}
    Friend WithEvents OK As New Button With {.Name = "OK", .Text = "OK", .Location = New Point(250, 140), .Size = New Size(78, 24), .DialogResult = DialogResult.OK}
    ''' <summary>
    ''' Cancel closes through its DialogResult with no handler, so ReactAskBits keeps its old value.
    ''' </summary>
    Friend WithEvents Cancel As New Button With {.Name = "Cancel", .Text = "Cancel", .Location = New Point(334, 140), .Size = New Size(78, 24), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Name = "Form6"
        Text = "Ερωτήσεις πριν από την ενημέρωση των ράβδων"
        ClientSize = New Size(424, 176)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {Label1, AskCheck1, AskCheck2, AskCheck3, AskCheck4, OK, Cancel})
        AcceptButton = OK
        ' Esc triggers Cancel, so pressing it also leaves the global unchanged.
        CancelButton = Cancel
    End Sub

    ''' <summary>
    ''' Val reads the stored text, so an empty or non-numeric value gives 0 and all four boxes start
    ''' unchecked. Each box then tests one weight; for example "5" sets bits 1 and 4, which checks
    ''' AskCheck1 and AskCheck3.
    ''' </summary>
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim bits As Integer = CInt(Val(ReactAskBits))
        AskCheck1.Checked = ((bits And 1) = 1)
        AskCheck2.Checked = ((bits And 2) = 2)
        AskCheck3.Checked = ((bits And 4) = 4)
        AskCheck4.Checked = ((bits And 8) = 8)
    End Sub

    ''' <summary>
    ''' The checked weights are summed back into one number, which is stored as text with 0 decimals
    ''' through UserFormat. For example, ticking AskCheck2 and AskCheck4 gives 2 + 8 = 10. This is
    ''' the only place the dialog writes ReactAskBits.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim bits As Integer = 0
        If AskCheck1.Checked Then bits += 1
        If AskCheck2.Checked Then bits += 2
        If AskCheck3.Checked Then bits += 4
        If AskCheck4.Checked Then bits += 8
        ReactAskBits = UserFormat(bits, 0)
        Close()
    End Sub

End Class
