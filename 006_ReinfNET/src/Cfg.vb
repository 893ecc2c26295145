' Loads, defaults and saves the reinforcement-bar option sets kept in the current user's registry,
' and opens the option forms and the item report from AutoLISP. Each option family has three
' parts. A Read function copies registry values into shared variables. A ReadDefaultValues routine
' fills the same variables with built-in values. A Write function stores them back under the same
' value names. The general and edit families take a bit mask that selects which groups to load,
' and their Lisp entry points set every bit before showing the form. The registry paths are built
' from GetKeyVersion, so each application version keeps its own settings.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime

Public Module Cfg

#Region "Functions for GenssOptions"
    ''' <summary>
    ''' The LispFunction attribute makes this callable from AutoLISP as (RfBar_GeneralOptions). The
    ''' arguments in theArgs are not read.
    ''' </summary>
    <LispFunction("RfBar_GeneralOptions")> _
    Public Function RfBar_GeneralOptions(theArgs As ResultBuffer) As Integer
        HelpFileHwnd = 0
        ' VbRet is reset here and returned after the modal form closes, so the Lisp caller gets
        ' whatever value the form left in it, or 0 if the form never opened.
        VbRet = 0
        ' FirstTime stays True while ReadCfgData runs and is cleared just before the form is
        ' shown.
        FirstTime = True
        TotPages = 6
        ' With 6 pages, PageBits = 2^6 - 1 = 63 = 1+2+4+8+16+32, so ReadCfgData loads all six
        ' groups.
        PageBits = (2 ^ TotPages) - 1
        ' If the read fails, ReadCfgData has already shown its error box, the form is not shown,
        ' and 0 is returned.
        If ReadCfgData(PageBits) = True Then
            Dim dia1 As New UserForm1()
            FirstTime = False
            ' ShowModalDialog blocks until the form closes, so the return below sees any VbRet set
            ' by the form.
            Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(dia1)
        End If

        Return VbRet
    End Function
#End Region

#Region "Function for Common Options"
    ''' <summary>
    ''' Bits selects the groups to load: 1 common texts, 2 bar information, 4 length format, 8
    ''' hidden items, 16 separators, 32 endings. The defaults page and reset option are loaded
    ''' whatever the mask. Returns False after any runtime error, and groups already read keep their
    ''' new values.
    ''' </summary>
    Public Function ReadCfgData(ByVal Bits As Integer) As Boolean
        ' Any runtime error below jumps to L0, which reports the step counter TotCalls and returns
        ' False.
        On Error GoTo L0

        Dim ConfPath As String
        ' UseQatarStandards is set to "1" only when a file named v2Qatar.vlx sits in the folder
        ' returned by GetKeyPath, and to "0" otherwise. It is refreshed on every call whatever the
        ' mask.
        ConfPath = GetKeyPath()
        Dim v2QatarFile As String = ConfPath & "\v2Qatar.vlx"
        If (System.IO.File.Exists(v2QatarFile)) Then
            UseQatarStandards = "1"
        Else
            UseQatarStandards = "0"
        End If

        Dim AppVersion As String
        Dim Value1, KeyName, subKey As String
        Dim TotCalls As Integer
        Dim objArray() As Object
        Dim item As String

        ' The version string becomes part of every registry path below, so a different version
        ' reads a separate set of values.
        AppVersion = GetKeyVersion()
        Value1 = ""
        TotCalls = 0
        ' Most values live under Configuration\ReinfData. Groups 2 and 3 switch subKey away and
        ' back, and the later groups rely on it pointing here again.
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "ReinfData"

        If (Bits And 1) = 1 Then
            'GROUP 1 ---- Common Texts
            KeyName = "StandardText1"
            ' Registry.GetValue returns the "" default when the value name is missing under an
            ' existing key. An unset option therefore arrives as an empty string rather than
            ' raising an error.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText1 = Value1
            KeyName = "StandardText2"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText2 = Value1
            KeyName = "StandardText3"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText3 = Value1
            KeyName = "StandardText4"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText4 = Value1
            KeyName = "StandardText5"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText5 = Value1
            KeyName = "StandardText6"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText6 = Value1
            KeyName = "StandardText7"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText7 = Value1
            'GROUP 1 ---- Common Texts (B)
            KeyName = "StandardText1B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' The B texts are a second set of the seven standard texts, kept under the same key
            ' with a B suffix.
            StandardText1B = Value1
            KeyName = "StandardText2B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText2B = Value1
            KeyName = "StandardText3B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText3B = Value1
            KeyName = "StandardText4B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText4B = Value1
            KeyName = "StandardText5B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText5B = Value1
            KeyName = "StandardText6B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText6B = Value1
            KeyName = "StandardText7B"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText7B = Value1

            'GROUP 1 ---- Common Texts (D)
            KeyName = "StandardText1D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' The D texts are a third set of seven, read the same way with a D suffix.
            StandardText1D = Value1
            KeyName = "StandardText2D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText2D = Value1
            KeyName = "StandardText3D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText3D = Value1
            KeyName = "StandardText4D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText4D = Value1
            KeyName = "StandardText5D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText5D = Value1
            KeyName = "StandardText6D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText6D = Value1
            KeyName = "StandardText7D"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            StandardText7D = Value1


        End If

        ' TotCalls only counts progress so the error box can show where the read stopped. With all
        ' bits set, a failure inside group 3 reports 12. With only bit 4 set, the same failure
        ' reports 2.
        TotCalls = TotCalls + 1

        'GROUP 2  -------------------- Reinforcement Bar Information ---------------------------
        If (Bits And 2) = 2 Then

            ' RfBarAutoTxtFlags is read from the Default\GenReinf branch rather than
            ' Configuration, matching where WriteCfgData stores it.
            subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Default\GenReinf"
            KeyName = "RfBarAutoTxtFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' An empty value only produces a warning. Reading continues, and the two indexes below
            ' raise an error, handled at L0, if the split yields fewer than two fields.
            If Value1 = "" Then
                MsgBox("RfBarAutoTxtFlags is empty!")
            End If
            item = ","
            ' The value is a comma-separated pair: field 0 goes to AutoTxtPos and field 1 to
            ' AutoTxtCase.
            objArray = GetSubStrings(Value1, item)
            AutoTxtPos = objArray(0)
            AutoTxtCase = objArray(1)

            TotCalls = TotCalls + 1

            ' subKey is switched back to Configuration\ReinfData because the remaining group 2
            ' values, and groups 4 to 6, are read from there.
            subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "ReinfData"
            KeyName = "RfBarSlenHoriz"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarSlenHoriz = Value1
            TotCalls = TotCalls + 1
            KeyName = "RfBarSlenDir"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarSlenDir = Value1
            TotCalls = TotCalls + 1
            KeyName = "RfBarTotlHoriz"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarTotlHoriz = Value1
            TotCalls = TotCalls + 1
            KeyName = "RfBarPoslenApplyFlag"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarPoslenApplyFlag = Value1
            TotCalls = TotCalls + 1

            'ADDITIONAL KEYNAMES ----------------------------------------------------------
            KeyName = "TotLenPrefix"
            ' TotLenPrefix and TotLenSuffix are stored as plain strings. The defaults routine sets
            ' "L=" and an empty suffix.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            TotLenPrefix = Value1
            TotCalls = TotCalls + 1
            KeyName = "TotLenSuffix"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            TotLenSuffix = Value1
            TotCalls = TotCalls + 1
            KeyName = "ACI_UseParentheses"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' The ACI_ values are single flags kept as strings. Their defaults in
            ' ReadDefaultValues are all "1".
            ACI_UseParentheses = Value1
            TotCalls = TotCalls + 1

            KeyName = "ACI_TransDistToMM"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ACI_TransDistToMM = Value1
            TotCalls = TotCalls + 1

            KeyName = "ACI_ForceAutoFront"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ACI_ForceAutoFront = Value1
            TotCalls = TotCalls + 1

            'END ADDITIONAL KEYNAMES
            '-----------------------------------------------------------------------------

        End If


        'GROUP 3  ------------------Reinforcement Bar Length -Common-------------------------

        TotCalls = TotCalls + 1
        ' Group 3 first reads the diameter symbols from the shared StatCommon key, then returns to
        ' ReinfData for the length-format values.
        If (Bits And 4) = 4 Then
            subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "StatCommon"
            DiamLetterBr = My.Computer.Registry.GetValue(subKey, "DiamSymbol-Br", "")
            DiamLetterD = My.Computer.Registry.GetValue(subKey, "DiamSymbol-D", "")
            ' This first DiamSymbol read is overwritten by the identical read just below before it
            ' is used.
            Value1 = My.Computer.Registry.GetValue(subKey, "DiamSymbol", "")

            Value1 = My.Computer.Registry.GetValue(subKey, "DiamSymbol", "")
            ' Only field 1 of the DiamSymbol list is taken into DiamLetter. WriteCfgData later
            ' replaces only that field and keeps the others as stored.
            objArray = TextUtilities.GetSubStrings(Value1, ",")
            DiamLetter = objArray(1)

            ' This reset is required. Groups 4, 5 and 6 use subKey without setting it, so leaving
            ' it at StatCommon would make them read the wrong key.
            subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "ReinfData"

            KeyName = "SlashLetter"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            SlashLetter = Value1
            ' A missing or empty SlashLetter falls back to "/", the same value ReadDefaultValues
            ' sets.
            If SlashLetter = "" Then SlashLetter = "/"


            'FLAG 
            KeyName = "RfBarLengthFormatFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")

            ' RfBarLengthFormatFlags must hold at least nine comma-separated fields in this order.
            ' The defaults are "0,0,2,1,0,1,0,0,0", so DecM gets "2" and DecCM gets "1". A shorter
            ' list makes a later index fail and ends the read at L0.
            objArray = TextUtilities.GetSubStrings(Value1, ",")
            ProFlag = objArray(0)
            SlenUnits = objArray(1)
            DecM = objArray(2)
            DecCM = objArray(3)
            DecMM = objArray(4)
            TotlSame = objArray(5)
            TotlUnits = objArray(6)
            LeadFlag = objArray(7)
            TrailFlag = objArray(8)

            'NEW KEY
            KeyName = "DclRfBarDigits"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' DclRfBarDigits and DclRfBarDigitsB are kept as digit strings. Their defaults are "2"
            ' and "3".
            DclRfBarDigits = Value1

            KeyName = "DclRfBarDigitsB"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            DclRfBarDigitsB = Value1

        End If


        TotCalls = TotCalls + 1
        'GROUP 4  ------------------Reinforcement Bar Length -Hidden Items-------------------------
        If (Bits And 8) = 8 Then

            KeyName = "RfBarUpperFlags"
            ' subKey is ReinfData here, either from the start of the function, from group 2, or
            ' from the reset at the end of group 3.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' RfBarUpperFlags holds five fields in this order. UpperBits is a bit sum that
            ' WriteCfgData rebuilds from HiddenFlag1 to HiddenFlag4, so the value loaded here is
            ' replaced on the next save.
            objArray = TextUtilities.GetSubStrings(Value1, ",")


            HiddenFlag = objArray(0)
            CopyOnly = objArray(1)
            UpperBits = objArray(2)
            HiddenUpVal = objArray(3)
            HiddenInVal = objArray(4)

            ' RfHiddenWildcards in Variable: "HiddenWildUp","HiddenWildIn" 
            Value1 = CType(My.Computer.Registry.GetValue(subKey, "RfHiddenWildcards", ""), String)
            objArray = TextUtilities.GetSubStrings(Value1, ",")
            HiddenWildUp = objArray(0)
            HiddenWildIn = objArray(1)


            ' The B wildcards are a second pair with the same layout, stored under
            ' RfHiddenWildcardsB.
            Value1 = CType(My.Computer.Registry.GetValue(subKey, "RfHiddenWildcardsB", ""), String)
            objArray = TextUtilities.GetSubStrings(Value1, ",")
            HiddenWildUpB = objArray(0)
            HiddenWildInB = objArray(1)

        End If

        TotCalls = TotCalls + 1

        'GROUP 5 ------------------- Separators and other symbols -------------------------------------
        If (Bits And 16) = 16 Then

            KeyName = "RfBarLenSeparator"
            ' The group 5 separators and the multiplication symbol are stored as plain strings
            ' with no splitting.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarLenSeparator = Value1

            KeyName = "T_RfBarLenSeparator"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            T_RfBarLenSeparator = Value1

            KeyName = "MultSymbol"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            MultSymbol = Value1

        End If

        TotCalls = TotCalls + 1

        'GROUP 6  ------------------Reinforcement Bar Length -Endings & Endblocks-------------------------

        If (Bits And 32) = 32 Then  'GROUP 6  ------------------Reinforcement Bar Length -Endings------------------------- 

            KeyName = "RfBarEndingFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' RfBarEndingFlags holds four fields. EndLength may be a decimal string such as "2.0",
            ' since the fields are kept as text.
            objArray = TextUtilities.GetSubStrings(Value1, ",")


            DrawEndings = objArray(0)
            EndNumbers = objArray(1)
            EndLength = objArray(2)
            CommonBlock = objArray(3)

            'added 20.8.2003
            KeyName = "RfBarEndNumFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' RfBarEndNumFlags also holds four fields. The default "1.2,1,3.0,2.0" gives NumHeight
            ' "1.2" and NumBoxLength "3.0".
            objArray = TextUtilities.GetSubStrings(Value1, ",")

            'the values of evaluating flags are read here
            NumHeight = objArray(0)
            NumBoxFlag = objArray(1)
            NumBoxLength = objArray(2)
            NumBoxHeight = objArray(3)


        End If
        TotCalls = TotCalls + 1


        ' The starting page of the general options form is kept under Default\GenReinf as
        ' DefBarPage. This is a different value name from the DefPage used by the edit options.
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Default\" & "GenReinf"
        KeyName = "DefBarPage"
        Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
        ' Val turns the stored text into a number. A missing value "" gives 0, and "3" gives 3.
        DefPage = Val(Value1)

        ' DefResetOption is forced to "1" on every successful read, whatever the mask.
        DefResetOption = "1"

        TotCalls = TotCalls + 1
        ReadCfgData = True
        Exit Function
L0:
        ' The message reports TotCalls as the step reached, together with the error number and
        ' text. The function then returns False, so the Lisp entry point skips the form.
        MsgBox("Error: (function ReadCfgData): " & "Line: " & TotCalls & " ," & Str(Err.Number) & " - " & Err.Description & "!", MsgBoxStyle.Critical, "Application Terminated")
        ReadCfgData = False
    End Function

#End Region

#Region "Function ReadDefaultValues"

    ''' <summary>
    ''' Fills the same shared variables as ReadCfgData with built-in values for the groups selected
    ''' in Bits, using the same bit numbering. It only assigns variables. Nothing reaches the
    ''' registry until WriteCfgData runs.
    ''' </summary>
    Public Sub ReadDefaultValues(ByVal Bits As Integer)

        Dim Value1 As String
        Dim objArray() As Object
        Dim item As String

        'at first the common texts are filled with the correct standards
        If (Bits And 1) = 1 Then
            'GROUP 1 ---- Common Texts
            Value1 = "α"
            ' Three sets of seven standard texts are filled: the base set, the B set and the D
            ' set, in the same order that ReadCfgData reads them.
            StandardText1 = Value1
            Value1 = "κ"
            StandardText2 = Value1
            Value1 = "εσ"
            StandardText3 = Value1
            Value1 = "εξ"
            StandardText4 = Value1
            Value1 = "πλ."
            StandardText5 = Value1
            Value1 = "διαν"
            StandardText6 = Value1
            Value1 = "δοκ"
            StandardText7 = Value1
            Value1 = "T"
            StandardText1B = Value1
            Value1 = "B"
            StandardText2B = Value1
            Value1 = "In"
            StandardText3B = Value1
            Value1 = "Out"
            StandardText4B = Value1
            Value1 = "S"
            StandardText5B = Value1
            Value1 = "M"
            StandardText6B = Value1
            Value1 = "Beam"
            StandardText7B = Value1
            Value1 = "OBEN"
            StandardText1D = Value1
            Value1 = "UNTEN"
            StandardText2D = Value1
            Value1 = "INNEN"
            StandardText3D = Value1
            Value1 = "AUSSEN"
            StandardText4D = Value1
            Value1 = "SEITLICH"
            StandardText5D = Value1
            Value1 = "DISTR."
            StandardText6D = Value1
            Value1 = "BALKEN"
            StandardText7D = Value1
        End If
        If (Bits And 2) = 2 Then
            'GROUP 2 ------------------- Reinforcement Bar Information 
            Value1 = "1,0"
            item = ","
            ' "1,0" gives AutoTxtPos "1" and AutoTxtCase "0", matching the two-field layout stored
            ' in RfBarAutoTxtFlags.
            objArray = TextUtilities.GetSubStrings(Value1, item)
            AutoTxtPos = objArray(0)
            AutoTxtCase = objArray(1)

            Value1 = "1"
            RfBarSlenHoriz = Value1
            'slen. Dir
            Value1 = "3"
            RfBarSlenDir = Value1
            Value1 = "0"
            RfBarTotlHoriz = Value1
            'positionn of Slen
            Value1 = "1"
            RfBarPoslenApplyFlag = Value1


            'ADDITIONAL KEYNAMES ----------------------------------------------------------
            Value1 = "L="
            ' The default total-length prefix is "L=", and the suffix is empty.
            TotLenPrefix = Value1
            Value1 = ""
            TotLenSuffix = Value1
            Value1 = "1"
            ACI_UseParentheses = Value1
            Value1 = "1"
            ACI_TransDistToMM = Value1
            Value1 = "1"
            ACI_ForceAutoFront = Value1

            'END ADDITIONAL KEYNAMES
            '-----------------------------------------------------------------------------

        End If

        If (Bits And 4) = 4 Then
            'GROUP 3  ------------------Reinforcement Bar Length -Common-------------------------

            Value1 = "0,0,2,1,0,1,0,0,0"
            item = ","
            ' These nine fields follow the same order as RfBarLengthFormatFlags in ReadCfgData and
            ' WriteCfgData.
            objArray = TextUtilities.GetSubStrings(Value1, item)
            ProFlag = objArray(0)
            SlenUnits = objArray(1)
            DecM = objArray(2)
            DecCM = objArray(3)
            DecMM = objArray(4)
            TotlSame = objArray(5)
            TotlUnits = objArray(6)
            LeadFlag = objArray(7)
            TrailFlag = objArray(8)

            DclRfBarDigits = "2"

            DclRfBarDigitsB = "3"
            SlashLetter = "/"

            ' DiamLetter and DiamLetterD share one symbol, while DiamLetterBr gets "T".
            ' WriteCfgData stores them in StatCommon.
            DiamLetter = "Φ"
            DiamLetterD = "Φ"
            DiamLetterBr = "T"

            'End GROUP 3
        End If

        If (Bits And 8) = 8 Then
            'GROUP 4  ------------------Reinforcement Bar Length -Hidden Items-------------------------
            Value1 = "0,0,3,0,0"
            item = ","
            ' UpperBits "3" is 1 + 2, the sum WriteCfgData would build from HiddenFlag1 and
            ' HiddenFlag2 both set to "1".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            HiddenFlag = objArray(0)
            CopyOnly = objArray(1)
            UpperBits = objArray(2)
            HiddenUpVal = objArray(3)
            HiddenInVal = objArray(4)

            ' The trailing asterisk in each pattern is part of the wildcard text and is stored as
            ' is.
            Value1 = "ά*"
            HiddenWildUp = Value1
            Value1 = "εσ*"
            HiddenWildIn = Value1

            Value1 = "T*"
            HiddenWildUpB = Value1
            Value1 = "FF*"
            HiddenWildInB = Value1



        End If

        If (Bits And 16) = 16 Then
            'GROUP 5 ------------------- Separators and other symbols -------------------------------------
            Value1 = "-"
            RfBarLenSeparator = Value1
            Value1 = "\U+00F7"
            ' The separator is kept as an AutoCAD \U+ escape sequence, not as the character
            ' itself, so it is written to the registry in that form.
            T_RfBarLenSeparator = Value1
            Value1 = "X"
            MultSymbol = Value1
        End If

        If (Bits And 32) = 32 Then
            'GROUP 6  ------------------Reinforcement Bar Length -Endings & Endblocks-------------------------
            Value1 = "0,0,2.0,1"
            item = ","
            ' "0,0,2.0,1" gives DrawEndings "0", EndNumbers "0", EndLength "2.0" and CommonBlock
            ' "1".
            objArray = TextUtilities.GetSubStrings(Value1, item)

            DrawEndings = objArray(0)
            EndNumbers = objArray(1)
            EndLength = objArray(2)
            CommonBlock = objArray(3)

            'added 20.8.2003
            Value1 = "1.2,1,3.0,2.0"
            item = ","
            objArray = TextUtilities.GetSubStrings(Value1, item)

            NumHeight = objArray(0)
            NumBoxFlag = objArray(1)
            NumBoxLength = objArray(2)
            NumBoxHeight = objArray(3)

        End If


    End Sub

#End Region

#Region "Function WriteExitStat"

    ''' <summary>
    ''' Stores the Button value as DiaStat under Configuration\ReinfData. Errors only show a message
    ''' box, and nothing is returned.
    ''' </summary>
    Public Sub WriteExitStat(ByVal Button As Integer)

        On Error GoTo L0
        Dim AppVersion As String
        Dim KeyName, subKey, value1 As String

        AppVersion = GetKeyVersion()
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "ReinfData"
        KeyName = "DiaStat"
        ' Str puts a leading space before non-negative numbers, so Button 1 is stored as " 1" and
        ' -1 as "-1".
        value1 = Str(Button)
        My.Computer.Registry.SetValue(subKey, KeyName, value1)

        Exit Sub

L0:

        MsgBox("Error:" & Str(Err.Number) & Err.Description & "!", MsgBoxStyle.Critical, "Application Terminated")


    End Sub

#End Region

#Region "Function WriteCfgData"

    ''' <summary>
    ''' Saves every group, with no mask, from the shared variables back to the registry under the
    ''' same names ReadCfgData uses. It returns True on success. An error stops partway through,
    ''' leaves the values written so far in place, and returns False.
    ''' </summary>
    Public Function WriteCfgData() As Boolean

        On Error GoTo L0


        Dim AppVersion As String
        Dim value1, keyname, subKey, subKeyA As String
        Dim objArray() As String
        Dim item As String

        item = ","

        AppVersion = GetKeyVersion()

        'GROUP 1 ---- Common Texts
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "ReinfData"
        ' Registry.SetValue creates the key if it does not exist yet, so a first save on a new
        ' version path still succeeds.
        keyname = "StandardText1"
        value1 = StandardText1
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText2"
        value1 = StandardText2
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText3"
        value1 = StandardText3
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText4"
        value1 = StandardText4
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText5"
        value1 = StandardText5
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText6"
        value1 = StandardText6
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText7"
        value1 = StandardText7

        My.Computer.Registry.SetValue(subKey, keyname, value1)
        'GROUP 1 ---- Common Texts (B)
        keyname = "StandardText1B"
        value1 = StandardText1B
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText2B"
        value1 = StandardText2B
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText3B"
        value1 = StandardText3B
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText4B"
        value1 = StandardText4B
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText5B"
        value1 = StandardText5B
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText6B"
        value1 = StandardText6B
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText7B"
        value1 = StandardText7B


        My.Computer.Registry.SetValue(subKey, keyname, value1)
        'GROUP 1 ---- Common Texts (D)
        keyname = "StandardText1D"
        value1 = StandardText1D
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText2D"
        value1 = StandardText2D
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText3D"
        value1 = StandardText3D
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText4D"
        value1 = StandardText4D
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText5D"
        value1 = StandardText5D
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText6D"
        value1 = StandardText6D
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "StandardText7D"
        value1 = StandardText7D

        My.Computer.Registry.SetValue(subKey, keyname, value1)

        ' subKeyA is used only for RfBarAutoTxtFlags, which belongs under Default\GenReinf, while
        ' subKey stays on Configuration\ReinfData for the rest of the group.
        subKeyA = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Default\GenReinf"

        'GROUP 2  ------------------Reinforcement Bar Information

        keyname = "RfBarAutoTxtFlags"
        ReDim objArray(1)
        objArray(0) = AutoTxtPos
        objArray(1) = AutoTxtCase
        ' The pair is joined with the comma held in item, giving the same two-field layout that
        ' ReadCfgData splits.
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKeyA, keyname, value1)

        keyname = "RfBarSlenHoriz"
        value1 = RfBarSlenHoriz
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "RfBarSlenDir"
        value1 = RfBarSlenDir
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "RfBarTotlHoriz"
        value1 = RfBarTotlHoriz
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "RfBarPoslenApplyFlag"
        value1 = RfBarPoslenApplyFlag
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        'ADDITIONAL KEYNAMES ----------------------------------------------------------
        keyname = "TotLenPrefix"
        value1 = TotLenPrefix
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "TotLenSuffix"
        value1 = TotLenSuffix
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "ACI_UseParentheses"
        value1 = ACI_UseParentheses
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "ACI_TransDistToMM"
        value1 = ACI_TransDistToMM
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "ACI_ForceAutoFront"
        value1 = ACI_ForceAutoFront
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        'END ADDITIONAL KEYNAMES
        '-----------------------------------------------------------------------------


        'GROUP 3  ------------------Reinforcement Bar Length -Common-------------------------
        keyname = "RfBarLengthFormatFlags"

        ' All nine fields must stay in this order, because ReadCfgData and ReadDefaultValues read
        ' them back by position.
        ReDim objArray(8)
        objArray(0) = ProFlag
        objArray(1) = SlenUnits
        objArray(2) = DecM
        objArray(3) = DecCM
        objArray(4) = DecMM
        objArray(5) = TotlSame
        objArray(6) = TotlUnits
        objArray(7) = LeadFlag
        objArray(8) = TrailFlag
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, value1)
        keyname = "DclRfBarDigits"
        value1 = DclRfBarDigits
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        keyname = "DclRfBarDigitsB"
        value1 = DclRfBarDigitsB
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        keyname = "SlashLetter"
        value1 = SlashLetter
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        ' The diameter symbols live in the shared StatCommon key, which other parts of the program
        ' may also keep fields in.
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "StatCommon"
        ' The current DiamSymbol list is read first so that only field 1 changes. For example, a
        ' stored "a,b,c" with DiamLetter "x" becomes "a,x,c". A list with fewer than two fields
        ' makes the index fail and stops the save at L0.
        value1 = CType(My.Computer.Registry.GetValue(subKey, "DiamSymbol", ""), String)

        objArray = TextUtilities.GetSubStrings(value1, ",")
        objArray(1) = DiamLetter
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, "DiamSymbol", value1)
        ' The Br and D diameter symbols are single strings and are written directly.
        My.Computer.Registry.SetValue(subKey, "DiamSymbol-Br", DiamLetterBr)
        My.Computer.Registry.SetValue(subKey, "DiamSymbol-D", DiamLetterD)

        'GROUP 4  ------------------Reinforcement Bar Length -Hidden Items-------------------------

        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "ReinfData"
        ' subKey has just been switched back from StatCommon to ReinfData. Every remaining group
        ' before DefBarPage is written there.
        keyname = "RfBarUpperFlags"
        'calculation of UpperBits
        UpperBits = 0
        ' UpperBits is rebuilt as a bit sum from the four HiddenFlagN values. For example, flags 1
        ' and 3 set give 1, then 1 + 4 = 5, and no flags set leave 0.
        If HiddenFlag1 = "1" Then UpperBits = CStr(1)
        If HiddenFlag2 = "1" Then UpperBits = CStr(UpperBits + 2)
        If HiddenFlag3 = "1" Then UpperBits = CStr(UpperBits + 4)
        If HiddenFlag4 = "1" Then UpperBits = CStr(UpperBits + 8)

        ' The sum goes through UserFormat with 0 as the second argument, the same call used for
        ' the other numeric values written in this module, before it is stored as text.
        UpperBits = TextUtilities.UserFormat(UpperBits, 0)
        'end calculation of UpperBit

        ReDim objArray(4)
        ' The five fields follow the order ReadCfgData splits: HiddenFlag, CopyOnly, UpperBits,
        ' HiddenUpVal, HiddenInVal.
        objArray(0) = HiddenFlag
        objArray(1) = CopyOnly
        objArray(2) = UpperBits
        objArray(3) = HiddenUpVal
        objArray(4) = HiddenInVal
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        ReDim objArray(1)
        objArray(0) = HiddenWildUp
        objArray(1) = HiddenWildIn
        keyname = "RfHiddenWildcards"
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        ' The two-slot array from the previous ReDim is reused. Both slots are overwritten, so
        ' nothing from the first wildcard pair is carried over.
        objArray(0) = HiddenWildUpB
        objArray(1) = HiddenWildInB
        keyname = "RfHiddenWildcardsB"
        value1 = TextUtilities.Create_substring(objArray, item)

        My.Computer.Registry.SetValue(subKey, keyname, value1)

        'GROUP 5 ------------------- Separators and other symbols -------------------------------------

        keyname = "RfBarLenSeparator"
        ' The separators are written as plain strings, including any \U+ escape text they hold.
        value1 = RfBarLenSeparator
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        keyname = "T_RfBarLenSeparator"
        value1 = T_RfBarLenSeparator
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        keyname = "MultSymbol"
        value1 = MultSymbol
        My.Computer.Registry.SetValue(subKey, keyname, value1)


        'GROUP 6  ------------------Reinforcement Bar Length -Endings & Endblocks-------------------------
        keyname = "RfBarEndingFlags"
        ' The ending flags and the end-number flags are written as four-field lists in the same
        ' order ReadCfgData reads them.
        ReDim objArray(3)
        objArray(0) = DrawEndings
        objArray(1) = EndNumbers
        objArray(2) = EndLength
        objArray(3) = CommonBlock
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        'added 20.8.2003
        keyname = "RfBarEndNumFlags"
        ReDim objArray(3)
        objArray(0) = NumHeight
        objArray(1) = NumBoxFlag
        objArray(2) = NumBoxLength
        objArray(3) = NumBoxHeight
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Default\" & "GenReinf"
        keyname = "DefBarPage"
        ' DefPage is stored back as DefBarPage, the name ReadCfgData reads for the general options
        ' form.
        value1 = UserFormat(DefPage, 0)
        My.Computer.Registry.SetValue(subKey, keyname, value1)

        WriteCfgData = True
        Exit Function

L0:
        ' Reports the error number and text and returns False. Values already written before the
        ' error stay in the registry.
        MsgBox("Error (function WriteCfgData):" & Str(Err.Number) & Err.Description & "!", MsgBoxStyle.Critical, "Application Terminated")
        WriteCfgData = False
    End Function


#End Region

#Region "Function for DCL dialog GenssEditOptions"

    ''' <summary>
    ''' AutoLISP entry point for the edit options form. It works like RfBar_GeneralOptions but loads
    ''' with RfEdit_ReadCfgData.
    ''' </summary>
    <LispFunction("RfBar_EditOptions")> _
    Public Function RfBar_EditOptions(theArgs As ResultBuffer) As Integer
        HelpFileHwnd = 0
        VbRet = 0
        FirstTime = True
        TotPages = 8
        ' With 8 pages, PageBits = 2^8 - 1 = 255, so all eight edit groups are loaded.
        PageBits = (2 ^ TotPages) - 1

        ' When the read fails, Form1 is not shown and the function returns 0.
        If RfEdit_ReadCfgData(PageBits) = True Then
            Dim dia1 As New Form1()
            FirstTime = False
            Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(dia1)
        End If
        Return VbRet
    End Function

#End Region

#Region "Function RfEdit_ReadCfgData"

    ''' <summary>
    ''' Loads the edit settings from Configuration\GenReinf for the groups chosen in Bits: 1 update
    ''' flags, 2 length update, 4 Xnum flags, 8 paste, 16 reactors, 32 conflict warnings, 64 errors,
    ''' 128 math flags. The starting page is loaded whatever the mask. Returns False after any
    ''' runtime error.
    ''' </summary>
    Public Function RfEdit_ReadCfgData(ByVal Bits As Integer) As Boolean
        On Error GoTo L0

        Dim AppVersion As String
        Dim Value1, KeyName, subKey As String
        Dim ValX As Integer
        Dim objArray() As Object
        Dim item As String

        AppVersion = GetKeyVersion()

        ' Every edit group is read from this single key. Only the starting page comes from the
        ' Default branch.
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "GenReinf"

        If (Bits And 1) = 1 Then
            'GROUP 1 --- GenUpdatesFlags ---------------------------
            KeyName = "RfBarDwgUpdate"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarDwgUpdate = Value1
            ' RfBarDwgUpdate packs two flags into one value. "1" gives same=1 and ask=1, "2" gives
            ' same=1 and ask=0, "-1" gives same=0 and ask=1, and "0" gives both 0. Any other
            ' value, including a missing "", gives both "1". RfEdit_WriteCfgData builds the
            ' inverse.
            If RfBarDwgUpdate = "0" Or RfBarDwgUpdate = "-1" Then
                EdUpdSame = "0"
            Else
                EdUpdSame = "1"
            End If
            If RfBarDwgUpdate = "0" Or RfBarDwgUpdate = "2" Then
                UpdSameAsk = "0"
            Else
                UpdSameAsk = "1"
            End If


            KeyName = "RfBarTableUpdate"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarTableUpdate = Value1
            ' RfBarTableUpdate uses the same four-value encoding for the table flags EdUpdTable
            ' and UpdTableAsk.
            If RfBarTableUpdate = "0" Or RfBarTableUpdate = "-1" Then
                EdUpdTable = "0"
            Else
                EdUpdTable = "1"
            End If
            If RfBarTableUpdate = "0" Or RfBarTableUpdate = "2" Then
                UpdTableAsk = "0"
            Else
                UpdTableAsk = "1"
            End If

        End If
        If (Bits And 2) = 2 Then
            'GROUP 2 --------------- Update Reinforcement Length  ----------------------
            KeyName = "UpdateBar_Flags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")

            item = ","
            ' UpdateBar_Flags must hold five comma-separated fields. Fewer make an index fail and
            ' end the read at L0, whose message includes the KeyName being processed.
            objArray = TextUtilities.GetSubStrings(Value1, item)
            UpdFlag = objArray(0)
            UpdQuestion = objArray(1)
            UpdMoveSlen = objArray(2)
            UpdMoveBlock = objArray(3)
            UpdSlenFormat = objArray(4)

            'FLAG rfgUpdating has to trigger whether changed length to be propagated in other symmetrical reinforcements
            KeyName = "RfBarMirrorUpdFlag"
            ' RfBarMirrorUpdFlag is a single string flag read without splitting.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfBarMirrorUpdFlag = Value1

        End If
        If (Bits And 4) = 4 Then
            'GROUP 3 --------------- Xnum Flags --------------------------------------

            KeyName = "XnumCheckFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' XnumCheckFlags is a pair: field 0 goes to CheckConflict and field 1 to
            ' CheckExisting.
            objArray = TextUtilities.GetSubStrings(Value1, item)
            CheckConflict = objArray(0)
            CheckExisting = objArray(1)

            KeyName = "XnumDwgUpdate"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            XnumDwgUpdate = Value1

            KeyName = "XnumUpdateFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' Only bit 1 of XnumUpdateFlags is exposed, as XnumUpdateQuestion. For example, a
            ' stored 5 gives "1" and a stored 4 gives "0". The write function keeps the other
            ' bits.
            ValX = Val(Value1)
            If ((ValX And 1) = 1) Then
                XnumUpdateQuestion = "1"
            Else
                XnumUpdateQuestion = "0"
            End If

            KeyName = "XnumUpdateTypes"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' XnumUpdateTypes is a pair, a bit value followed by a flag. The default is "31,1".
            objArray = TextUtilities.GetSubStrings(Value1, item)

            XnumUpdateBits = objArray(0)
            XnumUpdateFull = objArray(1)


        End If

        If (Bits And 8) = 8 Then
            'GROUP 4 --------------- RfBarPasteFlags   --------------------------------

            KeyName = "RfBarPasteFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' RfBarPasteFlags holds three fields in the order renumber, same and check.
            objArray = TextUtilities.GetSubStrings(Value1, item)

            PasteRenumber = objArray(0)
            PasteSame = objArray(1)
            PasteCheck = objArray(2)

        End If

        If (Bits And 16) = 16 Then
            'GROUP 5 --------------- Associative Reactors --------------------------------

            'Flag UseReactors in ReinfEdit.ini. Determines if the apropriate reactor should be attached to the new block
            KeyName = "UseReactors"
            ' UseReactors and RfPolyEraseFlag are single string flags.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            UseReactors = Value1

            KeyName = "RfPolyEraseFlag"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            RfPolyEraseFlag = Value1


            KeyName = "RfBarReactorFlags"
            'Value1 RfReactUpdFlags in rfedit.ini. 
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' RfBarReactorFlags is a pair: field 0 goes to ReactEditUpdFlag and field 1 to
            ' ReactUpdItemsFlag.
            objArray = TextUtilities.GetSubStrings(Value1, item)


            'one bit field for enabling Edit Updating.

            ReactEditUpdFlag = objArray(0)
            'Remarks
            'bit1 is for MathBits
            ReactUpdItemsFlag = objArray(1)

            KeyName = "RfBarLengthReactorFlags"
            'Value1 RfLenUpdatesFlags in rfedit.ini
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' RfBarLengthReactorFlags holds three fields. The defaults are "1,15,7", so
            ' ReactSlenBits gets "15" and ReactTotLenBits gets "7".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            ReactLenFlag = objArray(0)
            ReactSlenBits = objArray(1)
            ReactTotLenBits = objArray(2)


            KeyName = "RfReactUpdateFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' RfReactUpdateFlags is a pair of ask flag and ask bits. The default is "1,15".
            objArray = TextUtilities.GetSubStrings(Value1, item)

            'one bit field for enabling to update values either silently or with request
            ReactAskFlag = objArray(0)
            'one bit field for questioning :length-quantity, bent-details, angles-details, base point. 
            ReactAskBits = objArray(1)

        End If

        If (Bits And 32) = 32 Then
            'GROUP 6 --------------- Reinforcement Conflict Warnings ---------------------

            KeyName = "RfBarWarnings"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' RfBarWarnings is a bit sum spread into five flags, bit 1 to RfBarWarn1 up to bit 16
            ' to RfBarWarn5. A missing value gives Val("") = 0, so all five become "0".
            ValX = Val(Value1)
            If ((ValX And 1) = 1) Then
                RfBarWarn1 = "1"
            Else
                RfBarWarn1 = "0"
            End If
            If ((ValX And 2) = 2) Then
                RfBarWarn2 = "1"
            Else
                RfBarWarn2 = "0"
            End If
            If ((ValX And 4) = 4) Then
                RfBarWarn3 = "1"
            Else
                RfBarWarn3 = "0"
            End If
            If ((ValX And 8) = 8) Then
                RfBarWarn4 = "1"
            Else
                RfBarWarn4 = "0"
            End If
            If ((ValX And 16) = 16) Then
                RfBarWarn5 = "1"
            Else
                RfBarWarn5 = "0"
            End If



            'FLAG Controls the update behavior for the numbers in case of reinforcement stretch
            KeyName = "XrecConflictAlertFlag"
            ' XrecConflictAlertFlag is read as a single string with no splitting.
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            XrecConflictAlertFlag = Value1
        End If

        If (Bits And 64) = 64 Then
            'GROUP 7 --------------- Reinforcement Errors-Warnings---------------------
            'FLAG Controls the behavior in case of Error or Warns
            '--------------------------------------------------
            'bit1=1 : flag value for control of dimensional Error at Analysis COMMON
            '-------------------------------------------------
            'bit1=1 : flag value for control of dimensional Error (internal dims) in Reinf
            '-------------------------------------------------
            'bit3=1 : flag value for control of Slen direction
            '-------------------------------------------------
            'bit4=1 : flag value for control of Slen2(quantity,position) direction
            '-------------------------------------------------

            KeyName = "RfBarErrorFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' RfBarErrorFlags holds four fields in the order dimension, inner dimension, Slen and
            ' Slen2.
            objArray = TextUtilities.GetSubStrings(Value1, item)
            ErrDimFlag = objArray(0)
            ErrInDimFlag = objArray(1)
            ErrSlenFlag = objArray(2)
            ErrSlen2Flag = objArray(3)

            'FLAG Controls the behavior in case of Conlift warnings in length or cumulation
            KeyName = "RfBarItemsConflictFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            item = ","
            ' RfBarItemsConflictFlags holds three fields: warn, correction and tolerance.
            objArray = TextUtilities.GetSubStrings(Value1, item)

            ItemsConfWarn = objArray(0)
            ItemsConfCorrection = objArray(1)
            ItemsConfTol = objArray(2)


        End If
        If (Bits And 128) = 128 Then
            'GROUP 8 --------------- Math Flags---------------------------------------
            'bit1 controls the by default using of math expressions for length Modification
            'bit2 indicates the behavior of the program to ask the user for saving the length
            'bit3 indicates the behavior of the program to report or not about the Modification

            KeyName = "RfBarMathFlags"
            Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
            ' RfBarMathFlags uses bits 1, 2 and 4 for MathBitFlag, MathBitQuestion and
            ' MathBitInform. For example, a stored 5 gives "1", "0", "1".
            ValX = Val(Value1)     '       and with 1 =>value bit1
            If ((ValX And 1) = 1) Then
                MathBitFlag = "1"
            Else
                MathBitFlag = "0"
            End If
            If ((ValX And 2) = 2) Then
                MathBitQuestion = "1"
            Else
                MathBitQuestion = "0"
            End If
            If ((ValX And 4) = 4) Then
                MathBitInform = "1"
            Else
                MathBitInform = "0"
            End If
        End If

        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Default\GenReinf"
        ' The edit form's starting page is stored as DefPage. It shares the DefPage variable with
        ' the general options form, but under a different value name.
        KeyName = "DefPage"
        Value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")
        DefPage = Val(Value1)

        ' As in ReadCfgData, DefResetOption is forced to "1" on every successful read.
        DefResetOption = "1"
        RfEdit_ReadCfgData = True
        Exit Function

L0:
        ' The message includes the current KeyName, so the failing value can be identified. A
        ' failure before any KeyName is set shows an empty name.
        MsgBox("Error (function RfEdit_ReadCfgData): " & Str(Err.Number) & " - " & Err.Description & " (" & KeyName & ")!", MsgBoxStyle.Critical, "Application Terminated")
        RfEdit_ReadCfgData = False
    End Function


#End Region

#Region "Function RfEdit_ReadDefaultValues"

    ''' <summary>
    ''' Fills the edit variables with built-in values for the groups chosen in Bits, using the same
    ''' bit numbering as RfEdit_ReadCfgData. It only assigns variables and does not write to the
    ''' registry.
    ''' </summary>
    Public Sub RfEdit_ReadDefaultValues(ByVal Bits As Integer)
        Dim Value1 As String
        Dim objArray() As Object
        Dim item As String
        Dim ValX As Integer


        If (Bits And 1) = 1 Then
            'GROUP 1 --- GenUpdatesFlags ---------------------------
            Value1 = "1"
            ' "1" decodes to EdUpdSame "1" and UpdSameAsk "1" through the same four-value rule
            ' used in RfEdit_ReadCfgData.
            RfBarDwgUpdate = Value1
            If RfBarDwgUpdate = "0" Or RfBarDwgUpdate = "-1" Then
                EdUpdSame = "0"
            Else
                EdUpdSame = "1"
            End If
            If RfBarDwgUpdate = "0" Or RfBarDwgUpdate = "2" Then
                UpdSameAsk = "0"
            Else
                UpdSameAsk = "1"
            End If

            Value1 = "1"
            ' The table default is also "1", giving EdUpdTable "1" and UpdTableAsk "1".
            RfBarTableUpdate = Value1
            If RfBarTableUpdate = "0" Or RfBarTableUpdate = "-1" Then
                EdUpdTable = "0"
            Else
                EdUpdTable = "1"
            End If
            If RfBarTableUpdate = "0" Or RfBarTableUpdate = "2" Then
                UpdTableAsk = "0"
            Else
                UpdTableAsk = "1"
            End If

        End If
        If (Bits And 2) = 2 Then
            'GROUP 2 --------------- Update Reinforcement Length  ----------------------
            Value1 = "1,1,1,1,1"
            item = ","
            ' All five length-update flags default to "1".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            UpdFlag = objArray(0)
            UpdQuestion = objArray(1)
            UpdMoveSlen = objArray(2)
            UpdMoveBlock = objArray(3)
            UpdSlenFormat = objArray(4)

            'FLAG rfgUpdating has to trigger whether changed length to be propagated in other symmetrical reinforcements
            Value1 = "1"
            RfBarMirrorUpdFlag = Value1

        End If
        If (Bits And 4) = 4 Then
            'GROUP 3 --------------- Xnum Flags --------------------------------------
            Value1 = "1,1"
            item = ","
            objArray = TextUtilities.GetSubStrings(Value1, item)
            CheckConflict = objArray(0)
            CheckExisting = objArray(1)

            Value1 = "1"
            XnumDwgUpdate = Value1
            Value1 = "1"
            ' ValX = 1 has bit 1 set, so XnumUpdateQuestion defaults to "1".
            ValX = Val(Value1)
            If ((ValX And 1) = 1) Then
                XnumUpdateQuestion = "1"
            Else
                XnumUpdateQuestion = "0"
            End If

            Value1 = "31,1"
            item = ","
            ' XnumUpdateBits defaults to "31" and XnumUpdateFull to "1".
            objArray = TextUtilities.GetSubStrings(Value1, item)

            XnumUpdateBits = objArray(0)
            XnumUpdateFull = objArray(1)

        End If
        If (Bits And 8) = 8 Then
            'GROUP 4 --------------- RfBarPasteFlags   --------------------------------
            Value1 = "1,1,1"
            item = ","
            ' All three paste flags default to "1".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            PasteRenumber = objArray(0)
            PasteSame = objArray(1)
            PasteCheck = objArray(2)
        End If
        If (Bits And 16) = 16 Then
            'GROUP 5 --------------- Associative Reactors --------------------------------
            'Flag UseReactors in ReinfEdit.ini. Determines if the apropriate reactor should be attached to the new block
            Value1 = "1"
            ' The reactor defaults switch reactors on and set RfPolyEraseFlag to "1".
            UseReactors = Value1

            Value1 = "1"
            RfPolyEraseFlag = Value1

            'Value1 RfReactUpdFlags in rfedit.ini.
            Value1 = "1,1"
            item = ","
            objArray = TextUtilities.GetSubStrings(Value1, item)
            'one bit field for enabling Edit Updating.
            ReactEditUpdFlag = objArray(0)
            'Remarks
            'bit1 is for MathBits
            ReactUpdItemsFlag = objArray(1)

            'bit1 is for Length Lock bits. 
            'bit2 is for frontend total length Updating.
            'bit3 is for frontend total length lock bits
            Value1 = "1,15,7"
            'Value1 RfLenUpdatesFlags in rfedit.ini
            item = ","
            ' "1,15,7" gives ReactLenFlag "1", ReactSlenBits "15" and ReactTotLenBits "7".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            ReactLenFlag = objArray(0)
            ReactSlenBits = objArray(1)
            ReactTotLenBits = objArray(2)


            Value1 = "1,15"
            item = ","
            ' "1,15" gives ReactAskFlag "1" and ReactAskBits "15".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            'one bit field for enabling to update values either silently or with request
            ReactAskFlag = objArray(0)
            'one bit field for questioning :length-quantity, bent-details, angles-details, base point. 
            ReactAskBits = objArray(1)
        End If

        If (Bits And 32) = 32 Then
            'GROUP 6 --------------- Reinforcement Conflict Warnings ---------------------
            'FLAG Controls Reinforcement Length change warning 
            '--------------------------------------------------
            'bit1=1 : flag value for write layer information to Reinf Entity LAYER attribute
            '-------------------------------------------------
            'bit2=1 : flag value for Control of Bar altering its position 
            '-------------------------------------------------
            'bit4=1 : flag value for Control of Bar height comparing to neighbour Tables
            '-------------------------------------------------
            'bit5=1 : flag value for control of Bar depth conflict with neighbour Reinfs
            '-------------------------------------------------
            '-------------------------------------------------

            Value1 = "23"
            ' 23 = 16 + 4 + 2 + 1, so RfBarWarn1, 2, 3 and 5 become "1" and RfBarWarn4 becomes
            ' "0".
            ValX = Val(Value1)
            If ((ValX And 1) = 1) Then
                RfBarWarn1 = "1"
            Else
                RfBarWarn1 = "0"
            End If
            If ((ValX And 2) = 2) Then
                RfBarWarn2 = "1"
            Else
                RfBarWarn2 = "0"
            End If
            If ((ValX And 4) = 4) Then
                RfBarWarn3 = "1"
            Else
                RfBarWarn3 = "0"
            End If
            If ((ValX And 8) = 8) Then
                RfBarWarn4 = "1"
            Else
                RfBarWarn4 = "0"
            End If
            If ((ValX And 16) = 16) Then
                RfBarWarn5 = "1"
            Else
                RfBarWarn5 = "0"
            End If


            'FLAG Controls the update behavior for the numbers in case of reinforcement stretch
            Value1 = "1"
            ' XrecConflictAlertFlag defaults to "1".
            XrecConflictAlertFlag = Value1
        End If
        If (Bits And 64) = 64 Then
            'GROUP 7 --------------- Reinforcement Errors-Warnings---------------------
            'FLAG Controls the behavior in case of Error or Warns
            '--------------------------------------------------
            'bit1=1 : flag value for control of dimensional Error at Analysis COMMON
            '-------------------------------------------------
            'bit1=1 : flag value for control of dimensional Error (internal dims) in Reinf
            '-------------------------------------------------
            'bit3=1 : flag value for control of Slen direction
            '-------------------------------------------------
            'bit4=1 : flag value for control of Slen2(quantity,position) direction
            '-------------------------------------------------

            Value1 = "1,0,1,1"
            item = ","
            ' "1,0,1,1" leaves only ErrInDimFlag off.
            objArray = TextUtilities.GetSubStrings(Value1, item)
            ErrDimFlag = objArray(0)
            ErrInDimFlag = objArray(1)
            ErrSlenFlag = objArray(2)
            ErrSlen2Flag = objArray(3)

            'FLAG Controls the behavior in case of Conlift warnings in length or cumulation
            Value1 = "1,1,0"
            item = ","
            ' "1,1,0" turns on the warning and correction flags and sets ItemsConfTol to "0".
            objArray = TextUtilities.GetSubStrings(Value1, item)
            ItemsConfWarn = objArray(0)
            ItemsConfCorrection = objArray(1)
            ItemsConfTol = objArray(2)


        End If
        If (Bits And 128) = 128 Then
            'GROUP 8 --------------- Math Flags---------------------------------------
            'bit1 controls the by default using of math expressions for length Modification
            'bit2 indicates the behavior of the program to ask the user for saving the length
            'bit3 indicates the behavior of the program to report or not about the Modification
            Value1 = "7"
            ' 7 = 4 + 2 + 1, so all three math flags default to "1".
            ValX = Val(Value1)     '       and with 1 =>value bit1
            If ((ValX And 1) = 1) Then
                MathBitFlag = "1"
            Else
                MathBitFlag = "0"
            End If
            If ((ValX And 2) = 2) Then
                MathBitQuestion = "1"
            Else
                MathBitQuestion = "0"
            End If
            If ((ValX And 4) = 4) Then
                MathBitInform = "1"
            Else
                MathBitInform = "0"
            End If
        End If

    End Sub

#End Region

#Region "Function RfEdit_WriteCfgData"


    ''' <summary>
    ''' Saves every edit group, with no mask, to Configuration\GenReinf, plus the starting page.
    ''' Packed values are rebuilt from the separate flags so that RfEdit_ReadCfgData decodes them
    ''' back to the same flags. Returns False after a runtime error, with earlier writes kept.
    ''' </summary>
    Public Function RfEdit_WriteCfgData() As Boolean
        On Error GoTo L0

        Dim AppVersion As String
        Dim Value1, keyname, subKey As String
        Dim objArray() As String
        Dim item As String
        Dim ValX As Integer

        item = ","


        AppVersion = GetKeyVersion()

        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Configuration\" & "GenReinf"
        keyname = "RfBarDwgUpdate"
        ' Builds the inverse of the read decoding. same=1 and ask=1 give "1", same=1 and ask=0
        ' give "2", same=0 and ask=1 give "-1", and both 0 give "0".
        If EdUpdSame = "1" Then
            If UpdSameAsk = "1" Then
                Value1 = "1"
            Else
                Value1 = "2"
            End If
        Else
            If UpdSameAsk = "1" Then
                Value1 = "-1"
            Else
                Value1 = "0"
            End If

        End If

        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "RfBarTableUpdate"
        ' RfBarTableUpdate is encoded the same way from EdUpdTable and UpdTableAsk.
        If EdUpdTable = "1" Then
            If UpdTableAsk = "1" Then
                Value1 = "1"
            Else
                Value1 = "2"
            End If
        Else
            If UpdTableAsk = "1" Then
                Value1 = "-1"
            Else
                Value1 = "0"
            End If

        End If
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "UpdateBar_Flags"
        ' The five length-update flags are joined in the order RfEdit_ReadCfgData splits them.
        ReDim objArray(4)
        objArray(0) = UpdFlag
        objArray(1) = UpdQuestion
        objArray(2) = UpdMoveSlen
        objArray(3) = UpdMoveBlock
        objArray(4) = UpdSlenFormat

        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "RfBarMirrorUpdFlag"
        Value1 = RfBarMirrorUpdFlag
        My.Computer.Registry.SetValue(subKey, keyname, Value1)


        'GROUP 3 Xnum Flags 

        keyname = "XnumCheckFlags"
        ' XnumCheckFlags is written as the two-field list conflict, existing.
        ReDim objArray(1)
        objArray(0) = CheckConflict
        objArray(1) = CheckExisting
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "XnumDwgUpdate"
        Value1 = XnumDwgUpdate
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "XnumUpdateFlags"
        ' The current stored value is read back so that only bit 1 changes and any other bits are
        ' kept. For example, a stored 5 with XnumUpdateQuestion "0" becomes 4, and a stored 4 with
        ' "1" becomes 5.
        Value1 = My.Computer.Registry.GetValue(subKey, keyname, "")
        ValX = Val(Value1)
        If ((ValX And 1) = 1) Then
            If XnumUpdateQuestion = "0" Then ValX = ValX - 1
        Else
            If XnumUpdateQuestion = "1" Then ValX = ValX + 1
        End If

        ' The adjusted number passes through UserFormat with 0 as the second argument before it is
        ' stored as text.
        Value1 = UserFormat(ValX, 0)

        My.Computer.Registry.SetValue(subKey, keyname, Value1)


        keyname = "XnumUpdateTypes"
        ReDim objArray(1)
        ' XnumUpdateTypes is written as the pair bits, full.
        objArray(0) = XnumUpdateBits
        objArray(1) = XnumUpdateFull
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        'GROUP 4 RfBarPasteFlags 
        keyname = "RfBarPasteFlags"
        ' The paste flags are written as the three-field list renumber, same, check.
        ReDim objArray(2)
        objArray(0) = PasteRenumber
        objArray(1) = PasteSame
        objArray(2) = PasteCheck
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        'GROUP 5 Associatives 

        'Flag UseReactors in ReinfEdit.ini. Determines if the apropriate reactor should be attached to the new block
        keyname = "UseReactors"
        ' UseReactors and RfPolyEraseFlag are written as single strings.
        Value1 = UseReactors
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "RfPolyEraseFlag"
        Value1 = RfPolyEraseFlag
        My.Computer.Registry.SetValue(subKey, keyname, Value1)


        keyname = "RfBarReactorFlags"
        'Value1 RfReactUpdFlags in rfedit.ini. 

        ReDim objArray(1)
        ' The reactor flags pair is written in the order edit-update, then update-items.
        objArray(0) = ReactEditUpdFlag
        objArray(1) = ReactUpdItemsFlag
        'one bit field for enabling Edit Updating.
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)


        'RfBarLengthReactorFlags
        keyname = "RfBarLengthReactorFlags"
        ReDim objArray(2)
        ' The length reactor flags are written in the order flag, Slen bits, total-length bits.
        objArray(0) = ReactLenFlag
        objArray(1) = ReactSlenBits
        objArray(2) = ReactTotLenBits
        'Value1 RfLenUpdatesFlags in rfedit.ini
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "RfReactUpdateFlags"
        ReDim objArray(1)
        ' The ask flag comes first, then the ask bits, matching the read order.
        objArray(0) = ReactAskFlag
        objArray(1) = ReactAskBits
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        'GROUP 6 Conflicts 

        keyname = "RfBarWarnings"
        ' The five warning flags are summed back into one bit value. For example, Warn1, 2, 3 and
        ' 5 set give 1+2+4+16 = 23. Bits above 16 are not carried over.
        ValX = 0
        If RfBarWarn1 = "1" Then ValX = ValX + 1
        If RfBarWarn2 = "1" Then ValX = ValX + 2
        If RfBarWarn3 = "1" Then ValX = ValX + 4
        If RfBarWarn4 = "1" Then ValX = ValX + 8
        If RfBarWarn5 = "1" Then ValX = ValX + 16
        Value1 = UserFormat(ValX, 0)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)


        ' XrecConflictAlertFlag is written as a single string.
        keyname = "XrecConflictAlertFlag"
        Value1 = XrecConflictAlertFlag
        My.Computer.Registry.SetValue(subKey, keyname, Value1)
        'GROUP 7 Errors 
        keyname = "RfBarErrorFlags"
        ' The four error flags are written in the order RfEdit_ReadCfgData splits them.
        ReDim objArray(3)
        objArray(0) = ErrDimFlag
        objArray(1) = ErrInDimFlag
        objArray(2) = ErrSlenFlag
        objArray(3) = ErrSlen2Flag
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        keyname = "RfBarItemsConflictFlags"
        ' The items-conflict values are written as warn, correction, tolerance.
        ReDim objArray(2)
        objArray(0) = ItemsConfWarn
        objArray(1) = ItemsConfCorrection
        objArray(2) = ItemsConfTol
        Value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)
        'GROUP 8 Maths 
        keyname = "RfBarMathFlags"
        ' The math flags are summed as bits 1, 2 and 4. For example, only MathBitFlag and
        ' MathBitInform set give 5.
        ValX = 0
        If MathBitFlag = "1" Then ValX = ValX + 1
        If MathBitQuestion = "1" Then ValX = ValX + 2
        If MathBitInform = "1" Then ValX = ValX + 4
        Value1 = UserFormat(ValX, 0)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" & AppVersion & "\Default\GenReinf"
        keyname = "DefPage"
        ' DefPage is stored under the edit form's value name, DefPage, in the Default branch.
        Value1 = UserFormat(DefPage, 0)
        My.Computer.Registry.SetValue(subKey, keyname, Value1)

        RfEdit_WriteCfgData = True
        Exit Function
L0:
        ' Shows the error and returns False. Values written before the error stay in the registry.
        MsgBox("Error (function RfEdit_WriteCfgData):" & Str(Err.Number) & Err.Description & "!", MsgBoxStyle.Critical, "Application Terminated")
        RfEdit_WriteCfgData = False
    End Function


#End Region

#Region "Function ReadRtConvFlags"

    ''' <summary>
    ''' Loads the four type-conversion flags from the single RfTypeConvertFlags value. Returns False
    ''' after a runtime error, including when the value has fewer than four fields.
    ''' </summary>
    Public Function ReadRtConvFlags() As Boolean
        On Error GoTo L0
        Dim AppVersion As String
        Dim subKey, KeyName, value1 As String
        Dim objArray As Object
        Dim item As String


        AppVersion = GetKeyVersion()
        value1 = ""

        ' Uses the same Configuration\GenReinf key as the edit options.
        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" + AppVersion + "\Configuration\GenReinf"

        KeyName = "RfTypeConvertFlags"
        value1 = My.Computer.Registry.GetValue(subKey, KeyName, "")

        item = ","
        ' The list is read by position: erase lengths, hide total length, erase extension
        ' dimension, draw leader.
        objArray = TextUtilities.GetSubStrings(value1, item)

        EraseSlengths = objArray(0)
        HideTotlen = objArray(1)
        EraseExtdim = objArray(2)
        DrawLeader = objArray(3)

        ReadRtConvFlags = True
        Exit Function
L0:
        ' The message box reports the error, and False makes RfType_ConvertOptions skip its form.
        MsgBox("Error: " & Str(Err.Number) & " - " & Err.Description & "!", MsgBoxStyle.Critical, "Application Terminated")
        ReadRtConvFlags = False
    End Function

#End Region

#Region "Function WriteRtConvFlags"
    ''' <summary>
    ''' Writes the four conversion flags back as one comma-separated value, in the order
    ''' ReadRtConvFlags reads them.
    ''' </summary>
    Public Function WriteRtConvFlags() As Boolean
        On Error GoTo L0
        Dim AppVersion As String
        Dim subKey, KeyName, value1 As String
        Dim objArray() As String
        Dim item As String

        AppVersion = GetKeyVersion()
        value1 = ""

        subKey = "HKEY_CURRENT_USER\Software\BelsaFen\" + AppVersion + "\Configuration\GenReinf"

        KeyName = "RfTypeConvertFlags"

        ' Index order must match ReadRtConvFlags, because the flags are read back by position
        ' only.
        ReDim objArray(3)
        objArray(0) = EraseSlengths
        objArray(1) = HideTotlen
        objArray(2) = EraseExtdim
        objArray(3) = DrawLeader
        item = ","
        value1 = TextUtilities.Create_substring(objArray, item)
        My.Computer.Registry.SetValue(subKey, KeyName, value1)

        WriteRtConvFlags = True
        Exit Function
L0:
        ' Shows the error and returns False.
        MsgBox("Error: " & Str(Err.Number) & " - " & Err.Description & "!", MsgBoxStyle.Critical, "Application Terminated")
        WriteRtConvFlags = False
    End Function
#End Region

#Region "Function for DCL  RfType_ConvertOptions"

    ''' <summary>
    ''' AutoLISP entry point that loads the conversion flags and shows the RtConvOptions form. It
    ''' does not touch FirstTime or the page mask.
    ''' </summary>
    <LispFunction("RfType_ConvertOptions")> _
    Public Function RfType_ConvertOptions(theArgs As ResultBuffer) As Integer
        HelpFileHwnd = 0
        VbRet = 0
        ' If the flags cannot be read, the form is skipped and VbRet stays 0.
        If ReadRtConvFlags() = True Then

            Dim dia1 As New RtConvOptions()
            Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(dia1)
        End If
        Return VbRet
    End Function
#End Region


#Region "Function for DCL  CheckItems_Report"

    ''' <summary>
    ''' AutoLISP entry point that loads Report.txt from the application data folder into the Xnums
    ''' arrays and shows FormReport1. It returns 1 whether or not the file was read.
    ''' </summary>
    <LispFunction("CheckItems_Report")> _
    Public Function CheckItems_Report(theArgs As ResultBuffer) As Integer
        Dim F As FormReport1


        ' The literal is passed to a ByRef parameter, so the full path that ReadTempFile builds
        ' does not reach this caller.
        If ReadTempFile("Report.txt") = True Then
            F = New FormReport1()
            Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(F)
        End If

        ' The return value is fixed at 1, so a Lisp caller cannot tell from it whether the report
        ' was shown.
        Return 1
    End Function
#End Region

#Region "Function ReadTempFile"

    ''' <summary>
    ''' Reads a temporary report file line by line into five arrays chosen by each line's first
    ''' character, then deletes the file. Fname is rewritten in place to the full path under the
    ''' folder from GetKeyAppDataPath.
    ''' </summary>
    Public Function ReadTempFile(ByRef Fname As String) As Boolean
        Dim Key As String
        Dim Pos As Integer
        Dim Rline As String

        Dim appPath As String
        appPath = GetKeyAppDataPath()
        Fname = appPath + "\" + Fname

        ' From here on, errors do not jump anywhere. Err.Number is checked by hand after the open,
        ' and later errors inside the loop do not stop the function.
        On Error Resume Next

        ' The fixed file number 1 is used, so the file cannot be read while another open file
        ' holds that number.
        FileOpen(1, Fname, Microsoft.VisualBasic.OpenMode.Input, OpenAccess.Read, OpenShare.Default)
        ' Error 55 means file number 1 is already open. It is closed and the open is tried once
        ' more.
        If (Err.Number = 55) Then
            'The file is already open, so close it and try again
            FileClose(1)
            Err.Clear()
            On Error Resume Next
            FileOpen(1, Fname, Microsoft.VisualBasic.OpenMode.Input, OpenAccess.Read, OpenShare.Default)
        End If

        ' Any error still present after the retry, such as a missing file, shows the number and
        ' returns False before the arrays are touched.
        If (Err.Number <> 0) Then
            MsgBox("File Opening error: " & Str(Err.Number), MsgBoxStyle.Critical, Nothing)
            Return False
        End If

        ' Each array is reset to a single empty slot. That slot acts as the append position for
        ' the first matching line.
        ReDim Xnums0(0)
        Xnums0(0) = ""
        ReDim Xnums1(0)
        Xnums1(0) = ""
        ReDim Xnums2(0)
        Xnums2(0) = ""
        ReDim Xnums3(0)
        Xnums3(0) = ""
        ReDim Xnums4(0)
        Xnums4(0) = ""


        While Not EOF(1)

            Rline = LineInput(1)
            ' The first character selects the target array. Lines starting with anything other
            ' than 0 to 4, and empty lines, are skipped.
            Key = Left(Rline, 1)
            Select Case Key
                Case "0"
                    Pos = UBound(Xnums0)
                    ReDim Preserve Xnums0(Pos + 1)
                    ' The text from the third character on is stored in the current last slot, and
                    ' the array is then one slot longer. For example, "2 A12" stores "A12" in
                    ' Xnums2(0) and leaves UBound at 1 with an unassigned last slot. Each array
                    ' therefore holds one more slot than its number of lines.
                    Xnums0(Pos) = Mid(Rline, 3)
                Case "1"
                    Pos = UBound(Xnums1)
                    ReDim Preserve Xnums1(Pos + 1)
                    Xnums1(Pos) = Mid(Rline, 3)
                Case "2"
                    Pos = UBound(Xnums2)
                    ReDim Preserve Xnums2(Pos + 1)
                    Xnums2(Pos) = Mid(Rline, 3)
                Case "3"
                    Pos = UBound(Xnums3)
                    ReDim Preserve Xnums3(Pos + 1)
                    Xnums3(Pos) = Mid(Rline, 3)
                Case "4"
                    Pos = UBound(Xnums4)
                    ReDim Preserve Xnums4(Pos + 1)
                    Xnums4(Pos) = Mid(Rline, 3)
            End Select
        End While

        ' The file is closed before deletion, because Kill on a file still open would fail.
        FileClose(1)

        '' Delete the temporary file 
        On Error Resume Next
        ' The report file is deleted after reading. A failed delete only shows a warning and still
        ' counts as success.
        Kill(Fname)
        If (Err.Number <> 0) Then
            MsgBox("Cannot delete temporary file " & Fname, MsgBoxStyle.Exclamation, Nothing)
        End If


        ' True means the arrays hold the file's lines, even when the temporary file could not be
        ' deleted.
        Return True
    End Function

#End Region

End Module
