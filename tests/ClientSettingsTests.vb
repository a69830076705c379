''' <summary>
''' The shared constructor runs UseTheTestsConfig before any test builds a client, so each new
''' Soc_CommonService reads its address from tests/App.config. The tests check three things: a fresh
''' client has the configured localhost URL with default credentials on, and a remote Url turns
''' those credentials off. If UseDefaultCredentials was set explicitly, it stays set.
''' </summary>
Public Class ClientSettingsTests

    Shared Sub New()
        UseTheTestsConfig()
    End Sub

    <Fact>
    Public Sub ANewClientTakesTheConfiguredLocalAddressWithDefaultCredentials()
        Dim client As New Soc_CommonService()
        Assert.Equal("http://localhost:8732/WebServices/Soc_CommonService.asmx", client.Url)
        Assert.True(client.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub MovingToARemoteAddressTurnsDefaultCredentialsOff()
        Dim client As New Soc_CommonService()
        client.Url = "http://northwind-soft.example/WebServices/Soc_CommonService.asmx"
        Assert.False(client.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub CredentialsSetExplicitlyStayAsSetWhenTheAddressChanges()
        Dim client As New Soc_CommonService()
        client.UseDefaultCredentials = True
        client.Url = "http://northwind-soft.example/WebServices/Soc_CommonService.asmx"
        Assert.True(client.UseDefaultCredentials)
    End Sub
End Class
