''' <summary>
''' Starts the stand-in of stubs/ once on the address that tests/App.config gives the client, and
''' stops it after the tests.
''' </summary>
Public Class StandInServer
    Implements IDisposable

    Private ReadOnly listener As Net.HttpListener

    Public Sub New()
        UseTheTestsConfig()
        listener = StandIn.Start(New Uri(New Soc_CommonService().Url).GetLeftPart(UriPartial.Authority) & "/")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
