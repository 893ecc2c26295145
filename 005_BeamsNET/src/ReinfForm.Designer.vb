<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReinfForm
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CommentPl = New System.Windows.Forms.ComboBox()
        Me.DiamPl = New System.Windows.Forms.ComboBox()
        Me.NumberPl = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CheckPl = New System.Windows.Forms.CheckBox()
        Me.CommentDn = New System.Windows.Forms.ComboBox()
        Me.CommentUp = New System.Windows.Forms.ComboBox()
        Me.DiamDn = New System.Windows.Forms.ComboBox()
        Me.NumberDn = New System.Windows.Forms.NumericUpDown()
        Me.DiamUp = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumberUp = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckStir = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.CommentStir = New System.Windows.Forms.TextBox()
        Me.DistStir = New System.Windows.Forms.TextBox()
        Me.StirItems = New System.Windows.Forms.TextBox()
        Me.DiamStir = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.CommonComment = New System.Windows.Forms.ComboBox()
        Me.OneComment = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PlusChar = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.OneLine = New System.Windows.Forms.RadioButton()
        Me.TwoLines = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RfInside = New System.Windows.Forms.CheckBox()
        Me.RfPos = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComFront = New System.Windows.Forms.RadioButton()
        Me.ComBack = New System.Windows.Forms.RadioButton()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Back = New System.Windows.Forms.Button()
        Me.StirPykn = New System.Windows.Forms.Button()
        Me.Stirrups = New System.Windows.Forms.Label()
        Me.ReinfUp = New System.Windows.Forms.Label()
        Me.ReinfDn = New System.Windows.Forms.Label()
        Me.BeamName = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ReinfSd = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumberPl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberDn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CommentPl)
        Me.GroupBox1.Controls.Add(Me.DiamPl)
        Me.GroupBox1.Controls.Add(Me.NumberPl)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.CheckPl)
        Me.GroupBox1.Controls.Add(Me.CommentDn)
        Me.GroupBox1.Controls.Add(Me.CommentUp)
        Me.GroupBox1.Controls.Add(Me.DiamDn)
        Me.GroupBox1.Controls.Add(Me.NumberDn)
        Me.GroupBox1.Controls.Add(Me.DiamUp)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.NumberUp)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(440, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(396, 167)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Στοιχεία οπλισμών"
        '
        'CommentPl
        '
        Me.CommentPl.FormattingEnabled = True
        Me.CommentPl.Location = New System.Drawing.Point(273, 135)
        Me.CommentPl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommentPl.Name = "CommentPl"
        Me.CommentPl.Size = New System.Drawing.Size(104, 24)
        Me.CommentPl.TabIndex = 12
        '
        'DiamPl
        '
        Me.DiamPl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiamPl.FormattingEnabled = True
        Me.DiamPl.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18", "20", "22", "25", "28", "30", "32"})
        Me.DiamPl.Location = New System.Drawing.Point(180, 135)
        Me.DiamPl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DiamPl.Name = "DiamPl"
        Me.DiamPl.Size = New System.Drawing.Size(61, 24)
        Me.DiamPl.TabIndex = 11
        '
        'NumberPl
        '
        Me.NumberPl.Location = New System.Drawing.Point(81, 135)
        Me.NumberPl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NumberPl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumberPl.Name = "NumberPl"
        Me.NumberPl.Size = New System.Drawing.Size(59, 22)
        Me.NumberPl.TabIndex = 10
        Me.NumberPl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label17.Location = New System.Drawing.Point(148, 139)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 19)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Ø"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(47, 139)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 16)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "2X"
        '
        'CheckPl
        '
        Me.CheckPl.AutoSize = True
        Me.CheckPl.Location = New System.Drawing.Point(15, 111)
        Me.CheckPl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckPl.Name = "CheckPl"
        Me.CheckPl.Size = New System.Drawing.Size(216, 20)
        Me.CheckPl.TabIndex = 7
        Me.CheckPl.Text = "Αναγραφή πλευρικών οπλισμών"
        Me.CheckPl.UseVisualStyleBackColor = True
        '
        'CommentDn
        '
        Me.CommentDn.FormattingEnabled = True
        Me.CommentDn.Location = New System.Drawing.Point(273, 78)
        Me.CommentDn.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommentDn.Name = "CommentDn"
        Me.CommentDn.Size = New System.Drawing.Size(104, 24)
        Me.CommentDn.TabIndex = 6
        '
        'CommentUp
        '
        Me.CommentUp.FormattingEnabled = True
        Me.CommentUp.Location = New System.Drawing.Point(273, 44)
        Me.CommentUp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommentUp.Name = "CommentUp"
        Me.CommentUp.Size = New System.Drawing.Size(104, 24)
        Me.CommentUp.TabIndex = 3
        '
        'DiamDn
        '
        Me.DiamDn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiamDn.FormattingEnabled = True
        Me.DiamDn.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18", "20", "22", "25", "28", "30", "32"})
        Me.DiamDn.Location = New System.Drawing.Point(180, 78)
        Me.DiamDn.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DiamDn.Name = "DiamDn"
        Me.DiamDn.Size = New System.Drawing.Size(61, 24)
        Me.DiamDn.TabIndex = 5
        '
        'NumberDn
        '
        Me.NumberDn.Location = New System.Drawing.Point(81, 78)
        Me.NumberDn.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NumberDn.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumberDn.Name = "NumberDn"
        Me.NumberDn.Size = New System.Drawing.Size(59, 22)
        Me.NumberDn.TabIndex = 4
        Me.NumberDn.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'DiamUp
        '
        Me.DiamUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiamUp.FormattingEnabled = True
        Me.DiamUp.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18", "20", "22", "25", "28", "30", "32"})
        Me.DiamUp.Location = New System.Drawing.Point(180, 44)
        Me.DiamUp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DiamUp.Name = "DiamUp"
        Me.DiamUp.Size = New System.Drawing.Size(61, 24)
        Me.DiamUp.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.Location = New System.Drawing.Point(148, 81)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 19)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ø"
        '
        'NumberUp
        '
        Me.NumberUp.Location = New System.Drawing.Point(81, 44)
        Me.NumberUp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NumberUp.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumberUp.Name = "NumberUp"
        Me.NumberUp.Size = New System.Drawing.Size(59, 22)
        Me.NumberUp.TabIndex = 1
        Me.NumberUp.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 81)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Κάτω:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label5.Location = New System.Drawing.Point(148, 48)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 19)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Ø"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 48)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Επάνω:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(296, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Σχόλιο"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(179, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Διάμετρος"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(83, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Πλήθος"
        '
        'CheckStir
        '
        Me.CheckStir.AutoSize = True
        Me.CheckStir.Location = New System.Drawing.Point(440, 186)
        Me.CheckStir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckStir.Name = "CheckStir"
        Me.CheckStir.Size = New System.Drawing.Size(166, 20)
        Me.CheckStir.TabIndex = 2
        Me.CheckStir.Text = "Αναγραφή συνδετήρων"
        Me.CheckStir.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.CommentStir)
        Me.Frame2.Controls.Add(Me.DistStir)
        Me.Frame2.Controls.Add(Me.StirItems)
        Me.Frame2.Controls.Add(Me.DiamStir)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Location = New System.Drawing.Point(447, 214)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame2.Size = New System.Drawing.Size(389, 92)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Στοιχεία συνδετήρων"
        '
        'CommentStir
        '
        Me.CommentStir.Location = New System.Drawing.Point(287, 55)
        Me.CommentStir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommentStir.Name = "CommentStir"
        Me.CommentStir.Size = New System.Drawing.Size(89, 22)
        Me.CommentStir.TabIndex = 10
        '
        'DistStir
        '
        Me.DistStir.Location = New System.Drawing.Point(211, 55)
        Me.DistStir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DistStir.Name = "DistStir"
        Me.DistStir.Size = New System.Drawing.Size(60, 22)
        Me.DistStir.TabIndex = 9
        '
        'StirItems
        '
        Me.StirItems.Location = New System.Drawing.Point(16, 55)
        Me.StirItems.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StirItems.Name = "StirItems"
        Me.StirItems.Size = New System.Drawing.Size(60, 22)
        Me.StirItems.TabIndex = 7
        '
        'DiamStir
        '
        Me.DiamStir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiamStir.FormattingEnabled = True
        Me.DiamStir.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18", "20", "22", "25", "28", "30", "32"})
        Me.DiamStir.Location = New System.Drawing.Point(121, 55)
        Me.DiamStir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DiamStir.Name = "DiamStir"
        Me.DiamStir.Size = New System.Drawing.Size(61, 24)
        Me.DiamStir.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label13.Location = New System.Drawing.Point(192, 59)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 19)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "/"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label12.Location = New System.Drawing.Point(85, 59)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 19)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "ΣØ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(307, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Σχόλιο"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(199, 25)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Απόσταση"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(111, 25)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Διάμετρος"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 25)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Πλήθος"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.CommonComment)
        Me.Frame3.Controls.Add(Me.OneComment)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Controls.Add(Me.PlusChar)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.OneLine)
        Me.Frame3.Controls.Add(Me.TwoLines)
        Me.Frame3.Location = New System.Drawing.Point(13, 318)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame3.Size = New System.Drawing.Size(504, 137)
        Me.Frame3.TabIndex = 4
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Τρόπος αναγραφής οπλισμών"
        '
        'CommonComment
        '
        Me.CommonComment.FormattingEnabled = True
        Me.CommonComment.Location = New System.Drawing.Point(337, 102)
        Me.CommonComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CommonComment.Name = "CommonComment"
        Me.CommonComment.Size = New System.Drawing.Size(151, 24)
        Me.CommonComment.TabIndex = 6
        '
        'OneComment
        '
        Me.OneComment.AutoSize = True
        Me.OneComment.Location = New System.Drawing.Point(44, 106)
        Me.OneComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OneComment.Name = "OneComment"
        Me.OneComment.Size = New System.Drawing.Size(232, 20)
        Me.OneComment.TabIndex = 5
        Me.OneComment.Text = " να αναγράφεται ένα κοινό σχόλιο:"
        Me.OneComment.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 82)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(249, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Εάν οι οπλισμοί επάνω και κάτω είναι ίδιοι"
        '
        'PlusChar
        '
        Me.PlusChar.Location = New System.Drawing.Point(423, 57)
        Me.PlusChar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PlusChar.Name = "PlusChar"
        Me.PlusChar.Size = New System.Drawing.Size(63, 22)
        Me.PlusChar.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(209, 59)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Σύμβολο μεταξύ οπλισμών:"
        '
        'OneLine
        '
        Me.OneLine.AutoSize = True
        Me.OneLine.Location = New System.Drawing.Point(17, 57)
        Me.OneLine.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OneLine.Name = "OneLine"
        Me.OneLine.Size = New System.Drawing.Size(110, 20)
        Me.OneLine.TabIndex = 1
        Me.OneLine.TabStop = True
        Me.OneLine.Text = "Σε μία γραμμή"
        Me.OneLine.UseVisualStyleBackColor = True
        '
        'TwoLines
        '
        Me.TwoLines.AutoSize = True
        Me.TwoLines.Location = New System.Drawing.Point(17, 28)
        Me.TwoLines.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TwoLines.Name = "TwoLines"
        Me.TwoLines.Size = New System.Drawing.Size(250, 20)
        Me.TwoLines.TabIndex = 0
        Me.TwoLines.TabStop = True
        Me.TwoLines.Text = "Σε δύο ξεχωριστές γραμμές κειμένου"
        Me.TwoLines.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RfInside)
        Me.GroupBox2.Controls.Add(Me.RfPos)
        Me.GroupBox2.Location = New System.Drawing.Point(529, 321)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(307, 89)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Τοποθέτηση οπλισμών"
        '
        'RfInside
        '
        Me.RfInside.AutoSize = True
        Me.RfInside.Location = New System.Drawing.Point(16, 64)
        Me.RfInside.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RfInside.Name = "RfInside"
        Me.RfInside.Size = New System.Drawing.Size(240, 20)
        Me.RfInside.TabIndex = 1
        Me.RfInside.Text = "Αναγραφή οπλισμών μέσα στη δοκό"
        Me.RfInside.UseVisualStyleBackColor = True
        '
        'RfPos
        '
        Me.RfPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RfPos.FormattingEnabled = True
        Me.RfPos.Location = New System.Drawing.Point(12, 26)
        Me.RfPos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RfPos.Name = "RfPos"
        Me.RfPos.Size = New System.Drawing.Size(277, 24)
        Me.RfPos.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(541, 418)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(177, 16)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Τα σχόλια θα τοποθετούνται"
        '
        'ComFront
        '
        Me.ComFront.AutoSize = True
        Me.ComFront.Location = New System.Drawing.Point(543, 438)
        Me.ComFront.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComFront.Name = "ComFront"
        Me.ComFront.Size = New System.Drawing.Size(85, 20)
        Me.ComFront.TabIndex = 7
        Me.ComFront.TabStop = True
        Me.ComFront.Text = "Μπροστά"
        Me.ComFront.UseVisualStyleBackColor = True
        '
        'ComBack
        '
        Me.ComBack.AutoSize = True
        Me.ComBack.Location = New System.Drawing.Point(677, 438)
        Me.ComBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComBack.Name = "ComBack"
        Me.ComBack.Size = New System.Drawing.Size(57, 20)
        Me.ComBack.TabIndex = 7
        Me.ComBack.TabStop = True
        Me.ComBack.Text = "Πίσω"
        Me.ComBack.UseVisualStyleBackColor = True
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(716, 475)
        Me.Help.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(120, 30)
        Me.Help.TabIndex = 39
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(540, 475)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Cancel.TabIndex = 38
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(195, 475)
        Me.OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(120, 30)
        Me.OK.TabIndex = 40
        Me.OK.Text = "Σχεδίαση"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Back
        '
        Me.Back.Location = New System.Drawing.Point(17, 475)
        Me.Back.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Back.Name = "Back"
        Me.Back.Size = New System.Drawing.Size(120, 30)
        Me.Back.TabIndex = 40
        Me.Back.Text = "<< Πίσω"
        Me.Back.UseVisualStyleBackColor = True
        '
        'StirPykn
        '
        Me.StirPykn.Location = New System.Drawing.Point(367, 475)
        Me.StirPykn.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StirPykn.Name = "StirPykn"
        Me.StirPykn.Size = New System.Drawing.Size(120, 30)
        Me.StirPykn.TabIndex = 40
        Me.StirPykn.Text = "Πυκνώσεις >>"
        Me.StirPykn.UseVisualStyleBackColor = True
        '
        'Stirrups
        '
        Me.Stirrups.AutoSize = True
        Me.Stirrups.BackColor = System.Drawing.Color.Black
        Me.Stirrups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Stirrups.ForeColor = System.Drawing.Color.Lime
        Me.Stirrups.Location = New System.Drawing.Point(169, 194)
        Me.Stirrups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stirrups.Name = "Stirrups"
        Me.Stirrups.Size = New System.Drawing.Size(73, 20)
        Me.Stirrups.TabIndex = 41
        Me.Stirrups.Text = "ΣΦ10/15"
        Me.Stirrups.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReinfUp
        '
        Me.ReinfUp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReinfUp.AutoSize = True
        Me.ReinfUp.BackColor = System.Drawing.Color.Black
        Me.ReinfUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReinfUp.ForeColor = System.Drawing.Color.Lime
        Me.ReinfUp.Location = New System.Drawing.Point(167, 89)
        Me.ReinfUp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ReinfUp.Name = "ReinfUp"
        Me.ReinfUp.Size = New System.Drawing.Size(84, 20)
        Me.ReinfUp.TabIndex = 41
        Me.ReinfUp.Text = "4Φ20 άνω"
        Me.ReinfUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReinfDn
        '
        Me.ReinfDn.AutoSize = True
        Me.ReinfDn.BackColor = System.Drawing.Color.Black
        Me.ReinfDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReinfDn.ForeColor = System.Drawing.Color.Lime
        Me.ReinfDn.Location = New System.Drawing.Point(160, 111)
        Me.ReinfDn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ReinfDn.Name = "ReinfDn"
        Me.ReinfDn.Size = New System.Drawing.Size(92, 20)
        Me.ReinfDn.TabIndex = 41
        Me.ReinfDn.Text = "4Φ20 κάτω"
        Me.ReinfDn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BeamName
        '
        Me.BeamName.AutoSize = True
        Me.BeamName.BackColor = System.Drawing.Color.Black
        Me.BeamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BeamName.ForeColor = System.Drawing.Color.Teal
        Me.BeamName.Location = New System.Drawing.Point(145, 150)
        Me.BeamName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeamName.Name = "BeamName"
        Me.BeamName.Size = New System.Drawing.Size(138, 29)
        Me.BeamName.TabIndex = 41
        Me.BeamName.Text = "Δ 100 25/50"
        Me.BeamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Image = My.Resources.Resources.beamrf1
        Me.PictureBox1.Location = New System.Drawing.Point(16, 10)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(416, 255)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ReinfSd
        '
        Me.ReinfSd.AutoSize = True
        Me.ReinfSd.BackColor = System.Drawing.Color.Black
        Me.ReinfSd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReinfSd.ForeColor = System.Drawing.Color.Lime
        Me.ReinfSd.Location = New System.Drawing.Point(167, 222)
        Me.ReinfSd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ReinfSd.Name = "ReinfSd"
        Me.ReinfSd.Size = New System.Drawing.Size(96, 20)
        Me.ReinfSd.TabIndex = 42
        Me.ReinfSd.Text = "2X2Φ12 πλ."
        Me.ReinfSd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReinfForm
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(852, 519)
        Me.Controls.Add(Me.ReinfSd)
        Me.Controls.Add(Me.ReinfDn)
        Me.Controls.Add(Me.ReinfUp)
        Me.Controls.Add(Me.BeamName)
        Me.Controls.Add(Me.Stirrups)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.StirPykn)
        Me.Controls.Add(Me.Back)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.ComBack)
        Me.Controls.Add(Me.ComFront)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.CheckStir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReinfForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Βήμα 2: Οπλισμοί δοκού"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumberPl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberDn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumberUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DiamUp As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CommentUp As System.Windows.Forms.ComboBox
    Friend WithEvents CommentDn As System.Windows.Forms.ComboBox
    Friend WithEvents DiamDn As System.Windows.Forms.ComboBox
    Friend WithEvents NumberDn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckStir As System.Windows.Forms.CheckBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DiamStir As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents StirItems As System.Windows.Forms.TextBox
    Friend WithEvents CommentStir As System.Windows.Forms.TextBox
    Friend WithEvents DistStir As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents TwoLines As System.Windows.Forms.RadioButton
    Friend WithEvents OneLine As System.Windows.Forms.RadioButton
    Friend WithEvents PlusChar As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents OneComment As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CommonComment As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RfPos As System.Windows.Forms.ComboBox
    Friend WithEvents RfInside As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComFront As System.Windows.Forms.RadioButton
    Friend WithEvents ComBack As System.Windows.Forms.RadioButton
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Back As System.Windows.Forms.Button
    Friend WithEvents StirPykn As System.Windows.Forms.Button
    Friend WithEvents Stirrups As System.Windows.Forms.Label
    Friend WithEvents ReinfUp As System.Windows.Forms.Label
    Friend WithEvents ReinfDn As System.Windows.Forms.Label
    Friend WithEvents BeamName As System.Windows.Forms.Label
    Friend WithEvents CheckPl As System.Windows.Forms.CheckBox
    Friend WithEvents CommentPl As System.Windows.Forms.ComboBox
    Friend WithEvents DiamPl As System.Windows.Forms.ComboBox
    Friend WithEvents NumberPl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ReinfSd As System.Windows.Forms.Label
End Class
