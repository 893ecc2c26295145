' The input that the product's LISP side writes before it calls a Slabs function: registry values
' under HKCU\Software\BelsaFen\Reinf2015-2 and the exchange files in AppDataPath.
Module SlabsInput
    Public Const Root As String = "Software\BelsaFen\Reinf2015-2"
    Public Const Conf As String = Root & "\Configuration\Slabs"
    Public Const Defs As String = Root & "\Default\Slabs"
    Public Const Zoel As String = Root & "\Configuration\Zoellner"

    Public Sub SetReg(key As String, name As String, value As String)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & key, name, value)
    End Sub

    ''' <summary>A fresh registry and exchange folder as the sample sets hold them; returns the folder.</summary>
    Public Function NewInput(vbaSlabRet As String) As String
        Dim folder = NewTestData()
        SetReg(Root & "\Configuration\General", "CurrentUnits", "m")
        SetReg(Root, "Reinf2015-2AppDataPath", folder)
        SetReg(Root, "Reinf2015-2Path", IO.Path.Combine(folder, "Help"))
        SetReg(Conf, "VbaSlabRet", vbaSlabRet)
        SetReg(Conf, "SlabNumList", "1,2,5")
        For Each pair In {"SlabLettersList=Π,Α", "SlabLetter=Π", "SlabHeight=18", "SlabType=4", "WidthOnly=0"}
            SetReg(Defs, pair.Split("="c)(0), pair.Substring(pair.IndexOf("="c) + 1))
        Next
        Return folder
    End Function

    ''' <summary>SlabEdit.txt as the LISP side writes it for an existing slab label.</summary>
    Public Sub WriteSlabEdit(folder As String, letter As String, number As String, height As String, type As String, ttype As String)
        IO.File.WriteAllLines(IO.Path.Combine(folder, "SlabEdit.txt"),
            {";WidthOnly", "0", ";SlabLetter", letter, ";SlabNumber", number, ";SlabHeight", height,
             ";SlabType", type, ";UseTType", ttype})
    End Sub

    ''' <summary>The slab extents as the LISP side leaves them for StartZoellner, in metres.</summary>
    Public Function NewZoellner(tempX As String, tempY As String) As String
        Dim folder = NewInput("0")
        SetReg(Zoel, "TempX", tempX)
        SetReg(Zoel, "TempY", tempY)
        Return folder
    End Function

    ''' <summary>SlabData.txt as written, its lines (";name" and value) joined by spaces.</summary>
    Public Function SlabData(folder As String) As String
        Dim lines = IO.File.ReadAllLines(IO.Path.Combine(folder, "SlabData.txt"))
        Return String.Join(" ", lines)
    End Function

    ''' <summary>A value of the ribbed-slab key, by its Greek name.</summary>
    Public Function ZoelValue(name As String) As String
        Return CStr(RegValue(Zoel, name))
    End Function
End Module
