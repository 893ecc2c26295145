<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PreText = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UserNo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PtypeNo = New System.Windows.Forms.ComboBox()
        Me.PlEdit = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Bmlen = New System.Windows.Forms.TextBox()
        Me.Radius = New System.Windows.Forms.TextBox()
        Me.Blen = New System.Windows.Forms.TextBox()
        Me.hb = New System.Windows.Forms.TextBox()
        Me.Laxis = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PlCreate = New System.Windows.Forms.Button()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Reset = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(354, 402)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 42
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(246, 402)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 41
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(138, 402)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 43
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(409, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 104)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Στο πρόγραμμα περιέχονται" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10 προκαθορισμένοι τύποι" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "πλα" & _
    "στικότυπων." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Μπορείτε είτε να επιλέξετε" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "έναν α" & _
    "πό αυτούς, είτε να " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "δημιουργήσετε καινούργιους" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τύπους."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(409, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Προκαθορισμένοι :"
        '
        'PreText
        '
        Me.PreText.AutoSize = True
        Me.PreText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PreText.ForeColor = System.Drawing.Color.Navy
        Me.PreText.Location = New System.Drawing.Point(523, 131)
        Me.PreText.Name = "PreText"
        Me.PreText.Size = New System.Drawing.Size(21, 13)
        Me.PreText.TabIndex = 47
        Me.PreText.Text = "10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(409, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "User defined :"
        '
        'UserNo
        '
        Me.UserNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserNo.Location = New System.Drawing.Point(523, 154)
        Me.UserNo.Name = "UserNo"
        Me.UserNo.Size = New System.Drawing.Size(21, 13)
        Me.UserNo.TabIndex = 47
        Me.UserNo.Text = "1"
        Me.UserNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(409, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Τύπος"
        '
        'PtypeNo
        '
        Me.PtypeNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PtypeNo.FormattingEnabled = True
        Me.PtypeNo.Location = New System.Drawing.Point(493, 186)
        Me.PtypeNo.Name = "PtypeNo"
        Me.PtypeNo.Size = New System.Drawing.Size(51, 21)
        Me.PtypeNo.TabIndex = 49
        '
        'PlEdit
        '
        Me.PlEdit.Location = New System.Drawing.Point(412, 218)
        Me.PlEdit.Name = "PlEdit"
        Me.PlEdit.Size = New System.Drawing.Size(132, 23)
        Me.PlEdit.TabIndex = 50
        Me.PlEdit.Text = "Επεξεργασία..."
        Me.PlEdit.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Bmlen)
        Me.Frame1.Controls.Add(Me.Radius)
        Me.Frame1.Controls.Add(Me.Blen)
        Me.Frame1.Controls.Add(Me.hb)
        Me.Frame1.Controls.Add(Me.Laxis)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Location = New System.Drawing.Point(13, 251)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(547, 107)
        Me.Frame1.TabIndex = 51
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Διαστάσεις"
        '
        'Bmlen
        '
        Me.Bmlen.Enabled = False
        Me.Bmlen.Location = New System.Drawing.Point(193, 76)
        Me.Bmlen.Name = "Bmlen"
        Me.Bmlen.Size = New System.Drawing.Size(52, 20)
        Me.Bmlen.TabIndex = 3
        '
        'Radius
        '
        Me.Radius.Enabled = False
        Me.Radius.Location = New System.Drawing.Point(443, 48)
        Me.Radius.Name = "Radius"
        Me.Radius.Size = New System.Drawing.Size(52, 20)
        Me.Radius.TabIndex = 5
        '
        'Blen
        '
        Me.Blen.Enabled = False
        Me.Blen.Location = New System.Drawing.Point(193, 48)
        Me.Blen.Name = "Blen"
        Me.Blen.Size = New System.Drawing.Size(52, 20)
        Me.Blen.TabIndex = 2
        '
        'hb
        '
        Me.hb.Enabled = False
        Me.hb.Location = New System.Drawing.Point(443, 21)
        Me.hb.Name = "hb"
        Me.hb.Size = New System.Drawing.Size(52, 20)
        Me.hb.TabIndex = 4
        '
        'Laxis
        '
        Me.Laxis.Enabled = False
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(289, 51)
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
        Me.Label8.Location = New System.Drawing.Point(289, 24)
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
        Me.Label10.Location = New System.Drawing.Point(17, 372)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 13)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Όλες οι διαστάσεις σε cm"
        '
        'PlCreate
        '
        Me.PlCreate.Location = New System.Drawing.Point(382, 368)
        Me.PlCreate.Name = "PlCreate"
        Me.PlCreate.Size = New System.Drawing.Size(178, 24)
        Me.PlCreate.TabIndex = 54
        Me.PlCreate.Text = "Δημιουργία νέου τύπου..."
        Me.PlCreate.UseVisualStyleBackColor = True
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.Color.Black
        Me.Image1.Image = My.Resources.Resources.PTypes
        Me.Image1.InitialImage = Nothing
        Me.Image1.Location = New System.Drawing.Point(10, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(378, 233)
        Me.Image1.TabIndex = 44
        Me.Image1.TabStop = False
        '
        'Reset
        '
        Me.Reset.Location = New System.Drawing.Point(184, 368)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(178, 24)
        Me.Reset.TabIndex = 55
        Me.Reset.Text = "Επαναφορά αρχικών τιμών..."
        Me.Reset.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(574, 438)
        Me.Controls.Add(Me.Reset)
        Me.Controls.Add(Me.PlCreate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PlEdit)
        Me.Controls.Add(Me.PtypeNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.UserNo)
        Me.Controls.Add(Me.PreText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Πλαστικότυποι"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Help As Button
    Friend WithEvents Cancel As Button
    Friend WithEvents OK As Button
    Friend WithEvents Image1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PreText As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents UserNo As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents PtypeNo As ComboBox
    Friend WithEvents PlEdit As Button
    Friend WithEvents Frame1 As GroupBox
    Friend WithEvents Blen As TextBox
    Friend WithEvents Laxis As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Bmlen As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Radius As TextBox
    Friend WithEvents hb As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PlCreate As Button
    Friend WithEvents Reset As Button
End Class
