' Stand-in for AutoCAD: the host program that loads the plug-ins. Not AutoCAD itself; only the
' members the parts call, each doing plain work: one drawing is open, dialogs are shown modally,
' numbers are formatted as decimal text and the drawing's tables hold what a new drawing holds.
Imports System.Runtime.CompilerServices

Namespace Autodesk.AutoCAD.Runtime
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

Namespace Autodesk.AutoCAD.DatabaseServices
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
End Namespace

Namespace Autodesk.AutoCAD.ApplicationServices
    ''' <summary>An open drawing.</summary>
    Public Class Document
        Friend ReadOnly ComDocument As New Autodesk.AutoCAD.Interop.AcadDocument()
    End Class

    Public Class DocumentCollection
        Public ReadOnly Property MdiActiveDocument As Document = New Document()
    End Class

    Public Module DocumentExtension
        ''' <summary>The COM document of a drawing.</summary>
        <Extension()>
        Public Function GetAcadDocument(doc As Document) As Autodesk.AutoCAD.Interop.AcadDocument
            Return doc.ComDocument
        End Function
    End Module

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

Namespace Autodesk.AutoCAD.ApplicationServices.Core
    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As New DocumentCollection()
    End Class
End Namespace

Namespace Autodesk.AutoCAD.Interop
    Public Class AcadApplication
        Public ReadOnly Property Version As String = "20.0"
    End Class

    Public Class AcadUtility
        Private InputBits As Integer
        ''' <summary>Formats a number as decimal text with the given number of decimals.</summary>
        Public Function RealToString(value As Double, unit As Common.AcUnits, precision As Integer) As String
            Return value.ToString("F" & precision, Globalization.CultureInfo.InvariantCulture)
        End Function
        Public Sub InitializeUserInput(bits As Integer, Optional keyWordList As Object = Nothing)
            InputBits = bits
        End Sub
        ''' <summary>The host here has no command line to pick a point on: the prompt is cancelled.</summary>
        Public Function GetPoint(Optional point As Object = Nothing, Optional prompt As Object = Nothing) As Object
            Throw New Global.System.Runtime.InteropServices.COMException("User input is a keyword or was cancelled")
        End Function
    End Class

    ''' <summary>The COM view of an open drawing, with the tables of a new drawing.</summary>
    Public Class AcadDocument
        Public ReadOnly Property Application As New AcadApplication()
        Public ReadOnly Property Utility As New AcadUtility()
        Public ReadOnly Property Layers As New Common.AcadLayers("0")
        Public ReadOnly Property DimStyles As New Common.AcadDimStyles("Standard")
        Public ReadOnly Property Blocks As New Common.AcadBlocks()
        Public Property ActiveLayer As Common.AcadLayer = Layers.Item(0)
        Public Property ActiveDimStyle As Common.AcadDimStyle = DimStyles.Item(0)
    End Class
End Namespace

Namespace Autodesk.AutoCAD.Interop.Common
    Public Enum AcUnits
        acDefaultUnits = -1
        acScientific = 1
        acDecimal = 2
        acEngineering = 3
        acArchitectural = 4
        acFractional = 5
    End Enum

    Public Class AcadNamedObject
        Public Property Name As String
    End Class
    Public Class AcadLayer
        Inherits AcadNamedObject
    End Class
    Public Class AcadDimStyle
        Inherits AcadNamedObject
    End Class
    Public Class AcadBlock
        Inherits AcadNamedObject
        Public Property IsLayout As Boolean
        Public Property IsXRef As Boolean
    End Class

    ''' <summary>A drawing table: items by index or by name.</summary>
    Public Class AcadTable(Of T As {AcadNamedObject, New})
        Protected ReadOnly Items As New List(Of T)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Function Item(index As Object) As T
            If TypeOf index Is String Then
                Dim found = Items.Find(Function(x) String.Equals(x.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                If found Is Nothing Then Throw New ArgumentException("Key not found: " & CStr(index))
                Return found
            End If
            Return Items(CInt(index))
        End Function
        Public Function Add(name As String) As T
            Dim entry As New T With {.Name = name}
            Items.Add(entry)
            Return entry
        End Function
    End Class
    Public Class AcadLayers
        Inherits AcadTable(Of AcadLayer)
        Public Sub New(ParamArray names As String())
            For Each n In names : Add(n) : Next
        End Sub
    End Class
    Public Class AcadDimStyles
        Inherits AcadTable(Of AcadDimStyle)
        Public Sub New(ParamArray names As String())
            For Each n In names : Add(n) : Next
        End Sub
    End Class
    Public Class AcadBlocks
        Inherits AcadTable(Of AcadBlock)
        Public Sub New()
            Add("*Model_Space").IsLayout = True
            Add("*Paper_Space").IsLayout = True
        End Sub
    End Class
End Namespace
