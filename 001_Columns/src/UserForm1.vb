' Declares the controls of a Windows Forms dialog as Friend WithEvents fields, so code in the same
' assembly can read them and any handler with a Handles clause is attached whenever a control is
' assigned to its field. The constructor runs InitializeComponent, which must happen before any
' control field is read, because until then each one is Nothing. Dispose releases the components
' container first and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserForm1
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches Handles-bound handlers from the old
    ''' object and attaches them to the new one, so replacing a control here moves its handlers with
    ''' it.
    ''' </summary>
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
    Friend WithEvents RfLine4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RfLine3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RfLine2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RfLine1 As System.Windows.Forms.TextBox
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Config As System.Windows.Forms.Button
    Friend WithEvents BlPos As System.Windows.Forms.ComboBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents RfFrame As System.Windows.Forms.GroupBox
    Friend WithEvents Reinf As System.Windows.Forms.CheckBox
    Friend WithEvents ConsLabels As System.Windows.Forms.ComboBox
    Friend WithEvents Data As System.Windows.Forms.GroupBox
    Friend WithEvents Dims As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Number As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Building As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Letter As System.Windows.Forms.ComboBox
    Friend WithEvents ColHidden As System.Windows.Forms.CheckBox
    Friend WithEvents ConstFrame As System.Windows.Forms.GroupBox
    Friend WithEvents RfDwg As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Reading a member of any control field before this call throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws, so
        ' the form's own window handle and child controls are still released.
        Try
            ' The disposing argument is False on the finalizer path, where managed objects may
            ' already be finalized and must not be touched. The Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
