<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents MultiPage1 As System.Windows.Forms.TabControl
    Friend WithEvents Page1 As System.Windows.Forms.TabPage
    Friend WithEvents Page2 As System.Windows.Forms.TabPage
    Friend WithEvents Page3 As System.Windows.Forms.TabPage
    Friend WithEvents Page4 As System.Windows.Forms.TabPage
    Friend WithEvents Page5 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PosText1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PosText3 As System.Windows.Forms.TextBox
    Friend WithEvents PosText2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PosText7 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PosText6 As System.Windows.Forms.TextBox
    Friend WithEvents PosText5 As System.Windows.Forms.TextBox
    Friend WithEvents PosText4 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CapsToggle As System.Windows.Forms.CheckBox
    Friend WithEvents RfTxtPosition As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Preview As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RfNameOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SlenOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TotlSuffix As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents UnitsPresetMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents SameUnitsToggle As System.Windows.Forms.CheckBox
    Friend WithEvents UnitsTotl As System.Windows.Forms.ComboBox
    Friend WithEvents UnitsSlen As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents UnitsLabel As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents dec_mm As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dec_cm As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dec_m As System.Windows.Forms.ComboBox
    Friend WithEvents UnitsLead As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents UnitsTrail As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents HiddenBarsFrame As System.Windows.Forms.GroupBox
    Friend WithEvents HiddenUpList As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents HiddenUpFlag As System.Windows.Forms.CheckBox
    Friend WithEvents HiddenMainFlag As System.Windows.Forms.CheckBox
    Friend WithEvents HiddenInList As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents HiddenInFlag As System.Windows.Forms.CheckBox
    Friend WithEvents HiddenDianFlag As System.Windows.Forms.CheckBox
    Friend WithEvents HiddenPlFlag As System.Windows.Forms.CheckBox
    Friend WithEvents HiddenOptions As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents T_Sep As System.Windows.Forms.TextBox
    Friend WithEvents Sep As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MultOperator As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents SlenDir As System.Windows.Forms.ComboBox
    Friend WithEvents TotlPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TotlPreview As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents SlenDet As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Page6 As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents DrawEndingsFlag As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents EndingsLength As System.Windows.Forms.TextBox
    Friend WithEvents EndLabel1 As System.Windows.Forms.Label
    Friend WithEvents EndNumFlag As System.Windows.Forms.CheckBox
    Friend WithEvents EndLabel2 As System.Windows.Forms.Label
    Friend WithEvents EndNumHeight As System.Windows.Forms.TextBox
    Friend WithEvents EndNumBoxFlag As System.Windows.Forms.CheckBox
    Friend WithEvents EndLabel3 As System.Windows.Forms.Label
    Friend WithEvents BoxLength As System.Windows.Forms.TextBox
    Friend WithEvents BoxHeight As System.Windows.Forms.TextBox
    Friend WithEvents EndLabel4 As System.Windows.Forms.Label
    Friend WithEvents ComBlock As System.Windows.Forms.CheckBox
    Friend WithEvents ACI_Details As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents DclPrec As System.Windows.Forms.ComboBox
    Friend WithEvents InWild As System.Windows.Forms.TextBox
    Friend WithEvents UpWild As System.Windows.Forms.TextBox
    Friend WithEvents SlashText As System.Windows.Forms.TextBox
    Friend WithEvents SlashLabel As System.Windows.Forms.Label
    Friend WithEvents DiamText As System.Windows.Forms.TextBox
    Friend WithEvents DiamLabel As System.Windows.Forms.Label
End Class
