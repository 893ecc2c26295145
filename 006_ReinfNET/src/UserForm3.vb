''' <summary>
''' Asks whether Form1 is to be reset. OK sets DiaStat to 1 and Cancel to 0; DefResetOption is
''' "1" for the active page only and "0" for every page.
''' </summary>
Public Class UserForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The prompt asks whether the initial values are to be restored.
    ''' </summary>
    Friend WithEvents Label1 As New Label With {.Name = "Label1", .Location = New Point(12, 12), .Size = New Size(330, 20),
        .Text = "Να γίνει επαναφορά των αρχικών τιμών;"}
    ''' <summary>
    ''' ActivePage and AllPages share the form as container, so checking one unchecks the other and
    ''' exactly one is selected after Load.
    ''' </summary>
    Friend WithEvents ActivePage As New RadioButton With {.Name = "ActivePage", .Location = New Point(24, 38), .Size = New Size(318, 22),
        .Text = "Μόνο στην τρέχουσα σελίδα"}
    Friend WithEvents AllPages As New RadioButton With {.Name = "AllPages", .Location = New Point(24, 62), .Size = New Size(318, 22),
        .Text = "Σε όλες τις σελίδες"}
    Friend WithEvents OK As New Button With {.Name = "OK", .Text = "OK", .Location = New Point(180, 96), .Size = New Size(78, 24), .DialogResult = DialogResult.OK}
    Friend WithEvents Cancel As New Button With {.Name = "Cancel", .Text = "Cancel", .Location = New Point(264, 96), .Size = New Size(78, 24), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Name = "UserForm3"
        Text = "Επαναφορά αρχικών τιμών"
        ClientSize = New Size(354, 132)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {Label1, ActivePage, AllPages, OK, Cancel})
        AcceptButton = OK
        CancelButton = Cancel
    End Sub

    Private Sub UserForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DiaStat starts at 0 so that closing the window without OK (title bar X or Esc) still
        ' reads as cancelled to the caller.
        DiaStat = 0
        ' Only "1" selects ActivePage; any other value, including empty, falls back to AllPages.
        If DefResetOption = "1" Then
            ActivePage.Checked = True
        Else
            AllPages.Checked = True
        End If
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' DefResetOption is written only here, so Cancel keeps the scope that was shown on open.
        If ActivePage.Checked Then
            DefResetOption = "1"
        Else
            DefResetOption = "0"
        End If
        ' DiaStat is set after DefResetOption, so a caller that sees 1 also finds the chosen scope
        ' stored.
        DiaStat = 1
        Close()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ' Cancel_Click sets DiaStat to 0 again and keeps DefResetOption unchanged.
        DiaStat = 0
        Close()
    End Sub

End Class
