''' <summary>The web jobs against the web services stand-in, reached through http_proxy.</summary>
<TestFixture>
Public Class WebTests
    ''' <summary>
    ''' One form serves the whole fixture and is created only after http_proxy is set, so every web
    ''' test shares its login and list state.
    ''' </summary>
    Private f As GarleLia.FrmMain
    Private Service As Process

    <OneTimeSetUp>
    Public Sub Start()
        ' Listening on port 0 lets the system pick a free port; the listener is stopped at once so
        ' the helper process can bind that port itself.
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port As Integer = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()
        Service = Process.Start(New ProcessStartInfo("mono", "WebStandIn.exe " & Port & " " & StubsPath) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Standard output is redirected so that this read blocks, and the form is built only after
        ' the helper has written its first line.
        Service.StandardOutput.ReadLine()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port & "/")
        f = StartToCourseList()
    End Sub

    <OneTimeTearDown>
    Public Sub StopService()
        Service.Kill()
    End Sub

    <Test>
    Public Sub DownloadListsAndFetchesACourse()
        ' The stored L1 value is emptied first, so finding the typed name there afterwards shows
        ' that the login stored it.
        f.SetRegVal("L1", "")
        Tap(f.BtnDownload)
        Assert.IsTrue(f.PanelLogin.Visible)
        f.EditLogin.Text = "golfer"
        ' The password's characters reach the service as they were typed.
        f.EditLoginPW.Text = "&secret"
        Tap(f.BtnLogin)
        Assert.AreEqual("st_andrews_links", f.LVDownloads.Items(0).Text)
        Assert.AreEqual("golfer", f.GetRegVal("L1", ""))
        Dim Course As String = Path.Combine(BinPath, "courses", "st_andrews_links.dat")
        ' The local copy is deleted first, so the comparison below can pass only if the download
        ' writes the file again.
        File.Delete(Course)
        Tap(f.BtnDownloadOK)
        Assert.AreEqual(File.ReadAllText(Path.Combine(StubsPath, "courses", "st_andrews_links.dat")), File.ReadAllText(Course))
        Assert.AreEqual("St Andrews Links", f.LVCourses.Items(0).Text)
    End Sub

    <Test>
    Public Sub RefusedLogInLeavesNoList()
        Tap(f.BtnDownload)
        Tap(f.BtnLogin2)
        f.EditLogin.Text = "golfer"
        f.EditLoginPW.Text = ""
        ' With an empty password the login is expected to be refused, which leaves the download
        ' list empty and the error label set before the download is cancelled.
        Tap(f.BtnLogin)
        Assert.AreEqual(0, f.LVDownloads.Items.Count)
        Assert.AreEqual("Error downloading", f.LblInfo.Text)
        Tap(f.BtnDownloadCancel)
    End Sub

    <Test>
    Public Sub UpdateCutOffPartWayLeavesTheFileFree()
        ' A server whose cab breaks off after its first chunk.
        Dim Server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Server.Start()
        ' The thread reads request lines up to the blank line that ends the headers. It then sends
        ' a four-byte chunk and a chunk-size line that is not hex, and closes the connection when
        ' the Using block ends, so the body read fails part way.
        Dim Serving As New Threading.Thread(Sub()
                                                Using Client As Net.Sockets.TcpClient = Server.AcceptTcpClient()
                                                    Dim Reader As New StreamReader(Client.GetStream())
                                                    Do Until Reader.ReadLine() = ""
                                                    Loop
                                                    Dim Reply() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Transfer-Encoding: chunked" & vbCrLf & vbCrLf & "4" & vbCrLf & "MSCF" & vbCrLf & "zz" & vbCrLf)
                                                    Client.GetStream().Write(Reply, 0, Reply.Length)
                                                End Using
                                            End Sub)
        Serving.Start()
        Dim Proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Swapping the default proxy sends the request to the local listener whatever host the
        ' address names; the Finally block restores the proxy and stops the listener even if the
        ' download throws.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(Server.LocalEndpoint, Net.IPEndPoint).Port & "/")
        Dim Cab As String = Path.Combine(BinPath, "pc2.cab")
        Try
            f.DownloadCabfile(Cab, "http://www.golfgps.example/pc2.cab")
        Finally
            Net.WebRequest.DefaultWebProxy = Proxy
            Server.Stop()
        End Try
        ' The FileMode.Open check that follows needs the file to exist, so the cut-off download
        ' must have created it.
        Assert.AreEqual("Error!", f.LblVer2.Text)
        ' Nothing of the program still holds the file, so a new try can replace it.
        Using Free As New FileStream(Cab, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
    End Sub

    <Test>
    Public Sub OnlineCodeCheckRefuses()
        f.EditCode.Text = "123456"
        Tap(f.BtnCode)
        Assert.AreEqual("Invalid code", f.LblCheck.Text)
        Assert.IsFalse(f.IsReg)
    End Sub
End Class
