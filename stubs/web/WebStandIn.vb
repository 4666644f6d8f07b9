' Stand-in for the three web services GarleLia talks to, reached through the http_proxy setting,
' so requests arrive as "GET http://host/path?query". Listens on 127.0.0.1 only.
'   www.golfcourses.example  course service: /files.php?l=USER&p=PASSWORD lists the .dat files of
'                            the courses folder ("name.dat|size in kb"), /kml/NAME.dat sends one.
'                            Sign-in is a plain stand-in: any non-empty user and password pass.
'   www.golfgps.example      update service: /ver.txt and /pc2.cab from this folder.
'   www.vendor.example       licence service: /pc2_mob.php always refuses the code.
' Usage: mono WebStandIn.exe PORT [STUBS-FOLDER]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module WebStandIn
    Private Stubs As String

    Sub Main(ByVal Args() As String)
        Stubs = If(Args.Length > 1, Args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim Listener As New TcpListener(IPAddress.Loopback, Integer.Parse(Args(0)))
        Listener.Start()
        Console.WriteLine("web stand-in listening on 127.0.0.1:" & Args(0))
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient()
                Try
                    Serve(Client.GetStream())
                Catch ex As IOException
                End Try
            End Using
        Loop
    End Sub

    Private Sub Serve(ByVal Stream As NetworkStream)
        Dim Reader As New StreamReader(Stream, Encoding.ASCII)
        Dim Request() As String = Reader.ReadLine().Split(" "c)
        Dim Host As String = ""
        Dim Header As String = Reader.ReadLine()
        Do While Not String.IsNullOrEmpty(Header)
            If Header.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then Host = Header.Substring(5).Trim()
            Header = Reader.ReadLine()
        Loop
        Dim Address As New Uri(If(Request(1).StartsWith("/"), "http://" & Host & Request(1), Request(1)))
        Dim Query As New Dictionary(Of String, String)
        For Each Pair As String In Address.Query.TrimStart("?"c).Split("&"c)
            Dim Parts() As String = Pair.Split(New Char() {"="c}, 2)
            If Parts.Length = 2 Then Query(Parts(0)) = Uri.UnescapeDataString(Parts(1))
        Next
        Dim Status As Integer = 200
        Dim Body() As Byte = Nothing
        Select Case Address.Host & Address.AbsolutePath
            Case "www.golfcourses.example/files.php"
                If Not Query.ContainsKey("l") OrElse Not Query.ContainsKey("p") OrElse Query("l") = "" OrElse Query("p") = "" Then
                    Status = 403
                Else
                    Dim List As New StringBuilder()
                    For Each Course As String In Directory.GetFiles(Path.Combine(Stubs, "courses"), "*.dat")
                        List.Append(Path.GetFileName(Course) & "|" & Math.Ceiling(New FileInfo(Course).Length / 1024) & vbCrLf)
                    Next
                    Body = Encoding.ASCII.GetBytes(List.ToString())
                End If
            Case "www.golfgps.example/ver.txt"
                Body = File.ReadAllBytes(Path.Combine(Stubs, "web", "ver.txt"))
            Case "www.golfgps.example/pc2.cab"
                Body = File.ReadAllBytes(Path.Combine(Stubs, "web", "pc2.cab"))
            Case "www.vendor.example/pc2_mob.php"
                Body = Encoding.ASCII.GetBytes("<Res>INVALID</Res>")
            Case Else
                Dim Course As String = Path.Combine(Stubs, "courses", Path.GetFileName(Address.AbsolutePath))
                If Address.Host = "www.golfcourses.example" AndAlso Address.AbsolutePath.StartsWith("/kml/") AndAlso File.Exists(Course) Then
                    Body = File.ReadAllBytes(Course)
                Else
                    Status = 404
                End If
        End Select
        Console.WriteLine(Request(0) & " " & Address.ToString() & " " & Status)
        If Body Is Nothing Then Body = Encoding.ASCII.GetBytes(Status & vbCrLf)
        Dim Head As String = "HTTP/1.1 " & Status & If(Status = 200, " OK", " Error") & vbCrLf &
            "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        Stream.Write(Encoding.ASCII.GetBytes(Head), 0, Head.Length)
        Stream.Write(Body, 0, Body.Length)
    End Sub
End Module
