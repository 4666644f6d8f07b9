Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed control. It compares sender by reference in a chain of
    ''' separate If blocks, so each control runs only the block that names it. MenDelCourse's early
    ''' Exit Sub only skips blocks that would not match it anyway.
    ''' </summary>
    Private Sub MenuBtns(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MenDelCourse.Click, BtnRight.Click, BtnMenu.Click, _
    BtnLock.Click, BtnLeft.Click, BtnMenuOK.Click, BtnExit.Click, BtnClubsOK.Click, _
    BtnClubs.Click, DistPanel.Click, BtnHiVizBack.Click, BtnRight2.Click, BtnLeft2.Click, _
    BtnMenu2.Click, CHBDemo.CheckStateChanged, LblFront.Click, LblMid.Click, LblBack.Click

        If sender Is BtnLock Then LockScreen()

        If sender Is BtnRegNext Then PanelReg.Hide()

        If sender Is BtnRight Or sender Is BtnLeft Or sender Is BtnLeft2 Or sender Is BtnRight2 Then
            ' Hole navigation is ignored while the slide-in PanelExtra is visible, so the hole
            ' cannot change underneath an open menu.
            If Not PanelExtra.Visible Then
                Dim add As Integer = 0
                If sender Is BtnRight Or sender Is BtnRight2 Then
                    ' Forward moves are gated. If IsReg is false and the player is on hole 3 or
                    ' later, ShowRegHole3 runs instead and add stays 0, so the hole does not
                    ' change. For example, hole 2 to 3 is allowed, but at hole 3 Right only shows
                    ' the registration screen.
                    If IsReg Or CurrentHole <= 2 Then
                        add = 1
                    Else
                        Call ShowRegHole3()
                    End If

                End If
                ' Back moves have no registration check.
                If sender Is BtnLeft Or sender Is BtnLeft2 Then add = -1
                If add <> 0 Then
                    CurrentHole += add
                    ' In demo mode the next demo position is fetched before ShowHole redraws, so
                    ' the new hole is shown with it.
                    If CHBDemo.Checked Then GetNextDemoPos()
                    ShowHole()
                End If
            End If
        End If

        If sender Is BtnClubs Then
            PanelClubs.Show()
            PanelClubs.BringToFront()
        End If

        If sender Is MenDelCourse Then
            ' The command acts only when exactly one course row is selected; no selection or a
            ' multiple selection does nothing.
            If LVCourses.SelectedIndices.Count <> 1 Then Exit Sub
            If MessageBox.Show("Delete course, are you sure?", "Delete", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' The file path is built from the row's second column (SubItems(1)), not the row's
                ' Text. The list row is removed even when no such file exists.
                Dim sTemp As String = AppPath + "courses\" + _
                LVCourses.Items.Item(LVCourses.SelectedIndices(0)).SubItems(1).Text + ".dat"
                If System.IO.File.Exists(sTemp) Then System.IO.File.Delete(sTemp)
                LVCourses.Items.RemoveAt(LVCourses.SelectedIndices(0))

            End If

        End If

        If sender Is BtnClubsOK Then
            ' The clubs are saved as one character per LVClubs row, in list order: "1" for checked
            ' and "0" for unchecked. For example, three clubs with the first and third checked
            ' give "101". Reading the value back depends on the list having the same order and
            ' count.
            Dim s As String = ""
            For i As Integer = 0 To LVClubs.Items.Count - 1
                If LVClubs.Items(i).Checked Then
                    s += "1"
                Else
                    s += "0"
                End If
            Next
            SetRegVal("Clubs", s)
            PanelClubs.Hide()
        End If

        If sender Is BtnMenu Or sender Is BtnMenu2 Then
            PanelUpdate.Hide()
            SlideMenuPanel(True, PanelMenu)
            ' This centres PanelOptions horizontally in its parent. For example, a parent 240 wide
            ' and a panel 200 wide give a Left of 20.
            PanelOptions.Left = (PanelOptions.Parent.Width - PanelOptions.Width) / 2
        End If

        If sender Is BtnMenuOK Then
            ' Selected indices are stored as text. IsYards is true only for unit index 0.
            SetRegVal("UnitsIndex", CBXUnits.SelectedIndex.ToString)
            SetRegVal("YardIndex", CBXDists.SelectedIndex.ToString)
            SetRegVal("SpeedIndex", CBXSpeed.SelectedIndex.ToString)
            SetRegVal("PauseIndex", CBXPause.SelectedIndex.ToString)
            IsYards = (CBXUnits.SelectedIndex = 0)
            If CHBDemo.Checked Then GetNextDemoPos()
            SlideMenuPanel(False, PanelMenu)
        End If

        ' Checking the demo box fetches a demo position at once; unchecking it does nothing here.
        If sender Is CHBDemo And CHBDemo.Checked Then GetNextDemoPos()

        If sender Is BtnHiVizBack Then SlideMenuPanel(False, PanelHiVis)
        ' Under Mono the distance labels take the taps that fell through to DistPanel on the handset.
        If sender Is DistPanel Or sender Is LblFront Or sender Is LblMid Or sender Is LblBack Then SlideMenuPanel(True, PanelHiVis)

        ' Before closing, the running flag is cleared and both timers and the serial port are
        ' stopped.
        If sender Is BtnExit Then
            Try
                StillRunning = False
                FlyOverTimer.Enabled = False
                GPSTimer.Enabled = False
                sPort.Enabled = False
                sPort.Dispose()
            Finally
            End Try

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Every overlay panel is hidden, PanelExtra is sized to the screen less a margin and
    ''' Whichpanel is sized 2 scaled pixels inside it, then PanelExtra is animated. inwards slides
    ''' it in from the left, IsDown drops it off the bottom, and otherwise it slides out to the
    ''' left.
    ''' </summary>
    Sub SlideMenuPanel(ByVal inwards As Boolean, _
    ByVal Whichpanel As Panel, Optional ByVal IsDown As Boolean = False)
        ' Top is reset to 3 so that a panel last dismissed downwards slides in at the normal
        ' height.
        If inwards Then PanelExtra.Top = 3
        PanelMenu.Visible = False
        PanelScoreCard.Visible = False
        PanelFinishHole.Visible = False
        PanelSelectCourse.Visible = False
        PanelClubs.Visible = False
        PanelMark.Visible = False
        PanelEndHole.Visible = False
        PanelReRead.Visible = False
        PanelDownload.Visible = False
        PanelHiVis.Visible = False
        ' For example, on a 240x320 screen with both ratios 1, PanelExtra is 234x314 and
        ' Whichpanel is 230x310 at (2,2).
        PanelExtra.Width = Screen.PrimaryScreen.Bounds.Width - 6 * ScreenXRatio
        PanelExtra.Height = Screen.PrimaryScreen.Bounds.Height - 6 * ScreenYRatio

        Whichpanel.Width = PanelExtra.Width - 4 * ScreenXRatio
        Whichpanel.Height = PanelExtra.Height - 4 * ScreenYRatio
        Whichpanel.Left = 2 * ScreenXRatio
        Whichpanel.Top = 2 * ScreenYRatio

        If inwards = True Then
            PanelExtra.Left = 0 - PanelExtra.Width
            PanelExtra.Visible = True
            PanelExtra.BringToFront()
            ' This is the centred resting position. In the 240-wide example it is (240-234)/2 = 3.
            Dim left As Short = (Screen.PrimaryScreen.Bounds.Width - PanelExtra.Width) / 2
            ' The panel steps 12 scaled pixels per pass until it is within 20 pixels of the
            ' target, then snaps to it. From -234 it stops at -6 after 19 steps and is then set to
            ' 3.
            Do While PanelExtra.Left < left - 20
                PanelExtra.Left += 12 * ScreenXRatio
                ' DoEvents lets each step be painted. It also lets other queued events run before
                ' the slide finishes.
                Application.DoEvents()
            Loop

            PanelExtra.Left = left

            Whichpanel.Show()
        ElseIf IsDown Then
            ' The panel drops until its top passes the screen bottom, then is parked off the left
            ' edge at Top 3, the same place the sideways exit leaves it.
            Do While PanelExtra.Top < Screen.PrimaryScreen.Bounds.Bottom
                PanelExtra.Top += 12 * ScreenYRatio
                Application.DoEvents()
            Loop
            PanelExtra.Left = 0 - PanelExtra.Width
            PanelExtra.Top = 3
            PanelExtra.Visible = False
        Else
            ' Sliding out uses 48-pixel steps, four times the slide-in step.
            Do While PanelExtra.Left > 0 - PanelExtra.Width
                PanelExtra.Left -= 48 * ScreenXRatio
                Application.DoEvents()
            Loop
            PanelExtra.Left = 0 - PanelExtra.Width
            PanelExtra.Top = 3
            PanelExtra.Visible = False
        End If
    End Sub

    Private Sub UpdateBtns(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles LblUpdate.Click, BtnUpdate.Click, BtnUpdateBack.Click
        If sender Is LblUpdate Then
            BtnUpdate.Enabled = False
            PBUpdate.Value = 0
            PanelUpdate.Show()
            PanelUpdate.BringToFront()
            ' The version is held in hundredths, so a value of 123 shows as "1.23".
            LblVer1.Text = (version / 100).ToString("0.00")
            LblVer2.Text = "checking..."
            ' This paints "checking..." before the blocking web request starts.
            Application.DoEvents()

            ' GetHttpStr returns the body text or "Error". It enables BtnUpdate only on success,
            ' so a failed check leaves the download button disabled.
            LblVer2.Text = GetHttpStr("http://www.golfgps.example/ver.txt")
        End If
        If sender Is BtnUpdateBack Then PanelUpdate.Hide()
        If sender Is BtnUpdate Then
            BtnUpdate.Enabled = False
            ' The button is disabled first so it cannot start a second download while this one
            ' runs.
            DownloadCabfile(AppPath & "pc2.cab", "http://www.golfgps.example/pc2.cab")
        End If

    End Sub

    ''' <summary>
    ''' Any old local file is deleted, then the response is streamed into the file in 4096-byte
    ''' chunks while the progress bar advances. The finished file is then started through
    ''' Process.Start. Any exception shows "Error!".
    ''' </summary>
    Sub DownloadCabfile(ByVal localfile As String, ByVal downloadUrl As String)
        If IO.File.Exists(localfile) Then IO.File.Delete(localfile)
        LblVer2.Text = "Downloading..."
        Application.DoEvents()
        Dim response As System.Net.HttpWebResponse = Nothing, fs As System.IO.FileStream = Nothing
        Try
            Dim request As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(downloadUrl), System.Net.HttpWebRequest)
            request.KeepAlive = False
            request.Timeout = 10000
            response = CType(request.GetResponse(), System.Net.HttpWebResponse)
            Dim target As System.IO.Stream = response.GetResponseStream()

            ' The bar's maximum is the content-length header but never less than 1000. For
            ' example, a 600-byte file leaves the bar at 60% when the download finishes.
            PBUpdate.Maximum = Math.Max(CInt(response.Headers("content-length")), 1000)
            fs = New System.IO.FileStream(localfile, System.IO.FileMode.Create)
            Dim readbytes As Integer
            Dim readbuff(4096) As Byte
            Do
                readbytes = target.Read(readbuff, 0, 4096)
                If readbytes > 0 Then fs.Write(readbuff, 0, readbytes)
                ' The value is clamped because setting a ProgressBar Value above Maximum throws.
                PBUpdate.Value = Math.Min(PBUpdate.Value + readbytes, PBUpdate.Maximum)
            Loop Until readbytes <= 0
            target.Close()
            fs.Close()
            LblVer2.Text = "Done!"

            If IO.File.Exists(localfile) Then Process.Start(localfile, "")

        Catch ex As Exception
            LblVer2.Text = "Error!"
        Finally
            ' A read that fails part way must not leave the file or the connection open.
            If fs IsNot Nothing Then fs.Close()
            If response IsNot Nothing Then response.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This returns the whole response body, or "Error" on any exception, with a 15-second timeout.
    ''' As a side effect it enables BtnUpdate only when the read succeeds.
    ''' </summary>
    Function GetHttpStr(ByVal downloadUrl As String) As String
        Dim s As String = ""
        Dim response As System.Net.HttpWebResponse = Nothing
        Try
            Dim request As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(downloadUrl), System.Net.HttpWebRequest)
            request.KeepAlive = False
            request.Timeout = 15000

            response = CType(request.GetResponse(), System.Net.HttpWebResponse)
            Dim streamReader As New System.IO.StreamReader(response.GetResponseStream)
            s = streamReader.ReadToEnd()
            streamReader.Close()
            BtnUpdate.Enabled = True
        Catch ex As Exception
            s = "Error"
        Finally
            If response IsNot Nothing Then response.Close()
        End Try

        Return s
    End Function

    Private Sub Btn24MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles BtnScorecard.MouseDown, BtnMenu2.MouseDown, BtnRight.MouseDown, BtnLeft2.MouseDown, BtnRight2.MouseDown, _
    BtnScoreCard2.MouseDown, BtnMenu.MouseDown, BtnLeft.MouseDown
        ' Each button's Tag holds the index of its normal image, and the pressed image is the next
        ' entry in ImageList24. For example, Tag 4 shows image 5 while held and image 4 again on
        ' MouseUp.
        CType(sender, PictureBox).Image = ImageList24.Images(CInt(CType(sender, PictureBox).Tag + 1))
    End Sub

    Private Sub Btn24MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles BtnScorecard.MouseUp, BtnMenu2.MouseUp, BtnRight.MouseUp, BtnLeft2.MouseUp, BtnRight2.MouseUp, _
    BtnScoreCard2.MouseUp, BtnMenu.MouseUp, BtnLeft.MouseUp
        CType(sender, PictureBox).Image = ImageList24.Images(CInt(CType(sender, PictureBox).Tag))
    End Sub

    Private Sub ScoreCardBtns(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BtnScorecard.Click, BtnScoreCard2.Click, BtnStats.Click, RbtClubs.Click, RbtStats.Click, _
    BtnScoreCardOK.Click, CBXScoreFix.SelectedIndexChanged
        If sender Is BtnScorecard Or sender Is BtnScoreCard2 Then
            ' The "OK" caption marks a plain scorecard view. When the caption is anything else, OK
            ' also advances to the next hole below 18, with the same registration gate as Right.
            BtnScoreCardOK.Text = "OK"
            SlideMenuPanel(True, PanelScoreCard)
            Call DrawScoreCard()
        End If
        If sender Is BtnScoreCardOK Then
            SlideMenuPanel(False, PanelScoreCard)
            If BtnScoreCardOK.Text <> "OK" AndAlso CurrentHole < 18 Then
                If IsReg Or CurrentHole <= 2 Then
                    CurrentHole += 1
                    If CHBDemo.Checked Then GetNextDemoPos()
                    ShowHole()
                Else
                    Call ShowRegHole3()
                End If
            End If
            ' The mark buttons are shown only while the current hole has no score.
            BtnMark.Visible = (Holes(CurrentHole).Score = 0)
            BtnMark2.Visible = BtnMark.Visible
        End If
        ' Passing the opposite of the panel's visibility toggles between the card and the stats.
        If sender Is BtnStats Then Call DrawScoreCard(Not PanelStats.Visible)
        If sender Is CBXScoreFix Then
            ' CBXScoreFix.Tag holds the hole being corrected, and the selected index becomes its
            ' score. Index 0 makes the hole unplayed again.
            Holes(CBXScoreFix.Tag).Score = CBXScoreFix.SelectedIndex
            Call DrawScoreCard()
        End If
        If sender Is RbtStats Or sender Is RbtClubs Then
            ' The clubs list is shown only when RbtClubs is checked.
            LvStats.Visible = RbtClubs.Checked
            If LvStats.Visible Then LvStats.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' A score of 0 is unplayed. For a par 4, a score of 2 or less is GreenYellow, 3 is Yellow, 4
    ''' is PaleTurquoise, 5 is LightSalmon and 6 or more is Violet.
    ''' </summary>
    Function GetHoleColor(ByVal HoleNo As Short) As Color
        If Holes(HoleNo).Score = 0 Then Return Color.White
        If Holes(HoleNo).Score < Holes(HoleNo).Par - 1 Then Return Color.GreenYellow
        If Holes(HoleNo).Score < Holes(HoleNo).Par Then Return Color.Yellow
        If Holes(HoleNo).Score = Holes(HoleNo).Par Then Return Color.PaleTurquoise
        If Holes(HoleNo).Score = Holes(HoleNo).Par + 1 Then Return Color.LightSalmon
        Return Color.Violet
    End Function

    ''' <summary>
    ''' This sums Par or Score over an inclusive hole range. A sum of 0 returns "" so an unplayed
    ''' nine shows blank.
    ''' </summary>
    Function GetTotalScore(ByVal IsPar As Boolean, ByVal Startfrom As Short, _
    ByVal EndAt As Short) As String
        Dim ShortVal As Short = 0
        For I As Short = Startfrom To EndAt
            If IsPar Then
                ShortVal += Holes(I).Par
            Else
                ShortVal += Holes(I).Score
            End If
        Next
        If ShortVal = 0 Then Return ""
        Return ShortVal
    End Function

    ''' <summary>
    ''' The result is a bracketed percentage, and a zero OutOf gives "". For example, 7 of 10 with
    ''' Decs 0 gives "(70%)". Any Decs other than 0 to 2 uses no decimals.
    ''' </summary>
    Function Percent(ByVal What As Double, ByVal OutOf As Double, ByVal Decs As Integer) As String
        If OutOf = 0 Then Return ""
        If Decs = 0 Then Return "(" + (100 * What / OutOf).ToString("0") + "%)"
        If Decs = 1 Then Return "(" + (100 * What / OutOf).ToString("0.0") + "%)"
        If Decs = 2 Then Return "(" + (100 * What / OutOf).ToString("0.00") + "%)"
        Return "(" + (100 * What / OutOf).ToString("0") + "%)"
    End Function

    ''' <summary>
    ''' One row is built per checked club, plus a Chip row, with columns for count, total distance
    ''' and longest shot. Each shot runs from a mark to the next mark and is credited to the row
    ''' whose text equals that mark's club name. The totals are then turned into average and maximum
    ''' display strings, and the green, fairway and putting summaries are computed.
    ''' </summary>
    Sub DoAnalysis()
        LVStats.Items.Clear()
        For i As Integer = 0 To LVClubs.Items.Count - 1
            Dim sTemp() As String = {LVClubs.Items(i).Text, "0", "0", "0"}
            If LVClubs.Items(i).Checked Then LVStats.Items.Add(New ListViewItem(sTemp))
        Next
        Dim stc() As String = {"Chip", "0", "0", "0"}
        LVStats.Items.Add(New ListViewItem(stc))

        Dim FairwaysHit, TotalFairways As Integer
        Dim TotalDriving As Double
        Dim GreenHit, TotalGreens As Integer
        Dim MaxDriving, TempDist As Double

        Dim Putts As Integer
        Dim PuttingHoles As Integer

        For H As Short = 1 To 18

            For M As Integer = 1 To Holes(H).MarkCount
                Dim CurrentClub As String = Holes(H).Marks(M).Club
                For I As Integer = 0 To LvStats.Items.Count - 1
                    If LvStats.Items(I).Text = CurrentClub Then
                        ' The last mark has no following point, so it adds no distance. For
                        ' example, four marks give three shots.
                        If M < Holes(H).MarkCount Then
                            'Distance & increment
                            TempDist = PointDist(Holes(H).Marks(M).Point, Holes(H).Marks(M + 1).Point)
                            ' The running count, total and maximum are kept as subitem text and
                            ' re-parsed with Val on each update.
                            LvStats.Items(I).SubItems(1).Text = (Val(LvStats.Items(I).SubItems(1).Text) + 1).ToString
                            LvStats.Items(I).SubItems(2).Text = (Val(LvStats.Items(I).SubItems(2).Text) + TempDist).ToString
                            If TempDist > Val(LvStats.Items(I).SubItems(3).Text) Then _
                            LvStats.Items(I).SubItems(3).Text = TempDist.ToString
                        End If
                    End If
                Next I
            Next M

        Next H
        For I As Integer = 0 To LvStats.Items.Count - 1
            ' A count of "0" means the club was unused, so its row is blanked. Otherwise the
            ' average is total over count: 450 over 3 shots passes 150 to DistStr.
            If LvStats.Items(I).SubItems(1).Text <> "0" Then
                LvStats.Items(I).SubItems(2).Text = DistStr(Val(LvStats.Items(I).SubItems(2).Text) / Val(LvStats.Items(I).SubItems(1).Text), False)
                LvStats.Items(I).SubItems(3).Text = DistStr(Val(LvStats.Items(I).SubItems(3).Text), False)
            Else
                LvStats.Items(I).SubItems(3).Text = ""
                LvStats.Items(I).SubItems(2).Text = ""
                LvStats.Items(I).SubItems(1).Text = ""
            End If
            ' Names are shortened only after all shots are counted, because the matching loop
            ' compares the full club names.
            LvStats.Items(I).Text = shots.GetShortClub(LvStats.Items(I).Text)
        Next

        For H As Short = 1 To 18
            'Fairways
            If Holes(H).MarkCount > 1 AndAlso Holes(H).Par > 3 Then
                TotalFairways += 1
                TempDist = PointDist(Holes(H).Marks(1).Point, Holes(H).Marks(2).Point)
                TotalDriving += TempDist
                If TempDist > MaxDriving Then MaxDriving = TempDist
            End If

            If Holes(H).MarkCount > 1 AndAlso Holes(H).Par > 3 AndAlso _
            Holes(H).Marks(2).Lie = shots.LieType.Fairway Then
                FairwaysHit += 1
            End If

            ' A green is counted when the marks exceed par minus 2 or the last mark lies on the
            ' green. It is hit when the green is reached by mark 2 on any hole, mark 3 on par 4 or
            ' more, or mark 4 on par 5.
            If Holes(H).MarkCount > Holes(H).Par - 2 OrElse _
            (Holes(H).MarkCount > 1 AndAlso Holes(H).Marks(Holes(H).MarkCount).Lie = shots.LieType.Green) Then
                TotalGreens += 1
                Dim Hits As Boolean = False
                If Holes(H).MarkCount >= 2 AndAlso Holes(H).Marks(2).Lie = shots.LieType.Green Then Hits = True
                If Holes(H).MarkCount >= 3 AndAlso Holes(H).Marks(3).Lie = shots.LieType.Green AndAlso _
                Holes(H).Par >= 4 Then Hits = True
                If Holes(H).MarkCount >= 4 AndAlso Holes(H).Marks(4).Lie = shots.LieType.Green AndAlso _
                Holes(H).Par >= 5 Then Hits = True
                If Hits Then GreenHit += 1
            End If

            If Holes(H).Score > 0 AndAlso Holes(H).MarkCount > 1 Then
                ' Putts are taken as the strokes after the last mark: 1 + Score - MarkCount,
                ' floored at 0. A score of 5 with 3 marks gives 3 putts.
                Putts += Math.Max(1 + Holes(H).Score - Holes(H).MarkCount, 0)
                PuttingHoles += 1
            End If

        Next

        LblStatFairways.Text = FairwaysHit.ToString + "/" + TotalFairways.ToString + _
            " " + Percent(FairwaysHit, TotalFairways, 0)
        ' This guards the average against dividing by zero.
        If TotalFairways > 0 Then
            LblStatDrives.Text = DistStr(MaxDriving, False) + "/" + _
                DistStr(TotalDriving / TotalFairways, False)
        Else
            LblStatDrives.Text = "0/0"
        End If
        LblStatsGreens.Text = GreenHit.ToString + "/" + TotalGreens.ToString + _
            " " + Percent(GreenHit, TotalGreens, 0)
        LblStatsPutts.Text = Putts.ToString + "/" + PuttingHoles.ToString
        ' The average is appended only when more than one hole has putts counted.
        If PuttingHoles > 1 Then LblStatsPutts.Text += " (" + _
            (Putts / PuttingHoles).ToString("0.00") + ")"

        ' This matches the column layout set in the landscape scorecard: a quarter of the width,
        ' then three columns 8 scaled pixels narrower.
        Col1.Width = LvStats.Width / 4
        Col2.Width = Col1.Width - 8 * ScreenXRatio
        Col3.Width = Col2.Width
        Col4.Width = Col2.Width
    End Sub


End Class
