' Stand-in for ZWCAD: the host program that loads the plug-ins. Not ZWCAD itself; only the
' members the parts call, each doing plain work: one drawing is open, dialogs are shown modally,
' files are found in the current folder or the support folders, numbers become decimal text.
' The support folders are the host's setting; here they are the environment variable
' ZWCAD_SUPPORT (folders separated by ";").

Namespace ZwSoft.ZwCAD.Runtime
    ''' <summary>Marks a Shared function that the host calls by this LISP name.</summary>
    <AttributeUsage(AttributeTargets.Method)>
    Public Class LispFunctionAttribute
        Inherits Attribute
        Public ReadOnly Property GlobalName As String
        Public Sub New(globalName As String)
            Me.GlobalName = globalName
        End Sub
    End Class
End Namespace

Namespace ZwSoft.ZwCAD.DatabaseServices
    Public Structure TypedValue
        Public ReadOnly Property TypeCode As Short
        Public ReadOnly Property Value As Object
        Public Sub New(typeCode As Integer, value As Object)
            Me.TypeCode = CShort(typeCode)
            Me.Value = value
        End Sub
    End Structure

    ''' <summary>The arguments of a LISP call.</summary>
    Public Class ResultBuffer
        Private ReadOnly Items As New List(Of TypedValue)
        Public Sub New(ParamArray values As TypedValue())
            Items.AddRange(values)
        End Sub
        Public Function AsArray() As TypedValue()
            Return Items.ToArray()
        End Function
    End Class

    ''' <summary>The database of an open drawing.</summary>
    Public Class Database
    End Class

    Public Enum FindFileHint
        [Default] = 0
    End Enum

    Public Class HostApplicationServices
        Public Shared ReadOnly Property Current As New HostApplicationServices()
        ''' <summary>The full path of a file in the current folder or a support folder; throws when there is none.</summary>
        Public Function FindFile(fileName As String, database As Database, hint As FindFileHint) As String
            Dim folders As New List(Of String) From {IO.Directory.GetCurrentDirectory()}
            Dim support = Environment.GetEnvironmentVariable("ZWCAD_SUPPORT")
            If Not String.IsNullOrEmpty(support) Then folders.AddRange(support.Split(";"c))
            For Each folder In folders
                Dim candidate = IO.Path.Combine(folder, fileName)
                If IO.File.Exists(candidate) Then Return IO.Path.GetFullPath(candidate)
            Next
            Throw New IO.FileNotFoundException("File not found", fileName)
        End Function
    End Class
End Namespace

Namespace ZwSoft.ZwCAD.ApplicationServices
    ''' <summary>An open drawing.</summary>
    Public Class Document
        Public ReadOnly Property Database As New DatabaseServices.Database()
        Public ReadOnly Property ZcadDocument As New Global.ZWCAD.ZcadDocument()
    End Class

    Public Class DocumentCollection
        Public ReadOnly Property MdiActiveDocument As Document = New Document()
    End Class

    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As DocumentCollection
            Get
                Return Core.Application.DocumentManager
            End Get
        End Property
        ''' <summary>Shows a form modally over the host.</summary>
        Public Shared Function ShowModalDialog(formToShow As Form) As DialogResult
            Return formToShow.ShowDialog()
        End Function
    End Class
End Namespace

Namespace ZwSoft.ZwCAD.ApplicationServices.Core
    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As New DocumentCollection()
    End Class
End Namespace

Namespace ZWCAD
    Public Enum ZcUnits
        zcDefaultUnits = -1
        zcScientific = 1
        zcDecimal = 2
        zcEngineering = 3
        zcArchitectural = 4
        zcFractional = 5
    End Enum

    Public Class ZcadApplication
        Public ReadOnly Property Version As String = "2026"
    End Class

    Public Class ZcadUtility
        ''' <summary>Formats a number as decimal text with the given number of decimals.</summary>
        Public Function RealToString(value As Double, unit As ZcUnits, precision As Integer) As String
            Return value.ToString("F" & precision, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>The COM view of an open drawing.</summary>
    Public Class ZcadDocument
        Public ReadOnly Property Application As New ZcadApplication()
        Public ReadOnly Property Utility As New ZcadUtility()
    End Class
End Namespace
