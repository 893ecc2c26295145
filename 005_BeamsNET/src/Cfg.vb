' Keeps the beam command's shared settings as module-level fields and moves them between the
' Windows registry, two hand-off text files in the application data folder, and the dialogs. The
' four LISP-callable entry points at the bottom each reset per-run state and load defaults from
' the registry. Some also overlay values from a hand-off file before showing forms. The forms get
' no arguments, and the loops around them read only the module's Result field. Most default reads
' choose the Default\Beams or Default\FoundBeams key by IsFoundBeam. The save functions write the
' registry and then rewrite a hand-off file, and the read functions delete a file once they have
' read it.
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.Runtime

Public Module Cfg
    ''' <summary>
    ''' Loaded from the VbaBeamRet registry value at the start of every command except
    ''' VbaBeamMultiEdit, and written back by SaveBeamRet when defaults fail to load.
    ''' SaveDefaultValues skips saving rotation when it is 9.
    ''' </summary>
    Public VbaColRet As Integer
    Public MinWidth As Double
    Public MinHeight As Double
    Public BeamSymbol As String
    Public AutoUpsideFlag As Boolean
    Public UseTType As Boolean
    Public WriteDimsFlag As Boolean
    Public EditBeamFlag As Boolean
    ''' <summary>
    ''' Filled by GetSubStrings from the BeamNumList registry value. Only its last entry is used, to
    ''' derive the next beam number in ReadDefValues.
    ''' </summary>
    Public BeamNumList() As String
    Public BeamLettersList() As String
    ''' <summary>
    ''' Holds six slots, but every loop in this module uses indexes 1 to 5, so slot 0 is never read
    ''' or written here.
    ''' </summary>
    Public ReinfLine(5) As String
    ''' <summary>
    ''' Filled by ReadDefValues at indexes 1 to 14 with ascending diameter texts; index 0 is left
    ''' unset.
    ''' </summary>
    Public DiamList(14) As String
    Public InitNumber As String
    ''' <summary>
    ''' Set True by ReadDefValues and False by ReadReinfDefValues, so within one command run the
    ''' reinforcement defaults are read from the registry only on the first reinforcement pass.
    ''' </summary>
    Public FirstRun As Boolean
    ''' <summary>
    ''' The stirrup counterpart of FirstRun: set True by ReadDefValues and cleared by
    ''' ReadStirDefValues, so stirrup defaults load once per run.
    ''' </summary>
    Public FirstStPykn As Boolean
    Public FirstReinf As Boolean
    Public BeamSide As Integer
    ''' <summary>
    ''' Text code from 0 to 3 that ReadDefValues maps onto DnHidden and UpHidden; found beams always
    ''' get "0".
    ''' </summary>
    Public Upside As String
    Public JustMode As String
    Public BeamNumber As String
    Public BeamBuilding As String
    Public UpsideText As String
    Public BeamLetter As String
    Public LastDims As String
    Public BeamWidth As Double
    Public BeamHeight As Double
    Public NumStep As Integer
    Public BlockPosition As Integer
    Public BlockJust As Integer
    Public DnHidden As Boolean
    Public UpHidden As Boolean
    Public UpsideTextFlag As Boolean
    Public MultipleDwg As Boolean
    Public AllowLtypes As Boolean
    Public RotFlag As Boolean
    Public Rotation As Double
    Public WriteReinf As Boolean
    Public UpItems As String
    Public UpDiam As String
    Public UpCom As String
    Public DnItems As String
    Public DnDiam As String
    Public DnCom As String
    Public SdItems As String
    Public SdDiam As String
    Public SdCom As String
    Public SdFlag As String
    Public SdItemsFlag As String
    Public ComCom As String
    Public PlusSym As String
    Public StItems As String
    Public StDiam As String
    Public StDist As String
    Public StCom As String
    Public FrontComment As Boolean
    Public RfOneLine As Boolean
    Public RfOneComment As Boolean
    Public RfPosition As Integer
    Public StirFlag As Boolean
    Public RfInsFlag As Boolean
    Public StirPyknFlag As Boolean
    Public StirMethod As String
    Public Hfac As Double
    Public Lfac As Double
    Public Llength As Double
    Public Rlength As Double
    Public LStItems As String
    Public LStDiam As String
    Public LStDist As String
    Public LStCom As String
    Public RStItems As String
    Public RStDiam As String
    Public RStDist As String
    Public RStCom As String
    Public LStFlag As Boolean
    Public RStFlag As Boolean
    Public StirDrawDim As Boolean
    Public StirPosition As String
    Public BlkPosUpdate As Boolean
    Public EditRfPosition As Integer
    Public StirrupLetter As String
    Public JustUpdFlag As Boolean
    Public ValuesFlag As Boolean
    ''' <summary>
    ''' Parts of the MultValFlags registry value, loaded by MultEditReadCfg and joined back in the
    ''' same order by SaveMultValues.
    ''' </summary>
    Public AttFlags() As Object
    ''' <summary>
    ''' Assigned only in VbaBeam from its LISP argument, so the other commands reuse whatever the
    ''' last VbaBeam call left, or False before any. It selects Default\FoundBeams over
    ''' Default\Beams and suppresses some Upside settings.
    ''' </summary>
    Public IsFoundBeam As Boolean = False
    Public HelpFileHwnd As Integer
    Public VbRet As Integer
    Public FirstTime As Boolean
    Public DrawBeam As Boolean
    ''' <summary>
    ''' Loop-control code shared with the dialogs. The command loops keep showing the main form
    ''' while it is above 1, open the reinforcement form on 9, and open the stirrup form when the
    ''' reinforcement form leaves 3.
    ''' </summary>
    Public Result As Integer
    ' -------------------------------------------------------------------------------
    Public Function ReadTempFile(ByVal Full As Boolean) As Boolean
        ' Reads BeamData.txt from the application data folder into module fields and then deletes
        ' it, so a later call finds no file unless it was written again; it then reports the open
        ' error and returns False. The file holds pairs of lines: a label line that is skipped and
        ' a value line that is kept. With Full False it takes letter, number, dimensions, upside
        ' text, building, justification, the T-type flag and, when the WriteReinf value is "1",
        ' five more pairs for ReinfLine. With Full True nothing is read before the close.
        Dim ApplDir As String
        Dim TempIn As String
        Dim TempVal As String

        ApplDir = GetKeyAppDataPath()
        TempIn = ApplDir & "\BeamData.txt"
        ' Resume Next lets the open's error code be examined below instead of raising.
        On Error Resume Next
        ' Every read and the close below use file number 1, so the file is opened as 1.
        FileOpen(1, TempIn, OpenMode.Input, OpenAccess.Read)
        ' Error 55 means file number 1 is already open, so it is closed and the open is tried once
        ' more. Any other code, such as a missing file, ends the call with a message and False.
        If Err.Number <> 0 Then
            If Err.Number = 55 Then
                FileClose(1)
                Err.Clear()
                On Error Resume Next
                FileOpen(1, TempIn, OpenMode.Input, OpenAccess.Read)
                If Err.Number <> 0 Then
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
        ' Both branches switch to the handler. Reading past the end of a short file or a failed
        ' conversion shows a reading error, closes file 1 and returns False, and fields already
        ' assigned keep their new values.
        If Full Then
            On Error GoTo Error_Handler
        Else
            On Error GoTo Error_Handler
            ' Each pair of LineInput calls discards the label line and keeps the value line.
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            BeamLetter = TempVal
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            BeamNumber = TempVal
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            LastDims = TempVal
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            UpsideText = TempVal
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            BeamBuilding = TempVal
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            ' Val takes the leading number of the text, so "2" gives 2 and non-numeric text gives
            ' 0 before CInt.
            BlockJust = CInt(Val(TempVal))
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            ' Only the exact text "1" counts as True; "0", empty or any other text gives False.
            If TempVal = "1" Then
                UseTType = True
            Else
                UseTType = False
            End If
            TempVal = LineInput(1)
            TempVal = LineInput(1)
            ' Clearing ReinfLine here replaces any lines ReadDefValues had already loaded from the
            ' registry.
            If TempVal = "1" Then
                WriteReinf = True
                For i As Integer = 1 To 5
                    TempVal = LineInput(1)
                    TempVal = LineInput(1)
                    ReinfLine(i) = TempVal
                Next i
            Else
                For i As Integer = 1 To 5
                    ReinfLine(i) = ""
                Next i
                WriteReinf = False
            End If
        End If
        ' The file is closed before it is deleted. A failed delete only warns, and the call still
        ' returns True.
        FileClose(1)
        On Error Resume Next
        Kill(TempIn)
        If Err.Number <> 0 Then
            MsgBox("Cannot delete temporary file " & TempIn, MsgBoxStyle.Exclamation)
        End If
        ' InitNumber keeps the beam number as it stands after this read: the file's value with
        ' Full False, otherwise the number ReadDefValues computed.
        InitNumber = BeamNumber
        ReadTempFile = True
        Exit Function
Error_Handler:
        MsgBox("File Reading error: " & Str(Err.Number), MsgBoxStyle.Critical)
        FileClose(1)
        ReadTempFile = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function ReadEditTempFile() As Boolean
        ' Reads BeamEdit.txt, which has no label lines: six value lines for JustMode, letter,
        ' number, dimensions, upside text and building, then five for ReinfLine 1 to 5, eleven
        ' lines in all. It opens the file, retries on error 55 and deletes it just as ReadTempFile
        ' does.
        Dim ApplDir As String
        Dim TempIn As String
        Dim TempVal As String

        ApplDir = GetKeyAppDataPath()
        TempIn = ApplDir & "\BeamEdit.txt"
        On Error Resume Next
        FileOpen(1, TempIn, OpenMode.Input, OpenAccess.Read)
        If Err.Number <> 0 Then
            If Err.Number = 55 Then
                FileClose(1)
                Err.Clear()
                On Error Resume Next
                FileOpen(1, TempIn, OpenMode.Input, OpenAccess.Read)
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

        ' From here a missing line raises an error that the handler reports, and fields read
        ' before it keep their new values.
        On Error GoTo Error_Handler
        TempVal = LineInput(1)
        JustMode = TempVal
        TempVal = LineInput(1)
        BeamLetter = TempVal
        TempVal = LineInput(1)
        BeamNumber = TempVal
        TempVal = LineInput(1)
        LastDims = TempVal
        TempVal = LineInput(1)
        UpsideText = TempVal
        TempVal = LineInput(1)
        BeamBuilding = TempVal
        For i As Integer = 1 To 5
            TempVal = LineInput(1)
            ReinfLine(i) = TempVal
        Next i

        FileClose(1)
        On Error Resume Next
        Kill(TempIn)
        If Err.Number <> 0 Then
            MsgBox("Cannot delete temporary file " & TempIn, MsgBoxStyle.Exclamation)
        End If
        ReadEditTempFile = True
        Exit Function
Error_Handler:
        MsgBox("File Reading error: " & Str(Err.Number), MsgBoxStyle.Critical)
        FileClose(1)
        ReadEditTempFile = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function ReadDefValues(ByVal Full As Boolean) As Boolean
        ' Resets per-run flags and limits, then fills module fields from three registry keys.
        ' Configuration\StatCommon gives the stirrup letter, Configuration\Beams gives command
        ' settings and the beam number list, and Default\Beams or Default\FoundBeams gives the
        ' last used values. Full True loads what the drawing command needs (side, upside, size,
        ' block position), and Full False loads justification, rotation and edit settings. A
        ' runtime error shows its description and returns False, leaving fields partly filled.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String
        Dim FullBeamList As String
        Dim NewNr As Double
        Dim FormatFlag As Short
        Dim UseMline As Boolean
        Dim MlineField As String
        Dim KeyMline As String
        Dim FoundMatch As Boolean
        Dim MlineList() As Object

        On Error GoTo Error_Handler
        ApplTitle = GetKeyVersion()
        WriteDimsFlag = True
        FirstRun = True
        FirstStPykn = True
        ' Minimum width and height are fixed on every call and are never read from the registry.
        MinWidth = 15.0#
        MinHeight = 15.0#
        ' DiamList is refilled on each call, so changes to it do not carry over between commands.
        DiamList(1) = "8"
        DiamList(2) = "10"
        DiamList(3) = "12"
        DiamList(4) = "14"
        DiamList(5) = "16"
        DiamList(6) = "18"
        DiamList(7) = "20"
        DiamList(8) = "22"
        DiamList(9) = "25"
        DiamList(10) = "28"
        DiamList(11) = "30"
        DiamList(12) = "32"
        DiamList(13) = "36"
        DiamList(14) = "40"


        ValString = ""

        SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Configuration\StatCommon"
        ValName = "StirrupLetter"
        ' GetValue returns the given default "" when the value name is missing, and its Object
        ' result is converted to String on assignment.
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        StirrupLetter = ValString


        SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Configuration\Beams"
        If Full Then
            ValName = "BeamRfSideFlag"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            SdItemsFlag = ValString
            ValName = "BlockSymbol"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            BeamSymbol = ValString
            ' For found beams, AutoUpsideFlag, the automatic upside text and AllowLtypes are not
            ' reloaded and keep whatever values the module already holds.
            If Not IsFoundBeam Then
                ValName = "AutoUpsideFlag"
                ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
                If ValString = "1" Then
                    AutoUpsideFlag = True
                Else
                    AutoUpsideFlag = False
                End If
                ValName = "AutoUpsideText"
                ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
                UpsideText = ValString
                ValName = "UseMline"
                ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
                ' UseMline is split by GetSubStrings with a comma separator. Index 0 is the on/off
                ' flag and index 1 is the name that is compared.
                MlineList = GetSubStrings(ValString, ",")
                If MlineList(0) = "1" Then
                    UseMline = True
                Else
                    UseMline = False
                End If
                If UseMline Then
                    MlineField = MlineList(1)
                    ValName = "KeyMline"
                    ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
                    KeyMline = ValString
                    ' Both names are uppercased first, so the match ignores case, and a field
                    ' named STANDARD in any case always allows line types. Example: UseMline
                    ' "1,beam" with KeyMline "Beam" compares BEAM to BEAM and sets AllowLtypes
                    ' True, while "1,col" against "Beam" sets it False.
                    KeyMline = StrConv(KeyMline, VbStrConv.Uppercase)
                    MlineField = StrConv(MlineField, VbStrConv.Uppercase)
                    If MlineField <> "STANDARD" Then
                        If MlineField = KeyMline Then
                            FoundMatch = True
                        Else
                            FoundMatch = False
                        End If
                    Else
                        FoundMatch = True
                    End If
                    If Not (FoundMatch) Then
                        AllowLtypes = False
                    Else
                        AllowLtypes = True
                    End If
                Else
                    AllowLtypes = True
                End If
            End If
        Else
            ValName = "BeamBlockTType"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            If ValString = "1" Then
                UseTType = True
            Else
                UseTType = False
            End If
        End If

        ' BeamNumList gets one empty slot first so it is still a valid array when the registry
        ' value is empty.
        ReDim BeamNumList(0)
        ValName = "BeamNumList"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        ' The next number is one past the last listed number. Example: if the list splits into 3,
        ' 7 and 12, Val("12") is stored as the text "12" and NewNr becomes 13. With no list,
        ' BeamNumber is 0 and NewNr is 1.
        If ValString <> "" Then
            FullBeamList = ValString
            BeamNumList = GetSubStrings(FullBeamList, ",")
            BeamNumber = Val(BeamNumList(UBound(BeamNumList)))
        Else
            BeamNumList(0) = ""
            BeamNumber = 0
        End If
        NewNr = CDbl(BeamNumber) + 1.0#
        FormatFlag = CShort(0)
        ' The number goes back to text through UserFormat with flag 0, the same flag used for
        ' BeamSide, BlockPosition and the BeamRfLine suffixes.
        BeamNumber = UserFormat(NewNr, FormatFlag)

        ' From here values come from the per-kind default key, so found beams keep a last-used set
        ' apart from ordinary beams.
        If Not IsFoundBeam Then
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"
        Else
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\FoundBeams"
        End If
        For i As Integer = 1 To 5
            ' Value names are BeamRfLine followed by the index as UserFormat formats it, read for
            ' indexes 1 to 5.
            ValName = "BeamRfLine" & UserFormat(CDbl(i), CShort(0))
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            ReinfLine(i) = ValString
        Next i
        ValName = "BeamLettersList"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        BeamLettersList = GetSubStrings(ValString, ",")
        ValName = "BeamLetter"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        BeamLetter = ValString
        ValName = "Building"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        BeamBuilding = ValString
        ValName = "LastDims"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        LastDims = ValString
        If Full Then
            ValName = "BeamSide"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            BeamSide = CInt(Val(ValString))
            ' Found beams always start with Upside "0", so neither DnHidden nor UpHidden is set.
            If Not IsFoundBeam Then
                ValName = "Upside"
                ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
                Upside = ValString
            Else
                Upside = "0"
            End If

            ValName = "Width"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            BeamWidth = Atof(ValString)
            ' Width and height fall back to 25 and 50 when the stored value converts to zero or
            ' less.
            If BeamWidth <= 0.0# Then BeamWidth = 25.0#
            ValName = "Height"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            BeamHeight = Atof(ValString)
            If BeamHeight <= 0.0# Then BeamHeight = 50.0#
            ' When AutoUpsideFlag is set, the AutoUpsideText value read above is kept and the last
            ' used UpsideText is not loaded.
            If Not (AutoUpsideFlag) Then
                ValName = "UpsideText"
                ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
                UpsideText = ValString
            End If
            ValName = "UpsideFlag"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            If ValString = "1" Then
                UpsideTextFlag = True
            Else
                UpsideTextFlag = False
            End If

            ValName = "BlockPosition"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            BlockPosition = CInt(Val(ValString))
            ' Upside acts as two bits: "1" sets DnHidden, "2" sets UpHidden, "3" sets both, and
            ' "0" neither. Any other text leaves both flags unchanged.
            Select Case Upside
                Case "0"
                    DnHidden = False
                    UpHidden = False
                Case "1"
                    DnHidden = True
                    UpHidden = False
                Case "2"
                    DnHidden = False
                    UpHidden = True
                Case "3"
                    DnHidden = True
                    UpHidden = True
            End Select
            ' Each drawing run starts at step 1 with multiple drawing off, whatever was saved.
            NumStep = 1
            MultipleDwg = False
        Else
            ' Without Full, the last UpsideText is always loaded, regardless of AutoUpsideFlag.
            ValName = "UpsideText"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            UpsideText = ValString
            ValName = "BlockJust"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            BlockJust = CInt(Val(ValString))
            ValName = "RotFlag"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            If ValString = "1" Then
                RotFlag = True
            Else
                RotFlag = False
            End If
            ValName = "Rotation"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            Rotation = Atof(ValString)
            ValName = "BlkPosUpdate"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            If ValString = "1" Then
                BlkPosUpdate = True
            Else
                BlkPosUpdate = False
            End If
            ValName = "EditRfPosition"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            EditRfPosition = CInt(Val(ValString))
        End If
        ReadDefValues = True
        Exit Function
Error_Handler:
        MsgBox("Error:" & Err.Description, MsgBoxStyle.Critical)
        ReadDefValues = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function ReadReinfDefValues(ByVal Full As Boolean) As Boolean
        ' Loads the last reinforcement settings for the current beam kind. FirstRun is cleared
        ' before anything can fail, so a failed load is not retried by the next check of FirstRun
        ' in the same run. With Full False it only clears FirstRun and returns True.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String
        Dim ReinfList() As String
        Dim ReinfFlagList() As Object

        FirstRun = False
        On Error GoTo Error_Handler
        ApplTitle = GetKeyVersion()
        ValString = ""

        If Not IsFoundBeam Then
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"
        Else
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\FoundBeams"
        End If
        If Full Then
            ValName = "ReinfValues"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            ' ReinfValues is read by position 0 to 11: up items, diameter and comment; down items,
            ' diameter and comment; stirrup items, diameter, distance and comment; the common
            ' comment; and the plus symbol. The four side fields that SaveDefaultValues appends
            ' are ignored here and taken from ReinfSideValues instead. Fewer than twelve parts
            ' raise an index error that the handler turns into False.
            ReinfList = GetSubStrings(ValString, ",")
            UpItems = ReinfList(0)
            UpDiam = ReinfList(1)
            UpCom = ReinfList(2)
            ' A single space is how SaveDefaultValues stores an empty text field, so it is mapped
            ' back to "". Item and diameter fields other than StItems are taken as stored.
            If UpCom = " " Then UpCom = ""
            DnItems = ReinfList(3)
            DnDiam = ReinfList(4)
            DnCom = ReinfList(5)
            If DnCom = " " Then DnCom = ""
            StItems = ReinfList(6)
            If StItems = " " Then StItems = ""
            StDiam = ReinfList(7)
            StDist = ReinfList(8)
            StCom = ReinfList(9)
            If StCom = " " Then StCom = ""
            ComCom = ReinfList(10)
            If ComCom = " " Then ComCom = ""
            PlusSym = ReinfList(11)
            ValName = "ReinfSideValues"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            ReinfList = GetSubStrings(ValString, ",")
            SdFlag = ReinfList(0)
            SdItems = ReinfList(1)
            SdDiam = ReinfList(2)
            SdCom = ReinfList(3)
            If SdCom = " " Then SdCom = ""
            ValName = "ReinfFlags"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            ReinfFlagList = GetSubStrings(ValString, ",")
            ' ReinfFlags is the position followed by five 0/1 flags in the order FrontComment,
            ' RfOneLine, RfOneComment, StirFlag, RfInsFlag, the order SaveDefaultValues builds
            ' them in.
            RfPosition = CInt(Val(ReinfFlagList(0)))
            If ReinfFlagList(1) = "1" Then
                FrontComment = True
            Else
                FrontComment = False
            End If
            If ReinfFlagList(2) = "1" Then
                RfOneLine = True
            Else
                RfOneLine = False
            End If
            If ReinfFlagList(3) = "1" Then
                RfOneComment = True
            Else
                RfOneComment = False
            End If
            If ReinfFlagList(4) = "1" Then
                StirFlag = True
            Else
                StirFlag = False
            End If
            If ReinfFlagList(5) = "1" Then
                RfInsFlag = True
            Else
                RfInsFlag = False
            End If
        End If
        ReadReinfDefValues = True
        Exit Function
Error_Handler:
        MsgBox("Error:" & Err.Description, MsgBoxStyle.Critical)
        ReadReinfDefValues = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function ReadStirDefValues(ByVal Full As Boolean) As Boolean
        ' Loads the last stirrup settings for the current beam kind, clearing FirstStPykn first so
        ' the load happens once per run. Unlike ReadDefValues and ReadReinfDefValues, a failure
        ' here returns False without a message.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String
        Dim StirrupList() As String
        Dim LValues() As String
        Dim RValues() As String

        FirstStPykn = False
        On Error GoTo Error_Handler
        ApplTitle = GetKeyVersion()
        ValString = ""
        If Not IsFoundBeam Then
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"
        Else
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\FoundBeams"
        End If

        If Full Then
            ValName = "StirMethod"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            ' StirMethod has five parts: the method text, then Hfac, Lfac, Llength and Rlength,
            ' the last four parsed with Atof.
            StirrupList = GetSubStrings(ValString, ",")
            StirMethod = StirrupList(0)
            Hfac = Atof(StirrupList(1))
            Lfac = Atof(StirrupList(2))
            Llength = Atof(StirrupList(3))
            Rlength = Atof(StirrupList(4))
            ValName = "StirLValues"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            ' The left and right stirrup lists share one layout: flag, items, diameter, distance
            ' and comment. A stored single space in items or comment means empty.
            LValues = GetSubStrings(ValString, ",")
            If LValues(0) = "1" Then
                LStFlag = True
            Else
                LStFlag = False
            End If
            LStItems = LValues(1)
            If LStItems = " " Then LStItems = ""
            LStDiam = LValues(2)
            LStDist = LValues(3)
            LStCom = LValues(4)
            If LStCom = " " Then LStCom = ""
            ValName = "StirRValues"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            RValues = GetSubStrings(ValString, ",")
            If RValues(0) = "1" Then
                RStFlag = True
            Else
                RStFlag = False
            End If
            RStItems = RValues(1)
            If RStItems = " " Then RStItems = ""
            RStDiam = RValues(2)
            RStDist = RValues(3)
            RStCom = RValues(4)
            If RStCom = " " Then RStCom = ""
            ValName = "StirDrawDim"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            If ValString = "1" Then
                StirDrawDim = True
            Else
                StirDrawDim = False
            End If
            ValName = "StirPosition"
            ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
            StirPosition = ValString
        End If
        ReadStirDefValues = True
        Exit Function
Error_Handler:
        ReadStirDefValues = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function MultEditReadCfg() As Boolean
        ' Loads the multi-edit choices from Default\Beams regardless of IsFoundBeam. MultEditFlags
        ' gives ValuesFlag and JustUpdFlag at indexes 0 and 1, and MultValFlags becomes AttFlags
        ' as is. Errors return False silently.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String

        On Error GoTo Error_Handler
        ApplTitle = GetKeyVersion()
        ValString = ""
        SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"

        ValName = "MultEditFlags"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        Dim StrArr As String() = GetSubStrings(ValString, ",")
        If StrArr(0) = "1" Then
            ValuesFlag = True
        Else
            ValuesFlag = False
        End If
        If StrArr(1) = "1" Then
            JustUpdFlag = True
        Else
            JustUpdFlag = False
        End If

        ValName = "MultValFlags"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        AttFlags = GetSubStrings(ValString, ",")

        MultEditReadCfg = True
        Exit Function
Error_Handler:
        MultEditReadCfg = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function SaveDefaultValues(ByVal SaveMode As Integer, ByVal Full As Boolean) As Boolean
        ' Saves the current settings in two places. SaveMode 1 writes the last used beam values to
        ' the per-kind default key, SaveMode 2 writes ReinfLine, BlkPosUpdate and EditRfPosition
        ' to Default\Beams, and any other mode writes no registry values. In every mode it then
        ' rewrites BeamData.txt as label lines starting with ';', each followed by a value line,
        ' in a layout chosen by Full and EditBeamFlag.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String
        Dim TotString As String
        Dim FRegFlag As Boolean
        Dim TmpFlags As String
        Dim TmpType1 As String
        Dim TmpType2 As String
        Dim TmpReinf As String
        Dim ApplDir As String
        Dim DefIn As String
        Dim DefVal As String
        Dim NumFormat As Short

        If SaveMode = 1 Then
            ApplTitle = GetKeyVersion()

            If Not IsFoundBeam Then
                SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"
            Else
                SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\FoundBeams"
            End If

            If Full Then
                ValString = UserFormat(CDbl(BeamSide), CShort(0))
                ValName = "BeamSide"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ValString = Upside
                ValName = "Upside"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ValString = UserFormat(CDbl(BeamWidth), CShort(1))
                ValName = "Width"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ValString = UserFormat(CDbl(BeamHeight), CShort(1))
                ValName = "Height"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ' UpsideText is stored when it was generated automatically or shown. UpsideFlag is
                ' stored only without AutoUpsideFlag, so under the automatic mode the stored flag
                ' stays as it was.
                If AutoUpsideFlag Or UpsideTextFlag Then
                    ValString = UpsideText
                    ValName = "UpsideText"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                End If

                If Not (AutoUpsideFlag) Then
                    If UpsideTextFlag Then
                        ValString = "1"
                    Else
                        ValString = "0"
                    End If
                    ValName = "UpsideFlag"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                End If

                ValString = UserFormat(CDbl(BlockPosition), CShort(0))
                ValName = "BlockPosition"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
            Else

                ValString = UpsideText
                ValName = "UpsideText"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ValString = UserFormat(CDbl(BlockJust), CShort(0))
                ValName = "BlockJust"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ' Rotation settings are saved only when BlockJust is 0 and VbaColRet is not 9;
                ' otherwise the stored RotFlag and Rotation stay unchanged.
                If BlockJust = "0" And VbaColRet <> 9 Then
                    ValName = "RotFlag"
                    If RotFlag Then
                        ValString = "1"
                    Else
                        ValString = "0"
                    End If
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                    ValString = UserFormat(CDbl(Rotation), CShort(1))
                    ValName = "Rotation"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                End If
            End If

            ValString = ""
            ' The letters are joined with commas and no trailing comma, so A, B and C give
            ' "A,B,C", which ReadDefValues splits again.
            For i As Integer = LBound(BeamLettersList) To UBound(BeamLettersList)
                ValString = ValString + BeamLettersList(i)
                If i < UBound(BeamLettersList) Then
                    ValString = ValString & ","
                End If
            Next
            ValName = "BeamLettersList"
            My.Computer.Registry.SetValue(SubName, ValName, ValString)

            ValString = LastDims
            ValName = "LastDims"
            My.Computer.Registry.SetValue(SubName, ValName, ValString)
            ValString = BeamLetter
            ValName = "BeamLetter"
            My.Computer.Registry.SetValue(SubName, ValName, ValString)
            ValString = BeamBuilding
            ValName = "Building"
            My.Computer.Registry.SetValue(SubName, ValName, ValString)
            ' Reinforcement values are saved only when WriteReinf is set. The strings built here
            ' are also kept in TotString, TmpFlags, TmpType1, TmpType2 and TmpReinf for the file
            ' written below. Outside SaveMode 1 with WriteReinf (and StirPyknFlag for the last
            ' three), they are never assigned.
            If WriteReinf Then
                ValString = UpItems & "," & UpDiam & ","
                ' Empty fields become a single space, and the module fields themselves are
                ' changed. After saving, UpCom, DnCom, StItems, StCom, ComCom and SdCom hold " "
                ' rather than "", and ReadReinfDefValues maps them back.
                If UpCom = "" Then UpCom = " "
                ValString = ValString & UpCom & "," & DnItems & "," & DnDiam & ","
                If DnCom = "" Then DnCom = " "
                If StItems = "" Then StItems = " "
                ValString = ValString & DnCom & "," & StItems & "," & StDiam & "," & StDist & ","
                If StCom = "" Then StCom = " "
                If ComCom = "" Then ComCom = " "
                ValString = ValString & StCom & "," & ComCom & "," & PlusSym
                If SdCom = "" Then SdCom = " "
                ' ReinfValues ends with the four side fields after PlusSym, giving sixteen
                ' comma-separated parts. The same four are also written alone to ReinfSideValues,
                ' which is where ReadReinfDefValues takes them from.
                ValString = ValString & "," & SdFlag & "," & SdItems & "," & SdDiam & "," & SdCom
                TotString = ValString
                ValName = "ReinfValues"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ' ReinfFlags is the position text plus five 0/1 flags. Example: with only
                ' FrontComment and StirFlag set, the position text is followed by ",1,0,0,1,0".
                ValString = UserFormat(CDbl(RfPosition), CShort(0))
                If FrontComment Then
                    ValString = ValString & ",1"
                Else
                    ValString = ValString & ",0"
                End If
                If RfOneLine Then
                    ValString = ValString & ",1"
                Else
                    ValString = ValString & ",0"
                End If
                If RfOneComment Then
                    ValString = ValString & ",1"
                Else
                    ValString = ValString & ",0"
                End If
                If StirFlag Then
                    ValString = ValString & ",1"
                Else
                    ValString = ValString & ",0"
                End If
                If RfInsFlag Then
                    ValString = ValString & ",1"
                Else
                    ValString = ValString & ",0"
                End If
                TmpFlags = ValString
                ValName = "ReinfFlags"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ValString = SdFlag & "," & SdItems & "," & SdDiam & "," & SdCom
                ValName = "ReinfSideValues"
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
                ' Stirrup values are written only when StirPyknFlag is set. The factors go through
                ' TrailZero and the two lengths through TrailManyZero with 3, and
                ' ReadStirDefValues parses all four back with Atof.
                If StirPyknFlag Then
                    ValString = StirMethod & "," & TrailZero(CDbl(Hfac)) & "," &
                    TrailZero(CDbl(Lfac)) & "," & TrailManyZero(CDbl(Llength), 3) & "," & TrailManyZero(CDbl(Rlength), 3)
                    TmpType1 = ValString
                    ValName = "StirMethod"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                    If LStFlag Then
                        ValString = "1,"
                    Else
                        ValString = "0,"
                    End If
                    ' Empty items and comments become a single space here too, changing the module
                    ' fields, and ReadStirDefValues maps them back.
                    If LStItems = "" Then LStItems = " "
                    ValString = ValString & LStItems & "," & LStDiam & "," & LStDist & ","
                    If LStCom = "" Then LStCom = " "
                    ValString = ValString & LStCom
                    TmpType2 = ValString
                    ValName = "StirLValues"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                    If RStFlag Then
                        ValString = "1,"
                    Else
                        ValString = "0,"
                    End If
                    If RStItems = "" Then RStItems = " "
                    ValString = ValString & RStItems & "," & RStDiam & "," & RStDist & ","
                    If RStCom = "" Then RStCom = " "
                    ValString = ValString & RStCom
                    TmpReinf = ValString
                    ValName = "StirRValues"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)

                    If StirDrawDim Then
                        ValString = "1"
                    Else
                        ValString = "0"
                    End If
                    ValName = "StirDrawDim"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                    ValString = StirPosition
                    ValName = "StirPosition"
                    My.Computer.Registry.SetValue(SubName, ValName, ValString)
                End If
            End If
        ElseIf SaveMode = 2 Then
            ApplTitle = GetKeyVersion()
            SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"
            For i As Integer = 1 To 5
                ValString = ReinfLine(i)
                ValName = "BeamRfLine" & UserFormat(CDbl(i), CShort(0))
                My.Computer.Registry.SetValue(SubName, ValName, ValString)
            Next i

            If BlkPosUpdate Then
                ValString = "1"
            Else
                ValString = "0"
            End If
            ValName = "BlkPosUpdate"
            My.Computer.Registry.SetValue(SubName, ValName, ValString)
            ValString = UserFormat(CDbl(EditRfPosition), CShort(0))
            ValName = "EditRfPosition"
            My.Computer.Registry.SetValue(SubName, ValName, ValString)
        End If


        ' The hand-off file is rewritten on every call, even when no registry value was saved.
        ApplDir = GetKeyAppDataPath()
        DefIn = ApplDir & "\BeamData.txt"

        ' OpenMode.Output creates the file or empties an existing one, so each call replaces its
        ' whole content.
        On Error Resume Next
        FileOpen(1, DefIn, OpenMode.Output, OpenAccess.Write)
        If Err.Number <> 0 Then
            MsgBox("File Creating error: " & Str(Err.Number), MsgBoxStyle.Critical)
            SaveDefaultValues = False
            Exit Function
        End If
        On Error GoTo Error_Handler


        ' Full layout: BeamSide, then Upside (skipped for found beams, so every later pair sits
        ' two lines earlier), letter, number, width, height, dimensions, upside text, building,
        ' block position, multiple flag, step, and the WriteReinf block.
        If Full Then
            PrintLine(1, ";BeamSide")
            NumFormat = CShort(0)
            DefVal = UserFormat(CDbl(BeamSide), NumFormat)
            PrintLine(1, DefVal)
            If Not IsFoundBeam Then
                PrintLine(1, ";Upside")
                DefVal = Upside
                PrintLine(1, DefVal)
            End If
            PrintLine(1, ";BeamLetter")
            DefVal = BeamLetter
            PrintLine(1, DefVal)
            PrintLine(1, ";BeamNumber")
            DefVal = BeamNumber
            PrintLine(1, DefVal)

            PrintLine(1, ";BeamWidth")
            NumFormat = CShort(1)
            DefVal = UserFormat(CDbl(BeamWidth), NumFormat)
            PrintLine(1, DefVal)
            PrintLine(1, ";BeamHeight")
            NumFormat = CShort(1)
            DefVal = UserFormat(CDbl(BeamHeight), NumFormat)
            PrintLine(1, DefVal)
            PrintLine(1, ";BeamDims")
            DefVal = LastDims
            PrintLine(1, DefVal)


            PrintLine(1, ";UpsideText")
            ' Upside text is written only when UpsideTextFlag is set; otherwise an empty value
            ' line keeps the pair in place.
            If UpsideTextFlag Then
                DefVal = UpsideText
            Else
                DefVal = ""
            End If
            PrintLine(1, DefVal)
            PrintLine(1, ";Building")
            DefVal = BeamBuilding
            PrintLine(1, DefVal)

            PrintLine(1, ";BlockPosition")
            NumFormat = CShort(0)
            DefVal = UserFormat(CDbl(BlockPosition), NumFormat)
            PrintLine(1, DefVal)

            PrintLine(1, ";DrawMultiple")
            If MultipleDwg Then
                DefVal = "1"
            Else
                DefVal = "0"
            End If
            PrintLine(1, DefVal)
            PrintLine(1, ";NumStep")
            NumFormat = CShort(0)
            DefVal = UserFormat(CDbl(NumStep), NumFormat)
            PrintLine(1, DefVal)
            PrintLine(1, ";WriteReinf")
            ' When WriteReinf is off, only its "0" is written. When it is on, the built
            ' reinforcement strings follow, and the stirrup part is a single "0" when StirPyknFlag
            ' is off.
            If WriteReinf Then
                DefVal = "1"
                PrintLine(1, DefVal)
                PrintLine(1, ";ReinfData")
                DefVal = TotString
                PrintLine(1, DefVal)
                PrintLine(1, ";ReinfFlags")
                DefVal = TmpFlags
                PrintLine(1, DefVal)
                PrintLine(1, ";StirPyknFlag")
                If StirPyknFlag Then
                    DefVal = "1"
                    PrintLine(1, DefVal)
                    PrintLine(1, ";StirMethod")
                    DefVal = TmpType1
                    PrintLine(1, DefVal)
                    PrintLine(1, ";LStirData")
                    DefVal = TmpType2
                    PrintLine(1, DefVal)
                    PrintLine(1, ";RStirData")
                    DefVal = TmpReinf
                    PrintLine(1, DefVal)
                    PrintLine(1, ";StirDrawDim")
                    If StirDrawDim Then
                        DefVal = "1"
                    Else
                        DefVal = "0"
                    End If
                    PrintLine(1, DefVal)
                    PrintLine(1, ";StirPosition")
                    DefVal = StirPosition
                    PrintLine(1, DefVal)
                Else
                    DefVal = "0"
                    PrintLine(1, DefVal)
                End If
            Else
                DefVal = "0"
                PrintLine(1, DefVal)
            End If
        Else

            ' Short layout for the data and edit commands: letter, number, dimensions, upside
            ' text, building, justification and UseTType. Then comes either RotFlag and Rotation
            ' or BlkPosUpdate, depending on EditBeamFlag.
            PrintLine(1, ";BeamLetter")
            DefVal = BeamLetter
            PrintLine(1, DefVal)
            PrintLine(1, ";BeamNumber")
            DefVal = BeamNumber
            PrintLine(1, DefVal)

            PrintLine(1, ";BeamDims")
            DefVal = LastDims
            PrintLine(1, DefVal)

            PrintLine(1, ";UpsideText")
            DefVal = UpsideText
            PrintLine(1, DefVal)
            PrintLine(1, ";Building")
            DefVal = BeamBuilding
            PrintLine(1, DefVal)

            PrintLine(1, ";BlockJust")
            NumFormat = CShort(0)
            DefVal = UserFormat(CDbl(BlockJust), NumFormat)
            PrintLine(1, DefVal)

            PrintLine(1, ";UseTType")
            If UseTType Then
                DefVal = "1"
            Else
                DefVal = "0"
            End If
            PrintLine(1, DefVal)

            If Not EditBeamFlag Then
                PrintLine(1, ";RotFlag")
                If RotFlag Then
                    DefVal = "1"
                Else
                    DefVal = "0"
                End If
                PrintLine(1, DefVal)
                PrintLine(1, ";Rotation")
                ' Rotation is formatted with flag 0 in this file but with flag 1 in the registry
                ' above.
                NumFormat = CShort(0)
                DefVal = UserFormat(CDbl(Rotation), NumFormat)
                PrintLine(1, DefVal)
            Else
                PrintLine(1, ";BlkPosUpdate")
                If BlkPosUpdate Then
                    DefVal = "1"
                Else
                    DefVal = "0"
                End If
                PrintLine(1, DefVal)
            End If

            PrintLine(1, ";WriteReinf")
            If WriteReinf Then
                DefVal = "1"
                PrintLine(1, DefVal)

                ' In edit mode the file carries the five ReinfLine texts and EditRfPosition
                ' instead of the built reinforcement strings.
                If EditBeamFlag Then
                    For i As Integer = 1 To 5
                        PrintLine(1, ";RfLine" & UserFormat(CDbl(i), CShort(0)))
                        DefVal = ReinfLine(i)
                        PrintLine(1, DefVal)
                    Next i
                    PrintLine(1, ";EditRfPosition")
                    NumFormat = CShort(0)
                    DefVal = UserFormat(CDbl(EditRfPosition), NumFormat)
                    PrintLine(1, DefVal)
                Else
                    PrintLine(1, ";ReinfData")
                    DefVal = TotString
                    PrintLine(1, DefVal)
                    PrintLine(1, ";ReinfFlags")
                    DefVal = TmpFlags
                    PrintLine(1, DefVal)
                    PrintLine(1, ";StirPyknFlag")
                    If StirPyknFlag Then
                        DefVal = "1"
                        PrintLine(1, DefVal)
                        PrintLine(1, ";StirMethod")
                        DefVal = TmpType1
                        PrintLine(1, DefVal)
                        PrintLine(1, ";LStirData")
                        DefVal = TmpType2
                        PrintLine(1, DefVal)
                        PrintLine(1, ";RStirData")
                        DefVal = TmpReinf
                        PrintLine(1, DefVal)
                        PrintLine(1, ";StirDrawDim")
                        If StirDrawDim Then
                            DefVal = "1"
                        Else
                            DefVal = "0"
                        End If
                        PrintLine(1, DefVal)
                        PrintLine(1, ";StirPosition")
                        DefVal = StirPosition
                        PrintLine(1, DefVal)
                    Else
                        DefVal = "0"
                        PrintLine(1, DefVal)
                    End If
                End If
            Else
                DefVal = "0"
                PrintLine(1, DefVal)
            End If
        End If

        FileClose(1)
        FRegFlag = True
        SaveDefaultValues = FRegFlag
        Exit Function
Error_Handler:
        MsgBox("Error:" & Err.Description, MsgBoxStyle.Critical)
        SaveDefaultValues = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function SaveMultValues() As Boolean
        ' Writes the multi-edit choices to Default\Beams and then rewrites BeamEdit.txt.
        ' MultEditFlags is ValuesFlag and JustUpdFlag as 0/1 text, such as "1,0", and MultValFlags
        ' is AttFlags joined with commas in stored order. The file then gets thirteen unlabelled
        ' lines: the two flag strings, JustMode, letter, number, dimensions, upside text,
        ' building, and ReinfLine 1 to 5.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String
        Dim TotString As String
        Dim ApplDir As String
        Dim BeamIn As String
        Dim DefVal As String

        On Error GoTo Error_Handler
        ApplTitle = GetKeyVersion()
        SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Default\Beams"

        If ValuesFlag Then
            ValString = "1"
        Else
            ValString = "0"
        End If
        If JustUpdFlag Then
            ValString = ValString & ",1"
        Else
            ValString = ValString & ",0"
        End If

        ValName = "MultEditFlags"
        My.Computer.Registry.SetValue(SubName, ValName, ValString)

        TotString = ValString
        ValString = ""

        ' AttFlags is walked from index 0 and joined without a trailing comma, mirroring how
        ' MultEditReadCfg splits it.
        For i As Integer = 0 To UBound(AttFlags)
            ValString = ValString + AttFlags(i)
            If i < UBound(AttFlags) Then
                ValString = ValString & ","
            End If
        Next
        ValName = "MultValFlags"
        My.Computer.Registry.SetValue(SubName, ValName, ValString)

        Dim TotalFlags As String
        TotalFlags = ValString

        ApplDir = GetKeyAppDataPath()
        BeamIn = ApplDir & "\BeamEdit.txt"

        ' An open failure is reported with its error number and returns False before any line is
        ' written.
        On Error Resume Next
        FileOpen(1, BeamIn, OpenMode.Output, OpenAccess.Write)
        If Err.Number <> 0 Then
            MsgBox("File Creating error: " & Str(Err.Number), MsgBoxStyle.Critical)
            SaveMultValues = False
            Exit Function
        End If
        On Error GoTo Error_Handler
        DefVal = TotString
        PrintLine(1, DefVal)

        DefVal = TotalFlags
        PrintLine(1, DefVal)

        DefVal = JustMode
        PrintLine(1, DefVal)
        DefVal = BeamLetter
        PrintLine(1, DefVal)

        DefVal = BeamNumber
        PrintLine(1, DefVal)

        DefVal = LastDims
        PrintLine(1, DefVal)

        DefVal = UpsideText
        PrintLine(1, DefVal)
        DefVal = BeamBuilding
        PrintLine(1, DefVal)

        For i As Integer = 1 To 5
            DefVal = ReinfLine(i)
            PrintLine(1, DefVal)
        Next

        FileClose(1)
        SaveMultValues = True
        Exit Function
Error_Handler:
        MsgBox("File wtiting error: " & Str(Err.Number), MsgBoxStyle.Critical)
        SaveMultValues = False
    End Function
    ' -------------------------------------------------------------------------------
    Public Function ReadBeamRet() As Integer
        ' Reads the VbaBeamRet value from Configuration\Beams and converts it with CInt; the entry
        ' points store the result in VbaColRet.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String
        Dim ValNum As Integer

        ApplTitle = GetKeyVersion()
        SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Configuration\Beams"
        ValName = "VbaBeamRet"
        ValString = My.Computer.Registry.GetValue(SubName, ValName, "")
        ValNum = CInt(ValString)
        ReadBeamRet = ValNum
    End Function
    ' -------------------------------------------------------------------------------
    Public Sub SaveBeamRet()
        ' Writes VbaColRet back to VbaBeamRet as text, the inverse of ReadBeamRet; the entry
        ' points call it when their defaults fail to load.
        Dim ApplTitle As String
        Dim SubName As String
        Dim ValName As String
        Dim ValString As String

        ApplTitle = GetKeyVersion()
        SubName = "HKEY_CURRENT_USER\Software\BelsaFen\" & ApplTitle & "\Configuration\Beams"
        ValString = Format(VbaColRet, "")
        ValName = "VbaBeamRet"
        My.Computer.Registry.SetValue(SubName, ValName, ValString)
    End Sub
    ' -------------------------------------------------------------------------------
    <LispFunction("VbaBeam")>
    Public Function VbaBeam(ByVal theArgs As ResultBuffer) As Integer
        ' Entry point exposed to LISP as VbaBeam. The first argument's value becomes IsFoundBeam
        ' through CBool and selects the found-beam defaults for this command and later ones.
        Dim firstItem As Object = theArgs.AsArray.GetValue(0)
        Dim firstVal As TypedValue = If(firstItem Is Nothing, Nothing, CType(firstItem, TypedValue))
        Dim FlagResult As Boolean
        ' -------------------------------------------------------------------------------
        IsFoundBeam = CBool(firstVal.Value)
        ' Each command resets the shared run state first, because module fields keep their values
        ' between LISP calls in the same session.
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        DrawBeam = True
        VbaColRet = ReadBeamRet()
        ' Full defaults are loaded once, before the loop, so later passes through the dialogs work
        ' on the fields as the forms left them.
        FlagResult = ReadDefValues(True)
        If FlagResult Then
            ' Result starts at 10 so the loop body runs at least once. Nothing in this method
            ' changes Result inside the loops, so they end only when a dialog leaves it at 1 or
            ' below.
            Result = 10
            While (Result > 1)
                Dim Dialog1 As New UserForm1()
                ' FirstTime is True only while the first UserForm1 is created. It is cleared
                ' before ShowDialog and stays False for every later pass.
                FirstTime = False
                Dialog1.ShowDialog()
                ' Trace: a main form leaving 9 opens the reinforcement form, and if that leaves 3
                ' the stirrup form follows. If Result is then still 3, the inner loop ends and,
                ' since 3 is above 1, the main form is shown again. A 9 left by either form
                ' repeats the reinforcement step.
                While (Result = 9)
                    FirstReinf = True
                    Dim DialogReinf As New ReinfForm()
                    ' The registry is read only on the first reinforcement pass of a run, because
                    ' ReadReinfDefValues clears FirstRun; later passes reuse the fields.
                    If FirstRun Then
                        FlagResult = ReadReinfDefValues(True)
                    Else
                        FlagResult = True
                    End If
                    ' If the reinforcement defaults fail to load, the form is skipped and Result
                    ' stays 9. The loop then comes back with FirstRun already False and shows the
                    ' form on the next pass.
                    If FlagResult Then
                        DialogReinf.ShowDialog()
                        FirstReinf = False
                        If Result = 3 Then
                            If FirstStPykn Then
                                FlagResult = ReadStirDefValues(True)
                            Else
                                FlagResult = True
                            End If
                            If FlagResult Then
                                Dim DialogStir As New StirrupForm()
                                DialogStir.ShowDialog()
                            End If
                        End If
                        DialogReinf = Nothing
                    End If
                End While
            End While
        Else
            ' On a failed load, the VbaBeamRet value just read is written back.
            SaveBeamRet()
        End If

        ' VbRet is 0 unless a dialog changes it.
        Return VbRet
    End Function
    ' -------------------------------------------------------------------------------
    <LispFunction("VbaBeamData")>
    Public Function VbaBeamData(ByVal theArgs As ResultBuffer) As Integer
        ' Entry point VbaBeamData runs the same dialog loop as VbaBeam, but with UserForm2, the
        ' short defaults (ReadDefValues False) and EditBeamFlag False. IsFoundBeam is not set
        ' here, so the default key follows the last VbaBeam call.
        Dim FlagResult As Boolean
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        ' EditBeamFlag False makes SaveDefaultValues write the rotation settings and the built
        ' reinforcement strings to the hand-off file.
        EditBeamFlag = False
        DrawBeam = False
        VbaColRet = ReadBeamRet()
        FlagResult = ReadDefValues(False)
        ' -------------------------------------------------------------------------------
        If FlagResult Then
            Result = 10
            While (Result > 1)
                Dim Dialog2 As New UserForm2()
                FirstTime = False
                Dialog2.ShowDialog()

                While (Result = 9)
                    FirstReinf = True
                    Dim DialogReinf As New ReinfForm()
                    If FirstRun Then
                        FlagResult = ReadReinfDefValues(True)
                    Else
                        FlagResult = True
                    End If
                    If FlagResult Then
                        DialogReinf.ShowDialog()
                        FirstReinf = False
                        If Result = 3 Then

                            ' As in VbaBeam, stirrup defaults load only on the first stirrup pass
                            ' of the run.
                            If FirstStPykn Then
                                FlagResult = ReadStirDefValues(True)
                            Else
                                FlagResult = True
                            End If
                            If FlagResult Then
                                Dim DialogStir As New StirrupForm()
                                DialogStir.ShowDialog()
                            End If
                        End If
                        DialogReinf = Nothing
                    End If
                End While
            End While
        Else
            SaveBeamRet()
        End If

        Return VbRet
    End Function
    ' -------------------------------------------------------------------------------
    <LispFunction("VbaBeamEdit")>
    Public Function VbaBeamEdit(ByVal theArgs As ResultBuffer) As Integer
        ' Entry point VbaBeamEdit reads the registry defaults first and then ReadTempFile(False),
        ' so values from BeamData.txt override the registry ones. UserForm3 is shown once, without
        ' a loop, and only if both reads succeed.
        Dim FlagResult As Boolean
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        ' EditBeamFlag True selects the edit layout in SaveDefaultValues: BlkPosUpdate and the
        ' five ReinfLine lines with EditRfPosition.
        EditBeamFlag = True
        DrawBeam = False
        VbaColRet = ReadBeamRet()
        FlagResult = ReadDefValues(False)
        ' -------------------------------------------------------------------------------
        If FlagResult Then
            FlagResult = ReadTempFile(False)
        End If
        If FlagResult Then
            Dim Dialog3 As New UserForm3()
            FirstTime = False
            Dialog3.ShowDialog()
        Else
            ' SaveBeamRet runs when either read fails.
            SaveBeamRet()
        End If
        Return VbRet
    End Function
    ' -------------------------------------------------------------------------------
    <LispFunction("VbaBeamMultiEdit")>
    Public Function VbaBeamMultiEdit(ByVal theArgs As ResultBuffer) As Integer
        ' Entry point VbaBeamMultiEdit loads the multi-edit flags and then BeamEdit.txt before
        ' showing UserForm4 once. It neither reads nor saves VbaBeamRet and leaves EditBeamFlag
        ' and IsFoundBeam as they are.
        Dim FlagResult As Boolean
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        DrawBeam = False
        FlagResult = MultEditReadCfg()
        If FlagResult Then
            FlagResult = ReadEditTempFile()
        End If
        If FlagResult Then
            Dim Dialog4 As New UserForm4()
            FirstTime = False
            Dialog4.ShowDialog()
        End If
        ' -------------------------------------------------------------------------------
        Return VbRet
    End Function
    ''' <summary>
    ''' True while the help viewer that Shell started with this process ID is still open. A viewer
    ''' that the user has closed is started again by the Help buttons.
    ''' </summary>
    Public Function HelpViewerRunning(ByVal Pid As Integer) As Boolean
        Try
            ' GetProcessById throws when no process has that ID, and the catch turns that into
            ' False, the same as for an exited process.
            Return Not System.Diagnostics.Process.GetProcessById(Pid).HasExited
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
