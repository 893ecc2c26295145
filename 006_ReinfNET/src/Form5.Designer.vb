<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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

    'ΣΗΜΕΙΩΣΗ: Η ακόλουθη διαδικασία απαιτείται από το Windows Form Designer
    'Μπορεί να τροποποιηθεί χρησιμοποιώντας το Windows Form Designer.  
    'Μην την τροποποιείτε χρησιμοποιώντας το πρόγραμμα επεξεργασίας κώδικα.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SelNone = New System.Windows.Forms.Button()
        Me.SelAll = New System.Windows.Forms.Button()
        Me.XnumUpd4 = New System.Windows.Forms.CheckBox()
        Me.XnumUpd5 = New System.Windows.Forms.CheckBox()
        Me.XnumUpd3 = New System.Windows.Forms.CheckBox()
        Me.XnumUpd2 = New System.Windows.Forms.CheckBox()
        Me.XnumUpd1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.XnumUpdSelect = New System.Windows.Forms.RadioButton()
        Me.XnumUpdAll = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(188, 350)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 43
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(86, 350)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 44
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(326, 71)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.SelNone)
        Me.GroupBox1.Controls.Add(Me.SelAll)
        Me.GroupBox1.Controls.Add(Me.XnumUpd4)
        Me.GroupBox1.Controls.Add(Me.XnumUpd5)
        Me.GroupBox1.Controls.Add(Me.XnumUpd3)
        Me.GroupBox1.Controls.Add(Me.XnumUpd2)
        Me.GroupBox1.Controls.Add(Me.XnumUpd1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 181)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Επιλογή τύπου αντικειμένων"
        '
        'SelNone
        '
        Me.SelNone.Location = New System.Drawing.Point(188, 94)
        Me.SelNone.Name = "SelNone"
        Me.SelNone.Size = New System.Drawing.Size(111, 24)
        Me.SelNone.TabIndex = 3
        Me.SelNone.Text = "Καμία επιλογή"
        Me.SelNone.UseVisualStyleBackColor = True
        '
        'SelAll
        '
        Me.SelAll.Location = New System.Drawing.Point(188, 62)
        Me.SelAll.Name = "SelAll"
        Me.SelAll.Size = New System.Drawing.Size(111, 24)
        Me.SelAll.TabIndex = 2
        Me.SelAll.Text = "Επιλογή όλων"
        Me.SelAll.UseVisualStyleBackColor = True
        '
        'XnumUpd4
        '
        Me.XnumUpd4.AutoSize = True
        Me.XnumUpd4.Location = New System.Drawing.Point(21, 108)
        Me.XnumUpd4.Name = "XnumUpd4"
        Me.XnumUpd4.Size = New System.Drawing.Size(153, 17)
        Me.XnumUpd4.TabIndex = 1
        Me.XnumUpd4.Text = "Συνδεδεμένα αντίγραφα"
        Me.XnumUpd4.UseVisualStyleBackColor = True
        '
        'XnumUpd5
        '
        Me.XnumUpd5.AutoSize = True
        Me.XnumUpd5.Location = New System.Drawing.Point(21, 154)
        Me.XnumUpd5.Name = "XnumUpd5"
        Me.XnumUpd5.Size = New System.Drawing.Size(239, 17)
        Me.XnumUpd5.TabIndex = 1
        Me.XnumUpd5.Text = "Block που δεν είναι μέλη ράβδων οπλισμού"
        Me.XnumUpd5.UseVisualStyleBackColor = True
        '
        'XnumUpd3
        '
        Me.XnumUpd3.AutoSize = True
        Me.XnumUpd3.Location = New System.Drawing.Point(21, 131)
        Me.XnumUpd3.Name = "XnumUpd3"
        Me.XnumUpd3.Size = New System.Drawing.Size(117, 17)
        Me.XnumUpd3.TabIndex = 1
        Me.XnumUpd3.Text = "Πίνακας οπλισμών"
        Me.XnumUpd3.UseVisualStyleBackColor = True
        '
        'XnumUpd2
        '
        Me.XnumUpd2.AutoSize = True
        Me.XnumUpd2.Location = New System.Drawing.Point(21, 85)
        Me.XnumUpd2.Name = "XnumUpd2"
        Me.XnumUpd2.Size = New System.Drawing.Size(124, 17)
        Me.XnumUpd2.TabIndex = 1
        Me.XnumUpd2.Text = "Αντίγραφα ράβδων"
        Me.XnumUpd2.UseVisualStyleBackColor = True
        '
        'XnumUpd1
        '
        Me.XnumUpd1.AutoSize = True
        Me.XnumUpd1.Location = New System.Drawing.Point(21, 62)
        Me.XnumUpd1.Name = "XnumUpd1"
        Me.XnumUpd1.Size = New System.Drawing.Size(138, 17)
        Me.XnumUpd1.TabIndex = 1
        Me.XnumUpd1.Text = "Αναπτύγματα ράβδων"
        Me.XnumUpd1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(273, 35)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Εδώ επιλέγετε τους τύπους των αντικειμένων όπου θα γίνει ενημέρωση της αρίθμησης:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.XnumUpdSelect)
        Me.GroupBox2.Controls.Add(Me.XnumUpdAll)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 262)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(316, 75)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Τρόπος ενημέρωσης"
        '
        'XnumUpdSelect
        '
        Me.XnumUpdSelect.AutoSize = True
        Me.XnumUpdSelect.Location = New System.Drawing.Point(16, 45)
        Me.XnumUpdSelect.Name = "XnumUpdSelect"
        Me.XnumUpdSelect.Size = New System.Drawing.Size(265, 17)
        Me.XnumUpdSelect.TabIndex = 0
        Me.XnumUpdSelect.TabStop = True
        Me.XnumUpdSelect.Text = "Επιλογή των αντικειμένων που θα ενημερωθούν"
        Me.XnumUpdSelect.UseVisualStyleBackColor = True
        '
        'XnumUpdAll
        '
        Me.XnumUpdAll.AutoSize = True
        Me.XnumUpdAll.Location = New System.Drawing.Point(16, 22)
        Me.XnumUpdAll.Name = "XnumUpdAll"
        Me.XnumUpdAll.Size = New System.Drawing.Size(172, 17)
        Me.XnumUpdAll.TabIndex = 0
        Me.XnumUpdAll.TabStop = True
        Me.XnumUpdAll.Text = "Ενημέρωση όλου του σχεδίου"
        Me.XnumUpdAll.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(200, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Label3"
        '
        'Form5
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(349, 383)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form5"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογές ενημέρωσης των ράβδων"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents XnumUpd1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents XnumUpd3 As System.Windows.Forms.CheckBox
    Friend WithEvents XnumUpd2 As System.Windows.Forms.CheckBox
    Friend WithEvents SelNone As System.Windows.Forms.Button
    Friend WithEvents SelAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents XnumUpdSelect As System.Windows.Forms.RadioButton
    Friend WithEvents XnumUpdAll As System.Windows.Forms.RadioButton
    Friend WithEvents XnumUpd4 As System.Windows.Forms.CheckBox
    Friend WithEvents XnumUpd5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
