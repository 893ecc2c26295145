' Runs the column dialog: each page of MultiPage1 is a column type, with its dimensions held in
' ColDims and its edit boxes and insertion-point buttons reached through ColDimTiles and
' ColInsTiles by page number. Load fills those arrays, writes every page's boxes and then shows
' the saved page through UpdatePage. The Mirror check stores a per-page flag in ColTypSymmetry,
' and UpdateSymmetry copies one side's dimensions onto the other. OK and Config save defaults and
' leave 1 or 3 in VbRet before closing, while Cancel leaves 0.
Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves defaults with mode 3 and leaves 3 in VbRet, so the caller can tell this exit from OK,
    ''' which uses 1.
    ''' </summary>
    Private Sub Config_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Config.Click
        SaveDefaultValues(3, True)
        VbRet = 3
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves 0 in VbRet and calls no SaveDefaultValues before closing.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        VbRet = 0
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        SaveDefaultValues(1, True)
        VbRet = 1
        Me.Close()
    End Sub
    Private Sub Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Help.Click
        Dim RetVal As Long
        Dim path As String
        Dim k1Val As String
        Dim vkey As String
        Dim helpfile As String
        Dim gotpath As Boolean
        Dim packagepath As String
        ' A viewer already recorded and still running is brought to the front instead of starting
        ' a second one.
        If HelpFileHwnd = 0 OrElse Not HelpViewerRunning(HelpFileHwnd) Then
            vkey = GetKeyVersion()
            k1Val = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\BelsaFen\" & vkey
            packagepath = vkey & "Path"
            path = ""
            ' A missing key or value gives Nothing or the empty default, and either one compares
            ' equal to "", so the error message is shown.
            path = My.Computer.Registry.GetValue(k1Val, packagepath, "")

            If Not path = "" Then gotpath = True
            If gotpath Then
                ' The ::topic suffix makes Hh.exe open the help file at that page.
                helpfile = path & "\ArchHelp.chm::ar_ch2_2.htm"
                ' With Resume Next in force, a failed Shell sets Err instead of raising, so the
                ' Err check chooses between the message and keeping the returned id.
                On Error Resume Next
                Err.Clear()
                RetVal = Shell("Hh.exe """ & helpfile & """", vbNormalFocus)
                If Not Err.Number = 0 Then
                    MsgBox("Error: cannot open Help File (ArchHelp.chm)!", vbCritical)
                Else
                    ' Shell returns a process id, which AppActivate accepts on a later click.
                    HelpFileHwnd = RetVal
                End If
            Else
                MsgBox("Error: cannot open Help File (ArchHelp.chm)!", vbCritical)
            End If
        Else
            AppActivate(HelpFileHwnd)
        End If
    End Sub

    Private Sub RotationCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RotationCheck.CheckedChanged
        RotationFlagAction()
    End Sub

    Private Sub Mirror_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mirror.CheckedChanged
        ' The flag is kept per page, so each column type keeps its own mirror setting across page
        ' switches.
        Dim pagenum As Integer = MultiPage1.SelectedIndex
        ColTypSymmetry(pagenum) = Mirror.Checked
        UpdateSymmetry()
    End Sub

    ''' <summary>
    ''' Copies dependent dimensions from their partners in both ColDims and the boxes and locks
    ''' those boxes. Turning mirroring off only unlocks them and keeps the copied values.
    ''' </summary>
    Private Sub UpdateSymmetry()
        Dim pagenum As Integer = MultiPage1.SelectedIndex
        Dim symmetry As Boolean = Mirror.Checked
        Dim myD As Double
        Select Case pagenum
            ' UpdatePage hides Mirror on these pages, so they have nothing to mirror.
            Case 0, 2
                Exit Sub
            Case 1
                If symmetry Then
                    ' On page 1, Dim 2 follows Dim 1 and Dim 4 follows Dim 3; for example, Dim 1 =
                    ' 30 makes Dim 2 = 30.
                    ColDims(pagenum, 2) = ColDims(pagenum, 1)
                    ColDims(pagenum, 4) = ColDims(pagenum, 3)
                    GDim2.Text = GDim1.Text
                    GDim4.Text = GDim3.Text
                    GDim2.Enabled = False
                    GDim4.Enabled = False
                Else
                    GDim2.Enabled = True
                    GDim4.Enabled = True
                End If
            Case 3
                If symmetry Then
                    ' Dim 4 takes Dim 5's value.
                    ColDims(pagenum, 4) = ColDims(pagenum, 5)
                    ' Dim 6 is the half of Dim 1 left over after Dim 3, as CheckColumnDim
                    ' derives it. For example, Dim 1 = 60 and Dim 3 = 20 give Dim 6 = 20.
                    myD = (ColDims(pagenum, 1) - ColDims(pagenum, 3)) / 2
                    ColDims(pagenum, 6) = myD
                    TDim4.Text = TDim5.Text
                    TDim6.Text = UserFormat(myD, 1)
                    TDim4.Enabled = False
                    TDim6.Enabled = False
                Else
                    TDim4.Enabled = True
                    TDim6.Enabled = True
                End If
            Case 4
                If symmetry Then
                    ' Page 4 pairs Dim 2 with Dim 1 and Dim 6 with Dim 5.
                    ColDims(pagenum, 2) = ColDims(pagenum, 1)
                    ColDims(pagenum, 6) = ColDims(pagenum, 5)
                    ZDim2.Text = ZDim1.Text
                    ZDim6.Text = ZDim5.Text
                    ZDim2.Enabled = False
                    ZDim6.Enabled = False
                Else
                    ZDim2.Enabled = True
                    ZDim6.Enabled = True
                End If
            Case 5
                If symmetry Then
                    ' Page 5 pairs Dim 3 with Dim 1 and Dim 4 with Dim 2.
                    ColDims(pagenum, 3) = ColDims(pagenum, 1)
                    ColDims(pagenum, 4) = ColDims(pagenum, 2)
                    PDim3.Text = PDim1.Text
                    PDim4.Text = PDim2.Text
                    PDim3.Enabled = False
                    PDim4.Enabled = False
                Else
                    PDim3.Enabled = True
                    PDim4.Enabled = True
                End If
        End Select
    End Sub
    Private Sub RotationFlagAction()
        ' RotationFlag follows the check box, and Angle can be edited only while the box is clear.
        ' Comparing Checked with 0 works because False converts to 0.
        If RotationCheck.Checked = 0 Then
            RotationFlag = False
            Angle.Enabled = True
        Else
            RotationFlag = True
            Angle.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the selected page and sets ColumnType to its index. It reads the tile arrays, so
    ''' FillColumnArrays must have run first.
    ''' </summary>
    Private Sub UpdatePage()
        Dim pagenum As Integer
        On Error GoTo error_handler
        pagenum = MultiPage1.SelectedIndex
        ColumnType = pagenum
        If pagenum = 0 Or pagenum = 2 Then
            Mirror.Visible = False
        Else
            Mirror.Visible = True
            ' A changed Checked value raises Mirror_CheckedChanged, which stores the same flag and
            ' runs UpdateSymmetry. The direct call below covers an unchanged value, which raises
            ' no event.
            If ColTypSymmetry(pagenum) = True Then
                Mirror.Checked = True
            Else
                Mirror.Checked = False
            End If
            UpdateSymmetry()
        End If

        ' Page 2 takes no rotation, so the frame, check box and angle are disabled. Other pages
        ' rerun RotationFlagAction to restore Angle's state.
        If pagenum = 2 Then ' circumference
            Frame1.Enabled = False
            RotationCheck.Enabled = False
            Angle.Enabled = False
        Else
            Frame1.Enabled = True
            RotationCheck.Enabled = True
            RotationFlagAction()
        End If

        ' Rewrites the boxes from ColDims after UpdateSymmetry, so the shown text matches the
        ' stored values. ColTypDimNo(pagenum) must not exceed the boxes bound for the page, for
        ' example 6 on page 3.
        Dim jj As Integer = ColTypDimNo(pagenum)
        For ii As Integer = 1 To jj
            ColDimTiles(pagenum, ii).Text = UserFormat(ColDims(pagenum, ii), 1)
        Next
        ' Page 2 has no ColInsTiles entries, so CircleCenter is checked instead. On other pages
        ' ColInsNode must lie in the bound range, such as 0 to 5 on page 1.
        If pagenum <> 2 Then
            ColInsTiles(pagenum, ColInsNode(pagenum)).Checked = True
        Else
            CircleCenter.Checked = True
        End If
        With ColDimTiles(pagenum, 1)
            .Focus()
            .SelectionStart = 0 'start at beginning of editbox text
            .SelectionLength = Len(.Text) 'select all
        End With
        Exit Sub
' An error while showing a page stores 0 in VbaColRet, saves it and hides the form rather than
' closing it.
error_handler:
        VbaColRet = 0
        SaveColRet()
        Me.Hide()
    End Sub
    Private Sub FillColumnArrays()
        ' Dimension slots start at 1 and insertion slots at 0, matching how UpdatePage indexes
        ' them.
        ColDimTiles(0, 1) = ODim1
        ColDimTiles(0, 2) = ODim2
        ColInsTiles(0, 0) = InsPoint0
        ColInsTiles(0, 1) = InsPoint1
        ColInsTiles(0, 2) = InsPoint2
        ColInsTiles(0, 3) = InsPoint3
        ColInsTiles(0, 4) = InsPoint4

        ColDimTiles(1, 1) = GDim1
        ColDimTiles(1, 2) = GDim2
        ColDimTiles(1, 3) = GDim3
        ColDimTiles(1, 4) = GDim4
        ColInsTiles(1, 0) = GInsPoint0
        ColInsTiles(1, 1) = GInsPoint1
        ColInsTiles(1, 2) = GInsPoint2
        ColInsTiles(1, 3) = GInsPoint3
        ColInsTiles(1, 4) = GInsPoint4
        ColInsTiles(1, 5) = GInsPoint5

        ' Page 2 binds a single dimension box and no insertion buttons.
        ColDimTiles(2, 1) = CDim1

        ColDimTiles(3, 1) = TDim1
        ColDimTiles(3, 2) = TDim2
        ColDimTiles(3, 3) = TDim3
        ColDimTiles(3, 4) = TDim4
        ColDimTiles(3, 5) = TDim5
        ColDimTiles(3, 6) = TDim6
        ColInsTiles(3, 0) = TInsPoint0
        ColInsTiles(3, 1) = TInsPoint1
        ColInsTiles(3, 2) = TInsPoint2
        ColInsTiles(3, 3) = TInsPoint3
        ColInsTiles(3, 4) = TInsPoint4
        ColInsTiles(3, 5) = TInsPoint5
        ColInsTiles(3, 6) = TInsPoint6
        ColInsTiles(3, 7) = TInsPoint7

        ColDimTiles(4, 1) = ZDim1
        ColDimTiles(4, 2) = ZDim2
        ColDimTiles(4, 3) = ZDim3
        ColDimTiles(4, 4) = ZDim4
        ColDimTiles(4, 5) = ZDim5
        ColDimTiles(4, 6) = ZDim6
        ColInsTiles(4, 0) = zInsPoint0
        ColInsTiles(4, 1) = zInsPoint1
        ColInsTiles(4, 2) = zInsPoint2
        ColInsTiles(4, 3) = zInsPoint3
        ColInsTiles(4, 4) = zInsPoint4
        ColInsTiles(4, 5) = zInsPoint5
        ColInsTiles(4, 6) = zInsPoint6

        ColDimTiles(5, 1) = PDim1
        ColDimTiles(5, 2) = PDim2
        ColDimTiles(5, 3) = PDim3
        ColDimTiles(5, 4) = PDim4
        ColDimTiles(5, 5) = PDim5
        ColDimTiles(5, 6) = PDim6
        ColInsTiles(5, 0) = pInsPoint0
        ColInsTiles(5, 1) = pInsPoint1
        ColInsTiles(5, 2) = pInsPoint2
        ColInsTiles(5, 3) = pInsPoint3
        ColInsTiles(5, 4) = pInsPoint4
        ColInsTiles(5, 5) = pInsPoint5
        ColInsTiles(5, 6) = pInsPoint6
        ColInsTiles(5, 7) = pInsPoint7
    End Sub

    Private Sub UserForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillTiles()
        ' Both arrays must be bound before the loop below and UpdatePage read them.
        FillColumnArrays()
        ' Every page's tiles hold their stored dimensions, so none reads as a changed entry.
        For p As Integer = 0 To MaxColNo
            For i As Integer = 1 To ColTypDimNo(p) : ColDimTiles(p, i).Text = UserFormat(ColDims(p, i), 1) : Next
        Next
        Angle.Text = TrailZero(ColAngle)
        If RotationFlag = True Then
            ' A changed Checked value raises RotationCheck_CheckedChanged, which matches Angle's
            ' enabled state to RotationFlag.
            RotationCheck.Checked = True
        Else
            RotationCheck.Checked = False
        End If
        ' The saved page is selected once the tiles are filled; a change of page runs UpdatePage.
        If MultiPage1.SelectedIndex <> CurrentPage Then MultiPage1.SelectedIndex = CurrentPage Else UpdatePage()
    End Sub

End Class
