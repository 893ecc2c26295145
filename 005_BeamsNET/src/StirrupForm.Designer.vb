<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class StirrupForm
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
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Back = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.LStir = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.LComment = New System.Windows.Forms.TextBox()
        Me.LDist = New System.Windows.Forms.TextBox()
        Me.LItems = New System.Windows.Forms.TextBox()
        Me.LDiam = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RStir = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.RComment = New System.Windows.Forms.TextBox()
        Me.RDist = New System.Windows.Forms.TextBox()
        Me.RItems = New System.Windows.Forms.TextBox()
        Me.RDiam = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.DrawDim = New System.Windows.Forms.CheckBox()
        Me.StirPos3 = New System.Windows.Forms.RadioButton()
        Me.StirPos2 = New System.Windows.Forms.RadioButton()
        Me.StirPos1 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.RLen = New System.Windows.Forms.TextBox()
        Me.LLen = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LengthPreview = New System.Windows.Forms.Label()
        Me.HeightPreview = New System.Windows.Forms.Label()
        Me.LengthFactor = New System.Windows.Forms.TextBox()
        Me.HeightFactor = New System.Windows.Forms.TextBox()
        Me.AbsLength = New System.Windows.Forms.RadioButton()
        Me.ByLength = New System.Windows.Forms.RadioButton()
        Me.ByHeight = New System.Windows.Forms.RadioButton()
        Me.StLeft = New System.Windows.Forms.Label()
        Me.Stirrups = New System.Windows.Forms.Label()
        Me.StRight = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(643, 448)
        Me.Help.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(120, 30)
        Me.Help.TabIndex = 42
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(443, 448)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Cancel.TabIndex = 41
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Back
        '
        Me.Back.Location = New System.Drawing.Point(61, 448)
        Me.Back.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Back.Name = "Back"
        Me.Back.Size = New System.Drawing.Size(120, 30)
        Me.Back.TabIndex = 44
        Me.Back.Text = "<< Πίσω"
        Me.Back.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(251, 448)
        Me.OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(120, 30)
        Me.OK.TabIndex = 43
        Me.OK.Text = "Σχεδίαση"
        Me.OK.UseVisualStyleBackColor = True
        '
        'LStir
        '
        Me.LStir.AutoSize = True
        Me.LStir.Location = New System.Drawing.Point(11, 10)
        Me.LStir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LStir.Name = "LStir"
        Me.LStir.Size = New System.Drawing.Size(217, 20)
        Me.LStir.TabIndex = 45
        Me.LStir.Text = "Πύκνωση συνδετήρων αριστερά"
        Me.LStir.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.LComment)
        Me.Frame2.Controls.Add(Me.LDist)
        Me.Frame2.Controls.Add(Me.LItems)
        Me.Frame2.Controls.Add(Me.LDiam)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Location = New System.Drawing.Point(13, 39)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame2.Size = New System.Drawing.Size(388, 94)
        Me.Frame2.TabIndex = 46
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Στοιχεία αριστερής πύκνωσης"
        '
        'LComment
        '
        Me.LComment.Location = New System.Drawing.Point(284, 50)
        Me.LComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LComment.Name = "LComment"
        Me.LComment.Size = New System.Drawing.Size(89, 22)
        Me.LComment.TabIndex = 21
        '
        'LDist
        '
        Me.LDist.Location = New System.Drawing.Point(208, 50)
        Me.LDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LDist.Name = "LDist"
        Me.LDist.Size = New System.Drawing.Size(60, 22)
        Me.LDist.TabIndex = 20
        '
        'LItems
        '
        Me.LItems.Location = New System.Drawing.Point(13, 50)
        Me.LItems.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LItems.Name = "LItems"
        Me.LItems.Size = New System.Drawing.Size(60, 22)
        Me.LItems.TabIndex = 18
        '
        'LDiam
        '
        Me.LDiam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LDiam.FormattingEnabled = True
        Me.LDiam.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18", "20", "22", "25", "28", "30", "32"})
        Me.LDiam.Location = New System.Drawing.Point(119, 50)
        Me.LDiam.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LDiam.Name = "LDiam"
        Me.LDiam.Size = New System.Drawing.Size(61, 24)
        Me.LDiam.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label13.Location = New System.Drawing.Point(189, 54)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 19)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "/"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label12.Location = New System.Drawing.Point(83, 54)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 19)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "ΣØ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(304, 20)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Σχόλιο"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(196, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Απόσταση"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(108, 20)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Διάμετρος"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 20)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Πλήθος"
        '
        'RStir
        '
        Me.RStir.AutoSize = True
        Me.RStir.Location = New System.Drawing.Point(11, 140)
        Me.RStir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RStir.Name = "RStir"
        Me.RStir.Size = New System.Drawing.Size(194, 20)
        Me.RStir.TabIndex = 45
        Me.RStir.Text = "Πύκνωση συνδετήρων δεξιά"
        Me.RStir.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.RComment)
        Me.Frame4.Controls.Add(Me.RDist)
        Me.Frame4.Controls.Add(Me.RItems)
        Me.Frame4.Controls.Add(Me.RDiam)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.Controls.Add(Me.Label2)
        Me.Frame4.Controls.Add(Me.Label3)
        Me.Frame4.Controls.Add(Me.Label4)
        Me.Frame4.Controls.Add(Me.Label5)
        Me.Frame4.Controls.Add(Me.Label6)
        Me.Frame4.Location = New System.Drawing.Point(13, 170)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame4.Size = New System.Drawing.Size(388, 94)
        Me.Frame4.TabIndex = 46
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Στοιχεία δεξιάς πύκνωσης"
        '
        'RComment
        '
        Me.RComment.Location = New System.Drawing.Point(284, 50)
        Me.RComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RComment.Name = "RComment"
        Me.RComment.Size = New System.Drawing.Size(89, 22)
        Me.RComment.TabIndex = 25
        '
        'RDist
        '
        Me.RDist.Location = New System.Drawing.Point(208, 50)
        Me.RDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RDist.Name = "RDist"
        Me.RDist.Size = New System.Drawing.Size(60, 22)
        Me.RDist.TabIndex = 24
        '
        'RItems
        '
        Me.RItems.Location = New System.Drawing.Point(13, 50)
        Me.RItems.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RItems.Name = "RItems"
        Me.RItems.Size = New System.Drawing.Size(60, 22)
        Me.RItems.TabIndex = 22
        '
        'RDiam
        '
        Me.RDiam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RDiam.FormattingEnabled = True
        Me.RDiam.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18", "20", "22", "25", "28", "30", "32"})
        Me.RDiam.Location = New System.Drawing.Point(119, 50)
        Me.RDiam.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RDiam.Name = "RDiam"
        Me.RDiam.Size = New System.Drawing.Size(61, 24)
        Me.RDiam.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(189, 54)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 19)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "/"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New System.Drawing.Point(83, 54)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "ΣØ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(304, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Σχόλιο"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(196, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Απόσταση"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(108, 20)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Διάμετρος"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Πλήθος"
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.DrawDim)
        Me.Frame5.Controls.Add(Me.StirPos3)
        Me.Frame5.Controls.Add(Me.StirPos2)
        Me.Frame5.Controls.Add(Me.StirPos1)
        Me.Frame5.Location = New System.Drawing.Point(16, 276)
        Me.Frame5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame5.Size = New System.Drawing.Size(385, 154)
        Me.Frame5.TabIndex = 47
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Τοποθέτηση του κειμένου των πυκνώσεων"
        '
        'DrawDim
        '
        Me.DrawDim.AutoSize = True
        Me.DrawDim.Location = New System.Drawing.Point(45, 119)
        Me.DrawDim.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DrawDim.Name = "DrawDim"
        Me.DrawDim.Size = New System.Drawing.Size(147, 20)
        Me.DrawDim.TabIndex = 3
        Me.DrawDim.Text = "Σχεδίαση διάστασης"
        Me.DrawDim.UseVisualStyleBackColor = True
        '
        'StirPos3
        '
        Me.StirPos3.AutoSize = True
        Me.StirPos3.Location = New System.Drawing.Point(17, 86)
        Me.StirPos3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StirPos3.Name = "StirPos3"
        Me.StirPos3.Size = New System.Drawing.Size(273, 20)
        Me.StirPos3.TabIndex = 2
        Me.StirPos3.TabStop = True
        Me.StirPos3.Text = "Στο μέσο του μήκους της κάθε πύκνωσης"
        Me.StirPos3.UseVisualStyleBackColor = True
        '
        'StirPos2
        '
        Me.StirPos2.AutoSize = True
        Me.StirPos2.Location = New System.Drawing.Point(17, 58)
        Me.StirPos2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StirPos2.Name = "StirPos2"
        Me.StirPos2.Size = New System.Drawing.Size(186, 20)
        Me.StirPos2.TabIndex = 1
        Me.StirPos2.TabStop = True
        Me.StirPos2.Text = "Κοντά στα άκρα της δοκού"
        Me.StirPos2.UseVisualStyleBackColor = True
        '
        'StirPos1
        '
        Me.StirPos1.AutoSize = True
        Me.StirPos1.Location = New System.Drawing.Point(17, 30)
        Me.StirPos1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StirPos1.Name = "StirPos1"
        Me.StirPos1.Size = New System.Drawing.Size(256, 20)
        Me.StirPos1.TabIndex = 0
        Me.StirPos1.TabStop = True
        Me.StirPos1.Text = "Εκατέρωθεν του κειμένου στο κέντρο"
        Me.StirPos1.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.RLen)
        Me.Frame3.Controls.Add(Me.LLen)
        Me.Frame3.Controls.Add(Me.Label17)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.LengthPreview)
        Me.Frame3.Controls.Add(Me.HeightPreview)
        Me.Frame3.Controls.Add(Me.LengthFactor)
        Me.Frame3.Controls.Add(Me.HeightFactor)
        Me.Frame3.Controls.Add(Me.AbsLength)
        Me.Frame3.Controls.Add(Me.ByLength)
        Me.Frame3.Controls.Add(Me.ByHeight)
        Me.Frame3.Location = New System.Drawing.Point(421, 11)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Frame3.Size = New System.Drawing.Size(425, 252)
        Me.Frame3.TabIndex = 48
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Τρόπος υπολογισμού μήκους πυκνώσεων"
        '
        'RLen
        '
        Me.RLen.Location = New System.Drawing.Point(303, 187)
        Me.RLen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RLen.Name = "RLen"
        Me.RLen.Size = New System.Drawing.Size(72, 22)
        Me.RLen.TabIndex = 31
        '
        'LLen
        '
        Me.LLen.Location = New System.Drawing.Point(303, 153)
        Me.LLen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LLen.Name = "LLen"
        Me.LLen.Size = New System.Drawing.Size(72, 22)
        Me.LLen.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(48, 192)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(176, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Μήκος δεξιάς  πύκνωσης (m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(48, 158)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(196, 16)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Μήκος αριστερής πύκνωσης (m)"
        '
        'LengthPreview
        '
        Me.LengthPreview.AutoSize = True
        Me.LengthPreview.Location = New System.Drawing.Point(313, 79)
        Me.LengthPreview.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LengthPreview.Name = "LengthPreview"
        Me.LengthPreview.Size = New System.Drawing.Size(53, 16)
        Me.LengthPreview.TabIndex = 4
        Me.LengthPreview.Text = "(πχ. L/4)"
        '
        'HeightPreview
        '
        Me.HeightPreview.AutoSize = True
        Me.HeightPreview.Location = New System.Drawing.Point(313, 37)
        Me.HeightPreview.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HeightPreview.Name = "HeightPreview"
        Me.HeightPreview.Size = New System.Drawing.Size(57, 16)
        Me.HeightPreview.TabIndex = 4
        Me.HeightPreview.Text = "(πχ. 2*D)"
        '
        'LengthFactor
        '
        Me.LengthFactor.Location = New System.Drawing.Point(221, 75)
        Me.LengthFactor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LengthFactor.Name = "LengthFactor"
        Me.LengthFactor.Size = New System.Drawing.Size(61, 22)
        Me.LengthFactor.TabIndex = 3
        '
        'HeightFactor
        '
        Me.HeightFactor.Location = New System.Drawing.Point(221, 33)
        Me.HeightFactor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.HeightFactor.Name = "HeightFactor"
        Me.HeightFactor.Size = New System.Drawing.Size(61, 22)
        Me.HeightFactor.TabIndex = 3
        '
        'AbsLength
        '
        Me.AbsLength.AutoSize = True
        Me.AbsLength.Location = New System.Drawing.Point(21, 121)
        Me.AbsLength.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AbsLength.Name = "AbsLength"
        Me.AbsLength.Size = New System.Drawing.Size(151, 20)
        Me.AbsLength.TabIndex = 2
        Me.AbsLength.TabStop = True
        Me.AbsLength.Text = "Συγκεκριμένο μήκος"
        Me.AbsLength.UseVisualStyleBackColor = True
        '
        'ByLength
        '
        Me.ByLength.AutoSize = True
        Me.ByLength.Location = New System.Drawing.Point(20, 79)
        Me.ByLength.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ByLength.Name = "ByLength"
        Me.ByLength.Size = New System.Drawing.Size(153, 20)
        Me.ByLength.TabIndex = 1
        Me.ByLength.TabStop = True
        Me.ByLength.Text = "Με βάση το μήκος (L)"
        Me.ByLength.UseVisualStyleBackColor = True
        '
        'ByHeight
        '
        Me.ByHeight.AutoSize = True
        Me.ByHeight.Location = New System.Drawing.Point(21, 34)
        Me.ByHeight.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ByHeight.Name = "ByHeight"
        Me.ByHeight.Size = New System.Drawing.Size(151, 20)
        Me.ByHeight.TabIndex = 0
        Me.ByHeight.TabStop = True
        Me.ByHeight.Text = "Με βάση το ύψος (D)"
        Me.ByHeight.UseVisualStyleBackColor = True
        '
        'StLeft
        '
        Me.StLeft.AutoSize = True
        Me.StLeft.BackColor = System.Drawing.Color.Black
        Me.StLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StLeft.ForeColor = System.Drawing.Color.Lime
        Me.StLeft.Location = New System.Drawing.Point(453, 363)
        Me.StLeft.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StLeft.Name = "StLeft"
        Me.StLeft.Size = New System.Drawing.Size(86, 20)
        Me.StLeft.TabIndex = 50
        Me.StLeft.Text = "ΣΦ10/12.5"
        Me.StLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stirrups
        '
        Me.Stirrups.AutoSize = True
        Me.Stirrups.BackColor = System.Drawing.Color.Black
        Me.Stirrups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Stirrups.ForeColor = System.Drawing.Color.Lime
        Me.Stirrups.Location = New System.Drawing.Point(608, 363)
        Me.Stirrups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Stirrups.Name = "Stirrups"
        Me.Stirrups.Size = New System.Drawing.Size(73, 20)
        Me.Stirrups.TabIndex = 50
        Me.Stirrups.Text = "ΣΦ10/15"
        Me.Stirrups.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StRight
        '
        Me.StRight.AutoSize = True
        Me.StRight.BackColor = System.Drawing.Color.Black
        Me.StRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StRight.ForeColor = System.Drawing.Color.Lime
        Me.StRight.Location = New System.Drawing.Point(731, 363)
        Me.StRight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StRight.Name = "StRight"
        Me.StRight.Size = New System.Drawing.Size(86, 20)
        Me.StRight.TabIndex = 50
        Me.StRight.Text = "ΣΦ10/12.5"
        Me.StRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Image = My.Resources.Resources.bmrfposd
        Me.PictureBox1.Location = New System.Drawing.Point(432, 276)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(413, 153)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'StirrupForm
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(860, 492)
        Me.Controls.Add(Me.StRight)
        Me.Controls.Add(Me.Stirrups)
        Me.Controls.Add(Me.StLeft)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.RStir)
        Me.Controls.Add(Me.LStir)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Back)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StirrupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Βήμα 3: Πυκνώσεις συνδετήρων δοκού"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Help As Button
    Friend WithEvents Cancel As Button
    Friend WithEvents Back As Button
    Friend WithEvents OK As Button
    Friend WithEvents LStir As CheckBox
    Friend WithEvents Frame2 As GroupBox
    Friend WithEvents LComment As TextBox
    Friend WithEvents LDist As TextBox
    Friend WithEvents LItems As TextBox
    Friend WithEvents LDiam As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents RStir As CheckBox
    Friend WithEvents Frame4 As GroupBox
    Friend WithEvents RComment As TextBox
    Friend WithEvents RDist As TextBox
    Friend WithEvents RItems As TextBox
    Friend WithEvents RDiam As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Frame5 As GroupBox
    Friend WithEvents StirPos2 As RadioButton
    Friend WithEvents StirPos1 As RadioButton
    Friend WithEvents StirPos3 As RadioButton
    Friend WithEvents DrawDim As CheckBox
    Friend WithEvents Frame3 As GroupBox
    Friend WithEvents ByHeight As RadioButton
    Friend WithEvents AbsLength As RadioButton
    Friend WithEvents ByLength As RadioButton
    Friend WithEvents HeightPreview As Label
    Friend WithEvents HeightFactor As TextBox
    Friend WithEvents LengthPreview As Label
    Friend WithEvents LengthFactor As TextBox
    Friend WithEvents LLen As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents RLen As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents StLeft As Label
    Friend WithEvents Stirrups As Label
    Friend WithEvents StRight As Label
End Class
