<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Page1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Secy = New System.Windows.Forms.RadioButton()
        Me.Secx = New System.Windows.Forms.RadioButton()
        Me.Section = New System.Windows.Forms.CheckBox()
        Me.BlockImage = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Snum = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PlOptions = New System.Windows.Forms.Button()
        Me.PlastType = New System.Windows.Forms.Button()
        Me.PlTypeNo = New System.Windows.Forms.ComboBox()
        Me.PlText = New System.Windows.Forms.Label()
        Me.h2 = New System.Windows.Forms.TextBox()
        Me.h1 = New System.Windows.Forms.TextBox()
        Me.htot = New System.Windows.Forms.TextBox()
        Me.Slabtext = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.sby2 = New System.Windows.Forms.TextBox()
        Me.sby1 = New System.Windows.Forms.TextBox()
        Me.cUp = New System.Windows.Forms.Label()
        Me.cDown = New System.Windows.Forms.Label()
        Me.sbydiv = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.byText = New System.Windows.Forms.Label()
        Me.ny = New System.Windows.Forms.NumericUpDown()
        Me.by = New System.Windows.Forms.TextBox()
        Me.opy = New System.Windows.Forms.TextBox()
        Me.byl = New System.Windows.Forms.CheckBox()
        Me.nyl = New System.Windows.Forms.CheckBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.sbx2 = New System.Windows.Forms.TextBox()
        Me.sbx1 = New System.Windows.Forms.TextBox()
        Me.cRight = New System.Windows.Forms.Label()
        Me.cLeft = New System.Windows.Forms.Label()
        Me.sbxdiv = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bxText = New System.Windows.Forms.Label()
        Me.nx = New System.Windows.Forms.NumericUpDown()
        Me.bx = New System.Windows.Forms.TextBox()
        Me.opx = New System.Windows.Forms.TextBox()
        Me.bxl = New System.Windows.Forms.CheckBox()
        Me.nxl = New System.Windows.Forms.CheckBox()
        Me.Page2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Ucs = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Blocks = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SlabCut = New System.Windows.Forms.CheckBox()
        Me.SlabD = New System.Windows.Forms.CheckBox()
        Me.Slab = New System.Windows.Forms.CheckBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.DStyle = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Dims = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.Page1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.ny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.nx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(329, 444)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 39
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(221, 444)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 38
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(113, 444)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 40
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Page1)
        Me.TabControl1.Controls.Add(Me.Page2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(502, 428)
        Me.TabControl1.TabIndex = 41
        '
        'Page1
        '
        Me.Page1.BackColor = System.Drawing.SystemColors.Control
        Me.Page1.Controls.Add(Me.Label8)
        Me.Page1.Controls.Add(Me.Secy)
        Me.Page1.Controls.Add(Me.Secx)
        Me.Page1.Controls.Add(Me.Section)
        Me.Page1.Controls.Add(Me.BlockImage)
        Me.Page1.Controls.Add(Me.Label7)
        Me.Page1.Controls.Add(Me.Snum)
        Me.Page1.Controls.Add(Me.Label6)
        Me.Page1.Controls.Add(Me.GroupBox1)
        Me.Page1.Controls.Add(Me.Frame2)
        Me.Page1.Controls.Add(Me.Frame1)
        Me.Page1.Location = New System.Drawing.Point(4, 22)
        Me.Page1.Name = "Page1"
        Me.Page1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page1.Size = New System.Drawing.Size(494, 402)
        Me.Page1.TabIndex = 0
        Me.Page1.Text = "Στοιχεία πλάκας"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(337, 383)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Όλες οι διαστάσεις σε cm"
        '
        'Secy
        '
        Me.Secy.AutoSize = True
        Me.Secy.Location = New System.Drawing.Point(381, 350)
        Me.Secy.Name = "Secy"
        Me.Secy.Size = New System.Drawing.Size(65, 17)
        Me.Secy.TabIndex = 7
        Me.Secy.TabStop = True
        Me.Secy.Text = " Κατά Υ"
        Me.Secy.UseVisualStyleBackColor = True
        '
        'Secx
        '
        Me.Secx.AutoSize = True
        Me.Secx.Location = New System.Drawing.Point(294, 350)
        Me.Secx.Name = "Secx"
        Me.Secx.Size = New System.Drawing.Size(64, 17)
        Me.Secx.TabIndex = 7
        Me.Secx.TabStop = True
        Me.Secx.Text = " Κατά X"
        Me.Secx.UseVisualStyleBackColor = True
        '
        'Section
        '
        Me.Section.AutoSize = True
        Me.Section.Location = New System.Drawing.Point(269, 328)
        Me.Section.Name = "Section"
        Me.Section.Size = New System.Drawing.Size(176, 17)
        Me.Section.TabIndex = 24
        Me.Section.Text = "Σχεδίαση τομής στην κάτοψη"
        Me.Section.UseVisualStyleBackColor = True
        '
        'BlockImage
        '
        Me.BlockImage.BackColor = System.Drawing.Color.Black
        Me.BlockImage.Image = My.Resources.Resources.p4
        Me.BlockImage.Location = New System.Drawing.Point(169, 328)
        Me.BlockImage.Name = "BlockImage"
        Me.BlockImage.Size = New System.Drawing.Size(83, 68)
        Me.BlockImage.TabIndex = 5
        Me.BlockImage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.BlockImage, "Πατήστε το κουμπί για να αλλάξετε σύμβολο πλάκας")
        Me.BlockImage.UseCompatibleTextRendering = True
        Me.BlockImage.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 368)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Επιλογή συμβόλου πλάκας:"
        '
        'Snum
        '
        Me.Snum.Location = New System.Drawing.Point(114, 339)
        Me.Snum.Name = "Snum"
        Me.Snum.Size = New System.Drawing.Size(40, 20)
        Me.Snum.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 341)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Αριθμός πλάκας"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PlOptions)
        Me.GroupBox1.Controls.Add(Me.PlastType)
        Me.GroupBox1.Controls.Add(Me.PlTypeNo)
        Me.GroupBox1.Controls.Add(Me.PlText)
        Me.GroupBox1.Controls.Add(Me.h2)
        Me.GroupBox1.Controls.Add(Me.h1)
        Me.GroupBox1.Controls.Add(Me.htot)
        Me.GroupBox1.Controls.Add(Me.Slabtext)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Image1)
        Me.GroupBox1.Location = New System.Drawing.Point(260, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 307)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Τύπος πλάκας"
        '
        'PlOptions
        '
        Me.PlOptions.Location = New System.Drawing.Point(123, 277)
        Me.PlOptions.Name = "PlOptions"
        Me.PlOptions.Size = New System.Drawing.Size(93, 24)
        Me.PlOptions.TabIndex = 5
        Me.PlOptions.Text = "Επιλογές..."
        Me.PlOptions.UseVisualStyleBackColor = True
        '
        'PlastType
        '
        Me.PlastType.Location = New System.Drawing.Point(9, 277)
        Me.PlastType.Name = "PlastType"
        Me.PlastType.Size = New System.Drawing.Size(108, 24)
        Me.PlastType.TabIndex = 5
        Me.PlastType.Text = "Πλαστικότυποι..."
        Me.PlastType.UseVisualStyleBackColor = True
        '
        'PlTypeNo
        '
        Me.PlTypeNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PlTypeNo.FormattingEnabled = True
        Me.PlTypeNo.Location = New System.Drawing.Point(168, 251)
        Me.PlTypeNo.Name = "PlTypeNo"
        Me.PlTypeNo.Size = New System.Drawing.Size(48, 21)
        Me.PlTypeNo.TabIndex = 23
        '
        'PlText
        '
        Me.PlText.AutoSize = True
        Me.PlText.Location = New System.Drawing.Point(6, 254)
        Me.PlText.Name = "PlText"
        Me.PlText.Size = New System.Drawing.Size(115, 13)
        Me.PlText.TabIndex = 3
        Me.PlText.Text = "Τύπος πλαστικότυπου"
        '
        'h2
        '
        Me.h2.Location = New System.Drawing.Point(168, 226)
        Me.h2.Name = "h2"
        Me.h2.Size = New System.Drawing.Size(48, 20)
        Me.h2.TabIndex = 22
        '
        'h1
        '
        Me.h1.Location = New System.Drawing.Point(168, 200)
        Me.h1.Name = "h1"
        Me.h1.Size = New System.Drawing.Size(48, 20)
        Me.h1.TabIndex = 21
        '
        'htot
        '
        Me.htot.Location = New System.Drawing.Point(168, 176)
        Me.htot.Name = "htot"
        Me.htot.Size = New System.Drawing.Size(48, 20)
        Me.htot.TabIndex = 20
        '
        'Slabtext
        '
        Me.Slabtext.AutoSize = True
        Me.Slabtext.Location = New System.Drawing.Point(6, 228)
        Me.Slabtext.Name = "Slabtext"
        Me.Slabtext.Size = New System.Drawing.Size(107, 13)
        Me.Slabtext.TabIndex = 1
        Me.Slabtext.Text = "Πάχος κάτω πλάκας"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Πάχος επάνω πλάκας"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Συνολικό πάχος πλάκας"
        '
        'Image1
        '
        Me.Image1.Image = My.Resources.Resources.Zoel1
        Me.Image1.Location = New System.Drawing.Point(6, 17)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(210, 151)
        Me.Image1.TabIndex = 0
        Me.Image1.Text = "Button1"
        Me.Image1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.Image1, "Πατήστε την εικόνα για να αλλάξετε τύπο πλάκας")
        Me.Image1.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.sby2)
        Me.Frame2.Controls.Add(Me.sby1)
        Me.Frame2.Controls.Add(Me.cUp)
        Me.Frame2.Controls.Add(Me.cDown)
        Me.Frame2.Controls.Add(Me.sbydiv)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.byText)
        Me.Frame2.Controls.Add(Me.ny)
        Me.Frame2.Controls.Add(Me.by)
        Me.Frame2.Controls.Add(Me.opy)
        Me.Frame2.Controls.Add(Me.byl)
        Me.Frame2.Controls.Add(Me.nyl)
        Me.Frame2.Location = New System.Drawing.Point(8, 168)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(244, 152)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Στοιχεία κατά Y"
        '
        'sby2
        '
        Me.sby2.Enabled = False
        Me.sby2.Location = New System.Drawing.Point(182, 122)
        Me.sby2.Name = "sby2"
        Me.sby2.Size = New System.Drawing.Size(51, 20)
        Me.sby2.TabIndex = 10
        '
        'sby1
        '
        Me.sby1.Location = New System.Drawing.Point(72, 122)
        Me.sby1.Name = "sby1"
        Me.sby1.Size = New System.Drawing.Size(51, 20)
        Me.sby1.TabIndex = 16
        '
        'cUp
        '
        Me.cUp.AutoSize = True
        Me.cUp.Location = New System.Drawing.Point(141, 125)
        Me.cUp.Name = "cUp"
        Me.cUp.Size = New System.Drawing.Size(35, 13)
        Me.cUp.TabIndex = 9
        Me.cUp.Text = "Πάνω"
        '
        'cDown
        '
        Me.cDown.AutoSize = True
        Me.cDown.Location = New System.Drawing.Point(11, 125)
        Me.cDown.Name = "cDown"
        Me.cDown.Size = New System.Drawing.Size(34, 13)
        Me.cDown.TabIndex = 9
        Me.cDown.Text = "Κάτω"
        '
        'sbydiv
        '
        Me.sbydiv.AutoSize = True
        Me.sbydiv.Location = New System.Drawing.Point(141, 99)
        Me.sbydiv.Name = "sbydiv"
        Me.sbydiv.Size = New System.Drawing.Size(92, 17)
        Me.sbydiv.TabIndex = 17
        Me.sbydiv.Text = " Ισομοίρασμα"
        Me.sbydiv.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Συμπαγείς Ζώνες: "
        '
        'byText
        '
        Me.byText.AutoSize = True
        Me.byText.Location = New System.Drawing.Point(33, 76)
        Me.byText.Name = "byText"
        Me.byText.Size = New System.Drawing.Size(102, 13)
        Me.byText.TabIndex = 6
        Me.byText.Text = "Πλάτος διαδοκίδας"
        '
        'ny
        '
        Me.ny.Location = New System.Drawing.Point(170, 20)
        Me.ny.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ny.Name = "ny"
        Me.ny.Size = New System.Drawing.Size(51, 20)
        Me.ny.TabIndex = 13
        Me.ny.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ny.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'by
        '
        Me.by.Location = New System.Drawing.Point(170, 72)
        Me.by.Name = "by"
        Me.by.Size = New System.Drawing.Size(52, 20)
        Me.by.TabIndex = 15
        '
        'opy
        '
        Me.opy.Location = New System.Drawing.Point(170, 46)
        Me.opy.Name = "opy"
        Me.opy.Size = New System.Drawing.Size(52, 20)
        Me.opy.TabIndex = 14
        '
        'byl
        '
        Me.byl.AutoSize = True
        Me.byl.Location = New System.Drawing.Point(11, 48)
        Me.byl.Name = "byl"
        Me.byl.Size = New System.Drawing.Size(125, 17)
        Me.byl.TabIndex = 12
        Me.byl.Text = "Πλάτος ανοίγματος"
        Me.byl.UseVisualStyleBackColor = True
        '
        'nyl
        '
        Me.nyl.AutoSize = True
        Me.nyl.Location = New System.Drawing.Point(11, 22)
        Me.nyl.Name = "nyl"
        Me.nyl.Size = New System.Drawing.Size(126, 17)
        Me.nyl.TabIndex = 11
        Me.nyl.Text = "Πλήθος ανοιγμάτων"
        Me.nyl.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.sbx2)
        Me.Frame1.Controls.Add(Me.sbx1)
        Me.Frame1.Controls.Add(Me.cRight)
        Me.Frame1.Controls.Add(Me.cLeft)
        Me.Frame1.Controls.Add(Me.sbxdiv)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.bxText)
        Me.Frame1.Controls.Add(Me.nx)
        Me.Frame1.Controls.Add(Me.bx)
        Me.Frame1.Controls.Add(Me.opx)
        Me.Frame1.Controls.Add(Me.bxl)
        Me.Frame1.Controls.Add(Me.nxl)
        Me.Frame1.Location = New System.Drawing.Point(8, 10)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(244, 152)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Στοιχεία κατά X"
        '
        'sbx2
        '
        Me.sbx2.Enabled = False
        Me.sbx2.Location = New System.Drawing.Point(182, 122)
        Me.sbx2.Name = "sbx2"
        Me.sbx2.Size = New System.Drawing.Size(51, 20)
        Me.sbx2.TabIndex = 10
        '
        'sbx1
        '
        Me.sbx1.Location = New System.Drawing.Point(72, 122)
        Me.sbx1.Name = "sbx1"
        Me.sbx1.Size = New System.Drawing.Size(51, 20)
        Me.sbx1.TabIndex = 10
        '
        'cRight
        '
        Me.cRight.AutoSize = True
        Me.cRight.Location = New System.Drawing.Point(141, 125)
        Me.cRight.Name = "cRight"
        Me.cRight.Size = New System.Drawing.Size(35, 13)
        Me.cRight.TabIndex = 9
        Me.cRight.Text = "Δεξιά"
        '
        'cLeft
        '
        Me.cLeft.AutoSize = True
        Me.cLeft.Location = New System.Drawing.Point(11, 125)
        Me.cLeft.Name = "cLeft"
        Me.cLeft.Size = New System.Drawing.Size(55, 13)
        Me.cLeft.TabIndex = 9
        Me.cLeft.Text = "Αριστερά"
        '
        'sbxdiv
        '
        Me.sbxdiv.AutoSize = True
        Me.sbxdiv.Location = New System.Drawing.Point(141, 99)
        Me.sbxdiv.Name = "sbxdiv"
        Me.sbxdiv.Size = New System.Drawing.Size(92, 17)
        Me.sbxdiv.TabIndex = 8
        Me.sbxdiv.Text = " Ισομοίρασμα"
        Me.sbxdiv.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Συμπαγείς Ζώνες: "
        '
        'bxText
        '
        Me.bxText.AutoSize = True
        Me.bxText.Location = New System.Drawing.Point(33, 76)
        Me.bxText.Name = "bxText"
        Me.bxText.Size = New System.Drawing.Size(102, 13)
        Me.bxText.TabIndex = 6
        Me.bxText.Text = "Πλάτος διαδοκίδας"
        '
        'nx
        '
        Me.nx.Location = New System.Drawing.Point(170, 20)
        Me.nx.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nx.Name = "nx"
        Me.nx.Size = New System.Drawing.Size(51, 20)
        Me.nx.TabIndex = 3
        Me.nx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nx.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'bx
        '
        Me.bx.Location = New System.Drawing.Point(170, 72)
        Me.bx.Name = "bx"
        Me.bx.Size = New System.Drawing.Size(52, 20)
        Me.bx.TabIndex = 5
        '
        'opx
        '
        Me.opx.Location = New System.Drawing.Point(170, 46)
        Me.opx.Name = "opx"
        Me.opx.Size = New System.Drawing.Size(52, 20)
        Me.opx.TabIndex = 4
        '
        'bxl
        '
        Me.bxl.AutoSize = True
        Me.bxl.Location = New System.Drawing.Point(11, 48)
        Me.bxl.Name = "bxl"
        Me.bxl.Size = New System.Drawing.Size(125, 17)
        Me.bxl.TabIndex = 2
        Me.bxl.Text = "Πλάτος ανοίγματος"
        Me.bxl.UseVisualStyleBackColor = True
        '
        'nxl
        '
        Me.nxl.AutoSize = True
        Me.nxl.Location = New System.Drawing.Point(11, 22)
        Me.nxl.Name = "nxl"
        Me.nxl.Size = New System.Drawing.Size(126, 17)
        Me.nxl.TabIndex = 1
        Me.nxl.Text = "Πλήθος ανοιγμάτων"
        Me.nxl.UseVisualStyleBackColor = True
        '
        'Page2
        '
        Me.Page2.BackColor = System.Drawing.SystemColors.Control
        Me.Page2.Controls.Add(Me.GroupBox3)
        Me.Page2.Controls.Add(Me.GroupBox2)
        Me.Page2.Location = New System.Drawing.Point(4, 22)
        Me.Page2.Name = "Page2"
        Me.Page2.Padding = New System.Windows.Forms.Padding(3)
        Me.Page2.Size = New System.Drawing.Size(494, 402)
        Me.Page2.TabIndex = 1
        Me.Page2.Text = "Επιλογές-Έλεγχοι"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Ucs)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(238, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 353)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Έλεγχοι"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(91, 326)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(139, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Όλες οι διαστάσεις σε cm"
        '
        'Ucs
        '
        Me.Ucs.AutoSize = True
        Me.Ucs.Location = New System.Drawing.Point(18, 178)
        Me.Ucs.Name = "Ucs"
        Me.Ucs.Size = New System.Drawing.Size(183, 17)
        Me.Ucs.TabIndex = 2
        Me.Ucs.Text = "Να γίνεται έλεγχος για το UCS"
        Me.Ucs.UseVisualStyleBackColor = True
        Me.Ucs.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(184, 133)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(46, 20)
        Me.TextBox4.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(184, 99)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(46, 20)
        Me.TextBox3.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(184, 65)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(46, 20)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(184, 31)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(46, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(131, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Μέγιστο πλάτος δοκίδων"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Ελάχιστο πλάτος δοκίδων"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(141, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ελάχ. πλάτος Συμπ. Ζωνών"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(154, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Ελάχιστο πλάτος ανοίγματος"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Frame4)
        Me.GroupBox2.Controls.Add(Me.Slab)
        Me.GroupBox2.Controls.Add(Me.Frame3)
        Me.GroupBox2.Controls.Add(Me.Dims)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 353)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Επιλογές σχεδίασης"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Blocks)
        Me.Frame4.Controls.Add(Me.Label10)
        Me.Frame4.Controls.Add(Me.SlabCut)
        Me.Frame4.Controls.Add(Me.SlabD)
        Me.Frame4.Location = New System.Drawing.Point(6, 195)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(194, 131)
        Me.Frame4.TabIndex = 3
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Επιλογές σχεδίασης συμβόλου"
        '
        'Blocks
        '
        Me.Blocks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Blocks.FormattingEnabled = True
        Me.Blocks.Location = New System.Drawing.Point(9, 97)
        Me.Blocks.Name = "Blocks"
        Me.Blocks.Size = New System.Drawing.Size(179, 21)
        Me.Blocks.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Σϋμβολο πλάκας:"
        '
        'SlabCut
        '
        Me.SlabCut.AutoSize = True
        Me.SlabCut.Location = New System.Drawing.Point(10, 45)
        Me.SlabCut.Name = "SlabCut"
        Me.SlabCut.Size = New System.Drawing.Size(107, 17)
        Me.SlabCut.TabIndex = 0
        Me.SlabCut.Text = " Κόψιμο δοκίδων"
        Me.SlabCut.UseVisualStyleBackColor = True
        '
        'SlabD
        '
        Me.SlabD.AutoSize = True
        Me.SlabD.Location = New System.Drawing.Point(11, 22)
        Me.SlabD.Name = "SlabD"
        Me.SlabD.Size = New System.Drawing.Size(131, 17)
        Me.SlabD.TabIndex = 0
        Me.SlabD.Text = " Σχεδίαση διαγωνίου"
        Me.SlabD.UseVisualStyleBackColor = True
        '
        'Slab
        '
        Me.Slab.AutoSize = True
        Me.Slab.Location = New System.Drawing.Point(6, 170)
        Me.Slab.Name = "Slab"
        Me.Slab.Size = New System.Drawing.Size(164, 17)
        Me.Slab.TabIndex = 2
        Me.Slab.Text = "Σχεδίαση συμβόλου πλάκας"
        Me.Slab.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.DStyle)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Location = New System.Drawing.Point(6, 42)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(194, 99)
        Me.Frame3.TabIndex = 1
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Επιλογές σχεδίασης διαστάσεων"
        '
        'DStyle
        '
        Me.DStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DStyle.FormattingEnabled = True
        Me.DStyle.Location = New System.Drawing.Point(12, 67)
        Me.DStyle.Name = "DStyle"
        Me.DStyle.Size = New System.Drawing.Size(164, 21)
        Me.DStyle.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 39)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Επιλέξτε το Dimension Style" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "στο οποίο θα σχεδιάζονται" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "οι διαστάσεις:"
        '
        'Dims
        '
        Me.Dims.AutoSize = True
        Me.Dims.Location = New System.Drawing.Point(6, 19)
        Me.Dims.Name = "Dims"
        Me.Dims.Size = New System.Drawing.Size(143, 17)
        Me.Dims.TabIndex = 0
        Me.Dims.Text = " Σχεδίαση διαστάσεων"
        Me.Dims.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(523, 480)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Στοιχεία δοκιδωτής πλάκας"
        Me.TabControl1.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.ny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.nx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Page1 As System.Windows.Forms.TabPage
    Friend WithEvents Page2 As System.Windows.Forms.TabPage
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents nxl As System.Windows.Forms.CheckBox
    Friend WithEvents opx As System.Windows.Forms.TextBox
    Friend WithEvents bxl As System.Windows.Forms.CheckBox
    Friend WithEvents bx As System.Windows.Forms.TextBox
    Friend WithEvents nx As System.Windows.Forms.NumericUpDown
    Friend WithEvents bxText As System.Windows.Forms.Label
    Friend WithEvents sbxdiv As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sbx2 As System.Windows.Forms.TextBox
    Friend WithEvents sbx1 As System.Windows.Forms.TextBox
    Friend WithEvents cRight As System.Windows.Forms.Label
    Friend WithEvents cLeft As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents sby2 As System.Windows.Forms.TextBox
    Friend WithEvents sby1 As System.Windows.Forms.TextBox
    Friend WithEvents cUp As System.Windows.Forms.Label
    Friend WithEvents cDown As System.Windows.Forms.Label
    Friend WithEvents sbydiv As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents byText As System.Windows.Forms.Label
    Friend WithEvents ny As System.Windows.Forms.NumericUpDown
    Friend WithEvents by As System.Windows.Forms.TextBox
    Friend WithEvents opy As System.Windows.Forms.TextBox
    Friend WithEvents byl As System.Windows.Forms.CheckBox
    Friend WithEvents nyl As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Image1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents htot As System.Windows.Forms.TextBox
    Friend WithEvents h2 As System.Windows.Forms.TextBox
    Friend WithEvents h1 As System.Windows.Forms.TextBox
    Friend WithEvents Slabtext As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PlTypeNo As System.Windows.Forms.ComboBox
    Friend WithEvents PlText As System.Windows.Forms.Label
    Friend WithEvents PlastType As System.Windows.Forms.Button
    Friend WithEvents PlOptions As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Snum As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BlockImage As System.Windows.Forms.Button
    Friend WithEvents Section As System.Windows.Forms.CheckBox
    Friend WithEvents Secy As System.Windows.Forms.RadioButton
    Friend WithEvents Secx As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Dims As System.Windows.Forms.CheckBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents DStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SlabCut As System.Windows.Forms.CheckBox
    Friend WithEvents SlabD As System.Windows.Forms.CheckBox
    Friend WithEvents Slab As System.Windows.Forms.CheckBox
    Friend WithEvents Blocks As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Ucs As System.Windows.Forms.CheckBox

End Class
