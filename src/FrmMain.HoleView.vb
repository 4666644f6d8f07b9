' Renders one golf hole from the hole and green data into PictureBox1 as a rotated plan (2D) or
' perspective (3D) view, and animates a fly-over from the tee towards the green. ShowHole resets
' the player position and buttons and calls DoFlyOver, which seeds Range and starts FlyOverTimer.
' Each tick shrinks Range, blends a view angle from it and calls DrawHole. DrawHole stores
' FrontDist, MidDist and BackDist, which DrawYards then turns into label text. Range, ViewAngle,
' Is3D, MyPoint and CurrentHole are form-wide state that these methods read and change between
' calls.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub DrawHole(ByVal HoleNo As Integer, ByVal Angle As Double)
        'Draws the selected hole on the picturebox, rotated so the 'eye point' is from below the green
        'HoleNo is the index into the hole array

        Dim ii As Integer, p1, p2 As Point
        Dim TeeLine(), GreenLine(), FairwayLine(), RoughLine(), PathLine() As Point
        Dim Img As Graphics
        Dim GreenFill, GreenEdge As SolidBrush
        Dim FrontSize As Integer
        Dim PenWidth As Integer

        'set picturebox top to below sky
        If Is3D Then
            PictureBox1.Top = Sky.Top + Sky.Height
        Else
            PictureBox1.Top = Sky.Top
        End If
        PictureBox1.Height = Screen.PrimaryScreen.Bounds.Height - PictureBox1.Top

        Dim Centre As Point = GetPoint(0, 0)

        PictureBox1.Image = New Bitmap(BackImage)
        Img = Graphics.FromImage(PictureBox1.Image)

        Dim TeeCentre As Point

        Dim TeeCorners(4) As PointType
        ' Corner radius scales with hole length in the same units as Easting and Northing; a 300
        ' hole gives R = 0.02, which PointDist would report as 20 metres from the tee centre.
        Dim R As Double = Holes(HoleNo).Dist / 15 * 0.001
        Dim CornerAngle As Double = 0.3490658503988659
        Dim Theta As Double = Math.Atan2(Holes(HoleNo).Drive.Northing - Holes(HoleNo).Tee.Northing, Holes(HoleNo).Drive.Easting - Holes(HoleNo).Tee.Easting)
        ' The four corners sit at Theta + CornerAngle, Theta - CornerAngle and the two opposite
        ' directions, which gives a quadrilateral around the tee. Each corner's R and Theta are read below, after
        ' WorkOutCoords.
        TeeCorners(0).Northing = Holes(HoleNo).Tee.Northing + R * Math.Sin(Theta + CornerAngle)
        TeeCorners(0).Easting = Holes(HoleNo).Tee.Easting + R * Math.Cos(Theta + CornerAngle)
        WorkOutCoords(TeeCorners(0), Greens(HoleNo).MidPoint)
        TeeCorners(1).Northing = Holes(HoleNo).Tee.Northing + R * Math.Sin(Theta - CornerAngle)
        TeeCorners(1).Easting = Holes(HoleNo).Tee.Easting + R * Math.Cos(Theta - CornerAngle)
        WorkOutCoords(TeeCorners(1), Greens(HoleNo).MidPoint)
        TeeCorners(2).Northing = Holes(HoleNo).Tee.Northing - R * Math.Sin(Theta + CornerAngle)
        TeeCorners(2).Easting = Holes(HoleNo).Tee.Easting - R * Math.Cos(Theta + CornerAngle)
        WorkOutCoords(TeeCorners(2), Greens(HoleNo).MidPoint)
        TeeCorners(3).Northing = Holes(HoleNo).Tee.Northing - R * Math.Sin(Theta - CornerAngle)
        TeeCorners(3).Easting = Holes(HoleNo).Tee.Easting - R * Math.Cos(Theta - CornerAngle)
        WorkOutCoords(TeeCorners(3), Greens(HoleNo).MidPoint)

        ReDim TeeLine(4)
        ' Adding Angle to every Theta rotates the whole scene by the same amount, so all shapes
        ' below stay aligned with each other.
        TeeLine(0) = GetPoint(TeeCorners(0).R, TeeCorners(0).Theta + Angle)
        TeeLine(1) = GetPoint(TeeCorners(1).R, TeeCorners(1).Theta + Angle)
        TeeLine(2) = GetPoint(TeeCorners(2).R, TeeCorners(2).Theta + Angle)
        TeeLine(3) = GetPoint(TeeCorners(3).R, TeeCorners(3).Theta + Angle)
        ' Repeating the first corner closes the outline for DrawLines, which unlike FillPolygon
        ' does not close a shape itself.
        TeeLine(4) = TeeLine(0)

        ReDim FairwayLine(6)
        ' Left-hand fairway outline: just beside the tee, a point 30 nearer the green, the drive
        ' point swung out by 0.25, the green's left edge, the green centre GetPoint(0, 0), then
        ' back down the centre line through the drive to the tee.
        FairwayLine(0) = GetPoint(Holes(HoleNo).Tee.R + 20, Holes(HoleNo).Tee.Theta + Angle + 0.02)
        FairwayLine(1) = GetPoint(Holes(HoleNo).Tee.R - 30, Holes(HoleNo).Tee.Theta + Angle + 0.12)
        FairwayLine(2) = GetPoint(Holes(HoleNo).Drive.R, Holes(HoleNo).Drive.Theta + Angle + 0.25)
        ' On a par 3 the swung-out drive point is replaced by the previous point, so the outline
        ' runs straight to the green edge.
        If Holes(CurrentHole).Par = 3 Then FairwayLine(2) = FairwayLine(1)
        FairwayLine(3) = GetPoint(Greens(HoleNo).Points(Greens(HoleNo).LeftIndex).R, Greens(HoleNo).Points(Greens(HoleNo).LeftIndex).Theta + Angle)
        FairwayLine(4) = GetPoint(0, 0)
        FairwayLine(5) = GetPoint(Holes(HoleNo).Drive.R, Holes(HoleNo).Drive.Theta + Angle)
        FairwayLine(6) = GetPoint(Holes(HoleNo).Tee.R + 20, Holes(HoleNo).Tee.Theta + Angle)

        ReDim RoughLine(6)
        ' Mirror of FairwayLine on the right-hand side, using negative offsets and the green's
        ' RightIndex point.
        RoughLine(0) = GetPoint(Holes(HoleNo).Tee.R + 20, Holes(HoleNo).Tee.Theta + Angle - 0.02)
        RoughLine(1) = GetPoint(Holes(HoleNo).Tee.R - 30, Holes(HoleNo).Tee.Theta + Angle - 0.12)
        RoughLine(2) = GetPoint(Holes(HoleNo).Drive.R, Holes(HoleNo).Drive.Theta + Angle - 0.25)
        If Holes(CurrentHole).Par = 3 Then RoughLine(2) = RoughLine(1)
        RoughLine(3) = GetPoint(Greens(HoleNo).Points(Greens(HoleNo).RightIndex).R, Greens(HoleNo).Points(Greens(HoleNo).RightIndex).Theta + Angle)
        RoughLine(4) = GetPoint(0, 0)
        RoughLine(5) = GetPoint(Holes(HoleNo).Drive.R, Holes(HoleNo).Drive.Theta + Angle)
        RoughLine(6) = GetPoint(Holes(HoleNo).Tee.R + 20, Holes(HoleNo).Tee.Theta + Angle)

        ' Holes flagged HasFairway only get a tee-to-drive line (RoughLine(5) is the unshifted
        ' drive point); the others get the two filled side polygons.
        If Holes(HoleNo).HasFairway Then
            TeeCentre = GetPoint(Holes(HoleNo).Tee.R, Holes(HoleNo).Tee.Theta + Angle)
            Img.DrawLine(New Pen(Color.FromArgb(86, 145, 45), 5 * ScreenXRatio), TeeCentre.X, TeeCentre.Y, RoughLine(5).X, RoughLine(5).Y)
        Else
            Img.FillPolygon(New SolidBrush(Color.FromArgb(25, 124, 25)), FairwayLine)
            Img.FillPolygon(New SolidBrush(Color.FromArgb(25, 114, 25)), RoughLine)
        End If

        GreenEdge = New SolidBrush(Color.FromArgb(0, 64, 0))
        GreenFill = New SolidBrush(Color.FromArgb(125, 255, 125))

        Dim t As Integer
        ' Sand paths (type 7) are drawn in a first pass so that every other path type is painted
        ' over them.
        For t = 1 To Holes(HoleNo).Paths.Length - 1
            With Holes(HoleNo).Paths(t)
                If .PathType = 7 Then
                    'draw sand trap, tee shape
                    ReDim PathLine(.Points.Length - 1)
                    Dim j As Integer
                    For j = 1 To .Points.Length - 1
                        PathLine(j) = GetPoint(.Points(j).R, .Points(j).Theta + Angle)
                        ' Points are used from index 1; copying point 1 into slot 0 stops the
                        ' default (0,0) point from pulling the polygon to the picture's corner.
                        If j = 1 Then PathLine(0) = PathLine(1)
                    Next

                    Img.FillPolygon(New SolidBrush(.FillColor), PathLine)
                    Img.DrawLines(New Pen(Color.FromArgb(0, 0, 0), 1), PathLine)
                End If
            End With
        Next

        For t = 1 To Holes(HoleNo).Paths.Length - 1
            With Holes(HoleNo).Paths(t)
                If .PathType <> 7 Then  'not sand
                    ReDim PathLine(.Points.Length - 1)
                    Dim Black As New Pen(Color.Black, 8), Fill As New Pen(Color.FromArgb(0, 128, 255), 6)
                    Dim j As Integer
                    For j = 1 To .Points.Length - 1
                        PathLine(j) = GetPoint(.Points(j).R, .Points(j).Theta + Angle)
                        ' Types 4 and 6 are drawn as line segments, one per pair of consecutive
                        ' points, so the first point only serves as a start.
                        If j > 1 And (.PathType = 4 Or .PathType = 6) Then
                            If .PathType = 4 Then
                                Fill.Color = Color.FromArgb(0, 128, 255)
                            Else
                                Fill.Color = Color.FromArgb(64, 64, 0)
                            End If
                            If Is3D Then
                                ' In 3D the width grows with screen depth: a segment starting at
                                ' the top is 1 wide and one starting at the bottom edge is 9, so
                                ' nearer water looks wider.
                                Fill.Width = 1 + 8 * PathLine(j - 1).Y / PictureBox1.Image.Height
                            Else
                                Fill.Width = 2 * ScreenXRatio
                            End If
                            If .PathType = 6 Then Fill.Width *= 1.5

                            Black.Width = Fill.Width + 2
                            Img.DrawLine(Black, PathLine(j - 1).X, PathLine(j - 1).Y, PathLine(j).X, PathLine(j).Y)
                            Img.DrawLine(Fill, PathLine(j - 1).X, PathLine(j - 1).Y, PathLine(j).X, PathLine(j).Y)
                        End If
                    Next

                    ' Because the enclosing test excludes 7, this branch fills types 3, 5 and
                    ' those above 7.
                    If .PathType = 3 OrElse .PathType = 5 OrElse .PathType >= 7 Then 'tee or fairway
                        If PathLine.Length > 0 Then PathLine(0) = PathLine(1)

                        Img.FillPolygon(New SolidBrush(.FillColor), PathLine)
                        If CBXDists.SelectedIndex = 0 Then
                            ' The label font size is Y / 16, so the Y > 64 test keeps the size
                            ' above 4 and hides labels near the horizon; for example Y = 160 gives
                            ' size 10.
                            If PathLine(.ClosestIndex).Y > 64 Then
                                DrawOnScreenYardage(Img, PathLine(.ClosestIndex), PointDist(.Points(.ClosestIndex), MyPoint), .FillColor, PathLine(.ClosestIndex).Y / 16, 0, 0)
                            End If
                        End If
                        ' The orange dot marks the path point at ClosestIndex, whether or not its
                        ' yardage label was drawn.
                        Img.FillEllipse(New SolidBrush(Color.Orange), CInt(PathLine(.ClosestIndex).X - 2 * ScreenXRatio), CInt(PathLine(.ClosestIndex).Y - 1 * ScreenYRatio), CInt(5 * ScreenXRatio), CInt(2 * ScreenYRatio))
                        Img.DrawLines(New Pen(Color.FromArgb(0, 0, 0), 1), PathLine)
                    End If
                End If
            End With
        Next

        Img.FillPolygon(New SolidBrush(Color.FromArgb(66, 125, 35)), TeeLine)
        Img.DrawLines(New Pen(Color.FromArgb(0, 0, 0), 1), TeeLine)

        ReDim GreenLine(Greens(HoleNo).PointCount)

        ' MidDist is read later by DrawYards and the centre cross label.
        MidDist = PointDist(MyPoint, Greens(CurrentHole).MidPoint)

        ' The nearest and farthest green outline points from MyPoint become the front and back
        ' targets; ii = 1 seeds both so stale values from a previous draw are overwritten.
        For ii = 1 To Greens(HoleNo).PointCount
            GreenLine(ii) = GetPoint(Greens(HoleNo).Points(ii).R, Greens(HoleNo).Points(ii).Theta + Angle)

            'calculate front and back dist
            Dim tempdist As Double = PointDist(Greens(HoleNo).Points(ii), MyPoint)
            If (ii = 1) OrElse (tempdist < FrontDist) Then
                FrontDist = tempdist
                Front = GreenLine(ii)
            End If
            If (ii = 1) OrElse (tempdist > BackDist) Then
                BackDist = tempdist
                back = GreenLine(ii)
            End If
        Next
        ' Any exception while drawing the green is caught, a collection is forced, and the rest of
        ' the scene still draws.
        Try
            Img.FillPolygon(GreenFill, GreenLine)    'fill first as pensize different
            GreenLine(0) = GreenLine(1)
            ' The green outline gets thinner as Range grows: under 50 it is 6, 50–100 it is 5,
            ' above 100 it is 3, and above 200 it is 2. PenWidth is an Integer, so halving it in 2D
            ' rounds to even: 5 and 3 both become 2, 6 becomes 3, and 2 becomes 1.
            PenWidth = 5
            If Range < 50 Then PenWidth = 6
            If Range > 100 Then PenWidth = 3
            If Range > 200 Then PenWidth = 2
            If Not Is3D Then PenWidth /= 2
            Img.DrawLines(New Pen(Color.FromArgb(0, 64, 0), PenWidth), GreenLine)
        Catch ex As Exception
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
        ' For example, Range 100 with both ratios at 1 gives FrontSize 4 + 5 + 1 = 10 and PenWidth
        ' CInt(2.33) = 2. In 2D the cross half-width is 2 × PenWidth.
        FrontSize = CInt(4 + (300 - Range) / 40 + ScreenXRatio)
        PenWidth = CInt((300 - Range) / 150 + ScreenYRatio)
        If Not Is3D Then FrontSize = PenWidth * 2
        ' Front and back crosses appear only while the player's R is beyond the green's MaxDist;
        ' the centre cross is always drawn.
        If MyPoint.R > Greens(CurrentHole).MaxDist Then
            Img.DrawLine(New Pen(Color.Yellow, PenWidth), Front.X - FrontSize, Front.Y, Front.X + FrontSize, Front.Y)
            Img.DrawLine(New Pen(Color.Yellow, PenWidth), Front.X, Front.Y - PenWidth * 2, Front.X, Front.Y + PenWidth * 2)
            If CBXDists.SelectedIndex < 2 Then
                ' DrawOnScreenYardage only draws when its size argument exceeds 3, so these labels
                ' need Centre.Y above 24.
                DrawOnScreenYardage(Img, Front, FrontDist, Color.Yellow, Centre.Y / 8, 4, 4)
            End If
            Img.DrawLine(New Pen(LblBack.BackColor, PenWidth), back.X - FrontSize, back.Y, back.X + FrontSize, back.Y)
            Img.DrawLine(New Pen(LblBack.BackColor, PenWidth), back.X, back.Y - PenWidth * 2, back.X, back.Y + PenWidth * 2)
            If CBXDists.SelectedIndex < 2 Then DrawOnScreenYardage(Img, back, BackDist, LblBack.BackColor, Centre.Y / 8, 4, 4)
        End If
        Img.DrawLine(New Pen(Color.DarkSlateBlue, PenWidth), Centre.X - FrontSize, Centre.Y, Centre.X + FrontSize, Centre.Y)
        Img.DrawLine(New Pen(Color.DarkSlateBlue, PenWidth), Centre.X, Centre.Y - PenWidth * 2, Centre.X, Centre.Y + PenWidth * 2)
        If CBXDists.SelectedIndex < 2 Then DrawOnScreenYardage(Img, Centre, MidDist, Color.DarkSlateBlue, Centre.Y / 8, 4, 4)
        ' The drive target dot and its distance are shown only before the first shot is marked,
        ' and never on a par 3.
        If Holes(CurrentHole).MarkCount = 0 And Holes(CurrentHole).Par > 3 Then
            Img.FillEllipse(New SolidBrush(Color.Orange), CInt(FairwayLine(5).X - 2 * ScreenXRatio), CInt(FairwayLine(5).Y - 1 * ScreenYRatio), CInt(5 * ScreenXRatio), CInt(2 * ScreenYRatio))
            If CBXDists.SelectedIndex = 0 Then DrawOnScreenYardage(Img, FairwayLine(5), PointDist(MyPoint, Holes(HoleNo).Drive), Color.Orange, FairwayLine(5).Y / 8, 0, 0)
        End If
        'draw tee
        p1 = GetPoint(Holes(HoleNo).Tee.R, Holes(HoleNo).Tee.Theta + Angle + 0.01)
        p2 = GetPoint(Holes(HoleNo).Tee.R, Holes(HoleNo).Tee.Theta + Angle - 0.01)
        Img.FillEllipse(New SolidBrush(Color.Yellow), p1.X - 2, p1.Y - 1, 5, 2)
        Img.FillEllipse(New SolidBrush(Color.Yellow), p2.X - 2, p2.Y - 1, 5, 2)
        'draw marker
        Dim ShotPos, Markpos As Point
        Markpos = GetPoint(MyPoint.R, MyPoint.Theta + Angle)
        Img.FillEllipse(New SolidBrush(Color.Red), CInt(Markpos.X - 2 * ScreenXRatio), CInt(Markpos.Y - 1 * ScreenYRatio), CInt(5 * ScreenXRatio), CInt(3 * ScreenYRatio))
        ' Each marked shot gets a white dot; from the second mark on, a line joins it to the
        ' previous one, so the tee point in p1 is never joined to the first mark.
        For ii = 1 To Holes(CurrentHole).MarkCount
            ShotPos = GetPoint(Holes(CurrentHole).Marks(ii).Point.R, Holes(CurrentHole).Marks(ii).Point.Theta + Angle)
            Img.FillEllipse(New SolidBrush(Color.White), CInt(ShotPos.X - 2 * ScreenXRatio), CInt(ShotPos.Y - 1 * ScreenYRatio), CInt(3 * ScreenXRatio), CInt(1 * ScreenYRatio))
            If ii > 1 Then Img.DrawLine(New Pen(Color.White, 2), p1.X, p1.Y, ShotPos.X, ShotPos.Y)
            p1 = ShotPos
        Next
        ' After the loop p1 holds the last mark, so the pink line runs from the last shot to where
        ' the player is now.
        If Holes(CurrentHole).MarkCount > 0 AndAlso Holes(CurrentHole).Score = 0 AndAlso Not Holes(CurrentHole).HitGreen Then
            'draw path from last mark to current position
            Img.DrawLine(New Pen(Color.Pink, 2), p1.X, p1.Y, Markpos.X, Markpos.Y)
        End If
        'Need to dispose of Brushes Etc else we get memory leaks
        GreenFill.Dispose()
        GreenEdge.Dispose()
        Img.Dispose()
        GreenLine = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' DrawYards relies on the distances stored above, so it must run after them.
        If LblFront.Visible Then DrawYards(Angle)
    End Sub

    Public Function PointDist(ByRef P1 As PointType, ByRef P2 As PointType) As Double
        'returns distance in metres betwen points
        If P1.Easting = 0 OrElse P2.Easting = 0 Then
            Return (1000 * Kms(P1.Lon, P1.Lat, P2.Lon, P2.Lat))
        End If
        Dim dx As Double = P1.Easting - P2.Easting
        Dim dy As Double = P1.Northing - P2.Northing
        If dy = 0 And dx = 0 Then Return 0
        ' Both paths multiply by 1000, the same factor applied to Kms, giving metres.
        Return (1000 * Math.Sqrt(dx * dx + dy * dy))
    End Function

    Public Sub DrawOnScreenYardage(ByVal g As Graphics, ByVal p As Point, ByVal dist As Double, ByVal col As Color, ByVal sizeIndex As Double, ByVal Offsetx As Integer, ByVal OffsetY As Integer)
        ' Font size is divided by ScreenYRatio so text keeps the same apparent size on scaled
        ' screens; for example sizeIndex 5 is drawn, sizeIndex 3 is skipped.
        If sizeIndex > 3 Then g.DrawString(DistStr(dist, False), New Font("Tahoma", CSng(sizeIndex / ScreenYRatio), FontStyle.Bold), New SolidBrush(col), p.X + Offsetx, p.Y + OffsetY)
    End Sub

    Public Sub DrawYards(ByVal Angle As Double)
        ' Distances over 1000 m show as whole kilometres (1400 gives "1 km"); shorter ones are
        ' converted to yards when IsYards is set, otherwise shown in metres.
        If BackDist > 1000 Then
            LblBack.Text = (BackDist * 0.001).ToString("0") & " km"
        Else
            If IsYards Then
                LblBack.Text = (BackDist * 1.0936133).ToString("0")
            Else
                LblBack.Text = BackDist.ToString("0")
            End If
        End If
        If MidDist > 1000 Then
            LblMid.Text = (MidDist * 0.001).ToString("0") & " km"
        Else
            If IsYards Then
                LblMid.Text = (MidDist * 1.0936133).ToString("0")
            Else
                LblMid.Text = MidDist.ToString("0")
            End If
        End If
        If FrontDist > 1000 Then
            LblFront.Text = (FrontDist * 0.001).ToString("0") & " km"
        Else
            If IsYards Then
                LblFront.Text = (FrontDist * 1.0936133).ToString("0")
            Else
                LblFront.Text = FrontDist.ToString("0")
            End If
        End If
        LblClubDist.Text = "Dist to F/M/B: " & LblFront.Text & "/" & LblMid.Text & "/" & LblBack.Text
        ' The high-visibility labels take the bare numbers before the prefixes below are added.
        LblHiVisBack.Text = LblBack.Text
        LblHiVisMid.Text = LblMid.Text
        LblHiVisFront.Text = LblFront.Text
        ' Portrait layout uses longer prefixes than landscape.
        If WasPortrait Then
            LblBack.Text = "Bck: " & LblBack.Text
            LblMid.Text = "Mid: " & LblMid.Text
            LblFront.Text = "Fr: " & LblFront.Text
        Else
            LblBack.Text = "B: " & LblBack.Text
            LblMid.Text = "M: " & LblMid.Text
            LblFront.Text = "F: " & LblFront.Text
        End If
    End Sub

    ''' <summary>
    ''' Moves What by one full turn when it is more than π away from comparewith, so a linear blend
    ''' between the two angles takes the short way round; for example What −3.0 with comparewith 3.0
    ''' becomes about 3.283.
    ''' </summary>
    Public Function CheckTheta(ByVal What As Double, ByVal comparewith As Double) As Double
        If Math.Abs(comparewith - What) > Math.PI Then
            If comparewith >= 0 Then
                What += 2 * Math.PI
            Else : What -= 2 * Math.PI
            End If
        End If
        Return What
    End Function

    Private Sub FlyoverTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles FlyOverTimer.Tick

        Dim InitTheta, TargTheta As Double
        ' The timer is stopped while the frame draws and only restarted at the end, so ticks
        ' cannot overlap.
        FlyOverTimer.Enabled = False
        FlyOverTimer.Interval = 5

        ' On par 4 and longer holes with no marks yet, the fly-over pauses once for 2.5 s as Range
        ' comes within 30 of the drive point; DoFlyOver sets FlyoverPaused up front when CBXPause
        ' index 1 is chosen, which skips this pause.
        If Holes(CurrentHole).MarkCount = 0 AndAlso Holes(CurrentHole).Par > 3 AndAlso Range < Holes(CurrentHole).Drive.R + 30 Then
            If Not FlyoverPaused Then
                FlyoverPaused = True
                FlyOverTimer.Interval = 2500
            End If
        End If
        ' Each tick moves the view closer by an amount set by CBXSpeed, with larger steps in 2D.
        If Is3D Then
            If CBXSpeed.SelectedIndex = 0 Then
                Range -= 8 * ScreenYRatio
            ElseIf CBXSpeed.SelectedIndex = 2 Then
                Range -= 3 * ScreenYRatio
            Else
                Range -= 5 * ScreenYRatio
            End If
        Else
            If CBXSpeed.SelectedIndex = 0 Then
                Range -= 15 * ScreenYRatio
            ElseIf CBXSpeed.SelectedIndex = 2 Then
                Range -= 6 * ScreenYRatio
            Else
                Range -= 10 * ScreenYRatio
            End If
        End If
        Dim MinRange As Integer = 20
        If Not Is3D Then MinRange = 10
        ' Reaching the minimum range sets FlyOverPart to 3, which stops the timer below; the final
        ' frame still draws.
        If Range < MinRange Then
            FlyOverPart = 3
            Range = MinRange
        End If

        'Here is where we adjust the angle to correspond with the distance from the Tee
        'We'll work out the difference angle when the range is somewhere between the tee and the Green
        If Holes(CurrentHole).Par = 3 Then
            ' On a par 3 the angle slides from the tee's Theta towards the target as Range falls;
            ' when Range is half the tee's R, f is 0.5 and the view points midway between them.
            Dim f As Double = Math.Min(Range / Holes(CurrentHole).Tee.R, 1)
            ' Once the player is more than 50 from the green, the fly-over ends facing along the
            ' player's own line instead of the tee line.
            If MyPoint.R > 50 Then
                TargTheta = MyPoint.Theta
            Else
                TargTheta = Holes(CurrentHole).Tee.Theta
            End If
            TargTheta = CheckTheta(TargTheta, Holes(CurrentHole).Tee.Theta)
            InitTheta = Holes(CurrentHole).Tee.Theta * f + TargTheta * (1 - f)
        Else 'goes through Drive, so can just use Drive Theta as minimum
            If Range < Holes(CurrentHole).Drive.R Then
                Dim f As Double = Math.Min(Range / Holes(CurrentHole).Drive.R, 1)
                If MyPoint.R > 50 Then
                    TargTheta = MyPoint.Theta
                Else
                    TargTheta = Holes(CurrentHole).Drive.Theta
                End If
                TargTheta = CheckTheta(TargTheta, Holes(CurrentHole).Drive.Theta)
                InitTheta = Holes(CurrentHole).Drive.Theta * f + TargTheta * (1 - f)
            Else
                ' Between tee and drive the blend runs from the tee's Theta at Range = Tee.R to
                ' the drive's Theta at Range = Drive.R.
                Dim f As Double = Math.Min((Range - Holes(CurrentHole).Drive.R) / (Holes(CurrentHole).Tee.R - Holes(CurrentHole).Drive.R), 1)
                TargTheta = CheckTheta(Holes(CurrentHole).Drive.Theta, Holes(CurrentHole).Tee.Theta)
                InitTheta = Holes(CurrentHole).Tee.Theta * f + TargTheta * (1 - f)
            End If
        End If
        ' DrawHole adds this to every Theta, which turns InitTheta into π/2.
        ViewAngle = Math.PI / 2 - InitTheta
        'Fix buttons
        If Is3D Then
            Btn3D.Image = ImageList24.Images(10)
            ' The button image changes once the fly-over reaches its closest range.
            If Range <= MinRange Then Btn3D.Image = ImageList24.Images(9)
        Else
            Btn2D.Image = ImageList24.Images(13)
            If Range <= MinRange Then Btn2D.Image = ImageList24.Images(12)
        End If
        If LoadedCourse Then DrawHole(CurrentHole, ViewAngle)
        ' The timer restarts only while StillRunning is set and the fly-over has not reached part
        ' 3.
        FlyOverTimer.Enabled = StillRunning And FlyOverPart < 3
    End Sub

    Public Sub DoFlyOver()
        FlyOverRotate = 0
        FlyOverPart = 1 'start at Tee
        FlyoverPaused = CBXPause.SelectedIndex = 1
        If Is3D Then
            ' The 3D view starts 50 beyond the tee so the tee itself is in front of the eye point.
            Range = Holes(CurrentHole).Tee.R + 50
        Else
            Range = Holes(CurrentHole).Tee.R
        End If
        FlyOverTimer.Interval = 5
        FlyoverTimer.Enabled = True
    End Sub

    Public Function DistStr(ByVal Distm As Double, ByVal IncUnits As Boolean) As String
        If IsYards And IncUnits Then Return (Distm * 1.0936133).ToString("0") & " yds"
        If IsYards Then Return (Distm * 1.0936133).ToString("0")
        If IncUnits Then Return Distm.ToString("0") & " m"
        Return Distm.ToString("0")
    End Function

    Public Sub ShowHole()
        ' A hole with par 0 or less is treated as not playable and the previous hole is shown
        ' instead, except on hole 1.
        If Holes(CurrentHole).Par <= 0 AndAlso CurrentHole > 1 Then CurrentHole -= 1
        ' Each showing of a hole puts the player back on the tee before the buttons and fly-over
        ' use MyPoint.
        MyPoint = Holes(CurrentHole).Tee
        If shots.IsScattered Then shots.HideScorePanels()
        ' The button text follows the hole state: "Finished" on hole 18 once the green is hit,
        ' "Next Hole" after hitting the green, when CBXRecord index 0 is selected, or after a
        ' putt, and "Mark Shot" otherwise.
        If Holes(CurrentHole).HitGreen And CurrentHole = 18 Then
            BtnMark.Text = "Finished"
        ElseIf Holes(CurrentHole).HitGreen OrElse CBXRecord.SelectedIndex = 0 OrElse (Holes(CurrentHole).MarkCount > 0 AndAlso Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Club = "Putt") Then
            BtnMark.Text = "Next Hole"
        Else
            BtnMark.Text = "Mark Shot"
        End If
        BtnMark2.Text = BtnMark.Text
        ShowScorePanel()
        ' A hole with a score hides both mark buttons and shows the shot panels instead of the
        ' score panel.
        BtnMark.Visible = Holes(CurrentHole).Score = 0
        BtnMark2.Visible = BtnMark.Visible
        If Holes(CurrentHole).Score > 0 Then
            PanelScore.Hide()
            shots.ShowScorePanels()
        End If
        BtnRight2.Visible = CurrentHole < 18
        BtnLeft2.Visible = CurrentHole > 1
        BtnLeft.Visible = CurrentHole > 1
        BtnRight.Visible = CurrentHole < 18
        If WasPortrait Then
            LblHole.Text = CurrentHole.ToString & ": " & DistStr(Holes(CurrentHole).Dist, True) & " (" & Holes(CurrentHole).Par.ToString & ")"
        Else
            LblHole.Text = CurrentHole.ToString & ": " & DistStr(Holes(CurrentHole).Dist, True) & vbNewLine & "Par:" & Holes(CurrentHole).Par.ToString
        End If
        DoFlyOver()
    End Sub

    Private Sub Btn2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn2D.Click, Btn3D.Click
        Btn2D.Tag = 0
        Btn3D.Tag = 0
        ' Both buttons share this handler; the clicked one gets Tag 1, which offsets its image
        ' index by one to show it as selected.
        CType(sender, PictureBox).Tag = 1
        Btn3D.Image = ImageList24.Images(8 + Btn3D.Tag)
        Btn2D.Image = ImageList24.Images(11 + Btn2D.Tag)
        If sender Is Btn3D Then
            Is3D = True
        Else
            Is3D = False
        End If
        ' Switching mode restarts the fly-over from the tee with the new starting range.
        DoFlyOver()
    End Sub

    Public Sub DoSatPanels(ByVal Words() As String, ByVal P1 As Panel, ByVal p2 As Panel, ByVal p3 As Panel, ByVal p4 As Panel, Optional ByVal ResetAll As Boolean = False)
    End Sub

    Public Sub TidyGPSPanel(ByVal P1 As Panel, ByVal SatName As String)
    End Sub

    Public Sub ShowRegHole3()
        If MessageBox.Show("You are currently using the free demo version, which is limited to the first 3 holes." & vbNewLine & vbNewLine & "Would you like to see purchase information?", "GarleLia 2.0 demo", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            RegBtns(LblBuy, Nothing)
        End If
    End Sub

    Private Sub GPSSlide(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
