Imports System.ComponentModel

Partial Class UserForm1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(UserForm1))
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.MultiPage1 = New System.Windows.Forms.TabControl()
        Me.Page1 = New System.Windows.Forms.TabPage()
        Me.PosText7 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PosText6 = New System.Windows.Forms.TextBox()
        Me.PosText5 = New System.Windows.Forms.TextBox()
        Me.PosText4 = New System.Windows.Forms.TextBox()
        Me.PosText3 = New System.Windows.Forms.TextBox()
        Me.PosText2 = New System.Windows.Forms.TextBox()
        Me.PosText1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Page2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TotlPreview = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TotlPrefix = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TotlSuffix = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SlenDet = New System.Windows.Forms.Button()
        Me.SlenDir = New System.Windows.Forms.ComboBox()
        Me.SlenOrientation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RfNameOrientation = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Preview = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CapsToggle = New System.Windows.Forms.CheckBox()
        Me.RfTxtPosition = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Page3 = New System.Windows.Forms.TabPage()
        Me.DclPrec = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ACI_Details = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.SlashText = New System.Windows.Forms.TextBox()
        Me.SlashLabel = New System.Windows.Forms.Label()
        Me.UnitsTrail = New System.Windows.Forms.CheckBox()
        Me.UnitsLead = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dec_mm = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dec_cm = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dec_m = New System.Windows.Forms.ComboBox()
        Me.UnitsTotl = New System.Windows.Forms.ComboBox()
        Me.UnitsSlen = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UnitsLabel = New System.Windows.Forms.Label()
        Me.SameUnitsToggle = New System.Windows.Forms.CheckBox()
        Me.UnitsPresetMethod = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Page4 = New System.Windows.Forms.TabPage()
        Me.HiddenBarsFrame = New System.Windows.Forms.GroupBox()
        Me.InWild = New System.Windows.Forms.TextBox()
        Me.UpWild = New System.Windows.Forms.TextBox()
        Me.HiddenOptions = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.HiddenInList = New System.Windows.Forms.ComboBox()
        Me.HiddenUpList = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.HiddenDianFlag = New System.Windows.Forms.CheckBox()
        Me.HiddenPlFlag = New System.Windows.Forms.CheckBox()
        Me.HiddenInFlag = New System.Windows.Forms.CheckBox()
        Me.HiddenUpFlag = New System.Windows.Forms.CheckBox()
        Me.HiddenMainFlag = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Page5 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MultOperator = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Sep = New System.Windows.Forms.TextBox()
        Me.Sep = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Page6 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ComBlock = New System.Windows.Forms.CheckBox()
        Me.BoxHeight = New System.Windows.Forms.TextBox()
        Me.EndLabel4 = New System.Windows.Forms.Label()
        Me.BoxLength = New System.Windows.Forms.TextBox()
        Me.EndLabel3 = New System.Windows.Forms.Label()
        Me.EndNumBoxFlag = New System.Windows.Forms.CheckBox()
        Me.EndNumHeight = New System.Windows.Forms.TextBox()
        Me.EndLabel2 = New System.Windows.Forms.Label()
        Me.EndNumFlag = New System.Windows.Forms.CheckBox()
        Me.EndingsLength = New System.Windows.Forms.TextBox()
        Me.EndLabel1 = New System.Windows.Forms.Label()
        Me.DrawEndingsFlag = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DiamLabel = New System.Windows.Forms.Label()
        Me.DiamText = New System.Windows.Forms.TextBox()
        Me.MultiPage1.SuspendLayout()
        Me.Page1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Page2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Page3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Page4.SuspendLayout()
        Me.HiddenBarsFrame.SuspendLayout()
        Me.Page5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Page6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(509, 371)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 35
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(408, 371)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 34
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(305, 371)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 36
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'MultiPage1
        '
        Me.MultiPage1.Controls.Add(Me.Page1)
        Me.MultiPage1.Controls.Add(Me.Page2)
        Me.MultiPage1.Controls.Add(Me.Page3)
        Me.MultiPage1.Controls.Add(Me.Page4)
        Me.MultiPage1.Controls.Add(Me.Page5)
        Me.MultiPage1.Controls.Add(Me.Page6)
        Me.MultiPage1.Location = New System.Drawing.Point(12, 9)
        Me.MultiPage1.Name = "MultiPage1"
        Me.MultiPage1.SelectedIndex = 0
        Me.MultiPage1.Size = New System.Drawing.Size(577, 356)
        Me.MultiPage1.TabIndex = 37
        '
        'Page1
        '
        Me.Page1.BackColor = System.Drawing.Color.Transparent
        Me.Page1.Controls.Add(Me.PosText7)
        Me.Page1.Controls.Add(Me.Label9)
        Me.Page1.Controls.Add(Me.GroupBox1)
        Me.Page1.Controls.Add(Me.Label1)
        Me.Page1.Location = New System.Drawing.Point(4, 22)
        Me.Page1.Name = "Page1"
        Me.Page1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page1.Size = New System.Drawing.Size(569, 330)
        Me.Page1.TabIndex = 0
        Me.Page1.Text = "Συμβολισμοί"
        Me.Page1.UseVisualStyleBackColor = True
        '
        'PosText7
        '
        Me.PosText7.Location = New System.Drawing.Point(452, 296)
        Me.PosText7.Name = "PosText7"
        Me.PosText7.Size = New System.Drawing.Size(61, 20)
        Me.PosText7.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 298)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(379, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Οι ράβδοι που τοποθετούνται σε ΔΟΚΙΔΩΤΕΣ πλάκες θα συμβολίζονται ως:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PosText6)
        Me.GroupBox1.Controls.Add(Me.PosText5)
        Me.GroupBox1.Controls.Add(Me.PosText4)
        Me.GroupBox1.Controls.Add(Me.PosText3)
        Me.GroupBox1.Controls.Add(Me.PosText2)
        Me.GroupBox1.Controls.Add(Me.PosText1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 236)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Συμβολισμός χαρακτηριστικών θέσεων των ράβδων"
        '
        'PosText6
        '
        Me.PosText6.Location = New System.Drawing.Point(436, 206)
        Me.PosText6.Name = "PosText6"
        Me.PosText6.Size = New System.Drawing.Size(61, 20)
        Me.PosText6.TabIndex = 6
        '
        'PosText5
        '
        Me.PosText5.Location = New System.Drawing.Point(436, 178)
        Me.PosText5.Name = "PosText5"
        Me.PosText5.Size = New System.Drawing.Size(61, 20)
        Me.PosText5.TabIndex = 5
        '
        'PosText4
        '
        Me.PosText4.Location = New System.Drawing.Point(436, 151)
        Me.PosText4.Name = "PosText4"
        Me.PosText4.Size = New System.Drawing.Size(61, 20)
        Me.PosText4.TabIndex = 4
        '
        'PosText3
        '
        Me.PosText3.Location = New System.Drawing.Point(436, 124)
        Me.PosText3.Name = "PosText3"
        Me.PosText3.Size = New System.Drawing.Size(61, 20)
        Me.PosText3.TabIndex = 3
        '
        'PosText2
        '
        Me.PosText2.Location = New System.Drawing.Point(436, 98)
        Me.PosText2.Name = "PosText2"
        Me.PosText2.Size = New System.Drawing.Size(61, 20)
        Me.PosText2.TabIndex = 2
        '
        'PosText1
        '
        Me.PosText1.Location = New System.Drawing.Point(436, 71)
        Me.PosText1.Name = "PosText1"
        Me.PosText1.Size = New System.Drawing.Size(61, 20)
        Me.PosText1.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(226, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Οι  ΔΙΑΝΟΜΕΣ  θα συμβολίζονται με τη λέξη:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Οι  ΠΛΕΥΡΙΚΟΙ  οπλισμοί θα συμβολίζονται με τη λέξη:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(384, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Οι ράβδοι που θα τοποθετούνται  ΕΞΩΤΕΡΙΚΑ  θα συμβολίζονται με τη λέξη:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(384, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Οι ράβδοι που θα τοποθετούνται  ΕΣΩΤΕΡΙΚΑ  θα συμβολίζονται με τη λέξη:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(356, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Οι ράβδοι που θα τοποθετούνται  ΚΑΤΩ  θα συμβολίζονται με τη λέξη:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(351, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Οι ράβδοι που θα τοποθετούνται  ΑΝΩ  θα συμβολίζονται με τη λέξη:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(15, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(492, 39)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(521, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Εδώ μπορείτε να καθορίσετε τις λέξεις που θα χρησιμοποιεί το πρόγραμμα για το συμ" & _
    "βολισμό κάποιων" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "χαρακτηριστικών θέσεων των ράβδων οπλισμού μέσα στον ξυλότυπο."
        '
        'Page2
        '
        Me.Page2.BackColor = System.Drawing.Color.Transparent
        Me.Page2.Controls.Add(Me.GroupBox4)
        Me.Page2.Controls.Add(Me.GroupBox3)
        Me.Page2.Controls.Add(Me.GroupBox2)
        Me.Page2.Location = New System.Drawing.Point(4, 22)
        Me.Page2.Name = "Page2"
        Me.Page2.Padding = New System.Windows.Forms.Padding(3)
        Me.Page2.Size = New System.Drawing.Size(569, 330)
        Me.Page2.TabIndex = 1
        Me.Page2.Text = "Κείμενα"
        Me.Page2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TotlPreview)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.TotlPrefix)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.TotlSuffix)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 254)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(543, 64)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Συνοδευτικα κείμενα συνολικού μήκους"
        '
        'TotlPreview
        '
        Me.TotlPreview.AutoSize = True
        Me.TotlPreview.ForeColor = System.Drawing.Color.DarkRed
        Me.TotlPreview.Location = New System.Drawing.Point(440, 44)
        Me.TotlPreview.Name = "TotlPreview"
        Me.TotlPreview.Size = New System.Drawing.Size(48, 13)
        Me.TotlPreview.TabIndex = 6
        Me.TotlPreview.Text = "L=7.00m"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(246, 44)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(196, 13)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "Προεπισκόπηση (πχ. για μήκος ""7.00""):"
        '
        'TotlPrefix
        '
        Me.TotlPrefix.Location = New System.Drawing.Point(334, 15)
        Me.TotlPrefix.Name = "TotlPrefix"
        Me.TotlPrefix.Size = New System.Drawing.Size(53, 20)
        Me.TotlPrefix.TabIndex = 3
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(418, 17)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 13)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Πίσω:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(263, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Μπροστά:"
        '
        'TotlSuffix
        '
        Me.TotlSuffix.Location = New System.Drawing.Point(472, 15)
        Me.TotlSuffix.Name = "TotlSuffix"
        Me.TotlSuffix.Size = New System.Drawing.Size(53, 20)
        Me.TotlSuffix.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(227, 45)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Μπορείτε να ορίσετε τα κείμενα που θα αναγράφονται μπροστά και πίσω από το συνολι" & _
    "κό μήκος των ράβδων:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SlenDet)
        Me.GroupBox3.Controls.Add(Me.SlenDir)
        Me.GroupBox3.Controls.Add(Me.SlenOrientation)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.RfNameOrientation)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 112)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(543, 137)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Προσανατολισμός των κειμένων των οπλισμών"
        '
        'SlenDet
        '
        Me.SlenDet.Location = New System.Drawing.Point(446, 107)
        Me.SlenDet.Name = "SlenDet"
        Me.SlenDet.Size = New System.Drawing.Size(86, 24)
        Me.SlenDet.TabIndex = 4
        Me.SlenDet.Text = "Λεπτομέρειες"
        Me.ToolTip1.SetToolTip(Me.SlenDet, "Πατήστε εδώ για να δείτε περισσότερες λεπτομέρειες" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "σε σχέση με τον τρόπο τοποθέτησης των κειμένων.")
        Me.SlenDet.UseVisualStyleBackColor = True
        '
        'SlenDir
        '
        Me.SlenDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SlenDir.FormattingEnabled = True
        Me.SlenDir.Location = New System.Drawing.Point(121, 108)
        Me.SlenDir.Name = "SlenDir"
        Me.SlenDir.Size = New System.Drawing.Size(317, 21)
        Me.SlenDir.TabIndex = 2
        '
        'SlenOrientation
        '
        Me.SlenOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SlenOrientation.FormattingEnabled = True
        Me.SlenOrientation.Location = New System.Drawing.Point(121, 81)
        Me.SlenOrientation.Name = "SlenOrientation"
        Me.SlenOrientation.Size = New System.Drawing.Size(408, 21)
        Me.SlenOrientation.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Τα επιμέρους μήκη"
        '
        'RfNameOrientation
        '
        Me.RfNameOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RfNameOrientation.FormattingEnabled = True
        Me.RfNameOrientation.Location = New System.Drawing.Point(121, 54)
        Me.RfNameOrientation.Name = "RfNameOrientation"
        Me.RfNameOrientation.Size = New System.Drawing.Size(408, 21)
        Me.RfNameOrientation.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Το block ονομασίας"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(513, 26)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Εδώ ορίζετε τη γωνία στροφής του block ονομασίας των ράβδων, καθώς και τη γωνία υπ" & _
    "ό την οποία" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "θα αναγράφονται τα κείμενα των επιμέρους μηκών."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Preview)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.CapsToggle)
        Me.GroupBox2.Controls.Add(Me.RfTxtPosition)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(543, 100)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Τοποθέτηση και μορφοποίηση του κειμένου της θέσης  στο block ονομασίας οπλισμών"
        '
        'Preview
        '
        Me.Preview.AutoSize = True
        Me.Preview.ForeColor = System.Drawing.Color.DarkRed
        Me.Preview.Location = New System.Drawing.Point(423, 80)
        Me.Preview.Name = "Preview"
        Me.Preview.Size = New System.Drawing.Size(45, 13)
        Me.Preview.TabIndex = 4
        Me.Preview.Text = "Preview"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(326, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Προεπισκόπηση:"
        '
        'CapsToggle
        '
        Me.CapsToggle.AutoSize = True
        Me.CapsToggle.Location = New System.Drawing.Point(22, 78)
        Me.CapsToggle.Name = "CapsToggle"
        Me.CapsToggle.Size = New System.Drawing.Size(283, 17)
        Me.CapsToggle.TabIndex = 3
        Me.CapsToggle.Text = "Αναγραφή της θέσης με ΚΕΦΑΛΑΙΟΥΣ χαρακτήρες"
        Me.CapsToggle.UseVisualStyleBackColor = True
        '
        'RfTxtPosition
        '
        Me.RfTxtPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RfTxtPosition.FormattingEnabled = True
        Me.RfTxtPosition.Location = New System.Drawing.Point(328, 52)
        Me.RfTxtPosition.Name = "RfTxtPosition"
        Me.RfTxtPosition.Size = New System.Drawing.Size(117, 21)
        Me.RfTxtPosition.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(255, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Τοποθέτηση του κειμένου της θέσης της ράβδου:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(496, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Εδώ ορίζετε την τοποθέτηση (Μπροστά ή Πίσω) και τη μορφή (πεζά ή Κεφαλαία) του κ" & _
    "ειμένου που" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "συμβολίζει τη θέση της ράβδου (άνω, κάτω κλπ)" & _
    " μέσα στο block ονομασίας των οπλισμών."
        '
        'Page3
        '
        Me.Page3.BackColor = System.Drawing.Color.Transparent
        Me.Page3.Controls.Add(Me.SlashText)
        Me.Page3.Controls.Add(Me.DiamText)
        Me.Page3.Controls.Add(Me.SlashLabel)
        Me.Page3.Controls.Add(Me.DiamLabel)
        Me.Page3.Controls.Add(Me.DclPrec)
        Me.Page3.Controls.Add(Me.Label39)
        Me.Page3.Controls.Add(Me.ACI_Details)
        Me.Page3.Controls.Add(Me.Label24)
        Me.Page3.Controls.Add(Me.Frame5)
        Me.Page3.Controls.Add(Me.UnitsPresetMethod)
        Me.Page3.Controls.Add(Me.Label17)
        Me.Page3.Location = New System.Drawing.Point(4, 22)
        Me.Page3.Name = "Page3"
        Me.Page3.Padding = New System.Windows.Forms.Padding(3)
        Me.Page3.Size = New System.Drawing.Size(569, 330)
        Me.Page3.TabIndex = 2
        Me.Page3.Text = "Μονάδες μήκους"
        Me.Page3.UseVisualStyleBackColor = True
        '
        'DclPrec
        '
        Me.DclPrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DclPrec.FormattingEnabled = True
        Me.DclPrec.Location = New System.Drawing.Point(433, 280)
        Me.DclPrec.Name = "DclPrec"
        Me.DclPrec.Size = New System.Drawing.Size(87, 21)
        Me.DclPrec.TabIndex = 6
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(22, 286)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(399, 13)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Κατά την εισαγωγή των στοιχείων των ράβδων τα μήκη θα αναγράφονται με"
        '
        'ACI_Details
        '
        Me.ACI_Details.Location = New System.Drawing.Point(418, 46)
        Me.ACI_Details.Name = "ACI_Details"
        Me.ACI_Details.Size = New System.Drawing.Size(133, 24)
        Me.ACI_Details.TabIndex = 4
        Me.ACI_Details.Text = "Λεπτομέρειες..."
        Me.ToolTip1.SetToolTip(Me.ACI_Details, "Πατήστε εδώ για να ορίσετε λεπτομέρειες σχετικά με την αναγραφή" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τω" & _
        "ν κειμένων με βάση τα Αμερικανικά πρότυπα")
        Me.ACI_Details.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.DarkRed
        Me.Label24.Location = New System.Drawing.Point(22, 308)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(502, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Παρατήρηση: οι ρυθμίσεις που σχετίζονται με τη μορφοποίηση σώζονται χωριστά σε κά" & _
    "θε σχέδιο."
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.UnitsTrail)
        Me.Frame5.Controls.Add(Me.UnitsLead)
        Me.Frame5.Controls.Add(Me.Label23)
        Me.Frame5.Controls.Add(Me.Label22)
        Me.Frame5.Controls.Add(Me.Label21)
        Me.Frame5.Controls.Add(Me.dec_mm)
        Me.Frame5.Controls.Add(Me.Label20)
        Me.Frame5.Controls.Add(Me.dec_cm)
        Me.Frame5.Controls.Add(Me.Label19)
        Me.Frame5.Controls.Add(Me.dec_m)
        Me.Frame5.Controls.Add(Me.UnitsTotl)
        Me.Frame5.Controls.Add(Me.UnitsSlen)
        Me.Frame5.Controls.Add(Me.Label18)
        Me.Frame5.Controls.Add(Me.UnitsLabel)
        Me.Frame5.Controls.Add(Me.SameUnitsToggle)
        Me.Frame5.Location = New System.Drawing.Point(20, 72)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(532, 181)
        Me.Frame5.TabIndex = 2
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Μορφοποίηση κειμένων"
        '
        'SlashText
        '
        Me.SlashText.Location = New System.Drawing.Point(345, 260)
        Me.SlashText.Name = "SlashText"
        Me.SlashText.Size = New System.Drawing.Size(27, 20)
        Me.SlashText.TabIndex = 8
        '
        'SlashLabel
        '
        Me.SlashLabel.AutoSize = True
        Me.SlashLabel.Location = New System.Drawing.Point(226, 263)
        Me.SlashLabel.Name = "SlashLabel"
        Me.SlashLabel.Size = New System.Drawing.Size(105, 13)
        Me.SlashLabel.TabIndex = 7
        Me.SlashLabel.Text = "Σύμβολο ""ανά"" ( / ):"
        '
        'UnitsTrail
        '
        Me.UnitsTrail.AutoSize = True
        Me.UnitsTrail.Location = New System.Drawing.Point(340, 156)
        Me.UnitsTrail.Name = "UnitsTrail"
        Me.UnitsTrail.Size = New System.Drawing.Size(161, 17)
        Me.UnitsTrail.TabIndex = 6
        Me.UnitsTrail.Text = "Πίσω από την υποδιαστολή"
        Me.UnitsTrail.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UnitsTrail.UseVisualStyleBackColor = True
        '
        'UnitsLead
        '
        Me.UnitsLead.AutoSize = True
        Me.UnitsLead.Location = New System.Drawing.Point(138, 156)
        Me.UnitsLead.Name = "UnitsLead"
        Me.UnitsLead.Size = New System.Drawing.Size(182, 17)
        Me.UnitsLead.TabIndex = 6
        Me.UnitsLead.Text = "Μπροστά από την υποδιαστολή"
        Me.UnitsLead.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UnitsLead.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 156)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 13)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Απαλοιφή μηδενικών"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(358, 125)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Χιλιοστά:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(192, 125)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Εκατοστά:"
        '
        'dec_mm
        '
        Me.dec_mm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dec_mm.FormattingEnabled = True
        Me.dec_mm.Location = New System.Drawing.Point(428, 122)
        Me.dec_mm.Name = "dec_mm"
        Me.dec_mm.Size = New System.Drawing.Size(53, 21)
        Me.dec_mm.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(35, 125)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Μέτρα:"
        '
        'dec_cm
        '
        Me.dec_cm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dec_cm.FormattingEnabled = True
        Me.dec_cm.Location = New System.Drawing.Point(262, 122)
        Me.dec_cm.Name = "dec_cm"
        Me.dec_cm.Size = New System.Drawing.Size(53, 21)
        Me.dec_cm.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(226, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Πλήθος δεκαδικών για κάθε μονάδα μήκους:"
        '
        'dec_m
        '
        Me.dec_m.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dec_m.FormattingEnabled = True
        Me.dec_m.Location = New System.Drawing.Point(94, 122)
        Me.dec_m.Name = "dec_m"
        Me.dec_m.Size = New System.Drawing.Size(53, 21)
        Me.dec_m.TabIndex = 2
        '
        'UnitsTotl
        '
        Me.UnitsTotl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitsTotl.FormattingEnabled = True
        Me.UnitsTotl.Location = New System.Drawing.Point(303, 74)
        Me.UnitsTotl.Name = "UnitsTotl"
        Me.UnitsTotl.Size = New System.Drawing.Size(53, 21)
        Me.UnitsTotl.TabIndex = 2
        '
        'UnitsSlen
        '
        Me.UnitsSlen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitsSlen.FormattingEnabled = True
        Me.UnitsSlen.Location = New System.Drawing.Point(303, 46)
        Me.UnitsSlen.Name = "UnitsSlen"
        Me.UnitsSlen.Size = New System.Drawing.Size(53, 21)
        Me.UnitsSlen.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 74)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(226, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Μονάδες αναγραφής του συνολικού μήκους"
        '
        'UnitsLabel
        '
        Me.UnitsLabel.AutoSize = True
        Me.UnitsLabel.Location = New System.Drawing.Point(12, 48)
        Me.UnitsLabel.Name = "UnitsLabel"
        Me.UnitsLabel.Size = New System.Drawing.Size(225, 13)
        Me.UnitsLabel.TabIndex = 1
        Me.UnitsLabel.Text = "Μονάδες αναγραφής των επιμέρους μηκών"
        '
        'SameUnitsToggle
        '
        Me.SameUnitsToggle.AutoSize = True
        Me.SameUnitsToggle.Location = New System.Drawing.Point(11, 20)
        Me.SameUnitsToggle.Name = "SameUnitsToggle"
        Me.SameUnitsToggle.Size = New System.Drawing.Size(414, 17)
        Me.SameUnitsToggle.TabIndex = 0
        Me.SameUnitsToggle.Text = "Τα επιμέρους μήκη και το συνολικό μήκος θα χρησιμοποιούν τις ίδιες μονάδες"
        Me.SameUnitsToggle.UseVisualStyleBackColor = True
        '
        'UnitsPresetMethod
        '
        Me.UnitsPresetMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitsPresetMethod.FormattingEnabled = True
        Me.UnitsPresetMethod.Location = New System.Drawing.Point(20, 46)
        Me.UnitsPresetMethod.Name = "UnitsPresetMethod"
        Me.UnitsPresetMethod.Size = New System.Drawing.Size(361, 21)
        Me.UnitsPresetMethod.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(469, 26)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Εδώ μπορείτε να ορίστε τη μορφοποίηση (μονάδες, πλήθος δεκαδικών, απαλοιφή μηδεν" & _
    "ικών)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τω" & _
    "ν κειμένων των μηκών των ράβδων οπλισμού."
        '
        'Page4
        '
        Me.Page4.BackColor = System.Drawing.Color.Transparent
        Me.Page4.Controls.Add(Me.HiddenBarsFrame)
        Me.Page4.Controls.Add(Me.HiddenMainFlag)
        Me.Page4.Controls.Add(Me.Label25)
        Me.Page4.Location = New System.Drawing.Point(4, 22)
        Me.Page4.Name = "Page4"
        Me.Page4.Size = New System.Drawing.Size(569, 330)
        Me.Page4.TabIndex = 3
        Me.Page4.Text = "Σχεδίαση με διακεκομμένη"
        Me.Page4.UseVisualStyleBackColor = True
        '
        'HiddenBarsFrame
        '
        Me.HiddenBarsFrame.Controls.Add(Me.InWild)
        Me.HiddenBarsFrame.Controls.Add(Me.UpWild)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenOptions)
        Me.HiddenBarsFrame.Controls.Add(Me.Label28)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenInList)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenUpList)
        Me.HiddenBarsFrame.Controls.Add(Me.Label27)
        Me.HiddenBarsFrame.Controls.Add(Me.Label26)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenDianFlag)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenPlFlag)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenInFlag)
        Me.HiddenBarsFrame.Controls.Add(Me.HiddenUpFlag)
        Me.HiddenBarsFrame.Location = New System.Drawing.Point(17, 73)
        Me.HiddenBarsFrame.Name = "HiddenBarsFrame"
        Me.HiddenBarsFrame.Size = New System.Drawing.Size(538, 217)
        Me.HiddenBarsFrame.TabIndex = 2
        Me.HiddenBarsFrame.TabStop = False
        Me.HiddenBarsFrame.Text = "Κατηγορίες οπλισμών που θα σχεδιάζονται με διακεκομμένη γραμμή"
        '
        'InWild
        '
        Me.InWild.Location = New System.Drawing.Point(474, 65)
        Me.InWild.Name = "InWild"
        Me.InWild.Size = New System.Drawing.Size(49, 20)
        Me.InWild.TabIndex = 6
        '
        'UpWild
        '
        Me.UpWild.BackColor = System.Drawing.SystemColors.Window
        Me.UpWild.Location = New System.Drawing.Point(473, 29)
        Me.UpWild.Name = "UpWild"
        Me.UpWild.Size = New System.Drawing.Size(51, 20)
        Me.UpWild.TabIndex = 5
        '
        'HiddenOptions
        '
        Me.HiddenOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HiddenOptions.FormattingEnabled = True
        Me.HiddenOptions.Location = New System.Drawing.Point(17, 173)
        Me.HiddenOptions.Name = "HiddenOptions"
        Me.HiddenOptions.Size = New System.Drawing.Size(507, 21)
        Me.HiddenOptions.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(14, 139)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(111, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Επιλογές σχεδίασης:"
        '
        'HiddenInList
        '
        Me.HiddenInList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HiddenInList.FormattingEnabled = True
        Me.HiddenInList.Location = New System.Drawing.Point(384, 63)
        Me.HiddenInList.Name = "HiddenInList"
        Me.HiddenInList.Size = New System.Drawing.Size(70, 21)
        Me.HiddenInList.TabIndex = 2
        '
        'HiddenUpList
        '
        Me.HiddenUpList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HiddenUpList.FormattingEnabled = True
        Me.HiddenUpList.Location = New System.Drawing.Point(384, 28)
        Me.HiddenUpList.Name = "HiddenUpList"
        Me.HiddenUpList.Size = New System.Drawing.Size(70, 21)
        Me.HiddenUpList.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(152, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(223, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Θα σχεδιάζονται διακεκομμένοι οι οπλισμοί"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(152, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(223, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Θα σχεδιάζονται διακεκομμένοι οι οπλισμοί"
        '
        'HiddenDianFlag
        '
        Me.HiddenDianFlag.AutoSize = True
        Me.HiddenDianFlag.Location = New System.Drawing.Point(160, 99)
        Me.HiddenDianFlag.Name = "HiddenDianFlag"
        Me.HiddenDianFlag.Size = New System.Drawing.Size(73, 17)
        Me.HiddenDianFlag.TabIndex = 0
        Me.HiddenDianFlag.Text = "Διανομές"
        Me.HiddenDianFlag.UseVisualStyleBackColor = True
        '
        'HiddenPlFlag
        '
        Me.HiddenPlFlag.AutoSize = True
        Me.HiddenPlFlag.Location = New System.Drawing.Point(17, 99)
        Me.HiddenPlFlag.Name = "HiddenPlFlag"
        Me.HiddenPlFlag.Size = New System.Drawing.Size(118, 17)
        Me.HiddenPlFlag.TabIndex = 0
        Me.HiddenPlFlag.Text = "Πλευρικοί οπλισμοί"
        Me.HiddenPlFlag.UseVisualStyleBackColor = True
        '
        'HiddenInFlag
        '
        Me.HiddenInFlag.AutoSize = True
        Me.HiddenInFlag.Location = New System.Drawing.Point(17, 63)
        Me.HiddenInFlag.Name = "HiddenInFlag"
        Me.HiddenInFlag.Size = New System.Drawing.Size(129, 17)
        Me.HiddenInFlag.TabIndex = 0
        Me.HiddenInFlag.Text = "Οπλισμοί μέσα ή έξω"
        Me.HiddenInFlag.UseVisualStyleBackColor = True
        '
        'HiddenUpFlag
        '
        Me.HiddenUpFlag.AutoSize = True
        Me.HiddenUpFlag.Location = New System.Drawing.Point(17, 28)
        Me.HiddenUpFlag.Name = "HiddenUpFlag"
        Me.HiddenUpFlag.Size = New System.Drawing.Size(131, 17)
        Me.HiddenUpFlag.TabIndex = 0
        Me.HiddenUpFlag.Text = "Οπλισμοί άνω ή κάτω"
        Me.HiddenUpFlag.UseVisualStyleBackColor = True
        '
        'HiddenMainFlag
        '
        Me.HiddenMainFlag.AutoSize = True
        Me.HiddenMainFlag.Location = New System.Drawing.Point(21, 50)
        Me.HiddenMainFlag.Name = "HiddenMainFlag"
        Me.HiddenMainFlag.Size = New System.Drawing.Size(354, 17)
        Me.HiddenMainFlag.TabIndex = 1
        Me.HiddenMainFlag.Text = "Σχεδίαση κάποιων κατηγοριών οπλισμού με διακεκομμένη γραμμή"
        Me.HiddenMainFlag.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(528, 26)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Μπορείτε να επιβάλετε τη σχεδίαση ορισμένων κατηγοριών ράβδων οπλισμού με διακεκο" & _
    "μμένη γραμμή," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ανάλογα με την θέση της ράβδου στον ξυλότυπο (άνω, κάτω κλπ)."
        '
        'Page5
        '
        Me.Page5.BackColor = System.Drawing.Color.Transparent
        Me.Page5.Controls.Add(Me.GroupBox6)
        Me.Page5.Controls.Add(Me.GroupBox5)
        Me.Page5.Location = New System.Drawing.Point(4, 22)
        Me.Page5.Name = "Page5"
        Me.Page5.Size = New System.Drawing.Size(569, 330)
        Me.Page5.TabIndex = 4
        Me.Page5.Text = "Ειδικά σύμβολα"
        Me.Page5.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MultOperator)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 211)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(544, 92)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Σύμβολο πολλαπλασιασμού"
        '
        'MultOperator
        '
        Me.MultOperator.Location = New System.Drawing.Point(294, 59)
        Me.MultOperator.Name = "MultOperator"
        Me.MultOperator.Size = New System.Drawing.Size(49, 20)
        Me.MultOperator.TabIndex = 12
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(21, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(253, 13)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Συμβολισμός του τελεστή του πολλαπλασιασμού:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(15, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(508, 26)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Εδώ μπορείτε να ορίσετε το σύμβολο που θα χρησιμοποιεί το πρόγραμμα όταν εμφανίζε" & _
    "ται η πράξη" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "του πολλαπλασιασμού στα συνοδευτικά κείμενα του block ονο" & _
    "μασίας των ράβδων (πχ. *  ή  X )."
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.T_Sep)
        Me.GroupBox5.Controls.Add(Me.Sep)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(544, 183)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Συμβολισμός μεταβλητού μήκους"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(16, 129)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(479, 39)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = resources.GetString("Label32.Text")
        '
        'T_Sep
        '
        Me.T_Sep.Location = New System.Drawing.Point(258, 97)
        Me.T_Sep.Name = "T_Sep"
        Me.T_Sep.Size = New System.Drawing.Size(67, 20)
        Me.T_Sep.TabIndex = 11
        '
        'Sep
        '
        Me.Sep.Location = New System.Drawing.Point(258, 70)
        Me.Sep.Name = "Sep"
        Me.Sep.Size = New System.Drawing.Size(67, 20)
        Me.Sep.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(16, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(228, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Σύμβολο για τις True Type γραμματοσειρές:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(201, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Σύμβολο για τις SHX γραμματοσειρές:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(502, 39)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = resources.GetString("Label29.Text")
        '
        'Page6
        '
        Me.Page6.Controls.Add(Me.GroupBox7)
        Me.Page6.Controls.Add(Me.DrawEndingsFlag)
        Me.Page6.Controls.Add(Me.Label37)
        Me.Page6.Location = New System.Drawing.Point(4, 22)
        Me.Page6.Name = "Page6"
        Me.Page6.Padding = New System.Windows.Forms.Padding(3)
        Me.Page6.Size = New System.Drawing.Size(569, 330)
        Me.Page6.TabIndex = 5
        Me.Page6.Text = "Τελειώματα"
        Me.Page6.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComBlock)
        Me.GroupBox7.Controls.Add(Me.BoxHeight)
        Me.GroupBox7.Controls.Add(Me.EndLabel4)
        Me.GroupBox7.Controls.Add(Me.BoxLength)
        Me.GroupBox7.Controls.Add(Me.EndLabel3)
        Me.GroupBox7.Controls.Add(Me.EndNumBoxFlag)
        Me.GroupBox7.Controls.Add(Me.EndNumHeight)
        Me.GroupBox7.Controls.Add(Me.EndLabel2)
        Me.GroupBox7.Controls.Add(Me.EndNumFlag)
        Me.GroupBox7.Controls.Add(Me.EndingsLength)
        Me.GroupBox7.Controls.Add(Me.EndLabel1)
        Me.GroupBox7.Location = New System.Drawing.Point(23, 65)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(520, 238)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Επιλογές για τη σήμανση των άκρων των αντιγράφων"
        '
        'ComBlock
        '
        Me.ComBlock.AutoSize = True
        Me.ComBlock.Location = New System.Drawing.Point(42, 207)
        Me.ComBlock.Name = "ComBlock"
        Me.ComBlock.Size = New System.Drawing.Size(308, 17)
        Me.ComBlock.TabIndex = 10
        Me.ComBlock.Text = "Η γραμμή και η αρίθμηση θα αποτελούν ένα ενιαίο block"
        Me.ComBlock.UseVisualStyleBackColor = True
        '
        'BoxHeight
        '
        Me.BoxHeight.Location = New System.Drawing.Point(416, 173)
        Me.BoxHeight.Name = "BoxHeight"
        Me.BoxHeight.Size = New System.Drawing.Size(54, 20)
        Me.BoxHeight.TabIndex = 9
        '
        'EndLabel4
        '
        Me.EndLabel4.AutoSize = True
        Me.EndLabel4.Location = New System.Drawing.Point(64, 173)
        Me.EndLabel4.Name = "EndLabel4"
        Me.EndLabel4.Size = New System.Drawing.Size(259, 13)
        Me.EndLabel4.TabIndex = 8
        Me.EndLabel4.Text = "Ύψος του οθογωνικού πλαισίου (σε τυπωμένα mm)"
        '
        'BoxLength
        '
        Me.BoxLength.Location = New System.Drawing.Point(416, 140)
        Me.BoxLength.Name = "BoxLength"
        Me.BoxLength.Size = New System.Drawing.Size(54, 20)
        Me.BoxLength.TabIndex = 7
        '
        'EndLabel3
        '
        Me.EndLabel3.AutoSize = True
        Me.EndLabel3.Location = New System.Drawing.Point(64, 141)
        Me.EndLabel3.Name = "EndLabel3"
        Me.EndLabel3.Size = New System.Drawing.Size(267, 13)
        Me.EndLabel3.TabIndex = 6
        Me.EndLabel3.Text = "Πλάτος του οθογωνικού πλαισίου (σε τυπωμένα mm)"
        '
        'EndNumBoxFlag
        '
        Me.EndNumBoxFlag.AutoSize = True
        Me.EndNumBoxFlag.Location = New System.Drawing.Point(42, 110)
        Me.EndNumBoxFlag.Name = "EndNumBoxFlag"
        Me.EndNumBoxFlag.Size = New System.Drawing.Size(308, 17)
        Me.EndNumBoxFlag.TabIndex = 5
        Me.EndNumBoxFlag.Text = "Ο αριθμός θα τοποθετείται μέσα σε ορθογωνικό πλαίσιο"
        Me.EndNumBoxFlag.UseVisualStyleBackColor = True
        '
        'EndNumHeight
        '
        Me.EndNumHeight.Location = New System.Drawing.Point(416, 83)
        Me.EndNumHeight.Name = "EndNumHeight"
        Me.EndNumHeight.Size = New System.Drawing.Size(54, 20)
        Me.EndNumHeight.TabIndex = 4
        '
        'EndLabel2
        '
        Me.EndLabel2.AutoSize = True
        Me.EndLabel2.Location = New System.Drawing.Point(35, 85)
        Me.EndLabel2.Name = "EndLabel2"
        Me.EndLabel2.Size = New System.Drawing.Size(347, 13)
        Me.EndLabel2.TabIndex = 3
        Me.EndLabel2.Text = "Ύψος των γραμμάτων του κειμένου του αριθμού (σε τυπωμένα mm)"
        '
        'EndNumFlag
        '
        Me.EndNumFlag.AutoSize = True
        Me.EndNumFlag.Location = New System.Drawing.Point(18, 55)
        Me.EndNumFlag.Name = "EndNumFlag"
        Me.EndNumFlag.Size = New System.Drawing.Size(344, 17)
        Me.EndNumFlag.TabIndex = 2
        Me.EndNumFlag.Text = "Δίπλα στις γραμμές θα αναγράφεται και ο αριθμός της ράβδου"
        Me.EndNumFlag.UseVisualStyleBackColor = True
        '
        'EndingsLength
        '
        Me.EndingsLength.Location = New System.Drawing.Point(263, 29)
        Me.EndingsLength.Name = "EndingsLength"
        Me.EndingsLength.Size = New System.Drawing.Size(55, 20)
        Me.EndingsLength.TabIndex = 1
        '
        'EndLabel1
        '
        Me.EndLabel1.AutoSize = True
        Me.EndLabel1.Location = New System.Drawing.Point(15, 29)
        Me.EndLabel1.Name = "EndLabel1"
        Me.EndLabel1.Size = New System.Drawing.Size(204, 13)
        Me.EndLabel1.TabIndex = 0
        Me.EndLabel1.Text = "Μήκος των γραμμών (σε τυπωμένα mm)"
        '
        'DrawEndingsFlag
        '
        Me.DrawEndingsFlag.AutoSize = True
        Me.DrawEndingsFlag.Location = New System.Drawing.Point(19, 32)
        Me.DrawEndingsFlag.Name = "DrawEndingsFlag"
        Me.DrawEndingsFlag.Size = New System.Drawing.Size(334, 17)
        Me.DrawEndingsFlag.TabIndex = 1
        Me.DrawEndingsFlag.Text = "Στις άκρες των αντιγράφων θα σχεδιάζονται λοξές γραμμές"
        Me.DrawEndingsFlag.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(14, 11)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(517, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Εδώ μπορείτε να ορίστε τη μορφή που θα έχουν τα αντίγραφα των ράβδων οπλισμού στα " & _
    "άκρα τους."
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(12, 371)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(200, 24)
        Me.ResetButton.TabIndex = 35
        Me.ResetButton.Text = "Επαναφορά αρχικών τιμών..."
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'DiamLabel
        '
        Me.DiamLabel.AutoSize = True
        Me.DiamLabel.Location = New System.Drawing.Point(24, 263)
        Me.DiamLabel.Name = "DiamLabel"
        Me.DiamLabel.Size = New System.Drawing.Size(107, 13)
        Me.DiamLabel.TabIndex = 7
        Me.DiamLabel.Text = "Σύμβολο διαμέτρου:"
        '
        'DiamText
        '
        Me.DiamText.Location = New System.Drawing.Point(145, 260)
        Me.DiamText.Name = "DiamText"
        Me.DiamText.Size = New System.Drawing.Size(27, 20)
        Me.DiamText.TabIndex = 8
        '
        'UserForm1
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(598, 407)
        Me.Controls.Add(Me.MultiPage1)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserForm1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογές εμφάνισης και σχεδίασης ράβδων οπλισμού"
        Me.MultiPage1.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Page2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Page3.ResumeLayout(False)
        Me.Page3.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Page4.ResumeLayout(False)
        Me.Page4.PerformLayout()
        Me.HiddenBarsFrame.ResumeLayout(False)
        Me.HiddenBarsFrame.PerformLayout()
        Me.Page5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Page6.ResumeLayout(False)
        Me.Page6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
