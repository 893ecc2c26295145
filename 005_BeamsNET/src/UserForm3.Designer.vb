<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserForm3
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
        Me.TType = New System.Windows.Forms.CheckBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.BlockPosUpdate = New System.Windows.Forms.CheckBox()
        Me.BlPos = New System.Windows.Forms.ComboBox()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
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
        Me.RfFrame = New System.Windows.Forms.GroupBox()
        Me.RfPos = New System.Windows.Forms.ComboBox()
        Me.RfLine5 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RfLine4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RfLine3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RfLine2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RfLine1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Reinf = New System.Windows.Forms.CheckBox()
        Me.RfDwg = New System.Windows.Forms.Button()
        Me.Frame3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.RfFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'Comment
        '
        Me.Comment.AutoSize = True
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Comment.Location = New System.Drawing.Point(9, 234)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 60
        Me.Comment.Text = "Label3"
        '
        'TType
        '
        Me.TType.AutoSize = True
        Me.TType.Location = New System.Drawing.Point(12, 203)
        Me.TType.Name = "TType"
        Me.TType.Size = New System.Drawing.Size(199, 17)
        Me.TType.TabIndex = 59
        Me.TType.Text = "Χρήση γραμματοσειρών True Type"
        Me.TType.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.BlockPosUpdate)
        Me.Frame3.Controls.Add(Me.BlPos)
        Me.Frame3.Location = New System.Drawing.Point(12, 119)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(292, 69)
        Me.Frame3.TabIndex = 58
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Τοποθέτηση του block"
        '
        'BlockPosUpdate
        '
        Me.BlockPosUpdate.AutoSize = True
        Me.BlockPosUpdate.Location = New System.Drawing.Point(13, 49)
        Me.BlockPosUpdate.Name = "BlockPosUpdate"
        Me.BlockPosUpdate.Size = New System.Drawing.Size(247, 17)
        Me.BlockPosUpdate.TabIndex = 2
        Me.BlockPosUpdate.Text = "Ενημέρωση της θέσης του block στο σχέδιο"
        Me.BlockPosUpdate.UseVisualStyleBackColor = True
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
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(353, 255)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 56
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(252, 255)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 55
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(149, 255)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 57
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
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
        Me.GroupBox1.TabIndex = 54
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
        'RfFrame
        '
        Me.RfFrame.Controls.Add(Me.RfPos)
        Me.RfFrame.Controls.Add(Me.RfLine5)
        Me.RfFrame.Controls.Add(Me.Label11)
        Me.RfFrame.Controls.Add(Me.Label1)
        Me.RfFrame.Controls.Add(Me.RfLine4)
        Me.RfFrame.Controls.Add(Me.Label10)
        Me.RfFrame.Controls.Add(Me.RfLine3)
        Me.RfFrame.Controls.Add(Me.Label9)
        Me.RfFrame.Controls.Add(Me.RfLine2)
        Me.RfFrame.Controls.Add(Me.Label8)
        Me.RfFrame.Controls.Add(Me.RfLine1)
        Me.RfFrame.Controls.Add(Me.Label7)
        Me.RfFrame.Location = New System.Drawing.Point(323, 36)
        Me.RfFrame.Name = "RfFrame"
        Me.RfFrame.Size = New System.Drawing.Size(248, 191)
        Me.RfFrame.TabIndex = 63
        Me.RfFrame.TabStop = False
        Me.RfFrame.Text = "Οπλισμοί"
        '
        'RfPos
        '
        Me.RfPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RfPos.FormattingEnabled = True
        Me.RfPos.Location = New System.Drawing.Point(13, 163)
        Me.RfPos.Name = "RfPos"
        Me.RfPos.Size = New System.Drawing.Size(228, 21)
        Me.RfPos.TabIndex = 5
        '
        'RfLine5
        '
        Me.RfLine5.Location = New System.Drawing.Point(98, 117)
        Me.RfLine5.Name = "RfLine5"
        Me.RfLine5.Size = New System.Drawing.Size(144, 20)
        Me.RfLine5.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Τοποθέτηση οπλισμών:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Δεξιά πύκνωση"
        '
        'RfLine4
        '
        Me.RfLine4.Location = New System.Drawing.Point(98, 91)
        Me.RfLine4.Name = "RfLine4"
        Me.RfLine4.Size = New System.Drawing.Size(144, 20)
        Me.RfLine4.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Αριστ. πύκνωση"
        '
        'RfLine3
        '
        Me.RfLine3.Location = New System.Drawing.Point(98, 67)
        Me.RfLine3.Name = "RfLine3"
        Me.RfLine3.Size = New System.Drawing.Size(144, 20)
        Me.RfLine3.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Συνδετήρες"
        '
        'RfLine2
        '
        Me.RfLine2.Location = New System.Drawing.Point(98, 43)
        Me.RfLine2.Name = "RfLine2"
        Me.RfLine2.Size = New System.Drawing.Size(144, 20)
        Me.RfLine2.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "2η γραμμή"
        '
        'RfLine1
        '
        Me.RfLine1.Location = New System.Drawing.Point(98, 19)
        Me.RfLine1.Name = "RfLine1"
        Me.RfLine1.Size = New System.Drawing.Size(144, 20)
        Me.RfLine1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "1η γραμμή"
        '
        'Reinf
        '
        Me.Reinf.AutoSize = True
        Me.Reinf.Location = New System.Drawing.Point(323, 11)
        Me.Reinf.Name = "Reinf"
        Me.Reinf.Size = New System.Drawing.Size(129, 17)
        Me.Reinf.TabIndex = 61
        Me.Reinf.Text = "Αναγραφή οπλισμών"
        Me.Reinf.UseVisualStyleBackColor = True
        '
        'RfDwg
        '
        Me.RfDwg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RfDwg.Image = Global.Beams.NET.My.Resources.Resources.Match
        Me.RfDwg.Location = New System.Drawing.Point(458, 10)
        Me.RfDwg.Name = "RfDwg"
        Me.RfDwg.Size = New System.Drawing.Size(39, 24)
        Me.RfDwg.TabIndex = 62
        Me.RfDwg.UseVisualStyleBackColor = True
        '
        'UserForm3
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(583, 286)
        Me.Controls.Add(Me.RfFrame)
        Me.Controls.Add(Me.Reinf)
        Me.Controls.Add(Me.RfDwg)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.TType)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επεξεργασία block ονομασίας δοκών"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.RfFrame.ResumeLayout(False)
        Me.RfFrame.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Comment As System.Windows.Forms.Label
    Friend WithEvents TType As System.Windows.Forms.CheckBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents BlPos As System.Windows.Forms.ComboBox
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UpsideComment As System.Windows.Forms.TextBox
    Friend WithEvents Building As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents Letter As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BlockPosUpdate As System.Windows.Forms.CheckBox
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
    Friend WithEvents RfLine5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RfPos As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
