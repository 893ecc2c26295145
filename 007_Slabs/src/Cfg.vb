' Holds the shared state of the slab commands and moves it between the registry, a temporary text
' file in the application data folder and the forms. VbaSlab, called from AutoLISP, reads a stored
' mode code, loads defaults with ReadDefValues, in edit modes overlays them with ReadEditTempFile,
' and then opens one of two forms. StartZoellner sets a registry path and opens another form.
' Values travel through the public fields here rather than as parameters, so each reader must run
' before the form that uses them. SaveDefaultValues writes defaults back to the registry and
' writes the temporary file.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Runtime
Imports System.Drawing

Public Module Cfg
    ''' <summary>
    ''' Record type for PlastTypeList and TempPtype; it is a value type, so assigning one copies all
    ''' seven fields.
    ''' </summary>
    Public Structure PlastTypes

        Public Ptype As Short
        Public AxLength As Double
        Public Blen As Double
        Public BmLength As Double
        Public Bheight As Double
        Public FilRad As Double
        Public Desc As String

    End Structure

#Region "VBA flags"
    ''' <summary>
    ''' Mode code loaded by ReadSlabRet and stored by SaveSlabRet; VbaSlab treats 10 as new-number
    ''' mode and 9 as the UserForm2 case, and CheckNumber also tests for 10.
    ''' </summary>
    Public VbaColRet As Integer

#End Region

    ''' <summary>
    ''' VB array bounds are upper indices, so these hold 15, 15, 31, 31 and 7 entries.
    ''' </summary>
    Public SlabNames(14) As String
    ''' <summary>
    ''' SaveDefaultValues reads SlabTypes(SlabIndex), so SlabIndex must stay within 0 to 14 when it
    ''' runs.
    ''' </summary>
    Public SlabTypes(14) As String
    Public RegValues(30) As String
    Public RegData(30) As String
    Public TempData(6) As String

    Public PtLeft(3) As Double
    Public PtRight(3) As Double
    Public SlabIndex As Integer
    Public MultipleDwg As Boolean
    Public NumStep As Integer
    Public GlobalInt As Integer
    ''' <summary>
    ''' Filled by ReadDefValues; when nothing is stored it is a one-element array holding an empty
    ''' string, and CheckNumber uses that empty first element as its "no numbers" test.
    ''' </summary>
    Public SlabNumList() As String
    Public SlabLettersList() As String
    Public SlabPictures(29) As Bitmap
    Public ZoelPictures(3) As Bitmap
    ''' <summary>
    ''' Slab number as it was loaded, kept so CheckNumber can tell whether the user changed it in
    ''' edit mode.
    ''' </summary>
    Public InitNumber As String
    Public FirstRun As Boolean
    Public WidthOnly As Boolean
    Public UseTType As Boolean
    Public SlabType As String
    Public HgtPrefix As String
    Public SlabNumber As String, SlabLetter As String, SlabHeight As String

    'These two are auto Lisp
    Public HelpFileHwnd As Integer
    Public VbRet As Integer
    Public SlabSelResult As Integer
    Public RenveriaRet As Integer

    'from Macro Shelf
    Public RenveriaTypeCreation As Boolean
    Public FirstTime As Boolean

    ''' <summary>
    ''' Matches the upper bound of RegValues and RegData.
    ''' </summary>
    Public Const RegItems As Integer = 30
    Public ufac As Double
    Public Xslab As Double
    Public Yslab As Double
    Public UcsDialog As Boolean
    Public ZregPath As String
    Public Const PreDefinedNum As Integer = 10
    Public PlastTypeList() As PlastTypes
    Public TempPtype As PlastTypes

    ''' <summary>
    ''' Reads SlabData.txt from the application data folder into the shared fields and deletes it,
    ''' returning False after showing a message on any open or read error.
    ''' </summary>
    Public Function ReadTempFile() As Boolean

        'Names of the files in the Settings folder in Application Data
        'Files use the same name as the configuration values
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        'Programmer note. There is a problem with file handling that IO.file does not ackowledge the existence
        'of the file in startup Settings folder. Therefore we use File.open
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim AppDataPath As String
        Dim SlabFileName As String
        Dim Buffer As String
        Dim OptionButtonn As Boolean

        AppDataPath = GetKeyAppDataPath()
        SlabFileName = AppDataPath + "\SlabData.txt"
        ' Open errors are inspected through Err.Number instead of jumping, so error 55 (file
        ' already open) can be handled by closing channel 1 and trying once more.
        On Error Resume Next
        FileOpen(1, SlabFileName, OpenMode.Input, OpenAccess.Read)
        If Err.Number <> 0 Then
            If Err.Number = 55 Then
                FileClose(1)
                Err.Clear()
                ' Just try again
                On Error Resume Next
                FileOpen(1, SlabFileName, OpenMode.Input, OpenAccess.Read)
                If Err.Number <> 0 Then
                    MsgBox("File Opening error: " & Str(Err.Number), vbCritical)
                    OptionButtonn = False
                    Return OptionButtonn
                End If
            Else
                MsgBox("File Opening error: " & Str(Err.Number), vbCritical)
                OptionButtonn = False
                Return OptionButtonn
            End If
        End If

        ' From here any read failure, such as a file with fewer lines than expected, goes to
        ' ErrHandler, which closes the channel and returns False.
        On Error GoTo ErrHandler

        ' Each value is stored as a label line followed by a value line; the first LineInput of
        ' every pair discards the label.
        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabLetter = Buffer

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabNumber = Buffer

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabHeight = Buffer

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabType = Buffer

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        If Buffer = "1" Then
            MultipleDwg = True
        Else
            MultipleDwg = False
        End If

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        NumStep = Buffer

        FileClose(1)
        ' The file is deleted after a successful read, so each written file is consumed once; a
        ' later call fails to open it and returns False. A failed delete only warns and still
        ' returns True.
        On Error Resume Next
        Kill(SlabFileName)
        If Err.Number <> 0 Then
            MsgBox("Cannot delete temporary file " & SlabFileName, vbExclamation)
        End If
        InitNumber = SlabNumber
        Return True

ErrHandler:
        MsgBox("File Reading error: " & Str(Err.Number), vbCritical)
        FileClose(1)
        OptionButtonn = False
        Return OptionButtonn
    End Function

    ''' <summary>
    ''' Same open, retry and delete scheme as ReadTempFile, but reads SlabEdit.txt in the order
    ''' WidthOnly, SlabLetter, SlabNumber, SlabHeight, SlabType, UseTType, the six pairs
    ''' SaveDefaultValues writes when Full is False.
    ''' </summary>
    Public Function ReadEditTempFile() As Boolean

        'Names of the files in the Settings folder in Application Data
        'Files use the same name as the configuration values
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        'Programmer note. There is a problem with file handling that IO.file does not ackowledge the existence
        'of the file in startup Settings folder. Therefore we use File.open
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim AppDataPath As String
        Dim SlabFileName As String
        Dim Buffer As String
        Dim OptionButtonn As Boolean

        AppDataPath = GetKeyAppDataPath()
        SlabFileName = AppDataPath + "\SlabEdit.txt"
        On Error Resume Next
        FileOpen(1, SlabFileName, OpenMode.Input, OpenAccess.Read)
        If Err.Number <> 0 Then
            If Err.Number = 55 Then
                FileClose(1)
                Err.Clear()
                ' Just try again
                On Error Resume Next
                FileOpen(1, SlabFileName, OpenMode.Input, OpenAccess.Read)
                If Err.Number <> 0 Then
                    MsgBox("File Opening error: " & Str(Err.Number), vbCritical)
                    OptionButtonn = False
                    Return OptionButtonn
                End If
            Else
                MsgBox("File Opening error: " & Str(Err.Number), vbCritical)
                OptionButtonn = False
                Return OptionButtonn
            End If
        End If

        On Error GoTo ErrHandler

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        WidthOnly = Buffer
        If Buffer = "1" Then
            WidthOnly = True
        Else
            WidthOnly = False
        End If

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabLetter = Buffer

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabNumber = Buffer
        ' Recording the loaded number here lets CheckNumber skip its duplicate check while the
        ' user keeps the original number.
        InitNumber = SlabNumber

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabHeight = Buffer

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        SlabType = Buffer
        ' Recomputed from the loaded type text so SlabIndex agrees with SlabType.
        SlabIndex = GetSlabIndex(SlabType)

        Buffer = LineInput(1)
        Buffer = LineInput(1)
        If Buffer = "1" Then
            UseTType = True
        Else
            UseTType = False
        End If

        FileClose(1)
        On Error Resume Next
        Kill(SlabFileName)
        If Err.Number <> 0 Then
            MsgBox("Cannot delete temporary file " & SlabFileName, vbExclamation)
        End If
        Return True

ErrHandler:
        MsgBox("File Reading error: " & Str(Err.Number), vbCritical)
        FileClose(1)
        OptionButtonn = False
        Return OptionButtonn
    End Function

    ''' <summary>
    ''' Loads the slab defaults from the registry into the shared fields and proposes the next slab
    ''' number; returns False after a message if any step raises an error.
    ''' </summary>
    Public Function ReadDefValues(ByVal Full As Boolean) As Boolean

        Dim VersionNumber As String
        Dim RegPath As String
        Dim RegValue As String
        Dim Strvals As String
        Dim Delims As String

        On Error GoTo ErrHandler
        ' Called first, before any registry value is read.
        Call DefineSlabNames()     ' from Macro Shelf

        VersionNumber = GetKeyVersion()

        ' Slab numbering is kept under the Configuration key; the other defaults come from the
        ' Default key further down.
        RegPath = "HKEY_CURRENT_USER\Software\BelsaFen\" + VersionNumber + "\Configuration\Slabs"

        'Beceause temps get deleted keep settings here
        ReDim SlabNumList(0)
        RegValue = "SlabNumList"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")
        If Strvals <> "" Then
            Delims = ","
            SlabNumList = GetSubStrings(Strvals, Delims)
            ' The last list entry drives the next number: a stored "3,7,12" splits into three
            ' items, "12" gives 12, and the line after turns it into UserFormat(13, 0).
            SlabNumber = Val(SlabNumList(UBound(SlabNumList)))
        Else
            SlabNumList(0) = ""
            SlabNumber = 0
        End If
        SlabNumber = UserFormat(SlabNumber + 1, 0)

        RegPath = "HKEY_CURRENT_USER\Software\BelsaFen\" + VersionNumber + "\Default\Slabs"

        RegValue = "SlabLettersList"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")
        Delims = ","
        ' No empty-string check here, unlike SlabNumList; whatever GetSubStrings returns for an
        ' empty value is stored.
        SlabLettersList = GetSubStrings(Strvals, Delims)

        RegValue = "SlabLetter"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")
        SlabLetter = Strvals

        RegValue = "SlabHeight"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")
        SlabHeight = Strvals

        RegValue = "SlabType"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")
        SlabType = Strvals

        RegValue = "WidthOnly"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")
        'session rules supersede
        If Strvals = "1" Then
            WidthOnly = True
        Else
            WidthOnly = False
        End If

        ' When Full is False, NumStep and MultipleDwg keep the values they already had.
        If Full Then
            NumStep = 1  'default step
            MultipleDwg = False
        End If

        SlabIndex = GetSlabIndex(SlabType)
        Return True
ErrHandler:
        MsgBox("Error:" & Err.Description, vbCritical)
        Return False
    End Function

    ''' <summary>
    ''' Writes the current defaults to the registry when SaveMode is 1, then always rewrites
    ''' SlabData.txt; the Full flag chooses which extra pairs go into the file.
    ''' </summary>
    Public Function SaveDefaultValues(ByVal SaveMode As Integer, ByVal Full As Boolean) As Boolean

        'will assume already read once

        'if savemode = 1
        '~~~~~~~~~~~~~~~

        'else
        '~~~~

        'do not save any. Just write temp file

        'Names of the files in the Settings folder in Application Data
        'Files use the same name as the configuration values
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        'Programmer note. There is a problem with file handling that IO.file does not ackowledge the existence
        'of the file in startup Settings folder. Therefore we use File.open
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim Temp As String
        Dim SlabFileName As String
        Dim AppDataPath As String
        Dim VersionNumber As String
        Dim RegValue As String
        Dim RegPath As String
        Dim i As Integer


        ' Any SaveMode other than 1 skips the registry and only writes the temporary file.
        If SaveMode = 1 Then

            VersionNumber = GetKeyVersion()
            RegPath = "HKEY_CURRENT_USER\Software\BelsaFen\" + VersionNumber + "\Default\Slabs"

            Temp = ""
            ' Joins the list with commas and no trailing comma, e.g. {"A","B","C"} becomes
            ' "A,B,C", the form ReadDefValues splits on ",".
            For i = LBound(SlabLettersList) To UBound(SlabLettersList)
                Temp += SlabLettersList(i)
                If (i < UBound(SlabLettersList)) Then
                    Temp += ","
                End If
            Next
            RegValue = "SlabLettersList"
            My.Computer.Registry.SetValue(RegPath, RegValue, Temp)

            Temp = SlabHeight
            RegValue = "SlabHeight"
            My.Computer.Registry.SetValue(RegPath, RegValue, Temp)

            Temp = SlabLetter
            RegValue = "SlabLetter"
            My.Computer.Registry.SetValue(RegPath, RegValue, Temp)

            ' SlabType is overwritten from SlabTypes(SlabIndex) before saving, so the index
            ' decides what is stored, and the temporary file below gets the same value.
            SlabType = SlabTypes(SlabIndex)
            Temp = SlabType
            RegValue = "SlabType"
            My.Computer.Registry.SetValue(RegPath, RegValue, Temp)

            If WidthOnly Then
                Temp = "1"
            Else
                Temp = "0"
            End If
            RegValue = "WidthOnly"
            My.Computer.Registry.SetValue(RegPath, RegValue, Temp)

        End If


        AppDataPath = GetKeyAppDataPath()
        SlabFileName = AppDataPath + "\SlabData.txt"
        On Error Resume Next
        ' Output mode creates the file or truncates an existing one.
        FileOpen(1, SlabFileName, OpenMode.Output, OpenAccess.Write)
        If Err.Number <> 0 Then
            MsgBox("File Creating error: " & Str(Err.Number), vbCritical)
            Return False
        End If


        ' Both layouts begin with the same five label/value pairs; Full adds DrawMultiple and
        ' NumStep, otherwise UseTType is written as the sixth pair.
        If Full Then

            PrintLine(1, ";WidthOnly")
            If WidthOnly Then
                Temp = "1"
            Else
                Temp = "0"
            End If
            PrintLine(1, Temp)

            PrintLine(1, ";SlabLetter")
            Temp = SlabLetter
            PrintLine(1, Temp)

            PrintLine(1, ";SlabNumber")
            Temp = SlabNumber
            PrintLine(1, Temp)

            PrintLine(1, ";SlabHeight")
            Temp = SlabHeight
            PrintLine(1, Temp)

            PrintLine(1, ";SlabType")
            Temp = SlabType
            PrintLine(1, Temp)

            PrintLine(1, ";DrawMultiple")
            If MultipleDwg Then
                Temp = "1"
            Else
                Temp = "0"
            End If
            PrintLine(1, Temp)

            PrintLine(1, ";NumStep")
            Temp = UserFormat(CDbl(NumStep), 0)
            PrintLine(1, Temp)
        Else

            PrintLine(1, ";WidthOnly")
            If WidthOnly Then
                Temp = "1"
            Else
                Temp = "0"
            End If
            PrintLine(1, Temp)

            PrintLine(1, ";SlabLetter")
            Temp = SlabLetter
            PrintLine(1, Temp)

            PrintLine(1, ";SlabNumber")
            Temp = SlabNumber
            PrintLine(1, Temp)

            PrintLine(1, ";SlabHeight")
            Temp = SlabHeight
            PrintLine(1, Temp)

            PrintLine(1, ";SlabType")
            Temp = SlabType
            PrintLine(1, Temp)

            PrintLine(1, ";UseTType")
            If UseTType Then
                Temp = "1"
            Else
                Temp = "0"
            End If
            PrintLine(1, Temp)

        End If

        FileClose(1)
        Return True
ErrHandler:
        MsgBox("Error:" & Err.Description, vbCritical)
        Return False
    End Function

    ''' <summary>
    ''' Returns the mode code stored as text under the Configuration key.
    ''' </summary>
    Public Function ReadSlabRet() As Integer
        Dim VersionNumber As String
        Dim RegPath As String
        Dim RegType As Integer
        Dim RegValue As String
        Dim Strvals As String

        VersionNumber = GetKeyVersion()
        RegType = 1
        RegPath = "HKEY_CURRENT_USER\Software\BelsaFen\" + VersionNumber + "\Configuration\Slabs"
        RegValue = "VbaSlabRet"
        Strvals = My.Computer.Registry.GetValue(RegPath, RegValue, "")

        RegType = CInt(Strvals)
        Return RegType
    End Function

    ''' <summary>
    ''' Stores VbaColRet as text under the same value ReadSlabRet reads, e.g. 9 becomes "9".
    ''' </summary>
    Public Sub SaveSlabRet()
        Dim VersionNumber As String
        Dim RegPath As String
        Dim RegValue As String
        Dim Strvals As String

        VersionNumber = GetKeyVersion()
        RegPath = "HKEY_CURRENT_USER\Software\BelsaFen\" + VersionNumber + "\Configuration\Slabs"
        RegValue = "VbaSlabRet"
        Strvals = Format(VbaColRet)
        My.Computer.Registry.SetValue(RegPath, RegValue, Strvals)
    End Sub

    ''' <summary>
    ''' The attribute registers this method as the AutoLISP function VbaSlab; theArgs is not read,
    ''' and the Lisp caller receives VbRet.
    ''' </summary>
    <LispFunction("VbaSlab")> _
    Function VbaSlab(ByVal theArgs As ResultBuffer) As Integer
        'used for slab printing, modifying and dimensioning as well as slap table fillings
        Dim SettingsOK As Boolean

        HelpFileHwnd = 0
        ' Reset on every call so a value left by an earlier dialog is not returned again.
        VbRet = 0 ' return from vba form
        FirstTime = True

        VbaColRet = ReadSlabRet()

        ' Mode 10 loads only the defaults; every other code also overlays the values from
        ' SlabEdit.txt.
        If VbaColRet = 10 Then
            'Initialize SlabNumber
            SettingsOK = ReadDefValues(True)
        Else
            SettingsOK = ReadDefValues(True)
            If SettingsOK Then
                SettingsOK = ReadEditTempFile()
            End If
        End If


        If SettingsOK Then
            If VbaColRet = 9 Then
                Dim zoel As New UserForm2
                ' FirstTime is still True while the form is constructed and False once ShowDialog
                ' starts.
                FirstTime = False
                zoel.ShowDialog()
            Else
                Dim slb As New UserForm1
                FirstTime = False
                slb.ShowDialog()
            End If
        Else
            ' Storing 0 when loading fails means the next call reads code 0 instead of the stale
            ' mode.
            VbaColRet = 0
            SaveSlabRet()
        End If
        Return VbRet
    End Function

    ''' <summary>
    ''' Registered as the AutoLISP function StartZoellner; sets ZregPath before ZoelFirstRun and
    ''' GetAutoLispPoints run, then opens Form1 modally.
    ''' </summary>
    <LispFunction("StartZoellner")> _
    Function StartZoellner(ByVal theArgs As ResultBuffer) As Integer
        Dim VersionNumber As String

        HelpFileHwnd = 0

        VersionNumber = GetKeyVersion()
        ZregPath = "HKEY_CURRENT_USER\Software\BelsaFen\" + VersionNumber + "\Configuration\Zoellner"
        Call ZoelFirstRun()
        Call GetAutoLispPoints()
        ' FirstRun is True only while Form1 is constructed and is cleared before the dialog is
        ' shown.
        FirstRun = True
        Dim zoel As New Form1()
        FirstRun = False
        zoel.ShowDialog()

        Return VbRet
    End Function
    ''' <summary>
    ''' True while the help viewer that Shell started with this process ID is still open. A viewer
    ''' that the user has closed is started again by the Help buttons.
    ''' </summary>
    Public Function HelpViewerRunning(ByVal Pid As Integer) As Boolean
        Try
            ' GetProcessById throws when no process has that ID; the catch turns that into False,
            ' so an unknown ID and an exited process both give False.
            Return Not System.Diagnostics.Process.GetProcessById(Pid).HasExited
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
