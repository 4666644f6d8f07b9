''' <summary>What the program keeps from one start to the next, and how it ends.</summary>
<TestFixture>
Public Class RestartTests
    ''' <summary>
    ''' Round files are looked for in a rounds folder beside the test binaries. Today's file is
    ''' named from the two-digit year, month and day plus .glf, the same name RoundTests builds for
    ''' the round it writes.
    ''' </summary>
    Private ReadOnly Rounds As String = Path.Combine(BinPath, "rounds")
    Private ReadOnly Today As String = Path.Combine(Rounds, Date.Today.ToString("yyMMdd") & ".glf")

    ''' <summary>
    ''' dup and dup2 redirect descriptor 2 itself, so the capture catches anything written to
    ''' stderr, not only what goes through Console.Error.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")>
    Private Shared Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Starts a fresh program and selects the listed course. When a round file for today exists,
    ''' this lands on the continue-or-new panel instead of the hole.
    ''' </summary>
    Private Function StartCourse() As GarleLia.FrmMain
        Dim f As GarleLia.FrmMain = StartToCourseList()
        Tap(f.BtnSelectCourse)
        Return f
    End Function

    <Test>
    Public Sub OptionsAndClubsAreSavedAndReadBack()
        ' Clearing the rounds folder keeps a round file from an earlier test from raising the
        ' continue-or-new question on the next start.
        If Directory.Exists(Rounds) Then Directory.Delete(Rounds, True)
        Dim f As GarleLia.FrmMain = StartToCourseList()
        Tap(f.BtnMenu)
        ' Index 1 is a non-yard unit, as the IsYards assert shows. The " m" ending after the
        ' restart confirms it came back from the registry.
        f.CBXUnits.SelectedIndex = 1
        f.CBXSpeed.SelectedIndex = 2
        Tap(f.BtnMenuOK)
        Assert.IsFalse(f.IsYards)
        Tap(f.BtnClubs)
        ' Unchecking the first club is why, after the restart, the mark list begins with the
        ' second club.
        f.LVClubs.Items(0).Checked = False
        Tap(f.BtnClubsOK)
        ' Each start gets a new program, so these values can only come from what BtnMenuOK and
        ' BtnClubsOK saved.
        f = StartCourse()
        Assert.AreEqual(1, f.CBXUnits.SelectedIndex)
        Assert.AreEqual(2, f.CBXSpeed.SelectedIndex)
        StringAssert.EndsWith(" m (4)", f.LblHole.Text)
        Tap(f.BtnMark)
        Assert.AreEqual(f.LVClubs.Items(1).Text, f.LBMarkClubs.Items(0))
        ' Puts both settings back so later starts in the same registry do not inherit this test's
        ' units and clubs.
        f.SetRegVal("UnitsIndex", "0")
        f.SetRegVal("Clubs", "")
    End Sub

    <Test>
    Public Sub TodaysRoundContinuesOrStartsAnew()
        Directory.CreateDirectory(Rounds)
        ' The asserts after Continue read these lines back as hole 1 scored 5, with two shots, the
        ' second played with a 7 Iron.
        File.WriteAllLines(Today, {"0,st_andrews_links,15/12/2026,46371.5000,,1,5,1", "1,11010000011111111100",
            "5,1,5,0,4,360", "5,2,0,0,4,390", "9,1,1,56.343000,-2.803000,Driver,1,230", "9,1,2,56.344037,-2.806229,7 Iron,2,0"})
        Dim f As GarleLia.FrmMain = StartCourse()
        Assert.IsTrue(f.PanelReRead.Visible)
        f.RbtContinueRound.Checked = True
        Tap(f.BtnReload)
        Assert.AreEqual(5, f.Holes(1).Score)
        Assert.AreEqual(2, f.Holes(1).MarkCount)
        Assert.AreEqual("7 Iron", f.Holes(1).Marks(2).Club)
        Assert.AreEqual(2, f.CurrentHole)
        ' Continuing leaves today's file in place, so the next start asks again.
        f = StartCourse()
        f.RbtNewRound.Checked = True
        Tap(f.BtnReload)
        ' A new round keeps the old round by renaming it with an _0 suffix rather than deleting
        ' it, and hole 1 starts unscored.
        Assert.IsFalse(File.Exists(Today))
        Assert.IsTrue(File.Exists(Path.Combine(Rounds, Date.Today.ToString("yyMMdd") & "_0.glf")))
        Assert.AreEqual(0, f.Holes(1).Score)
    End Sub

    <Test>
    Public Sub CourseListMenuSelectsAndDeletes()
        If Directory.Exists(Rounds) Then Directory.Delete(Rounds, True)
        Dim f As GarleLia.FrmMain = StartToCourseList()
        f.MenuItem1.PerformClick()
        Assert.IsTrue(f.LoadedCourse)
        Assert.AreEqual("St Andrews Links", f.LblCourse.Text)
        f = StartToCourseList()
        Dim Course As String = Path.Combine(BinPath, "courses", "st_andrews_links.dat")
        ' The delete confirmation is modal, so PerformClick would not return until it is answered.
        ' The timer from Answer must therefore be running before the click.
        Answer(DialogResult.Yes)
        f.MenDelCourse.PerformClick()
        Assert.IsFalse(File.Exists(Course))
        Assert.AreEqual(0, f.LVCourses.Items.Count)
        ' Restores the sample course so that later tests still find a course to list.
        File.Copy(Path.Combine(StubsPath, "courses", "st_andrews_links.dat"), Course)
    End Sub

    <Test>
    Public Sub LockSendsTheKeyAndExitClosesEverything()
        Dim f As GarleLia.FrmMain = StartCourse()
        Dim Log As String = Path.Combine(BinPath, "stderr.log")
        Using Capture As New FileStream(Log, FileMode.Create)
            Dim Saved As Integer = dup(2)
            ' Under Mono on Linux, the handle value of a FileStream is its file descriptor, which
            ' dup2 needs.
            dup2(CInt(Capture.SafeFileHandle.DangerousGetHandle()), 2)
            Tap(f.BtnLock)
            dup2(Saved, 2)
        End Using
        StringAssert.Contains("keybd_event key 0x85", File.ReadAllText(Log))
        Tap(f.BtnExit)
        Assert.IsTrue(f.IsDisposed)
        Assert.IsFalse(f.GPSTimer.Enabled Or f.FlyOverTimer.Enabled)
        ' _sPort is private, so reflection is the only way to check that Exit switched the port
        ' off.
        Dim Port As SerialNET.Port = GetType(GarleLia.FrmMain).GetField("_sPort", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        Assert.IsFalse(Port.Enabled)
        f = StartToCourseList()
        Tap(f.BtnSelectCourseCancel)
        Assert.IsTrue(f.IsDisposed)
    End Sub
End Class
