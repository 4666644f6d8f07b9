''' <summary>
''' Runs FrmMain the way the program does: the My application's default instance, shown with
''' its own Load, timers and stand-ins. GPS comes from a COM1 file holding the track's sentences.
''' </summary>
Module Program
    Public ReadOnly BinPath As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly StubsPath As String = Path.GetFullPath(Path.Combine(BinPath, "..", "..", "..", "..", "stubs"))
    Public ReadOnly Ports As String = Path.Combine(Path.GetTempPath(), "garlelia-test-ports")

    Private Started As GarleLia.FrmMain

    Function Form() As GarleLia.FrmMain
        Return GarleLia.My.MyProject.Forms.FrmMain
    End Function

    ''' <summary>Pumps messages until the condition holds; False after the time is up.</summary>
    Function Pump(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Double = 20) As Boolean
        Dim Until As Date = Date.Now.AddSeconds(Seconds)
        Do Until Condition()
            If Date.Now > Until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Raises the control's Click as a tap on it does.</summary>
    Sub Tap(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Answers the next message box with Result; returns a function giving its caption.</summary>
    Function Answer(ByVal Result As DialogResult) As Func(Of String)
        Dim Caption As String = Nothing
        Dim Watch As New Timer With {.Interval = 100}
        AddHandler Watch.Tick, Sub()
                                   For Each Open As Form In Application.OpenForms
                                       If Open.Modal Then
                                           Caption = Open.Text
                                           Open.DialogResult = Result
                                           Watch.Dispose()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Watch.Start()
        Return Function() Caption
    End Function

    ''' <summary>Starts a fresh program up to its course list.</summary>
    Function StartToCourseList() As GarleLia.FrmMain
        ' The program before is ended by its own Exit, which closes the port.
        If Started IsNot Nothing AndAlso Not Started.IsDisposed Then Tap(Started.BtnExit)
        Dim f As GarleLia.FrmMain = Form()
        Started = f
        f.Show()
        Assert.IsTrue(Pump(Function() f.PanelSelectCourse.Visible AndAlso f.LVCourses.Items.Count > 0), "course list")
        Return f
    End Function
End Module

''' <summary>Each run keeps its settings in a registry of its own, away from the program's, and has its GPS on COM1.</summary>
<SetUpFixture>
Public Class FreshRegistry
    <OneTimeSetUp>
    Public Sub UseOwnRegistry()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "garlelia-test-registry")
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Folder)
        ' COM1 holds the track's sentences; each opening of the port reads them from the start.
        Directory.CreateDirectory(Ports)
        File.Copy(Path.Combine(BinPath, "track.nmea"), Path.Combine(Ports, "COM1"), True)
        Environment.SetEnvironmentVariable("GARLELIA_PORTS", Ports)
    End Sub
End Class
