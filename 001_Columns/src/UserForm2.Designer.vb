<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserForm2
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
        Me.components = New System.ComponentModel.Container()
        Me.Data = New System.Windows.Forms.GroupBox()
        Me.Dims = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Building = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Letter = New System.Windows.Forms.ComboBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Angle = New System.Windows.Forms.TextBox()
        Me.AngleText = New System.Windows.Forms.Label()
        Me.RotationCheck = New System.Windows.Forms.CheckBox()
        Me.Comment = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.BlPos = New System.Windows.Forms.ComboBox()
        Me.RfFrame = New System.Windows.Forms.GroupBox()
        Me.RfLine4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RfLine3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RfLine2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RfLine1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Reinf = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.TType = New System.Windows.Forms.CheckBox()
        Me.Bline = New System.Windows.Forms.CheckBox()
        Me.Btype = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RfDwg = New System.Windows.Forms.Button()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Data.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.RfFrame.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.Data.Controls.Add(Me.Dims)
        Me.Data.Controls.Add(Me.Label6)
        Me.Data.Controls.Add(Me.Number)
        Me.Data.Controls.Add(Me.Label5)
        Me.Data.Controls.Add(Me.Building)
        Me.Data.Controls.Add(Me.Label4)
        Me.Data.Controls.Add(Me.Letter)
        Me.Data.Location = New System.Drawing.Point(12, 12)
        Me.Data.Name = "Data"
        Me.Data.Size = New System.Drawing.Size(186, 123)
        Me.Data.TabIndex = 26
        Me.Data.TabStop = False
        Me.Data.Text = "Στοιχεία υποστυλώματος"
        '
        'Dims
        '
        Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dims.Location = New System.Drawing.Point(87, 92)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(57, 20)
        Me.Dims.TabIndex = 6
        Me.Dims.WordWrap = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Διαστάσεις:"
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Number.Location = New System.Drawing.Point(86, 55)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(57, 20)
        Me.Number.TabIndex = 4
        Me.Number.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Αριθμός:"
        '
        'Building
        '
        Me.Building.BackColor = System.Drawing.Color.Silver
        Me.Building.Location = New System.Drawing.Point(146, 25)
        Me.Building.Name = "Building"
        Me.Building.Size = New System.Drawing.Size(26, 20)
        Me.Building.TabIndex = 2
        Me.Building.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(84, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Εκθέτης:"
        '
        'Letter
        '
        Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Letter.ForeColor = System.Drawing.Color.Purple
        Me.Letter.FormattingEnabled = True
        Me.Letter.Location = New System.Drawing.Point(7, 21)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(53, 24)
        Me.Letter.TabIndex = 0
        Me.Letter.Text = "K"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Angle)
        Me.Frame1.Controls.Add(Me.AngleText)
        Me.Frame1.Controls.Add(Me.RotationCheck)
        Me.Frame1.Location = New System.Drawing.Point(12, 150)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(185, 69)
        Me.Frame1.TabIndex = 27
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Γωνία στροφής του block"
        '
        'Angle
        '
        Me.Angle.Location = New System.Drawing.Point(132, 40)
        Me.Angle.Name = "Angle"
        Me.Angle.Size = New System.Drawing.Size(43, 20)
        Me.Angle.TabIndex = 2
        Me.Angle.Text = "0"
        Me.Angle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AngleText
        '
        Me.AngleText.AutoSize = True
        Me.AngleText.Location = New System.Drawing.Point(11, 42)
        Me.AngleText.Name = "AngleText"
        Me.AngleText.Size = New System.Drawing.Size(104, 13)
        Me.AngleText.TabIndex = 1
        Me.AngleText.Text = "Γωνία (current UCS)"
        '
        'RotationCheck
        '
        Me.RotationCheck.AutoSize = True
        Me.RotationCheck.Location = New System.Drawing.Point(12, 18)
        Me.RotationCheck.Name = "RotationCheck"
        Me.RotationCheck.Size = New System.Drawing.Size(129, 17)
        Me.RotationCheck.TabIndex = 0
        Me.RotationCheck.Text = "Θα δοθεί στο σχέδιο"
        Me.RotationCheck.UseVisualStyleBackColor = True
        '
        'Comment
        '
        Me.Comment.AutoSize = True
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Comment.Location = New System.Drawing.Point(9, 225)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 28
        Me.Comment.Text = "Label3"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.BlPos)
        Me.Frame3.Location = New System.Drawing.Point(214, 167)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(185, 52)
        Me.Frame3.TabIndex = 33
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Στοίχιση block"
        '
        'BlPos
        '
        Me.BlPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BlPos.FormattingEnabled = True
        Me.BlPos.Location = New System.Drawing.Point(10, 19)
        Me.BlPos.Name = "BlPos"
        Me.BlPos.Size = New System.Drawing.Size(165, 21)
        Me.BlPos.TabIndex = 1
        '
        'RfFrame
        '
        Me.RfFrame.Controls.Add(Me.RfLine4)
        Me.RfFrame.Controls.Add(Me.Label10)
        Me.RfFrame.Controls.Add(Me.RfLine3)
        Me.RfFrame.Controls.Add(Me.Label9)
        Me.RfFrame.Controls.Add(Me.RfLine2)
        Me.RfFrame.Controls.Add(Me.Label8)
        Me.RfFrame.Controls.Add(Me.RfLine1)
        Me.RfFrame.Controls.Add(Me.Label7)
        Me.RfFrame.Location = New System.Drawing.Point(214, 37)
        Me.RfFrame.Name = "RfFrame"
        Me.RfFrame.Size = New System.Drawing.Size(183, 123)
        Me.RfFrame.TabIndex = 32
        Me.RfFrame.TabStop = False
        Me.RfFrame.Text = "Οπλισμοί"
        '
        'RfLine4
        '
        Me.RfLine4.Location = New System.Drawing.Point(30, 91)
        Me.RfLine4.Name = "RfLine4"
        Me.RfLine4.Size = New System.Drawing.Size(144, 20)
        Me.RfLine4.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "4."
        '
        'RfLine3
        '
        Me.RfLine3.Location = New System.Drawing.Point(30, 67)
        Me.RfLine3.Name = "RfLine3"
        Me.RfLine3.Size = New System.Drawing.Size(144, 20)
        Me.RfLine3.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "3."
        '
        'RfLine2
        '
        Me.RfLine2.Location = New System.Drawing.Point(30, 43)
        Me.RfLine2.Name = "RfLine2"
        Me.RfLine2.Size = New System.Drawing.Size(144, 20)
        Me.RfLine2.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "2."
        '
        'RfLine1
        '
        Me.RfLine1.Location = New System.Drawing.Point(30, 19)
        Me.RfLine1.Name = "RfLine1"
        Me.RfLine1.Size = New System.Drawing.Size(144, 20)
        Me.RfLine1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "1."
        '
        'Reinf
        '
        Me.Reinf.AutoSize = True
        Me.Reinf.Location = New System.Drawing.Point(214, 12)
        Me.Reinf.Name = "Reinf"
        Me.Reinf.Size = New System.Drawing.Size(129, 17)
        Me.Reinf.TabIndex = 30
        Me.Reinf.Text = "Αναγραφή οπλισμών"
        Me.Reinf.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Image1)
        Me.GroupBox1.Controls.Add(Me.TType)
        Me.GroupBox1.Controls.Add(Me.Bline)
        Me.GroupBox1.Controls.Add(Me.Btype)
        Me.GroupBox1.Location = New System.Drawing.Point(409, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 208)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Τύπος block"
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.Color.Black
        Me.Image1.Image = My.Resources.Resources.cblk1T
        Me.Image1.Location = New System.Drawing.Point(13, 56)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(182, 142)
        Me.Image1.TabIndex = 3
        Me.Image1.TabStop = False
        '
        'TType
        '
        Me.TType.AutoSize = True
        Me.TType.Location = New System.Drawing.Point(139, 26)
        Me.TType.Name = "TType"
        Me.TType.Size = New System.Drawing.Size(57, 17)
        Me.TType.TabIndex = 2
        Me.TType.Text = "TType"
        Me.TType.UseVisualStyleBackColor = True
        '
        'Bline
        '
        Me.Bline.AutoSize = True
        Me.Bline.Location = New System.Drawing.Point(73, 25)
        Me.Bline.Name = "Bline"
        Me.Bline.Size = New System.Drawing.Size(63, 17)
        Me.Bline.TabIndex = 1
        Me.Bline.Text = "Γραμμή"
        Me.Bline.UseVisualStyleBackColor = True
        '
        'Btype
        '
        Me.Btype.FormattingEnabled = True
        Me.Btype.Location = New System.Drawing.Point(12, 23)
        Me.Btype.Name = "Btype"
        Me.Btype.Size = New System.Drawing.Size(51, 21)
        Me.Btype.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(434, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 29)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Οι τιμές που φαίνονται στην εικόνα είναι ενδεικτικές."
        '
        'RfDwg
        '
        Me.RfDwg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RfDwg.Image = My.Resources.Resources.Match
        Me.RfDwg.Location = New System.Drawing.Point(349, 11)
        Me.RfDwg.Name = "RfDwg"
        Me.RfDwg.Size = New System.Drawing.Size(39, 24)
        Me.RfDwg.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.RfDwg, "Αντιγραφή των οπλισμών από ένα υπάρχον block από το σχέδιο")
        Me.RfDwg.UseVisualStyleBackColor = True
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(366, 261)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 36
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(265, 261)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 35
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(162, 261)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 37
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'UserForm2
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(637, 297)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.RfFrame)
        Me.Controls.Add(Me.Reinf)
        Me.Controls.Add(Me.RfDwg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Data)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή block ονομασίας υποστυλωμάτων"
        Me.Data.ResumeLayout(False)
        Me.Data.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.RfFrame.ResumeLayout(False)
        Me.RfFrame.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data As System.Windows.Forms.GroupBox
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Building As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Letter As System.Windows.Forms.ComboBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Angle As System.Windows.Forms.TextBox
    Friend WithEvents AngleText As System.Windows.Forms.Label
    Friend WithEvents RotationCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Comment As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents BlPos As System.Windows.Forms.ComboBox
    Friend WithEvents RfFrame As System.Windows.Forms.GroupBox
    Friend WithEvents RfLine4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RfLine3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RfLine2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RfLine1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Reinf As System.Windows.Forms.CheckBox
    Friend WithEvents RfDwg As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btype As System.Windows.Forms.ComboBox
    Friend WithEvents Bline As System.Windows.Forms.CheckBox
    Friend WithEvents TType As System.Windows.Forms.CheckBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
