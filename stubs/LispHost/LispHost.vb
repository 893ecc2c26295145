' Stand-in for the host's part of a start: what AutoCAD or ZWCAD does to call a plug-in's LISP
' function, and no more. Usage: LispHost <plug-in.dll> <LISP name> [argument ...]
' An argument that reads as a whole number is passed as an integer, one that reads as a number as
' a real, T as true, nil as nothing, anything else as a string.
Imports System.Reflection

Module LispHost
    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: LispHost <plug-in.dll> <LISP name> [argument ...]")
            Return 2
        End If
        Dim pluginPath = IO.Path.GetFullPath(args(0))
        ' Like the host, find what the plug-in uses beside the plug-in.
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender, e)
                Dim beside = IO.Path.Combine(IO.Path.GetDirectoryName(pluginPath), New AssemblyName(e.Name).Name & ".dll")
                Return If(IO.File.Exists(beside), Assembly.LoadFrom(beside), Nothing)
            End Function
        Dim plugin = Assembly.LoadFrom(pluginPath)
        Dim target As MethodInfo = Nothing
        For Each t In plugin.GetExportedTypes()
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.Static)
                For Each a In m.GetCustomAttributes(False)
                    If a.GetType().Name = "LispFunctionAttribute" AndAlso
                       String.Equals(CStr(CallByName(a, "GlobalName", CallType.Get)), args(1), StringComparison.OrdinalIgnoreCase) Then target = m
                Next
            Next
        Next
        If target Is Nothing Then
            Console.Error.WriteLine("No LISP function " & args(1) & " in " & args(0))
            Return 2
        End If
        Dim bufferType = target.GetParameters()(0).ParameterType
        Dim valueType = bufferType.Assembly.GetType(bufferType.Namespace & ".TypedValue")
        Dim values = Array.CreateInstance(valueType, args.Length - 2)
        For i = 2 To args.Length - 1
            values.SetValue(ToTypedValue(valueType, args(i)), i - 2)
        Next
        Dim buffer = Activator.CreateInstance(bufferType, New Object() {values})
        Dim result As Object = Nothing
        Dim failure As Exception = Nothing
        Dim caller As New Threading.Thread(
            Sub()
                Try
                    result = target.Invoke(Nothing, New Object() {buffer})
                Catch ex As TargetInvocationException
                    failure = ex.InnerException
                End Try
            End Sub)
        caller.SetApartmentState(Threading.ApartmentState.STA)
        caller.Start()
        caller.Join()
        If failure IsNot Nothing Then
            Console.Error.WriteLine(failure.ToString())
            Return 1
        End If
        Console.WriteLine(result)
        Return 0
    End Function

    ' The LISP type codes: 5001 real, 5003 short, 5005 string, 5019 nil, 5021 T.
    Private Function ToTypedValue(valueType As Type, text As String) As Object
        Dim code As Integer, value As Object
        Dim whole As Integer, real As Double
        Dim inv = Globalization.CultureInfo.InvariantCulture
        If Integer.TryParse(text, Globalization.NumberStyles.Integer, inv, whole) Then
            code = 5003 : value = CShort(whole)
        ElseIf Double.TryParse(text, Globalization.NumberStyles.Float, inv, real) Then
            code = 5001 : value = real
        ElseIf text.Equals("T", StringComparison.OrdinalIgnoreCase) Then
            code = 5021 : value = True
        ElseIf text.Equals("nil", StringComparison.OrdinalIgnoreCase) Then
            code = 5019 : value = Nothing
        Else
            code = 5005 : value = text
        End If
        Return Activator.CreateInstance(valueType, New Object() {code, value})
    End Function
End Module
