<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserForm1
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
    Me.components = New System.ComponentModel.Container()
    Me.Help = New System.Windows.Forms.Button()
    Me.Cancel = New System.Windows.Forms.Button()
    Me.OK = New System.Windows.Forms.Button()
    Me.Config = New System.Windows.Forms.Button()
    Me.Reinf = New System.Windows.Forms.Button()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.StatusLine1 = New System.Windows.Forms.ComboBox()
    Me.PictureBox2 = New System.Windows.Forms.PictureBox()
    Me.InsPoint1 = New System.Windows.Forms.RadioButton()
    Me.InsPoint0 = New System.Windows.Forms.RadioButton()
    Me.InsPoint2 = New System.Windows.Forms.RadioButton()
    Me.StatusLine2 = New System.Windows.Forms.ComboBox()
    Me.Dim1 = New System.Windows.Forms.TextBox()
    Me.Dim2 = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.UpsideComment = New System.Windows.Forms.TextBox()
    Me.UpsideCheck = New System.Windows.Forms.CheckBox()
    Me.Building = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.ForceDims = New System.Windows.Forms.Button()
    Me.Dims = New System.Windows.Forms.TextBox()
    Me.Number = New System.Windows.Forms.TextBox()
    Me.Letter = New System.Windows.Forms.ComboBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.LtypeWarning = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.BlPos = New System.Windows.Forms.ComboBox()
    Me.Frame3 = New System.Windows.Forms.GroupBox()
    Me.NumberStep = New System.Windows.Forms.NumericUpDown()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.MultipleItems = New System.Windows.Forms.CheckBox()
    Me.Comment = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    Me.Frame3.SuspendLayout()
    CType(Me.NumberStep, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Help
    '
    Me.Help.Location = New System.Drawing.Point(635, 439)
    Me.Help.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Help.Name = "Help"
    Me.Help.Size = New System.Drawing.Size(104, 30)
    Me.Help.TabIndex = 36
    Me.Help.Text = "Help"
    Me.Help.UseVisualStyleBackColor = True
    '
    'Cancel
    '
    Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel.Location = New System.Drawing.Point(500, 439)
    Me.Cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Cancel.Name = "Cancel"
    Me.Cancel.Size = New System.Drawing.Size(104, 30)
    Me.Cancel.TabIndex = 35
    Me.Cancel.Text = "Cancel"
    Me.Cancel.UseVisualStyleBackColor = True
    '
    'OK
    '
    Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.OK.Location = New System.Drawing.Point(363, 439)
    Me.OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.OK.Name = "OK"
    Me.OK.Size = New System.Drawing.Size(104, 30)
    Me.OK.TabIndex = 37
    Me.OK.Text = "Σχεδίαση"
    Me.OK.UseVisualStyleBackColor = True
    '
    'Config
    '
    Me.Config.Location = New System.Drawing.Point(65, 439)
    Me.Config.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Config.Name = "Config"
    Me.Config.Size = New System.Drawing.Size(104, 30)
    Me.Config.TabIndex = 34
    Me.Config.Text = "Επιλογές..."
    Me.Config.UseVisualStyleBackColor = True
    '
    'Reinf
    '
    Me.Reinf.Location = New System.Drawing.Point(215, 439)
    Me.Reinf.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Reinf.Name = "Reinf"
    Me.Reinf.Size = New System.Drawing.Size(104, 30)
    Me.Reinf.TabIndex = 34
    Me.Reinf.Text = "Οπλισμοί..."
    Me.Reinf.UseVisualStyleBackColor = True
    '
    'PictureBox1
    '
    Me.PictureBox1.BackColor = System.Drawing.Color.Black
    Me.PictureBox1.Image = My.Resources.Resources.Beam0
    Me.PictureBox1.InitialImage = Nothing
    Me.PictureBox1.Location = New System.Drawing.Point(15, 14)
    Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(431, 224)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 38
    Me.PictureBox1.TabStop = False
    '
    'StatusLine1
    '
    Me.StatusLine1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.StatusLine1.ForeColor = System.Drawing.Color.Navy
    Me.StatusLine1.FormattingEnabled = True
    Me.StatusLine1.Location = New System.Drawing.Point(303, 148)
    Me.StatusLine1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.StatusLine1.Name = "StatusLine1"
    Me.StatusLine1.Size = New System.Drawing.Size(125, 24)
    Me.StatusLine1.TabIndex = 39
    '
    'PictureBox2
    '
    Me.PictureBox2.BackColor = System.Drawing.Color.Black
    Me.PictureBox2.Image = My.Resources.Resources.bmsec0
    Me.PictureBox2.InitialImage = Nothing
    Me.PictureBox2.Location = New System.Drawing.Point(473, 14)
    Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Size = New System.Drawing.Size(324, 241)
    Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox2.TabIndex = 38
    Me.PictureBox2.TabStop = False
    '
    'InsPoint1
    '
    Me.InsPoint1.AutoSize = True
    Me.InsPoint1.BackColor = System.Drawing.Color.Black
    Me.InsPoint1.Location = New System.Drawing.Point(19, 154)
    Me.InsPoint1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.InsPoint1.Name = "InsPoint1"
    Me.InsPoint1.Size = New System.Drawing.Size(17, 16)
    Me.InsPoint1.TabIndex = 40
    Me.InsPoint1.TabStop = True
    Me.ToolTip1.SetToolTip(Me.InsPoint1, "Σχεδίαση της δοκού με βάση την κάτω παρειά")
    Me.InsPoint1.UseVisualStyleBackColor = False
    '
    'InsPoint0
    '
    Me.InsPoint0.AutoSize = True
    Me.InsPoint0.BackColor = System.Drawing.Color.Black
    Me.InsPoint0.Location = New System.Drawing.Point(19, 117)
    Me.InsPoint0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.InsPoint0.Name = "InsPoint0"
    Me.InsPoint0.Size = New System.Drawing.Size(17, 16)
    Me.InsPoint0.TabIndex = 40
    Me.InsPoint0.TabStop = True
    Me.ToolTip1.SetToolTip(Me.InsPoint0, "Σχεδίαση της δοκού με βάση τον άξονα")
    Me.InsPoint0.UseVisualStyleBackColor = False
    '
    'InsPoint2
    '
    Me.InsPoint2.AutoSize = True
    Me.InsPoint2.BackColor = System.Drawing.Color.Black
    Me.InsPoint2.Location = New System.Drawing.Point(19, 79)
    Me.InsPoint2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.InsPoint2.Name = "InsPoint2"
    Me.InsPoint2.Size = New System.Drawing.Size(17, 16)
    Me.InsPoint2.TabIndex = 40
    Me.InsPoint2.TabStop = True
    Me.ToolTip1.SetToolTip(Me.InsPoint2, "Σχεδίαση της δοκού με βάση την επάνω παρειά")
    Me.InsPoint2.UseVisualStyleBackColor = False
    '
    'StatusLine2
    '
    Me.StatusLine2.BackColor = System.Drawing.SystemColors.Window
    Me.StatusLine2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.StatusLine2.ForeColor = System.Drawing.Color.Navy
    Me.StatusLine2.FormattingEnabled = True
    Me.StatusLine2.Location = New System.Drawing.Point(303, 75)
    Me.StatusLine2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.StatusLine2.Name = "StatusLine2"
    Me.StatusLine2.Size = New System.Drawing.Size(125, 24)
    Me.StatusLine2.TabIndex = 39
    '
    'Dim1
    '
    Me.Dim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.Dim1.Location = New System.Drawing.Point(599, 198)
    Me.Dim1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Dim1.Name = "Dim1"
    Me.Dim1.Size = New System.Drawing.Size(63, 22)
    Me.Dim1.TabIndex = 41
    Me.Dim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Dim2
    '
    Me.Dim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.Dim2.Location = New System.Drawing.Point(513, 96)
    Me.Dim2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Dim2.Name = "Dim2"
    Me.Dim2.Size = New System.Drawing.Size(63, 22)
    Me.Dim2.TabIndex = 42
    Me.Dim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Black
    Me.Label1.ForeColor = System.Drawing.Color.Silver
    Me.Label1.Location = New System.Drawing.Point(704, 192)
    Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(93, 46)
    Me.Label1.TabIndex = 42
    Me.Label1.Text = "Ενδεικτική τομή"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.UpsideComment)
    Me.GroupBox1.Controls.Add(Me.UpsideCheck)
    Me.GroupBox1.Controls.Add(Me.Building)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.ForceDims)
    Me.GroupBox1.Controls.Add(Me.Dims)
    Me.GroupBox1.Controls.Add(Me.Number)
    Me.GroupBox1.Controls.Add(Me.Letter)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Location = New System.Drawing.Point(15, 271)
    Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.GroupBox1.Size = New System.Drawing.Size(431, 124)
    Me.GroupBox1.TabIndex = 43
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Στοιχεία block ονομασίας"
    '
    'UpsideComment
    '
    Me.UpsideComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.UpsideComment.Location = New System.Drawing.Point(255, 86)
    Me.UpsideComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.UpsideComment.Name = "UpsideComment"
    Me.UpsideComment.Size = New System.Drawing.Size(119, 22)
    Me.UpsideComment.TabIndex = 5
    '
    'UpsideCheck
    '
    Me.UpsideCheck.AutoSize = True
    Me.UpsideCheck.Location = New System.Drawing.Point(163, 90)
    Me.UpsideCheck.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.UpsideCheck.Name = "UpsideCheck"
    Me.UpsideCheck.Size = New System.Drawing.Size(74, 20)
    Me.UpsideCheck.TabIndex = 11
    Me.UpsideCheck.Text = "Σχόλιο:"
    Me.UpsideCheck.UseVisualStyleBackColor = True
    '
    'Building
    '
    Me.Building.BackColor = System.Drawing.Color.Silver
    Me.Building.Location = New System.Drawing.Point(104, 86)
    Me.Building.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Building.Name = "Building"
    Me.Building.Size = New System.Drawing.Size(33, 22)
    Me.Building.TabIndex = 4
    Me.Building.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(21, 90)
    Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(61, 16)
    Me.Label5.TabIndex = 9
    Me.Label5.Text = "Εκθέτης:"
    '
    'ForceDims
    '
    Me.ForceDims.Location = New System.Drawing.Point(348, 15)
    Me.ForceDims.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.ForceDims.Name = "ForceDims"
    Me.ForceDims.Size = New System.Drawing.Size(67, 26)
    Me.ForceDims.TabIndex = 8
    Me.ForceDims.Text = "Update"
    Me.ToolTip1.SetToolTip(Me.ForceDims, "Ενημέρωση του κειμένου ώστε να συμφωνεί με τις διαστάσεις της δοκού")
    Me.ForceDims.UseVisualStyleBackColor = True
    '
    'Dims
    '
    Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Dims.Location = New System.Drawing.Point(255, 47)
    Me.Dims.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Dims.Name = "Dims"
    Me.Dims.Size = New System.Drawing.Size(119, 22)
    Me.Dims.TabIndex = 3
    Me.Dims.WordWrap = False
    '
    'Number
    '
    Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Number.Location = New System.Drawing.Point(113, 47)
    Me.Number.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Number.Name = "Number"
    Me.Number.Size = New System.Drawing.Size(119, 22)
    Me.Number.TabIndex = 2
    Me.Number.WordWrap = False
    '
    'Letter
    '
    Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.Letter.ForeColor = System.Drawing.Color.Purple
    Me.Letter.FormattingEnabled = True
    Me.Letter.Location = New System.Drawing.Point(19, 44)
    Me.Letter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Letter.Name = "Letter"
    Me.Letter.Size = New System.Drawing.Size(69, 28)
    Me.Letter.TabIndex = 1
    Me.Letter.Text = "Δ"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(251, 21)
    Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(73, 16)
    Me.Label4.TabIndex = 0
    Me.Label4.Text = "Διαστάσεις"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(117, 21)
    Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(56, 16)
    Me.Label3.TabIndex = 0
    Me.Label3.Text = "Αριθμός"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(15, 21)
    Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(86, 16)
    Me.Label2.TabIndex = 0
    Me.Label2.Text = "Συμβολισμός"
    '
    'LtypeWarning
    '
    Me.LtypeWarning.BackColor = System.Drawing.Color.Black
    Me.LtypeWarning.ForeColor = System.Drawing.Color.Red
    Me.LtypeWarning.Location = New System.Drawing.Point(61, 197)
    Me.LtypeWarning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.LtypeWarning.Name = "LtypeWarning"
    Me.LtypeWarning.Size = New System.Drawing.Size(341, 41)
    Me.LtypeWarning.TabIndex = 44
    Me.LtypeWarning.Text = "Ο τύπος γραμμής ΔΕΝ μπορεί να αλλάξει, επειδή έχετε επιλέξει τη χρήση συγκεκριμένη" & _
    "ς Multiline!"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label6.Location = New System.Drawing.Point(544, 266)
    Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(160, 16)
    Me.Label6.TabIndex = 45
    Me.Label6.Text = "Όλες οι διαστάσεις σε cm"
    '
    'BlPos
    '
    Me.BlPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.BlPos.FormattingEnabled = True
    Me.BlPos.Location = New System.Drawing.Point(13, 23)
    Me.BlPos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.BlPos.Name = "BlPos"
    Me.BlPos.Size = New System.Drawing.Size(292, 24)
    Me.BlPos.TabIndex = 1
    '
    'Frame3
    '
    Me.Frame3.Controls.Add(Me.BlPos)
    Me.Frame3.Location = New System.Drawing.Point(473, 292)
    Me.Frame3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Frame3.Name = "Frame3"
    Me.Frame3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Frame3.Size = New System.Drawing.Size(324, 64)
    Me.Frame3.TabIndex = 46
    Me.Frame3.TabStop = False
    Me.Frame3.Text = "Τοποθέτηση του block"
    '
    'NumberStep
    '
    Me.NumberStep.Location = New System.Drawing.Point(743, 369)
    Me.NumberStep.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.NumberStep.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
    Me.NumberStep.Name = "NumberStep"
    Me.NumberStep.Size = New System.Drawing.Size(57, 22)
    Me.NumberStep.TabIndex = 49
    Me.NumberStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label7.Location = New System.Drawing.Point(675, 374)
    Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(40, 16)
    Me.Label7.TabIndex = 48
    Me.Label7.Text = "Βήμα:"
    '
    'MultipleItems
    '
    Me.MultipleItems.AutoSize = True
    Me.MultipleItems.ForeColor = System.Drawing.SystemColors.WindowText
    Me.MultipleItems.Location = New System.Drawing.Point(473, 372)
    Me.MultipleItems.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.MultipleItems.Name = "MultipleItems"
    Me.MultipleItems.Size = New System.Drawing.Size(149, 20)
    Me.MultipleItems.TabIndex = 47
    Me.MultipleItems.Text = "Πολλαπλή σχεδίαση"
    Me.MultipleItems.UseVisualStyleBackColor = True
    '
    'Comment
    '
    Me.Comment.AutoSize = True
    Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.Comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Comment.Location = New System.Drawing.Point(15, 404)
    Me.Comment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Comment.Name = "Comment"
    Me.Comment.Size = New System.Drawing.Size(51, 17)
    Me.Comment.TabIndex = 50
    Me.Comment.Text = "Label3"
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.Black
    Me.Label8.ForeColor = System.Drawing.Color.Silver
    Me.Label8.Location = New System.Drawing.Point(36, 30)
    Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(93, 26)
    Me.Label8.TabIndex = 42
    Me.Label8.Text = "Κάτοψη"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.Black
    Me.Label9.ForeColor = System.Drawing.Color.Silver
    Me.Label9.Location = New System.Drawing.Point(309, 30)
    Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(93, 42)
    Me.Label9.TabIndex = 42
    Me.Label9.Text = "Τύπος γραμμής"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'UserForm1
    '
    Me.AcceptButton = Me.OK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.Cancel
    Me.ClientSize = New System.Drawing.Size(813, 484)
    Me.Controls.Add(Me.Comment)
    Me.Controls.Add(Me.NumberStep)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.MultipleItems)
    Me.Controls.Add(Me.Frame3)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.LtypeWarning)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Dim2)
    Me.Controls.Add(Me.Dim1)
    Me.Controls.Add(Me.InsPoint2)
    Me.Controls.Add(Me.InsPoint0)
    Me.Controls.Add(Me.InsPoint1)
    Me.Controls.Add(Me.StatusLine2)
    Me.Controls.Add(Me.StatusLine1)
    Me.Controls.Add(Me.PictureBox2)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.Help)
    Me.Controls.Add(Me.Cancel)
    Me.Controls.Add(Me.OK)
    Me.Controls.Add(Me.Reinf)
    Me.Controls.Add(Me.Config)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "UserForm1"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Σχεδίαση δοκού"
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.Frame3.ResumeLayout(False)
    CType(Me.NumberStep, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents Help As Button
  Friend WithEvents Cancel As Button
  Friend WithEvents OK As Button
  Friend WithEvents Config As Button
  Friend WithEvents Reinf As Button
  Friend WithEvents PictureBox1 As PictureBox
  Friend WithEvents StatusLine1 As ComboBox
  Friend WithEvents PictureBox2 As PictureBox
  Friend WithEvents InsPoint1 As RadioButton
  Friend WithEvents InsPoint0 As RadioButton
  Friend WithEvents InsPoint2 As RadioButton
  Friend WithEvents StatusLine2 As ComboBox
  Friend WithEvents Dim1 As TextBox
  Friend WithEvents Dim2 As TextBox
  Friend WithEvents Label1 As Label
  Friend WithEvents GroupBox1 As GroupBox
  Friend WithEvents Letter As ComboBox
  Friend WithEvents Label2 As Label
  Friend WithEvents ForceDims As Button
  Friend WithEvents Dims As TextBox
  Friend WithEvents Number As TextBox
  Friend WithEvents Label4 As Label
  Friend WithEvents Label3 As Label
  Friend WithEvents Building As TextBox
  Friend WithEvents Label5 As Label
  Friend WithEvents UpsideComment As TextBox
  Friend WithEvents UpsideCheck As CheckBox
  Friend WithEvents LtypeWarning As Label
  Friend WithEvents Label6 As Label
  Friend WithEvents BlPos As ComboBox
  Friend WithEvents Frame3 As GroupBox
  Friend WithEvents NumberStep As NumericUpDown
  Friend WithEvents Label7 As Label
  Friend WithEvents MultipleItems As CheckBox
  Friend WithEvents Comment As Label
  Friend WithEvents Label8 As Label
  Friend WithEvents Label9 As Label
  Friend WithEvents ToolTip1 As ToolTip
End Class
