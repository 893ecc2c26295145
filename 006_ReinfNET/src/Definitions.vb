''' <summary>
''' Process-wide settings shared by every form and command of the add-in. A value set in one place
''' is seen everywhere else. Most settings are strings, and an unassigned string is Nothing, which
''' VB string comparisons treat as equal to "".
''' </summary>
Module Definitions
    ''Standard names of main steel bars
    ''They should be used only when we select "Autotext" option for automatic text insertion
    Public StandardText1 As String
    Public StandardText2 As String
    Public StandardText3 As String
    Public StandardText4 As String
    Public StandardText5 As String
    Public StandardText6 As String
    Public StandardText7 As String

    ''' <summary>
    ''' The B and D sets mirror StandardText1 to 7 with one field per name, so an eighth name needs
    ''' a new field in each of the three sets.
    ''' </summary>
    Public StandardText1B As String
    Public StandardText2B As String
    Public StandardText3B As String
    Public StandardText4B As String
    Public StandardText5B As String
    Public StandardText6B As String
    Public StandardText7B As String

    Public StandardText1D As String
    Public StandardText2D As String
    Public StandardText3D As String
    Public StandardText4D As String
    Public StandardText5D As String
    Public StandardText6D As String
    Public StandardText7D As String


    ''' <summary>
    ''' These arrays are Nothing until they are assigned or sized with ReDim. Indexing or reading
    ''' the length before that throws.
    ''' </summary>
    Public Xnums0() As String   'for main XRECORD
    Public Xnums1() As String   'secundary for XY pair 1
    Public Xnums2() As String   'secundary for XY pair 2
    Public Xnums3() As String   'secundary for XY pair 3
    Public Xnums4() As String   'this one is for the whole drawing

    ''' <summary>
    ''' The Integer fields start at 0 and FirstTime starts at False until code sets them.
    ''' </summary>
    Public TotPages As Integer
    Public PageBits As Integer
    Public HelpFileHwnd As Integer 'handle for help file
    Public VbRet As Integer
    Public FirstTime As Boolean
    Public DiaStat As Integer
    ''' <summary>
    ''' UserForm4 stores "0" or "1" in these three. When it loads, it treats any other value,
    ''' including Nothing, as ticked, so code reading them directly should test for "0" the same way
    ''' to agree with the dialog.
    ''' </summary>
    Public ACI_UseParentheses As String
    Public ACI_TransDistToMM As String
    Public ACI_ForceAutoFront As String
    Public DclRfBarDigits As String
    Public DclRfBarDigitsB As String
    Public UseQatarStandards As String

    Public SlashLetter As String 'slash letter for double checks
    Public DiamLetter As String  'letter for diameter 
    Public DiamLetterBr As String  'letter for diameter plus bracket for hz and vt bars
    Public DiamLetterD As String  'letter for diameter for Special Bars

    Public EdUpdSame As String  'tags for updating the same bar automatically or with prompt
    Public UpdSameAsk As String
    Public EdUpdTable As String  'tags for updating the same bar automatically or with prompt
    Public UpdTableAsk As String
    Public Wild1 As String    'tag for proceeding with operation (for wildcard selection)
    Public Wild2 As String    'tag for skipping operation (for wildcard selection)

    ''Global variables for Length Format and also for nr of digits in dcl file
    Public RfBarLengthFormatFlags As String
    Public ProFlag As String
    Public HiddenFlag As String

    Public RfBarTotlHoriz As String
    Public RfBarSlenHoriz As String
    Public TotLenPrefix As String
    Public TotLenSuffix As String
    Public RfBarSlenDir As String
    Public RfBarPoslenApplyFlag As String
    Public RfBarDwgUpdate As String
    Public RfBarTableUpdate As String
    Public RfBarAutoTxtFlags As String
    Public AutoTxtPos As String
    Public AutoTxtCase As String

    Public RfBarEndingFlags As String
    Public CommonBlock As String

    Public UpdFlag As String
    Public UpdQuestion As String
    Public UpdMoveSlen As String
    Public UpdMoveBlock As String
    Public UpdSlenFormat As String

    Public RfBarMirrorUpdFlag As String
    Public EraseSlengths As String
    Public HideTotlen As String
    Public EraseExtdim As String
    Public DrawLeader As String

    Public SlenUnits As String
    Public TotlSame As String
    Public TotlUnits As String
    Public LeadFlag As String
    Public TrailFlag As String
    Public DecM As String
    Public DecCM As String
    Public DecMM As String
    Public RfBarLenSeparator As String
    Public T_RfBarLenSeparator As String
    Public MultSymbol As String
    Public DrawEndings As String
    Public EndNumbers As String
    Public EndLength As String
    Public NumHeight As String
    Public NumBoxFlag As String
    Public NumBoxLength As String
    Public NumBoxHeight As String
    Public XnumUpdateBits As String
    Public XnumUpdateFull As String
    Public PasteRenumber As String
    Public PasteSame As String
    Public PasteCheck As String
    Public UseReactors As String
    Public RfPolyEraseFlag As String
    Public ReactEditUpdFlag As String
    Public ReactUpdItemsFlag As String
    Public ReactLenFlag As String
    Public ReactSlenBits As String
    Public ReactTotLenBits As String
    Public ReactAskFlag As String
    Public ReactAskBits As String
    Public RfBarWarn1 As String
    Public RfBarWarn2 As String
    Public RfBarWarn3 As String
    Public RfBarWarn4 As String
    Public RfBarWarn5 As String
    Public XrecConflictAlertFlag As String
    Public ErrDimFlag As String
    Public ErrInDimFlag As String
    Public ErrSlenFlag As String
    Public ErrSlen2Flag As String
    Public ItemsConfWarn As String
    Public ItemsConfCorrection As String
    Public ItemsConfTol As String
    Public MathBitFlag As String
    Public MathBitQuestion As String
    Public MathBitInform As String
    Public CheckConflict As String  'checks if an item doesn't swap page but only renumber
    Public CheckExisting As String
    Public XnumDwgUpdate As String
    Public XnumUpdateQuestion As String
    Public HiddenUpVal As String
    Public HiddenInVal As String
    Public HiddenFlag1 As String
    Public HiddenFlag2 As String
    Public HiddenFlag3 As String
    Public HiddenFlag4 As String
    Public HiddenWildUp As String
    Public HiddenWildIn As String
    Public HiddenWildUpB As String
    Public HiddenWildInB As String
    Public UpperBits As String
    Public CopyOnly As String
    Public RfBarUpperFlags As String
    Public NumBoxLengthFlags As String
    ''' <summary>
    ''' DefPage is one of the few numeric fields in this list. It starts at 0, while the string
    ''' settings around it start as Nothing.
    ''' </summary>
    Public DefPage As Integer
    Public DefResetOption As String


End Module
