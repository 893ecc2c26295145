' Holds the column tool's settings as shared module fields and moves them between the registry,
' two temporary text files in the application data folder, and the dialog forms. Each AutoLISP
' entry point reads the VbaColRet flag and loads defaults with InitColDims. Depending on that flag
' it then overlays the values from ColData.txt or ColEdit.txt, and finally shows UserForm1,
' UserForm2 or UserForm3 modally. SaveDefaultValues and SaveMultValues write the values back to
' the registry and rewrite the temp files, and ReadTempFile depends on ColData.txt keeping the
' same line order. All file access goes through file number 1, so only one of these files can be
' open at a time. The Full flag switches between column-shape mode and label-block mode.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Windows.Forms
Imports Autodesk.AutoCAD
Imports Autodesk.AutoCAD.Runtime
Imports acApp = Autodesk.AutoCAD.ApplicationServices.Application
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Microsoft.VisualBasic.FileIO
Imports Autodesk.AutoCAD.DatabaseServices
Imports acadApp = Autodesk.AutoCAD.ApplicationServices.Application

#Region "Vba Config Members"
''' <summary>
''' Every member is Public and shared, so the forms and these routines exchange data only through
''' these fields, and the call order in the entry points decides which source wins. Arrays declared
''' with (MaxColNo) have six elements, indexed 0 to 5 by column type.
''' </summary>
Public Module Cfg
    'Global Constants
    Public Const MaxColNo As Short = 5
    'Global Variables
    'Column Config Arrays
    Public ColTypDimNo(MaxColNo) As Short 'Holds column shapes dimension numbers
    ''' <summary>
    ''' Insertion and constant node numbers are the last two fields of each shape's dimension
    ''' string. They are filled per shape by InitColDims, and for the current shape by ReadTempFile.
    ''' </summary>
    Public ColInsNode(MaxColNo) As Short 'Holds column shapes insertion node numbers
    Public ColConsNode(MaxColNo) As Short 'Holds column shapes constant point node number
    Public ColConsItems(MaxColNo) As Short 'Holds column shapes constant point items number
    ''' <summary>
    ''' Columns 1 to ColTypDimNo(type) are the ones filled, so column 0 is never set by the readers.
    ''' The upper bound 6 equals the largest dimension count set in InitArrays.
    ''' </summary>
    Public ColDims(MaxColNo, 6) As Double 'Holds column shapes dimension data
    Public ColDimTiles(MaxColNo, 6) As TextBox 'TextBoxes for column dimension values input
    Public ColInsTiles(MaxColNo, 7) As RadioButton 'RadioButtons for column insertion node number
    ''' <summary>
    ''' FillTiles fills row t with ColConsItems(t) labels. The nine rectangular items need the full
    ''' 0 to 8 range.
    ''' </summary>
    Public ColConsLabels(MaxColNo, 8) As String 'Text (string) labels for column constant point items
    Public ColTypSymmetry(MaxColNo) As Boolean 'Shape symmetry flag
    ''' <summary>
    ''' InitArrays sets MinWidth to 15 and MinDiff to 5. Nothing read from the registry or the temp
    ''' files changes them.
    ''' </summary>
    Public MinWidth As Double 'Minimum column width allowed
    Public MinDiff As Double 'Minimum different between minimum and maximum dimension values
    'RConfig Variables
    Public DrawConstPoint As Boolean
    'Templates Variables
    Public VbaColRet As Short
    ''' <summary>
    ''' Snapshot of ColNumber, taken at the end of a successful InitColDims or ReadTempFile.
    ''' </summary>
    Public InitNumber As String
    Public ColSymbol As String 'Block symbol name for column insertion

    'Vba External Access Variables
    Public InsBlockFlag As Boolean 'Inserts an empty block in a column location if TRUE
    Public WriteDimsFlag As Boolean 'Writes dimensions in the block at the time of insertion


    'Temp File Variables (general)
    Public ColNumber As String
    Public ColBuilding As String
    Public LastLetter As String
    Public LastDims As String
    ''' <summary>
    ''' LastColDims and LastPierDims are kept apart. LastDims is the one in use, chosen by
    ''' IsLetterPier(LastLetter) when reading and used to pick the target value name when saving.
    ''' </summary>
    Public LastColDims As String 'Holds last column dimensions string 
    Public LastPierDims As String 'Holds last pier dimensions string
    Public JustMode As String
    'COLUMN Mode Variables
    Public ColumnType As Short 'The shape of the column to be drawn (rectangular,circular...)
    ''' <summary>
    ''' In Full mode this is stored under the registry value BlockInsMethod, otherwise under
    ''' BlockJustification.
    ''' </summary>
    Public BlockInsMethod As Short 'Block insertion method (middle of layout, snap point etc)
    Public ColAngle As Double 'Column insertion block angle (0 by default, according to current UCS)
    Public RotationFlag As Boolean 'If TRUE the column will have a custom rotation in insertion
    Public ColReinf As Boolean 'Flag for placing reinforcement table info in the block
    Public TempShow As Boolean
    'BLOCK Mode Variables
    Public BlockRotFlag As Boolean 'If true the block will have a custom rotation in insertion
    Public BlockRotation As Double 'Block insertion rotation (0 by default)
    ''' <summary>
    ''' This is saved to the registry as "ColumnName" followed by BlockType, and read back as the
    ''' last character of that value. Only a one-character BlockType survives the round trip, e.g.
    ''' "ColumnNameL" gives "L".
    ''' </summary>
    Public BlockType As String ' The attribute (L or C) block name that will be inserted
    ''' <summary>
    ''' UseTType and BlkDrawLine are packed into the registry value ColBlockType as a sum. UseTType
    ''' adds 1 and BlkDrawLine adds 2, so both set gives 3.
    ''' </summary>
    Public UseTType As Boolean 'Flag that determines if the design.rez will be used around the block
    Public BlkDrawLine As Boolean 'Flag that determines if a drawn line of reinforcement will be used
    'Pier Variables
    Public PierRfConf As Boolean
    Public PierRfUpd As Boolean
    Public PierNumbers As Boolean
    ''' <summary>
    ''' InitColDims sets this from IsLetterHidden(LastLetter). In Full mode ReadTempFile then
    ''' overwrites it from the ColumnHidden line of ColData.txt.
    ''' </summary>
    Public ColumnHidden As Boolean 'True if the inserted column is hidden

    ''' <summary>
    ''' After InitColDims each list has at least element 0. An empty string there means nothing is
    ''' stored, and otherwise the last element is taken as the previous number.
    ''' </summary>
    Public ColNumList() As Object
    Public PierNumList() As Object
    Public ColumnLettersList() As String

    'Multiple Insertion Variables
    Public DrawMultiple As Boolean
    ''' <summary>
    ''' InitArrays resets this to 1. In Full mode it is then overwritten by the NumStep line of
    ''' ColData.txt.
    ''' </summary>
    Public NumStep As Short
    'Multiple Attributes Edit Variables
    Public JustUpdFlag As Boolean
    Public ValuesFlag As Boolean
    ''' <summary>
    ''' Comma-split strings from the registry value MultValFlags. SaveMultValues joins them back
    ''' with commas.
    ''' </summary>
    Public AttFlags() As Object
    'VbRet Variables
    Public CurrentPage As Integer
    Public HelpFileHwnd As Integer 'Holds main help file window handle
    ''' <summary>
    ''' Each entry function sets this to 0 before showing its form and returns it afterwards. Any
    ''' other value must be set while the modal dialog is open.
    ''' </summary>
    Public VbRet As Integer 'Returns values directly to AutoLISP
    Public FirstTime As Boolean 'Flag that determines if the form shows for the first time

    ''' <summary>
    ''' Only indices 1 to 4 are read or written in this module. Element 0 stays unused.
    ''' </summary>
    Public ColRfLines(4) As String ' Holds column reinforcement lines data for both updating and config
    Public PierRfLines(4) As String ' Holds pier reinforcement lines data for both updating and config

    'Column Application Variables

    Public Sub InitArrays()
        ' InitArrays must run before any dimension string is parsed, because ColTypDimNo(type)
        ' fixes where the symmetry and node fields sit in the split string.
        MinWidth = 15.0
        MinDiff = 5.0
        NumStep = 1 'Initialises the incrementation step for numbering
        DrawMultiple = False 'The command will not draw multiple columns as default
        ' Layout of a dimension string for a shape with N = ColTypDimNo(type): N dimension values,
        ' then the symmetry flag, insertion node and constant node, N+3 fields in all. For
        ' example, the rectangular string "40,50,0,3,1" gives dimensions 40 and 50, no symmetry,
        ' insertion node 3 and constant node 1.
        ColTypDimNo(0) = 2 'Number of dimensions for rectangular column type
        ColTypDimNo(1) = 4 'Number of dimensions for "L" column type
        ColTypDimNo(2) = 1 'Number of dimensions for Circular column type
        ColTypDimNo(3) = 6 'Number of discrete dimensions (max) for the T column type 
        ColTypDimNo(4) = 6 'Number of discrete dimensions (max) for the 4L column type 
        ColTypDimNo(5) = 6 'Number of discrete dimensions (max) for the 3L column type 
        'Number of constant point items for each shape
        ColConsItems(0) = 9 'For the rectangular column type there are 9 constant items
        ColConsItems(1) = 3 'For the "L" column type there are 3 constant items
        ColConsItems(2) = 1 'For the circular column type there is one constant item
        ColConsItems(3) = 3 'For the T column type there are 3 constant items
        ColConsItems(4) = 4 'For the 4L column type there are 4 constant items
        ColConsItems(5) = 3 'For the 3L column type there are 3 constant items
    End Sub

    'Reads data from the temp file
    Public Function ReadTempFile(ByRef Full As Boolean) As Boolean
        ' ColData.txt stores each value on the line after a descriptive line starting with ";", as
        ' written by SaveDefaultValues. Every field therefore takes two LineInput calls, and the
        ' first result is discarded. Full selects the column layout with 16 pairs, otherwise the
        ' block-label layout with 15 pairs is read.
        Dim TypeLine As String
        Dim Fname As String
        Dim I As Short
        Dim Elems() As String
        Dim Num As Short

        ' The path is the application data folder from RegistryUtilities plus a fixed name, the
        ' same file SaveDefaultValues writes.
        Dim filePath As String = RegistryUtilities.GetKeyAppDataPath()
        Fname = filePath + "\ColData.txt"

        ' Resume Next lets an open failure be inspected in Err.Number instead of jumping away.
        On Error Resume Next

        ' Every later LineInput and FileClose uses file number 1, so the file is opened as 1.
        FileOpen(1, Fname, OpenMode.Input, OpenAccess.Read)

        If Err.Number <> 0 Then
            ' Error 55 means file number 1 is already open. Channel 1 is closed and the open is
            ' tried once more.
            If Err.Number = 55 Then
                FileClose(1)
                Err.Clear()
                On Error Resume Next
                FileOpen(1, Fname, OpenMode.Input, OpenAccess.Read)
                If Err.Number <> 0 Then
                    ' Returning False makes the calling entry point skip the form and reset
                    ' VbaColRet to 0.
                    MsgBox("File Opening error: " & Str(Err.Number), MsgBoxStyle.Critical)
                    ReadTempFile = False
                    Exit Function
                End If
            Else
                MsgBox("File Opening error: " & Str(Err.Number), MsgBoxStyle.Critical)
                ReadTempFile = False
                Exit Function
            End If
        End If

        If Full Then
            'If we edit the full configuration the random values are reset
            InitArrays()

            ' From here any read or conversion error, such as a file shorter than expected, jumps
            ' to L0. Fields are assigned as they are read, so values read before the error stay in
            ' the globals.
            On Error GoTo L0

            TypeLine = LineInput(1)  'First line is the description
            TypeLine = LineInput(1) 'and the other is the value
            ' The file stores the type 1-based. For example "3" gives index 2, the circular shape,
            ' which then selects the row of every per-shape array below.
            ColumnType = Val(TypeLine) - 1 'Coltype value
            'then the dimension values for the coltype
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)

            ' For a T shape N is 6, so Elems(6) is the symmetry flag, Elems(7) the insertion node
            ' and Elems(8) the constant node.
            Elems = GetSubStrings(TypeLine, ",") 'Separate values in the string
            Num = ColTypDimNo(ColumnType)
            'here we save the last InsertionNode and the ConstantPointNode
            ColInsNode(ColumnType) = Elems(Num + 1)
            ColConsNode(ColumnType) = Val(Elems(Num + 2))
            If Elems(Num) = "0" Then
                ColTypSymmetry(ColumnType) = False
            Else
                ColTypSymmetry(ColumnType) = True
            End If
            'Here we run through the substrings to extract the number values (end the loop at num)
            For I = 1 To Num '
                ColDims(ColumnType, I) = Val(Elems(I - 1)) 'Actually the function returns a double
            Next

            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            LastLetter = TypeLine 'Then the LetterPoint
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            ColBuilding = TypeLine ' The Building
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            BlockInsMethod = Val(TypeLine) 'blockinsmethod
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then 'then colinforcement flag
                ColReinf = True
            Else : ColReinf = False
            End If

            ' All four reinforcement pairs are always read so that the following fields stay
            ' aligned. They are stored only when ColReinf is set, into the pier or column array
            ' chosen from LastLetter, which the file supplies earlier.
            For I = 1 To 4
                TypeLine = LineInput(1)
                TypeLine = LineInput(1)
                If ColReinf Then
                    If IsLetterPier(LastLetter) Then
                        PierRfLines(I) = TypeLine
                    Else : ColRfLines(I) = TypeLine
                    End If
                End If
            Next

            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            ColNumber = TypeLine 'Then the last columnnumber
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            LastDims = TypeLine
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                RotationFlag = True
            Else : RotationFlag = False
            End If
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            ' Atof is used for the angle, not the Val used for the integer fields.
            ColAngle = Atof(TypeLine)
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                ColumnHidden = True
            Else : ColumnHidden = False
            End If
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                DrawMultiple = True
            Else : DrawMultiple = False
            End If
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            NumStep = Val(TypeLine)
        Else 'Reads data for different defaults
            ' Block-label layout: block type, TType flag, line flag, letter, building,
            ' reinforcement flag, four reinforcement lines, number, dimensions, rotation flag,
            ' rotation and justification. This is the order of the non-Full branch of
            ' SaveDefaultValues.
            On Error GoTo L0

            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            BlockType = TypeLine
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                UseTType = True
            Else : UseTType = False
            End If
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                BlkDrawLine = True
            Else
                BlkDrawLine = False
            End If
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            LastLetter = TypeLine
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            ColBuilding = TypeLine 'Then the Last building
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                ColReinf = True
            Else : ColReinf = False
            End If

            For I = 1 To 4
                TypeLine = LineInput(1)
                TypeLine = LineInput(1)
                If ColReinf Then
                    If IsLetterPier(LastLetter) Then
                        PierRfLines(I) = TypeLine
                    Else : ColRfLines(I) = TypeLine
                    End If
                End If

            Next I

            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            ColNumber = TypeLine 'Then the last columnnumber
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            LastDims = TypeLine 'the last dimension values
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            If TypeLine = "1" Then
                BlockRotFlag = True
            Else : BlockRotFlag = False
            End If
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            BlockRotation = Atof(TypeLine) 'the last angle
            TypeLine = LineInput(1)
            TypeLine = LineInput(1)
            BlockInsMethod = Val(TypeLine)
        End If
        ' The file is closed before Kill, because a file still open on channel 1 could not be
        ' deleted.
        FileClose(1)

        On Error Resume Next

        ' Deleting the file after a successful read means each save is consumed once. If the
        ' delete fails the function only warns and still returns True.
        Kill(Fname)
        If Err.Number <> 0 Then
            MsgBox("Cannot delete temporary file " & Fname, vbExclamation)
        End If

        'We fill the LastPierDims or LastColDims strings so that they create no confusion later
        If IsLetterPier(LastLetter) Then
            LastPierDims = LastDims
        Else : LastColDims = LastDims
        End If
        ' In Full mode this replaces the snapshot InitColDims took, so InitNumber reflects the
        ' temp file's number.
        InitNumber = ColNumber

        ReadTempFile = True
        Exit Function

' Reached only through the On Error GoTo L0 set before parsing. Open failures were handled above
' without a jump.
L0:
        MsgBox("File Reading error: " & Str(Err.Number), MsgBoxStyle.Critical)
        FileClose(1)
        ReadTempFile = False
    End Function

    ''' <summary>
    ''' Reads ColEdit.txt without descriptive lines, one value per line: justification mode, letter,
    ''' number, dimensions, building and four reinforcement lines. The open and delete handling is
    ''' the same as in ReadTempFile.
    ''' </summary>
    Public Function ReadEditTempFile() As Boolean
        Dim TypeLine As String
        Dim Fname As String
        Dim I As Short

        Dim filePath As String = RegistryUtilities.GetKeyAppDataPath()
        Fname = filePath + "\ColEdit.txt"

        On Error Resume Next

        FileOpen(1, Fname, OpenMode.Input, OpenAccess.Read)

        If Err.Number <> 0 Then
            If Err.Number = 55 Then
                FileClose(1)
                Err.Clear()
                On Error Resume Next
                FileOpen(1, Fname, OpenMode.Input, OpenAccess.Read)
                If Err.Number <> 0 Then
                    MsgBox("File Opening error: " & Str(Err.Number), MsgBoxStyle.Critical)
                    ReadEditTempFile = False
                    Exit Function
                End If
            Else
                MsgBox("File Opening error: " & Str(Err.Number), MsgBoxStyle.Critical)
                ReadEditTempFile = False
                Exit Function
            End If
        End If

        On Error GoTo L0

        TypeLine = LineInput(1)
        JustMode = TypeLine
        TypeLine = LineInput(1)
        LastLetter = TypeLine
        TypeLine = LineInput(1)
        ColNumber = TypeLine
        TypeLine = LineInput(1)
        LastDims = TypeLine
        TypeLine = LineInput(1)
        ColBuilding = TypeLine
        ' Here the reinforcement lines always go to ColRfLines, whatever kind of letter LastLetter
        ' is.
        For I = 1 To 4
            TypeLine = LineInput(1)
            ColRfLines(I) = TypeLine
        Next I

        FileClose(1)

        On Error Resume Next

        Kill(Fname)
        If Err.Number <> 0 Then
            MsgBox("Cannot delete temporary file " & Fname, vbExclamation)
        End If

        ReadEditTempFile = True

        Exit Function

L0:
        MsgBox("File Reading error: " & Str(Err.Number), MsgBoxStyle.Critical)
        FileClose(1)
        ReadEditTempFile = False
    End Function

    ''' <summary>
    ''' Loads option flags from the Configuration\Column subkey and last-used values from the
    ''' Default\Column subkey of the application's versioned registry key. Full selects the
    ''' column-shape values, and otherwise the label-block values.
    ''' </summary>
    Public Function InitColDims(ByRef Full As Boolean) As Boolean
        Dim Number As Short
        Dim Key1 As String
        Dim strReturnValue As String

        Dim I As Short
        Dim J As Short
        Dim Elems() As String
        Dim Num As Short

        ' Any exception returns False with no message box, unlike the file readers. Indexing past
        ' the end of a split value or a non-numeric number string ends here.
        On Error GoTo L0

        Dim appVersion As String = RegistryUtilities.GetKeyVersion()

        If Full Then 'Always Init the Arrays for the First time
            InitArrays()
        End If

        Key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Configuration\Column"
        strReturnValue = ""

        strReturnValue = My.Computer.Registry.GetValue(Key1, "BlockSymbol", "")
        ColSymbol = strReturnValue

        ' Two comma-separated flags, insert block then write dimensions. For example "1,0" gives
        ' InsBlockFlag True and WriteDimsFlag False.
        strReturnValue = My.Computer.Registry.GetValue(Key1, "InsBlockOptions", "")
        Elems = GetSubStrings(strReturnValue, ",")
        If Elems(0) = "1" Then
            InsBlockFlag = True
        Else
            InsBlockFlag = False
        End If

        If Elems(1) = "1" Then
            WriteDimsFlag = True
        Else
            WriteDimsFlag = False
        End If


        ' Three flags in the order update, configuration, numbers, the same order the save routine
        ' builds for PierUpdate.
        strReturnValue = My.Computer.Registry.GetValue(Key1, "PierUpdate", "")
        Elems = GetSubStrings(strReturnValue, ",")
        If Elems(0) = "1" Then
            PierRfUpd = True
        Else
            PierRfUpd = False
        End If

        If Elems(1) = "1" Then
            PierRfConf = True
        Else
            PierRfConf = False
        End If

        If Elems(2) = "1" Then
            PierNumbers = True
        Else
            PierNumbers = False
        End If


        If Not Full Then

            strReturnValue = My.Computer.Registry.GetValue(Key1, "ColBlockName", "")
            BlockType = Right(strReturnValue, 1)

            strReturnValue = My.Computer.Registry.GetValue(Key1, "ColBlockType", "")
            ' Reverses the sum stored by SaveDefaultValues: 1 sets only UseTType, 2 only
            ' BlkDrawLine, 3 both, and any other value neither.
            Number = Val(strReturnValue)
            If Number = 1 Or Number = 3 Then
                UseTType = True
            Else
                UseTType = False
            End If
            If Number = 2 Or Number = 3 Then
                BlkDrawLine = True
            Else
                BlkDrawLine = False
            End If

        Else
            strReturnValue = My.Computer.Registry.GetValue(Key1, "DrawConstPoint", "")
            If strReturnValue = "1" Then
                DrawConstPoint = True
            Else
                DrawConstPoint = False
            End If
        End If

        ' Resizing to one element lets element 0 be tested below even when the registry value is
        ' empty.
        ReDim ColNumList(0)
        ReDim PierNumList(0)

        strReturnValue = My.Computer.Registry.GetValue(Key1, "ColNumList", "")
        If strReturnValue <> "" Then
            ColNumList = GetSubStrings(strReturnValue, ",")
        Else
            ColNumList(0) = ""
        End If

        strReturnValue = My.Computer.Registry.GetValue(Key1, "PierNumList", "")
        If strReturnValue <> "" Then
            PierNumList = GetSubStrings(strReturnValue, ",")
        Else
            PierNumList(0) = ""
        End If

        Key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Default\Column"

        strReturnValue = My.Computer.Registry.GetValue(Key1, "ColumnLettersList", "")
        ColumnLettersList = GetSubStrings(strReturnValue, ",")

        strReturnValue = My.Computer.Registry.GetValue(Key1, "LastLetter", "")
        LastLetter = TransLetter(strReturnValue)
        If IsLetterHidden(LastLetter) Then
            ColumnHidden = True
        Else : ColumnHidden = False
        End If

        ' The previous number is taken from the pier list only when the letter is a pier letter
        ' and PierNumbers is set. Otherwise the column list is used.
        If IsLetterPier(LastLetter) And PierNumbers Then
            If PierNumList(0) <> "" Then
                ColNumber = PierNumList(UBound(PierNumList))
            Else : ColNumber = CStr(0)
            End If
        Else
            If ColNumList(0) <> "" Then
                ColNumber = ColNumList(UBound(ColNumList))
            Else : ColNumber = CStr(0)
            End If
        End If

        ' The next number is the previous one plus 1, formatted with UserFormat and 0 as second
        ' argument. A list "1,2,7" gives 8, and an empty list starts from 0 and gives 1.
        ColNumber = UserFormat(CDbl(ColNumber) + 1, 0)

        strReturnValue = My.Computer.Registry.GetValue(Key1, "ColBuilding", "")
        ColBuilding = strReturnValue

        strReturnValue = My.Computer.Registry.GetValue(Key1, "LastColDims", "")
        LastColDims = strReturnValue
        strReturnValue = My.Computer.Registry.GetValue(Key1, "LastPierDims", "")
        LastPierDims = strReturnValue
        ' This mirrors the choice ReadTempFile makes after reading, so LastDims always matches the
        ' kind of LastLetter.
        If IsLetterPier(LastLetter) Then
            LastDims = LastPierDims
        Else
            LastDims = LastColDims
        End If
        If Full Then
            strReturnValue = My.Computer.Registry.GetValue(Key1, "BlockInsMethod", "")
        Else
            strReturnValue = My.Computer.Registry.GetValue(Key1, "BlockJustification", "")
        End If
        BlockInsMethod = Val(strReturnValue)

        strReturnValue = My.Computer.Registry.GetValue(Key1, "ColReinf", "")
        If strReturnValue = "1" Then
            ColReinf = True
        Else
            ColReinf = False
        End If

        ' Both reinforcement arrays are loaded here whatever the flags. SaveDefaultValues writes
        ' back only the array that matches the current letter.
        For I = 1 To 4
            strReturnValue = My.Computer.Registry.GetValue(Key1, "ColRfLine" & UserFormat(I, 0), "")
            ColRfLines(I) = strReturnValue

            strReturnValue = My.Computer.Registry.GetValue(Key1, "PierRfLine" & UserFormat(I, 0), "")
            PierRfLines(I) = strReturnValue
        Next I
        ' Full mode reads one dimension string per shape, Dimensions1 to Dimensions6 (I+1), with
        ' the same N+3 field layout as the temp file.
        If Full Then
            strReturnValue = My.Computer.Registry.GetValue(Key1, "ColumnType", "")
            ColumnType = Val(strReturnValue) - 1
            ' The following section reads the stuff about Types of columns
            For I = 0 To MaxColNo
                strReturnValue = My.Computer.Registry.GetValue(Key1, "Dimensions" & UserFormat(I + 1, 0), "")

                Elems = GetSubStrings(strReturnValue, ",") 'Seperates values in the string
                Num = ColTypDimNo(I)
                'here we save the lst InsertionNode and the ConstantPointNode
                ColInsNode(I) = Elems(Num + 1)
                ColConsNode(I) = Val(Elems(Num + 2))
                If Elems(Num) = "0" Then
                    ColTypSymmetry(I) = False
                Else
                    ColTypSymmetry(I) = True
                End If

                'Here we run through the substrings to extract the number values (end the loop at num)
                For J = 1 To Num
                    ColDims(I, J) = Val(Elems(J - 1)) 'Actually the function returns a double
                Next J
            Next I
            strReturnValue = My.Computer.Registry.GetValue(Key1, "RotationFlag", "")
            If strReturnValue = "1" Then
                RotationFlag = True
            Else
                RotationFlag = False
            End If
            strReturnValue = My.Computer.Registry.GetValue(Key1, "Rotation", "")
            ColAngle = Atof(strReturnValue)
        Else
            ' In label-block mode the block rotation values are read instead of the column
            ' rotation.
            strReturnValue = My.Computer.Registry.GetValue(Key1, "BlockRotation", "")
            BlockRotation = Atof(strReturnValue)
            strReturnValue = My.Computer.Registry.GetValue(Key1, "BlockRotationFlag", "")
            If strReturnValue = "1" Then
                BlockRotFlag = True
            Else
                BlockRotFlag = False
            End If
        End If

        ' ReadTempFile, if it runs afterwards, takes this snapshot again from the temp file's
        ' number.
        InitNumber = ColNumber

        InitColDims = True

        Exit Function
L0:
        InitColDims = False
    End Function

    ''' <summary>
    ''' Reads the two multi-edit flags (values, then justification update) and keeps the
    ''' MultValFlags list as strings. Any failure returns False without a message.
    ''' </summary>
    Public Function MultEditReadCfg() As Boolean
        Dim Key1 As String
        Dim strReturnValue As String
        Dim Elems() As String

        On Error GoTo L0

        Dim appVersion As String = RegistryUtilities.GetKeyVersion()
        Key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Default\Column"
        strReturnValue = ""

        strReturnValue = My.Computer.Registry.GetValue(Key1, "MultEditFlags", "")
        Elems = GetSubStrings(strReturnValue, ",")
        If Elems(0) = "1" Then
            ValuesFlag = True
        Else
            ValuesFlag = False
        End If

        If Elems(1) = "1" Then
            JustUpdFlag = True
        Else
            JustUpdFlag = False
        End If

        strReturnValue = My.Computer.Registry.GetValue(Key1, "MultValFlags", "")
        AttFlags = GetSubStrings(strReturnValue, ",")

        MultEditReadCfg = True

        Exit Function
L0:
        MultEditReadCfg = False
    End Function

    ''' <summary>
    ''' Fills the display labels for each shape's constant points. Row t receives exactly
    ''' ColConsItems(t) entries: 9, 3, 1, 3, 4 and 3 for shapes 0 to 5.
    ''' </summary>
    Public Sub FillTiles()

        'Rectangular

        ColConsLabels(0, 0) = "Κέντρο Βάρους"
        ColConsLabels(0, 1) = "Κάτω αριστερή γωνία"
        ColConsLabels(0, 2) = "Επάνω αριστερή γωνία"
        ColConsLabels(0, 3) = "Επάνω δεξιά γωνία"
        ColConsLabels(0, 4) = "Κάτω δεξιά γωνία"
        ColConsLabels(0, 5) = "Μέσο αριστερής παρειάς"
        ColConsLabels(0, 6) = "Μέσο επάνω παρειάς"
        ColConsLabels(0, 7) = "Μέσο δεξιάς παρειάς"
        ColConsLabels(0, 8) = "Μέσο κάτω παρειάς"

        'The L-shape

        ColConsLabels(1, 0) = "Κάτω αριστερή γωνία"
        ColConsLabels(1, 1) = "Επάνω αριστερή γωνία"
        ColConsLabels(1, 2) = "Κάτω δεξιά γωνία"

        'The circular 

        ColConsLabels(2, 0) = "Κέντρο"

        'The T-shape

        ColConsLabels(3, 0) = "Επάνω αριστερή γνωία"
        ColConsLabels(3, 1) = "Επάνω στο μέσο"
        ColConsLabels(3, 2) = "Επάνω δεξιά γωνία"

        'The 4-L shape

        ColConsLabels(4, 0) = "Επάνω αριστερή γωνία"
        ColConsLabels(4, 1) = "Επάνω δεξιά γωνία"
        ColConsLabels(4, 2) = "Κάτω αριστερή γωνία"
        ColConsLabels(4, 3) = "Κάτω δεξιά γωνία"

        'The 3-L shape

        ColConsLabels(5, 0) = "Κάτω αριστερή γωνία"
        ColConsLabels(5, 1) = "Αριστερά στο μέσο"
        ColConsLabels(5, 2) = "Επάνω αριστερή γωνία"
    End Sub

    ''' <summary>
    ''' Builds the N+3 field string that ReadTempFile and InitColDims parse. Each dimension goes
    ''' through CShort before UserFormat, so fractional values are rounded, e.g. 37.6 becomes 38.
    ''' For example, dimensions 40 and 50 with symmetry, insertion node 3 and constant node 1 give
    ''' the values 40, 50, 1, 3, 1.
    ''' </summary>
    Public Function CreateColDims(ByRef Page As Short) As String
        Dim Value As Short
        Dim I As Short
        Dim DimCount As Short
        Dim Dimos As String
        Dimos = ""

        DimCount = ColTypDimNo(Page)

        For I = 1 To DimCount
            Value = CShort(ColDims(Page, I))
            If (I = 1) Then
                Dimos = UserFormat(Value, 1)
            Else
                Dimos = Dimos & "," & UserFormat(Value, 1)
            End If
        Next

        If ColTypSymmetry(Page) Then
            Dimos = Dimos & ",1"
        Else : Dimos = Dimos & ",0"
        End If

        ' DimCount is reused as a scratch variable for the two node numbers.
        DimCount = ColInsNode(Page)
        Dimos = Dimos & "," & UserFormat(DimCount, 0)
        DimCount = ColConsNode(Page)
        Dimos = Dimos & "," & UserFormat(DimCount, 0)

        CreateColDims = Dimos
    End Function

    ''' <summary>
    ''' With SaveMode 1 the values are first written to the registry. In every mode ColData.txt is
    ''' then rewritten in the layout chosen by Full, for ReadTempFile to load on the next entry.
    ''' </summary>
    Public Function SaveDefaultValues(ByRef SaveMode As Short, ByRef Full As Boolean) As Boolean
        Dim ColPage As Short
        Dim FName As String
        Dim fhandle As Short
        Dim I As Short
        Dim OutputLine As String
        Dim Value As Double
        Dim Dimos As String
        Dim Key As String
        Dim Key1 As String
        Dim strReturnValue As String
        Dim appVersion As String

        If (SaveMode = 1) Then
            appVersion = RegistryUtilities.GetKeyVersion()
            Key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Default\Column"
            strReturnValue = ""

            ' The letters list is joined with commas, with no trailing comma after the last
            ' element.
            For I = LBound(ColumnLettersList) To UBound(ColumnLettersList)
                strReturnValue = strReturnValue & ColumnLettersList(I)
                If I < UBound(ColumnLettersList) Then
                    strReturnValue = strReturnValue & ","
                End If
            Next
            My.Computer.Registry.SetValue(Key1, "ColumnLettersList", strReturnValue)

            ' Last-used values are stored only when block insertion is enabled, or always in
            ' label-block mode.
            If InsBlockFlag Or Not Full Then

                strReturnValue = ColBuilding
                My.Computer.Registry.SetValue(Key1, "ColBuilding", strReturnValue)

                strReturnValue = LastLetter
                My.Computer.Registry.SetValue(Key1, "LastLetter", strReturnValue)

                ' In Full mode the dimensions are saved only when WriteDimsFlag is set. The value
                ' name, LastPierDims or LastColDims, follows the kind of LastLetter.
                If Not Full Or (Full And WriteDimsFlag) Then
                    strReturnValue = LastDims
                    If IsLetterPier(LastLetter) Then
                        My.Computer.Registry.SetValue(Key1, "LastPierDims", strReturnValue)
                    Else
                        My.Computer.Registry.SetValue(Key1, "LastColDims", strReturnValue)
                    End If
                End If

                strReturnValue = UserFormat(BlockInsMethod, 0)
                If Full Then
                    My.Computer.Registry.SetValue(Key1, "BlockInsMethod", strReturnValue)
                Else
                    My.Computer.Registry.SetValue(Key1, "BlockJustification", strReturnValue)
                End If

                Key = "ColReinf"
                If ColReinf Then
                    strReturnValue = "1"
                Else
                    strReturnValue = "0"
                End If
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)

                ' Only the array matching the letter kind is saved, and only when ColReinf is set.
                ' The other kind's stored lines keep their previous values.
                If ColReinf Then
                    For I = 1 To 4
                        If IsLetterPier(LastLetter) Then
                            Key = "PierRfLine" & UserFormat(I, 0)
                            strReturnValue = PierRfLines(I)
                            My.Computer.Registry.SetValue(Key1, Key, strReturnValue)
                        Else
                            Key = "ColRfLine" & UserFormat(I, 0)
                            strReturnValue = ColRfLines(I)
                            My.Computer.Registry.SetValue(Key1, Key, strReturnValue)
                        End If
                    Next
                End If

            End If

            ' The registry takes the shape from CurrentPage, stored 1-based, e.g. CurrentPage 2
            ' writes ColumnType "3" and Dimensions3. The temp file below uses ColumnType instead.
            If Full Then
                ColPage = CurrentPage + 1
                Key = "ColumnType"
                strReturnValue = UserFormat(ColPage, 0)
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)
                Dimos = CreateColDims(CurrentPage)
                strReturnValue = Dimos
                Key = "Dimensions" & UserFormat(ColPage, 0)
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)


                Key = "RotationFlag"
                If RotationFlag Then
                    strReturnValue = "1"
                Else
                    strReturnValue = "0"
                End If
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)

                strReturnValue = UserFormat(ColAngle, 1)
                Key = "Rotation"
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)

            Else
                ' When VbaColRet is 9, the value for which VbaColumnData changes the form
                ' captions, the block rotation values are not saved.
                If VbaColRet <> 9 Then
                    Key = "BlockRotationFlag"
                    If BlockRotFlag Then
                        strReturnValue = "1"
                    Else
                        strReturnValue = "0"
                    End If
                    My.Computer.Registry.SetValue(Key1, Key, strReturnValue)

                    strReturnValue = UserFormat(BlockRotation, 1)
                    Key = "BlockRotation"
                    My.Computer.Registry.SetValue(Key1, Key, strReturnValue)
                End If
            End If

            If Not Full Then

                Key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Configuration\Column"

                ' Encodes the two block flags as the sum that InitColDims decodes. For example
                ' UseTType True and BlkDrawLine False give 1.
                Value = 0

                If UseTType Then
                    Value = 1
                End If

                If BlkDrawLine Then
                    Value = Value + 2
                End If

                strReturnValue = UserFormat(Value, 0)
                Key = "ColBlockType"
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)

                strReturnValue = "ColumnName" & BlockType
                Key = "ColBlockName"
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)
            End If

            ' Rebuilds the three-flag PierUpdate string, e.g. "1,0,1" for update on, configuration
            ' off and numbers on.
            If InsBlockFlag Or Not Full Then
                Key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Configuration\Column"

                If PierRfUpd Then
                    strReturnValue = "1"
                Else
                    strReturnValue = "0"
                End If

                If PierRfConf Then
                    strReturnValue = strReturnValue & ",1"
                Else
                    strReturnValue = strReturnValue & ",0"
                End If

                If PierNumbers Then
                    strReturnValue = strReturnValue & ",1"
                Else
                    strReturnValue = strReturnValue & ",0"
                End If

                Key = "PierUpdate"
                My.Computer.Registry.SetValue(Key1, Key, strReturnValue)
            End If

        End If

        ' The temp file is written whatever SaveMode is. Output mode replaces any earlier
        ' ColData.txt.
        Dim filePath As String = RegistryUtilities.GetKeyAppDataPath()
        FName = filePath + "\ColData.txt"

        On Error Resume Next

        FileOpen(1, FName, OpenMode.Output, OpenAccess.Write)

        If Err.Number <> 0 Then
            MsgBox("File Creating error: " & Str(Err.Number), MsgBoxStyle.Critical)
            SaveDefaultValues = False
            Exit Function
        End If

        ' Each value is preceded by its ";name" line, which ReadTempFile skips. The dimension
        ' string is built for ColumnType, not CurrentPage.
        If Full Then
            fhandle = 1
            PrintLine(fhandle, ";ColumnType")
            OutputLine = UserFormat(ColumnType + 1, 0)
            PrintLine(fhandle, OutputLine)
            OutputLine = ";ColDims"
            PrintLine(fhandle, OutputLine)
            OutputLine = CreateColDims(ColumnType)
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";LastLetter")
            OutputLine = LastLetter
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";ColBuilding")
            OutputLine = ColBuilding
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";BlInsMethod")
            OutputLine = UserFormat(BlockInsMethod, 0)
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";ColReinf")
            If ColReinf Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)
            ' All four reinforcement lines are written even when ColReinf is off, which keeps the
            ' line count fixed for the reader.
            For I = 1 To 4
                PrintLine(fhandle, ";RfLine" & UserFormat(I, 0))
                If IsLetterPier(LastLetter) Then
                    OutputLine = PierRfLines(I)
                Else
                    OutputLine = ColRfLines(I)
                End If
                PrintLine(fhandle, OutputLine)
            Next
            PrintLine(fhandle, ";ColNumber")
            OutputLine = ColNumber
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";LastDims")
            OutputLine = LastDims
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";RotFlag")
            If RotationFlag Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";Rotation")
            OutputLine = UserFormat(ColAngle, 1)
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";ColumnHidden")
            If ColumnHidden Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";DrawMultiple")
            If DrawMultiple Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";NumStep")
            OutputLine = UserFormat(NumStep, 0)
            PrintLine(fhandle, OutputLine)
        Else
            fhandle = 1
            PrintLine(fhandle, ";blktype")
            OutputLine = BlockType
            PrintLine(fhandle, OutputLine)

            PrintLine(fhandle, ";ttype")
            If UseTType Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)

            PrintLine(fhandle, ";bline")
            If BlkDrawLine Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)

            PrintLine(fhandle, ";LastLetter")
            OutputLine = LastLetter
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";ColBuilding")
            OutputLine = ColBuilding
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";ColReinf")
            If ColReinf Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)
            For I = 1 To 4
                PrintLine(fhandle, ";RfLine" & UserFormat(I, 0))
                If IsLetterPier(LastLetter) Then
                    OutputLine = PierRfLines(I)
                Else
                    OutputLine = ColRfLines(I)
                End If
                PrintLine(fhandle, OutputLine)
            Next
            PrintLine(fhandle, ";ColNumber")
            OutputLine = ColNumber
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";LastDims")
            OutputLine = LastDims
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";BlockRotFlag")
            If BlockRotFlag Then
                OutputLine = "1"
            Else
                OutputLine = "0"
            End If
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";BlockRotation")
            OutputLine = UserFormat(BlockRotation, 1)
            PrintLine(fhandle, OutputLine)
            PrintLine(fhandle, ";BlockJust")
            OutputLine = UserFormat(BlockInsMethod, 0)
            PrintLine(fhandle, OutputLine)
        End If

        FileClose(1)

        SaveDefaultValues = True 'This means that it all went ok

        Exit Function

L0:
        SaveDefaultValues = False

    End Function

    ''' <summary>
    ''' Stores the multi-edit flags and the attribute flag list in the registry. It then writes
    ''' ColEdit.txt: the flags line, the attribute list line, then the edit values, one per line.
    ''' </summary>
    Public Function SaveMultValues() As Boolean
        Dim FName As String
        Dim fhandle As Short
        Dim OutputLine As String
        Dim I As Short
        Dim Key As String
        Dim Values1 As String
        Dim appVersion As String

        On Error GoTo L0

        appVersion = RegistryUtilities.GetKeyVersion()
        Key = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Default\Column"

        If ValuesFlag Then
            Values1 = "1"
        Else
            Values1 = "0"
        End If
        If JustUpdFlag Then
            Values1 = Values1 & ",1"
        Else
            Values1 = Values1 & ",0"
        End If

        My.Computer.Registry.SetValue(Key, "MultEditFlags", Values1)

        ' The flags string is kept in OutputLine because Values1 is reused next for the attribute
        ' list.
        OutputLine = Values1

        Values1 = ""

        ' The AttFlags elements are joined with commas, without a trailing comma.
        For I = 0 To UBound(AttFlags)
            Values1 = Values1 + AttFlags(I)
            If I < UBound(AttFlags) Then
                Values1 = Values1 & ","
            End If
        Next
        My.Computer.Registry.SetValue(Key, "MultValFlags", Values1)

        Dim filePath As String = RegistryUtilities.GetKeyAppDataPath()
        FName = filePath + "\ColEdit.txt"

        On Error Resume Next

        FileOpen(1, FName, OpenMode.Output, OpenAccess.Write)

        If Err.Number <> 0 Then
            MsgBox("File Creating error: " & Str(Err.Number), MsgBoxStyle.Critical)
            SaveMultValues = False
            Exit Function
        End If

        On Error GoTo L0

        fhandle = 1
        PrintLine(fhandle, OutputLine)

        PrintLine(fhandle, Values1)
        PrintLine(fhandle, JustMode)
        PrintLine(fhandle, LastLetter)
        PrintLine(fhandle, ColNumber)
        PrintLine(fhandle, LastDims)
        PrintLine(fhandle, ColBuilding)
        ' The column reinforcement array is written whatever kind of letter is current.
        For I = 1 To 4
            OutputLine = ColRfLines(I)
            PrintLine(fhandle, OutputLine)
        Next

        FileClose(1)

        SaveMultValues = True

        Exit Function

L0:
        MsgBox("File wtiting error: " & Str(Err.Number), MsgBoxStyle.Critical)
        SaveMultValues = False

    End Function

    ''' <summary>
    ''' Reads VbaColRet from the registry. The entry points use it to decide whether the temp file
    ''' is loaded on top of the registry defaults.
    ''' </summary>
    Public Function ReadColRet() As Integer
        Dim key1 As String
        Dim strReturnValue As String
        Dim appVersion As String
        Dim I As Integer = 1

        appVersion = RegistryUtilities.GetKeyVersion()
        key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Configuration\Column"
        strReturnValue = My.Computer.Registry.GetValue(key1, "VbaColRet", "") 'flag required to know if column field data will be reset
        I = strReturnValue

        ReadColRet = I
    End Function

    Public Sub SaveColRet()
        Dim key1 As String
        Dim strReturnValue As String
        Dim appVersion As String

        appVersion = RegistryUtilities.GetKeyVersion()
        key1 = "HKEY_CURRENT_USER\Software\BelsaFen\" & appVersion & "\Configuration\Column"
        ' The flag is stored as a string, which ReadColRet converts back to a number.
        strReturnValue = Format(VbaColRet, "")
        My.Computer.Registry.SetValue(key1, "VbaColRet", strReturnValue)
    End Sub

#Region "Vba Entries"

    ''' <summary>
    ''' Lisp-callable entry for the column command. VbaColRet 10 loads registry defaults only and
    ''' clears TempShow. Any other value also loads ColData.txt in the Full layout, which overrides
    ''' those defaults and sets TempShow.
    ''' </summary>
    <LispFunction("VbaColumn")>
    Public Function VbaColumn(ByVal theArgs As ResultBuffer) As Integer 'The main Lisp entry command for Columns
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        VbaColRet = ReadColRet()
        Dim success As Boolean
        If VbaColRet = 10 Then
            success = InitColDims(True)
            TempShow = False
        Else
            success = InitColDims(True)
            If success Then
                success = ReadTempFile(True)
            End If
            TempShow = True
        End If
        If success Then
            ' CurrentPage is set from the loaded ColumnType so that the form opens on the last
            ' shape used.
            Dim aForm = New UserForm1
            CurrentPage = ColumnType
            FirstTime = False
            ' ShowModalDialog returns only after the form closes, so the VbRet returned below is
            ' whatever the form left.
            acadApp.ShowModalDialog(aForm)
        Else
            ' On any load failure VbaColRet is reset to 0 and stored, and the function returns 0.
            VbaColRet = 0
            SaveColRet()
        End If
        Return VbRet
    End Function
    ''' <summary>
    ''' Lisp-callable entry for the label block, working like VbaColumn but in label-block mode with
    ''' UserForm2.
    ''' </summary>
    <LispFunction("VbaColumnData")>
    Public Function VbaColumnData(ByVal theArgs As ResultBuffer) As Integer 'The Lisp entry function for the column label block
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        VbaColRet = ReadColRet()
        Dim success As Boolean
        If VbaColRet = 10 Then
            success = InitColDims(False)
            TempShow = False
        Else
            success = InitColDims(False)
            If success Then
                success = ReadTempFile(False)
            End If
            TempShow = True
        End If
        If success Then
            Dim aDataForm = New UserForm2
            ' Value 9 changes the window and rotation captions before the form is shown.
            If VbaColRet = 9 Then
                aDataForm.Text = "Επεξεργασία block ονομασίας υποστυλωμάτων"
                aDataForm.RotationCheck.Text = "Θα παραμείνει ως έχει"
                aDataForm.AngleText.Text = "Γωνία (στο WCS)"
            End If
            FirstTime = False
            acadApp.ShowModalDialog(aDataForm)
        Else
            VbaColRet = 0
            SaveColRet()
        End If
        Return VbRet
    End Function

    ''' <summary>
    ''' Multi-edit entry. It does not consult VbaColRet and loads the multi-edit flags and then
    ''' ColEdit.txt before showing UserForm3.
    ''' </summary>
    <LispFunction("VbaColumnMultiEdit")>
    Public Function VbaColumnMultiEdit(ByVal theArgs As ResultBuffer) As Integer
        HelpFileHwnd = 0
        VbRet = 0
        Dim success As Boolean
        success = MultEditReadCfg()
        If success Then
            success = ReadEditTempFile()
        End If
        If success Then
            Dim anEditForm = New UserForm3
            acadApp.ShowModalDialog(anEditForm)
        Else
            VbaColRet = 0
            SaveColRet()
        End If
        Return VbRet
    End Function
#End Region


    ''' <summary>
    ''' True while the help viewer that Shell started with this process ID is still open. A viewer
    ''' that the user has closed is started again by the Help buttons.
    ''' </summary>
    Public Function HelpViewerRunning(ByVal Pid As Integer) As Boolean
        ' GetProcessById throws when no process with that ID exists, and that case is reported as
        ' not running.
        Try
            Return Not System.Diagnostics.Process.GetProcessById(Pid).HasExited
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
#End Region
