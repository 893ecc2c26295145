<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserForm4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ACI_flag1 = New System.Windows.Forms.CheckBox()
        Me.ACI_flag2 = New System.Windows.Forms.CheckBox()
        Me.ACI_flag3 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(416, 191)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(78, 24)
        Me.CancelButton.TabIndex = 39
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(318, 191)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(78, 24)
        Me.OkButton.TabIndex = 40
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(491, 34)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Εδώ μπορείτε να ορίστε λεπτομέρειες σχετικά με τον τρόπο αναγραφής των κειμένων στ" &
    "α block ονομασίας οπλισμών, όταν ισχύουν τα Αμερικανικά πρότυπα."
        '
        'ACI_flag1
        '
        Me.ACI_flag1.Location = New System.Drawing.Point(30, 62)
        Me.ACI_flag1.Name = "ACI_flag1"
        Me.ACI_flag1.Size = New System.Drawing.Size(467, 37)
        Me.ACI_flag1.TabIndex = 42
        Me.ACI_flag1.Text = "Το κείμενο που αναγράφει τη θέση της ράβδου θα τοποθετείται αυτομάτως εντός παρενθέ" &
    "σεων"
        Me.ACI_flag1.UseVisualStyleBackColor = True
        '
        'ACI_flag2
        '
        Me.ACI_flag2.Location = New System.Drawing.Point(30, 101)
        Me.ACI_flag2.Name = "ACI_flag2"
        Me.ACI_flag2.Size = New System.Drawing.Size(485, 42)
        Me.ACI_flag2.TabIndex = 43
        Me.ACI_flag2.Text = "Η απόσταση μεταξύ των ράβδων θα δίνεται σε εκατοστά και θα μετατρέπεται αυτομάτως σ" &
    "ε χιλιοστά"
        Me.ACI_flag2.UseVisualStyleBackColor = True
        '
        'ACI_flag3
        '
        Me.ACI_flag3.Location = New System.Drawing.Point(30, 149)
        Me.ACI_flag3.Name = "ACI_flag3"
        Me.ACI_flag3.Size = New System.Drawing.Size(457, 36)
        Me.ACI_flag3.TabIndex = 44
        Me.ACI_flag3.Text = "Το κείμενο που αναγράφει τη θέση της ράβδου θα τοποθετείται πάντα Πίσω στο block " &
    "ονομασίας"
        Me.ACI_flag3.UseVisualStyleBackColor = True
        '
        'UserForm4
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(511, 227)
        Me.Controls.Add(Me.ACI_flag3)
        Me.Controls.Add(Me.ACI_flag2)
        Me.Controls.Add(Me.ACI_flag1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ρυθμίσεις για την αναγραφή των κειμένων κατά τα Αμερικανικά πρότυπα"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ACI_flag1 As System.Windows.Forms.CheckBox
    Friend WithEvents ACI_flag2 As System.Windows.Forms.CheckBox
    Friend WithEvents ACI_flag3 As System.Windows.Forms.CheckBox
End Class
