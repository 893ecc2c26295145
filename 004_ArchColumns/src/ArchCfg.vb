Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.DatabaseServices
Imports acadApp = Autodesk.AutoCAD.ApplicationServices.Application

''' <summary>
''' AutoLISP entry of the architectural column dialog. State, loading and saving are Columns.Cfg's.
''' </summary>
Public Module ArchCfg

    <LispFunction("VbaArchColumn")>
    Public Function VbaArchColumn(ByVal theArgs As ResultBuffer) As Integer
        HelpFileHwnd = 0
        VbRet = 0
        VbaColRet = ReadColRet()
        ' VbaColRet 10 loads the registry defaults only; any other value lets ColData.txt override them.
        Dim success As Boolean = InitColDims(True)
        If success And VbaColRet <> 10 Then success = ReadTempFile(True)
        If success Then
            CurrentPage = ColumnType
            acadApp.ShowModalDialog(New UserForm1)
        Else
            VbaColRet = 0
            SaveColRet()
        End If
        Return VbRet
    End Function

End Module
