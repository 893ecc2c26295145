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
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Comment = New System.Windows.Forms.Label()
        Me.AttFlag = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.UpsideComment = New System.Windows.Forms.TextBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.RfLine5 = New System.Windows.Forms.TextBox()
        Me.RfText5 = New System.Windows.Forms.Label()
        Me.RfLine4 = New System.Windows.Forms.TextBox()
        Me.RfText4 = New System.Windows.Forms.Label()
        Me.RfLine3 = New System.Windows.Forms.TextBox()
        Me.RfText3 = New System.Windows.Forms.Label()
        Me.RfLine2 = New System.Windows.Forms.TextBox()
        Me.RfText2 = New System.Windows.Forms.Label()
        Me.RfLine1 = New System.Windows.Forms.TextBox()
        Me.RfText1 = New System.Windows.Forms.Label()
        Me.Reinf = New System.Windows.Forms.CheckBox()
        Me.ReinfFlag = New System.Windows.Forms.CheckBox()
        Me.NoneVal = New System.Windows.Forms.Button()
        Me.AllVal = New System.Windows.Forms.Button()
        Me.Building = New System.Windows.Forms.TextBox()
        Me.Dims = New System.Windows.Forms.TextBox()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Letter = New System.Windows.Forms.TextBox()
        Me.ComFlag = New System.Windows.Forms.CheckBox()
        Me.BuildFlag = New System.Windows.Forms.CheckBox()
        Me.DimsFlag = New System.Windows.Forms.CheckBox()
        Me.NumberFlag = New System.Windows.Forms.CheckBox()
        Me.LetterFlag = New System.Windows.Forms.CheckBox()
        Me.JustFlag = New System.Windows.Forms.CheckBox()
        Me.BlPos = New System.Windows.Forms.ComboBox()
        Me.Frame2.SuspendLayout
        Me.Frame4.SuspendLayout
        Me.SuspendLayout
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(317, 332)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 59
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = true
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(216, 332)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 58
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = true
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(113, 332)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 60
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = true
        '
        'Comment
        '
        Me.Comment.AutoSize = true
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161,Byte))
        Me.Comment.ForeColor = System.Drawing.Color.Red
        Me.Comment.Location = New System.Drawing.Point(14, 306)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 61
        Me.Comment.Text = "Label3"
        '
        'AttFlag
        '
        Me.AttFlag.AutoSize = true
        Me.AttFlag.Location = New System.Drawing.Point(15, 12)
        Me.AttFlag.Name = "AttFlag"
        Me.AttFlag.Size = New System.Drawing.Size(207, 17)
        Me.AttFlag.TabIndex = 62
        Me.AttFlag.Text = "Ενημέρωση των τιμών των attributes"
        Me.AttFlag.UseVisualStyleBackColor = true
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.UpsideComment)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.ReinfFlag)
        Me.Frame2.Controls.Add(Me.NoneVal)
        Me.Frame2.Controls.Add(Me.AllVal)
        Me.Frame2.Controls.Add(Me.Building)
        Me.Frame2.Controls.Add(Me.Dims)
        Me.Frame2.Controls.Add(Me.Number)
        Me.Frame2.Controls.Add(Me.Letter)
        Me.Frame2.Controls.Add(Me.ComFlag)
        Me.Frame2.Controls.Add(Me.BuildFlag)
        Me.Frame2.Controls.Add(Me.DimsFlag)
        Me.Frame2.Controls.Add(Me.NumberFlag)
        Me.Frame2.Controls.Add(Me.LetterFlag)
        Me.Frame2.Location = New System.Drawing.Point(15, 35)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(483, 234)
        Me.Frame2.TabIndex = 63
        Me.Frame2.TabStop = false
        Me.Frame2.Text = "Τιμές των attributes"
        '
        'UpsideComment
        '
        Me.UpsideComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.UpsideComment.Location = New System.Drawing.Point(106, 127)
        Me.UpsideComment.Name = "UpsideComment"
        Me.UpsideComment.Size = New System.Drawing.Size(90, 20)
        Me.UpsideComment.TabIndex = 35
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.RfLine5)
        Me.Frame4.Controls.Add(Me.RfText5)
        Me.Frame4.Controls.Add(Me.RfLine4)
        Me.Frame4.Controls.Add(Me.RfText4)
        Me.Frame4.Controls.Add(Me.RfLine3)
        Me.Frame4.Controls.Add(Me.RfText3)
        Me.Frame4.Controls.Add(Me.RfLine2)
        Me.Frame4.Controls.Add(Me.RfText2)
        Me.Frame4.Controls.Add(Me.RfLine1)
        Me.Frame4.Controls.Add(Me.RfText1)
        Me.Frame4.Controls.Add(Me.Reinf)
        Me.Frame4.Location = New System.Drawing.Point(208, 44)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(263, 180)
        Me.Frame4.TabIndex = 34
        Me.Frame4.TabStop = false
        Me.Frame4.Text = "Attributes οπλισμών"
        '
        'RfLine5
        '
        Me.RfLine5.Location = New System.Drawing.Point(102, 153)
        Me.RfLine5.Name = "RfLine5"
        Me.RfLine5.Size = New System.Drawing.Size(144, 20)
        Me.RfLine5.TabIndex = 22
        '
        'RfText5
        '
        Me.RfText5.AutoSize = true
        Me.RfText5.Location = New System.Drawing.Point(12, 156)
        Me.RfText5.Name = "RfText5"
        Me.RfText5.Size = New System.Drawing.Size(82, 13)
        Me.RfText5.TabIndex = 18
        Me.RfText5.Text = "Δεξιά πύκνωση"
        '
        'RfLine4
        '
        Me.RfLine4.Location = New System.Drawing.Point(102, 127)
        Me.RfLine4.Name = "RfLine4"
        Me.RfLine4.Size = New System.Drawing.Size(144, 20)
        Me.RfLine4.TabIndex = 23
        '
        'RfText4
        '
        Me.RfText4.AutoSize = true
        Me.RfText4.Location = New System.Drawing.Point(12, 130)
        Me.RfText4.Name = "RfText4"
        Me.RfText4.Size = New System.Drawing.Size(86, 13)
        Me.RfText4.TabIndex = 14
        Me.RfText4.Text = "Αριστ. πύκνωση"
        '
        'RfLine3
        '
        Me.RfLine3.Location = New System.Drawing.Point(102, 103)
        Me.RfLine3.Name = "RfLine3"
        Me.RfLine3.Size = New System.Drawing.Size(144, 20)
        Me.RfLine3.TabIndex = 21
        '
        'RfText3
        '
        Me.RfText3.AutoSize = true
        Me.RfText3.Location = New System.Drawing.Point(12, 106)
        Me.RfText3.Name = "RfText3"
        Me.RfText3.Size = New System.Drawing.Size(68, 13)
        Me.RfText3.TabIndex = 16
        Me.RfText3.Text = "Συνδετήρες"
        '
        'RfLine2
        '
        Me.RfLine2.Location = New System.Drawing.Point(102, 79)
        Me.RfLine2.Name = "RfLine2"
        Me.RfLine2.Size = New System.Drawing.Size(144, 20)
        Me.RfLine2.TabIndex = 20
        '
        'RfText2
        '
        Me.RfText2.AutoSize = true
        Me.RfText2.Location = New System.Drawing.Point(12, 83)
        Me.RfText2.Name = "RfText2"
        Me.RfText2.Size = New System.Drawing.Size(59, 13)
        Me.RfText2.TabIndex = 15
        Me.RfText2.Text = "2η γραμμή"
        '
        'RfLine1
        '
        Me.RfLine1.Location = New System.Drawing.Point(102, 55)
        Me.RfLine1.Name = "RfLine1"
        Me.RfLine1.Size = New System.Drawing.Size(144, 20)
        Me.RfLine1.TabIndex = 19
        '
        'RfText1
        '
        Me.RfText1.AutoSize = true
        Me.RfText1.Location = New System.Drawing.Point(12, 58)
        Me.RfText1.Name = "RfText1"
        Me.RfText1.Size = New System.Drawing.Size(59, 13)
        Me.RfText1.TabIndex = 17
        Me.RfText1.Text = "1η γραμμή"
        '
        'Reinf
        '
        Me.Reinf.AutoSize = true
        Me.Reinf.Location = New System.Drawing.Point(14, 23)
        Me.Reinf.Name = "Reinf"
        Me.Reinf.Size = New System.Drawing.Size(129, 17)
        Me.Reinf.TabIndex = 13
        Me.Reinf.Text = "Αναγραφή οπλισμών"
        Me.Reinf.UseVisualStyleBackColor = true
        '
        'ReinfFlag
        '
        Me.ReinfFlag.AutoSize = true
        Me.ReinfFlag.Location = New System.Drawing.Point(208, 19)
        Me.ReinfFlag.Name = "ReinfFlag"
        Me.ReinfFlag.Size = New System.Drawing.Size(156, 17)
        Me.ReinfFlag.TabIndex = 33
        Me.ReinfFlag.Text = "Ενημέρωση των οπλισμών"
        Me.ReinfFlag.UseVisualStyleBackColor = true
        '
        'NoneVal
        '
        Me.NoneVal.Location = New System.Drawing.Point(15, 196)
        Me.NoneVal.Name = "NoneVal"
        Me.NoneVal.Size = New System.Drawing.Size(144, 24)
        Me.NoneVal.TabIndex = 10
        Me.NoneVal.Text = "Καμία επιλογή"
        Me.NoneVal.UseVisualStyleBackColor = true
        '
        'AllVal
        '
        Me.AllVal.Location = New System.Drawing.Point(15, 163)
        Me.AllVal.Name = "AllVal"
        Me.AllVal.Size = New System.Drawing.Size(144, 24)
        Me.AllVal.TabIndex = 10
        Me.AllVal.Text = "Επιλογή όλων"
        Me.AllVal.UseVisualStyleBackColor = true
        '
        'Building
        '
        Me.Building.BackColor = System.Drawing.Color.Silver
        Me.Building.Location = New System.Drawing.Point(106, 100)
        Me.Building.Name = "Building"
        Me.Building.Size = New System.Drawing.Size(26, 20)
        Me.Building.TabIndex = 9
        Me.Building.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dims
        '
        Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Dims.Location = New System.Drawing.Point(106, 74)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(90, 20)
        Me.Dims.TabIndex = 8
        Me.Dims.WordWrap = false
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Number.Location = New System.Drawing.Point(106, 48)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(30, 20)
        Me.Number.TabIndex = 7
        Me.Number.WordWrap = false
        '
        'Letter
        '
        Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161,Byte))
        Me.Letter.ForeColor = System.Drawing.Color.Purple
        Me.Letter.Location = New System.Drawing.Point(106, 20)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(30, 22)
        Me.Letter.TabIndex = 2
        '
        'ComFlag
        '
        Me.ComFlag.AutoSize = true
        Me.ComFlag.Location = New System.Drawing.Point(15, 127)
        Me.ComFlag.Name = "ComFlag"
        Me.ComFlag.Size = New System.Drawing.Size(59, 17)
        Me.ComFlag.TabIndex = 1
        Me.ComFlag.Text = "Σχόλιο"
        Me.ComFlag.UseVisualStyleBackColor = true
        '
        'BuildFlag
        '
        Me.BuildFlag.AutoSize = true
        Me.BuildFlag.Location = New System.Drawing.Point(15, 102)
        Me.BuildFlag.Name = "BuildFlag"
        Me.BuildFlag.Size = New System.Drawing.Size(67, 17)
        Me.BuildFlag.TabIndex = 1
        Me.BuildFlag.Text = "Εκθέτης"
        Me.BuildFlag.UseVisualStyleBackColor = true
        '
        'DimsFlag
        '
        Me.DimsFlag.AutoSize = true
        Me.DimsFlag.Location = New System.Drawing.Point(15, 76)
        Me.DimsFlag.Name = "DimsFlag"
        Me.DimsFlag.Size = New System.Drawing.Size(85, 17)
        Me.DimsFlag.TabIndex = 1
        Me.DimsFlag.Text = "Διαστάσεις"
        Me.DimsFlag.UseVisualStyleBackColor = true
        '
        'NumberFlag
        '
        Me.NumberFlag.AutoSize = true
        Me.NumberFlag.Location = New System.Drawing.Point(15, 50)
        Me.NumberFlag.Name = "NumberFlag"
        Me.NumberFlag.Size = New System.Drawing.Size(66, 17)
        Me.NumberFlag.TabIndex = 1
        Me.NumberFlag.Text = "Αριθμός"
        Me.NumberFlag.UseVisualStyleBackColor = true
        '
        'LetterFlag
        '
        Me.LetterFlag.AutoSize = true
        Me.LetterFlag.Location = New System.Drawing.Point(15, 22)
        Me.LetterFlag.Name = "LetterFlag"
        Me.LetterFlag.Size = New System.Drawing.Size(64, 17)
        Me.LetterFlag.TabIndex = 0
        Me.LetterFlag.Text = "Γράμμα"
        Me.LetterFlag.UseVisualStyleBackColor = true
        '
        'JustFlag
        '
        Me.JustFlag.AutoSize = true
        Me.JustFlag.Location = New System.Drawing.Point(17, 277)
        Me.JustFlag.Name = "JustFlag"
        Me.JustFlag.Size = New System.Drawing.Size(175, 17)
        Me.JustFlag.TabIndex = 64
        Me.JustFlag.Text = "Ενημέρωση τρόπου στοίχισης"
        Me.JustFlag.UseVisualStyleBackColor = true
        '
        'BlPos
        '
        Me.BlPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BlPos.FormattingEnabled = true
        Me.BlPos.Location = New System.Drawing.Point(215, 277)
        Me.BlPos.Name = "BlPos"
        Me.BlPos.Size = New System.Drawing.Size(271, 21)
        Me.BlPos.TabIndex = 65
        '
        'UserForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(513, 364)
        Me.Controls.Add(Me.BlPos)
        Me.Controls.Add(Me.JustFlag)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.AttFlag)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "UserForm4"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Μαζική επεξεργασία block ονομασίας δοκών"
        Me.Frame2.ResumeLayout(false)
        Me.Frame2.PerformLayout
        Me.Frame4.ResumeLayout(false)
        Me.Frame4.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Comment As System.Windows.Forms.Label
    Friend WithEvents AttFlag As System.Windows.Forms.CheckBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Reinf As System.Windows.Forms.CheckBox
    Friend WithEvents ReinfFlag As System.Windows.Forms.CheckBox
    Friend WithEvents NoneVal As System.Windows.Forms.Button
    Friend WithEvents AllVal As System.Windows.Forms.Button
    Friend WithEvents Building As System.Windows.Forms.TextBox
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents Letter As System.Windows.Forms.TextBox
    Friend WithEvents BuildFlag As System.Windows.Forms.CheckBox
    Friend WithEvents DimsFlag As System.Windows.Forms.CheckBox
    Friend WithEvents NumberFlag As System.Windows.Forms.CheckBox
    Friend WithEvents LetterFlag As System.Windows.Forms.CheckBox
    Friend WithEvents RfLine5 As System.Windows.Forms.TextBox
    Friend WithEvents RfText5 As System.Windows.Forms.Label
    Friend WithEvents RfLine4 As System.Windows.Forms.TextBox
    Friend WithEvents RfText4 As System.Windows.Forms.Label
    Friend WithEvents RfLine3 As System.Windows.Forms.TextBox
    Friend WithEvents RfText3 As System.Windows.Forms.Label
    Friend WithEvents RfLine2 As System.Windows.Forms.TextBox
    Friend WithEvents RfText2 As System.Windows.Forms.Label
    Friend WithEvents RfLine1 As System.Windows.Forms.TextBox
    Friend WithEvents RfText1 As System.Windows.Forms.Label
    Friend WithEvents ComFlag As System.Windows.Forms.CheckBox
    Friend WithEvents UpsideComment As System.Windows.Forms.TextBox
    Friend WithEvents JustFlag As System.Windows.Forms.CheckBox
    Friend WithEvents BlPos As System.Windows.Forms.ComboBox
End Class
