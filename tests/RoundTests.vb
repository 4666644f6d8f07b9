''' <summary>A round on the sample course from the program's own screens, hole by hole.</summary>
<TestFixture>
Public Class RoundTests
    ''' <summary>
    ''' One program serves every test in this fixture. The Order attributes matter because each test
    ''' carries on the round the one before left.
    ''' </summary>
    Private f As GarleLia.FrmMain
    Private RoundFile As String

    <OneTimeSetUp>
    Public Sub Start()
        ' Rounds are deleted after reaching the course list but before selecting, so the selection
        ' starts a new round with no earlier file to continue.
        f = StartToCourseList()
        RoundFile = Path.Combine(BinPath, "rounds", Date.Today.ToString("yyMMdd") & ".glf")
        If Directory.Exists(Path.Combine(BinPath, "rounds")) Then Directory.Delete(Path.Combine(BinPath, "rounds"), True)
        Tap(f.BtnSelectCourse)
        ' Selecting a course starts a fly-over. The tests wait until its timer stops.
        Assert.IsTrue(Pump(Function() Not f.FlyOverTimer.Enabled))
    End Sub

    Private Sub MarkShot(ByVal Club As String)
        Tap(f.BtnMark)
        Assert.IsTrue(f.PanelMark.Visible)
        ' The club is chosen by its text, so the name must match an entry of LBMarkClubs.
        f.LBMarkClubs.SelectedItem = Club
        Tap(f.BtnMarkOK)
    End Sub

    ''' <summary>The middle of a cell on the portrait card; hole 1's score cell unless told.</summary>
    Private Function CardCell(Optional ByVal Column As Integer = 3, Optional ByVal Row As Integer = 1) As Drawing.Point
        ' The card is drawn inside a 5-pixel margin as 8 columns by 12 rows. For example, a card
        ' 330 by 250 gives cells of 40 by 20, and the default column 3, row 1 gives the point (5 +
        ' 3.5 × 40, 5 + 1.5 × 20) = (145, 35).
        Dim CellWidth As Double = (f.ScoreCard.Width - 10) / 8, CellHeight As Double = (f.ScoreCard.Height - 10) / 12
        Return New Drawing.Point(CInt(5 + (Column + 0.5) * CellWidth), CInt(5 + (Row + 0.5) * CellHeight))
    End Function

    Private Sub PressCard(ByVal Cell As Drawing.Point)
        ' OnMouseDown is protected, so reflection raises it with a left-button press at the cell's
        ' point.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ScoreCard, New Object() {New MouseEventArgs(MouseButtons.Left, 1, Cell.X, Cell.Y, 0)})
    End Sub

    <Test, Order(1)>
    Public Sub HoleViewShowsDistancesAndFliesOver()
        ' Val reads the leading number of each label, so the unit text after it does not matter.
        Dim Front As Double = Val(f.LblHiVisFront.Text), Back As Double = Val(f.LblHiVisBack.Text)
        Assert.That(Front > 0 AndAlso Front < Val(f.LblHiVisMid.Text) AndAlso Val(f.LblHiVisMid.Text) < Back)
        Assert.AreEqual("Mid: " & f.LblHiVisMid.Text, f.LblMid.Text)
        Tap(f.LblMid)
        Assert.IsTrue(f.PanelHiVis.Visible)
        Tap(f.BtnHiVizBack)
        Tap(f.Btn3D)
        ' The 3D view starts the fly-over timer. The next line waits for it to finish by itself.
        Assert.IsTrue(f.Is3D AndAlso f.FlyOverTimer.Enabled)
        Assert.IsTrue(Pump(Function() Not f.FlyOverTimer.Enabled))
        Tap(f.Btn2D)
        Assert.IsFalse(f.Is3D)
    End Sub

    <Test, Order(2)>
    Public Sub MarkingShotsWritesTheRoundAndShowsTheShots()
        ' Setting MyPoint to the tee makes the Driver shot start there, which gives it lie 1 and
        ' the "(Tee)" label.
        f.MyPoint = f.Holes(1).Tee
        MarkShot("Driver")
        Assert.AreEqual("Driver", f.Holes(1).Marks(1).Club)
        Assert.AreEqual(1, f.Holes(1).Marks(1).Lie)
        ' A 9,1,1 line records hole 1's first mark, the same form RestartTests writes by hand.
        StringAssert.Contains("9,1,1,", File.ReadAllText(RoundFile))
        Assert.AreEqual("1: Dr", f.LblScoreClub.Text)
        ' Moving to the drive point gives the shot panel a position to measure from.
        f.MyPoint = f.Holes(1).Drive
        Tap(f.LblScoreClub)
        StringAssert.StartsWith("1: Driver ", GarleLia.shots.ShotPanels(1).shotlabel.Text)
        StringAssert.EndsWith("(Tee)", GarleLia.shots.ShotPanels(1).shotlabel.Text)
        Tap(GarleLia.shots.ShotPanels(1).shotlabel)
        Assert.IsFalse(GarleLia.shots.IsScattered)
        ' A putt asks first, then marks the hole as on the green.
        f.MyPoint = f.Greens(1).MidPoint
        MarkShot("Putt")
        Assert.IsTrue(f.PanelPutt.Visible)
        ' The putt is not counted until PanelPutt is confirmed, so the count stays 1 until
        ' BtnMarkOK.
        Assert.AreEqual(1, f.Holes(1).MarkCount)
        Tap(f.BtnMarkOK)
        Assert.AreEqual(2, f.Holes(1).MarkCount)
        Assert.AreEqual("Next Hole", f.BtnMark.Text)
        StringAssert.Contains(",Putt,7,0", File.ReadAllText(RoundFile))
    End Sub

    <Test, Order(3)>
    Public Sub EndingAHoleScoresItAndGoesOn()
        Tap(f.BtnMark)
        Assert.IsTrue(f.PanelEndHole.Visible)
        ' The twelve score buttons are shaded evenly from BtnScore1 to BtnScore12 in steps of
        ' 1/11, so button 7, six steps along, gets GetCol at 6/11.
        Assert.AreEqual(f.GetCol(f.BtnScore1.BackColor, f.BtnScore12.BackColor, 6 / 11), f.BtnScore7.BackColor)
        Tap(f.BtnScore4)
        Assert.AreEqual(4, f.Holes(1).Score)
        Assert.IsTrue(f.PanelScoreCard.Visible)
        ' A par is coloured pale turquoise in the hole's score cell.
        Dim Cell As Drawing.Point = CardCell()
        ' The pixel is read 4 pixels right and down from the cell's middle.
        Assert.AreEqual(Drawing.Color.PaleTurquoise.ToArgb(), CType(f.ScoreCard.Image, Drawing.Bitmap).GetPixel(Cell.X + 4, Cell.Y + 4).ToArgb())
        Assert.AreEqual("Hole 2", f.BtnScoreCardOK.Text)
        Tap(f.BtnScoreCardOK)
        Assert.AreEqual(2, f.CurrentHole)
    End Sub

    <Test, Order(4)>
    Public Sub ScorecardFixesAScoreAndShowsStats()
        Tap(f.BtnScorecard)
        ' The back nine's header and the front nine's totals hold no hole's score.
        PressCard(CardCell(7, 0))
        Assert.IsFalse(f.CBXScoreFix.Visible)
        PressCard(CardCell(3, 10))
        Assert.IsFalse(f.CBXScoreFix.Visible)
        Dim Cell As Drawing.Point = CardCell()
        PressCard(Cell)
        Assert.IsTrue(f.CBXScoreFix.Visible)
        ' The list index is the score itself: index 5 sets a 5. One over the par of 4 then turns
        ' the cell light salmon.
        f.CBXScoreFix.SelectedIndex = 5
        Assert.AreEqual(5, f.Holes(1).Score)
        Assert.AreEqual(Drawing.Color.LightSalmon.ToArgb(), CType(f.ScoreCard.Image, Drawing.Bitmap).GetPixel(Cell.X + 4, Cell.Y + 4).ToArgb())
        Tap(f.BtnStats)
        Assert.IsTrue(f.PanelStats.Visible)
        Assert.AreEqual("0/1 (0%)", f.LblStatFairways.Text)
        Dim Driver As ListViewItem = f.LvStats.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Driver")
        Assert.AreEqual("1", Driver.SubItems(1).Text)
        ' The Driver's length runs from its own mark to the next mark on the hole, the putt point,
        ' formatted by DistStr without its second argument set.
        Assert.AreEqual(f.DistStr(f.PointDist(f.Holes(1).Marks(1).Point, f.Holes(1).Marks(2).Point), False), Driver.SubItems(2).Text)
        Tap(f.BtnScoreCardOK)
    End Sub

    <Test, Order(5)>
    Public Sub DemoModeWalksTheHole()
        ' Demo mode moves MyPoint by itself, first to hole 2's tee. After the Driver mark, it
        ' walks towards the drive point.
        f.CHBDemo.Checked = True
        Assert.IsTrue(Pump(Function() f.MyPoint.Lat = f.Holes(2).Tee.Lat))
        MarkShot("Driver")
        Assert.IsTrue(Pump(Function() f.PointDist(f.MyPoint, f.Holes(2).Drive) < 50))
        ' Demo mode is switched off so MyPoint stops moving under the next test.
        f.CHBDemo.Checked = False
    End Sub

    <Test, Order(6)>
    Public Sub TheDemoStopsAfterHoleThreeAndOffersToBuy()
        Dim Log As String = Path.Combine(BinPath, "browser.log")
        File.Delete(Log)
        Environment.SetEnvironmentVariable("GARLELIA_BROWSER_LOG", Log)
        ' Putting stubs/web first in PATH makes a program of the same name in that folder be found
        ' before any other when the buy page is opened.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(StubsPath, "web") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Tap(f.BtnRight)
        Assert.AreEqual(3, f.CurrentHole)
        StringAssert.StartsWith("3: ", f.LblHole.Text)
        Dim Caption As Func(Of String) = Answer(DialogResult.Yes)
        ' From hole 3, moving right stays on hole 3 and raises the demo message box. Answer
        ' replies Yes and keeps its caption.
        Tap(f.BtnRight)
        Assert.AreEqual(3, f.CurrentHole)
        Assert.AreEqual("GarleLia 2.0 demo", Caption())
        ' The page is opened outside the test, so the test waits for the log to appear before
        ' reading it.
        Assert.IsTrue(Pump(Function() File.Exists(Log)))
        StringAssert.Contains("buy/index.php?d=" & f.LblDevID.Text, File.ReadAllText(Log))
        ' Moving left is still allowed after the demo limit.
        Tap(f.BtnLeft)
        Assert.AreEqual(2, f.CurrentHole)
    End Sub
End Class
