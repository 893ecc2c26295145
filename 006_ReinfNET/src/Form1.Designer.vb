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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.Help = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Multipage1 = New System.Windows.Forms.TabControl()
        Me.Page1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EditUpdTableAsk = New System.Windows.Forms.CheckBox()
        Me.EditUpdateTable = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EditUpdSameAsk = New System.Windows.Forms.CheckBox()
        Me.EditUpdateSame = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Page2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MirrorUpdate = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.UpdateFormatToggle = New System.Windows.Forms.CheckBox()
        Me.UpdateSlensToggle = New System.Windows.Forms.CheckBox()
        Me.UpdateRfNameToggle = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.UpdateAskToggle = New System.Windows.Forms.CheckBox()
        Me.Update2 = New System.Windows.Forms.RadioButton()
        Me.Update1 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Page3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.XnumUpdOptions = New System.Windows.Forms.Button()
        Me.XnumUpdateAsk = New System.Windows.Forms.CheckBox()
        Me.XnumUpdateRadio3 = New System.Windows.Forms.RadioButton()
        Me.XnumUpdateRadio2 = New System.Windows.Forms.RadioButton()
        Me.XnumUpdateRadio1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.XnumExistToggle = New System.Windows.Forms.CheckBox()
        Me.XnumConflictToggle = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Page4 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PasteCheckRadio3 = New System.Windows.Forms.RadioButton()
        Me.PasteCheckRadio2 = New System.Windows.Forms.RadioButton()
        Me.PasteCheckRadio1 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PasteSameToggle = New System.Windows.Forms.CheckBox()
        Me.PasteCheckToggle = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Page5 = New System.Windows.Forms.TabPage()
        Me.ReactorUpdOptions = New System.Windows.Forms.Button()
        Me.ReactorUpdQuestion = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.UpdateSlenOptions = New System.Windows.Forms.Button()
        Me.UpdateItemsToggle = New System.Windows.Forms.CheckBox()
        Me.UpdateSlensFormat = New System.Windows.Forms.CheckBox()
        Me.ReactorPolyToggle1 = New System.Windows.Forms.CheckBox()
        Me.EraseToggle = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ReactorsInfo = New System.Windows.Forms.Button()
        Me.ReactorToggle = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Page6 = New System.Windows.Forms.TabPage()
        Me.DrawBarWarn5 = New System.Windows.Forms.CheckBox()
        Me.DrawBarWarn4 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.OptionButton3 = New System.Windows.Forms.RadioButton()
        Me.OptionButton2 = New System.Windows.Forms.RadioButton()
        Me.OptionButton1 = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.DrawBarWarn3 = New System.Windows.Forms.CheckBox()
        Me.DrawBarWarn2 = New System.Windows.Forms.CheckBox()
        Me.DrawBarWarn1 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Page7 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ItemsTol = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ItemsConfCorrect = New System.Windows.Forms.CheckBox()
        Me.ItemsConfWarning = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ErrorSlen2Flag = New System.Windows.Forms.ComboBox()
        Me.ErrorSlenFlag = New System.Windows.Forms.ComboBox()
        Me.ErrorInDimFlag = New System.Windows.Forms.ComboBox()
        Me.ErrorDimFlag = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Page8 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.MathCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MathCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MathFlag = New System.Windows.Forms.CheckBox()
        Me.MathButton = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Multipage1.SuspendLayout()
        Me.Page1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Page2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Page3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Page4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Page5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Page6.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Page7.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Page8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(10, 398)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(200, 24)
        Me.ResetButton.TabIndex = 39
        Me.ResetButton.Text = "Επαναφορά αρχικών τιμών..."
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(532, 398)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(78, 24)
        Me.Help.TabIndex = 38
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(431, 398)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(78, 24)
        Me.Cancel.TabIndex = 37
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(328, 398)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(78, 24)
        Me.OK.TabIndex = 40
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Multipage1
        '
        Me.Multipage1.Controls.Add(Me.Page1)
        Me.Multipage1.Controls.Add(Me.Page2)
        Me.Multipage1.Controls.Add(Me.Page3)
        Me.Multipage1.Controls.Add(Me.Page4)
        Me.Multipage1.Controls.Add(Me.Page5)
        Me.Multipage1.Controls.Add(Me.Page6)
        Me.Multipage1.Controls.Add(Me.Page7)
        Me.Multipage1.Controls.Add(Me.Page8)
        Me.Multipage1.Location = New System.Drawing.Point(10, 9)
        Me.Multipage1.Name = "Multipage1"
        Me.Multipage1.SelectedIndex = 0
        Me.Multipage1.Size = New System.Drawing.Size(600, 383)
        Me.Multipage1.TabIndex = 41
        '
        'Page1
        '
        Me.Page1.BackColor = System.Drawing.SystemColors.Control
        Me.Page1.Controls.Add(Me.GroupBox2)
        Me.Page1.Controls.Add(Me.GroupBox1)
        Me.Page1.Controls.Add(Me.Label1)
        Me.Page1.Location = New System.Drawing.Point(4, 22)
        Me.Page1.Name = "Page1"
        Me.Page1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page1.Size = New System.Drawing.Size(592, 357)
        Me.Page1.TabIndex = 0
        Me.Page1.Text = "Επεξεργασία"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EditUpdTableAsk)
        Me.GroupBox2.Controls.Add(Me.EditUpdateTable)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 202)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(552, 115)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ενημέρωση του πίνακα οπλισμού"
        '
        'EditUpdTableAsk
        '
        Me.EditUpdTableAsk.AutoSize = True
        Me.EditUpdTableAsk.Location = New System.Drawing.Point(39, 87)
        Me.EditUpdTableAsk.Name = "EditUpdTableAsk"
        Me.EditUpdTableAsk.Size = New System.Drawing.Size(313, 17)
        Me.EditUpdTableAsk.TabIndex = 2
        Me.EditUpdTableAsk.Text = "Θα γίνεται ερώτηση πριν από την ενημέρωση του πίνακα"
        Me.EditUpdTableAsk.UseVisualStyleBackColor = True
        '
        'EditUpdateTable
        '
        Me.EditUpdateTable.AutoSize = True
        Me.EditUpdateTable.Location = New System.Drawing.Point(14, 59)
        Me.EditUpdateTable.Name = "EditUpdateTable"
        Me.EditUpdateTable.Size = New System.Drawing.Size(367, 17)
        Me.EditUpdateTable.TabIndex = 1
        Me.EditUpdateTable.Text = "Θα γίνεται αυτόματη ενημέρωση της ράβδου στον πίνακα οπλισμού"
        Me.EditUpdateTable.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(516, 26)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Όταν μεταβάλλονται τα στοιχεία μιας ράβδου (σχήμα, διάμετρος, τεμάχια), και εφόσον" & _
    " υπάρχει στο σχέδιο πίνακας οπλισμού, τότε:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.EditUpdSameAsk)
        Me.GroupBox1.Controls.Add(Me.EditUpdateSame)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(554, 148)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ενημέρωση του σχεδίου"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(21, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(496, 26)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Παρατήρηση: εάν χρησιμοποιείτε ενιαία αρίθμηση σε όλο το σχέδιο, είναι σημαντικό ν" & _
    "α έχετε ενεργοποιημένη την ενημέρωση των όμοιων ράβδων!"
        '
        'EditUpdSameAsk
        '
        Me.EditUpdSameAsk.AutoSize = True
        Me.EditUpdSameAsk.Location = New System.Drawing.Point(40, 83)
        Me.EditUpdSameAsk.Name = "EditUpdSameAsk"
        Me.EditUpdSameAsk.Size = New System.Drawing.Size(319, 17)
        Me.EditUpdSameAsk.TabIndex = 2
        Me.EditUpdSameAsk.Text = "Θα γίνεται ερώτηση πριν από την ενημέρωση του σχεδίου"
        Me.EditUpdSameAsk.UseVisualStyleBackColor = True
        '
        'EditUpdateSame
        '
        Me.EditUpdateSame.AutoSize = True
        Me.EditUpdateSame.Location = New System.Drawing.Point(20, 60)
        Me.EditUpdateSame.Name = "EditUpdateSame"
        Me.EditUpdateSame.Size = New System.Drawing.Size(472, 17)
        Me.EditUpdateSame.TabIndex = 1
        Me.EditUpdateSame.Text = "Θα γίνεται αυτόματη ενημέρωση των όμοιων ράβδων στο σχέδιο (συνιστώμενη επιλογή)"
        Me.EditUpdateSame.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(492, 26)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Όταν μεταβάλλονται τα στοιχεία μιας ράβδου (σχήμα, διάμετρος) χωρίς να αλλάξει η " & _
    "αρίθμηση," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "και εφόσον υπάρχουν στο σχέδιο άλ" & _
    "λες ράβδοι με τον ίδιο αριθμό, τότε:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(562, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Οι επιλογές που ακολουθούν ρυθμίζουν τον τρόπο με τον οποίο θα γίνεται η ενημέρωσ" & _
    "η του υπόλοιπου σχεδίου" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "όταν μεταβάλλετε τα στοιχεία μιας ράβδου οπλισμού, χωρίς να α" & _
    "λλάζετε την αρίθμησή της."
        '
        'Page2
        '
        Me.Page2.BackColor = System.Drawing.SystemColors.Control
        Me.Page2.Controls.Add(Me.GroupBox5)
        Me.Page2.Controls.Add(Me.GroupBox4)
        Me.Page2.Controls.Add(Me.GroupBox3)
        Me.Page2.Controls.Add(Me.Label5)
        Me.Page2.Location = New System.Drawing.Point(4, 22)
        Me.Page2.Name = "Page2"
        Me.Page2.Padding = New System.Windows.Forms.Padding(3)
        Me.Page2.Size = New System.Drawing.Size(592, 357)
        Me.Page2.TabIndex = 1
        Me.Page2.Text = "Ενημέρωση"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MirrorUpdate)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 286)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(547, 60)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ενημέρωση κατά τη συμμετρία"
        '
        'MirrorUpdate
        '
        Me.MirrorUpdate.AutoSize = True
        Me.MirrorUpdate.Location = New System.Drawing.Point(16, 36)
        Me.MirrorUpdate.Name = "MirrorUpdate"
        Me.MirrorUpdate.Size = New System.Drawing.Size(308, 17)
        Me.MirrorUpdate.TabIndex = 1
        Me.MirrorUpdate.Text = "Θα γίνεται ενημέρωση της θέσης των block της ράβδου"
        Me.MirrorUpdate.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(428, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Όταν εκτελείται η εντολή ""Συμμετρία ράβδων"", τότε στη νέα ράβδο που προκύπτει"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.UpdateFormatToggle)
        Me.GroupBox4.Controls.Add(Me.UpdateSlensToggle)
        Me.GroupBox4.Controls.Add(Me.UpdateRfNameToggle)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 154)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(549, 126)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ενημέρωση των επιμέρους στοιχείων των ράβδων"
        '
        'UpdateFormatToggle
        '
        Me.UpdateFormatToggle.AutoSize = True
        Me.UpdateFormatToggle.Location = New System.Drawing.Point(15, 103)
        Me.UpdateFormatToggle.Name = "UpdateFormatToggle"
        Me.UpdateFormatToggle.Size = New System.Drawing.Size(463, 17)
        Me.UpdateFormatToggle.TabIndex = 1
        Me.UpdateFormatToggle.Text = "Θα γίνεται μορφοποίηση του κειμένου των επιμέρους μηκών (πχ. το ""2"" θα γίνει ""2.0" & _
    "0"")"
        Me.UpdateFormatToggle.UseVisualStyleBackColor = True
        '
        'UpdateSlensToggle
        '
        Me.UpdateSlensToggle.AutoSize = True
        Me.UpdateSlensToggle.Location = New System.Drawing.Point(15, 80)
        Me.UpdateSlensToggle.Name = "UpdateSlensToggle"
        Me.UpdateSlensToggle.Size = New System.Drawing.Size(324, 17)
        Me.UpdateSlensToggle.TabIndex = 1
        Me.UpdateSlensToggle.Text = "Θα ενημερώνεται η θέση των επιμέρους μηκών της ράβδου"
        Me.UpdateSlensToggle.UseVisualStyleBackColor = True
        '
        'UpdateRfNameToggle
        '
        Me.UpdateRfNameToggle.AutoSize = True
        Me.UpdateRfNameToggle.Location = New System.Drawing.Point(15, 57)
        Me.UpdateRfNameToggle.Name = "UpdateRfNameToggle"
        Me.UpdateRfNameToggle.Size = New System.Drawing.Size(320, 17)
        Me.UpdateRfNameToggle.TabIndex = 1
        Me.UpdateRfNameToggle.Text = "Θα ενημερώνεται η θέση του block ονομασίας της ράβδου"
        Me.UpdateRfNameToggle.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(485, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Όταν μεταβάλλεται το σχήμα μιας ράβδου, είτε  μέσω της εντολής ""Ενημέρωση ράβδου""" & _
    " είτε μέσω εντολών του AutoCAD, τότε:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.UpdateAskToggle)
        Me.GroupBox3.Controls.Add(Me.Update2)
        Me.GroupBox3.Controls.Add(Me.Update1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 42)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(551, 108)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Τρόπος ενημέρωσης των ράβδων"
        '
        'UpdateAskToggle
        '
        Me.UpdateAskToggle.AutoSize = True
        Me.UpdateAskToggle.Location = New System.Drawing.Point(39, 82)
        Me.UpdateAskToggle.Name = "UpdateAskToggle"
        Me.UpdateAskToggle.Size = New System.Drawing.Size(375, 17)
        Me.UpdateAskToggle.TabIndex = 3
        Me.UpdateAskToggle.Text = "Θα γίνεται ερώτηση για το είδος της ενημέρωσης που θα εκτελεστεί"
        Me.UpdateAskToggle.UseVisualStyleBackColor = True
        '
        'Update2
        '
        Me.Update2.AutoSize = True
        Me.Update2.Location = New System.Drawing.Point(22, 60)
        Me.Update2.Name = "Update2"
        Me.Update2.Size = New System.Drawing.Size(441, 17)
        Me.Update2.TabIndex = 2
        Me.Update2.TabStop = True
        Me.Update2.Text = "Θα γίνεται ενημέρωση του σχήματος της ράβδου με βάση τα αναγραφόμενα μήκη"
        Me.Update2.UseVisualStyleBackColor = True
        '
        'Update1
        '
        Me.Update1.AutoSize = True
        Me.Update1.Location = New System.Drawing.Point(22, 38)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(439, 17)
        Me.Update1.TabIndex = 1
        Me.Update1.TabStop = True
        Me.Update1.Text = "Θα γίνεται ενημέρωση των αναγραφόμενων μηκών με βάση το σχήμα της ράβδου"
        Me.Update1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(281, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Όταν εκτελείται ""Ενημέρωση"" σε κάποια ράβδο, τότε:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(558, 26)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Οι επιλογές που ακολουθούν ρυθμίζουν τον τρόπο με τον οποίο θα γίνεται η ενημέρωσ" & _
    "η των ράβδων οπλισμού" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "όταν εκτελείτε την εντολή ""Ενημέρωση ράβδου""."
        '
        'Page3
        '
        Me.Page3.BackColor = System.Drawing.SystemColors.Control
        Me.Page3.Controls.Add(Me.GroupBox6)
        Me.Page3.Controls.Add(Me.Label9)
        Me.Page3.Location = New System.Drawing.Point(4, 22)
        Me.Page3.Name = "Page3"
        Me.Page3.Size = New System.Drawing.Size(592, 357)
        Me.Page3.TabIndex = 2
        Me.Page3.Text = "Αρίθμηση"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.XnumUpdOptions)
        Me.GroupBox6.Controls.Add(Me.XnumUpdateAsk)
        Me.GroupBox6.Controls.Add(Me.XnumUpdateRadio3)
        Me.GroupBox6.Controls.Add(Me.XnumUpdateRadio2)
        Me.GroupBox6.Controls.Add(Me.XnumUpdateRadio1)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.XnumExistToggle)
        Me.GroupBox6.Controls.Add(Me.XnumConflictToggle)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 62)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(561, 283)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Έλεγχοι αρίθμησης ράβδων"
        '
        'XnumUpdOptions
        '
        Me.XnumUpdOptions.Location = New System.Drawing.Point(417, 250)
        Me.XnumUpdOptions.Name = "XnumUpdOptions"
        Me.XnumUpdOptions.Size = New System.Drawing.Size(121, 24)
        Me.XnumUpdOptions.TabIndex = 5
        Me.XnumUpdOptions.Text = "Επιλογές..."
        Me.ToolTip1.SetToolTip(Me.XnumUpdOptions, "Πατήστε εδώ για να επιλέξετε" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τις περιπτώσεις όπου θα γίνεται " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ερώτηση πριν από την ενημέρωση.")
        Me.XnumUpdOptions.UseVisualStyleBackColor = True
        '
        'XnumUpdateAsk
        '
        Me.XnumUpdateAsk.AutoSize = True
        Me.XnumUpdateAsk.Location = New System.Drawing.Point(15, 254)
        Me.XnumUpdateAsk.Name = "XnumUpdateAsk"
        Me.XnumUpdateAsk.Size = New System.Drawing.Size(372, 17)
        Me.XnumUpdateAsk.TabIndex = 4
        Me.XnumUpdateAsk.Text = "Nα εμφανίζεται ερώτηση για την ενημέρωση (συνιστώμενη επιλογή)"
        Me.XnumUpdateAsk.UseVisualStyleBackColor = True
        '
        'XnumUpdateRadio3
        '
        Me.XnumUpdateRadio3.AutoSize = True
        Me.XnumUpdateRadio3.Location = New System.Drawing.Point(15, 224)
        Me.XnumUpdateRadio3.Name = "XnumUpdateRadio3"
        Me.XnumUpdateRadio3.Size = New System.Drawing.Size(479, 17)
        Me.XnumUpdateRadio3.TabIndex = 3
        Me.XnumUpdateRadio3.TabStop = True
        Me.XnumUpdateRadio3.Text = "Δεν θα γίνεται καμία αλλαγή στην αρίθμηση των άλλων block που έχουν τον παλιό αρ" & _
    "ιθμό."
        Me.XnumUpdateRadio3.UseVisualStyleBackColor = True
        '
        'XnumUpdateRadio2
        '
        Me.XnumUpdateRadio2.AutoSize = True
        Me.XnumUpdateRadio2.Location = New System.Drawing.Point(15, 186)
        Me.XnumUpdateRadio2.Name = "XnumUpdateRadio2"
        Me.XnumUpdateRadio2.Size = New System.Drawing.Size(460, 30)
        Me.XnumUpdateRadio2.TabIndex = 3
        Me.XnumUpdateRadio2.TabStop = True
        Me.XnumUpdateRadio2.Text = "Θα ενημερώνονται όλα τα υπόλοιπα block όπου υπάρχει ο παλιός αριθμός, ανεξάρτητα" & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "από το αν υπάρχουν και άλλα αναπτύγματα ράβδων με τον αριθμό αυτό."
        Me.XnumUpdateRadio2.UseVisualStyleBackColor = True
        '
        'XnumUpdateRadio1
        '
        Me.XnumUpdateRadio1.AutoSize = True
        Me.XnumUpdateRadio1.Location = New System.Drawing.Point(15, 149)
        Me.XnumUpdateRadio1.Name = "XnumUpdateRadio1"
        Me.XnumUpdateRadio1.Size = New System.Drawing.Size(436, 30)
        Me.XnumUpdateRadio1.TabIndex = 3
        Me.XnumUpdateRadio1.TabStop = True
        Me.XnumUpdateRadio1.Text = "Εφόσον δεν βρεθεί άλλο ανάπτυγμα ράβδου με τον παλιό αριθμό, τότε θα γίνεται" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "αλλαγή της αρίθμησης και σε όσ" & _
    "α άλλα block υπάρχει ο αριθμός αυτός."
        Me.XnumUpdateRadio1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(467, 39)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'XnumExistToggle
        '
        Me.XnumExistToggle.AutoSize = True
        Me.XnumExistToggle.Location = New System.Drawing.Point(15, 67)
        Me.XnumExistToggle.Name = "XnumExistToggle"
        Me.XnumExistToggle.Size = New System.Drawing.Size(439, 17)
        Me.XnumExistToggle.TabIndex = 1
        Me.XnumExistToggle.Text = "Θα γίνεται έλεγχος για την ύπαρξη μιας ίδιας ράβδου στο σχέδιο με άλλον αριθμό"
        Me.XnumExistToggle.UseVisualStyleBackColor = True
        '
        'XnumConflictToggle
        '
        Me.XnumConflictToggle.AutoSize = True
        Me.XnumConflictToggle.Location = New System.Drawing.Point(15, 44)
        Me.XnumConflictToggle.Name = "XnumConflictToggle"
        Me.XnumConflictToggle.Size = New System.Drawing.Size(499, 17)
        Me.XnumConflictToggle.TabIndex = 1
        Me.XnumConflictToggle.Text = "Θα γίνεται έλεγχος για τυχόν αντιφάσεις με τις υπάρχουσες ράβδους (συνιστώμενη επι" & _
    "λογή)"
        Me.XnumConflictToggle.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(467, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Όταν σχεδιάζετε μία νέα ράβδο ή μεταβάλλετε την αρίθμηση σε ένα block οπλισμών, τό" & _
    "τε"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(485, 39)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Page4
        '
        Me.Page4.BackColor = System.Drawing.SystemColors.Control
        Me.Page4.Controls.Add(Me.GroupBox7)
        Me.Page4.Controls.Add(Me.Label12)
        Me.Page4.Location = New System.Drawing.Point(4, 22)
        Me.Page4.Name = "Page4"
        Me.Page4.Size = New System.Drawing.Size(592, 357)
        Me.Page4.TabIndex = 3
        Me.Page4.Text = "Επικόλληση"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PasteCheckRadio3)
        Me.GroupBox7.Controls.Add(Me.PasteCheckRadio2)
        Me.GroupBox7.Controls.Add(Me.PasteCheckRadio1)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.PasteSameToggle)
        Me.GroupBox7.Controls.Add(Me.PasteCheckToggle)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 50)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(559, 292)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Επικόλληση και εισαγωγή ράβδων οπλισμού"
        '
        'PasteCheckRadio3
        '
        Me.PasteCheckRadio3.AutoSize = True
        Me.PasteCheckRadio3.Location = New System.Drawing.Point(13, 259)
        Me.PasteCheckRadio3.Name = "PasteCheckRadio3"
        Me.PasteCheckRadio3.Size = New System.Drawing.Size(474, 17)
        Me.PasteCheckRadio3.TabIndex = 3
        Me.PasteCheckRadio3.TabStop = True
        Me.PasteCheckRadio3.Text = "Δεν θα γίνεται κανένας έλεγχος για αντιφάσεις (μπορεί να δημιουργηθούν προβλήματ" & _
    "α!)"
        Me.PasteCheckRadio3.UseVisualStyleBackColor = True
        '
        'PasteCheckRadio2
        '
        Me.PasteCheckRadio2.AutoSize = True
        Me.PasteCheckRadio2.Location = New System.Drawing.Point(13, 236)
        Me.PasteCheckRadio2.Name = "PasteCheckRadio2"
        Me.PasteCheckRadio2.Size = New System.Drawing.Size(452, 17)
        Me.PasteCheckRadio2.TabIndex = 3
        Me.PasteCheckRadio2.TabStop = True
        Me.PasteCheckRadio2.Text = "Δεν θα αλλάζει η αρίθμηση, αλλά θα εμφανίζεται απλώς ένα προειδοποιητικό μήνυμα"
        Me.PasteCheckRadio2.UseVisualStyleBackColor = True
        '
        'PasteCheckRadio1
        '
        Me.PasteCheckRadio1.AutoSize = True
        Me.PasteCheckRadio1.Location = New System.Drawing.Point(13, 213)
        Me.PasteCheckRadio1.Name = "PasteCheckRadio1"
        Me.PasteCheckRadio1.Size = New System.Drawing.Size(486, 17)
        Me.PasteCheckRadio1.TabIndex = 3
        Me.PasteCheckRadio1.TabStop = True
        Me.PasteCheckRadio1.Text = "Θα αλλάζει η αρίθμηση σε κάθε νέα ράβδο που δημιουργεί αντίφαση (συνιστώμενη επιλο" & _
    "γή)"
        Me.PasteCheckRadio1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(496, 39)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = resources.GetString("Label14.Text")
        '
        'PasteSameToggle
        '
        Me.PasteSameToggle.AutoSize = True
        Me.PasteSameToggle.Location = New System.Drawing.Point(13, 130)
        Me.PasteSameToggle.Name = "PasteSameToggle"
        Me.PasteSameToggle.Size = New System.Drawing.Size(461, 17)
        Me.PasteSameToggle.TabIndex = 1
        Me.PasteSameToggle.Text = "Θα γίνεται εξομοίωση στην αρίθμηση με τις όμοιες ράβδους που υπάρχουν στο σχέδιο"
        Me.PasteSameToggle.UseVisualStyleBackColor = True
        '
        'PasteCheckToggle
        '
        Me.PasteCheckToggle.AutoSize = True
        Me.PasteCheckToggle.Location = New System.Drawing.Point(13, 102)
        Me.PasteCheckToggle.Name = "PasteCheckToggle"
        Me.PasteCheckToggle.Size = New System.Drawing.Size(366, 17)
        Me.PasteCheckToggle.TabIndex = 1
        Me.PasteCheckToggle.Text = "Θα γίνεται επαναρίθμηση των νέων ράβδων (συνιστώμενη επιλογή)"
        Me.PasteCheckToggle.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(481, 65)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(496, 26)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Οι επιλογές που ακολουθούν ρυθμίζουν τους ελέγχους που θα εκτελεί το πρόγραμμα ό" & _
    "ταν γίνεται" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "επικόλληση (paste) ή εισαγωγή (insert) κάποιων ράβδων οπλισμού στο σχέδιο."
        '
        'Page5
        '
        Me.Page5.BackColor = System.Drawing.SystemColors.Control
        Me.Page5.Controls.Add(Me.ReactorUpdOptions)
        Me.Page5.Controls.Add(Me.ReactorUpdQuestion)
        Me.Page5.Controls.Add(Me.GroupBox9)
        Me.Page5.Controls.Add(Me.GroupBox8)
        Me.Page5.Controls.Add(Me.Label15)
        Me.Page5.Location = New System.Drawing.Point(4, 22)
        Me.Page5.Name = "Page5"
        Me.Page5.Size = New System.Drawing.Size(592, 357)
        Me.Page5.TabIndex = 4
        Me.Page5.Text = "Reactors"
        '
        'ReactorUpdOptions
        '
        Me.ReactorUpdOptions.Location = New System.Drawing.Point(442, 322)
        Me.ReactorUpdOptions.Name = "ReactorUpdOptions"
        Me.ReactorUpdOptions.Size = New System.Drawing.Size(105, 24)
        Me.ReactorUpdOptions.TabIndex = 2
        Me.ReactorUpdOptions.Text = "Λεπτομέρειες..."
        Me.ToolTip1.SetToolTip(Me.ReactorUpdOptions, "Πατήστε εδώ για να επιλέξετε τις περιπτώσεις" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "όπου θα γίνεται ερώτηση πριν από την αντ" & _
    "ίδραση" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "του προγράμματος.")
        Me.ReactorUpdOptions.UseVisualStyleBackColor = True
        '
        'ReactorUpdQuestion
        '
        Me.ReactorUpdQuestion.AutoSize = True
        Me.ReactorUpdQuestion.Location = New System.Drawing.Point(28, 327)
        Me.ReactorUpdQuestion.Name = "ReactorUpdQuestion"
        Me.ReactorUpdQuestion.Size = New System.Drawing.Size(350, 17)
        Me.ReactorUpdQuestion.TabIndex = 3
        Me.ReactorUpdQuestion.Text = "Θα γίνεται ερώτηση πριν από την αντίδραση του προγράμματος"
        Me.ReactorUpdQuestion.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.UpdateSlenOptions)
        Me.GroupBox9.Controls.Add(Me.UpdateItemsToggle)
        Me.GroupBox9.Controls.Add(Me.UpdateSlensFormat)
        Me.GroupBox9.Controls.Add(Me.ReactorPolyToggle1)
        Me.GroupBox9.Controls.Add(Me.EraseToggle)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 126)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(552, 186)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Επιλογές για τη μεταβολή των στοιχείων των ράβδων μέσω εντολών του AutoCAD"
        '
        'UpdateSlenOptions
        '
        Me.UpdateSlenOptions.Location = New System.Drawing.Point(425, 106)
        Me.UpdateSlenOptions.Name = "UpdateSlenOptions"
        Me.UpdateSlenOptions.Size = New System.Drawing.Size(105, 24)
        Me.UpdateSlenOptions.TabIndex = 2
        Me.UpdateSlenOptions.Text = "Λεπτομέρειες..."
        Me.ToolTip1.SetToolTip(Me.UpdateSlenOptions, "Πατήστε εδώ για επιλέξετε το είδος της αντίδρασης" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "που θα λαμβάνει χώρα όταν μεταβάλλεται το κε" & _
    "ίμενο" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "των μηκών μιας ράβδου.")
        Me.UpdateSlenOptions.UseVisualStyleBackColor = True
        '
        'UpdateItemsToggle
        '
        Me.UpdateItemsToggle.AutoSize = True
        Me.UpdateItemsToggle.Location = New System.Drawing.Point(13, 160)
        Me.UpdateItemsToggle.Name = "UpdateItemsToggle"
        Me.UpdateItemsToggle.Size = New System.Drawing.Size(328, 17)
        Me.UpdateItemsToggle.TabIndex = 1
        Me.UpdateItemsToggle.Text = "Θα γίνεται αυτόματη ενημέρωση των τεμαχίων της ράβδου"
        Me.UpdateItemsToggle.UseVisualStyleBackColor = True
        '
        'UpdateSlensFormat
        '
        Me.UpdateSlensFormat.AutoSize = True
        Me.UpdateSlensFormat.Location = New System.Drawing.Point(12, 120)
        Me.UpdateSlensFormat.Name = "UpdateSlensFormat"
        Me.UpdateSlensFormat.Size = New System.Drawing.Size(372, 17)
        Me.UpdateSlensFormat.TabIndex = 1
        Me.UpdateSlensFormat.Text = "Θα γίνεται έλεγχος του κειμένου και θα υπάρχει ανάλογη αντίδραση"
        Me.UpdateSlensFormat.UseVisualStyleBackColor = True
        '
        'ReactorPolyToggle1
        '
        Me.ReactorPolyToggle1.AutoSize = True
        Me.ReactorPolyToggle1.Location = New System.Drawing.Point(12, 82)
        Me.ReactorPolyToggle1.Name = "ReactorPolyToggle1"
        Me.ReactorPolyToggle1.Size = New System.Drawing.Size(359, 17)
        Me.ReactorPolyToggle1.TabIndex = 1
        Me.ReactorPolyToggle1.Text = "Θα ενημερώνονται αυτόματα τα αναγραφόμενα μήκη της ράβδου"
        Me.ReactorPolyToggle1.UseVisualStyleBackColor = True
        '
        'EraseToggle
        '
        Me.EraseToggle.AutoSize = True
        Me.EraseToggle.Location = New System.Drawing.Point(13, 42)
        Me.EraseToggle.Name = "EraseToggle"
        Me.EraseToggle.Size = New System.Drawing.Size(423, 17)
        Me.EraseToggle.TabIndex = 1
        Me.EraseToggle.Text = "Θα σβήνονται και τα υπόλοιπα μέλη της που τυχόν έχουν απομείνει στο σχέδιο"
        Me.EraseToggle.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 142)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(508, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Όταν μεταβάλλεται η διάσταση διανομής ή η αναγραφόμενη απόσταση μεταξύ των ράβδων" & _
    ", τότε:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 102)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(390, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Όταν μεταβάλλεται το κείμενο των μηκών μιας ράβδου (πχ. με attedit), τότε:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(374, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Όταν μεταβάλλεται το σχήμα μιας ράβδου (πχ. με extend ή stretch), τότε:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(211, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Εάν σβηστεί η polyline της ράβδου, τότε:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ReactorsInfo)
        Me.GroupBox8.Controls.Add(Me.ReactorToggle)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(16, 60)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(554, 52)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Reactors"
        '
        'ReactorsInfo
        '
        Me.ReactorsInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReactorsInfo.Location = New System.Drawing.Point(401, 18)
        Me.ReactorsInfo.Name = "ReactorsInfo"
        Me.ReactorsInfo.Size = New System.Drawing.Size(131, 24)
        Me.ReactorsInfo.TabIndex = 1
        Me.ReactorsInfo.Text = "Περισσότερα..."
        Me.ToolTip1.SetToolTip(Me.ReactorsInfo, "Πατήστε εδώ για να μάθετε περισσότερα για την" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "έννοια των Reactors και τον τρόπο με τον οποί" & _
    "ο" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τους χρησιμοποιεί το πρόγραμμα.")
        Me.ReactorsInfo.UseVisualStyleBackColor = True
        '
        'ReactorToggle
        '
        Me.ReactorToggle.AutoSize = True
        Me.ReactorToggle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReactorToggle.Location = New System.Drawing.Point(13, 22)
        Me.ReactorToggle.Name = "ReactorToggle"
        Me.ReactorToggle.Size = New System.Drawing.Size(324, 17)
        Me.ReactorToggle.TabIndex = 0
        Me.ReactorToggle.Text = "Ενεργοποίηση των reactors (συνιστώμενη επιλογή)"
        Me.ReactorToggle.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(499, 39)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'Page6
        '
        Me.Page6.BackColor = System.Drawing.SystemColors.Control
        Me.Page6.Controls.Add(Me.DrawBarWarn5)
        Me.Page6.Controls.Add(Me.DrawBarWarn4)
        Me.Page6.Controls.Add(Me.Label22)
        Me.Page6.Controls.Add(Me.GroupBox11)
        Me.Page6.Controls.Add(Me.GroupBox10)
        Me.Page6.Location = New System.Drawing.Point(4, 22)
        Me.Page6.Name = "Page6"
        Me.Page6.Size = New System.Drawing.Size(592, 357)
        Me.Page6.TabIndex = 5
        Me.Page6.Text = "Μηνύματα"
        '
        'DrawBarWarn5
        '
        Me.DrawBarWarn5.AutoSize = True
        Me.DrawBarWarn5.Location = New System.Drawing.Point(18, 324)
        Me.DrawBarWarn5.Name = "DrawBarWarn5"
        Me.DrawBarWarn5.Size = New System.Drawing.Size(487, 17)
        Me.DrawBarWarn5.TabIndex = 4
        Me.DrawBarWarn5.Text = "Θα εμφανίζεται προειδοποίηση προτού καταργήσετε τους δεσμούς των μελών μιας ράβδου"
        Me.DrawBarWarn5.UseVisualStyleBackColor = True
        '
        'DrawBarWarn4
        '
        Me.DrawBarWarn4.AutoSize = True
        Me.DrawBarWarn4.Location = New System.Drawing.Point(18, 300)
        Me.DrawBarWarn4.Name = "DrawBarWarn4"
        Me.DrawBarWarn4.Size = New System.Drawing.Size(531, 17)
        Me.DrawBarWarn4.TabIndex = 3
        Me.DrawBarWarn4.Text = "Θα εμφανίζεται μήνυμα όταν διαπιστωθεί ότι κάποιο μέλος ράδβου έχει πρόβλημα (πχ." & _
    " έχει σβηστεί)"
        Me.DrawBarWarn4.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 278)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(171, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Άλλα προειδοποιητικά μηνύματα:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.OptionButton3)
        Me.GroupBox11.Controls.Add(Me.OptionButton2)
        Me.GroupBox11.Controls.Add(Me.OptionButton1)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 148)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(555, 118)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Database οπλισμών"
        '
        'OptionButton3
        '
        Me.OptionButton3.AutoSize = True
        Me.OptionButton3.Location = New System.Drawing.Point(15, 90)
        Me.OptionButton3.Name = "OptionButton3"
        Me.OptionButton3.Size = New System.Drawing.Size(382, 17)
        Me.OptionButton3.TabIndex = 1
        Me.OptionButton3.TabStop = True
        Me.OptionButton3.Text = "Θα εμφανίζεται ένα alert box με το αντίστοιχο προειδοποιητικό μήνυμα"
        Me.OptionButton3.UseVisualStyleBackColor = True
        '
        'OptionButton2
        '
        Me.OptionButton2.AutoSize = True
        Me.OptionButton2.Location = New System.Drawing.Point(15, 67)
        Me.OptionButton2.Name = "OptionButton2"
        Me.OptionButton2.Size = New System.Drawing.Size(298, 17)
        Me.OptionButton2.TabIndex = 1
        Me.OptionButton2.TabStop = True
        Me.OptionButton2.Text = "Θα εμφανίζεται απλώς ένα μήνυμα στην command line"
        Me.OptionButton2.UseVisualStyleBackColor = True
        '
        'OptionButton1
        '
        Me.OptionButton1.AutoSize = True
        Me.OptionButton1.Location = New System.Drawing.Point(15, 44)
        Me.OptionButton1.Name = "OptionButton1"
        Me.OptionButton1.Size = New System.Drawing.Size(189, 17)
        Me.OptionButton1.TabIndex = 1
        Me.OptionButton1.TabStop = True
        Me.OptionButton1.Text = "Δεν θα γίνεται καμία ειδοποίηση"
        Me.OptionButton1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(469, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Εάν διαπιστωθούν αντιφάσεις στα καταγεγραμμένα στοιχεία της βάσης δεδομένων, τότε" & _
    ":"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.DrawBarWarn3)
        Me.GroupBox10.Controls.Add(Me.DrawBarWarn2)
        Me.GroupBox10.Controls.Add(Me.DrawBarWarn1)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(557, 126)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Σχεδίαση ράβδων"
        '
        'DrawBarWarn3
        '
        Me.DrawBarWarn3.AutoSize = True
        Me.DrawBarWarn3.Location = New System.Drawing.Point(15, 100)
        Me.DrawBarWarn3.Name = "DrawBarWarn3"
        Me.DrawBarWarn3.Size = New System.Drawing.Size(460, 17)
        Me.DrawBarWarn3.TabIndex = 1
        Me.DrawBarWarn3.Text = "Όταν σχεδιάζεται διάσταση διανομής αλλά το πλήθος των ράβδων είναι καθορισμένο"
        Me.DrawBarWarn3.UseVisualStyleBackColor = True
        '
        'DrawBarWarn2
        '
        Me.DrawBarWarn2.AutoSize = True
        Me.DrawBarWarn2.Location = New System.Drawing.Point(15, 78)
        Me.DrawBarWarn2.Name = "DrawBarWarn2"
        Me.DrawBarWarn2.Size = New System.Drawing.Size(508, 17)
        Me.DrawBarWarn2.TabIndex = 1
        Me.DrawBarWarn2.Text = "Όταν σχεδιάζεται διάσταση διανομής χωρίς να αναγράφεται η απόσταση μεταξύ των ράβδ" & _
    "ων"
        Me.DrawBarWarn2.UseVisualStyleBackColor = True
        '
        'DrawBarWarn1
        '
        Me.DrawBarWarn1.AutoSize = True
        Me.DrawBarWarn1.Location = New System.Drawing.Point(15, 56)
        Me.DrawBarWarn1.Name = "DrawBarWarn1"
        Me.DrawBarWarn1.Size = New System.Drawing.Size(416, 17)
        Me.DrawBarWarn1.TabIndex = 1
        Me.DrawBarWarn1.Text = "Όταν επιλέγετε να μην αναγράφεται το πλήθος στα αντίγραφα των ράβδων"
        Me.DrawBarWarn1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(430, 26)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Κατά τη σχεδίαση μιας ράβδου, το πρόγραμμα μπορεί να εμφανίζει προειδοποιητικά" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "μηνύματα " & _
    "στις ακόλουθες περιπτώσεις:"
        '
        'Page7
        '
        Me.Page7.BackColor = System.Drawing.SystemColors.Control
        Me.Page7.Controls.Add(Me.GroupBox13)
        Me.Page7.Controls.Add(Me.GroupBox12)
        Me.Page7.Location = New System.Drawing.Point(4, 22)
        Me.Page7.Name = "Page7"
        Me.Page7.Size = New System.Drawing.Size(592, 357)
        Me.Page7.TabIndex = 6
        Me.Page7.Text = "Έλεγχοι"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ItemsTol)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Controls.Add(Me.ItemsConfCorrect)
        Me.GroupBox13.Controls.Add(Me.ItemsConfWarning)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Location = New System.Drawing.Point(16, 236)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(559, 114)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Έλεγχος τεμαχίων"
        '
        'ItemsTol
        '
        Me.ItemsTol.FormattingEnabled = True
        Me.ItemsTol.Location = New System.Drawing.Point(471, 88)
        Me.ItemsTol.Name = "ItemsTol"
        Me.ItemsTol.Size = New System.Drawing.Size(50, 21)
        Me.ItemsTol.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(14, 90)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(409, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Θα αγνοείται η αντίφαση όταν η παραπάνω διαφορά είναι ίση ή μικρότερη από:"
        '
        'ItemsConfCorrect
        '
        Me.ItemsConfCorrect.AutoSize = True
        Me.ItemsConfCorrect.Location = New System.Drawing.Point(13, 68)
        Me.ItemsConfCorrect.Name = "ItemsConfCorrect"
        Me.ItemsConfCorrect.Size = New System.Drawing.Size(463, 17)
        Me.ItemsConfCorrect.TabIndex = 1
        Me.ItemsConfCorrect.Text = "Θα γίνεται διόρθωση των καταγεγραμμένων τεμαχίων ώστε να διορθωθεί η αντίφαση"
        Me.ItemsConfCorrect.UseVisualStyleBackColor = True
        '
        'ItemsConfWarning
        '
        Me.ItemsConfWarning.AutoSize = True
        Me.ItemsConfWarning.Location = New System.Drawing.Point(13, 48)
        Me.ItemsConfWarning.Name = "ItemsConfWarning"
        Me.ItemsConfWarning.Size = New System.Drawing.Size(398, 17)
        Me.ItemsConfWarning.TabIndex = 1
        Me.ItemsConfWarning.Text = "Θα εμφανίζεται μήνυμα που θα ειδοποιεί για την αντίφαση των τεμαχίων"
        Me.ItemsConfWarning.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(501, 26)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Εάν διαπιστωθεί αντίφαση μεταξύ των καταγεγραμμένων τεμαχίων μιας ράβδου και του " & _
    "πλήθους" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "που προκύπτει με βάση τη διάσταση διανομής και την απόσταση μεταξύ των " & _
    "ράβδων, τότε:"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ErrorSlen2Flag)
        Me.GroupBox12.Controls.Add(Me.ErrorSlenFlag)
        Me.GroupBox12.Controls.Add(Me.ErrorInDimFlag)
        Me.GroupBox12.Controls.Add(Me.ErrorDimFlag)
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.Controls.Add(Me.Label30)
        Me.GroupBox12.Controls.Add(Me.Label23)
        Me.GroupBox12.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(561, 220)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Έλεγχοι ράβδων οπλισμού"
        '
        'ErrorSlen2Flag
        '
        Me.ErrorSlen2Flag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorSlen2Flag.FormattingEnabled = True
        Me.ErrorSlen2Flag.Location = New System.Drawing.Point(269, 95)
        Me.ErrorSlen2Flag.Name = "ErrorSlen2Flag"
        Me.ErrorSlen2Flag.Size = New System.Drawing.Size(280, 21)
        Me.ErrorSlen2Flag.TabIndex = 2
        '
        'ErrorSlenFlag
        '
        Me.ErrorSlenFlag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorSlenFlag.FormattingEnabled = True
        Me.ErrorSlenFlag.Location = New System.Drawing.Point(269, 55)
        Me.ErrorSlenFlag.Name = "ErrorSlenFlag"
        Me.ErrorSlenFlag.Size = New System.Drawing.Size(280, 21)
        Me.ErrorSlenFlag.TabIndex = 2
        '
        'ErrorInDimFlag
        '
        Me.ErrorInDimFlag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorInDimFlag.FormattingEnabled = True
        Me.ErrorInDimFlag.Location = New System.Drawing.Point(269, 181)
        Me.ErrorInDimFlag.Name = "ErrorInDimFlag"
        Me.ErrorInDimFlag.Size = New System.Drawing.Size(280, 21)
        Me.ErrorInDimFlag.TabIndex = 2
        '
        'ErrorDimFlag
        '
        Me.ErrorDimFlag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorDimFlag.FormattingEnabled = True
        Me.ErrorDimFlag.Location = New System.Drawing.Point(269, 139)
        Me.ErrorDimFlag.Name = "ErrorDimFlag"
        Me.ErrorDimFlag.Size = New System.Drawing.Size(280, 21)
        Me.ErrorDimFlag.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 92)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(248, 26)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Κάποια από τα κείμενα των επιμέρους μηκών" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "διαφέρουν από τα πραγματικά μήκη της ράβδου"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(242, 26)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Λείπουν κάποια από τα κείμενα που ορίζουν τα" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "επιμέρους μήκη της ράβδου"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 181)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(252, 26)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Λείπουν κάποιες από τις εσωτερικές διαστάσεις" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "που ορίζουν το σχήμα της ράβδου"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(11, 136)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(251, 26)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Το άθροισμα των επιμέρους μηκών διαφέρει από" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "την τιμή του συνολικού μήκους της ράβδου"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(537, 26)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Εάν διαπιστωθεί πρόβλημα με τα μέλη μιας ράβδου, το πρόγραμμα μπορεί α) να το αγν" & _
    "οήσει, β) να βγάλει" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "απλή προειδοποίηση, ή γ) να σταματήσει εντελώς την τρέχουσα λειτουργία." & _
    " Παρακαλούμε επιλέξτε:"
        '
        'Page8
        '
        Me.Page8.BackColor = System.Drawing.SystemColors.Control
        Me.Page8.Controls.Add(Me.GroupBox14)
        Me.Page8.Location = New System.Drawing.Point(4, 22)
        Me.Page8.Name = "Page8"
        Me.Page8.Size = New System.Drawing.Size(592, 357)
        Me.Page8.TabIndex = 7
        Me.Page8.Text = "Γενικά"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.MathCheckBox2)
        Me.GroupBox14.Controls.Add(Me.MathCheckBox1)
        Me.GroupBox14.Controls.Add(Me.MathFlag)
        Me.GroupBox14.Controls.Add(Me.MathButton)
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 10)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(560, 161)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Μαθηματικές πράξεις"
        '
        'MathCheckBox2
        '
        Me.MathCheckBox2.AutoSize = True
        Me.MathCheckBox2.Location = New System.Drawing.Point(39, 129)
        Me.MathCheckBox2.Name = "MathCheckBox2"
        Me.MathCheckBox2.Size = New System.Drawing.Size(427, 17)
        Me.MathCheckBox2.TabIndex = 3
        Me.MathCheckBox2.Text = "Θα εμφανίζεται ενημερωτικό μήνυμα για την αλλαγή των τεμαχίων της ράβδου"
        Me.MathCheckBox2.UseVisualStyleBackColor = True
        '
        'MathCheckBox1
        '
        Me.MathCheckBox1.AutoSize = True
        Me.MathCheckBox1.Location = New System.Drawing.Point(39, 106)
        Me.MathCheckBox1.Name = "MathCheckBox1"
        Me.MathCheckBox1.Size = New System.Drawing.Size(390, 17)
        Me.MathCheckBox1.TabIndex = 3
        Me.MathCheckBox1.Text = "Θα γίνεται ερώτηση πριν από την ενημέρωση των τεμαχίων της ράβδου"
        Me.MathCheckBox1.UseVisualStyleBackColor = True
        '
        'MathFlag
        '
        Me.MathFlag.AutoSize = True
        Me.MathFlag.Location = New System.Drawing.Point(14, 65)
        Me.MathFlag.Name = "MathFlag"
        Me.MathFlag.Size = New System.Drawing.Size(478, 30)
        Me.MathFlag.TabIndex = 2
        Me.MathFlag.Text = "Θα γίνεται ανίχνευση μαθηματικών πράξεων στα πεδία κειμένου στα παράθυρα διαλόγου" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "εισαγωγής και επεξεργασί" & _
    "ας των στοιχείων των block των ράβδων οπλισμού"
        Me.MathFlag.UseVisualStyleBackColor = True
        '
        'MathButton
        '
        Me.MathButton.Location = New System.Drawing.Point(391, 23)
        Me.MathButton.Name = "MathButton"
        Me.MathButton.Size = New System.Drawing.Size(111, 24)
        Me.MathButton.TabIndex = 1
        Me.MathButton.Text = "Περισσότερα..."
        Me.ToolTip1.SetToolTip(Me.MathButton, "Πατήστε εδώ για να μάθετε περισσότερα για τον τρόπο" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "με τον οποίο το πρόγραμμα αντιλαμβάνεται τις μαθη" & _
    "ματικές" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "πράξεις στα πεδία των κειμένων των ράβδων οπλισμού.")
        Me.MathButton.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(330, 26)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Εδώ μπορείτε να επιλέξετε κατά πόσο θέλετε να ανιχνεύονται" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "μαθηματικές πράξεις στα πεδία κειμ" & _
    "ένου των ράβδων οπλισμού:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(241, 405)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "Label24"
        '
        'Form1
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(622, 434)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Multipage1)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Επιλογές επεξεργασίας, ενημέρωσης και ελέγχου των ράβδων οπλισμού"
        Me.Multipage1.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Page2.ResumeLayout(False)
        Me.Page2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Page3.ResumeLayout(False)
        Me.Page3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Page4.ResumeLayout(False)
        Me.Page4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Page5.ResumeLayout(False)
        Me.Page5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Page6.ResumeLayout(False)
        Me.Page6.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Page7.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Page8.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Multipage1 As System.Windows.Forms.TabControl
    Friend WithEvents Page1 As System.Windows.Forms.TabPage
    Friend WithEvents Page2 As System.Windows.Forms.TabPage
    Friend WithEvents Page3 As System.Windows.Forms.TabPage
    Friend WithEvents Page4 As System.Windows.Forms.TabPage
    Friend WithEvents Page5 As System.Windows.Forms.TabPage
    Friend WithEvents Page6 As System.Windows.Forms.TabPage
    Friend WithEvents Page7 As System.Windows.Forms.TabPage
    Friend WithEvents Page8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EditUpdSameAsk As System.Windows.Forms.CheckBox
    Friend WithEvents EditUpdateSame As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EditUpdateTable As System.Windows.Forms.CheckBox
    Friend WithEvents EditUpdTableAsk As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Update2 As System.Windows.Forms.RadioButton
    Friend WithEvents Update1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UpdateAskToggle As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UpdateRfNameToggle As System.Windows.Forms.CheckBox
    Friend WithEvents UpdateFormatToggle As System.Windows.Forms.CheckBox
    Friend WithEvents UpdateSlensToggle As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents MirrorUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents XnumExistToggle As System.Windows.Forms.CheckBox
    Friend WithEvents XnumConflictToggle As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents XnumUpdateRadio3 As System.Windows.Forms.RadioButton
    Friend WithEvents XnumUpdateRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents XnumUpdateRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents XnumUpdateAsk As System.Windows.Forms.CheckBox
    Friend WithEvents XnumUpdOptions As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PasteCheckToggle As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PasteSameToggle As System.Windows.Forms.CheckBox
    Friend WithEvents PasteCheckRadio3 As System.Windows.Forms.RadioButton
    Friend WithEvents PasteCheckRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents PasteCheckRadio1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ReactorsInfo As System.Windows.Forms.Button
    Friend WithEvents ReactorToggle As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ReactorPolyToggle1 As System.Windows.Forms.CheckBox
    Friend WithEvents EraseToggle As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents UpdateSlensFormat As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents UpdateSlenOptions As System.Windows.Forms.Button
    Friend WithEvents UpdateItemsToggle As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ReactorUpdOptions As System.Windows.Forms.Button
    Friend WithEvents ReactorUpdQuestion As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents DrawBarWarn3 As System.Windows.Forms.CheckBox
    Friend WithEvents DrawBarWarn2 As System.Windows.Forms.CheckBox
    Friend WithEvents DrawBarWarn1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptionButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DrawBarWarn4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DrawBarWarn5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ErrorSlenFlag As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorInDimFlag As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorDimFlag As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ItemsConfCorrect As System.Windows.Forms.CheckBox
    Friend WithEvents ItemsConfWarning As System.Windows.Forms.CheckBox
    Friend WithEvents ItemsTol As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents MathButton As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents MathFlag As System.Windows.Forms.CheckBox
    Friend WithEvents MathCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents MathCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ErrorSlen2Flag As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label

End Class
