<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserForm1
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

    Friend WithEvents zInsPoint4 As System.Windows.Forms.RadioButton
    Friend WithEvents PDim3 As System.Windows.Forms.TextBox
    Friend WithEvents PDim5 As System.Windows.Forms.TextBox
    Friend WithEvents zInsPoint5 As System.Windows.Forms.RadioButton
    Friend WithEvents MultipleItems As System.Windows.Forms.CheckBox
    Friend WithEvents PDim1 As System.Windows.Forms.TextBox
    Friend WithEvents zInsPoint3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Mirror As System.Windows.Forms.CheckBox
    Friend WithEvents MultiPage1 As System.Windows.Forms.TabControl
    Friend WithEvents Page1 As System.Windows.Forms.TabPage
    Friend WithEvents InsPoint3 As System.Windows.Forms.RadioButton
    Friend WithEvents InsPoint2 As System.Windows.Forms.RadioButton
    Friend WithEvents InsPoint4 As System.Windows.Forms.RadioButton
    Friend WithEvents InsPoint1 As System.Windows.Forms.RadioButton
    Friend WithEvents InsPoint0 As System.Windows.Forms.RadioButton
    Friend WithEvents ODim2 As System.Windows.Forms.TextBox
    Friend WithEvents ODim1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Page2 As System.Windows.Forms.TabPage
    Friend WithEvents GInsPoint5 As System.Windows.Forms.RadioButton
    Friend WithEvents GInsPoint4 As System.Windows.Forms.RadioButton
    Friend WithEvents GInsPoint3 As System.Windows.Forms.RadioButton
    Friend WithEvents GInsPoint2 As System.Windows.Forms.RadioButton
    Friend WithEvents GInsPoint1 As System.Windows.Forms.RadioButton
    Friend WithEvents GInsPoint0 As System.Windows.Forms.RadioButton
    Friend WithEvents GDim3 As System.Windows.Forms.TextBox
    Friend WithEvents GDim4 As System.Windows.Forms.TextBox
    Friend WithEvents GDim2 As System.Windows.Forms.TextBox
    Friend WithEvents GDim1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Page3 As System.Windows.Forms.TabPage
    Friend WithEvents CircleCenter As System.Windows.Forms.RadioButton
    Friend WithEvents CDim1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Page4 As System.Windows.Forms.TabPage
    Friend WithEvents TInsPoint7 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint6 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint5 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint4 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint3 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint2 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint1 As System.Windows.Forms.RadioButton
    Friend WithEvents TInsPoint0 As System.Windows.Forms.RadioButton
    Friend WithEvents TDim4 As System.Windows.Forms.TextBox
    Friend WithEvents TDim5 As System.Windows.Forms.TextBox
    Friend WithEvents TDim2 As System.Windows.Forms.TextBox
    Friend WithEvents TDim1 As System.Windows.Forms.TextBox
    Friend WithEvents TDim6 As System.Windows.Forms.TextBox
    Friend WithEvents TDim3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Page5 As System.Windows.Forms.TabPage
    Friend WithEvents zInsPoint2 As System.Windows.Forms.RadioButton
    Friend WithEvents zInsPoint6 As System.Windows.Forms.RadioButton
    Friend WithEvents zInsPoint1 As System.Windows.Forms.RadioButton
    Friend WithEvents zInsPoint0 As System.Windows.Forms.RadioButton
    Friend WithEvents ZDim6 As System.Windows.Forms.TextBox
    Friend WithEvents ZDim5 As System.Windows.Forms.TextBox
    Friend WithEvents ZDim4 As System.Windows.Forms.TextBox
    Friend WithEvents ZDim2 As System.Windows.Forms.TextBox
    Friend WithEvents ZDim3 As System.Windows.Forms.TextBox
    Friend WithEvents ZDim1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Page6 As System.Windows.Forms.TabPage
    Friend WithEvents pInsPoint7 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint6 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint5 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint4 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint3 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint2 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint1 As System.Windows.Forms.RadioButton
    Friend WithEvents pInsPoint0 As System.Windows.Forms.RadioButton
    Friend WithEvents PDim4 As System.Windows.Forms.TextBox
    Friend WithEvents PDim2 As System.Windows.Forms.TextBox
    Friend WithEvents PDim6 As System.Windows.Forms.TextBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Angle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RotationCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Config As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
