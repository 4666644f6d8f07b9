''' <summary>
''' Builds one form through StartToCourseList before any test and checks what startup leaves on it:
''' the GPS and registration labels, the first listed course, the device ID and the position read
''' from the track file. The last test loads the sample course and then a pared copy of it. Every
''' test reads the same form, so a course loaded by one stays loaded for any test run after it.
''' </summary>
<TestFixture>
Public Class StartTests
    Private f As GarleLia.FrmMain

    <OneTimeSetUp>
    Public Sub Start()
        f = StartToCourseList()
    End Sub

    <Test>
    Public Sub StartsUnregisteredFindsGPSAndListsCourses()
        Assert.AreEqual("GPS: Found on COM1", f.LblStart.Text)
        Assert.IsTrue(f.PanelReg.Visible)
        Assert.IsFalse(f.IsReg)
        Assert.AreEqual("St Andrews Links", f.LVCourses.Items(0).Text)
        Assert.AreEqual("Ver: 2.00, ID: " & f.LblDevID.Text, f.LblVer.Text)
    End Sub

    <Test>
    Public Sub DeviceIDComesFromThisMachine()
        Dim MachineID As String = File.ReadAllText("/etc/machine-id").Trim()
        ' Reading /etc/machine-id throws where that file is absent, so this test needs a host that
        ' has one; the expected ID is the six characters from offset 20, upper-cased.
        Assert.AreEqual(MachineID.Substring(20, 6).ToUpper(), f.LblDevID.Text)
    End Sub

    <Test>
    Public Sub GPSSentencesGiveThePosition()
        ' The last fix in the track file is where the reads end.
        Dim Last() As String = File.ReadAllLines(Path.Combine(BinPath, "track.nmea")).Last().Split(","c)
        Assert.AreEqual(f.ConvertLongLatToDouble(Val(Last(3))), f.MyPoint.Lat, 0.000001)
        ' The longitude field goes through the same converter as the latitude but is expected with
        ' its sign flipped.
        Assert.AreEqual(-f.ConvertLongLatToDouble(Val(Last(5))), f.MyPoint.Lon, 0.000001)
        Assert.AreEqual(8, f.Satellites)
        Assert.AreEqual("GPS 99%", f.LblGPS.Text)
    End Sub

    <Test>
    Public Sub SampleCourseLoads()
        f.LoadCourseFile(Path.Combine(BinPath, "courses", "st_andrews_links.dat"))
        ' Holes are indexed from 1, so the range 1 to 5 reads the first five holes; distances are
        ' then checked within 2 either way.
        Assert.AreEqual(New Short() {4, 4, 3, 5, 4}, Enumerable.Range(1, 5).Select(Function(h) f.Holes(h).Par).ToArray())
        Assert.AreEqual(360, f.Holes(1).Dist, 2)
        Assert.AreEqual(165, f.Holes(3).Dist, 2)
        ' The green's mid-point is the middle of its outline, where the hole's last point lies.
        Dim GreenLine() As String = File.ReadAllLines(Path.Combine(BinPath, "courses", "st_andrews_links.dat")).Where(Function(l) l.StartsWith("1h|A|")).Last().Split("|"c)
        Assert.AreEqual(Val(GreenLine(4)), f.Greens(1).MidPoint.Lat, 0.00001)
        Assert.AreEqual(Val(GreenLine(5)), f.Greens(1).MidPoint.Lon, 0.00001)
        ' A course of hole 1 alone, loaded next, keeps nothing of the holes before.
        Dim OneHole As String = Path.Combine(BinPath, "one_hole.dat")
        ' Only lines with at least two pipe-separated fields whose second field is "A" are kept;
        ' the length test stops a line without a pipe from failing on the index.
        File.WriteAllLines(OneHole, File.ReadAllLines(Path.Combine(BinPath, "courses", "st_andrews_links.dat")).Where(Function(l) l.Split("|"c).Length > 1 AndAlso l.Split("|"c)(1) = "A"))
        f.LoadCourseFile(OneHole)
        Assert.AreEqual(4, f.Holes(1).Par)
        Assert.AreEqual(0, f.Holes(2).Par)
        Assert.AreEqual(0, f.Holes(2).Tee.Lat)
        Assert.AreEqual(0, f.Greens(2).PointCount)
    End Sub
End Class
