' Draws the QR code of the text given through the service and prints the PNG's path, then asks
' for the currency rates through the Async form and prints what its Completed event brings.
' Usage: SocQRCodeExample.exe <text> <folder>
Module Program
    Sub Main(ByVal args() As String)
        Dim client As New Soc_CommonService()
        Console.WriteLine(client.GetPathImageQRCode(args(0), args(1)))

        Dim completed As New Threading.ManualResetEvent(False)
        AddHandler client.GetCurrenciesRate_AtDateCompleted,
            Sub(sender, e)
                Console.WriteLine(If(e.Error Is Nothing, e.Result, e.Error.Message))
                completed.Set()
            End Sub
        client.GetCurrenciesRate_AtDateAsync(Date.Today.ToString("yyyy-MM-dd"))
        completed.WaitOne()
    End Sub
End Module
