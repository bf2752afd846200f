''' <summary>
''' Starts the stand-in server on a free localhost port for the tests, and stops it afterwards.
''' </summary>
Public Class StandInFixture
    Implements IDisposable
    
    ''' <summary>
    ''' The full endpoint is the prefix plus the service path. StandInServer ignores the path and
    ''' dispatches on the SOAP body's wrapper element.
    ''' </summary>
    Public ReadOnly Url As String
    
    ''' <summary>
    ''' The listener is kept so that Dispose can close it. Once it stops listening, GetContext fails
    ''' and the server's accept loop returns.
    ''' </summary>
    Private ReadOnly listener As HttpListener
    
    Public Sub New()
        Dim prefix As String = "http://localhost:" & FreePort() & "/"
        listener = WfpNetServiceStub.StandInServer.Start(prefix)
        Url = prefix & "WfpNetService/WfpNetService.asmx"
    End Sub
    
    Friend Shared Function FreePort() As Integer
        ' Port 0 lets the operating system pick an unused port. LocalEndpoint gives the number it
        ' picked after Start, and Stop releases the port for the caller to use.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function
    
    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class

''' <summary>
''' Each operation through WfpNetService against the stand-in, which answers with what it
''' received under the names it received it by.
''' </summary>
Public Class OperationTests
    Implements IClassFixture(Of StandInFixture)
    
    ''' <summary>
    ''' xUnit builds a new OperationTests for each test, so a test that changes client.Url does not
    ''' affect the others, while the fixture's server is shared.
    ''' </summary>
    Private ReadOnly client As WfpNetService
    
    Public Sub New(ByVal fixture As StandInFixture)
        client = EndpointTests.CreateClient(fixture.Url)
    End Sub
    
    ''' <summary>
    ''' A DataSet as a program sends it: one table with one row.
    ''' </summary>
    Private Shared Function Upload() As DataSet
        ' The row value "P-1" is what AssertUploadCameBack looks for in the answer.
        Dim ds As New DataSet("Upload")
        ds.Tables.Add("Polter").Columns.Add("Nr")
        ds.Tables("Polter").Rows.Add("P-1")
        Return ds
    End Function
    
    ''' <summary>
    ''' The scalar values that the stand-in received, as name=value in the answer's table named
    ''' after the operation.
    ''' </summary>
    Private Shared Function Received(ByVal answer As DataSet, ByVal operation As String) As String
        ' For each call, StandInServer adds a table named after the operation, with one column per
        ' scalar parameter in its declared order and one row of values. Single() fails unless
        ' there is exactly one row. For example, CheckVersion("App") comes back as the column
        ' Application holding App, which reads as "Application=App".
        Dim table As DataTable = answer.Tables(operation)
        Return String.Join(" ", table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName & "=" & CStr(table.Rows.Cast(Of DataRow)().Single()(c))))
    End Function
    
    Private Shared Sub AssertUploadCameBack(ByVal answer As DataSet)
        ' For an operation with a DataSet parameter, the server adds its table to the DataSet it
        ' received, so the Polter table comes back beside the operation's table.
        Assert.Equal("P-1", answer.Tables("Polter").Rows(0)("Nr"))
    End Sub
    
    <Fact>
    Public Sub SelectSQL()
        Assert.Equal("strSQL=SELECT 1 strPassword=pw", Received(client.SelectSQL("SELECT 1", "pw"), "SelectSQL"))
    End Sub
    
    <Fact>
    Public Sub GetDate()
        ' The server sends local time as yyyy-MM-dd HH:mm:ss, and the test accepts anything within
        ' one minute on either side of now.
        Assert.InRange(DateTime.Parse(client.GetDate()), DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1))
    End Sub
    
    <Fact>
    Public Sub GetAuftrag()
        ' GetAuftrag has no DataSet parameter, so the answer is a new DataSet holding only the
        ' GetAuftrag table.
        Dim answer As DataSet = client.GetAuftrag("u", "pw", "v", "A-7", "a", "b", "c")
        Assert.Equal("UserName=u Password=pw version=v Auftrag=A-7 p1=a p2=b p3=c", Received(answer, "GetAuftrag"))
    End Sub
    
    <Fact>
    Public Sub PutSW()
        Dim answer As DataSet = client.PutSW("u", "pw", "v", "a", "b", "c", Upload())
        AssertUploadCameBack(answer)
        Assert.Equal("UserName=u Password=pw version=v p1=a p2=b p3=c", Received(answer, "PutSW"))
    End Sub
    
    <Fact>
    Public Sub Tabellen()
        Dim answer As DataSet = client.Tabellen("u", "pw", "v", "a", "b", "c", Upload())
        AssertUploadCameBack(answer)
        Assert.Equal("UserName=u Password=pw version=v p1=a p2=b p3=c", Received(answer, "Tabellen"))
    End Sub
    
    <Fact>
    Public Sub Test10AndTest11()
        ' Both operations are declared Void and return an empty response element, so the tests
        ' pass if no exception is thrown.
        client.test10()
        client.test11()
    End Sub
    
    <Fact>
    Public Sub CheckVersion()
        Assert.Equal("Application=App", Received(client.CheckVersion("App"), "CheckVersion"))
    End Sub
    
    <Fact>
    Public Sub Transport()
        Dim answer As DataSet = client.Transport("u", "pw", "v", "a", "b", "c", Upload())
        AssertUploadCameBack(answer)
        Assert.Equal("UserName=u Password=pw version=v p1=a p2=b p3=c", Received(answer, "Transport"))
    End Sub
    
    <Fact>
    Public Sub Disp_Trans()
        ' Disp_Trans has no scalar parameters, so its operation table has no columns and only the
        ' upload is checked.
        AssertUploadCameBack(client.Disp_Trans(Upload()))
    End Sub
    
    <Fact>
    Public Sub ListenPool()
        Dim answer As DataSet = client.ListenPool("u", "pw", "F", "1.0", Upload())
        AssertUploadCameBack(answer)
        Assert.Equal("UserName=u Password=pw WebFirma=F Version=1.0", Received(answer, "ListenPool"))
    End Sub
    
    <Fact>
    Public Sub UbergabePolter()
        ' A String result is the operation name followed by " name=value" for each parameter, in
        ' the server's declared order. Here that order is UserName, WebFirma, Password and
        ' DsUpload.
        Assert.Equal("UbergabePolter UserName=u WebFirma=F Password=pw DsUpload=<Polter />", client.UbergabePolter("u", "F", "pw", "<Polter />"))
    End Sub
    
    <Fact>
    Public Sub GetWfpNetCommTransport()
        Assert.Equal("GetWfpNetCommTransport UserName=u WebFirma=F Password=pw", client.GetWfpNetCommTransport("u", "F", "pw"))
    End Sub
    
    <Fact>
    Public Sub GetFertigmeldung()
        ' Tage is declared Integer, so the server parses it with XmlConvert.ToInt32, and CStr(7)
        ' writes it back as "7".
        Assert.Equal("GetFertigmeldung UserName=u WebFirma=F Password=pw Tage=7 Filter_LiName=Li DsUpload=up", client.GetFertigmeldung("u", "F", "pw", 7, "Li", "up"))
    End Sub
    
    <Fact>
    Public Sub GetStammdaten()
        Assert.Equal("GetStammdaten UserName=u WebFirma=F Password=pw", client.GetStammdaten("u", "F", "pw"))
    End Sub
    
    <Fact>
    Public Sub GetWebFirma()
        Assert.Equal("GetWebFirma UserName=u Password=pw", client.GetWebFirma("u", "pw"))
    End Sub
    
    <Fact>
    Public Sub CreateFertigmeldung()
        Assert.Equal("CreateFertigmeldung UserName=u WebFirma=F Password=pw xmlFile=<x>1</x>", client.CreateFertigmeldung("u", "F", "pw", "<x>1</x>"))
    End Sub
    
    <Fact>
    Public Sub RemovePolterFromFertigmeldung()
        Assert.Equal("RemovePolterFromFertigmeldung UserName=u WebFirma=F Password=pw arrPIDs=1,2", client.RemovePolterFromFertigmeldung("u", "F", "pw", "1,2"))
    End Sub
    
    <Fact>
    Public Sub DeletePolters()
        Assert.Equal("DeletePolters UserName=u WebFirma=F Password=pw arrPIDs=3,4", client.DeletePolters("u", "F", "pw", "3,4"))
    End Sub
    
    <Fact>
    Public Sub SWNet()
        Dim answer As DataSet = client.SWNet("u", "pw", "v", "F", Upload())
        AssertUploadCameBack(answer)
        Assert.Equal("UserName=u Password=pw version=v WebFirma=F", Received(answer, "SWNet"))
    End Sub
    
    <Fact>
    Public Sub WfpNetTransport()
        Dim answer As DataSet = client.WfpNetTransport("u", "pw", Upload())
        AssertUploadCameBack(answer)
        Assert.Equal("UserName=u Password=pw", Received(answer, "WfpNetTransport"))
    End Sub
    
    <Fact>
    Public Sub Poltererfassung()
        AssertUploadCameBack(client.Poltererfassung(Upload()))
    End Sub
    
    <Fact>
    Public Sub WASP_Poltererfassung()
        ' GetXml gives the DataSet's XML as text. The server loads it with ReadXml, which brings
        ' the Polter table back, and also returns the same text in the ds_String column.
        Dim xml As String = Upload().GetXml()
        Dim answer As DataSet = client.WASP_Poltererfassung(xml)
        AssertUploadCameBack(answer)
        Assert.Equal("ds_String=" & xml, Received(answer, "WASP_Poltererfassung"))
    End Sub
    
    <Fact>
    Public Sub GetPolterFromNetlogistik()
        ' The server parses the GUID only to check it and returns the received text unchanged.
        Assert.Equal("GetPolterFromNetlogistik GUID=0f8fad5b-d9cb-469f-a165-70867728950e", client.GetPolterFromNetlogistik("0f8fad5b-d9cb-469f-a165-70867728950e"))
    End Sub
    
    <Fact>
    Public Sub AnAsyncCallReportsItsResultAndUserState()
        Dim completed As GetWebFirmaCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        AddHandler client.GetWebFirmaCompleted,
            Sub(sender, e)
                completed = e
                done.Set()
            End Sub
        client.GetWebFirmaAsync("u", "pw", "call 1")
        ' The 30-second timeout turns a completion that never arrives into a failed assertion
        ' instead of a hung test.
        Assert.True(done.WaitOne(30000))
        Assert.Equal("GetWebFirma UserName=u Password=pw", completed.Result)
        Assert.Equal("call 1", completed.UserState)
    End Sub
    
    <Fact>
    Public Sub CancelAsyncEndsAPendingCallAsCancelled()
        ' This listener accepts connections but never answers, so the request stays pending long
        ' enough for CancelAsync to act on it.
        Dim silent As New TcpListener(IPAddress.Loopback, 0)
        silent.Start()
        client.Url = "http://127.0.0.1:" & CType(silent.LocalEndpoint, IPEndPoint).Port & "/WfpNetService/WfpNetService.asmx"
        Dim completed As GetDateCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        AddHandler client.GetDateCompleted,
            Sub(sender, e)
                completed = e
                done.Set()
            End Sub
        client.GetDateAsync("call 2")
        ' The same user state names the pending call to cancel.
        client.CancelAsync("call 2")
        Assert.True(done.WaitOne(30000))
        silent.Stop()
        Assert.True(completed.Cancelled)
        ' Reading Result from cancelled arguments throws InvalidOperationException instead of
        ' returning a value.
        Assert.Throws(Of InvalidOperationException)(Function() completed.Result)
    End Sub
    
    <Fact>
    Public Sub ASoapFaultIsThrownOrReportedAsSoapException()
        ' Guid.Parse fails on the server, which answers with a soap:Server fault and status 500,
        ' and the synchronous call throws that fault as a SoapException.
        Assert.Throws(Of SoapException)(Function() client.GetPolterFromNetlogistik("not a guid"))
        Dim completed As WASP_PoltererfassungCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        AddHandler client.WASP_PoltererfassungCompleted,
            Sub(sender, e)
                completed = e
                done.Set()
            End Sub
        ' The server's ReadXml fails on "not xml". On the asynchronous path the SoapException
        ' arrives in Error, and Result wraps it in a TargetInvocationException.
        client.WASP_PoltererfassungAsync("not xml")
        Assert.True(done.WaitOne(30000))
        Assert.IsType(Of SoapException)(completed.Error)
        Assert.Throws(Of Reflection.TargetInvocationException)(Function() completed.Result)
    End Sub
    
    <Fact>
    Public Sub NothingListeningIsAWebException()
        ' FreePort returns a port it has just released, so no server answers there and the refused
        ' connection surfaces as a WebException rather than a SoapException.
        client.Url = "http://127.0.0.1:" & StandInFixture.FreePort() & "/WfpNetService/WfpNetService.asmx"
        Assert.Throws(Of WebException)(Function() client.GetDate())
    End Sub
End Class
