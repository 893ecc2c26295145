<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SlabBlocks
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
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Slab3 = New System.Windows.Forms.PictureBox()
        Me.Slab2 = New System.Windows.Forms.PictureBox()
        Me.Slab1 = New System.Windows.Forms.PictureBox()
        Me.Slab0 = New System.Windows.Forms.PictureBox()
        Me.Slab4 = New System.Windows.Forms.PictureBox()
        Me.Slab5 = New System.Windows.Forms.PictureBox()
        Me.Slab6 = New System.Windows.Forms.PictureBox()
        Me.Slab7 = New System.Windows.Forms.PictureBox()
        Me.Slab8 = New System.Windows.Forms.PictureBox()
        Me.Slab9 = New System.Windows.Forms.PictureBox()
        Me.Slab10 = New System.Windows.Forms.PictureBox()
        Me.Slab11 = New System.Windows.Forms.PictureBox()
        Me.Slab12 = New System.Windows.Forms.PictureBox()
        Me.Slab13 = New System.Windows.Forms.PictureBox()
        Me.Slab14 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.Slab3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slab14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(354, 322)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 38
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(354, 362)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 39
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Slab3
        '
        Me.Slab3.BackColor = System.Drawing.Color.Black
        Me.Slab3.ErrorImage = Nothing
        Me.Slab3.Image = My.Resources.Resources.p1U
        Me.Slab3.InitialImage = Nothing
        Me.Slab3.Location = New System.Drawing.Point(340, 8)
        Me.Slab3.Name = "Slab3"
        Me.Slab3.Size = New System.Drawing.Size(104, 90)
        Me.Slab3.TabIndex = 0
        Me.Slab3.TabStop = False
        '
        'Slab2
        '
        Me.Slab2.BackColor = System.Drawing.Color.Black
        Me.Slab2.ErrorImage = Nothing
        Me.Slab2.Image = My.Resources.Resources.p1R
        Me.Slab2.InitialImage = Nothing
        Me.Slab2.Location = New System.Drawing.Point(230, 8)
        Me.Slab2.Name = "Slab2"
        Me.Slab2.Size = New System.Drawing.Size(104, 90)
        Me.Slab2.TabIndex = 0
        Me.Slab2.TabStop = False
        '
        'Slab1
        '
        Me.Slab1.BackColor = System.Drawing.Color.Black
        Me.Slab1.ErrorImage = Nothing
        Me.Slab1.Image = My.Resources.Resources.p1D
        Me.Slab1.InitialImage = Nothing
        Me.Slab1.Location = New System.Drawing.Point(120, 8)
        Me.Slab1.Name = "Slab1"
        Me.Slab1.Size = New System.Drawing.Size(104, 90)
        Me.Slab1.TabIndex = 0
        Me.Slab1.TabStop = False
        '
        'Slab0
        '
        Me.Slab0.BackColor = System.Drawing.Color.Black
        Me.Slab0.ErrorImage = Nothing
        Me.Slab0.Image = My.Resources.Resources.p1L
        Me.Slab0.InitialImage = Nothing
        Me.Slab0.Location = New System.Drawing.Point(10, 8)
        Me.Slab0.Name = "Slab0"
        Me.Slab0.Size = New System.Drawing.Size(104, 90)
        Me.Slab0.TabIndex = 0
        Me.Slab0.TabStop = False
        '
        'Slab4
        '
        Me.Slab4.BackColor = System.Drawing.Color.Black
        Me.Slab4.ErrorImage = Nothing
        Me.Slab4.Image = My.Resources.Resources.p3L
        Me.Slab4.InitialImage = Nothing
        Me.Slab4.Location = New System.Drawing.Point(10, 104)
        Me.Slab4.Name = "Slab4"
        Me.Slab4.Size = New System.Drawing.Size(104, 90)
        Me.Slab4.TabIndex = 0
        Me.Slab4.TabStop = False
        '
        'Slab5
        '
        Me.Slab5.BackColor = System.Drawing.Color.Black
        Me.Slab5.ErrorImage = Nothing
        Me.Slab5.Image = My.Resources.Resources.p3D
        Me.Slab5.InitialImage = Nothing
        Me.Slab5.Location = New System.Drawing.Point(120, 104)
        Me.Slab5.Name = "Slab5"
        Me.Slab5.Size = New System.Drawing.Size(104, 90)
        Me.Slab5.TabIndex = 0
        Me.Slab5.TabStop = False
        '
        'Slab6
        '
        Me.Slab6.BackColor = System.Drawing.Color.Black
        Me.Slab6.ErrorImage = Nothing
        Me.Slab6.Image = My.Resources.Resources.p3R
        Me.Slab6.InitialImage = Nothing
        Me.Slab6.Location = New System.Drawing.Point(230, 104)
        Me.Slab6.Name = "Slab6"
        Me.Slab6.Size = New System.Drawing.Size(104, 90)
        Me.Slab6.TabIndex = 0
        Me.Slab6.TabStop = False
        '
        'Slab7
        '
        Me.Slab7.BackColor = System.Drawing.Color.Black
        Me.Slab7.ErrorImage = Nothing
        Me.Slab7.Image = My.Resources.Resources.p3U
        Me.Slab7.InitialImage = Nothing
        Me.Slab7.Location = New System.Drawing.Point(340, 104)
        Me.Slab7.Name = "Slab7"
        Me.Slab7.Size = New System.Drawing.Size(104, 90)
        Me.Slab7.TabIndex = 0
        Me.Slab7.TabStop = False
        '
        'Slab8
        '
        Me.Slab8.BackColor = System.Drawing.Color.Black
        Me.Slab8.ErrorImage = Nothing
        Me.Slab8.Image = My.Resources.Resources.p2LU
        Me.Slab8.InitialImage = Nothing
        Me.Slab8.Location = New System.Drawing.Point(10, 200)
        Me.Slab8.Name = "Slab8"
        Me.Slab8.Size = New System.Drawing.Size(104, 90)
        Me.Slab8.TabIndex = 0
        Me.Slab8.TabStop = False
        '
        'Slab9
        '
        Me.Slab9.BackColor = System.Drawing.Color.Black
        Me.Slab9.ErrorImage = Nothing
        Me.Slab9.Image = My.Resources.Resources.p2RU
        Me.Slab9.InitialImage = Nothing
        Me.Slab9.Location = New System.Drawing.Point(120, 200)
        Me.Slab9.Name = "Slab9"
        Me.Slab9.Size = New System.Drawing.Size(104, 90)
        Me.Slab9.TabIndex = 0
        Me.Slab9.TabStop = False
        '
        'Slab10
        '
        Me.Slab10.BackColor = System.Drawing.Color.Black
        Me.Slab10.ErrorImage = Nothing
        Me.Slab10.Image = My.Resources.Resources.p2LD
        Me.Slab10.InitialImage = Nothing
        Me.Slab10.Location = New System.Drawing.Point(230, 200)
        Me.Slab10.Name = "Slab10"
        Me.Slab10.Size = New System.Drawing.Size(104, 90)
        Me.Slab10.TabIndex = 0
        Me.Slab10.TabStop = False
        '
        'Slab11
        '
        Me.Slab11.BackColor = System.Drawing.Color.Black
        Me.Slab11.ErrorImage = Nothing
        Me.Slab11.Image = My.Resources.Resources.p2RD
        Me.Slab11.InitialImage = Nothing
        Me.Slab11.Location = New System.Drawing.Point(340, 200)
        Me.Slab11.Name = "Slab11"
        Me.Slab11.Size = New System.Drawing.Size(104, 90)
        Me.Slab11.TabIndex = 0
        Me.Slab11.TabStop = False
        '
        'Slab12
        '
        Me.Slab12.BackColor = System.Drawing.Color.Black
        Me.Slab12.ErrorImage = Nothing
        Me.Slab12.Image = My.Resources.Resources.p2H
        Me.Slab12.InitialImage = Nothing
        Me.Slab12.Location = New System.Drawing.Point(10, 296)
        Me.Slab12.Name = "Slab12"
        Me.Slab12.Size = New System.Drawing.Size(104, 90)
        Me.Slab12.TabIndex = 0
        Me.Slab12.TabStop = False
        '
        'Slab13
        '
        Me.Slab13.BackColor = System.Drawing.Color.Black
        Me.Slab13.ErrorImage = Nothing
        Me.Slab13.Image = My.Resources.Resources.p2V
        Me.Slab13.InitialImage = Nothing
        Me.Slab13.Location = New System.Drawing.Point(120, 296)
        Me.Slab13.Name = "Slab13"
        Me.Slab13.Size = New System.Drawing.Size(104, 90)
        Me.Slab13.TabIndex = 0
        Me.Slab13.TabStop = False
        '
        'Slab14
        '
        Me.Slab14.BackColor = System.Drawing.Color.Black
        Me.Slab14.ErrorImage = Nothing
        Me.Slab14.Image = My.Resources.Resources.p4
        Me.Slab14.InitialImage = Nothing
        Me.Slab14.Location = New System.Drawing.Point(230, 296)
        Me.Slab14.Name = "Slab14"
        Me.Slab14.Size = New System.Drawing.Size(104, 90)
        Me.Slab14.TabIndex = 0
        Me.Slab14.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(12, 397)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Επιλεγμένος τύπος πλάκας: "
        '
        'SlabBlocks
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(455, 422)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Slab11)
        Me.Controls.Add(Me.Slab7)
        Me.Controls.Add(Me.Slab3)
        Me.Controls.Add(Me.Slab14)
        Me.Controls.Add(Me.Slab10)
        Me.Controls.Add(Me.Slab6)
        Me.Controls.Add(Me.Slab2)
        Me.Controls.Add(Me.Slab13)
        Me.Controls.Add(Me.Slab9)
        Me.Controls.Add(Me.Slab5)
        Me.Controls.Add(Me.Slab1)
        Me.Controls.Add(Me.Slab12)
        Me.Controls.Add(Me.Slab8)
        Me.Controls.Add(Me.Slab4)
        Me.Controls.Add(Me.Slab0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SlabBlocks"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Τύπος πλάκας"
        CType(Me.Slab3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slab14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Slab0 As System.Windows.Forms.PictureBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Slab1 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab2 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab3 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab4 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab5 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab6 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab7 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab8 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab9 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab10 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab11 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab12 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab13 As System.Windows.Forms.PictureBox
    Friend WithEvents Slab14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
