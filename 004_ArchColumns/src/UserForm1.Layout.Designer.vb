Partial Class UserForm1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserForm1))
        zInsPoint4 = New RadioButton()
        PDim3 = New TextBox()
        PDim5 = New TextBox()
        zInsPoint5 = New RadioButton()
        MultipleItems = New CheckBox()
        PDim1 = New TextBox()
        zInsPoint3 = New RadioButton()
        Mirror = New CheckBox()
        MultiPage1 = New TabControl()
        Page1 = New TabPage()
        InsPoint3 = New RadioButton()
        InsPoint2 = New RadioButton()
        InsPoint4 = New RadioButton()
        InsPoint1 = New RadioButton()
        InsPoint0 = New RadioButton()
        ODim2 = New TextBox()
        ODim1 = New TextBox()
        PictureBox1 = New PictureBox()
        Page2 = New TabPage()
        GInsPoint5 = New RadioButton()
        GInsPoint4 = New RadioButton()
        GInsPoint3 = New RadioButton()
        GInsPoint2 = New RadioButton()
        GInsPoint1 = New RadioButton()
        GInsPoint0 = New RadioButton()
        GDim3 = New TextBox()
        GDim4 = New TextBox()
        GDim2 = New TextBox()
        GDim1 = New TextBox()
        PictureBox2 = New PictureBox()
        Page3 = New TabPage()
        CircleCenter = New RadioButton()
        CDim1 = New TextBox()
        PictureBox3 = New PictureBox()
        Page4 = New TabPage()
        TInsPoint7 = New RadioButton()
        TInsPoint6 = New RadioButton()
        TInsPoint5 = New RadioButton()
        TInsPoint4 = New RadioButton()
        TInsPoint3 = New RadioButton()
        TInsPoint2 = New RadioButton()
        TInsPoint1 = New RadioButton()
        TInsPoint0 = New RadioButton()
        TDim4 = New TextBox()
        TDim5 = New TextBox()
        TDim2 = New TextBox()
        TDim1 = New TextBox()
        TDim6 = New TextBox()
        TDim3 = New TextBox()
        PictureBox4 = New PictureBox()
        Page5 = New TabPage()
        zInsPoint2 = New RadioButton()
        zInsPoint6 = New RadioButton()
        zInsPoint1 = New RadioButton()
        zInsPoint0 = New RadioButton()
        ZDim6 = New TextBox()
        ZDim5 = New TextBox()
        ZDim4 = New TextBox()
        ZDim2 = New TextBox()
        ZDim3 = New TextBox()
        ZDim1 = New TextBox()
        PictureBox5 = New PictureBox()
        Page6 = New TabPage()
        pInsPoint7 = New RadioButton()
        pInsPoint6 = New RadioButton()
        pInsPoint5 = New RadioButton()
        pInsPoint4 = New RadioButton()
        pInsPoint3 = New RadioButton()
        pInsPoint2 = New RadioButton()
        pInsPoint1 = New RadioButton()
        pInsPoint0 = New RadioButton()
        PDim4 = New TextBox()
        PDim2 = New TextBox()
        PDim6 = New TextBox()
        PictureBox6 = New PictureBox()
        Frame1 = New GroupBox()
        Angle = New TextBox()
        Label3 = New Label()
        RotationCheck = New CheckBox()
        Help = New Button()
        Cancel = New Button()
        OK = New Button()
        Config = New Button()
        ToolTip1 = New ToolTip(components)
        Label1 = New Label()
        MultiPage1.SuspendLayout()
        Page1.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        Page2.SuspendLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        Page3.SuspendLayout()
        CType(PictureBox3, ComponentModel.ISupportInitialize).BeginInit()
        Page4.SuspendLayout()
        CType(PictureBox4, ComponentModel.ISupportInitialize).BeginInit()
        Page5.SuspendLayout()
        CType(PictureBox5, ComponentModel.ISupportInitialize).BeginInit()
        Page6.SuspendLayout()
        CType(PictureBox6, ComponentModel.ISupportInitialize).BeginInit()
        Frame1.SuspendLayout()
        SuspendLayout()
        ' 
        ' zInsPoint4
        ' 
        zInsPoint4.AutoSize = True
        zInsPoint4.BackColor = Color.Black
        zInsPoint4.Location = New Point(400, 428)
        zInsPoint4.Margin = New Padding(4, 5, 4, 5)
        zInsPoint4.Name = "zInsPoint4"
        zInsPoint4.Size = New Size(17, 16)
        zInsPoint4.TabIndex = 10
        zInsPoint4.TabStop = True
        zInsPoint4.UseVisualStyleBackColor = False
        ' 
        ' PDim3
        ' 
        PDim3.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PDim3.Location = New Point(249, 31)
        PDim3.Margin = New Padding(4, 5, 4, 5)
        PDim3.Name = "PDim3"
        PDim3.Size = New Size(63, 27)
        PDim3.TabIndex = 13
        PDim3.TextAlign = HorizontalAlignment.Center
        ' 
        ' PDim5
        ' 
        PDim5.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PDim5.Location = New Point(40, 257)
        PDim5.Margin = New Padding(4, 5, 4, 5)
        PDim5.Name = "PDim5"
        PDim5.Size = New Size(63, 27)
        PDim5.TabIndex = 15
        PDim5.TextAlign = HorizontalAlignment.Center
        ' 
        ' zInsPoint5
        ' 
        zInsPoint5.AutoSize = True
        zInsPoint5.BackColor = Color.Black
        zInsPoint5.Location = New Point(236, 428)
        zInsPoint5.Margin = New Padding(4, 5, 4, 5)
        zInsPoint5.Name = "zInsPoint5"
        zInsPoint5.Size = New Size(17, 16)
        zInsPoint5.TabIndex = 10
        zInsPoint5.TabStop = True
        zInsPoint5.UseVisualStyleBackColor = False
        ' 
        ' MultipleItems
        ' 
        MultipleItems.AutoSize = True
        MultipleItems.ForeColor = SystemColors.WindowText
        MultipleItems.Location = New Point(579, 195)
        MultipleItems.Margin = New Padding(4, 5, 4, 5)
        MultipleItems.Name = "MultipleItems"
        MultipleItems.Size = New Size(167, 24)
        MultipleItems.TabIndex = 18
        MultipleItems.Text = "Πολλαπλή σχεδίαση"
        MultipleItems.UseVisualStyleBackColor = True
        MultipleItems.Visible = False
        ' 
        ' PDim1
        ' 
        PDim1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PDim1.Location = New Point(249, 449)
        PDim1.Margin = New Padding(4, 5, 4, 5)
        PDim1.Name = "PDim1"
        PDim1.Size = New Size(63, 27)
        PDim1.TabIndex = 11
        PDim1.TextAlign = HorizontalAlignment.Center
        ' 
        ' zInsPoint3
        ' 
        zInsPoint3.AutoSize = True
        zInsPoint3.BackColor = Color.Black
        zInsPoint3.Location = New Point(401, 332)
        zInsPoint3.Margin = New Padding(4, 5, 4, 5)
        zInsPoint3.Name = "zInsPoint3"
        zInsPoint3.Size = New Size(17, 16)
        zInsPoint3.TabIndex = 10
        zInsPoint3.TabStop = True
        zInsPoint3.UseVisualStyleBackColor = False
        ' 
        ' Mirror
        ' 
        Mirror.AutoSize = True
        Mirror.ForeColor = SystemColors.WindowText
        Mirror.Location = New Point(579, 143)
        Mirror.Margin = New Padding(4, 5, 4, 5)
        Mirror.Name = "Mirror"
        Mirror.Size = New Size(169, 24)
        Mirror.TabIndex = 1
        Mirror.Text = "Συμμετρική διατομή"
        Mirror.UseVisualStyleBackColor = True
        ' 
        ' MultiPage1
        ' 
        MultiPage1.Controls.Add(Page1)
        MultiPage1.Controls.Add(Page2)
        MultiPage1.Controls.Add(Page3)
        MultiPage1.Controls.Add(Page4)
        MultiPage1.Controls.Add(Page5)
        MultiPage1.Controls.Add(Page6)
        MultiPage1.Location = New Point(16, 18)
        MultiPage1.Margin = New Padding(4, 5, 4, 5)
        MultiPage1.Name = "MultiPage1"
        MultiPage1.SelectedIndex = 0
        MultiPage1.Size = New Size(544, 571)
        MultiPage1.TabIndex = 16
        ' 
        ' Page1
        ' 
        Page1.Controls.Add(InsPoint3)
        Page1.Controls.Add(InsPoint2)
        Page1.Controls.Add(InsPoint4)
        Page1.Controls.Add(InsPoint1)
        Page1.Controls.Add(InsPoint0)
        Page1.Controls.Add(ODim2)
        Page1.Controls.Add(ODim1)
        Page1.Controls.Add(PictureBox1)
        Page1.Location = New Point(4, 29)
        Page1.Margin = New Padding(4, 5, 4, 5)
        Page1.Name = "Page1"
        Page1.Padding = New Padding(4, 5, 4, 5)
        Page1.Size = New Size(536, 538)
        Page1.TabIndex = 0
        Page1.Text = "Ορθογωνική"
        Page1.UseVisualStyleBackColor = True
        ' 
        ' InsPoint3
        ' 
        InsPoint3.AutoSize = True
        InsPoint3.BackColor = Color.Black
        InsPoint3.Location = New Point(320, 75)
        InsPoint3.Margin = New Padding(4, 5, 4, 5)
        InsPoint3.Name = "InsPoint3"
        InsPoint3.Size = New Size(17, 16)
        InsPoint3.TabIndex = 7
        InsPoint3.TabStop = True
        InsPoint3.UseVisualStyleBackColor = False
        ' 
        ' InsPoint2
        ' 
        InsPoint2.AutoSize = True
        InsPoint2.BackColor = Color.Black
        InsPoint2.Location = New Point(195, 75)
        InsPoint2.Margin = New Padding(4, 5, 4, 5)
        InsPoint2.Name = "InsPoint2"
        InsPoint2.Size = New Size(17, 16)
        InsPoint2.TabIndex = 6
        InsPoint2.TabStop = True
        InsPoint2.UseVisualStyleBackColor = False
        ' 
        ' InsPoint4
        ' 
        InsPoint4.AutoSize = True
        InsPoint4.BackColor = Color.Black
        InsPoint4.Location = New Point(320, 369)
        InsPoint4.Margin = New Padding(4, 5, 4, 5)
        InsPoint4.Name = "InsPoint4"
        InsPoint4.Size = New Size(17, 16)
        InsPoint4.TabIndex = 5
        InsPoint4.TabStop = True
        InsPoint4.UseVisualStyleBackColor = False
        ' 
        ' InsPoint1
        ' 
        InsPoint1.AutoSize = True
        InsPoint1.BackColor = Color.Black
        InsPoint1.Location = New Point(195, 369)
        InsPoint1.Margin = New Padding(4, 5, 4, 5)
        InsPoint1.Name = "InsPoint1"
        InsPoint1.Size = New Size(17, 16)
        InsPoint1.TabIndex = 4
        InsPoint1.TabStop = True
        InsPoint1.UseVisualStyleBackColor = False
        ' 
        ' InsPoint0
        ' 
        InsPoint0.AutoSize = True
        InsPoint0.BackColor = Color.Black
        InsPoint0.Location = New Point(257, 220)
        InsPoint0.Margin = New Padding(4, 5, 4, 5)
        InsPoint0.Name = "InsPoint0"
        InsPoint0.Size = New Size(17, 16)
        InsPoint0.TabIndex = 3
        InsPoint0.TabStop = True
        InsPoint0.UseVisualStyleBackColor = False
        ' 
        ' ODim2
        ' 
        ODim2.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ODim2.Location = New Point(96, 215)
        ODim2.Margin = New Padding(4, 5, 4, 5)
        ODim2.Name = "ODim2"
        ODim2.Size = New Size(63, 27)
        ODim2.TabIndex = 2
        ODim2.TextAlign = HorizontalAlignment.Center
        ' 
        ' ODim1
        ' 
        ODim1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ODim1.Location = New Point(232, 443)
        ODim1.Margin = New Padding(4, 5, 4, 5)
        ODim1.Name = "ODim1"
        ODim1.Size = New Size(63, 27)
        ODim1.TabIndex = 1
        ODim1.TextAlign = HorizontalAlignment.Center
        ' 
        ' PictureBox1
        ' 
        PictureBox1.ErrorImage = Nothing
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Image)
        PictureBox1.InitialImage = Nothing
        PictureBox1.Location = New Point(15, 15)
        PictureBox1.Margin = New Padding(4, 5, 4, 5)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(507, 502)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 0
        PictureBox1.TabStop = False
        ' 
        ' Page2
        ' 
        Page2.Controls.Add(GInsPoint5)
        Page2.Controls.Add(GInsPoint4)
        Page2.Controls.Add(GInsPoint3)
        Page2.Controls.Add(GInsPoint2)
        Page2.Controls.Add(GInsPoint1)
        Page2.Controls.Add(GInsPoint0)
        Page2.Controls.Add(GDim3)
        Page2.Controls.Add(GDim4)
        Page2.Controls.Add(GDim2)
        Page2.Controls.Add(GDim1)
        Page2.Controls.Add(PictureBox2)
        Page2.Location = New Point(4, 29)
        Page2.Margin = New Padding(4, 5, 4, 5)
        Page2.Name = "Page2"
        Page2.Padding = New Padding(4, 5, 4, 5)
        Page2.Size = New Size(536, 538)
        Page2.TabIndex = 1
        Page2.Text = "Γωνιακή"
        Page2.UseVisualStyleBackColor = True
        ' 
        ' GInsPoint5
        ' 
        GInsPoint5.AutoSize = True
        GInsPoint5.BackColor = Color.Black
        GInsPoint5.Location = New Point(393, 394)
        GInsPoint5.Margin = New Padding(4, 5, 4, 5)
        GInsPoint5.Name = "GInsPoint5"
        GInsPoint5.Size = New Size(17, 16)
        GInsPoint5.TabIndex = 9
        GInsPoint5.TabStop = True
        GInsPoint5.UseVisualStyleBackColor = False
        ' 
        ' GInsPoint4
        ' 
        GInsPoint4.AutoSize = True
        GInsPoint4.BackColor = Color.Black
        GInsPoint4.Location = New Point(393, 300)
        GInsPoint4.Margin = New Padding(4, 5, 4, 5)
        GInsPoint4.Name = "GInsPoint4"
        GInsPoint4.Size = New Size(17, 16)
        GInsPoint4.TabIndex = 8
        GInsPoint4.TabStop = True
        GInsPoint4.UseVisualStyleBackColor = False
        ' 
        ' GInsPoint3
        ' 
        GInsPoint3.AutoSize = True
        GInsPoint3.BackColor = Color.Black
        GInsPoint3.Location = New Point(232, 111)
        GInsPoint3.Margin = New Padding(4, 5, 4, 5)
        GInsPoint3.Name = "GInsPoint3"
        GInsPoint3.Size = New Size(17, 16)
        GInsPoint3.TabIndex = 7
        GInsPoint3.TabStop = True
        GInsPoint3.UseVisualStyleBackColor = False
        ' 
        ' GInsPoint2
        ' 
        GInsPoint2.AutoSize = True
        GInsPoint2.BackColor = Color.Black
        GInsPoint2.Location = New Point(149, 111)
        GInsPoint2.Margin = New Padding(4, 5, 4, 5)
        GInsPoint2.Name = "GInsPoint2"
        GInsPoint2.Size = New Size(17, 16)
        GInsPoint2.TabIndex = 6
        GInsPoint2.TabStop = True
        GInsPoint2.UseVisualStyleBackColor = False
        ' 
        ' GInsPoint1
        ' 
        GInsPoint1.AutoSize = True
        GInsPoint1.BackColor = Color.Black
        GInsPoint1.Location = New Point(149, 394)
        GInsPoint1.Margin = New Padding(4, 5, 4, 5)
        GInsPoint1.Name = "GInsPoint1"
        GInsPoint1.Size = New Size(17, 16)
        GInsPoint1.TabIndex = 5
        GInsPoint1.TabStop = True
        GInsPoint1.UseVisualStyleBackColor = False
        ' 
        ' GInsPoint0
        ' 
        GInsPoint0.AutoSize = True
        GInsPoint0.BackColor = Color.Black
        GInsPoint0.Location = New Point(249, 263)
        GInsPoint0.Margin = New Padding(4, 5, 4, 5)
        GInsPoint0.Name = "GInsPoint0"
        GInsPoint0.Size = New Size(17, 16)
        GInsPoint0.TabIndex = 4
        GInsPoint0.TabStop = True
        GInsPoint0.UseVisualStyleBackColor = False
        ' 
        ' GDim3
        ' 
        GDim3.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        GDim3.Location = New Point(171, 29)
        GDim3.Margin = New Padding(4, 5, 4, 5)
        GDim3.Name = "GDim3"
        GDim3.Size = New Size(63, 27)
        GDim3.TabIndex = 3
        GDim3.TextAlign = HorizontalAlignment.Center
        ' 
        ' GDim4
        ' 
        GDim4.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        GDim4.Location = New Point(425, 342)
        GDim4.Margin = New Padding(4, 5, 4, 5)
        GDim4.Name = "GDim4"
        GDim4.Size = New Size(63, 27)
        GDim4.TabIndex = 4
        GDim4.TextAlign = HorizontalAlignment.Center
        ' 
        ' GDim2
        ' 
        GDim2.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        GDim2.Location = New Point(51, 257)
        GDim2.Margin = New Padding(4, 5, 4, 5)
        GDim2.Name = "GDim2"
        GDim2.Size = New Size(63, 27)
        GDim2.TabIndex = 2
        GDim2.TextAlign = HorizontalAlignment.Center
        ' 
        ' GDim1
        ' 
        GDim1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        GDim1.Location = New Point(249, 445)
        GDim1.Margin = New Padding(4, 5, 4, 5)
        GDim1.Name = "GDim1"
        GDim1.Size = New Size(63, 27)
        GDim1.TabIndex = 1
        GDim1.TextAlign = HorizontalAlignment.Center
        ' 
        ' PictureBox2
        ' 
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), Image)
        PictureBox2.Location = New Point(13, 14)
        PictureBox2.Margin = New Padding(4, 5, 4, 5)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New Size(507, 502)
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 1
        PictureBox2.TabStop = False
        ' 
        ' Page3
        ' 
        Page3.Controls.Add(CircleCenter)
        Page3.Controls.Add(CDim1)
        Page3.Controls.Add(PictureBox3)
        Page3.Location = New Point(4, 29)
        Page3.Margin = New Padding(4, 5, 4, 5)
        Page3.Name = "Page3"
        Page3.Size = New Size(536, 538)
        Page3.TabIndex = 2
        Page3.Text = "Κυκλική"
        Page3.UseVisualStyleBackColor = True
        ' 
        ' CircleCenter
        ' 
        CircleCenter.AutoSize = True
        CircleCenter.BackColor = Color.Black
        CircleCenter.Location = New Point(257, 263)
        CircleCenter.Margin = New Padding(4, 5, 4, 5)
        CircleCenter.Name = "CircleCenter"
        CircleCenter.Size = New Size(17, 16)
        CircleCenter.TabIndex = 6
        CircleCenter.TabStop = True
        CircleCenter.UseVisualStyleBackColor = False
        ' 
        ' CDim1
        ' 
        CDim1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        CDim1.Location = New Point(233, 431)
        CDim1.Margin = New Padding(4, 5, 4, 5)
        CDim1.Name = "CDim1"
        CDim1.Size = New Size(63, 27)
        CDim1.TabIndex = 5
        CDim1.TextAlign = HorizontalAlignment.Center
        ' 
        ' PictureBox3
        ' 
        PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), Image)
        PictureBox3.Location = New Point(13, 14)
        PictureBox3.Margin = New Padding(4, 5, 4, 5)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New Size(507, 502)
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 2
        PictureBox3.TabStop = False
        ' 
        ' Page4
        ' 
        Page4.Controls.Add(TInsPoint7)
        Page4.Controls.Add(TInsPoint6)
        Page4.Controls.Add(TInsPoint5)
        Page4.Controls.Add(TInsPoint4)
        Page4.Controls.Add(TInsPoint3)
        Page4.Controls.Add(TInsPoint2)
        Page4.Controls.Add(TInsPoint1)
        Page4.Controls.Add(TInsPoint0)
        Page4.Controls.Add(TDim4)
        Page4.Controls.Add(TDim5)
        Page4.Controls.Add(TDim2)
        Page4.Controls.Add(TDim1)
        Page4.Controls.Add(TDim6)
        Page4.Controls.Add(TDim3)
        Page4.Controls.Add(PictureBox4)
        Page4.Location = New Point(4, 29)
        Page4.Margin = New Padding(4, 5, 4, 5)
        Page4.Name = "Page4"
        Page4.Size = New Size(536, 538)
        Page4.TabIndex = 3
        Page4.Text = "   Τ"
        Page4.UseVisualStyleBackColor = True
        ' 
        ' TInsPoint7
        ' 
        TInsPoint7.AutoSize = True
        TInsPoint7.BackColor = Color.Black
        TInsPoint7.Location = New Point(149, 238)
        TInsPoint7.Margin = New Padding(4, 5, 4, 5)
        TInsPoint7.Name = "TInsPoint7"
        TInsPoint7.Size = New Size(17, 16)
        TInsPoint7.TabIndex = 15
        TInsPoint7.TabStop = True
        TInsPoint7.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint6
        ' 
        TInsPoint6.AutoSize = True
        TInsPoint6.BackColor = Color.Black
        TInsPoint6.Location = New Point(231, 426)
        TInsPoint6.Margin = New Padding(4, 5, 4, 5)
        TInsPoint6.Name = "TInsPoint6"
        TInsPoint6.Size = New Size(17, 16)
        TInsPoint6.TabIndex = 14
        TInsPoint6.TabStop = True
        TInsPoint6.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint5
        ' 
        TInsPoint5.AutoSize = True
        TInsPoint5.BackColor = Color.Black
        TInsPoint5.Location = New Point(313, 426)
        TInsPoint5.Margin = New Padding(4, 5, 4, 5)
        TInsPoint5.Name = "TInsPoint5"
        TInsPoint5.Size = New Size(17, 16)
        TInsPoint5.TabIndex = 13
        TInsPoint5.TabStop = True
        TInsPoint5.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint4
        ' 
        TInsPoint4.AutoSize = True
        TInsPoint4.BackColor = Color.Black
        TInsPoint4.Location = New Point(393, 238)
        TInsPoint4.Margin = New Padding(4, 5, 4, 5)
        TInsPoint4.Name = "TInsPoint4"
        TInsPoint4.Size = New Size(17, 16)
        TInsPoint4.TabIndex = 12
        TInsPoint4.TabStop = True
        TInsPoint4.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint3
        ' 
        TInsPoint3.AutoSize = True
        TInsPoint3.BackColor = Color.Black
        TInsPoint3.Location = New Point(393, 145)
        TInsPoint3.Margin = New Padding(4, 5, 4, 5)
        TInsPoint3.Name = "TInsPoint3"
        TInsPoint3.Size = New Size(17, 16)
        TInsPoint3.TabIndex = 11
        TInsPoint3.TabStop = True
        TInsPoint3.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint2
        ' 
        TInsPoint2.AutoSize = True
        TInsPoint2.BackColor = Color.Black
        TInsPoint2.Location = New Point(271, 145)
        TInsPoint2.Margin = New Padding(4, 5, 4, 5)
        TInsPoint2.Name = "TInsPoint2"
        TInsPoint2.Size = New Size(17, 16)
        TInsPoint2.TabIndex = 10
        TInsPoint2.TabStop = True
        TInsPoint2.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint1
        ' 
        TInsPoint1.AutoSize = True
        TInsPoint1.BackColor = Color.Black
        TInsPoint1.Location = New Point(149, 145)
        TInsPoint1.Margin = New Padding(4, 5, 4, 5)
        TInsPoint1.Name = "TInsPoint1"
        TInsPoint1.Size = New Size(17, 16)
        TInsPoint1.TabIndex = 9
        TInsPoint1.TabStop = True
        TInsPoint1.UseVisualStyleBackColor = False
        ' 
        ' TInsPoint0
        ' 
        TInsPoint0.AutoSize = True
        TInsPoint0.BackColor = Color.Black
        TInsPoint0.Location = New Point(271, 265)
        TInsPoint0.Margin = New Padding(4, 5, 4, 5)
        TInsPoint0.Name = "TInsPoint0"
        TInsPoint0.Size = New Size(17, 16)
        TInsPoint0.TabIndex = 8
        TInsPoint0.TabStop = True
        TInsPoint0.UseVisualStyleBackColor = False
        ' 
        ' TDim4
        ' 
        TDim4.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TDim4.Location = New Point(425, 188)
        TDim4.Margin = New Padding(4, 5, 4, 5)
        TDim4.Name = "TDim4"
        TDim4.Size = New Size(63, 27)
        TDim4.TabIndex = 10
        TDim4.TextAlign = HorizontalAlignment.Center
        ' 
        ' TDim5
        ' 
        TDim5.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TDim5.Location = New Point(87, 188)
        TDim5.Margin = New Padding(4, 5, 4, 5)
        TDim5.Name = "TDim5"
        TDim5.Size = New Size(63, 27)
        TDim5.TabIndex = 11
        TDim5.TextAlign = HorizontalAlignment.Center
        ' 
        ' TDim2
        ' 
        TDim2.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TDim2.Location = New Point(29, 283)
        TDim2.Margin = New Padding(4, 5, 4, 5)
        TDim2.Name = "TDim2"
        TDim2.Size = New Size(63, 27)
        TDim2.TabIndex = 8
        TDim2.TextAlign = HorizontalAlignment.Center
        ' 
        ' TDim1
        ' 
        TDim1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TDim1.Location = New Point(247, 62)
        TDim1.Margin = New Padding(4, 5, 4, 5)
        TDim1.Name = "TDim1"
        TDim1.Size = New Size(63, 27)
        TDim1.TabIndex = 7
        TDim1.TextAlign = HorizontalAlignment.Center
        ' 
        ' TDim6
        ' 
        TDim6.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TDim6.Location = New Point(171, 454)
        TDim6.Margin = New Padding(4, 5, 4, 5)
        TDim6.Name = "TDim6"
        TDim6.Size = New Size(63, 27)
        TDim6.TabIndex = 12
        TDim6.TextAlign = HorizontalAlignment.Center
        ' 
        ' TDim3
        ' 
        TDim3.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TDim3.Location = New Point(252, 454)
        TDim3.Margin = New Padding(4, 5, 4, 5)
        TDim3.Name = "TDim3"
        TDim3.Size = New Size(63, 27)
        TDim3.TabIndex = 9
        TDim3.TextAlign = HorizontalAlignment.Center
        ' 
        ' PictureBox4
        ' 
        PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), Image)
        PictureBox4.Location = New Point(13, 14)
        PictureBox4.Margin = New Padding(4, 5, 4, 5)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New Size(507, 502)
        PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox4.TabIndex = 3
        PictureBox4.TabStop = False
        ' 
        ' Page5
        ' 
        Page5.Controls.Add(zInsPoint5)
        Page5.Controls.Add(zInsPoint4)
        Page5.Controls.Add(zInsPoint3)
        Page5.Controls.Add(zInsPoint2)
        Page5.Controls.Add(zInsPoint6)
        Page5.Controls.Add(zInsPoint1)
        Page5.Controls.Add(zInsPoint0)
        Page5.Controls.Add(ZDim6)
        Page5.Controls.Add(ZDim5)
        Page5.Controls.Add(ZDim4)
        Page5.Controls.Add(ZDim2)
        Page5.Controls.Add(ZDim3)
        Page5.Controls.Add(ZDim1)
        Page5.Controls.Add(PictureBox5)
        Page5.Location = New Point(4, 29)
        Page5.Margin = New Padding(4, 5, 4, 5)
        Page5.Name = "Page5"
        Page5.Size = New Size(536, 538)
        Page5.TabIndex = 4
        Page5.Text = "   Ζ"
        Page5.UseVisualStyleBackColor = True
        ' 
        ' zInsPoint2
        ' 
        zInsPoint2.AutoSize = True
        zInsPoint2.BackColor = Color.Black
        zInsPoint2.Location = New Point(320, 98)
        zInsPoint2.Margin = New Padding(4, 5, 4, 5)
        zInsPoint2.Name = "zInsPoint2"
        zInsPoint2.Size = New Size(17, 16)
        zInsPoint2.TabIndex = 10
        zInsPoint2.TabStop = True
        zInsPoint2.UseVisualStyleBackColor = False
        ' 
        ' zInsPoint6
        ' 
        zInsPoint6.AutoSize = True
        zInsPoint6.BackColor = Color.Black
        zInsPoint6.Location = New Point(156, 194)
        zInsPoint6.Margin = New Padding(4, 5, 4, 5)
        zInsPoint6.Name = "zInsPoint6"
        zInsPoint6.Size = New Size(17, 16)
        zInsPoint6.TabIndex = 10
        zInsPoint6.TabStop = True
        zInsPoint6.UseVisualStyleBackColor = False
        ' 
        ' zInsPoint1
        ' 
        zInsPoint1.AutoSize = True
        zInsPoint1.BackColor = Color.Black
        zInsPoint1.Location = New Point(156, 98)
        zInsPoint1.Margin = New Padding(4, 5, 4, 5)
        zInsPoint1.Name = "zInsPoint1"
        zInsPoint1.Size = New Size(17, 16)
        zInsPoint1.TabIndex = 10
        zInsPoint1.TabStop = True
        zInsPoint1.UseVisualStyleBackColor = False
        ' 
        ' zInsPoint0
        ' 
        zInsPoint0.AutoSize = True
        zInsPoint0.BackColor = Color.Black
        zInsPoint0.Location = New Point(279, 265)
        zInsPoint0.Margin = New Padding(4, 5, 4, 5)
        zInsPoint0.Name = "zInsPoint0"
        zInsPoint0.Size = New Size(17, 16)
        zInsPoint0.TabIndex = 10
        zInsPoint0.TabStop = True
        zInsPoint0.UseVisualStyleBackColor = False
        ' 
        ' ZDim6
        ' 
        ZDim6.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ZDim6.Location = New Point(80, 140)
        ZDim6.Margin = New Padding(4, 5, 4, 5)
        ZDim6.Name = "ZDim6"
        ZDim6.Size = New Size(63, 27)
        ZDim6.TabIndex = 14
        ZDim6.TextAlign = HorizontalAlignment.Center
        ' 
        ' ZDim5
        ' 
        ZDim5.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ZDim5.Location = New Point(435, 375)
        ZDim5.Margin = New Padding(4, 5, 4, 5)
        ZDim5.Name = "ZDim5"
        ZDim5.Size = New Size(63, 27)
        ZDim5.TabIndex = 13
        ZDim5.TextAlign = HorizontalAlignment.Center
        ' 
        ' ZDim4
        ' 
        ZDim4.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ZDim4.Location = New Point(257, 203)
        ZDim4.Margin = New Padding(4, 5, 4, 5)
        ZDim4.Name = "ZDim4"
        ZDim4.Size = New Size(63, 27)
        ZDim4.TabIndex = 12
        ZDim4.TextAlign = HorizontalAlignment.Center
        ' 
        ' ZDim2
        ' 
        ZDim2.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ZDim2.Location = New Point(219, 31)
        ZDim2.Margin = New Padding(4, 5, 4, 5)
        ZDim2.Name = "ZDim2"
        ZDim2.Size = New Size(63, 27)
        ZDim2.TabIndex = 10
        ZDim2.TextAlign = HorizontalAlignment.Center
        ' 
        ' ZDim3
        ' 
        ZDim3.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ZDim3.Location = New Point(25, 258)
        ZDim3.Margin = New Padding(4, 5, 4, 5)
        ZDim3.Name = "ZDim3"
        ZDim3.Size = New Size(63, 27)
        ZDim3.TabIndex = 11
        ZDim3.TextAlign = HorizontalAlignment.Center
        ' 
        ' ZDim1
        ' 
        ZDim1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ZDim1.Location = New Point(293, 451)
        ZDim1.Margin = New Padding(4, 5, 4, 5)
        ZDim1.Name = "ZDim1"
        ZDim1.Size = New Size(63, 27)
        ZDim1.TabIndex = 9
        ZDim1.TextAlign = HorizontalAlignment.Center
        ' 
        ' PictureBox5
        ' 
        PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), Image)
        PictureBox5.Location = New Point(13, 14)
        PictureBox5.Margin = New Padding(4, 5, 4, 5)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New Size(507, 502)
        PictureBox5.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox5.TabIndex = 4
        PictureBox5.TabStop = False
        ' 
        ' Page6
        ' 
        Page6.Controls.Add(pInsPoint7)
        Page6.Controls.Add(pInsPoint6)
        Page6.Controls.Add(pInsPoint5)
        Page6.Controls.Add(pInsPoint4)
        Page6.Controls.Add(pInsPoint3)
        Page6.Controls.Add(pInsPoint2)
        Page6.Controls.Add(pInsPoint1)
        Page6.Controls.Add(pInsPoint0)
        Page6.Controls.Add(PDim4)
        Page6.Controls.Add(PDim2)
        Page6.Controls.Add(PDim6)
        Page6.Controls.Add(PDim5)
        Page6.Controls.Add(PDim3)
        Page6.Controls.Add(PDim1)
        Page6.Controls.Add(PictureBox6)
        Page6.Location = New Point(4, 29)
        Page6.Margin = New Padding(4, 5, 4, 5)
        Page6.Name = "Page6"
        Page6.Size = New Size(536, 538)
        Page6.TabIndex = 5
        Page6.Text = "   Π"
        Page6.UseVisualStyleBackColor = True
        ' 
        ' pInsPoint7
        ' 
        pInsPoint7.AutoSize = True
        pInsPoint7.BackColor = Color.Black
        pInsPoint7.Location = New Point(404, 428)
        pInsPoint7.Margin = New Padding(4, 5, 4, 5)
        pInsPoint7.Name = "pInsPoint7"
        pInsPoint7.Size = New Size(17, 16)
        pInsPoint7.TabIndex = 12
        pInsPoint7.TabStop = True
        pInsPoint7.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint6
        ' 
        pInsPoint6.AutoSize = True
        pInsPoint6.BackColor = Color.Black
        pInsPoint6.Location = New Point(404, 332)
        pInsPoint6.Margin = New Padding(4, 5, 4, 5)
        pInsPoint6.Name = "pInsPoint6"
        pInsPoint6.Size = New Size(17, 16)
        pInsPoint6.TabIndex = 12
        pInsPoint6.TabStop = True
        pInsPoint6.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint5
        ' 
        pInsPoint5.AutoSize = True
        pInsPoint5.BackColor = Color.Black
        pInsPoint5.Location = New Point(404, 195)
        pInsPoint5.Margin = New Padding(4, 5, 4, 5)
        pInsPoint5.Name = "pInsPoint5"
        pInsPoint5.Size = New Size(17, 16)
        pInsPoint5.TabIndex = 12
        pInsPoint5.TabStop = True
        pInsPoint5.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint4
        ' 
        pInsPoint4.AutoSize = True
        pInsPoint4.BackColor = Color.Black
        pInsPoint4.Location = New Point(404, 98)
        pInsPoint4.Margin = New Padding(4, 5, 4, 5)
        pInsPoint4.Name = "pInsPoint4"
        pInsPoint4.Size = New Size(17, 16)
        pInsPoint4.TabIndex = 12
        pInsPoint4.TabStop = True
        pInsPoint4.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint3
        ' 
        pInsPoint3.AutoSize = True
        pInsPoint3.BackColor = Color.Black
        pInsPoint3.Location = New Point(137, 98)
        pInsPoint3.Margin = New Padding(4, 5, 4, 5)
        pInsPoint3.Name = "pInsPoint3"
        pInsPoint3.Size = New Size(17, 16)
        pInsPoint3.TabIndex = 12
        pInsPoint3.TabStop = True
        pInsPoint3.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint2
        ' 
        pInsPoint2.AutoSize = True
        pInsPoint2.BackColor = Color.Black
        pInsPoint2.Location = New Point(137, 263)
        pInsPoint2.Margin = New Padding(4, 5, 4, 5)
        pInsPoint2.Name = "pInsPoint2"
        pInsPoint2.Size = New Size(17, 16)
        pInsPoint2.TabIndex = 12
        pInsPoint2.TabStop = True
        pInsPoint2.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint1
        ' 
        pInsPoint1.AutoSize = True
        pInsPoint1.BackColor = Color.Black
        pInsPoint1.Location = New Point(137, 428)
        pInsPoint1.Margin = New Padding(4, 5, 4, 5)
        pInsPoint1.Name = "pInsPoint1"
        pInsPoint1.Size = New Size(17, 16)
        pInsPoint1.TabIndex = 12
        pInsPoint1.TabStop = True
        pInsPoint1.UseVisualStyleBackColor = False
        ' 
        ' pInsPoint0
        ' 
        pInsPoint0.AutoSize = True
        pInsPoint0.BackColor = Color.Black
        pInsPoint0.Location = New Point(255, 263)
        pInsPoint0.Margin = New Padding(4, 5, 4, 5)
        pInsPoint0.Name = "pInsPoint0"
        pInsPoint0.Size = New Size(17, 16)
        pInsPoint0.TabIndex = 12
        pInsPoint0.TabStop = True
        pInsPoint0.UseVisualStyleBackColor = False
        ' 
        ' PDim4
        ' 
        PDim4.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PDim4.Location = New Point(433, 135)
        PDim4.Margin = New Padding(4, 5, 4, 5)
        PDim4.Name = "PDim4"
        PDim4.Size = New Size(63, 27)
        PDim4.TabIndex = 14
        PDim4.TextAlign = HorizontalAlignment.Center
        ' 
        ' PDim2
        ' 
        PDim2.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PDim2.Location = New Point(433, 372)
        PDim2.Margin = New Padding(4, 5, 4, 5)
        PDim2.Name = "PDim2"
        PDim2.Size = New Size(63, 27)
        PDim2.TabIndex = 12
        PDim2.TextAlign = HorizontalAlignment.Center
        ' 
        ' PDim6
        ' 
        PDim6.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PDim6.Location = New Point(157, 206)
        PDim6.Margin = New Padding(4, 5, 4, 5)
        PDim6.Name = "PDim6"
        PDim6.Size = New Size(63, 27)
        PDim6.TabIndex = 16
        PDim6.TextAlign = HorizontalAlignment.Center
        ' 
        ' PictureBox6
        ' 
        PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), Image)
        PictureBox6.Location = New Point(13, 14)
        PictureBox6.Margin = New Padding(4, 5, 4, 5)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New Size(507, 502)
        PictureBox6.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox6.TabIndex = 5
        PictureBox6.TabStop = False
        ' 
        ' Frame1
        ' 
        Frame1.Controls.Add(Angle)
        Frame1.Controls.Add(Label3)
        Frame1.Controls.Add(RotationCheck)
        Frame1.Location = New Point(579, 14)
        Frame1.Margin = New Padding(4, 5, 4, 5)
        Frame1.Name = "Frame1"
        Frame1.Padding = New Padding(4, 5, 4, 5)
        Frame1.Size = New Size(247, 106)
        Frame1.TabIndex = 22
        Frame1.TabStop = False
        Frame1.Text = "Περιστροφή υποστυλώματος"
        ' 
        ' Angle
        ' 
        Angle.Location = New Point(176, 62)
        Angle.Margin = New Padding(4, 5, 4, 5)
        Angle.Name = "Angle"
        Angle.Size = New Size(56, 27)
        Angle.TabIndex = 2
        Angle.Text = "0"
        Angle.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(15, 65)
        Label3.Margin = New Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(140, 20)
        Label3.TabIndex = 1
        Label3.Text = "Γωνία (current UCS)"
        ' 
        ' RotationCheck
        ' 
        RotationCheck.AutoSize = True
        RotationCheck.Location = New Point(16, 28)
        RotationCheck.Margin = New Padding(4, 5, 4, 5)
        RotationCheck.Name = "RotationCheck"
        RotationCheck.Size = New Size(172, 24)
        RotationCheck.TabIndex = 0
        RotationCheck.Text = "Θα δοθεί στο σχέδιο"
        RotationCheck.UseVisualStyleBackColor = True
        ' 
        ' Help
        ' 
        Help.Location = New Point(573, 598)
        Help.Margin = New Padding(4, 5, 4, 5)
        Help.Name = "Help"
        Help.Size = New Size(104, 37)
        Help.TabIndex = 32
        Help.Text = "Help"
        Help.UseVisualStyleBackColor = True
        ' 
        ' Cancel
        ' 
        Cancel.DialogResult = DialogResult.Cancel
        Cancel.Location = New Point(439, 598)
        Cancel.Margin = New Padding(4, 5, 4, 5)
        Cancel.Name = "Cancel"
        Cancel.Size = New Size(104, 37)
        Cancel.TabIndex = 31
        Cancel.Text = "Cancel"
        Cancel.UseVisualStyleBackColor = True
        ' 
        ' OK
        ' 
        OK.DialogResult = DialogResult.OK
        OK.Location = New Point(301, 598)
        OK.Margin = New Padding(4, 5, 4, 5)
        OK.Name = "OK"
        OK.Size = New Size(104, 37)
        OK.TabIndex = 33
        OK.Text = "OK"
        OK.UseVisualStyleBackColor = True
        ' 
        ' Config
        ' 
        Config.Location = New Point(153, 598)
        Config.Margin = New Padding(4, 5, 4, 5)
        Config.Name = "Config"
        Config.Size = New Size(104, 37)
        Config.TabIndex = 30
        Config.Text = "Επιλογές..."
        Config.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.ForeColor = SystemColors.WindowText
        Label1.Location = New Point(575, 549)
        Label1.Margin = New Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(181, 20)
        Label1.TabIndex = 0
        Label1.Text = "Όλες οι διαστάσεις σε cm"
        ' 
        ' UserForm1
        ' 
        AcceptButton = OK
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Cancel
        ClientSize = New Size(835, 648)
        Controls.Add(Label1)
        Controls.Add(Mirror)
        Controls.Add(MultipleItems)
        Controls.Add(MultiPage1)
        Controls.Add(Frame1)
        Controls.Add(Help)
        Controls.Add(Cancel)
        Controls.Add(OK)
        Controls.Add(Config)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Margin = New Padding(4, 5, 4, 5)
        MaximizeBox = False
        MinimizeBox = False
        Name = "UserForm1"
        ShowInTaskbar = False
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "Σχεδίαση υποστυλωμάτων - Εισαγωγή στοιχείων"
        MultiPage1.ResumeLayout(False)
        Page1.ResumeLayout(False)
        Page1.PerformLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        Page2.ResumeLayout(False)
        Page2.PerformLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        Page3.ResumeLayout(False)
        Page3.PerformLayout()
        CType(PictureBox3, ComponentModel.ISupportInitialize).EndInit()
        Page4.ResumeLayout(False)
        Page4.PerformLayout()
        CType(PictureBox4, ComponentModel.ISupportInitialize).EndInit()
        Page5.ResumeLayout(False)
        Page5.PerformLayout()
        CType(PictureBox5, ComponentModel.ISupportInitialize).EndInit()
        Page6.ResumeLayout(False)
        Page6.PerformLayout()
        CType(PictureBox6, ComponentModel.ISupportInitialize).EndInit()
        Frame1.ResumeLayout(False)
        Frame1.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
