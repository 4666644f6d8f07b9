' Handles startup, GPS and round files for the main form. Form1_Load lays out the screen for its
' DPI and orientation, restores saved settings, creates the serial port and starts GPSTimer. On
' its first tick GPSTimer runs the port search; on every tick it parses NMEA text into MyPoint and
' redraws the current hole, and on every tenth tick it refreshes the battery label. WriteMarks
' saves scores and marks to a daily rounds\yyMMdd.glf file. ReadMarks lets BtnReload_Click either
' replay that file or move it aside, and Downloadfile and FillCourseList fetch and list course
' files under courses\.
Option Explicit On
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the port last tried or typed in: the found port, 19 after a fruitless unlisted scan
    ''' if no answer follows, 0 for an empty or non-numeric answer, or 1 on the early exit.
    ''' GPSTimer_Tick ignores the value, and success is seen through sPort and the registry.
    ''' </summary>
    Private Function GuessGPSPort() As Integer
        ' With serial "000000" or a courses\com1 folder present, the search is skipped and port 1
        ' is returned.
        If (SerialNo = "000000" OrElse System.IO.Directory.Exists(AppPath + "courses\com1")) Then
            Return 1
        End If
        Dim Found As Boolean
        Dim i As Integer
        Dim Reverse As Boolean
        Dim Rate As Integer
        Dim PortNo As Integer = 0
        Rate = 4800
        Found = False
        Dim Uses As Integer
        Try
            ' The defaults are port 1 and 9600. If a stored value will not parse, the Catch leaves
            ' the values assigned so far, for example PortNo 0 with Rate 4800.
            PortNo = CInt(GetRegVal("GPSPort", "1"))
            Rate = CInt(GetRegVal("GPSRate", "9600"))
            If (PortNo = 0) Then PortNo = CInt(GetRegGPSPort())
        Catch ex As Exception
        End Try
        ' The saved port is tried first at the saved rate, then at 9600, before any scan.
        Found = isValidPort(PortNo, Rate) OrElse isValidPort(PortNo, 9600)
        'Alternate the search direction on each use
        Uses = CInt(GetRegVal("Use", "0")) + 1
        ' The use counter is persisted, so direction flips between runs: a stored 3 becomes 4,
        ' which is even, so the list is walked from its end.
        SetRegVal("Use", Uses.ToString)
        Reverse = (Uses Mod 2 = 0)
        Dim PortList As Byte()
        Dim Answer As String
        If (Not Found) Then
            PortList = SerialNET.Port.List
            PortNo = 0
            For i = 0 To PortList.Length - 1
                PortNo = PortList(i)
                If Reverse Then PortNo = PortList(PortList.Length - i - 1)
                ' A port is marked "2" just before it is probed, and the mark is never cleared by
                ' the probe itself. The next search finds the mark, clears it and skips the port,
                ' so a given port is probed at most on every other search.
                If (GetRegVal("BadPort" + PortNo.ToString, "0") = "2") Then
                    SetRegVal("BadPort" + PortNo.ToString, "")
                Else
                    SetRegVal("BadPort" + PortNo.ToString, "2")
                    ' OrElse stops at the first rate that validates, trying 57600, 9600 and 4800
                    ' in that order.
                    If (isValidPort(PortNo, 57600) OrElse isValidPort(PortNo, 9600) OrElse isValidPort(PortNo, 4800)) Then
                        Found = True
                    End If
                End If
                If Found Then Exit For
            Next
        End If
        'Try the ports that are not listed
        If (Not Found) Then
            ' Ports 1 to 18 that the driver did not list are probed next, with the same
            ' every-other-search marks.
            For PortNo = 1 To 18
                ' CByte matches the Byte element type of the port list; a result below 0 means the
                ' port is not listed.
                If (Array.IndexOf(SerialNET.Port.List, CByte(PortNo)) < 0) Then
                    If (GetRegVal("BadPort" + PortNo.ToString, "0") = "2") Then
                        SetRegVal("BadPort" + PortNo.ToString, "")
                    Else
                        SetRegVal("BadPort" + PortNo.ToString, "2")
                        If (isValidPort(PortNo, 57600) OrElse isValidPort(PortNo, 9600) OrElse isValidPort(PortNo, 4800)) Then
                            Found = True
                        End If
                    End If
                End If
                If Found Then Exit For
            Next
        End If
        If (Found) Then
            ' The port and rate are read back from sPort after the successful probe, so the next
            ' start's first check at the saved values uses them.
            SetRegVal("GPSPort", sPort.ComPort.ToString)
            SetRegVal("GPSRate", sPort.BaudRate.ToString)
            LblStart.Text = "GPS: Found on COM" + sPort.ComPort.ToString
        Else
            ' The default answer is "1". An empty or non-numeric answer leaves PortNo at 0, and
            ' nothing more is probed.
            Answer = InputBox("No GPS found in the search, if you know the port number then please enter below:", "GPS Port", "1")
            PortNo = 0
            Try
                If (Answer <> "") Then PortNo = CInt(Answer)
            Catch ex As Exception
            End Try
            If (PortNo > 0) Then
                If (isValidPort(PortNo, 57600) OrElse isValidPort(PortNo, 9600) OrElse isValidPort(PortNo, 4800)) Then
                    SetRegVal("GPSPort", sPort.ComPort.ToString)
                    SetRegVal("GPSRate", sPort.BaudRate.ToString)
                    LblStart.Text = "GPS: Found on COM" + sPort.ComPort.ToString
                End If
            End If
            ' This branch always sets "NO GPS", even when the typed port validates. GetGPSPosition
            ' replaces the text once a fix arrives.
            LblGPS.Text = "NO GPS"
        End If
        Return PortNo
    End Function

    Private Sub GPSTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPSTimer.Tick
        ' The timer is stopped while a tick runs, because the port search and InputBox can take
        ' longer than the interval. It is re-armed on the last line.
        GPSTimer.Enabled = False
        'On a test sequence ?
        If (TickCount <= 0) Then
            ' This runs while TickCount is 0 or below: DTR is lowered, the search runs, and
            ' StartTimer is enabled.
            sPort.DTR = False
            GuessGPSPort()
            StartTimer.Enabled = True
        End If
        If (sPort.Enabled OrElse CHBDemo.Checked) Then 'Woo Hoo we have GPS
            If (sPort.Enabled) Then GetGPSPosition()
            If (CHBDemo.Checked) Then GetCurrentDemoPos()
            If (LoadedCourse) Then
                ' MyPoint is related to this hole's green midpoint before its R and Theta are read
                ' below.
                WorkOutCoords(MyPoint, Greens(CurrentHole).MidPoint)
                ' More than 100 units beyond the tee's own R counts as off the hole. For example,
                ' with the tee at R 400, a reading at R 520 snaps MyPoint to the tee.
                If (MyPoint.R > Holes(CurrentHole).Tee.R + 100) Then MyPoint = Holes(CurrentHole).Tee
                ShowScorePanel()
                ' No redraw happens while FlyOverTimer is enabled, so the flyover view is not
                ' drawn over.
                If Not FlyOverTimer.Enabled Then
                    ' Within R 50 the player's own bearing is replaced by the tee bearing on a par
                    ' 3, or the Drive bearing otherwise. Pi/2 minus the bearing gives the view
                    ' angle.
                    If (MyPoint.R < 50) Then
                        If (Holes(CurrentHole).Par = 3) Then
                            ViewAngle = (Math.PI / 2) - Holes(CurrentHole).Tee.Theta
                        Else
                            ViewAngle = (Math.PI / 2) - Holes(CurrentHole).Drive.Theta
                        End If
                    Else
                        ViewAngle = (Math.PI / 2) - MyPoint.Theta
                    End If
                    DrawHole(CurrentHole, ViewAngle)
                End If
            End If
        Else
            'Try and enable GPS
            If (sPort.ComPort <> 0) Then
                Try
                    sPort.Enabled = True
                Catch ex As Exception
                End Try
            End If
        End If
        TickCount = TickCount + 1

        ' Every tenth tick reads the power status: ACLineStatus 1 shows "Bat Chg", and otherwise
        ' the percentage is shown. SystemIdleTimerReset is called at the same cadence.
        If (TickCount Mod 10 = 0) Then
            Dim SPSE As New SYSTEM_POWER_STATUS_EX
            GetSystemPowerStatusEx(SPSE, False)
            If SPSE.ACLineStatus = 1 Then
                LblBat.Text = "Bat Chg"
            Else
                LblBat.Text = "Bat " + SPSE.BatteryLifePercent.ToString("0") + "%"
            End If
            LblBat2.Text = LblBat.Text
            SystemIdleTimerReset()
        End If
        ' The timer is re-enabled only while StillRunning is true, so clearing that flag ends the
        ' tick chain.
        GPSTimer.Enabled = StillRunning
    End Sub

    ''' <summary>
    ''' Reads the NMEA sentences that arrived on sPort. A line without its end yet waits in LastLine
    ''' for the next read. Only a valid fix ($GPGGA quality above 0, $GPRMC status A) moves MyPoint.
    ''' </summary>
    Private Sub GetGPSPosition()
        ' New text is appended to the unfinished line kept from the last read and split on LF. The
        ' last piece, which is empty when the read ended on a line break, is kept in LastLine and
        ' not parsed yet.
        Dim Lines() As String = (LastLine & sPort.Read(0, 0)).Split(ControlChars.Lf)
        LastLine = Lines(Lines.Length - 1)
        For n As Integer = 0 To Lines.Length - 2
            ' Trim drops the CR that comes before each LF.
            Dim Words() As String = Lines(n).Trim().Split(","c)
            Dim LatAt As Integer = 0
            ' GGA fields: 6 is the fix quality, 7 the satellite count, 8 the HDOP, and latitude
            ' starts at field 2. Val of an empty HDOP gives 0, and 100/0 is infinity, which
            ' Math.Min caps at 99.
            If Words(0) = "$GPGGA" AndAlso Words.Length > 8 AndAlso Val(Words(6)) > 0 Then
                LatAt = 2
                Qual = Words(6)
                Satellites = CInt(Val(Words(7)))
                HDOP = Val(Words(8))
                ' HDOP 1 or better shows as 99%, HDOP 2 as 50%.
                SatQuality = Math.Min(99, 100 / HDOP)
                LblGPS.Text = "GPS " & SatQuality.ToString("0") & "%"
            ElseIf Words(0) = "$GPRMC" AndAlso Words.Length > 6 AndAlso Words(2) = "A" Then
                LatAt = 3
            End If
            If LatAt > 0 Then
                ' Latitude, N/S, longitude and E/W sit in four consecutive fields. NMEA sends them
                ' as ddmm.mmmm, passed raw to ConvertLongLatToDouble, and the S and W hemispheres
                ' flip the sign.
                MyPoint.Lat = ConvertLongLatToDouble(Val(Words(LatAt)))
                If Words(LatAt + 1) = "S" Then MyPoint.Lat = -MyPoint.Lat
                MyPoint.Lon = ConvertLongLatToDouble(Val(Words(LatAt + 2)))
                If Words(LatAt + 3) = "W" Then MyPoint.Lon = -MyPoint.Lon
            End If
        Next
    End Sub

    ''' <summary>
    ''' The file work runs only when the sender is BtnReload and today's file exists. "Continue"
    ''' replays the file's score and mark records into Holes; "New round" moves the file aside so
    ''' the next save starts fresh. Either way, the prompt panel then slides away and the hole is
    ''' shown.
    ''' </summary>
    Private Sub BtnReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReload.Click
        Rem So here we read the current rounds data back into a course
        Dim MyPath As String = AppPath + "rounds\"

        Dim mysr As System.IO.StreamReader
        If (sender Is BtnReload And System.IO.File.Exists(MyPath + DateTime.Today.ToString("yyMMdd") + ".glf") And RbtContinueRound.Checked) Then
            mysr = File.OpenText(MyPath + DateTime.Today.ToString("yyMMdd") + ".glf")
            Dim aline As String
            Dim myvals As String()
            Try
            While Not mysr.EndOfStream
                aline = mysr.ReadLine()
                ' Field 0 is the record type written by WriteMarks: 5 is a hole score, 9 is a
                ' mark. Lines whose first comma is at position 0 or missing are skipped.
                If (aline.IndexOf(",") > 0) Then
                    myvals = aline.Split(","c)
                    'Scores
                    If (myvals(0) = "5") Then
                        Dim HoleNo As Short
                        If ((CInt(myvals(1)) > 0) AndAlso (CInt(myvals(1)) < 19)) Then
                            HoleNo = CShort(myvals(1))
                            Holes(HoleNo).Score = CShort(myvals(2))
                            ' Records come in hole order, so the last scored hole below 18 wins.
                            ' For example, with holes 1 to 5 scored, CurrentHole becomes 6; a
                            ' score on 18 leaves it unchanged.
                            If (Holes(HoleNo).Score > 0 And HoleNo < 18) Then
                                CurrentHole = CShort(HoleNo + 1)
                            End If
                        End If
                    End If
                    'Marks
                    If (myvals(0) = "9") Then
                        Dim HoleNo As Short, MarkNo As Short
                        If ((CInt(myvals(1)) > 0) AndAlso (CInt(myvals(1)) < 19)) Then
                            HoleNo = CShort(myvals(1))
                            MarkNo = CShort(myvals(2))
                            'Redim preserve
                            Holes(HoleNo).MarkCount = MarkNo
                            ReDim Preserve Holes(HoleNo).Marks(Holes(HoleNo).MarkCount)
                            Holes(HoleNo).Marks(MarkNo).Point.Lat = Val(myvals(3))
                            Holes(HoleNo).Marks(MarkNo).Point.Lon = Val(myvals(4))
                            If (myvals.Length > 5) Then
                                Holes(HoleNo).Marks(MarkNo).Club = myvals(5)
                            Else
                                Holes(HoleNo).Marks(MarkNo).Club = ""
                            End If
                            If (myvals.Length > 6) Then
                                Holes(HoleNo).Marks(MarkNo).Lie = CInt(Val(myvals(6)))
                            Else
                                ' A line with six or fewer fields gets a Fairway lie.
                                Holes(HoleNo).Marks(MarkNo).Lie = shots.LieType.Fairway
                            End If
                            ' Polar coordinates are recomputed against this hole's green, as they
                            ' are not stored in the file.
                            WorkOutCoords(Holes(HoleNo).Marks(MarkNo).Point, Greens(HoleNo).MidPoint)
                        End If
                    End If
                End If
            End While
            Finally
                ' A malformed line must not leave today's file locked.
                mysr.Close()
            End Try
        End If
        If (sender Is BtnReload And System.IO.File.Exists(MyPath + DateTime.Today.ToString("yyMMdd") + ".glf") And RbtNewRound.Checked) Then
            Dim FileNo As Integer
            ' FileNo starts at 0 and rises to the first free suffix. For example, with _0 and _1
            ' present, today's file becomes yyMMdd_2.glf.
            While (System.IO.File.Exists(MyPath + DateTime.Today.ToString("yyMMdd") + "_" + FileNo.ToString + ".glf"))
                FileNo = FileNo + 1
            End While
            System.IO.File.Move(MyPath + DateTime.Today.ToString("yyMMdd") + ".glf", MyPath + DateTime.Today.ToString("yyMMdd") + "_" + FileNo.ToString + ".glf")
        End If
        SlideMenuPanel(False, PanelReRead, False)
        ShowHole()
    End Sub

    Function ReadMarks() As Integer
        Dim MyPath As String = AppPath + "rounds\"
        ' With a file for today present, PanelReRead slides in so the user can choose via
        ' BtnReload_Click. Otherwise the hole is shown at once.
        If (System.IO.File.Exists(MyPath + DateTime.Today.ToString("yyMMdd") + ".glf")) Then
            SlideMenuPanel(True, PanelReRead, False)
        Else
            ShowHole()
        End If
    End Function

    Private Sub WriteMarks()
        Dim MyPath As String = AppPath + "rounds\"

        If (Not System.IO.Directory.Exists(MyPath)) Then
            System.IO.Directory.CreateDirectory(MyPath)
        End If
        Dim i As Int32, HoleNo As Short, Mark As Short
        ' Append is False, so each save rewrites today's whole file from the current Holes state.
        Dim mysw As New StreamWriter(MyPath + DateTime.Today.ToString("yyMMdd") + ".glf", False)
        Try
        'Write out score data
        Dim scores As Short, strokes As Short, relpar As Short, clubstatus As String = ""
        scores = 0
        strokes = 0
        relpar = 0
        ' Each LVClubs item gives one character, "1" if checked, in list order. Form1_Load reads a
        ' string of the same form.
        For i = 0 To LVClubs.Items.Count - 1
            If LVClubs.Items(i).Checked Then
                clubstatus = clubstatus + "1"
            Else
                clubstatus = clubstatus + "0"
            End If
        Next
        For HoleNo = 1 To 18
            If Holes(HoleNo).Score > 0 Then
                scores = CShort(scores + 1)
                strokes = CShort(strokes + Holes(HoleNo).Score)
                ' Only scored holes count. For example, a 5 on a par 4 and a 3 on a par 3 give
                ' scores 2, strokes 8 and relpar +1.
                relpar = CShort(relpar + (Holes(HoleNo).Score - Holes(HoleNo).Par))
            End If
        Next
        Dim MarkDist As Double
        ' The header holds the course, start date, OLE date to four decimals, an empty field,
        ' holes scored, total strokes and strokes relative to par.
        mysw.WriteLine("0," + CurrentCourse + "," + RoundStart.ToString("dd/MM/yyyy") + "," + RoundStart.ToOADate.ToString("0.0000") + ",," + scores.ToString + "," + strokes.ToString + "," + relpar.ToString)
        mysw.WriteLine("1," + clubstatus)
        For HoleNo = 1 To 18
            ' Each hole gives a "5" record: hole, score, 0, par and distance. Fields 1 and 2 are
            ' what BtnReload_Click reads back.
            mysw.WriteLine("5," + HoleNo.ToString + "," + Holes(HoleNo).Score.ToString + ",0," + Holes(HoleNo).Par.ToString + "," + Holes(HoleNo).Dist.ToString("0"))
        Next
        For HoleNo = 1 To 18
            For Mark = 1 To Holes(HoleNo).MarkCount
                MarkDist = 0
                ' The distance runs from a mark to the next mark on the same hole. The hole's last
                ' mark is written as 0.
                If Mark < Holes(HoleNo).MarkCount Then
                    MarkDist = PointDist(Holes(HoleNo).Marks(Mark).Point, Holes(HoleNo).Marks(Mark + 1).Point)
                End If
                ' Fields 3 to 6 (lat, lon, club, lie) are the ones BtnReload_Click restores. Lat
                ' and lon are written to six decimals.
                mysw.WriteLine("9," + HoleNo.ToString + "," + Mark.ToString + "," + Holes(HoleNo).Marks(Mark).Point.Lat.ToString("0.000000") + "," + Holes(HoleNo).Marks(Mark).Point.Lon.ToString("0.000000") + "," + Holes(HoleNo).Marks(Mark).Club.ToString + "," + Holes(HoleNo).Marks(Mark).Lie.ToString + "," + MarkDist.ToString("0"))
            Next
        Next
        Finally
            ' A failed write still closes the file, so the next save can open it.
            mysw.Close()
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The trailing backslash is relied on by every AppPath + "..." path in the class.
        AppPath = My.Application.Info.DirectoryPath & "\"
        ' The layout was drawn at 96 DPI.
        Using g As Graphics = CreateGraphics()
            ' Positions drawn for 96 DPI are multiplied by these ratios. At 192 DPI, the 80-unit
            ' landscape column becomes 160 pixels.
            ScreenXRatio = g.DpiX / 96
            ScreenYRatio = g.DpiY / 96
        End Using
        SerialNo = GetDeviceID()
        version = 200
        StillRunning = True
        ' Full screen, as the handset shows it (Mono does not maximize a window without a window manager).
        Bounds = Screen.PrimaryScreen.Bounds
        PanelStart.Bounds = Screen.PrimaryScreen.Bounds
        ' Make this full screen
        If (PanelStart.Height > PBStart.Height) Then PBStart.Height = PanelStart.Height
        If (PanelStart.Width > PBStart.Width) Then PBStart.Width = PanelStart.Width
        ' Orientation is fixed once, here. Portrait puts TopPanel above the map with buttons at
        ' the right edge. Landscape makes a right-hand column and moves the mark button and the
        ' status labels into RightPanel.
        WasPortrait = Screen.PrimaryScreen.Bounds.Width < Screen.PrimaryScreen.Bounds.Height
        Sky.Width = Screen.PrimaryScreen.Bounds.Width

        If (WasPortrait) Then
            Sky.Top = DistPanel.Height
            DistPanel.Left = TopPanel.Width
            TopPanel.Show()
            RightPanel.Hide()

            BtnMark.Left = Screen.PrimaryScreen.Bounds.Width - BtnMark.Width - 2
            BtnMark.Top = DistPanel.Height + 2
            Btn3D.Left = Screen.PrimaryScreen.Bounds.Width - Btn3D.Width - 2
            PanelScore.Top = CInt(Screen.PrimaryScreen.Bounds.Height - PanelScore.Height - 24 * ScreenYRatio)
            BtnLock.Top = Screen.PrimaryScreen.Bounds.Height - BtnLock.Height - 2
            BtnLock.Left = 2
        Else
            'Size the side buttons, sky box and top panel wipe
            DistPanel.Left = CInt(Screen.PrimaryScreen.Bounds.Width - 80 * ScreenXRatio)
            Sky.Top = 0
            Sky.Width = DistPanel.Left
            TopPanel.Hide()
            RightPanel.Show()
            TopPanel.Hide()
            RightPanel.Top = DistPanel.Height
            RightPanel.Left = DistPanel.Left
            RightPanel.Height = Screen.PrimaryScreen.Bounds.Height - RightPanel.Top
            RightPanel.Show()
            BtnMark.Parent = RightPanel
            BtnMark.Left = CInt((RightPanel.Width - BtnMark.Width) / 2)
            BtnMark.Top = CInt((BtnLeft2.Top + BtnScoreCard2.Top) / 2)
            PanelExtra.Width = CInt(Screen.PrimaryScreen.Bounds.Width - 6 * ScreenXRatio)
            PanelExtra.Height = CInt(Screen.PrimaryScreen.Bounds.Height - 6 * ScreenYRatio)
            Application.DoEvents()
            LblGPS.Parent = RightPanel
            LblCourse.Parent = RightPanel
            LblHole.Parent = RightPanel
            Btn3D.Left = RightPanel.Left - Btn3D.Width - 2
            PanelOptions.Width += 5
            LblHiVisBack.Left = CInt(120 * ScreenXRatio)
            LblHiVisMid.Left = LblHiVisBack.Left
            LblHiVisFront.Left = LblHiVisBack.Left
            PanelScore.Top = CInt(Screen.PrimaryScreen.Bounds.Height - PanelScore.Height - 5 * ScreenYRatio)
            BtnLock.Hide()
        End If
        Btn3D.Top = Screen.PrimaryScreen.Bounds.Height - Btn3D.Height - 2
        Btn2D.Top = Btn3D.Top - Btn2D.Height - 2
        Btn2D.Left = Btn3D.Left
        DistPanel.Top = 0
        DistPanel.Width = Screen.PrimaryScreen.Bounds.Width - DistPanel.Left
        ' The map box fills from below Sky to the bottom of the screen. BackImage is PBBack's
        ' picture stretched to that size and becomes the map's image.
        PictureBox1.Top = Sky.Top + Sky.Height
        PictureBox1.Left = 0
        PictureBox1.Width = Sky.Width
        PictureBox1.Height = Screen.PrimaryScreen.Bounds.Height - PictureBox1.Top
        PictureBox1.Image = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        BackImage = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim backg As Graphics = Graphics.FromImage(BackImage)
        backg.DrawImage(PBBack.Image, New Rectangle(0, 0, BackImage.Width, BackImage.Height), New Rectangle(0, 0, PBBack.Image.Width, PBBack.Image.Height), GraphicsUnit.Pixel)
        backg.Dispose()

        PictureBox1.Image = BackImage
        ' Place score buttons
        SetupScoreButtonCols()

        ' These starting view values apply until the first fix or course load replaces them.
        MyPoint.X = 0
        MyPoint.Y = -200
        ViewAngle = 85
        Range = 250
        CBXDists.SelectedIndex = CInt(GetRegVal("YardIndex", "0"))
        CBXUnits.SelectedIndex = CInt(GetRegVal("UnitsIndex", "0"))
        CBXSpeed.SelectedIndex = CInt(GetRegVal("SpeedIndex", "0"))
        CBXPause.SelectedIndex = CInt(GetRegVal("PauseIndex", "0"))
        IsYards = (CBXUnits.SelectedIndex = 0)
        ' Each character is the checked state of the LVClubs item at the same index. Items beyond
        ' the string's length start unchecked.
        Dim ClubList As String = GetRegVal("Clubs", "11010000011111111100")
        If (ClubList = "") Then ClubList = "11010000011111111100"
        Dim i As Int32

        For i = 0 To LVClubs.Items.Count - 1
            LVClubs.Items(i).Checked = (ClubList.Length > i AndAlso ClubList.Substring(i, 1) = "1")
        Next

        Dim MyLicense As New SerialNET.License
        ' The license key is set before the first SerialNET.Port is created.
        MyLicense.LicenseKey = "YOUR-SERIALNET-LICENSE-KEY"

        sPort = New SerialNET.Port
        ' version 200 shows as "Ver: 2.00".
        LblVer.Text = "Ver: " + (version / 100).ToString("0.00") + ", ID: " + SerialNo
        LblDevID.Text = SerialNo
        PanelStart.BringToFront()
        shots.CreateShotPanels()
        GetRegInfo()
        ' For an unregistered copy, the registration panel goes in front of the start panel,
        ' prefilled with the saved edit code.
        If (Not IsReg) Then
            EditCode.Text = GetRegVal("Edit", "")
            PanelReg.Show()
            PanelReg.BringToFront()
        End If
        ' The timer is enabled last, so the first tick, which runs the port search, sees the
        ' layout, settings and sPort ready.
        GPSTimer.Enabled = True
    End Sub

    Function GetDeviceID() As String

        GetDeviceID = ""
        ' Dim buff(256) gives 257 bytes. The buffer's length is written into its first four bytes
        ' before the call.
        Dim buff(256) As Byte

        Dim NotSupported As Boolean = False

        Dim size As Integer = buff.Length
        BitConverter.GetBytes(size).CopyTo(buff, 0)
        Dim RetVal As Integer = 0
        KernelIoControl(&H1010054, IntPtr.Zero, 0, buff, size, RetVal)

        ' Two offset/size pairs at bytes 4 to 19 locate the two ID regions inside the returned
        ' buffer.
        Dim dwPresetIDOffset As Int32 = BitConverter.ToInt32(buff, 4)
        Dim dwPresetIDSize As Int32 = BitConverter.ToInt32(buff, 8)
        Dim dwPlatformIDOffset As Int32 = BitConverter.ToInt32(buff, 12)
        Dim dwPlatformIDSize As Int32 = BitConverter.ToInt32(buff, 16)

        GetDeviceID = ""
        ' Each region is written as two hex digits per byte, and the two are joined by "-".
        For i As Int32 = dwPresetIDOffset To (dwPresetIDOffset + dwPresetIDSize - 1)
            GetDeviceID = GetDeviceID + String.Format("{0:X2}", buff(i))
        Next
        GetDeviceID = GetDeviceID + "-"
        For i As Int32 = dwPlatformIDOffset To (dwPlatformIDOffset + dwPlatformIDSize - 1)
            GetDeviceID = GetDeviceID + String.Format("{0:X2}", buff(i))
        Next

        ' The last 14 characters are kept, and six characters from index 2 are returned. For a
        ' 14-character result "AABBCCDDEEFFGG" that gives "BBCCDD".
        If (GetDeviceID.Length >= 14) Then
            GetDeviceID = GetDeviceID.Substring(GetDeviceID.Length - 14)
        End If

        GetDeviceID = GetDeviceID.Substring(2, 6)

    End Function

    Sub Downloadfile(ByVal localfile As String, ByVal downloadUrl As String, ByVal FileType As Int32)
        PanelDownloadProgress.Show()
        PanelDownloadProgress.BringToFront()
        BtnDownloadOK.Hide()
        Application.DoEvents()
        PBDownload.Value = 0
        Dim resp As System.Net.HttpWebResponse = Nothing, sw As System.IO.StreamWriter = Nothing
        Try
            Dim req As System.Net.HttpWebRequest = System.Net.WebRequest.Create(downloadUrl)
            req.KeepAlive = False
            ' The request times out after 25 seconds, which lands in the Catch below.
            req.Timeout = 25000
            ' Send the request and capture the response stream
            resp = req.GetResponse
            Dim sr As New System.IO.StreamReader(resp.GetResponseStream)
            Dim filesize As Integer = CInt(resp.Headers("content-length"))
            ' If the local file exists, delete it - we want to overrite
            ' anything existing
            If System.IO.File.Exists(localfile) Then
                System.IO.File.Delete(localfile)
            End If
            ' create the local file
            sw = New System.IO.StreamWriter(localfile)
            Dim line As String = sr.ReadLine
            Dim bytecount As Integer
            Dim LineCount As Integer
            Dim MyVals() As String
            PBDownload.Maximum = filesize
            ' The copy ends at the first empty line or at the end of the stream, where ReadLine
            ' gives Nothing, which VB compares as equal to "".
            While Not line = ""
                If (FileType = 0) Then
                    ' With FileType 0, each line is a "|"-separated row, and its first field loses
                    ' its extension before being listed in LVDownloads.
                    MyVals = line.Split("|"c)
                    MyVals(0) = System.IO.Path.GetFileNameWithoutExtension(MyVals(0))
                    LVDownloads.Items.Add(New ListViewItem(MyVals))
                End If
                ' Two bytes per line are added for the line break. The bar moves every tenth line,
                ' or every line for files under 100 bytes, capped at its Maximum.
                bytecount = bytecount + line.Length + 2
                If (filesize < 100) OrElse ((LineCount Mod 10) = 0) Then PBDownload.Value = Math.Min(bytecount, PBDownload.Maximum)
                Application.DoEvents()
                sw.WriteLine(line)
                line = sr.ReadLine
                LineCount = LineCount + 1
            End While
            'Close the files
            sr.Close()
            sw.Close()
            PanelDownloadProgress.Hide()
            BtnDownloadOK.Visible = LVDownloads.Items.Count > 0
            If LVDownloads.Items.Count > 0 Then LVDownloads.Items(0).Selected = True
        Catch ex As Exception
            LblInfo.Text = "Error downloading"
            ' A file cut off part way is closed and removed, so no half course is listed.
            If sw IsNot Nothing Then
                sw.Close()
                System.IO.File.Delete(localfile)
            End If
        Finally
            ' The response is closed on success and failure alike.
            If resp IsNot Nothing Then resp.Close()
        End Try
    End Sub

    Sub FillCourseList(ByVal ShowMessage As Boolean)
        BtnSelectCourse.Enabled = False
        LVCourses.Items.Clear()
        If (Not IO.Directory.Exists(AppPath + "courses")) Then
            System.IO.Directory.CreateDirectory(AppPath + "courses")
        End If
        Dim files As String()
        ' Sorting is by full path, so all names share the folder prefix and order by file name.
        files = IO.Directory.GetFiles(AppPath + "courses", "*.dat")
        Array.Sort(files)
        For Each course As String In files
            ' The first column shows a tidied name, and the second keeps the raw file name for
            ' loading.
            Dim lvtmp() As String = {Capitalise(IO.Path.GetFileNameWithoutExtension(course)), IO.Path.GetFileNameWithoutExtension(course)}
            LVCourses.Items.Add(New ListViewItem(lvtmp))
        Next
        If (LVCourses.Items.Count > 0) Then
            LVCourses.Items(0).Selected = True
        ElseIf (ShowMessage) Then
            ' The warning appears only when the caller asks for it and the courses folder holds no
            ' .dat files.
            MessageBox.Show("You do not have any courses installed - please do so", "Courses", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End If
        LVCourses.Focus()
        ' Selecting is possible only when at least one course is listed, with the first one
        ' pre-selected.
        BtnSelectCourse.Enabled = LVCourses.Items.Count > 0
    End Sub

    Function Capitalise(ByVal What As String) As String

        Capitalise = ""
        ' Underscores become spaces, and the text is lowercased before each word's first letter is
        ' raised. For example, "NORTH_links" becomes "North Links".
        What = What.Replace("_", " ").ToLower
        Dim LastChar As Char = " "
        For Each C As Char In What.ToCharArray
            ' LastChar starts as a space, so the first character is always uppercased.
            If (LastChar = " ") Then
                Capitalise = Capitalise + C.ToString.ToUpper
            Else
                Capitalise = Capitalise + C
            End If
            LastChar = C
        Next

    End Function

End Class
