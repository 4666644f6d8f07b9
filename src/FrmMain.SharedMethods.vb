' Provides registry-backed settings, GPS serial-port discovery, coordinate conversion and a
' message-pumping delay for the main form. GetRegVal and SetRegVal share the HKLM Software
' GarleLia key, where an empty value means delete. isValidPort reconfigures the shared sPort, uses
' wait to let it open and clears a per-port BadPort setting through SetRegVal.
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region " SHARED METHODS "

    ''' <summary>
    ''' DefVal is returned when the value, or the GarleLia key itself, is absent.
    ''' </summary>
    Public Function GetRegVal(ByVal keyname As String, ByVal DefVal As String) As String
        Dim rval As String
        rval = Registry.GetValue("HKEY_LOCAL_MACHINE\Software\GarleLia", keyname, DefVal)
        ' GetValue gives Nothing, not DefVal, while the key has not been made yet.
        If rval Is Nothing Then rval = DefVal
        Return rval
    End Function

    Public Function GetRegGPSPort() As String
        Dim s As String
        ' The GPSChannel driver index is tried first, then the GPS one; if both are empty, port
        ' "0" is returned.
        s = Registry.GetValue("HKEY_LOCAL_MACHINE\Drivers\BuiltIn\GPSChannel", "Index", "")

        If s = "" Then
            s = Registry.GetValue("HKEY_LOCAL_MACHINE\Drivers\BuiltIn\GPS", "Index", "")
        End If

        If s = "" Then
            s = "0"
        End If
        Return s

    End Function

    Public Sub SetRegVal(ByVal keyname As String, ByVal val As String)
        Dim regKey, SoftwareKey As Microsoft.Win32.RegistryKey
        SoftwareKey = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
        regKey = SoftwareKey
        Try
            ' CreateSubKey opens the key when it already exists; any exception is swallowed and
            ' the setting stays unchanged.
            regKey = regKey.CreateSubKey("GarleLia")
            If val = "" Then
                ' Passing False means a missing value raises no error, so an empty string safely
                ' acts as "clear".
                regKey.DeleteValue(keyname, False)
            Else
                regKey.SetValue(keyname, val)
            End If
        Catch ex As Exception
        End Try
        ' Runs even when the write failed, so the keys are always flushed and closed.
        regKey.Flush()
        regKey.Close()
        SoftwareKey.Close()
    End Sub

    Public Function ConvertLongLatToDouble(ByVal LongLat As Double) As Double

        ' Input packs degrees and minutes as ddmm.mmmm; for 4530.5, Degrees is 45, Minutes 30.5
        ' and the result about 45.5083.
        Dim Degrees As Double = Math.Floor(LongLat / 100.0)
        Dim Minutes As Double = LongLat - (Degrees * 100.0)

        Return Degrees + (Minutes / 60)
    End Function

    Public Sub wait(ByVal msecs As Integer)
        Dim stopTime As Date
        stopTime = DateTime.Now.AddMilliseconds(msecs)
        ' Pumping messages keeps the form responsive, but also lets other event handlers run
        ' before this returns.
        Do While stopTime > DateTime.Now
            Application.DoEvents()
        Loop
    End Sub

    Public Function isValidPort(ByVal PortNo As Integer, ByVal BaudRate As Integer) As Boolean
        ' returns true if there is a serial device connected
        LblStart.Text = "GPS: Trying COM" & PortNo.ToString() & " (" & BaudRate.ToString() & ")..."

        Application.DoEvents()
        Dim rVal As Boolean

        rVal = False
        sPort.Enabled = False
        Try
            sPort.ComPort = PortNo
            sPort.BaudRate = BaudRate
            sPort.Timeout = 100
            sPort.Enabled = True
            wait(100)   ' give it some time to open
        Catch
        End Try

        SetRegVal("BadPort" & PortNo.ToString(), "")
        If sPort.Enabled = True Then
            wait(200)
            Dim rData As String
            Try
                For I As Int16 = 1 To 5
                    rData = sPort.Read(0, 500)
                    If rData Is Nothing Then rData = ""

                    ' A read counts as GPS data when a "$" appears within its first 20 characters;
                    ' one good read of the five is enough.
                    If rData <> "" AndAlso rData.IndexOf("$") < 20 AndAlso rData.IndexOf("$") >= 0 Then
                        rVal = True
                    End If
                Next I

            Catch ex As Exception
            End Try
        End If

        ' On success the port stays enabled with the tested settings for the caller.
        If rVal = False Then sPort.Enabled = False ' not good, turn off to recover

        Return rVal
    End Function

#End Region


#Region "Global Form Variables"

#End Region

End Class
