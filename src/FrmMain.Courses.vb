Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Handles the startup timer, the course list, the download panel and the login buttons. Each
    ''' block below tests sender, so a call runs only the block for the control that raised it.
    ''' PanelStart is hidden and StartTimer is stopped on every call, so the timer's first tick
    ''' opens the course picker only once.
    ''' </summary>
    Private Sub Course_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectCourseCancel.Click, BtnSelectCourse.Click, StartTimer.Tick, BtnDownload.Click, BtnDownloadOK.Click, BtnDownloadCancel.Click, BtnLogin.Click, BtnLogin2.Click, MenuItem1.Click
        Dim CourseName As String, URL As String
        PanelStart.Hide()
        StartTimer.Enabled = False
        If sender Is StartTimer Then
            SlideMenuPanel(True, PanelSelectCourse, False)
            ' The column width follows the list width, less a margin scaled by ScreenXRatio.
            SelectCourseCol.Width = LVCourses.Width - 20 - 5 * ScreenXRatio
            FillCourseList(True)
        End If
        If sender Is BtnSelectCourseCancel Then
            Close()
        End If

        ' Exactly one course must be selected. With no selection, the select button and the menu
        ' item do nothing.
        If (sender Is BtnSelectCourse Or sender Is MenuItem1) And LVCourses.SelectedIndices.Count = 1 Then
            BtnDownload.Hide()
            ' Both radio buttons are disabled before CBXRecord copies their choice (index 1 when
            ' marking, 0 otherwise), so the choice cannot change while the course loads.
            RbtMark.Enabled = False
            RbtNoMark.Enabled = False
            PanelLoading.Show()
            PanelLoading.BringToFront()
            Application.DoEvents()
            If RbtMark.Checked Then CBXRecord.SelectedIndex = 1 Else CBXRecord.SelectedIndex = 0

            LblCourse.Text = Capitalise(LVCourses.Items(LVCourses.SelectedIndices(0)).Text)
            ' Sub-item 1 holds the raw file name that FillCourseList stores beside the capitalised
            ' display name, so this builds courses\<name>.dat.
            CurrentCourse = LVCourses.Items(LVCourses.SelectedIndices(0)).SubItems(1).Text
            LoadCourseFile(AppPath & "courses\" & CurrentCourse & ".dat")
            SlideMenuPanel(False, PanelSelectCourse, False)
            CurrentHole = 1
            If Date.Now.Year > 2008 Then ReadMarks() Else ShowHole()
        End If

        If sender Is BtnDownload Or sender Is BtnLogin Or sender Is BtnLogin2 Then
            LblInfo.Text = "Downloading list"
            LVDownloads.Items.Clear()

            PanelDownload.Show()
            PanelDownload.BringToFront()


            ' BtnDownload reuses the name and password saved in registry values L1 and L2.
            ' BtnLogin takes the typed pair and saves it there. BtnLogin2 keeps whatever pair is
            ' already loaded.
            If sender Is BtnDownload Then
                ' First time through
                LoginName = GetRegVal("L1", "")
                LoginPW = GetRegVal("L2", "")
            End If
            If sender Is BtnLogin Then

                LoginName = EditLogin.Text
                LoginPW = EditLoginPW.Text
                SetRegVal("L1", LoginName)
                SetRegVal("L2", LoginPW)
            End If

            ' With no name, or when BtnLogin2 asks to change account, the login panel is shown
            ' pre-filled and OK is hidden. Otherwise the listing is fetched as type 0, which fills
            ' LVDownloads row by row from the | separated reply.
            If LoginName = "" Or sender Is BtnLogin2 Then
                BtnLogin2.Hide()
                EditLogin.Text = LoginName
                EditLoginPW.Text = LoginPW
                PanelLogin.Show()
                PanelLogin.BringToFront()
                LabelDownload.Text = "Please log in:"
                BtnDownloadOK.Hide()
            Else
                LabelDownload.Text = "Available downloads:"
                BtnLogin2.Show()
                BtnDownloadOK.Show()
                PanelLogin.Hide()
                PanelDownloadProgress.Show()
                ' Both credentials go through Uri.EscapeDataString, so characters such as & or
                ' spaces cannot split the query string.
                Downloadfile(AppPath & "\c_list.dat", "http://www.golfcourses.example/files.php?l=" & Uri.EscapeDataString(LoginName) & "&p=" & Uri.EscapeDataString(LoginPW), 0)
            End If


        End If

        ' Only the first selected row is used.
        If sender Is BtnDownloadOK And LVDownloads.SelectedIndices.Count > 0 Then
            CourseName = LVDownloads.Items(LVDownloads.SelectedIndices(0)).Text
            ' The URL defaults to the kml folder plus the name. A third column in the listing row
            ' overrides it.
            URL = "http://www.golfcourses.example/kml/" & CourseName & ".dat"
            If LVDownloads.Items(LVDownloads.SelectedIndices(0)).SubItems.Count >= 3 Then URL = LVDownloads.Items(LVDownloads.SelectedIndices(0)).SubItems(2).Text
            LblInfo.Text = "Downloading " & CourseName
            ' The name becomes a file name under courses\, so a name with any directory part is
            ' refused and nothing is written. The course list is still refreshed and the panel
            ' closed.
            If IsPlainFileName(CourseName) Then
                Downloadfile(AppPath & "courses\" & CourseName & ".dat", URL, 1)
            End If
            FillCourseList(False)
            PanelDownload.Hide()
        End If
        If sender Is BtnDownloadCancel Then PanelDownload.Hide()

    End Sub

    ''' <summary>
    ''' Returns true only for a non-empty name with no directory part. GetFileName keeps the text
    ''' after the last separator, so "..\x" gives "x" and fails the comparison. A name that
    ''' GetFileName rejects raises ArgumentException and also returns false.
    ''' </summary>
    Private Function IsPlainFileName(ByVal Name As String) As Boolean
        Try
            Return Name <> "" AndAlso Name = System.IO.Path.GetFileName(Name)
        Catch ex As ArgumentException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each line is | separated. Field 0 is the record type, field 1 the hole letters, and fields 4
    ''' and 5 the latitude and longitude.
    ''' </summary>
    Sub LoadCourseFile(ByVal FName As String)
        Dim i As Short
        Dim GreensAnalysed As Boolean
        Dim str As System.IO.StreamReader
        Dim line As String
        Dim A() As String
        ' Bounds 0 to 18 give 19 entries. Hole letters map A to 1 through R to 18, so index 0 is
        ' never filled. Every hole is reset so nothing from a previously loaded course survives.
        ReDim Holes(18), Greens(18)
        For i = 0 To 18
            Greens(i).PointCount = 0
            ReDim Holes(i).Paths(0)
            Holes(i).MarkCount = 0
            Holes(i).HitGreen = False
            Holes(i).HasFairway = False
            ReDim Holes(i).Marks(0)
        Next
        GreensAnalysed = False

        ' The file is read twice. This pass only counts lines to set the progress bar maximum.
        str = System.IO.File.OpenText(FName)
        i = 0
        Do While Not (str.EndOfStream)
            str.ReadLine()
            i = i + 1

        Loop
        str.Close()

        ProgressBar1.Maximum = i
        str = System.IO.File.OpenText(FName)
        i = 0
        Do While Not (str.EndOfStream)
            ' The bar and pending UI events are updated once every 20 lines.
            If i Mod 20 = 1 Then
                ProgressBar1.Value = i
                Application.DoEvents()
            End If

            i = i + 1
            line = str.ReadLine()
            A = line.Split("|"c)
            ' Lines with fewer than three fields are skipped.
            If A.Length > 2 Then
                ' The string comparison is true for the first record whose type sorts at "3" or
                ' later. Greens are therefore analysed once, when the first path record arrives,
                ' so hole and green records must precede path records for paths to be measured
                ' against projected tees and green midpoints.
                If A(0) >= "3" And GreensAnalysed = False Then GreensAnalysed = AnalyseGreens()
                ' Type 1h supplies the tee, drive and mid points in order. Field 2 is the par.
                If A(0) = "1h" Then AddHolePoint(A(1), A(2), Val(A(4)), Val(A(5))) ' Hole number, Par, Distance

                If A(0) = "2g" Then AddGreenPoint(A(1), Val(A(4)), Val(A(5)))
                ' Types 3 to 9 become path types 3 to 9, each with its own fill colour. Fields 2
                ' and 3 are the path number and the reference number, and reference 1 starts a new
                ' path.
                If A(0) = "3b" Then AddPathPoint(3, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
                If A(0) = "4s" Then AddPathPoint(4, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
                If A(0) = "5w" Then AddPathPoint(5, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
                If A(0) = "6r" Then AddPathPoint(6, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
                If A(0) = "7f" Then AddPathPoint(7, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
                If A(0) = "8h" Then AddPathPoint(8, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
                If A(0) = "9t" Then AddPathPoint(9, A(1), A(2), A(3), Val(A(4)), Val(A(5)))
            End If

        Loop
        str.Close()

        ' This second run recomputes Dist and the midpoints and gives polar coordinates to the
        ' path points added after the first run. AnalyseFairways must follow it because it uses
        ' the Easting and Northing set here.
        AnalyseGreens()
        AnalyseFairways()
        LblBack.Show()
        LblMid.Show()
        LblFront.Show()
        LoadedCourse = True

    End Sub
    ''' <summary>
    ''' The hole number is Asc(letter) - 64, so "A" is 1 and "R" is 18. The first point becomes the
    ''' tee and the second the drive, with a latitude of 0 treated as unset. Every point is also
    ''' copied into Mid, so Mid ends as the hole's last point. A hole with just two points therefore
    ''' has Drive equal to Mid, which AnalyseGreens detects.
    ''' </summary>
    Sub AddHolePoint(ByVal HoleChar As String, ByVal Par As String, ByVal Lat As Double, ByVal Lon As Double)
        Dim HoleNo As Short
        HoleNo = Asc(HoleChar) - 64
        Try
            Holes(HoleNo).Par = Val(Par)
        Catch ex As Exception
            Holes(HoleNo).Par = 4
        End Try

        If Holes(HoleNo).Tee.Lat = 0 Then
            Holes(HoleNo).Tee.Lat = Lat
            Holes(HoleNo).Tee.Lon = Lon
        Else
            If Holes(HoleNo).Drive.Lat = 0 Then ' Par 5 - drive is available green
                Holes(HoleNo).Drive.Lat = Lat
                Holes(HoleNo).Drive.Lon = Lon
                If Holes(HoleNo).Par = 3 Then
                    Holes(HoleNo).Mid.Lat = Lat
                    Holes(HoleNo).Mid.Lon = Lon
                End If
            End If

        End If
        Holes(HoleNo).Mid.Lat = Lat
        Holes(HoleNo).Mid.Lon = Lon
    End Sub
    ''' <summary>
    ''' Each letter in HoleChar adds the same point to that hole's green, so one record can serve a
    ''' shared green. Points are 1-based. The first point sets all four corners, and later points
    ''' only widen the box. For example, (51.000, -1.000) then (51.001, -1.002) give BottomLeft
    ''' (51.000, -1.002) and TopRight (51.001, -1.000).
    ''' </summary>
    Sub AddGreenPoint(ByVal HoleChar As String, ByVal Lat As Double, ByVal Lon As Double)
        Dim ch As Char
        Dim HoleNo As Short
        For Each ch In HoleChar
            HoleNo = Asc(ch) - 64
            Greens(HoleNo).PointCount += 1
            ReDim Preserve Greens(HoleNo).Points(Greens(HoleNo).PointCount)
            Greens(HoleNo).Points(Greens(HoleNo).PointCount).Lat = Lat
            Greens(HoleNo).Points(Greens(HoleNo).PointCount).Lon = Lon
            If Greens(HoleNo).PointCount = 1 Or Lat < Greens(HoleNo).BottomLeft.Lat Then
                Greens(HoleNo).BottomLeft.Lat = Lat
            End If
            If Greens(HoleNo).PointCount = 1 Or Lon < Greens(HoleNo).BottomLeft.Lon Then
                Greens(HoleNo).BottomLeft.Lon = Lon
            End If
            If Greens(HoleNo).PointCount = 1 Or Lat > Greens(HoleNo).TopRight.Lat Then
                Greens(HoleNo).TopRight.Lat = Lat
            End If
            If Greens(HoleNo).PointCount = 1 Or Lon > Greens(HoleNo).TopRight.Lon Then
                Greens(HoleNo).TopRight.Lon = Lon
            End If
        Next
    End Sub
    ''' <summary>
    ''' Letters outside A to R are skipped. RefNo 1 opens a new coloured path on the hole. Any other
    ''' reference appends to the path most recently opened for that hole.
    ''' </summary>
    Sub AddPathPoint(ByVal PType As Integer, ByVal HoleStr As String, ByVal PathNo As Integer, ByVal RefNo As Integer, ByVal Lat As Double, ByVal Lon As Double)
        Dim i As Integer
        Dim hole As Integer
        Dim PN As Integer, d As Double

        For i = 0 To HoleStr.Length - 1
            hole = Asc(HoleStr.Chars(i)) - 64
            If hole >= 1 AndAlso hole <= 18 Then
                If RefNo = 1 Then
                    Holes(hole).PathCount += 1
                    ReDim Preserve Holes(hole).Paths(Holes(hole).PathCount)

                    Holes(hole).Paths(Holes(hole).PathCount).PathType = PType
                    Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.Black
                    Select Case PType
                        Case 3
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.Yellow
                        Case 4
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.FromArgb(0, 128, 255)
                        Case 5
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.FromArgb(0, 128, 255)
                        Case 6 ' Rough
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.FromArgb(64, 64, 0)
                        Case 7
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.FromArgb(25, 124, 25)
                        Case 8
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.DarkKhaki
                        Case 9
                            Holes(hole).Paths(Holes(hole).PathCount).FillColor = Color.FromArgb(0, 44, 0)
                    End Select
                    Holes(hole).Paths(Holes(hole).PathCount).PointCount = 0
                    If PType = 7 Then Holes(hole).HasFairway = True


                End If
                PN = Holes(hole).PathCount

                Holes(hole).Paths(PN).PointCount += 1
                ReDim Preserve Holes(hole).Paths(PN).Points(Holes(hole).Paths(PN).PointCount)
                Holes(hole).Paths(PN).Points(Holes(hole).Paths(PN).PointCount).Lat = Lat
                Holes(hole).Paths(PN).Points(Holes(hole).Paths(PN).PointCount).Lon = Lon

                ' ClosestIndex tracks the point nearest the tee by PointDist. The first point
                ' starts as the closest.
                If Holes(hole).Paths(PN).PointCount = 1 Then
                    Holes(hole).Paths(PN).ClosestIndex = 1
                Else
                    d = PointDist(Holes(hole).Paths(PN).Points(Holes(hole).Paths(PN).PointCount), Holes(hole).Tee)

                    If d < PointDist(Holes(hole).Paths(PN).Points(Holes(hole).Paths(PN).ClosestIndex), Holes(hole).Tee) Then
                        Holes(hole).Paths(PN).ClosestIndex = Holes(hole).Paths(PN).PointCount
                    End If
                    ' For fairways, MaxFWDist and MaxFWPoint track the point farthest from the
                    ' tee. MinFWDist and MinFWPoint keep the point with the largest distance from
                    ' Mid. AnalyseFairways later replaces both point indices.
                    If PType = 7 Then
                        Dim DistFromMid As Double

                        d = Kms(Holes(hole).Tee.Lon, Holes(hole).Tee.Lat, Lon, Lat)
                        If RefNo = 1 Or d > Holes(hole).Paths(PN).MaxFWDist Then
                            Holes(hole).Paths(PN).MaxFWDist = d
                            Holes(hole).Paths(PN).MaxFWPoint = Holes(hole).Paths(PN).PointCount
                        End If
                        DistFromMid = Kms(Holes(hole).Mid.Lon, Holes(hole).Mid.Lat, Lon, Lat)
                        If RefNo = 1 Or DistFromMid > Holes(hole).Paths(PN).MinFWDist Then
                            Holes(hole).Paths(PN).MinFWDist = DistFromMid
                            Holes(hole).Paths(PN).MinFWPoint = Holes(hole).Paths(PN).PointCount
                        End If

                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Gives the bearing from P1 to p2 in radians from the east axis, between -π and π, using the
    ''' projected Easting and Northing. Coincident points give 0.
    ''' </summary>
    Function Angle(ByVal P1 As PointType, ByVal p2 As PointType) As Double
        Dim dy, dx As Double

        dx = p2.Easting - P1.Easting
        dy = p2.Northing - P1.Northing
        If dx = 0 And dy = 0 Then Return (0)

        Angle = Math.Atan2(dy, dx)

    End Function
    ''' <summary>
    ''' For each fairway path, MaxFWPoint becomes the point whose bearing from the reference point
    ''' is nearest the bearing to the green midpoint. MinFWPoint becomes the point nearest the
    ''' bearing from the drive back to the tee. Bearings are compared as plain differences, without
    ''' wrapping at ±π.
    ''' </summary>
    Function AnalyseFairways() As Boolean
        Dim i As Integer
        Dim hole As Integer
        Dim Theta0 As Double, Theta1 As Double, Theta3 As Double
        Dim d1 As Double, d2 As Double
        Dim PT As PointType
        For hole = 1 To 18
            ' First find the reference point
            For i = 1 To Holes(hole).Paths.Length - 1
                If Holes(hole).Paths(i).PathType = 7 Then

                    ' The reference point is the drive, or the tee on a par 3.
                    PT = Holes(hole).Drive
                    If Holes(hole).Par = 3 Then PT = Holes(hole).Tee

                    Theta0 = Angle(PT, Greens(hole).MidPoint) ' Angle between the drive, and the mid point
                    Theta1 = Angle(Holes(hole).Drive, Holes(hole).Tee) ' Angle between the drive, and the tee

                    ' 99 exceeds any difference of two Atan2 results, which is at most 2π, so the
                    ' first point always sets both indices.
                    d1 = 99
                    d2 = 99
                    For n1 = 1 To Holes(hole).Paths(i).PointCount

                        Theta3 = Angle(PT, Holes(hole).Paths(i).Points(n1))
                        If Math.Abs(Theta3 - Theta0) < d1 Then
                            d1 = Math.Abs(Theta3 - Theta0)
                            Holes(hole).Paths(i).MaxFWPoint = n1
                        End If
                        If Math.Abs(Theta3 - Theta1) < d2 Then
                            d2 = Math.Abs(Theta3 - Theta1)
                            Holes(hole).Paths(i).MinFWPoint = n1
                        End If
                    Next
                End If
            Next

        Next


    End Function
    ''' <summary>
    ''' For each hole, Dist in metres is tee to drive, plus drive to mid above par 3. For a hole
    ''' with a green, the midpoint is the centre of the green points' bounding box and is the origin
    ''' of every polar coordinate set here.
    ''' </summary>
    Private Function AnalyseGreens() As Boolean
        Dim p, i As Integer
        Dim FR As Double
        Dim WorkOut As Double

        For p = 1 To 18

            Holes(p).Dist = 1000 * Kms(Holes(p).Tee.Lon, Holes(p).Tee.Lat, Holes(p).Drive.Lon, Holes(p).Drive.Lat)
            If Holes(p).Par > 3 Then Holes(p).Dist += 1000 * Kms(Holes(p).Drive.Lon, Holes(p).Drive.Lat, Holes(p).Mid.Lon, Holes(p).Mid.Lat)

            If Greens(p).PointCount > 0 Then
                Greens(p).MidPoint.Lat = (Greens(p).BottomLeft.Lat + Greens(p).TopRight.Lat) / 2
                Greens(p).MidPoint.Lon = (Greens(p).BottomLeft.Lon + Greens(p).TopRight.Lon) / 2

                ' Projecting the midpoint against itself fills its Easting and Northing, which
                ' every later call subtracts.
                WorkOutCoords(Greens(p).MidPoint, Greens(p).MidPoint)
                WorkOutCoords(Holes(p).Tee, Greens(p).MidPoint)
                If Holes(p).Par > 3 AndAlso Holes(p).Drive.Lat = Holes(p).Mid.Lat AndAlso Holes(p).Drive.Lon = Holes(p).Mid.Lon Then
                    ' When Drive equals Mid, the drive moves a fraction FR of the way along the
                    ' tee-to-mid line. Dist 440 gives FR 0.5, the halfway point. Dist 200 gives
                    ' 1.1, which is capped at 0.8.
                    FR = Math.Min(0.8, 220 / Holes(p).Dist)
                    Holes(p).Drive.Lat = FR * Holes(p).Mid.Lat + (1 - FR) * Holes(p).Tee.Lat
                    Holes(p).Drive.Lon = FR * Holes(p).Mid.Lon + (1 - FR) * Holes(p).Tee.Lon
                End If


                WorkOutCoords(Holes(p).Drive, Greens(p).MidPoint)
                WorkOutCoords(Holes(p).Front, Greens(p).MidPoint)
                Dim a1, d1 As Double
                a1 = 0
                d1 = 0
                For i = 1 To Greens(p).PointCount

                    WorkOutCoords(Greens(p).Points(i), Greens(p).MidPoint) ' Polar coordinates

                    ' MaxDist only grows, so it ends as the largest point distance from the
                    ' midpoint, in metres.
                    Greens(p).MaxDist = Math.Max(Greens(p).MaxDist, Greens(p).Points(i).R)
                    ' R·cos(π/2 + θ − θdrive) is the point's signed offset across the line of
                    ' play. The most negative offset sets LeftIndex and the most positive sets
                    ' RightIndex. Both limits start at 0, so a side gets an index only if some
                    ' point lies strictly on it.
                    WorkOut = Greens(p).Points(i).R * Math.Cos(Math.PI / 2 + Greens(p).Points(i).Theta - Holes(p).Drive.Theta) ' Angle from the fairway to this spot

                    If Holes(p).Par = 3 Then WorkOut = Greens(p).Points(i).R * Math.Cos(Math.PI / 2 + Greens(p).Points(i).Theta - Holes(p).Tee.Theta)
                    If WorkOut < a1 Then
                        a1 = WorkOut
                        Greens(p).LeftIndex = i
                    End If
                    If WorkOut > d1 Then
                        d1 = WorkOut
                        Greens(p).RightIndex = i
                    End If

                Next i

                ' Path points are projected only on holes that have a green.
                For i1 = 1 To Holes(p).Paths.Length - 1
                    For i2 = 1 To Holes(p).Paths(i1).PointCount
                        WorkOutCoords(Holes(p).Paths(i1).Points(i2), Greens(p).MidPoint)

                    Next
                Next
            End If
        Next p
        Return (True)
    End Function
    ''' <summary>
    ''' This is a flat projection scaled at the centre's latitude. Northing is latitude × 110.943 km
    ''' per degree and Easting is longitude × 111.319 × cos(centre latitude). A latitude of 0 counts
    ''' as unset and keeps the existing Easting and Northing. dy is centre minus point, so a point
    ''' 0.001° north gives dy ≈ −0.111 km, R ≈ 111 m and Theta = −π/2.
    ''' </summary>
    Sub WorkOutCoords(ByRef ThisPoint As PointType, ByVal CenterPoint As PointType)
        Dim dx, dy As Double
        If ThisPoint.Lat <> 0 Then
            Dim coslat, XScale, YScale As Double
            YScale = 110.94330277777777
            coslat = Math.Cos(CenterPoint.Lat * Math.PI / 180)
            XScale = 111.31944444444444 * coslat
            ThisPoint.Northing = ThisPoint.Lat * YScale
            ThisPoint.Easting = ThisPoint.Lon * XScale
        End If

        dx = ThisPoint.Easting - CenterPoint.Easting
        dy = CenterPoint.Northing - ThisPoint.Northing
        If dx = 0 And dy = 0 Then
            ThisPoint.R = 0
            ThisPoint.Theta = 0
        Else

            ThisPoint.R = 1000 * Math.Sqrt((Math.Pow(dx, 2) + Math.Pow(dy, 2)))
            ThisPoint.Theta = Math.Atan2(dy, dx)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same flat approximation in km, scaled at Lat1. It returns 0 when either point has a
    ''' zero latitude or longitude, or when the points coincide. For example, 0.001° of latitude
    ''' apart gives about 0.111 km.
    ''' </summary>
    Function Kms(ByVal Long1 As Double, ByVal Lat1 As Double, ByVal Long2 As Double, ByVal Lat2 As Double) As Double
        Dim coslat, latM, longM As Double
        Dim angle1, angle2 As Double

        angle1 = Long2 - Long1
        angle2 = Lat2 - Lat1
        latM = 110.94330277777777
        coslat = Math.Cos(Lat1 * Math.PI / 180)
        longM = 111.31944444444444 * coslat
        If (Long1 * Lat1 = 0 Or Long2 * Lat2 = 0) Then Return (0)
        If angle1 = 0 And angle2 = 0 Then Return (0)
        Kms = Math.Sqrt((Math.Pow(angle1 * longM, 2) + Math.Pow(angle2 * latM, 2)))
    End Function

    ''' <summary>
    ''' InputPanel1 is enabled only while a login box has focus.
    ''' </summary>
    Private Sub Edit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditLoginPW.GotFocus, EditLogin.GotFocus
        InputPanel1.Enabled = True
    End Sub
    Private Sub Edit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditLoginPW.LostFocus, EditLogin.LostFocus
        InputPanel1.Enabled = False
    End Sub
    ''' <summary>
    ''' Maps a green-relative X,Y to image pixels on a curved scale. For points more than MaxDist +
    ''' 10 in front of the green, vy runs from 1 to 10 as that distance grows to the hole's Dist.
    ''' CenterLine = 1 − log10(vy) then falls from 1 to 0 and pulls X toward the centre column.
    ''' </summary>
    Sub skew(ByRef X As Double, ByRef Y As Double)
        Dim Smin, Smax, OverlapR, OverlapY, vx As Int32, W0, S0, R0 As Double
        Dim CenterLine, BackCorrection As Double

        Smin = PictureBox1.Image.Height
        Smax = PictureBox1.Image.Width

        OverlapY = 300

        OverlapR = Math.Max(Range / 4, Greens(CurrentHole).MaxDist * 1.5)
        W0 = Range + Greens(CurrentHole).MaxDist * 2
        S0 = W0 + 10
        R0 = 1.0 + (Range) / 300
        CenterLine = 1.0
        BackCorrection = 1.0

        If Y < -10 - Greens(CurrentHole).MaxDist Then

            Dim vy As Double
            vx = Math.Abs(Y + Greens(CurrentHole).MaxDist + 10)
            vy = 1 + vx * (9 / Holes(CurrentHole).Dist)
            If vy < 1 Then vy = 1
            If vy > 10 Then vy = 10

            CenterLine = (1 - Math.Log10(vy))

            Y = Smin * Math.Pow((10 / S0), R0) * CenterLine
            X = Smax * 0.5 + (Math.Max(CenterLine, 0)) * Smax * (X / OverlapR)

        Else
            ' Otherwise Y follows a power curve with exponent R0 = 1 + Range/300, which is 2 at
            ' Range 300. Rows above the image bottom narrow X by (Y + 300)/(Smin + 300).
            Y = Smin * Math.Pow(((Y + Greens(CurrentHole).MaxDist + 10) / S0), R0)
            If Y < Smin Then
                BackCorrection = (Y + OverlapY) / (Smin + OverlapY)
            End If

            X = Smax * 0.5 + Smax * (X / OverlapR) * BackCorrection
        End If


    End Sub
    ''' <summary>
    ''' In 3D, at Y of −10 or more, Y maps through ((Y + 10)/S0)^W0, so Y + 10 = S0 lands on the
    ''' image bottom. W0 is at least 1.3, and Range 250 gives 1.83. Below −10 the mapping is linear
    ''' at 0.3 scale, giving negative rows, and X is narrowed by the same 0.3.
    ''' </summary>
    Sub skew2(ByRef X As Double, ByRef Y As Double)
        Dim Smax, Smin, OverlapR As Int32, S0, W0 As Double

        Smin = PictureBox1.Image.Height
        Smax = PictureBox1.Image.Width

        W0 = Math.Max(1.0 + (Range) / 300, 1.3)
        S0 = Range + Greens(CurrentHole).MaxDist * 2 + 10
        OverlapR = Math.Max(Range / 4, Greens(CurrentHole).MaxDist * 2)

        If Y < -10 Then

            Y = Smin * ((Y + 10) / S0) * 0.3
            X = Smax * 0.5 + Smax * (X / OverlapR) * 0.3
        Else
            Y = Smin * Math.Pow(((Y + 10) / S0), W0)

            X = Smax * 0.5 + Smax * (X / OverlapR)
        End If



    End Sub
    ''' <summary>
    ''' Converts polar coordinates about the green midpoint into an image pixel. For a 2D example
    ''' with Range 250, MaxDist 15 and width 240: W is 280 and W0 is 2.6, so X = 28 gives 120 + 240
    ''' × 0.1 × 2.6 ≈ 182.
    ''' </summary>
    Function GetPoint(ByVal R As Double, ByVal Theta As Double) As Point

        Dim Sx, Sy As Int32, X, Y, W0, S0, F0, W As Double
        Sy = PictureBox1.Image.Height
        Sx = PictureBox1.Image.Width
        X = R * Math.Cos(Theta)
        Y = R * Math.Sin(Theta) + Greens(CurrentHole).MaxDist


        If Is3D Then
            skew2(X, Y)
        Else
            W = Range + Greens(CurrentHole).MaxDist * 2
            F0 = 20 / Range
            S0 = Greens(CurrentHole).MaxDist * 2 * 1.3
            W0 = 1.0 + (Range - 10) / 150
            X = Sx / 2 + Sx * (X / W) * W0

            Y = Sy * (Y / W)
        End If

        ' Far points are clamped to ±2000 so they still give usable Point coordinates.
        If X < -2000 Then X = -2000
        If X > 2000 Then X = 2000
        If Y < -2000 Then Y = -2000
        If Y > 2000 Then Y = 2000
        GetPoint = New Point(X, Y)
    End Function


End Class
