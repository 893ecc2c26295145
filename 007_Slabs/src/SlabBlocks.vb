''' <summary>
''' Lets the user pick one of fifteen slab types, shown as picture boxes Slab0 to Slab14, and passes
''' the choice back through the shared Cfg object. Load copies Cfg.SlabIndex into CurIndex and
''' TempIndex. Each single click moves CurIndex and calls ShowCurrentSlab, which highlights the new
''' box and restores the one recorded in TempIndex. OK writes CurIndex to Cfg.SlabIndex, sets
''' SlabSelResult to 1 and closes the form. A double click does the same for its own box directly,
''' and Cancel only sets SlabSelResult to 0.
''' </summary>
Public Class SlabBlocks

    ''' <summary>
    ''' Index of the box currently drawn as highlighted. ShowCurrentSlab uses it to find the box to
    ''' restore, then sets it to CurIndex.
    ''' </summary>
    Private TempIndex As Int32
    ''' <summary>
    ''' Index chosen by the latest single click, or loaded from Cfg.SlabIndex. It reaches Cfg only
    ''' through OK.
    ''' </summary>
    Private CurIndex As Int32

#Region "Cancel/OK"

    ''' <summary>
    ''' Commits the single-click selection; Cfg.SlabIndex is changed only here or in a double-click
    ''' handler.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Cfg.SlabIndex = CurIndex
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the selection as cancelled and leaves Cfg.SlabIndex at the value it had when the form
    ''' loaded.
    ''' </summary>
    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Cfg.SlabSelResult = 0
    End Sub

#End Region

#Region "Slabs Click and Double Click"

#Region "Slab0"

    ''' <summary>
    ''' Each SlabN_Click handler follows this pattern: it stores its own number in CurIndex and
    ''' redraws, without writing anything to Cfg.
    ''' </summary>
    Private Sub Slab0_Click(sender As Object, e As EventArgs) Handles Slab0.Click
        CurIndex = 0
        ShowCurrentSlab()
    End Sub

    ''' <summary>
    ''' Each SlabN_DoubleClick handler writes its own number straight to Cfg.SlabIndex and closes.
    ''' It needs no earlier single click and ignores CurIndex.
    ''' </summary>
    Private Sub Slab0_DoubleClick(sender As Object, e As EventArgs) Handles Slab0.DoubleClick
        Cfg.SlabIndex = 0
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab1"

    Private Sub Slab1_Click(sender As Object, e As EventArgs) Handles Slab1.Click
        CurIndex = 1
        ShowCurrentSlab()
    End Sub

    Private Sub Slab1_DoubleClick(sender As Object, e As EventArgs) Handles Slab1.DoubleClick
        Cfg.SlabIndex = 1
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab2"

    Private Sub Slab2_Click(sender As Object, e As EventArgs) Handles Slab2.Click
        CurIndex = 2
        ShowCurrentSlab()
    End Sub

    Private Sub Slab2_DoubleClick(sender As Object, e As EventArgs) Handles Slab2.DoubleClick
        Cfg.SlabIndex = 2
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab3"

    Private Sub Slab3_Click(sender As Object, e As EventArgs) Handles Slab3.Click
        CurIndex = 3
        ShowCurrentSlab()
    End Sub

    Private Sub Slab3_DoubleClick(sender As Object, e As EventArgs) Handles Slab3.DoubleClick
        Cfg.SlabIndex = 3
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab4"

    Private Sub Slab4_Click(sender As Object, e As EventArgs) Handles Slab4.Click
        CurIndex = 4
        ShowCurrentSlab()
    End Sub

    Private Sub Slab4_DoubleClick(sender As Object, e As EventArgs) Handles Slab4.DoubleClick
        Cfg.SlabIndex = 4
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab5"

    Private Sub Slab5_Click(sender As Object, e As EventArgs) Handles Slab5.Click
        CurIndex = 5
        ShowCurrentSlab()
    End Sub

    Private Sub Slab5_DoubleClick(sender As Object, e As EventArgs) Handles Slab5.DoubleClick
        Cfg.SlabIndex = 5
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab6"

    Private Sub Slab6_Click(sender As Object, e As EventArgs) Handles Slab6.Click
        CurIndex = 6
        ShowCurrentSlab()
    End Sub

    Private Sub Slab6_DoubleClick(sender As Object, e As EventArgs) Handles Slab6.DoubleClick
        Cfg.SlabIndex = 6
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab7"

    Private Sub Slab7_Click(sender As Object, e As EventArgs) Handles Slab7.Click
        CurIndex = 7
        ShowCurrentSlab()
    End Sub

    Private Sub Slab7_DoubleClick(sender As Object, e As EventArgs) Handles Slab7.DoubleClick
        Cfg.SlabIndex = 7
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab8"

    Private Sub Slab8_Click(sender As Object, e As EventArgs) Handles Slab8.Click
        CurIndex = 8
        ShowCurrentSlab()
    End Sub

    Private Sub Slab8_DoubleClick(sender As Object, e As EventArgs) Handles Slab8.DoubleClick
        Cfg.SlabIndex = 8
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab9"

    Private Sub Slab9_Click(sender As Object, e As EventArgs) Handles Slab9.Click
        CurIndex = 9
        ShowCurrentSlab()
    End Sub

    Private Sub Slab9_DoubleClick(sender As Object, e As EventArgs) Handles Slab9.DoubleClick
        Cfg.SlabIndex = 9
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab10"

    Private Sub Slab10_Click(sender As Object, e As EventArgs) Handles Slab10.Click
        CurIndex = 10
        ShowCurrentSlab()
    End Sub

    Private Sub Slab10_DoubleClick(sender As Object, e As EventArgs) Handles Slab10.DoubleClick
        Cfg.SlabIndex = 10
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab11"

    Private Sub Slab11_Click(sender As Object, e As EventArgs) Handles Slab11.Click
        CurIndex = 11
        ShowCurrentSlab()
    End Sub

    Private Sub Slab11_DoubleClick(sender As Object, e As EventArgs) Handles Slab11.DoubleClick
        Cfg.SlabIndex = 11
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab12"

    Private Sub Slab12_Click(sender As Object, e As EventArgs) Handles Slab12.Click
        CurIndex = 12
        ShowCurrentSlab()
    End Sub

    Private Sub Slab12_DoubleClick(sender As Object, e As EventArgs) Handles Slab12.DoubleClick
        Cfg.SlabIndex = 12
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab13"

    Private Sub Slab13_Click(sender As Object, e As EventArgs) Handles Slab13.Click
        CurIndex = 13
        ShowCurrentSlab()
    End Sub

    Private Sub Slab13_DoubleClick(sender As Object, e As EventArgs) Handles Slab13.DoubleClick
        Cfg.SlabIndex = 13
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#Region "Slab14"

    Private Sub Slab14_Click(sender As Object, e As EventArgs) Handles Slab14.Click
        CurIndex = 14
        ShowCurrentSlab()
    End Sub

    Private Sub Slab14_DoubleClick(sender As Object, e As EventArgs) Handles Slab14.DoubleClick
        Cfg.SlabIndex = 14
        Cfg.SlabSelResult = 1
        Me.Close()
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Εμφανίζει την τρέχουσα πλάκα με πλαίσιο και αναγράφει την ονομασία της στο κάτω μέρος της φόρμας.
    ''' </summary>
    Public Sub ShowCurrentSlab()
        Dim CurSlab As PictureBox 'Μεταβλητή πλαισίου εικόνας
        Dim CName As String 'Ονομασία πλαισίου εικόνας

        'Δημιουργεί την ονομασία του πλαισίου εικόνας της τρέχουσας πλάκας, π.χ., "Slab0".
        CName = "Slab" & TextUtilities.UserFormat(CurIndex, 0)
        ' Me.Controls finds the box by name, so the form must hold a control with exactly this
        ' name. Otherwise CurSlab is Nothing and the next line throws a NullReferenceException.
        CurSlab = Me.Controls(CName)
        'Αποδίδει πλαίσιο και την εικόνα επιλογής στο τρέχον πλαίσιο εικόνας
        CurSlab.BorderStyle = BorderStyle.Fixed3D
        ' SlabPictures keeps the plain image of slab i at index i and its highlighted image at i +
        ' 15, so it needs at least 30 entries. For example, clicking Slab3 shows picture 18 here.
        CurSlab.Image = Cfg.SlabPictures(CurIndex + 15)
        'Εάν το παλιό πλαίσιο εικόνας είναι διαφορετικό από το νέο
        If TempIndex <> CurIndex Then
            CName = "Slab" & TextUtilities.UserFormat(TempIndex, 0)
            CurSlab = Me.Controls(CName)
            'Επαναφέρει το παλιό πλαίσιο εικόνας και αποθηκεύει το τρέχον στο προσωρινό
            CurSlab.BorderStyle = BorderStyle.None
            ' Puts back the plain image of the previous box, e.g. picture 3 when leaving Slab3,
            ' before the new box is recorded as the highlighted one.
            CurSlab.Image = Cfg.SlabPictures(TempIndex)
            TempIndex = CurIndex
        End If
        ' SlabNames is indexed by the same 0 to 14 numbers as the boxes, so it must hold a name
        ' for each one.
        Label1.Text = " Τρέχων τύπος πλάκας: " & Cfg.SlabNames(CurIndex)
    End Sub

    ''' <summary>
    ''' TempIndex must equal CurIndex before ShowCurrentSlab runs. This makes the first call only
    ''' highlight the stored slab instead of restoring some other box.
    ''' </summary>
    Private Sub SlabBlocks_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'Θέτει το CurIndex ίσο με την τιμή του SlabIndex της Cfg
        CurIndex = Cfg.SlabIndex
        'Θέτει το TempIndex ίσο με το CurIndex
        TempIndex = CurIndex
        'Εμφανίζει την τρέχουσα πλάκα
        ShowCurrentSlab()
    End Sub

End Class
