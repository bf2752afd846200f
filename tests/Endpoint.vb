<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The endpoint and credentials rules of WfpNetService.New, Url and UseDefaultCredentials.
''' </summary>
Public Class EndpointTests
    
    ''' <summary>
    ''' Sets the endpoint in memory, as a program's .config would, and creates the client.
    ''' </summary>
    Friend Shared Function CreateClient(ByVal url As String) As WfpNetService
        ' The endpoint is written into the shared settings object before construction, because the
        ' constructor reads it from there. Disabling test parallelization keeps another test class
        ' from overwriting this shared value while a client is being built.
        WindowsApplication1.WfpNetService.My.MySettings.Default("SyncMVNetLogistik_WfpNetService_WfpNetService") = url
        Return New WfpNetService()
    End Function
    
    <Theory>
    <InlineData("http://LOCALHOST:1024/WfpNetService/WfpNetService.asmx", True)>
    <InlineData("http://localhost:1023/WfpNetService/WfpNetService.asmx", False)>
    <InlineData("http://127.0.0.1:8080/WfpNetService/WfpNetService.asmx", False)>
    Public Sub StartsWithDefaultCredentialsOnlyOnLocalhostAtAHighPort(ByVal url As String, ByVal expected As Boolean)
        Dim client As WfpNetService = CreateClient(url)
        Assert.Equal(expected, client.UseDefaultCredentials)
    End Sub
    
    <Fact>
    Public Sub MovingToARemoteAddressDropsDefaultCredentials()
        Dim client As WfpNetService = CreateClient("http://localhost:8080/WfpNetService/WfpNetService.asmx")
        ' A move between localhost endpoints at high ports keeps default credentials. Once the
        ' endpoint has moved to another host they stay off, even after moving back to localhost.
        client.Url = "http://localhost:9090/WfpNetService/WfpNetService.asmx"
        Assert.True(client.UseDefaultCredentials)
        client.Url = "http://remote.example/WfpNetService/WfpNetService.asmx"
        Assert.False(client.UseDefaultCredentials)
        client.Url = "http://localhost:8080/WfpNetService/WfpNetService.asmx"
        Assert.False(client.UseDefaultCredentials)
    End Sub
    
    <Fact>
    Public Sub MovingKeepsTheCallersOwnChoice()
        Dim client As WfpNetService = CreateClient("http://localhost:8080/WfpNetService/WfpNetService.asmx")
        ' A value the caller sets explicitly is expected to survive a later Url change.
        client.UseDefaultCredentials = True
        client.Url = "http://remote.example/WfpNetService/WfpNetService.asmx"
        Assert.True(client.UseDefaultCredentials)
    End Sub
    
    <Fact>
    Public Sub AMalformedEndpointFailsConstruction()
        ' The port "80a80" is not a number, so the constructor itself is expected to fail instead
        ' of the first call.
        Assert.Throws(Of UriFormatException)(Function() CreateClient("http://localhost:80a80/WfpNetService/WfpNetService.asmx"))
    End Sub
End Class
