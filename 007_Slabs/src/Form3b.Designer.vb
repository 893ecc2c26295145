<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3b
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
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.TypeNumber = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Comment = New System.Windows.Forms.TextBox()
        Me.Bmlen = New System.Windows.Forms.TextBox()
        Me.Radius = New System.Windows.Forms.TextBox()
        Me.Blen = New System.Windows.Forms.TextBox()
        Me.hb = New System.Windows.Forms.TextBox()
        Me.Laxis = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Frame1.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(443, 419)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 42
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(350, 419)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 45
        Me.Cancel.Text = "Ακύρωση"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(260, 419)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 43
        Me.OK.Text = "Αποθήκευση"
        Me.OK.UseVisualStyleBackColor = True
        '
        'TypeNumber
        '
        Me.TypeNumber.AutoSize = True
        Me.TypeNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TypeNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TypeNumber.Location = New System.Drawing.Point(219, 420)
        Me.TypeNumber.Name = "TypeNumber"
        Me.TypeNumber.Size = New System.Drawing.Size(14, 13)
        Me.TypeNumber.TabIndex = 47
        Me.TypeNumber.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 419)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Τύπος"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Comment)
        Me.Frame1.Controls.Add(Me.Bmlen)
        Me.Frame1.Controls.Add(Me.Radius)
        Me.Frame1.Controls.Add(Me.Blen)
        Me.Frame1.Controls.Add(Me.hb)
        Me.Frame1.Controls.Add(Me.Laxis)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Location = New System.Drawing.Point(10, 298)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(511, 107)
        Me.Frame1.TabIndex = 51
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Διαστάσεις"
        '
        'Comment
        '
        Me.Comment.Location = New System.Drawing.Point(334, 79)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(160, 20)
        Me.Comment.TabIndex = 6
        '
        'Bmlen
        '
        Me.Bmlen.Location = New System.Drawing.Point(193, 76)
        Me.Bmlen.Name = "Bmlen"
        Me.Bmlen.Size = New System.Drawing.Size(52, 20)
        Me.Bmlen.TabIndex = 3
        '
        'Radius
        '
        Me.Radius.Location = New System.Drawing.Point(443, 48)
        Me.Radius.Name = "Radius"
        Me.Radius.Size = New System.Drawing.Size(52, 20)
        Me.Radius.TabIndex = 5
        '
        'Blen
        '
        Me.Blen.Location = New System.Drawing.Point(193, 48)
        Me.Blen.Name = "Blen"
        Me.Blen.Size = New System.Drawing.Size(52, 20)
        Me.Blen.TabIndex = 2
        '
        'hb
        '
        Me.hb.Location = New System.Drawing.Point(443, 21)
        Me.hb.Name = "hb"
        Me.hb.Size = New System.Drawing.Size(52, 20)
        Me.hb.TabIndex = 4
        '
        'Laxis
        '
        Me.Laxis.Location = New System.Drawing.Point(193, 21)
        Me.Laxis.Name = "Laxis"
        Me.Laxis.Size = New System.Drawing.Size(52, 20)
        Me.Laxis.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Μέσο πλάτος δοκίδας (bm)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(266, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Περιγραφή"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(266, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Ακτίνα καμπύλωσης (R)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Πλάτος δοκίδας κάτω (b)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(266, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Κρέμαση δοκίδας (hb)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Αξονική απόσταση δοκίδων (D)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(14, 419)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 13)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Όλες οι διαστάσεις σε cm"
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.Color.Black
        Me.Image1.Image = My.Resources.Resources.PTypes1
        Me.Image1.InitialImage = Nothing
        Me.Image1.Location = New System.Drawing.Point(10, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(511, 284)
        Me.Image1.TabIndex = 44
        Me.Image1.TabStop = False
        '
        'Form3b
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(533, 451)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TypeNumber)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3b"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Δημιουργία νέου τύπου πλαστικότυπου"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents TypeNumber As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Blen As System.Windows.Forms.TextBox
    Friend WithEvents Laxis As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Bmlen As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Radius As System.Windows.Forms.TextBox
    Friend WithEvents hb As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Comment As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
