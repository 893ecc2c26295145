<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Warning1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Help As System.Windows.Forms.Button
	Public WithEvents Cancel As System.Windows.Forms.Button
	Public WithEvents OK As System.Windows.Forms.Button
	Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents UpdText As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.Help = New System.Windows.Forms.Button
		Me.Cancel = New System.Windows.Forms.Button
		Me.OK = New System.Windows.Forms.Button
		Me.CheckBox1 = New System.Windows.Forms.CheckBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.UpdText = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(336, 29)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "των προτεινόμενων τιμών κατά την εναλλαγή μεταξύ κολώνας και τοιχίου!"
		Me.Help.BackColor = System.Drawing.SystemColors.Control
		Me.Help.Cursor = System.Windows.Forms.Cursors.Default
		Me.Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.Help.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Help.Location = New System.Drawing.Point(223, 168)
		Me.Help.Name = "Help"
		Me.Help.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Help.Size = New System.Drawing.Size(56, 27)
		Me.Help.TabIndex = 2
		Me.Help.Text = "Help"
		Me.Help.UseVisualStyleBackColor = False
		Me.Cancel.BackColor = System.Drawing.SystemColors.Control
		Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cancel.Location = New System.Drawing.Point(151, 168)
		Me.Cancel.Name = "Cancel"
		Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cancel.Size = New System.Drawing.Size(56, 27)
		Me.Cancel.TabIndex = 3
		Me.Cancel.Text = "Ignore"
		Me.Cancel.UseVisualStyleBackColor = False
		Me.OK.BackColor = System.Drawing.SystemColors.Control
		Me.OK.Cursor = System.Windows.Forms.Cursors.Default
		Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OK.Location = New System.Drawing.Point(79, 168)
		Me.OK.Name = "OK"
		Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OK.Size = New System.Drawing.Size(56, 27)
		Me.OK.TabIndex = 0
		Me.OK.Text = "Change"
		Me.OK.UseVisualStyleBackColor = False
		Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox1.Location = New System.Drawing.Point(11, 93)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckBox1.Size = New System.Drawing.Size(282, 19)
		Me.CheckBox1.TabIndex = 4
		Me.CheckBox1.Text = "Να μην εμφανιστεί ξανά αυτό το μήνυμα"
		Me.CheckBox1.UseVisualStyleBackColor = False
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(12, 58)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(360, 32)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Πατήστε ""Change"" εάν επιθυμείτε την αλλαγή των προτεινόμενων τιμών ή ""Ignore"" ε" & _
		"άν δεν επιθυμείτε τη διαφοροποίηση αυτή."
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Navy
		Me.Label11.Location = New System.Drawing.Point(12, 120)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(344, 32)
		Me.Label11.TabIndex = 6
		Me.Label11.Text = "(Μπορείτε  να μεταβάλετε τις σχετικές ρυθμίσεις μέσα από τις ""Επιλογές"" του προγράμ" & _
		"ματος)."
		Me.UpdText.BackColor = System.Drawing.SystemColors.Control
		Me.UpdText.Cursor = System.Windows.Forms.Cursors.Default
		Me.UpdText.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.UpdText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UpdText.Location = New System.Drawing.Point(212, 9)
		Me.UpdText.Name = "UpdText"
		Me.UpdText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UpdText.Size = New System.Drawing.Size(144, 16)
		Me.UpdText.TabIndex = 7
		Me.UpdText.Text = "διαφοροποίηση"
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 9)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(204, 13)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "Οι τρέχουσες ρυθμίσεις επιβάλλουν τη "
		Me.AcceptButton = Me.OK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.Cancel
		Me.ClientSize = New System.Drawing.Size(373, 207)
		Me.Controls.Add(Me.UpdText)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Help)
		Me.Controls.Add(Me.Cancel)
		Me.Controls.Add(Me.OK)
		Me.Controls.Add(Me.CheckBox1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label11)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Warning1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Παρατήρηση"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents Label3 As System.Windows.Forms.Label
#End Region
End Class
