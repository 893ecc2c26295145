Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports System.Math

Partial Public Class UserForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the last saved settings into the controls each time the form opens.
    ''' </summary>
    Private Sub UserForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Συμπλήρωση TileMode και CurrentLayout
        FillTiles()

        ' Συμπλήρωση πίνακα στοιχείων εγκάρσιας διατομής
        FillColumnArrays()
        ' Every page's tiles hold their stored dimensions, so none reads as a changed entry.
        For p As Integer = 0 To MaxColNo
            For i As Integer = 1 To ColTypDimNo(p) : ColDimTiles(p, i).Text = UserFormat(ColDims(p, i), 1) : Next
        Next

        ' Συμπλήρωση Γενικών Δεδομένων

        Angle.Text = TrailZero(ColAngle)

        RotationCheck.Checked = If(RotationFlag, True, False)

        ' Αριθμός Υποστυλώματος
        For i As Integer = 0 To UBound(ColumnLettersList)
            Letter.Items.Add(ColumnLettersList(i))
        Next
        ' A letter not found in the list gives a negative index and is kept as free text, so a
        ' custom letter is not lost.
        Dim index As Integer = ElementIndex(ColumnLettersList, LastLetter)
        If index >= 0 Then
            Letter.SelectedIndex = index
        Else
            Letter.Text = LastLetter
        End If

        ' Κτίριο
        Building.Text = ColBuilding

        ' The order of these items must match the values of BlockInsMethod, because the saved
        ' method is used directly as the list index below.
        BlPos.Items.Add("Θα δοθεί στο σχέδιο")
        BlPos.Items.Add("Κάτω αριστερά")
        BlPos.Items.Add("Κάτω στο κέντρο")
        BlPos.Items.Add("Κάτω δεξιά")
        BlPos.Items.Add("Επάνω αριστερά")
        BlPos.Items.Add("Επάνω στο κέντρο")
        BlPos.Items.Add("Επάνω δεξιά")
        BlPos.Items.Add("Αριστερά στο μέσο")
        BlPos.Items.Add("Δεξιά στο μέσο")

        ' The items must already be added, and a value above 8 or below -1 throws.
        BlPos.SelectedIndex = CInt(BlockInsMethod)

        ' Υπόμνηση Οπλισμού
        UpdateReinf()
        Reinf.Checked = ColReinf
        ' Runs after Checked is set, so the enabled state follows the restored value.
        EnableReinf()

        ' Συμπλήρωση Δεδομένων

        If InsBlockFlag Then
            Data.Enabled = True
            ' The number is restored only when block insertion is on.
            Number.Text = ColNumber
        Else
            Data.Enabled = False
        End If

        EnableData()

        ' Υπόμνηση αριθμών
        Comment.Text = CheckNumber(True)

        ' Κωδικός Περιοχής
        ConstFrame.Enabled = DrawConstPoint

        ' Κρυφή
        ColHidden.Checked = If(ColumnHidden, True, False)

        ' Βήμα Αρίθμησης Στοιχείων
        NumberStep.Value = CDec(UserFormat(NumStep, 0))

        ' Πολλαπλή Εισαγωγή
        MultipleItems.Checked = If(DrawMultiple, True, False)

        ' The numbering step applies only to multiple insertion.
        EnableStep(DrawMultiple)

        ' The saved page is selected once the tiles are filled; a change of page runs UpdatePage.
        If MultiPage1.SelectedIndex <> CurrentPage Then MultiPage1.SelectedIndex = CurrentPage Else UpdatePage()

    End Sub

End Class
