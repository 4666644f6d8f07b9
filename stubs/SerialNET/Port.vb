' Stand-in for the SerialNET serial-port library: only the members GarleLia calls.
' Port n is the file COMn in the folder named by the GARLELIA_PORTS environment variable
' (a device, a pseudo-terminal link or a FIFO). It is read as a plain stream, since
' System.IO.Ports cannot open a pseudo-terminal under Mono.
Imports System.IO
Imports System.Text
Imports System.Threading

Public Class License
    Public Property LicenseKey As String
End Class

Public Class Port
    Implements IDisposable

    Public Property ComPort As Integer
    Public Property BaudRate As Integer
    Public Property Timeout As Integer = 1000
    Public Property DTR As Boolean

    Private Stream As FileStream
    Private ReadOnly Received As New StringBuilder()

    Private Shared Function Folder() As String
        Dim Dir As String = Environment.GetEnvironmentVariable("GARLELIA_PORTS")
        If String.IsNullOrEmpty(Dir) Then Dir = "."
        Return Dir
    End Function

    Public Shared Function List() As Byte()
        Dim Found As New List(Of Byte)
        For n As Integer = 1 To 255
            If File.Exists(Path.Combine(Folder(), "COM" & n)) Then Found.Add(CByte(n))
        Next
        Return Found.ToArray()
    End Function

    ''' <summary>Opening a missing port throws and leaves the port closed.</summary>
    Public Property Enabled As Boolean
        Get
            Return Stream IsNot Nothing
        End Get
        Set(ByVal value As Boolean)
            If value = Enabled Then Return
            If Not value Then
                Stream.Dispose()
                Stream = Nothing
                Return
            End If
            Dim Opened As New FileStream(Path.Combine(Folder(), "COM" & ComPort), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            SyncLock Received
                Received.Length = 0
            End SyncLock
            Stream = Opened
            Dim Reader As New Thread(Sub() Pump(Opened))
            Reader.IsBackground = True
            Reader.Start()
        End Set
    End Property

    Private Sub Pump(ByVal Source As FileStream)
        Dim Buffer(511) As Byte
        Try
            Do
                Dim Count As Integer = Source.Read(Buffer, 0, Buffer.Length)
                If Count <= 0 Then Exit Do
                SyncLock Received
                    If Source Is Stream Then Received.Append(Encoding.ASCII.GetString(Buffer, 0, Count))
                End SyncLock
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text that arrived within Timeout milliseconds, at least MinCount characters
    ''' when they come in time and at most MaxCount (0: no limit); the rest waits for the next read.
    ''' </summary>
    Public Function Read(ByVal MinCount As Integer, ByVal MaxCount As Integer) As String
        Dim Until As Date = Date.Now.AddMilliseconds(Timeout)
        Do
            SyncLock Received
                If Received.Length > 0 AndAlso Received.Length >= MinCount OrElse Date.Now >= Until Then
                    Dim Count As Integer = Received.Length
                    If MaxCount > 0 Then Count = Math.Min(Count, MaxCount)
                    Dim Text As String = Received.ToString(0, Count)
                    Received.Remove(0, Count)
                    Return Text
                End If
            End SyncLock
            Thread.Sleep(10)
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Enabled = False
    End Sub
End Class
