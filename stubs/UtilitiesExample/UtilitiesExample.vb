' Example caller of 003_UtilitiesNET, standing for the product's part that opens the "program
' information" dialog: inside the ZWCAD stand-in (one drawing open, support folders from
' ZWCAD_SUPPORT), it shows Utilities.NET's Form1 modally on an STA thread, as the host does, and
' prints how the dialog was closed. Started by stubs/start with the sample "utilities".
Module UtilitiesExample
    Function Main() As Integer
        Dim result As DialogResult
        Dim caller As New Threading.Thread(
            Sub()
                Using about As New Utilities.NET.Form1()
                    result = ZwSoft.ZwCAD.ApplicationServices.Application.ShowModalDialog(about)
                End Using
            End Sub)
        caller.SetApartmentState(Threading.ApartmentState.STA)
        caller.Start()
        caller.Join()
        Console.WriteLine(result.ToString())
        Return 0
    End Function
End Module
