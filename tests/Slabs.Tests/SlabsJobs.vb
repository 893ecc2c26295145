Imports Xunit
Imports Autodesk.AutoCAD.DatabaseServices

' One test per job, as the host calls the LISP functions, working the real dialogs.
Public Class SlabsJobs

    ''' <summary>
    ''' Wraps the entry point with an empty ResultBuffer, so that it fits the Func(Of Integer) that
    ''' RunDialogs takes.
    ''' </summary>
    Private Shared Function VbaSlab() As Integer
        Return Global.Slabs.Cfg.VbaSlab(New ResultBuffer())
    End Function

    Private Shared Function StartZoellner() As Integer
        Return Global.Slabs.Cfg.StartZoellner(New ResultBuffer())
    End Function

    <Fact>
    Public Sub NewSlabLabel()
        ' VbaSlabRet "10" opens the form for a new label, and "9" opens it for editing one from
        ' SlabEdit.txt. NewInput also sets SlabNumList "1,2,5", letters Π,Α, height 18 and type 4.
        Dim folder = NewInput("10")
        Dim shown As String = ""
        Dim ret = RunDialogs(AddressOf VbaSlab,
            Sub(f)
                ' These are the starting values. Number shows 6, one above the largest number in
                ' SlabNumList "1,2,5"; Dims and SType show the defaults 18 and 4.
                shown = Ctl(f, "Letter").Text & "|" & Ctl(f, "Number").Text & "|" & Ctl(f, "Dims").Text & "|" &
                        Ctl(f, "SType").Text & "|" & Ctl(f, "Comment").Text
                ' Two letters typed one after the other are both added to SlabLettersList, giving
                ' "Π,Α,Β,Γ". The last one, Γ, becomes SlabLetter.
                Type(f, "Letter", "Β")
                Type(f, "Letter", "Γ")
                ' Number is set without Type, so no validation runs, yet SlabData still records 5.
                Ctl(f, "Number").Text = "5"
                Type(f, "Dims", "20")
                CType(Ctl(f, "MulitpleBeams"), CheckBox).Checked = True
                CType(Ctl(f, "NumberStep"), NumericUpDown).Value = 2
                ' BlockImage opens the type picker, which the second step works; choosing Slab3
                ' gives SlabType "1U". The third step works this form again once the picker
                ' closes.
                Click(f, "BlockImage")
            End Sub,
            Sub(f)
                Click(f, "Slab3")
                Click(f, "OK")
            End Sub,
            Sub(f)
                HelpTwice(f)
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal("Π|6|18|4|Ανάμεσα στα υπάρχοντα δοκάρια ο μέγιστος αριθμός είναι 5", shown)
        Assert.Equal("Π,Α,Β,Γ", RegValue(Defs, "SlabLettersList"))
        Assert.Equal("Γ", RegValue(Defs, "SlabLetter"))
        Assert.Equal("20", RegValue(Defs, "SlabHeight"))
        Assert.Equal("1U", RegValue(Defs, "SlabType"))
        Assert.Equal(";WidthOnly 0 ;SlabLetter Γ ;SlabNumber 5 ;SlabHeight 20 ;SlabType 1U ;DrawMultiple 1 ;NumStep 2",
                     SlabData(folder))
        ' Splitting on the expected command and subtracting one counts its occurrences, so Help
        ' must have opened the same topic exactly twice.
        Assert.Equal(2, Split(StubCalls(), "Hh.exe " & folder & "/Help\KeyReinf.chm::fm13_2.htm").Length - 1)
    End Sub

    <Fact>
    Public Sub EditSlabLabel()
        ' Edit mode reads SlabEdit.txt, which this call writes with letter Α, number 2, height 20,
        ' type 2H and TType on.
        Dim folder = NewInput("9")
        WriteSlabEdit(folder, "Α", "2", "20", "2H", "1")
        Dim shown As String = ""
        Dim ret = RunDialogs(AddressOf VbaSlab,
            Sub(f)
                shown = Ctl(f, "Letter").Text & "|" & Ctl(f, "Number").Text & "|" & Ctl(f, "Dims").Text & "|" &
                        Ctl(f, "SType").Text & "|" & CType(Ctl(f, "TType"), CheckBox).Checked & "|" & Ctl(f, "Comment").Text
                Ctl(f, "Number").Text = "7"
                Type(f, "Dims", "22")
                ' Checking OnlyHeight disables Number, so the captured text ends in "False". The
                ' Comment field is empty in edit mode.
                CType(Ctl(f, "OnlyHeight"), CheckBox).Checked = True
                shown &= "|" & Ctl(f, "Number").Enabled
                HelpTwice(f)
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        Assert.Equal("Α|2|20|2H|True||False", shown)
        ' SlabEdit.txt is removed once read. OnlyHeight is saved as WidthOnly 1, both in the
        ' registry and in SlabData.
        Assert.False(IO.File.Exists(IO.Path.Combine(folder, "SlabEdit.txt")))
        Assert.Equal("2H", RegValue(Defs, "SlabType"))
        Assert.Equal("22", RegValue(Defs, "SlabHeight"))
        Assert.Equal("1", RegValue(Defs, "WidthOnly"))
        Assert.Equal(";WidthOnly 1 ;SlabLetter Α ;SlabNumber 7 ;SlabHeight 22 ;SlabType 2H ;UseTType 1", SlabData(folder))
        Assert.Equal(2, Split(StubCalls(), "KeyReinf.chm::fm13_3.htm").Length - 1)
    End Sub

    <Theory>
    <InlineData("9", "Cancel", 0)>
    <InlineData("10", "Cancel", 0)>
    <InlineData("10", "Config", 2)>
    Public Sub SlabLabelOtherExits(mode As String, button As String, expected As Integer)
        Dim folder = NewInput(mode)
        WriteSlabEdit(folder, "Α", "2", "20", "2H", "0")
        Dim ret = RunDialogs(AddressOf VbaSlab, Sub(f) Click(f, button))
        Assert.Equal(expected, ret)
        ' Only the Config exit returns 2 and writes SlabData.txt. SlabType stays at the default
        ' "4" for every exit.
        Assert.Equal(expected = 2, IO.File.Exists(IO.Path.Combine(folder, "SlabData.txt")))
        Assert.Equal("4", RegValue(Defs, "SlabType"))
    End Sub

    <Fact>
    Public Sub RibbedSlabLayout()
        ' The extents are 5.0 m in X and 4.2 m in Y.
        Dim folder = NewZoellner("5.0", "4.2")
        Dim shown As String = ""
        Dim ret = RunDialogs(AddressOf StartZoellner,
            Sub(f)
                shown = String.Join("|", {"nx", "opx", "bx", "sbx1", "sbx2", "ny", "opy", "sby1", "htot", "h1", "h2", "DStyle"}.
                                    Select(Function(n) Ctl(f, n).Text))
                Type(f, "opx", "60")
                Click(f, "OK")
            End Sub)
        Assert.Equal(1, ret)
        ' The X values fit the 5.0 m extent: 6×50 + 5×20 + 50 + 50 = 500 cm. After opx becomes 60,
        ' the saved 5×60 + 4×20 + 60 + 60 also makes 500.
        Assert.Equal("6|50.0|20.0|50.0|50.0|5|50.0|45.0|30.0|12.0|8.0|Standard", shown)
        Assert.Equal(";Xn 5 ;Xsz1 60 ;Xsz2 60 ;Yn 5 ;Ysz1 45 ;Ysz2 45", SlabData(folder))
        Assert.Equal("60.0", ZoelValue("Πλάτος ανοίγματος κατά X"))
        Assert.Equal("Standard", ZoelValue("Style σχεδίασης διαστάσεων"))
        ' The ten predefined formwork types: a Short, five Doubles and a length-prefixed Desc each.
        Assert.Equal(496, New IO.FileInfo(IO.Path.Combine(folder, "ZplTypes.dat")).Length)
    End Sub

    <Fact>
    Public Sub FormworkCatalogueAndOptions()
        ' Twelve steps, each handed the form on top. Opening the catalogue, the new-type dialogs,
        ' the editor, the options and the block picker nests the forms, so the step order must
        ' follow the order in which they open.
        Dim folder = NewZoellner("5.0", "4.2")
        Dim seen As New List(Of String)
        Dim ret = RunDialogs(AddressOf StartZoellner,
            Sub(f)
                ' Clicking Image1 changes the layout values before the catalogue is opened; the
                ' captured values after the click are 9, 13.5, 31.8 and 27.0.
                Click(f, "Image1")
                seen.Add(Ctl(f, "nx").Text & "|" & Ctl(f, "bx").Text & "|" & Ctl(f, "sbx1").Text & "|" & Ctl(f, "htot").Text)
                Click(f, "PlastType")
            End Sub,
            Sub(f)
                ' With no user type yet, UserNo shows " 0" and PlEdit is disabled.
                seen.Add(Ctl(f, "UserNo").Text & "|" & Ctl(f, "PlEdit").Enabled)
                Click(f, "PlCreate")
            End Sub,
            Sub(f)
                ' Base type index 2 is chosen. The next dialog then offers type number 11, with
                ' Laxis 70 and Blen 12 taken from that base.
                CType(Ctl(f, "PtypeNo"), ComboBox).SelectedIndex = 2
                Click(f, "OK")
            End Sub,
            Sub(f)
                seen.Add(Ctl(f, "TypeNumber").Text & "|" & Ctl(f, "Laxis").Text & "|" & Ctl(f, "Blen").Text)
                Type(f, "Laxis", "75")
                Type(f, "hb", "19")
                Ctl(f, "Comment").Text = "75/19"
                Click(f, "OK")
            End Sub,
            Sub(f)
                ' Back in the catalogue after one user type was created, UserNo shows " 1", the
                ' type is 11, and PlEdit is enabled.
                seen.Add(Ctl(f, "UserNo").Text & "|" & Ctl(f, "PtypeNo").Text & "|" & Ctl(f, "PlEdit").Enabled)
                Click(f, "PlEdit")
            End Sub,
            Sub(f)
                Type(f, "Radius", "7")
                Click(f, "OK")
            End Sub,
            Sub(f) Click(f, "OK"),
            Sub(f) Click(f, "PlOptions"),
            Sub(f)
                Click(f, "RadioButton1")
                Click(f, "OK")
            End Sub,
            Sub(f) Click(f, "BlockImage"),
            Sub(f)
                Click(f, "Slab2")
                Click(f, "OK")
            End Sub,
            Sub(f) Click(f, "OK"))
        Assert.Equal(1, ret)
        Assert.Equal({"9|13.5|31.8|27.0", " 0|False", " 11|70.0|12.0", " 1|11|True"}, seen)
        ' The types are reloaded from the file so that the assertions check the saved type 11,
        ' with its edited Laxis 75, hb 19 and Radius 7.
        Global.Slabs.Module4.GetPlastTypes()
        Dim t = Global.Slabs.Cfg.PlastTypeList
        Assert.Equal(11, UBound(t))
        Assert.Equal("11 75 12 18 19 7 75/19", String.Join(" ", t(11).Ptype, t(11).AxLength, t(11).Blen, t(11).BmLength, t(11).Bheight, t(11).FilRad, t(11).Desc))
        Assert.Equal("2", ZoelValue("Τύπος πλάκας"))
        Assert.Equal("11", ZoelValue("Τύπος πλαστικότυπου"))
        ' The saved dimensions string begins with a space before 75.
        Assert.Equal(" 75 12 18 19 7", ZoelValue("Διαστάσεις πλαστικότυπου"))
        Assert.Equal("1", ZoelValue("Τρόπος σχεδίασης πλαστικότυπου"))
        Assert.Equal("2", ZoelValue("Block πλάκας"))
    End Sub

End Class
