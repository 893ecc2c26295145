<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserForm3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.AttFlag = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Reinf = New System.Windows.Forms.CheckBox()
        Me.RfLine4 = New System.Windows.Forms.TextBox()
        Me.RfText4 = New System.Windows.Forms.Label()
        Me.RfLine3 = New System.Windows.Forms.TextBox()
        Me.RfText3 = New System.Windows.Forms.Label()
        Me.RfLine2 = New System.Windows.Forms.TextBox()
        Me.RfText2 = New System.Windows.Forms.Label()
        Me.RfLine1 = New System.Windows.Forms.TextBox()
        Me.RfText1 = New System.Windows.Forms.Label()
        Me.ReinfFlag = New System.Windows.Forms.CheckBox()
        Me.NoneVal = New System.Windows.Forms.Button()
        Me.AllVal = New System.Windows.Forms.Button()
        Me.Building = New System.Windows.Forms.TextBox()
        Me.Dims = New System.Windows.Forms.TextBox()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Letter = New System.Windows.Forms.TextBox()
        Me.BuildFlag = New System.Windows.Forms.CheckBox()
        Me.DimsFlag = New System.Windows.Forms.CheckBox()
        Me.NumberFlag = New System.Windows.Forms.CheckBox()
        Me.LetterFlag = New System.Windows.Forms.CheckBox()
        Me.JustFlag = New System.Windows.Forms.CheckBox()
        Me.BlPos = New System.Windows.Forms.ComboBox()
        Me.Comment = New System.Windows.Forms.Label()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'AttFlag
        '
        Me.AttFlag.AutoSize = True
        Me.AttFlag.Location = New System.Drawing.Point(14, 9)
        Me.AttFlag.Name = "AttFlag"
        Me.AttFlag.Size = New System.Drawing.Size(207, 17)
        Me.AttFlag.TabIndex = 0
        Me.AttFlag.Text = "Ενημέρωση των τιμών των attributes"
        Me.AttFlag.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.ReinfFlag)
        Me.Frame2.Controls.Add(Me.NoneVal)
        Me.Frame2.Controls.Add(Me.AllVal)
        Me.Frame2.Controls.Add(Me.Building)
        Me.Frame2.Controls.Add(Me.Dims)
        Me.Frame2.Controls.Add(Me.Number)
        Me.Frame2.Controls.Add(Me.Letter)
        Me.Frame2.Controls.Add(Me.BuildFlag)
        Me.Frame2.Controls.Add(Me.DimsFlag)
        Me.Frame2.Controls.Add(Me.NumberFlag)
        Me.Frame2.Controls.Add(Me.LetterFlag)
        Me.Frame2.Location = New System.Drawing.Point(15, 35)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(411, 223)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Τιμές των attributes"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Reinf)
        Me.Frame4.Controls.Add(Me.RfLine4)
        Me.Frame4.Controls.Add(Me.RfText4)
        Me.Frame4.Controls.Add(Me.RfLine3)
        Me.Frame4.Controls.Add(Me.RfText3)
        Me.Frame4.Controls.Add(Me.RfLine2)
        Me.Frame4.Controls.Add(Me.RfText2)
        Me.Frame4.Controls.Add(Me.RfLine1)
        Me.Frame4.Controls.Add(Me.RfText1)
        Me.Frame4.Location = New System.Drawing.Point(208, 44)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(187, 165)
        Me.Frame4.TabIndex = 34
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Attributes οπλισμών"
        '
        'Reinf
        '
        Me.Reinf.AutoSize = True
        Me.Reinf.Location = New System.Drawing.Point(14, 23)
        Me.Reinf.Name = "Reinf"
        Me.Reinf.Size = New System.Drawing.Size(129, 17)
        Me.Reinf.TabIndex = 13
        Me.Reinf.Text = "Αναγραφή οπλισμών"
        Me.Reinf.UseVisualStyleBackColor = True
        '
        'RfLine4
        '
        Me.RfLine4.Location = New System.Drawing.Point(33, 132)
        Me.RfLine4.Name = "RfLine4"
        Me.RfLine4.Size = New System.Drawing.Size(144, 20)
        Me.RfLine4.TabIndex = 12
        '
        'RfText4
        '
        Me.RfText4.AutoSize = True
        Me.RfText4.Location = New System.Drawing.Point(11, 135)
        Me.RfText4.Name = "RfText4"
        Me.RfText4.Size = New System.Drawing.Size(16, 13)
        Me.RfText4.TabIndex = 8
        Me.RfText4.Text = "4."
        '
        'RfLine3
        '
        Me.RfLine3.Location = New System.Drawing.Point(33, 106)
        Me.RfLine3.Name = "RfLine3"
        Me.RfLine3.Size = New System.Drawing.Size(144, 20)
        Me.RfLine3.TabIndex = 11
        '
        'RfText3
        '
        Me.RfText3.AutoSize = True
        Me.RfText3.Location = New System.Drawing.Point(11, 109)
        Me.RfText3.Name = "RfText3"
        Me.RfText3.Size = New System.Drawing.Size(16, 13)
        Me.RfText3.TabIndex = 7
        Me.RfText3.Text = "3."
        '
        'RfLine2
        '
        Me.RfLine2.Location = New System.Drawing.Point(33, 80)
        Me.RfLine2.Name = "RfLine2"
        Me.RfLine2.Size = New System.Drawing.Size(144, 20)
        Me.RfLine2.TabIndex = 10
        '
        'RfText2
        '
        Me.RfText2.AutoSize = True
        Me.RfText2.Location = New System.Drawing.Point(11, 83)
        Me.RfText2.Name = "RfText2"
        Me.RfText2.Size = New System.Drawing.Size(16, 13)
        Me.RfText2.TabIndex = 6
        Me.RfText2.Text = "2."
        '
        'RfLine1
        '
        Me.RfLine1.Location = New System.Drawing.Point(33, 54)
        Me.RfLine1.Name = "RfLine1"
        Me.RfLine1.Size = New System.Drawing.Size(144, 20)
        Me.RfLine1.TabIndex = 9
        '
        'RfText1
        '
        Me.RfText1.AutoSize = True
        Me.RfText1.Location = New System.Drawing.Point(11, 57)
        Me.RfText1.Name = "RfText1"
        Me.RfText1.Size = New System.Drawing.Size(16, 13)
        Me.RfText1.TabIndex = 5
        Me.RfText1.Text = "1."
        '
        'ReinfFlag
        '
        Me.ReinfFlag.AutoSize = True
        Me.ReinfFlag.Location = New System.Drawing.Point(208, 19)
        Me.ReinfFlag.Name = "ReinfFlag"
        Me.ReinfFlag.Size = New System.Drawing.Size(156, 17)
        Me.ReinfFlag.TabIndex = 33
        Me.ReinfFlag.Text = "Ενημέρωση των οπλισμών"
        Me.ReinfFlag.UseVisualStyleBackColor = True
        '
        'NoneVal
        '
        Me.NoneVal.Location = New System.Drawing.Point(18, 183)
        Me.NoneVal.Name = "NoneVal"
        Me.NoneVal.Size = New System.Drawing.Size(144, 24)
        Me.NoneVal.TabIndex = 10
        Me.NoneVal.Text = "Καμία επιλογή"
        Me.NoneVal.UseVisualStyleBackColor = True
        '
        'AllVal
        '
        Me.AllVal.Location = New System.Drawing.Point(18, 150)
        Me.AllVal.Name = "AllVal"
        Me.AllVal.Size = New System.Drawing.Size(144, 24)
        Me.AllVal.TabIndex = 10
        Me.AllVal.Text = "Επιλογή όλων"
        Me.AllVal.UseVisualStyleBackColor = True
        '
        'Building
        '
        Me.Building.BackColor = System.Drawing.Color.Silver
        Me.Building.Location = New System.Drawing.Point(106, 114)
        Me.Building.Name = "Building"
        Me.Building.Size = New System.Drawing.Size(26, 20)
        Me.Building.TabIndex = 9
        Me.Building.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dims
        '
        Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dims.Location = New System.Drawing.Point(106, 82)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(90, 20)
        Me.Dims.TabIndex = 8
        Me.Dims.WordWrap = False
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Number.Location = New System.Drawing.Point(106, 52)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(30, 20)
        Me.Number.TabIndex = 7
        Me.Number.WordWrap = False
        '
        'Letter
        '
        Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Letter.ForeColor = System.Drawing.Color.Purple
        Me.Letter.Location = New System.Drawing.Point(106, 20)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(30, 22)
        Me.Letter.TabIndex = 2
        '
        'BuildFlag
        '
        Me.BuildFlag.AutoSize = True
        Me.BuildFlag.Location = New System.Drawing.Point(15, 116)
        Me.BuildFlag.Name = "BuildFlag"
        Me.BuildFlag.Size = New System.Drawing.Size(67, 17)
        Me.BuildFlag.TabIndex = 1
        Me.BuildFlag.Text = "Εκθέτης"
        Me.BuildFlag.UseVisualStyleBackColor = True
        '
        'DimsFlag
        '
        Me.DimsFlag.AutoSize = True
        Me.DimsFlag.Location = New System.Drawing.Point(15, 84)
        Me.DimsFlag.Name = "DimsFlag"
        Me.DimsFlag.Size = New System.Drawing.Size(85, 17)
        Me.DimsFlag.TabIndex = 1
        Me.DimsFlag.Text = "Διαστάσεις"
        Me.DimsFlag.UseVisualStyleBackColor = True
        '
        'NumberFlag
        '
        Me.NumberFlag.AutoSize = True
        Me.NumberFlag.Location = New System.Drawing.Point(15, 54)
        Me.NumberFlag.Name = "NumberFlag"
        Me.NumberFlag.Size = New System.Drawing.Size(66, 17)
        Me.NumberFlag.TabIndex = 1
        Me.NumberFlag.Text = "Αριθμός"
        Me.NumberFlag.UseVisualStyleBackColor = True
        '
        'LetterFlag
        '
        Me.LetterFlag.AutoSize = True
        Me.LetterFlag.Location = New System.Drawing.Point(15, 22)
        Me.LetterFlag.Name = "LetterFlag"
        Me.LetterFlag.Size = New System.Drawing.Size(64, 17)
        Me.LetterFlag.TabIndex = 0
        Me.LetterFlag.Text = "Γράμμα"
        Me.LetterFlag.UseVisualStyleBackColor = True
        '
        'JustFlag
        '
        Me.JustFlag.AutoSize = True
        Me.JustFlag.Location = New System.Drawing.Point(17, 268)
        Me.JustFlag.Name = "JustFlag"
        Me.JustFlag.Size = New System.Drawing.Size(196, 17)
        Me.JustFlag.TabIndex = 2
        Me.JustFlag.Text = "Ενημέρωση του τρόπου στοίχισης"
        Me.JustFlag.UseVisualStyleBackColor = True
        '
        'BlPos
        '
        Me.BlPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BlPos.FormattingEnabled = True
        Me.BlPos.Location = New System.Drawing.Point(256, 266)
        Me.BlPos.Name = "BlPos"
        Me.BlPos.Size = New System.Drawing.Size(165, 21)
        Me.BlPos.TabIndex = 3
        '
        'Comment
        '
        Me.Comment.AutoSize = True
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Comment.ForeColor = System.Drawing.Color.Red
        Me.Comment.Location = New System.Drawing.Point(14, 292)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 29
        Me.Comment.Text = "Label3"
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(282, 318)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 39
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(181, 318)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 38
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(78, 318)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 40
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'UserForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(438, 350)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.BlPos)
        Me.Controls.Add(Me.JustFlag)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.AttFlag)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Μαζική επεξεργασία block ονομασίας υποστυλωμάτων"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AttFlag As System.Windows.Forms.CheckBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumberFlag As System.Windows.Forms.CheckBox
    Friend WithEvents LetterFlag As System.Windows.Forms.CheckBox
    Friend WithEvents Letter As System.Windows.Forms.TextBox
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents DimsFlag As System.Windows.Forms.CheckBox
    Friend WithEvents BuildFlag As System.Windows.Forms.CheckBox
    Friend WithEvents Building As System.Windows.Forms.TextBox
    Friend WithEvents NoneVal As System.Windows.Forms.Button
    Friend WithEvents AllVal As System.Windows.Forms.Button
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents ReinfFlag As System.Windows.Forms.CheckBox
    Friend WithEvents Reinf As System.Windows.Forms.CheckBox
    Friend WithEvents RfLine4 As System.Windows.Forms.TextBox
    Friend WithEvents RfText4 As System.Windows.Forms.Label
    Friend WithEvents RfLine3 As System.Windows.Forms.TextBox
    Friend WithEvents RfText3 As System.Windows.Forms.Label
    Friend WithEvents RfLine2 As System.Windows.Forms.TextBox
    Friend WithEvents RfText2 As System.Windows.Forms.Label
    Friend WithEvents RfLine1 As System.Windows.Forms.TextBox
    Friend WithEvents RfText1 As System.Windows.Forms.Label
    Friend WithEvents JustFlag As System.Windows.Forms.CheckBox
    Friend WithEvents BlPos As System.Windows.Forms.ComboBox
    Friend WithEvents Comment As System.Windows.Forms.Label
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
