''' <summary>
''' Calls each client operation against the SOAP server that the StandInServer fixture starts once
''' for the whole class. Every test gets its own client and a random temp folder. That server echoes
''' its arguments as name=value pairs joined by semicolons, so those assertions prove the element
''' names and their order. Async tests wait up to 30 seconds on a TaskCompletionSource set from the
''' Completed event. A TCP listener that never answers keeps a call pending so it can be cancelled.
''' A missing subfolder makes the file write fail, which comes back as SoapException, or as Error
''' with Result throwing TargetInvocationException.
''' </summary>
Public Class OperationTests
    Implements IClassFixture(Of StandInServer)

    Private ReadOnly client As New Soc_CommonService()
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))

    <Fact>
    Public Sub GetPathImageQRCodeReturnsThePathOfAPng()
        Dim png = client.GetPathImageQRCode("Hello", folder)
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, File.ReadAllBytes(png).Take(4).ToArray())
    End Sub

    <Fact>
    Public Sub DumpDataInLogFileReturnsTheFileThatHoldsTheDocument()
        Directory.CreateDirectory(folder)
        Dim log = client.DumpDataInLogFile(Path.Combine(folder, "trans.xml"), "s1", "cnn", "<data a=""1"">&amp;</data>", "w", 1)
        Assert.Equal("<data a=""1"">&amp;</data>", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub LoadUserinfoSendsItsArgumentsInOrder()
        Assert.Equal("TransFilePathName=t;sessionid=s;userid=u;ConGrpstr=g", client.LoadUserinfo("t", "s", "u", "g"))
    End Sub

    <Fact>
    Public Sub GetF1IdentListSendsItsArgumentsInOrder()
        Assert.Equal("TransFilePathName=t;sessionid=s;IdentFileNature=1;TxtSearched=x;SearchBy=b;SearchContext=c;IDListSubCategory=i;Include_Archive=2;Include_NonArchive=3;plan_paie=4;TypeSupplierClientForitem=5;Show_AnalyticalRef=6;ConGrpstr=g",
                     client.GetF1IdentList("t", "s", 1, "x", "b", "c", "i", 2, 3, 4, 5, 6, "g"))
    End Sub

    <Fact>
    Public Sub GetCurrenciesRate_AtDateSendsItsArgument()
        Assert.Equal("conyerstr=2026-12-16", client.GetCurrenciesRate_AtDate("2026-12-16"))
    End Sub

    <Fact>
    Public Sub GetContactFilesAsPerCategorySendsItsArgumentsInOrder()
        Assert.Equal("SessMem4=m;Sessionid=s;TransFilePathName=t;ConGrpStr=g;ConSocStr=c;ST_CNN_YER=y", client.GetContactFilesAsPerCategory("m", "s", "t", "g", "c", "y"))
    End Sub

    <Fact>
    Public Sub GetContactFilesAsPerCategoryAsyncRaisesItsEventWithResultAndUserState()
        Dim completed As New TaskCompletionSource(Of GetContactFilesAsPerCategoryCompletedEventArgs)()
        AddHandler client.GetContactFilesAsPerCategoryCompleted, Sub(sender, e) completed.SetResult(e)
        Dim state As New Object()
        client.GetContactFilesAsPerCategoryAsync("m", "s", "t", "g", "c", "y", state)
        Assert.True(completed.Task.Wait(30000))
        Assert.Equal("SessMem4=m;Sessionid=s;TransFilePathName=t;ConGrpStr=g;ConSocStr=c;ST_CNN_YER=y", completed.Task.Result.Result)
        Assert.Same(state, completed.Task.Result.UserState)
    End Sub

    <Fact>
    Public Sub CancelAsyncEndsAPendingCallAsCancelled()
        ' A listener that never answers keeps the call pending until it is cancelled.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        client.Url = "http://localhost:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/"
        Dim completed As New TaskCompletionSource(Of LoadUserinfoCompletedEventArgs)()
        AddHandler client.LoadUserinfoCompleted, Sub(sender, e) completed.SetResult(e)
        Dim state As New Object()
        client.LoadUserinfoAsync("t", "s", "u", "g", state)
        client.CancelAsync(state)
        Assert.True(completed.Task.Wait(30000))
        silent.Stop()
        Assert.True(completed.Task.Result.Cancelled)
        Assert.Throws(Of InvalidOperationException)(Function() completed.Task.Result.Result)
    End Sub

    <Fact>
    Public Sub AFailedOperationThrowsSoapExceptionAndComesAsErrorOnItsEvent()
        Dim missing = Path.Combine(folder, "missing", "trans.xml")
        Assert.Throws(Of Web.Services.Protocols.SoapException)(Function() client.DumpDataInLogFile(missing, "s1", "cnn", "<data/>", "w", 1))

        Dim completed As New TaskCompletionSource(Of DumpDataInLogFileCompletedEventArgs)()
        AddHandler client.DumpDataInLogFileCompleted, Sub(sender, e) completed.SetResult(e)
        client.DumpDataInLogFileAsync(missing, "s1", "cnn", "<data/>", "w", 1)
        Assert.True(completed.Task.Wait(30000))
        Assert.IsType(Of Web.Services.Protocols.SoapException)(completed.Task.Result.Error)
        Assert.Throws(Of Reflection.TargetInvocationException)(Function() completed.Task.Result.Result)
    End Sub
End Class
