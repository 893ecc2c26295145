Partial Class UserForm1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.zInsPoint4 = New System.Windows.Forms.RadioButton()
        Me.Comment = New System.Windows.Forms.Label()
        Me.PDim3 = New System.Windows.Forms.TextBox()
        Me.NumberStep = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PDim5 = New System.Windows.Forms.TextBox()
        Me.zInsPoint5 = New System.Windows.Forms.RadioButton()
        Me.MultipleItems = New System.Windows.Forms.CheckBox()
        Me.PDim1 = New System.Windows.Forms.TextBox()
        Me.zInsPoint3 = New System.Windows.Forms.RadioButton()
        Me.Mirror = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MultiPage1 = New System.Windows.Forms.TabControl()
        Me.Page1 = New System.Windows.Forms.TabPage()
        Me.InsPoint3 = New System.Windows.Forms.RadioButton()
        Me.InsPoint2 = New System.Windows.Forms.RadioButton()
        Me.InsPoint4 = New System.Windows.Forms.RadioButton()
        Me.InsPoint1 = New System.Windows.Forms.RadioButton()
        Me.InsPoint0 = New System.Windows.Forms.RadioButton()
        Me.ODim2 = New System.Windows.Forms.TextBox()
        Me.ODim1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Page2 = New System.Windows.Forms.TabPage()
        Me.GInsPoint5 = New System.Windows.Forms.RadioButton()
        Me.GInsPoint4 = New System.Windows.Forms.RadioButton()
        Me.GInsPoint3 = New System.Windows.Forms.RadioButton()
        Me.GInsPoint2 = New System.Windows.Forms.RadioButton()
        Me.GInsPoint1 = New System.Windows.Forms.RadioButton()
        Me.GInsPoint0 = New System.Windows.Forms.RadioButton()
        Me.GDim3 = New System.Windows.Forms.TextBox()
        Me.GDim4 = New System.Windows.Forms.TextBox()
        Me.GDim2 = New System.Windows.Forms.TextBox()
        Me.GDim1 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Page3 = New System.Windows.Forms.TabPage()
        Me.CircleCenter = New System.Windows.Forms.RadioButton()
        Me.CDim1 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Page4 = New System.Windows.Forms.TabPage()
        Me.TInsPoint7 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint6 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint5 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint4 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint3 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint2 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint1 = New System.Windows.Forms.RadioButton()
        Me.TInsPoint0 = New System.Windows.Forms.RadioButton()
        Me.TDim4 = New System.Windows.Forms.TextBox()
        Me.TDim5 = New System.Windows.Forms.TextBox()
        Me.TDim2 = New System.Windows.Forms.TextBox()
        Me.TDim1 = New System.Windows.Forms.TextBox()
        Me.TDim6 = New System.Windows.Forms.TextBox()
        Me.TDim3 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Page5 = New System.Windows.Forms.TabPage()
        Me.zInsPoint2 = New System.Windows.Forms.RadioButton()
        Me.zInsPoint6 = New System.Windows.Forms.RadioButton()
        Me.zInsPoint1 = New System.Windows.Forms.RadioButton()
        Me.zInsPoint0 = New System.Windows.Forms.RadioButton()
        Me.ZDim6 = New System.Windows.Forms.TextBox()
        Me.ZDim5 = New System.Windows.Forms.TextBox()
        Me.ZDim4 = New System.Windows.Forms.TextBox()
        Me.ZDim2 = New System.Windows.Forms.TextBox()
        Me.ZDim3 = New System.Windows.Forms.TextBox()
        Me.ZDim1 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Page6 = New System.Windows.Forms.TabPage()
        Me.pInsPoint7 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint6 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint5 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint4 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint3 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint2 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint1 = New System.Windows.Forms.RadioButton()
        Me.pInsPoint0 = New System.Windows.Forms.RadioButton()
        Me.PDim4 = New System.Windows.Forms.TextBox()
        Me.PDim2 = New System.Windows.Forms.TextBox()
        Me.PDim6 = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Angle = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RotationCheck = New System.Windows.Forms.CheckBox()
        Me.RfLine4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RfLine3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RfLine2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RfLine1 = New System.Windows.Forms.TextBox()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Config = New System.Windows.Forms.Button()
        Me.BlPos = New System.Windows.Forms.ComboBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.RfFrame = New System.Windows.Forms.GroupBox()
        Me.Reinf = New System.Windows.Forms.CheckBox()
        Me.ConsLabels = New System.Windows.Forms.ComboBox()
        Me.Data = New System.Windows.Forms.GroupBox()
        Me.Dims = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Number = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Building = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Letter = New System.Windows.Forms.ComboBox()
        Me.ColHidden = New System.Windows.Forms.CheckBox()
        Me.ConstFrame = New System.Windows.Forms.GroupBox()
        Me.RfDwg = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.NumberStep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MultiPage1.SuspendLayout()
        Me.Page1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.RfFrame.SuspendLayout()
        Me.Data.SuspendLayout()
        Me.ConstFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'zInsPoint4
        '
        Me.zInsPoint4.AutoSize = True
        Me.zInsPoint4.BackColor = System.Drawing.Color.Black
        Me.zInsPoint4.Location = New System.Drawing.Point(300, 278)
        Me.zInsPoint4.Name = "zInsPoint4"
        Me.zInsPoint4.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint4.TabIndex = 10
        Me.zInsPoint4.TabStop = True
        Me.zInsPoint4.UseVisualStyleBackColor = False
        '
        'Comment
        '
        Me.Comment.AutoSize = True
        Me.Comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Comment.Location = New System.Drawing.Point(18, 450)
        Me.Comment.Name = "Comment"
        Me.Comment.Size = New System.Drawing.Size(39, 13)
        Me.Comment.TabIndex = 21
        Me.Comment.Text = "Label3"
        '
        'PDim3
        '
        Me.PDim3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PDim3.Location = New System.Drawing.Point(187, 20)
        Me.PDim3.Name = "PDim3"
        Me.PDim3.Size = New System.Drawing.Size(48, 20)
        Me.PDim3.TabIndex = 13
        Me.PDim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumberStep
        '
        Me.NumberStep.Location = New System.Drawing.Point(219, 427)
        Me.NumberStep.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumberStep.Name = "NumberStep"
        Me.NumberStep.Size = New System.Drawing.Size(43, 20)
        Me.NumberStep.TabIndex = 20
        Me.NumberStep.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(168, 429)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Βήμα:"
        '
        'PDim5
        '
        Me.PDim5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PDim5.Location = New System.Drawing.Point(30, 167)
        Me.PDim5.Name = "PDim5"
        Me.PDim5.Size = New System.Drawing.Size(48, 20)
        Me.PDim5.TabIndex = 15
        Me.PDim5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'zInsPoint5
        '
        Me.zInsPoint5.AutoSize = True
        Me.zInsPoint5.BackColor = System.Drawing.Color.Black
        Me.zInsPoint5.Location = New System.Drawing.Point(177, 278)
        Me.zInsPoint5.Name = "zInsPoint5"
        Me.zInsPoint5.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint5.TabIndex = 10
        Me.zInsPoint5.TabStop = True
        Me.zInsPoint5.UseVisualStyleBackColor = False
        '
        'MultipleItems
        '
        Me.MultipleItems.AutoSize = True
        Me.MultipleItems.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MultipleItems.Location = New System.Drawing.Point(17, 427)
        Me.MultipleItems.Name = "MultipleItems"
        Me.MultipleItems.Size = New System.Drawing.Size(124, 17)
        Me.MultipleItems.TabIndex = 18
        Me.MultipleItems.Text = "Πολλαπλή σχεδίαση"
        Me.MultipleItems.UseVisualStyleBackColor = True
        '
        'PDim1
        '
        Me.PDim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PDim1.Location = New System.Drawing.Point(187, 292)
        Me.PDim1.Name = "PDim1"
        Me.PDim1.Size = New System.Drawing.Size(48, 20)
        Me.PDim1.TabIndex = 11
        Me.PDim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'zInsPoint3
        '
        Me.zInsPoint3.AutoSize = True
        Me.zInsPoint3.BackColor = System.Drawing.Color.Black
        Me.zInsPoint3.Location = New System.Drawing.Point(301, 216)
        Me.zInsPoint3.Name = "zInsPoint3"
        Me.zInsPoint3.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint3.TabIndex = 10
        Me.zInsPoint3.TabStop = True
        Me.zInsPoint3.UseVisualStyleBackColor = False
        '
        'Mirror
        '
        Me.Mirror.AutoSize = True
        Me.Mirror.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mirror.Location = New System.Drawing.Point(235, 13)
        Me.Mirror.Name = "Mirror"
        Me.Mirror.Size = New System.Drawing.Size(126, 17)
        Me.Mirror.TabIndex = 1
        Me.Mirror.Text = "Συμμετρική διατομή"
        Me.Mirror.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Όλες οι διαστάσεις σε cm"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Mirror)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 385)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(402, 36)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'MultiPage1
        '
        Me.MultiPage1.Controls.Add(Me.Page1)
        Me.MultiPage1.Controls.Add(Me.Page2)
        Me.MultiPage1.Controls.Add(Me.Page3)
        Me.MultiPage1.Controls.Add(Me.Page4)
        Me.MultiPage1.Controls.Add(Me.Page5)
        Me.MultiPage1.Controls.Add(Me.Page6)
        Me.MultiPage1.Location = New System.Drawing.Point(12, 12)
        Me.MultiPage1.Name = "MultiPage1"
        Me.MultiPage1.SelectedIndex = 0
        Me.MultiPage1.Size = New System.Drawing.Size(408, 371)
        Me.MultiPage1.TabIndex = 16
        '
        'Page1
        '
        Me.Page1.Controls.Add(Me.InsPoint3)
        Me.Page1.Controls.Add(Me.InsPoint2)
        Me.Page1.Controls.Add(Me.InsPoint4)
        Me.Page1.Controls.Add(Me.InsPoint1)
        Me.Page1.Controls.Add(Me.InsPoint0)
        Me.Page1.Controls.Add(Me.ODim2)
        Me.Page1.Controls.Add(Me.ODim1)
        Me.Page1.Controls.Add(Me.PictureBox1)
        Me.Page1.Location = New System.Drawing.Point(4, 22)
        Me.Page1.Name = "Page1"
        Me.Page1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page1.Size = New System.Drawing.Size(400, 345)
        Me.Page1.TabIndex = 0
        Me.Page1.Text = "Ορθογωνική"
        Me.Page1.UseVisualStyleBackColor = True
        '
        'InsPoint3
        '
        Me.InsPoint3.AutoSize = True
        Me.InsPoint3.BackColor = System.Drawing.Color.Black
        Me.InsPoint3.Location = New System.Drawing.Point(240, 49)
        Me.InsPoint3.Name = "InsPoint3"
        Me.InsPoint3.Size = New System.Drawing.Size(14, 13)
        Me.InsPoint3.TabIndex = 7
        Me.InsPoint3.TabStop = True
        Me.InsPoint3.UseVisualStyleBackColor = False
        '
        'InsPoint2
        '
        Me.InsPoint2.AutoSize = True
        Me.InsPoint2.BackColor = System.Drawing.Color.Black
        Me.InsPoint2.Location = New System.Drawing.Point(146, 49)
        Me.InsPoint2.Name = "InsPoint2"
        Me.InsPoint2.Size = New System.Drawing.Size(14, 13)
        Me.InsPoint2.TabIndex = 6
        Me.InsPoint2.TabStop = True
        Me.InsPoint2.UseVisualStyleBackColor = False
        '
        'InsPoint4
        '
        Me.InsPoint4.AutoSize = True
        Me.InsPoint4.BackColor = System.Drawing.Color.Black
        Me.InsPoint4.Location = New System.Drawing.Point(240, 240)
        Me.InsPoint4.Name = "InsPoint4"
        Me.InsPoint4.Size = New System.Drawing.Size(14, 13)
        Me.InsPoint4.TabIndex = 5
        Me.InsPoint4.TabStop = True
        Me.InsPoint4.UseVisualStyleBackColor = False
        '
        'InsPoint1
        '
        Me.InsPoint1.AutoSize = True
        Me.InsPoint1.BackColor = System.Drawing.Color.Black
        Me.InsPoint1.Location = New System.Drawing.Point(146, 240)
        Me.InsPoint1.Name = "InsPoint1"
        Me.InsPoint1.Size = New System.Drawing.Size(14, 13)
        Me.InsPoint1.TabIndex = 4
        Me.InsPoint1.TabStop = True
        Me.InsPoint1.UseVisualStyleBackColor = False
        '
        'InsPoint0
        '
        Me.InsPoint0.AutoSize = True
        Me.InsPoint0.BackColor = System.Drawing.Color.Black
        Me.InsPoint0.Location = New System.Drawing.Point(193, 143)
        Me.InsPoint0.Name = "InsPoint0"
        Me.InsPoint0.Size = New System.Drawing.Size(14, 13)
        Me.InsPoint0.TabIndex = 3
        Me.InsPoint0.TabStop = True
        Me.InsPoint0.UseVisualStyleBackColor = False
        '
        'ODim2
        '
        Me.ODim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ODim2.Location = New System.Drawing.Point(72, 140)
        Me.ODim2.Name = "ODim2"
        Me.ODim2.Size = New System.Drawing.Size(48, 20)
        Me.ODim2.TabIndex = 2
        Me.ODim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ODim1
        '
        Me.ODim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ODim1.Location = New System.Drawing.Point(174, 288)
        Me.ODim1.Name = "ODim1"
        Me.ODim1.Size = New System.Drawing.Size(48, 20)
        Me.ODim1.TabIndex = 1
        Me.ODim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.ColType1
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(11, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(380, 326)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Page2
        '
        Me.Page2.Controls.Add(Me.GInsPoint5)
        Me.Page2.Controls.Add(Me.GInsPoint4)
        Me.Page2.Controls.Add(Me.GInsPoint3)
        Me.Page2.Controls.Add(Me.GInsPoint2)
        Me.Page2.Controls.Add(Me.GInsPoint1)
        Me.Page2.Controls.Add(Me.GInsPoint0)
        Me.Page2.Controls.Add(Me.GDim3)
        Me.Page2.Controls.Add(Me.GDim4)
        Me.Page2.Controls.Add(Me.GDim2)
        Me.Page2.Controls.Add(Me.GDim1)
        Me.Page2.Controls.Add(Me.PictureBox2)
        Me.Page2.Location = New System.Drawing.Point(4, 22)
        Me.Page2.Name = "Page2"
        Me.Page2.Padding = New System.Windows.Forms.Padding(3)
        Me.Page2.Size = New System.Drawing.Size(400, 345)
        Me.Page2.TabIndex = 1
        Me.Page2.Text = "Γωνιακή"
        Me.Page2.UseVisualStyleBackColor = True
        '
        'GInsPoint5
        '
        Me.GInsPoint5.AutoSize = True
        Me.GInsPoint5.BackColor = System.Drawing.Color.Black
        Me.GInsPoint5.Location = New System.Drawing.Point(295, 256)
        Me.GInsPoint5.Name = "GInsPoint5"
        Me.GInsPoint5.Size = New System.Drawing.Size(14, 13)
        Me.GInsPoint5.TabIndex = 9
        Me.GInsPoint5.TabStop = True
        Me.GInsPoint5.UseVisualStyleBackColor = False
        '
        'GInsPoint4
        '
        Me.GInsPoint4.AutoSize = True
        Me.GInsPoint4.BackColor = System.Drawing.Color.Black
        Me.GInsPoint4.Location = New System.Drawing.Point(295, 195)
        Me.GInsPoint4.Name = "GInsPoint4"
        Me.GInsPoint4.Size = New System.Drawing.Size(14, 13)
        Me.GInsPoint4.TabIndex = 8
        Me.GInsPoint4.TabStop = True
        Me.GInsPoint4.UseVisualStyleBackColor = False
        '
        'GInsPoint3
        '
        Me.GInsPoint3.AutoSize = True
        Me.GInsPoint3.BackColor = System.Drawing.Color.Black
        Me.GInsPoint3.Location = New System.Drawing.Point(174, 72)
        Me.GInsPoint3.Name = "GInsPoint3"
        Me.GInsPoint3.Size = New System.Drawing.Size(14, 13)
        Me.GInsPoint3.TabIndex = 7
        Me.GInsPoint3.TabStop = True
        Me.GInsPoint3.UseVisualStyleBackColor = False
        '
        'GInsPoint2
        '
        Me.GInsPoint2.AutoSize = True
        Me.GInsPoint2.BackColor = System.Drawing.Color.Black
        Me.GInsPoint2.Location = New System.Drawing.Point(112, 72)
        Me.GInsPoint2.Name = "GInsPoint2"
        Me.GInsPoint2.Size = New System.Drawing.Size(14, 13)
        Me.GInsPoint2.TabIndex = 6
        Me.GInsPoint2.TabStop = True
        Me.GInsPoint2.UseVisualStyleBackColor = False
        '
        'GInsPoint1
        '
        Me.GInsPoint1.AutoSize = True
        Me.GInsPoint1.BackColor = System.Drawing.Color.Black
        Me.GInsPoint1.Location = New System.Drawing.Point(112, 256)
        Me.GInsPoint1.Name = "GInsPoint1"
        Me.GInsPoint1.Size = New System.Drawing.Size(14, 13)
        Me.GInsPoint1.TabIndex = 5
        Me.GInsPoint1.TabStop = True
        Me.GInsPoint1.UseVisualStyleBackColor = False
        '
        'GInsPoint0
        '
        Me.GInsPoint0.AutoSize = True
        Me.GInsPoint0.BackColor = System.Drawing.Color.Black
        Me.GInsPoint0.Location = New System.Drawing.Point(187, 171)
        Me.GInsPoint0.Name = "GInsPoint0"
        Me.GInsPoint0.Size = New System.Drawing.Size(14, 13)
        Me.GInsPoint0.TabIndex = 4
        Me.GInsPoint0.TabStop = True
        Me.GInsPoint0.UseVisualStyleBackColor = False
        '
        'GDim3
        '
        Me.GDim3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GDim3.Location = New System.Drawing.Point(128, 19)
        Me.GDim3.Name = "GDim3"
        Me.GDim3.Size = New System.Drawing.Size(48, 20)
        Me.GDim3.TabIndex = 3
        Me.GDim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GDim4
        '
        Me.GDim4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GDim4.Location = New System.Drawing.Point(319, 222)
        Me.GDim4.Name = "GDim4"
        Me.GDim4.Size = New System.Drawing.Size(48, 20)
        Me.GDim4.TabIndex = 4
        Me.GDim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GDim2
        '
        Me.GDim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GDim2.Location = New System.Drawing.Point(38, 167)
        Me.GDim2.Name = "GDim2"
        Me.GDim2.Size = New System.Drawing.Size(48, 20)
        Me.GDim2.TabIndex = 2
        Me.GDim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GDim1
        '
        Me.GDim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GDim1.Location = New System.Drawing.Point(187, 289)
        Me.GDim1.Name = "GDim1"
        Me.GDim1.Size = New System.Drawing.Size(48, 20)
        Me.GDim1.TabIndex = 1
        Me.GDim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.ColType2
        Me.PictureBox2.Location = New System.Drawing.Point(10, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(380, 326)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Page3
        '
        Me.Page3.Controls.Add(Me.CircleCenter)
        Me.Page3.Controls.Add(Me.CDim1)
        Me.Page3.Controls.Add(Me.PictureBox3)
        Me.Page3.Location = New System.Drawing.Point(4, 22)
        Me.Page3.Name = "Page3"
        Me.Page3.Size = New System.Drawing.Size(400, 345)
        Me.Page3.TabIndex = 2
        Me.Page3.Text = "Κυκλική"
        Me.Page3.UseVisualStyleBackColor = True
        '
        'CircleCenter
        '
        Me.CircleCenter.AutoSize = True
        Me.CircleCenter.BackColor = System.Drawing.Color.Black
        Me.CircleCenter.Location = New System.Drawing.Point(193, 171)
        Me.CircleCenter.Name = "CircleCenter"
        Me.CircleCenter.Size = New System.Drawing.Size(14, 13)
        Me.CircleCenter.TabIndex = 6
        Me.CircleCenter.TabStop = True
        Me.CircleCenter.UseVisualStyleBackColor = False
        '
        'CDim1
        '
        Me.CDim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CDim1.Location = New System.Drawing.Point(175, 280)
        Me.CDim1.Name = "CDim1"
        Me.CDim1.Size = New System.Drawing.Size(48, 20)
        Me.CDim1.TabIndex = 5
        Me.CDim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.ColType3
        Me.PictureBox3.Location = New System.Drawing.Point(10, 9)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(380, 326)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'Page4
        '
        Me.Page4.Controls.Add(Me.TInsPoint7)
        Me.Page4.Controls.Add(Me.TInsPoint6)
        Me.Page4.Controls.Add(Me.TInsPoint5)
        Me.Page4.Controls.Add(Me.TInsPoint4)
        Me.Page4.Controls.Add(Me.TInsPoint3)
        Me.Page4.Controls.Add(Me.TInsPoint2)
        Me.Page4.Controls.Add(Me.TInsPoint1)
        Me.Page4.Controls.Add(Me.TInsPoint0)
        Me.Page4.Controls.Add(Me.TDim4)
        Me.Page4.Controls.Add(Me.TDim5)
        Me.Page4.Controls.Add(Me.TDim2)
        Me.Page4.Controls.Add(Me.TDim1)
        Me.Page4.Controls.Add(Me.TDim6)
        Me.Page4.Controls.Add(Me.TDim3)
        Me.Page4.Controls.Add(Me.PictureBox4)
        Me.Page4.Location = New System.Drawing.Point(4, 22)
        Me.Page4.Name = "Page4"
        Me.Page4.Size = New System.Drawing.Size(400, 345)
        Me.Page4.TabIndex = 3
        Me.Page4.Text = "   Τ"
        Me.Page4.UseVisualStyleBackColor = True
        '
        'TInsPoint7
        '
        Me.TInsPoint7.AutoSize = True
        Me.TInsPoint7.BackColor = System.Drawing.Color.Black
        Me.TInsPoint7.Location = New System.Drawing.Point(112, 155)
        Me.TInsPoint7.Name = "TInsPoint7"
        Me.TInsPoint7.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint7.TabIndex = 15
        Me.TInsPoint7.TabStop = True
        Me.TInsPoint7.UseVisualStyleBackColor = False
        '
        'TInsPoint6
        '
        Me.TInsPoint6.AutoSize = True
        Me.TInsPoint6.BackColor = System.Drawing.Color.Black
        Me.TInsPoint6.Location = New System.Drawing.Point(173, 277)
        Me.TInsPoint6.Name = "TInsPoint6"
        Me.TInsPoint6.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint6.TabIndex = 14
        Me.TInsPoint6.TabStop = True
        Me.TInsPoint6.UseVisualStyleBackColor = False
        '
        'TInsPoint5
        '
        Me.TInsPoint5.AutoSize = True
        Me.TInsPoint5.BackColor = System.Drawing.Color.Black
        Me.TInsPoint5.Location = New System.Drawing.Point(235, 277)
        Me.TInsPoint5.Name = "TInsPoint5"
        Me.TInsPoint5.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint5.TabIndex = 13
        Me.TInsPoint5.TabStop = True
        Me.TInsPoint5.UseVisualStyleBackColor = False
        '
        'TInsPoint4
        '
        Me.TInsPoint4.AutoSize = True
        Me.TInsPoint4.BackColor = System.Drawing.Color.Black
        Me.TInsPoint4.Location = New System.Drawing.Point(295, 155)
        Me.TInsPoint4.Name = "TInsPoint4"
        Me.TInsPoint4.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint4.TabIndex = 12
        Me.TInsPoint4.TabStop = True
        Me.TInsPoint4.UseVisualStyleBackColor = False
        '
        'TInsPoint3
        '
        Me.TInsPoint3.AutoSize = True
        Me.TInsPoint3.BackColor = System.Drawing.Color.Black
        Me.TInsPoint3.Location = New System.Drawing.Point(295, 94)
        Me.TInsPoint3.Name = "TInsPoint3"
        Me.TInsPoint3.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint3.TabIndex = 11
        Me.TInsPoint3.TabStop = True
        Me.TInsPoint3.UseVisualStyleBackColor = False
        '
        'TInsPoint2
        '
        Me.TInsPoint2.AutoSize = True
        Me.TInsPoint2.BackColor = System.Drawing.Color.Black
        Me.TInsPoint2.Location = New System.Drawing.Point(203, 94)
        Me.TInsPoint2.Name = "TInsPoint2"
        Me.TInsPoint2.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint2.TabIndex = 10
        Me.TInsPoint2.TabStop = True
        Me.TInsPoint2.UseVisualStyleBackColor = False
        '
        'TInsPoint1
        '
        Me.TInsPoint1.AutoSize = True
        Me.TInsPoint1.BackColor = System.Drawing.Color.Black
        Me.TInsPoint1.Location = New System.Drawing.Point(112, 94)
        Me.TInsPoint1.Name = "TInsPoint1"
        Me.TInsPoint1.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint1.TabIndex = 9
        Me.TInsPoint1.TabStop = True
        Me.TInsPoint1.UseVisualStyleBackColor = False
        '
        'TInsPoint0
        '
        Me.TInsPoint0.AutoSize = True
        Me.TInsPoint0.BackColor = System.Drawing.Color.Black
        Me.TInsPoint0.Location = New System.Drawing.Point(203, 172)
        Me.TInsPoint0.Name = "TInsPoint0"
        Me.TInsPoint0.Size = New System.Drawing.Size(14, 13)
        Me.TInsPoint0.TabIndex = 8
        Me.TInsPoint0.TabStop = True
        Me.TInsPoint0.UseVisualStyleBackColor = False
        '
        'TDim4
        '
        Me.TDim4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TDim4.Location = New System.Drawing.Point(319, 122)
        Me.TDim4.Name = "TDim4"
        Me.TDim4.Size = New System.Drawing.Size(48, 20)
        Me.TDim4.TabIndex = 10
        Me.TDim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TDim5
        '
        Me.TDim5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TDim5.Location = New System.Drawing.Point(65, 122)
        Me.TDim5.Name = "TDim5"
        Me.TDim5.Size = New System.Drawing.Size(48, 20)
        Me.TDim5.TabIndex = 11
        Me.TDim5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TDim2
        '
        Me.TDim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TDim2.Location = New System.Drawing.Point(22, 184)
        Me.TDim2.Name = "TDim2"
        Me.TDim2.Size = New System.Drawing.Size(48, 20)
        Me.TDim2.TabIndex = 8
        Me.TDim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TDim1
        '
        Me.TDim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TDim1.Location = New System.Drawing.Point(185, 40)
        Me.TDim1.Name = "TDim1"
        Me.TDim1.Size = New System.Drawing.Size(48, 20)
        Me.TDim1.TabIndex = 7
        Me.TDim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TDim6
        '
        Me.TDim6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TDim6.Location = New System.Drawing.Point(128, 295)
        Me.TDim6.Name = "TDim6"
        Me.TDim6.Size = New System.Drawing.Size(48, 20)
        Me.TDim6.TabIndex = 12
        Me.TDim6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TDim3
        '
        Me.TDim3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TDim3.Location = New System.Drawing.Point(189, 295)
        Me.TDim3.Name = "TDim3"
        Me.TDim3.Size = New System.Drawing.Size(48, 20)
        Me.TDim3.TabIndex = 9
        Me.TDim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.ColType4
        Me.PictureBox4.Location = New System.Drawing.Point(10, 9)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(380, 326)
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'Page5
        '
        Me.Page5.Controls.Add(Me.zInsPoint5)
        Me.Page5.Controls.Add(Me.zInsPoint4)
        Me.Page5.Controls.Add(Me.zInsPoint3)
        Me.Page5.Controls.Add(Me.zInsPoint2)
        Me.Page5.Controls.Add(Me.zInsPoint6)
        Me.Page5.Controls.Add(Me.zInsPoint1)
        Me.Page5.Controls.Add(Me.zInsPoint0)
        Me.Page5.Controls.Add(Me.ZDim6)
        Me.Page5.Controls.Add(Me.ZDim5)
        Me.Page5.Controls.Add(Me.ZDim4)
        Me.Page5.Controls.Add(Me.ZDim2)
        Me.Page5.Controls.Add(Me.ZDim3)
        Me.Page5.Controls.Add(Me.ZDim1)
        Me.Page5.Controls.Add(Me.PictureBox5)
        Me.Page5.Location = New System.Drawing.Point(4, 22)
        Me.Page5.Name = "Page5"
        Me.Page5.Size = New System.Drawing.Size(400, 345)
        Me.Page5.TabIndex = 4
        Me.Page5.Text = "   Ζ"
        Me.Page5.UseVisualStyleBackColor = True
        '
        'zInsPoint2
        '
        Me.zInsPoint2.AutoSize = True
        Me.zInsPoint2.BackColor = System.Drawing.Color.Black
        Me.zInsPoint2.Location = New System.Drawing.Point(240, 64)
        Me.zInsPoint2.Name = "zInsPoint2"
        Me.zInsPoint2.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint2.TabIndex = 10
        Me.zInsPoint2.TabStop = True
        Me.zInsPoint2.UseVisualStyleBackColor = False
        '
        'zInsPoint6
        '
        Me.zInsPoint6.AutoSize = True
        Me.zInsPoint6.BackColor = System.Drawing.Color.Black
        Me.zInsPoint6.Location = New System.Drawing.Point(117, 126)
        Me.zInsPoint6.Name = "zInsPoint6"
        Me.zInsPoint6.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint6.TabIndex = 10
        Me.zInsPoint6.TabStop = True
        Me.zInsPoint6.UseVisualStyleBackColor = False
        '
        'zInsPoint1
        '
        Me.zInsPoint1.AutoSize = True
        Me.zInsPoint1.BackColor = System.Drawing.Color.Black
        Me.zInsPoint1.Location = New System.Drawing.Point(117, 64)
        Me.zInsPoint1.Name = "zInsPoint1"
        Me.zInsPoint1.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint1.TabIndex = 10
        Me.zInsPoint1.TabStop = True
        Me.zInsPoint1.UseVisualStyleBackColor = False
        '
        'zInsPoint0
        '
        Me.zInsPoint0.AutoSize = True
        Me.zInsPoint0.BackColor = System.Drawing.Color.Black
        Me.zInsPoint0.Location = New System.Drawing.Point(209, 172)
        Me.zInsPoint0.Name = "zInsPoint0"
        Me.zInsPoint0.Size = New System.Drawing.Size(14, 13)
        Me.zInsPoint0.TabIndex = 10
        Me.zInsPoint0.TabStop = True
        Me.zInsPoint0.UseVisualStyleBackColor = False
        '
        'ZDim6
        '
        Me.ZDim6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ZDim6.Location = New System.Drawing.Point(60, 91)
        Me.ZDim6.Name = "ZDim6"
        Me.ZDim6.Size = New System.Drawing.Size(48, 20)
        Me.ZDim6.TabIndex = 14
        Me.ZDim6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZDim5
        '
        Me.ZDim5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ZDim5.Location = New System.Drawing.Point(326, 244)
        Me.ZDim5.Name = "ZDim5"
        Me.ZDim5.Size = New System.Drawing.Size(48, 20)
        Me.ZDim5.TabIndex = 13
        Me.ZDim5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZDim4
        '
        Me.ZDim4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ZDim4.Location = New System.Drawing.Point(193, 132)
        Me.ZDim4.Name = "ZDim4"
        Me.ZDim4.Size = New System.Drawing.Size(48, 20)
        Me.ZDim4.TabIndex = 12
        Me.ZDim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZDim2
        '
        Me.ZDim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ZDim2.Location = New System.Drawing.Point(164, 20)
        Me.ZDim2.Name = "ZDim2"
        Me.ZDim2.Size = New System.Drawing.Size(48, 20)
        Me.ZDim2.TabIndex = 10
        Me.ZDim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZDim3
        '
        Me.ZDim3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ZDim3.Location = New System.Drawing.Point(19, 168)
        Me.ZDim3.Name = "ZDim3"
        Me.ZDim3.Size = New System.Drawing.Size(48, 20)
        Me.ZDim3.TabIndex = 11
        Me.ZDim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZDim1
        '
        Me.ZDim1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ZDim1.Location = New System.Drawing.Point(220, 293)
        Me.ZDim1.Name = "ZDim1"
        Me.ZDim1.Size = New System.Drawing.Size(48, 20)
        Me.ZDim1.TabIndex = 9
        Me.ZDim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.ColType5
        Me.PictureBox5.Location = New System.Drawing.Point(10, 9)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(380, 326)
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'Page6
        '
        Me.Page6.Controls.Add(Me.pInsPoint7)
        Me.Page6.Controls.Add(Me.pInsPoint6)
        Me.Page6.Controls.Add(Me.pInsPoint5)
        Me.Page6.Controls.Add(Me.pInsPoint4)
        Me.Page6.Controls.Add(Me.pInsPoint3)
        Me.Page6.Controls.Add(Me.pInsPoint2)
        Me.Page6.Controls.Add(Me.pInsPoint1)
        Me.Page6.Controls.Add(Me.pInsPoint0)
        Me.Page6.Controls.Add(Me.PDim4)
        Me.Page6.Controls.Add(Me.PDim2)
        Me.Page6.Controls.Add(Me.PDim6)
        Me.Page6.Controls.Add(Me.PDim5)
        Me.Page6.Controls.Add(Me.PDim3)
        Me.Page6.Controls.Add(Me.PDim1)
        Me.Page6.Controls.Add(Me.PictureBox6)
        Me.Page6.Location = New System.Drawing.Point(4, 22)
        Me.Page6.Name = "Page6"
        Me.Page6.Size = New System.Drawing.Size(400, 345)
        Me.Page6.TabIndex = 5
        Me.Page6.Text = "   Π"
        Me.Page6.UseVisualStyleBackColor = True
        '
        'pInsPoint7
        '
        Me.pInsPoint7.AutoSize = True
        Me.pInsPoint7.BackColor = System.Drawing.Color.Black
        Me.pInsPoint7.Location = New System.Drawing.Point(303, 278)
        Me.pInsPoint7.Name = "pInsPoint7"
        Me.pInsPoint7.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint7.TabIndex = 12
        Me.pInsPoint7.TabStop = True
        Me.pInsPoint7.UseVisualStyleBackColor = False
        '
        'pInsPoint6
        '
        Me.pInsPoint6.AutoSize = True
        Me.pInsPoint6.BackColor = System.Drawing.Color.Black
        Me.pInsPoint6.Location = New System.Drawing.Point(303, 216)
        Me.pInsPoint6.Name = "pInsPoint6"
        Me.pInsPoint6.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint6.TabIndex = 12
        Me.pInsPoint6.TabStop = True
        Me.pInsPoint6.UseVisualStyleBackColor = False
        '
        'pInsPoint5
        '
        Me.pInsPoint5.AutoSize = True
        Me.pInsPoint5.BackColor = System.Drawing.Color.Black
        Me.pInsPoint5.Location = New System.Drawing.Point(303, 127)
        Me.pInsPoint5.Name = "pInsPoint5"
        Me.pInsPoint5.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint5.TabIndex = 12
        Me.pInsPoint5.TabStop = True
        Me.pInsPoint5.UseVisualStyleBackColor = False
        '
        'pInsPoint4
        '
        Me.pInsPoint4.AutoSize = True
        Me.pInsPoint4.BackColor = System.Drawing.Color.Black
        Me.pInsPoint4.Location = New System.Drawing.Point(303, 64)
        Me.pInsPoint4.Name = "pInsPoint4"
        Me.pInsPoint4.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint4.TabIndex = 12
        Me.pInsPoint4.TabStop = True
        Me.pInsPoint4.UseVisualStyleBackColor = False
        '
        'pInsPoint3
        '
        Me.pInsPoint3.AutoSize = True
        Me.pInsPoint3.BackColor = System.Drawing.Color.Black
        Me.pInsPoint3.Location = New System.Drawing.Point(103, 64)
        Me.pInsPoint3.Name = "pInsPoint3"
        Me.pInsPoint3.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint3.TabIndex = 12
        Me.pInsPoint3.TabStop = True
        Me.pInsPoint3.UseVisualStyleBackColor = False
        '
        'pInsPoint2
        '
        Me.pInsPoint2.AutoSize = True
        Me.pInsPoint2.BackColor = System.Drawing.Color.Black
        Me.pInsPoint2.Location = New System.Drawing.Point(103, 171)
        Me.pInsPoint2.Name = "pInsPoint2"
        Me.pInsPoint2.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint2.TabIndex = 12
        Me.pInsPoint2.TabStop = True
        Me.pInsPoint2.UseVisualStyleBackColor = False
        '
        'pInsPoint1
        '
        Me.pInsPoint1.AutoSize = True
        Me.pInsPoint1.BackColor = System.Drawing.Color.Black
        Me.pInsPoint1.Location = New System.Drawing.Point(103, 278)
        Me.pInsPoint1.Name = "pInsPoint1"
        Me.pInsPoint1.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint1.TabIndex = 12
        Me.pInsPoint1.TabStop = True
        Me.pInsPoint1.UseVisualStyleBackColor = False
        '
        'pInsPoint0
        '
        Me.pInsPoint0.AutoSize = True
        Me.pInsPoint0.BackColor = System.Drawing.Color.Black
        Me.pInsPoint0.Location = New System.Drawing.Point(191, 171)
        Me.pInsPoint0.Name = "pInsPoint0"
        Me.pInsPoint0.Size = New System.Drawing.Size(14, 13)
        Me.pInsPoint0.TabIndex = 12
        Me.pInsPoint0.TabStop = True
        Me.pInsPoint0.UseVisualStyleBackColor = False
        '
        'PDim4
        '
        Me.PDim4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PDim4.Location = New System.Drawing.Point(325, 88)
        Me.PDim4.Name = "PDim4"
        Me.PDim4.Size = New System.Drawing.Size(48, 20)
        Me.PDim4.TabIndex = 14
        Me.PDim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PDim2
        '
        Me.PDim2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PDim2.Location = New System.Drawing.Point(325, 242)
        Me.PDim2.Name = "PDim2"
        Me.PDim2.Size = New System.Drawing.Size(48, 20)
        Me.PDim2.TabIndex = 12
        Me.PDim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PDim6
        '
        Me.PDim6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PDim6.Location = New System.Drawing.Point(118, 134)
        Me.PDim6.Name = "PDim6"
        Me.PDim6.Size = New System.Drawing.Size(48, 20)
        Me.PDim6.TabIndex = 16
        Me.PDim6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.ColType6
        Me.PictureBox6.Location = New System.Drawing.Point(10, 9)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(380, 326)
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Angle)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.RotationCheck)
        Me.Frame1.Location = New System.Drawing.Point(434, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(185, 69)
        Me.Frame1.TabIndex = 22
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Περιστροφή υποστυλώματος"
        '
        'Angle
        '
        Me.Angle.Location = New System.Drawing.Point(132, 40)
        Me.Angle.Name = "Angle"
        Me.Angle.Size = New System.Drawing.Size(43, 20)
        Me.Angle.TabIndex = 2
        Me.Angle.Text = "0"
        Me.Angle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Γωνία (current UCS)"
        '
        'RotationCheck
        '
        Me.RotationCheck.AutoSize = True
        Me.RotationCheck.Location = New System.Drawing.Point(12, 18)
        Me.RotationCheck.Name = "RotationCheck"
        Me.RotationCheck.Size = New System.Drawing.Size(129, 17)
        Me.RotationCheck.TabIndex = 0
        Me.RotationCheck.Text = "Θα δοθεί στο σχέδιο"
        Me.RotationCheck.UseVisualStyleBackColor = True
        '
        'RfLine4
        '
        Me.RfLine4.Location = New System.Drawing.Point(30, 100)
        Me.RfLine4.Name = "RfLine4"
        Me.RfLine4.Size = New System.Drawing.Size(144, 20)
        Me.RfLine4.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 103)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "4."
        '
        'RfLine3
        '
        Me.RfLine3.Location = New System.Drawing.Point(30, 74)
        Me.RfLine3.Name = "RfLine3"
        Me.RfLine3.Size = New System.Drawing.Size(144, 20)
        Me.RfLine3.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "3."
        '
        'RfLine2
        '
        Me.RfLine2.Location = New System.Drawing.Point(30, 48)
        Me.RfLine2.Name = "RfLine2"
        Me.RfLine2.Size = New System.Drawing.Size(144, 20)
        Me.RfLine2.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "2."
        '
        'RfLine1
        '
        Me.RfLine1.Location = New System.Drawing.Point(30, 22)
        Me.RfLine1.Name = "RfLine1"
        Me.RfLine1.Size = New System.Drawing.Size(144, 20)
        Me.RfLine1.TabIndex = 1
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(329, 477)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 32
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(228, 477)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 31
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(125, 477)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 33
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "1."
        '
        'Config
        '
        Me.Config.Location = New System.Drawing.Point(14, 477)
        Me.Config.Name = "Config"
        Me.Config.Size = New System.Drawing.Size(78, 24)
        Me.Config.TabIndex = 30
        Me.Config.Text = "Επιλογές..."
        Me.Config.UseVisualStyleBackColor = True
        '
        'BlPos
        '
        Me.BlPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BlPos.FormattingEnabled = True
        Me.BlPos.Location = New System.Drawing.Point(10, 19)
        Me.BlPos.Name = "BlPos"
        Me.BlPos.Size = New System.Drawing.Size(165, 21)
        Me.BlPos.TabIndex = 1
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.BlPos)
        Me.Frame3.Location = New System.Drawing.Point(436, 450)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(185, 52)
        Me.Frame3.TabIndex = 29
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Θέση block"
        '
        'RfFrame
        '
        Me.RfFrame.Controls.Add(Me.RfLine4)
        Me.RfFrame.Controls.Add(Me.Label10)
        Me.RfFrame.Controls.Add(Me.RfLine3)
        Me.RfFrame.Controls.Add(Me.Label9)
        Me.RfFrame.Controls.Add(Me.RfLine2)
        Me.RfFrame.Controls.Add(Me.Label8)
        Me.RfFrame.Controls.Add(Me.RfLine1)
        Me.RfFrame.Controls.Add(Me.Label7)
        Me.RfFrame.Location = New System.Drawing.Point(435, 301)
        Me.RfFrame.Name = "RfFrame"
        Me.RfFrame.Size = New System.Drawing.Size(183, 141)
        Me.RfFrame.TabIndex = 28
        Me.RfFrame.TabStop = False
        Me.RfFrame.Text = "Οπλισμοί"
        '
        'Reinf
        '
        Me.Reinf.AutoSize = True
        Me.Reinf.Location = New System.Drawing.Point(435, 275)
        Me.Reinf.Name = "Reinf"
        Me.Reinf.Size = New System.Drawing.Size(129, 17)
        Me.Reinf.TabIndex = 26
        Me.Reinf.Text = "Αναγραφή οπλισμών"
        Me.Reinf.UseVisualStyleBackColor = True
        '
        'ConsLabels
        '
        Me.ConsLabels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ConsLabels.FormattingEnabled = True
        Me.ConsLabels.Location = New System.Drawing.Point(10, 20)
        Me.ConsLabels.Name = "ConsLabels"
        Me.ConsLabels.Size = New System.Drawing.Size(165, 21)
        Me.ConsLabels.TabIndex = 0
        '
        'Data
        '
        Me.Data.Controls.Add(Me.Dims)
        Me.Data.Controls.Add(Me.Label6)
        Me.Data.Controls.Add(Me.Number)
        Me.Data.Controls.Add(Me.Label5)
        Me.Data.Controls.Add(Me.Building)
        Me.Data.Controls.Add(Me.Label4)
        Me.Data.Controls.Add(Me.Letter)
        Me.Data.Location = New System.Drawing.Point(433, 160)
        Me.Data.Name = "Data"
        Me.Data.Size = New System.Drawing.Size(186, 107)
        Me.Data.TabIndex = 25
        Me.Data.TabStop = False
        Me.Data.Text = "Στοιχεία block ονομασίας"
        '
        'Dims
        '
        Me.Dims.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dims.Location = New System.Drawing.Point(87, 81)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(57, 20)
        Me.Dims.TabIndex = 6
        Me.Dims.WordWrap = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Διαστάσεις:"
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Number.Location = New System.Drawing.Point(87, 53)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(57, 20)
        Me.Number.TabIndex = 4
        Me.Number.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Αριθμός:"
        '
        'Building
        '
        Me.Building.BackColor = System.Drawing.Color.Silver
        Me.Building.Location = New System.Drawing.Point(146, 25)
        Me.Building.Name = "Building"
        Me.Building.Size = New System.Drawing.Size(26, 20)
        Me.Building.TabIndex = 2
        Me.Building.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(84, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Εκθέτης:"
        '
        'Letter
        '
        Me.Letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Letter.ForeColor = System.Drawing.Color.Purple
        Me.Letter.FormattingEnabled = True
        Me.Letter.Location = New System.Drawing.Point(7, 21)
        Me.Letter.Name = "Letter"
        Me.Letter.Size = New System.Drawing.Size(53, 24)
        Me.Letter.TabIndex = 0
        Me.Letter.Text = "K"
        '
        'ColHidden
        '
        Me.ColHidden.AutoSize = True
        Me.ColHidden.Location = New System.Drawing.Point(436, 141)
        Me.ColHidden.Name = "ColHidden"
        Me.ColHidden.Size = New System.Drawing.Size(160, 17)
        Me.ColHidden.TabIndex = 24
        Me.ColHidden.Text = "Σχεδίαση με διακεκομμένη"
        Me.ColHidden.UseVisualStyleBackColor = True
        '
        'ConstFrame
        '
        Me.ConstFrame.Controls.Add(Me.ConsLabels)
        Me.ConstFrame.Location = New System.Drawing.Point(434, 84)
        Me.ConstFrame.Name = "ConstFrame"
        Me.ConstFrame.Size = New System.Drawing.Size(185, 52)
        Me.ConstFrame.TabIndex = 23
        Me.ConstFrame.TabStop = False
        Me.ConstFrame.Text = "Θέση σταθερού σημείου"
        '
        'RfDwg
        '
        Me.RfDwg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RfDwg.Image = My.Resources.Resources.Match
        Me.RfDwg.Location = New System.Drawing.Point(570, 274)
        Me.RfDwg.Name = "RfDwg"
        Me.RfDwg.Size = New System.Drawing.Size(39, 24)
        Me.RfDwg.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.RfDwg, "Αντιγραφή των οπλισμών από ένα υπάρχον block από το σχέδιο")
        Me.RfDwg.UseVisualStyleBackColor = True
        '
        'UserForm1
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(626, 507)
        Me.Controls.Add(Me.Comment)
        Me.Controls.Add(Me.NumberStep)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MultipleItems)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MultiPage1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Config)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.RfFrame)
        Me.Controls.Add(Me.Reinf)
        Me.Controls.Add(Me.Data)
        Me.Controls.Add(Me.ColHidden)
        Me.Controls.Add(Me.ConstFrame)
        Me.Controls.Add(Me.RfDwg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Σχεδίαση υποστυλωμάτων - Εισαγωγή στοιχείων"
        CType(Me.NumberStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MultiPage1.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page2.ResumeLayout(False)
        Me.Page2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page3.ResumeLayout(False)
        Me.Page3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page4.ResumeLayout(False)
        Me.Page4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page5.ResumeLayout(False)
        Me.Page5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page6.ResumeLayout(False)
        Me.Page6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.RfFrame.ResumeLayout(False)
        Me.RfFrame.PerformLayout()
        Me.Data.ResumeLayout(False)
        Me.Data.PerformLayout()
        Me.ConstFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
