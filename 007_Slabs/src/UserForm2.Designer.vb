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
        Me.Comment = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SType = New System.Windows.Forms.ComboBox()
        Me.BlockImage = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OnlyHeight = New System.Windows.Forms.CheckBox()
        Me.Dims = New System.Windows.Forms.TextBox()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Letter = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.TType = New System.Windows.Forms.CheckBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Comment
        '
        Me.Comment.AutoSize = True
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Comment.Location = New System.Drawing.Point(12, 158)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 59
        Me.Comment.Text = "Label3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.SType)
        Me.GroupBox2.Controls.Add(Me.BlockImage)
        Me.GroupBox2.Location = New System.Drawing.Point(312, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(124, 138)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Τύπος πλάκας"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Τύπος:"
        '
        'SType
        '
        Me.SType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SType.FormattingEnabled = True
        Me.SType.Location = New System.Drawing.Point(62, 112)
        Me.SType.Name = "SType"
        Me.SType.Size = New System.Drawing.Size(52, 21)
        Me.SType.TabIndex = 1
        '
        'BlockImage
        '
        Me.BlockImage.BackColor = System.Drawing.Color.Black
        Me.BlockImage.Image = My.Resources.Resources.p4
        Me.BlockImage.Location = New System.Drawing.Point(14, 16)
        Me.BlockImage.Name = "BlockImage"
        Me.BlockImage.Size = New System.Drawing.Size(100, 90)
        Me.BlockImage.TabIndex = 0
        Me.BlockImage.Text = "Button1"
        Me.BlockImage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BlockImage.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OnlyHeight)
        Me.GroupBox1.Controls.Add(Me.Dims)
        Me.GroupBox1.Controls.Add(Me.Number)
        Me.GroupBox1.Controls.Add(Me.Letter)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(294, 112)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Στοιχεία πλάκας"
        '
        'OnlyHeight
        '
        Me.OnlyHeight.AutoSize = True
        Me.OnlyHeight.Location = New System.Drawing.Point(12, 80)
        Me.OnlyHeight.Name = "OnlyHeight"
        Me.OnlyHeight.Size = New System.Drawing.Size(167, 17)
        Me.OnlyHeight.TabIndex = 10
        Me.OnlyHeight.Text = "Αναγραφή μόνο του πάχους"
        Me.OnlyHeight.UseVisualStyleBackColor = True
        '
        'Dims
        '
        Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dims.Location = New System.Drawing.Point(189, 42)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(90, 20)
        Me.Dims.TabIndex = 9
        Me.Dims.WordWrap = False
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Number.Location = New System.Drawing.Point(83, 42)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(90, 20)
        Me.Number.TabIndex = 8
        Me.Number.WordWrap = False
        '
        'Letter
        '
        Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Letter.ForeColor = System.Drawing.Color.Purple
        Me.Letter.FormattingEnabled = True
        Me.Letter.Location = New System.Drawing.Point(12, 40)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(53, 24)
        Me.Letter.TabIndex = 7
        Me.Letter.Text = "Π"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(186, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Διαστάσεις"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(86, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Αριθμός"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Συμβολισμός"
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(293, 180)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 55
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(185, 180)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 54
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(77, 180)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 56
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'TType
        '
        Me.TType.AutoSize = True
        Me.TType.Location = New System.Drawing.Point(15, 135)
        Me.TType.Name = "TType"
        Me.TType.Size = New System.Drawing.Size(199, 17)
        Me.TType.TabIndex = 60
        Me.TType.Text = "Χρήση γραμματοσειρών True Type"
        Me.TType.UseVisualStyleBackColor = True
        '
        'UserForm2
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(447, 216)
        Me.Controls.Add(Me.TType)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επεξεργασία block συμβολισμού πλακών"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Comment As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SType As System.Windows.Forms.ComboBox
    Friend WithEvents BlockImage As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OnlyHeight As System.Windows.Forms.CheckBox
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents Letter As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents TType As System.Windows.Forms.CheckBox
End Class
