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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UpsideComment = New System.Windows.Forms.TextBox()
        Me.Building = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Dims = New System.Windows.Forms.TextBox()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Letter = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Reinf = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Angle = New System.Windows.Forms.TextBox()
        Me.AngleText = New System.Windows.Forms.Label()
        Me.RotationCheck = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.BlPos = New System.Windows.Forms.ComboBox()
        Me.TType = New System.Windows.Forms.CheckBox()
        Me.Comment = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UpsideComment)
        Me.GroupBox1.Controls.Add(Me.Building)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Dims)
        Me.GroupBox1.Controls.Add(Me.Number)
        Me.GroupBox1.Controls.Add(Me.Letter)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 101)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Στοιχεία της δοκού"
        '
        'UpsideComment
        '
        Me.UpsideComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UpsideComment.Location = New System.Drawing.Point(191, 70)
        Me.UpsideComment.Name = "UpsideComment"
        Me.UpsideComment.Size = New System.Drawing.Size(90, 20)
        Me.UpsideComment.TabIndex = 5
        '
        'Building
        '
        Me.Building.BackColor = System.Drawing.Color.Silver
        Me.Building.Location = New System.Drawing.Point(78, 70)
        Me.Building.Name = "Building"
        Me.Building.Size = New System.Drawing.Size(26, 20)
        Me.Building.TabIndex = 4
        Me.Building.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(130, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Σχόλιο:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Εκθέτης:"
        '
        'Dims
        '
        Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dims.Location = New System.Drawing.Point(191, 38)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(90, 20)
        Me.Dims.TabIndex = 3
        Me.Dims.WordWrap = False
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Number.Location = New System.Drawing.Point(85, 38)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(90, 20)
        Me.Number.TabIndex = 2
        Me.Number.WordWrap = False
        '
        'Letter
        '
        Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Letter.ForeColor = System.Drawing.Color.Purple
        Me.Letter.FormattingEnabled = True
        Me.Letter.Location = New System.Drawing.Point(14, 36)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(53, 24)
        Me.Letter.TabIndex = 1
        Me.Letter.Text = "Δ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(188, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Διαστάσεις"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(88, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Αριθμός"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Συμβολισμός"
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(370, 233)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 47
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(269, 233)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 46
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(166, 233)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 48
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Reinf
        '
        Me.Reinf.Location = New System.Drawing.Point(55, 233)
        Me.Reinf.Name = "Reinf"
        Me.Reinf.Size = New System.Drawing.Size(78, 24)
        Me.Reinf.TabIndex = 45
        Me.Reinf.Text = "Οπλισμοί..."
        Me.Reinf.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Angle)
        Me.Frame1.Controls.Add(Me.AngleText)
        Me.Frame1.Controls.Add(Me.RotationCheck)
        Me.Frame1.Location = New System.Drawing.Point(327, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(185, 69)
        Me.Frame1.TabIndex = 49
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(328, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 73)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Η γωνία στροφής του block έχει νοήμα μόνο στις περιπτώσεις όπου η δοκός τοποθετείται" & _
    " σε τυχαίο σημείο στο σχέδιο και όχι κοντά σε μία υπάρχουσα δοκό!"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.BlPos)
        Me.Frame3.Location = New System.Drawing.Point(12, 119)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(292, 52)
        Me.Frame3.TabIndex = 51
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Τοποθέτηση του block"
        '
        'BlPos
        '
        Me.BlPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BlPos.FormattingEnabled = True
        Me.BlPos.Location = New System.Drawing.Point(10, 19)
        Me.BlPos.Name = "BlPos"
        Me.BlPos.Size = New System.Drawing.Size(271, 21)
        Me.BlPos.TabIndex = 1
        '
        'TType
        '
        Me.TType.AutoSize = True
        Me.TType.Location = New System.Drawing.Point(15, 180)
        Me.TType.Name = "TType"
        Me.TType.Size = New System.Drawing.Size(199, 17)
        Me.TType.TabIndex = 52
        Me.TType.Text = "Χρήση γραμματοσειρών True Type"
        Me.TType.UseVisualStyleBackColor = True
        '
        'Comment
        '
        Me.Comment.AutoSize = True
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Comment.Location = New System.Drawing.Point(12, 204)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 53
        Me.Comment.Text = "Label3"
        '
        'UserForm2
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(525, 267)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.TType)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Reinf)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή block ονομασίας δοκών"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UpsideComment As System.Windows.Forms.TextBox
    Friend WithEvents Building As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents Letter As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Reinf As System.Windows.Forms.Button
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Angle As System.Windows.Forms.TextBox
    Friend WithEvents AngleText As System.Windows.Forms.Label
    Friend WithEvents RotationCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents BlPos As System.Windows.Forms.ComboBox
    Friend WithEvents TType As System.Windows.Forms.CheckBox
    Friend WithEvents Comment As System.Windows.Forms.Label
End Class
