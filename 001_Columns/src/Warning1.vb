Imports System
Imports System.IO
Imports Microsoft.Win32

Partial Friend Class Warning1
	Inherits System.Windows.Forms.Form
	
	
	Private Sub OK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles OK.Click
		
		PierRfUpd = True
		Me.Hide()
		
	End Sub


	Private Sub Cancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Cancel.Click
		
		PierRfUpd = False
		Me.Hide()
		
	End Sub

	Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
		If CheckBox1.Checked Then
			PierRfConf = False
		Else
			PierRfConf = True
		End If
	End Sub

	Private Sub Help_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Help.Click
		Dim RetVal As Integer
		Dim HelpPath As String
		Dim AcadPath As String
		Dim rKey, rPath, rValue As String
		Dim ResbKey As Boolean

		If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then

			'Get AutoCAD registry Path
			rKey = RegistryUtilities.GetKeyVersion()
			rPath = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & rKey
			rValue = rKey & "Path"
			AcadPath = ""
			AcadPath = My.Computer.Registry.GetValue(rPath, rValue, "")
			If AcadPath <> "" Then ResbKey = True

			If ResbKey Then
				HelpPath = AcadPath & "\KeyReinf.chm::/fm11_13.htm"

				On Error Resume Next
				RetVal = Shell("Hh.exe """ & HelpPath & """", AppWinStyle.NormalFocus, False)
				If Err.Number <> 0 Then MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical) : Exit Sub

				HelpFileHwnd = RetVal

			Else
				MsgBox("Error: cannot open Help File (KeyReinf.chm)!", MsgBoxStyle.Critical)
			End If
		Else
			AppActivate(HelpFileHwnd)
		End If

	End Sub
	''' <summary>
	''' Assumes PierRfConf was set before the form loads.
	''' </summary>
	Private Sub Warning1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		If PierRfConf Then
			CheckBox1.Checked = False
		Else
			CheckBox1.Checked = True
		End If
	End Sub
End Class
