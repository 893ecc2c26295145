<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SlenNone = New System.Windows.Forms.Button()
        Me.SlenAll = New System.Windows.Forms.Button()
        Me.SlenCheck4 = New System.Windows.Forms.CheckBox()
        Me.SlenCheck3 = New System.Windows.Forms.CheckBox()
        Me.SlenCheck2 = New System.Windows.Forms.CheckBox()
        Me.SlenCheck1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TotLenNone = New System.Windows.Forms.Button()
        Me.TotLenAll = New System.Windows.Forms.Button()
        Me.TotLenCheck3 = New System.Windows.Forms.CheckBox()
        Me.TotLenCheck2 = New System.Windows.Forms.CheckBox()
        Me.TotLenCheck1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(296, 328)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 41
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(194, 328)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 42
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(496, 39)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SlenNone)
        Me.GroupBox1.Controls.Add(Me.SlenAll)
        Me.GroupBox1.Controls.Add(Me.SlenCheck4)
        Me.GroupBox1.Controls.Add(Me.SlenCheck3)
        Me.GroupBox1.Controls.Add(Me.SlenCheck2)
        Me.GroupBox1.Controls.Add(Me.SlenCheck1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(537, 123)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Μεταβολή επιμέρους μήκους"
        '
        'SlenNone
        '
        Me.SlenNone.Location = New System.Drawing.Point(407, 63)
        Me.SlenNone.Name = "SlenNone"
        Me.SlenNone.Size = New System.Drawing.Size(111, 24)
        Me.SlenNone.TabIndex = 1
        Me.SlenNone.Text = "Καμία επιλογή"
        Me.SlenNone.UseVisualStyleBackColor = True
        '
        'SlenAll
        '
        Me.SlenAll.Location = New System.Drawing.Point(407, 31)
        Me.SlenAll.Name = "SlenAll"
        Me.SlenAll.Size = New System.Drawing.Size(111, 24)
        Me.SlenAll.TabIndex = 1
        Me.SlenAll.Text = "Επιλογή όλων"
        Me.SlenAll.UseVisualStyleBackColor = True
        '
        'SlenCheck4
        '
        Me.SlenCheck4.AutoSize = True
        Me.SlenCheck4.Location = New System.Drawing.Point(13, 93)
        Me.SlenCheck4.Name = "SlenCheck4"
        Me.SlenCheck4.Size = New System.Drawing.Size(226, 17)
        Me.SlenCheck4.TabIndex = 0
        Me.SlenCheck4.Text = "Θα ενημερώνεται το σχήμα της ράβδου"
        Me.SlenCheck4.UseVisualStyleBackColor = True
        '
        'SlenCheck3
        '
        Me.SlenCheck3.AutoSize = True
        Me.SlenCheck3.Location = New System.Drawing.Point(13, 70)
        Me.SlenCheck3.Name = "SlenCheck3"
        Me.SlenCheck3.Size = New System.Drawing.Size(270, 17)
        Me.SlenCheck3.TabIndex = 0
        Me.SlenCheck3.Text = "Θα ενημερώνεται το συνολικό μήκος της ράβδου"
        Me.SlenCheck3.UseVisualStyleBackColor = True
        '
        'SlenCheck2
        '
        Me.SlenCheck2.AutoSize = True
        Me.SlenCheck2.Location = New System.Drawing.Point(13, 47)
        Me.SlenCheck2.Name = "SlenCheck2"
        Me.SlenCheck2.Size = New System.Drawing.Size(352, 17)
        Me.SlenCheck2.TabIndex = 0
        Me.SlenCheck2.Text = "Θα γίνεται μορφοποίηση του κειμένου (πχ. το " & Global.Microsoft.VisualBasic.ChrW(34) & "2" & Global.Microsoft.VisualBasic.ChrW(34) & " θα γίνει " & Global.Microsoft.VisualBasic.ChrW(34) & "2.00" & Global.Microsoft.VisualBasic.ChrW(34) & ")"
        Me.SlenCheck2.UseVisualStyleBackColor = True
        '
        'SlenCheck1
        '
        Me.SlenCheck1.AutoSize = True
        Me.SlenCheck1.Location = New System.Drawing.Point(13, 24)
        Me.SlenCheck1.Name = "SlenCheck1"
        Me.SlenCheck1.Size = New System.Drawing.Size(238, 17)
        Me.SlenCheck1.TabIndex = 0
        Me.SlenCheck1.Text = "Θα γίνεται έλεγχος της αριθμητικής τιμής"
        Me.SlenCheck1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TotLenNone)
        Me.GroupBox2.Controls.Add(Me.TotLenAll)
        Me.GroupBox2.Controls.Add(Me.TotLenCheck3)
        Me.GroupBox2.Controls.Add(Me.TotLenCheck2)
        Me.GroupBox2.Controls.Add(Me.TotLenCheck1)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(537, 109)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Μεταβολή συνολικού μήκους"
        '
        'TotLenNone
        '
        Me.TotLenNone.Location = New System.Drawing.Point(410, 62)
        Me.TotLenNone.Name = "TotLenNone"
        Me.TotLenNone.Size = New System.Drawing.Size(111, 24)
        Me.TotLenNone.TabIndex = 5
        Me.TotLenNone.Text = "Καμία επιλογή"
        Me.TotLenNone.UseVisualStyleBackColor = True
        '
        'TotLenAll
        '
        Me.TotLenAll.Location = New System.Drawing.Point(410, 30)
        Me.TotLenAll.Name = "TotLenAll"
        Me.TotLenAll.Size = New System.Drawing.Size(111, 24)
        Me.TotLenAll.TabIndex = 6
        Me.TotLenAll.Text = "Επιλογή όλων"
        Me.TotLenAll.UseVisualStyleBackColor = True
        '
        'TotLenCheck3
        '
        Me.TotLenCheck3.AutoSize = True
        Me.TotLenCheck3.Location = New System.Drawing.Point(16, 69)
        Me.TotLenCheck3.Name = "TotLenCheck3"
        Me.TotLenCheck3.Size = New System.Drawing.Size(367, 17)
        Me.TotLenCheck3.TabIndex = 4
        Me.TotLenCheck3.Text = "Θα ενημερώνεται το σχήμα της ράβδου (για ευθύγραμμες ράβδους)"
        Me.TotLenCheck3.UseVisualStyleBackColor = True
        '
        'TotLenCheck2
        '
        Me.TotLenCheck2.AutoSize = True
        Me.TotLenCheck2.Location = New System.Drawing.Point(16, 46)
        Me.TotLenCheck2.Name = "TotLenCheck2"
        Me.TotLenCheck2.Size = New System.Drawing.Size(352, 17)
        Me.TotLenCheck2.TabIndex = 3
        Me.TotLenCheck2.Text = "Θα γίνεται μορφοποίηση του κειμένου (πχ. το " & Global.Microsoft.VisualBasic.ChrW(34) & "7" & Global.Microsoft.VisualBasic.ChrW(34) & " θα γίνει " & Global.Microsoft.VisualBasic.ChrW(34) & "7.00" & Global.Microsoft.VisualBasic.ChrW(34) & ")"
        Me.TotLenCheck2.UseVisualStyleBackColor = True
        '
        'TotLenCheck1
        '
        Me.TotLenCheck1.AutoSize = True
        Me.TotLenCheck1.Location = New System.Drawing.Point(16, 23)
        Me.TotLenCheck1.Name = "TotLenCheck1"
        Me.TotLenCheck1.Size = New System.Drawing.Size(238, 17)
        Me.TotLenCheck1.TabIndex = 2
        Me.TotLenCheck1.Text = "Θα γίνεται έλεγχος της αριθμητικής τιμής"
        Me.TotLenCheck1.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(567, 364)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογές κατά τη μεταβολή του κειμένου στο μήκος μιας ράβδου οπλισμού"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SlenCheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents SlenCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents SlenCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents SlenCheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents SlenNone As System.Windows.Forms.Button
    Friend WithEvents SlenAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TotLenNone As System.Windows.Forms.Button
    Friend WithEvents TotLenAll As System.Windows.Forms.Button
    Friend WithEvents TotLenCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents TotLenCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents TotLenCheck1 As System.Windows.Forms.CheckBox
End Class
