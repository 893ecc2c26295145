<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReport1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lbox0 = New System.Windows.Forms.ListBox()
        Me.Lbox1 = New System.Windows.Forms.ListBox()
        Me.Lbox2 = New System.Windows.Forms.ListBox()
        Me.Lbox3 = New System.Windows.Forms.ListBox()
        Me.Lbox4 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(285, 367)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(62, 26)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "OK"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label1, "Το πλήθος του αναπτύγματος ισούται με το" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "άθροισμα των τεμαχίων των αντιγράφων" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(62, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 43)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ράβδοι μόνο με Αντίγραφα"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label2, "Βρέθηκαν αντίγραφα αλλά όχι αναπτύγματα" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "για να γίνει η σύγκριση!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(128, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 43)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ράβδοι" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "μόνο  με Αναπτύγματα"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label3, "Βρέθηκαν αναπτύγματα αλλά όχι αντίγραφα" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "για να γίνει η σύγκριση!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(208, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 43)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Ράβδοι με λάθη που διορθώθηκαν"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label4, "Βρέθηκε διαφορά στα πλήθη αναπτυγμάτων" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "και αντιγράφων και διορθώθηκε" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(278, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 43)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Ράβδοι με λάθη που αγνοήθηκαν!"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label5, "Βρέθηκε διαφορά στα πλήθη αναπτυγμάτων" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "και αντιγράφων αλλά αγνοήθηκε!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Lbox0
        '
        Me.Lbox0.BackColor = System.Drawing.SystemColors.Menu
        Me.Lbox0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbox0.FormattingEnabled = True
        Me.Lbox0.Location = New System.Drawing.Point(16, 43)
        Me.Lbox0.Name = "Lbox0"
        Me.Lbox0.Size = New System.Drawing.Size(44, 340)
        Me.Lbox0.TabIndex = 12
        '
        'Lbox1
        '
        Me.Lbox1.BackColor = System.Drawing.SystemColors.Menu
        Me.Lbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbox1.FormattingEnabled = True
        Me.Lbox1.Location = New System.Drawing.Point(76, 63)
        Me.Lbox1.Name = "Lbox1"
        Me.Lbox1.Size = New System.Drawing.Size(44, 288)
        Me.Lbox1.TabIndex = 13
        '
        'Lbox2
        '
        Me.Lbox2.BackColor = System.Drawing.SystemColors.Menu
        Me.Lbox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbox2.FormattingEnabled = True
        Me.Lbox2.Location = New System.Drawing.Point(150, 63)
        Me.Lbox2.Name = "Lbox2"
        Me.Lbox2.Size = New System.Drawing.Size(44, 288)
        Me.Lbox2.TabIndex = 14
        '
        'Lbox3
        '
        Me.Lbox3.BackColor = System.Drawing.SystemColors.Menu
        Me.Lbox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbox3.FormattingEnabled = True
        Me.Lbox3.Location = New System.Drawing.Point(220, 63)
        Me.Lbox3.Name = "Lbox3"
        Me.Lbox3.Size = New System.Drawing.Size(44, 288)
        Me.Lbox3.TabIndex = 15
        '
        'Lbox4
        '
        Me.Lbox4.BackColor = System.Drawing.SystemColors.Menu
        Me.Lbox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbox4.FormattingEnabled = True
        Me.Lbox4.Location = New System.Drawing.Point(300, 63)
        Me.Lbox4.Name = "Lbox4"
        Me.Lbox4.Size = New System.Drawing.Size(44, 288)
        Me.Lbox4.TabIndex = 16
        '
        'FormReport1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 405)
        Me.Controls.Add(Me.Lbox4)
        Me.Controls.Add(Me.Lbox3)
        Me.Controls.Add(Me.Lbox2)
        Me.Controls.Add(Me.Lbox1)
        Me.Controls.Add(Me.Lbox0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OK_Button)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReport1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Αποτελέσματα ελέγχου"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lbox0 As System.Windows.Forms.ListBox
    Friend WithEvents Lbox1 As System.Windows.Forms.ListBox
    Friend WithEvents Lbox2 As System.Windows.Forms.ListBox
    Friend WithEvents Lbox3 As System.Windows.Forms.ListBox
    Friend WithEvents Lbox4 As System.Windows.Forms.ListBox
End Class
