' The input the LISP side gives the beam commands: registry values and exchange files.
Imports ZwSoft.ZwCAD.DatabaseServices

Module BeamInput
    Public Const BeamKey As String = "Software\BelsaFen\Reinf2026-2Z"

    ''' <summary>A fresh test folder with the registry the installer and LISP side leave; the folder is the exchange folder.</summary>
    Function NewBeamData() As String
        Dim folder = NewTestData()
        ' As on a fresh load of the plug-in: only VbaBeam sets it, the other commands keep it.
        Beams.NET.Cfg.IsFoundBeam = False
        SetReg("", "Reinf2026-2ZAppDataPath", folder)
        SetReg("Configuration\General", "CurrentUnits", "m")
        SetReg("Configuration\Beams", "VbaBeamRet", "0")
        SetReg("Configuration\Beams", "BeamNumList", "1,2,3")
        SetReg("Configuration\Beams", "BeamRfSideFlag", "0")
        SetReg("Configuration\Beams", "BlockSymbol", "/")
        SetReg("Configuration\Beams", "UseMline", "0")
        SetReg("Configuration\StatCommon", "StirrupLetter", "")
        For Each d In {"Beams", "FoundBeams"}
            Dim k = "Default\" & d
            SetReg(k, "BeamLettersList", If(d = "Beams", "Δ,Π", "ΣΔ"))
            SetReg(k, "BeamLetter", If(d = "Beams", "Δ", "ΣΔ"))
            SetReg(k, "BeamSide", "1")
            SetReg(k, "Upside", "0")
            SetReg(k, "Width", "25.0")
            SetReg(k, "Height", "50.0")
            SetReg(k, "BlockPosition", "1")
            SetReg(k, "BlockJust", "0")
            SetReg(k, "Rotation", "0.0")
            For i = 1 To 3
                SetReg(k, "BeamRfLine" & i, {"3Φ16", "3Φ16", "Φ8/15"}(i - 1))
            Next
            SetReg(k, "ReinfValues", "3,16, ,3,16, , ,8,15, , ,+,0,2,12,πλ.")
            SetReg(k, "ReinfSideValues", "0,2,12,πλ.")
            SetReg(k, "ReinfFlags", "0,0,0,0,1,0")
            SetReg(k, "StirMethod", "1,1,4,0.75,0.75")
            SetReg(k, "StirLValues", "1, ,10,10, ")
            SetReg(k, "StirRValues", "1, ,10,10, ")
            SetReg(k, "StirPosition", "1")
        Next
        SetReg("Default\Beams", "MultEditFlags", "1,0")
        SetReg("Default\Beams", "MultValFlags", "0,0,0,0,0,0,0")
        Return folder
    End Function

    Sub SetReg(subKey As String, name As String, value As String)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & BeamKey & If(subKey = "", "", "\" & subKey), name, value)
    End Sub

    Function Reg(subKey As String, name As String) As String
        Return CStr(RegValue(BeamKey & "\" & subKey, name))
    End Function

    ''' <summary>BeamData.txt as the LISP side writes it for VbaBeamEdit: label and value lines.</summary>
    Sub WriteEditData(folder As String)
        IO.File.WriteAllText(IO.Path.Combine(folder, "BeamData.txt"), String.Join(vbCrLf,
            ";BeamLetter", "Δ", ";BeamNumber", "12", ";BeamDims", "25/50", ";UpsideText", "", ";Building", "Α",
            ";BlockJust", "0", ";UseTType", "0", ";WriteReinf", "1",
            ";RfLine1", "3Φ16", ";RfLine2", "3Φ16", ";RfLine3", "Φ8/15", ";RfLine4", "", ";RfLine5", "") & vbCrLf)
    End Sub

    Function FileLines(folder As String, name As String) As String()
        Return IO.File.ReadAllLines(IO.Path.Combine(folder, name))
    End Function

    Function Args(ParamArray values As Object()) As ResultBuffer
        Return New ResultBuffer(values.Select(Function(v) New TypedValue(If(v Is Nothing, 5019, 5021), v)).ToArray())
    End Function

    ''' <summary>The one argument nil, as VbaBeam gets for a beam that is not a foundation beam.</summary>
    Function NilArg() As ResultBuffer
        Return Args(New Object() {Nothing})
    End Function

    Sub SetValue(f As Form, name As String, value As Decimal)
        CType(Ctl(f, name), NumericUpDown).Value = value
    End Sub

    Sub SetIndex(f As Form, name As String, index As Integer)
        CType(Ctl(f, name), ComboBox).SelectedIndex = index
    End Sub

    Function IsChecked(f As Form, name As String) As Boolean
        Return CType(Ctl(f, name), CheckBox).Checked
    End Function
End Module
