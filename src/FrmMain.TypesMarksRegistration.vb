Imports System.Globalization

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Structure SYSTEMTIME
        Public wYear As Int16
        Public wMonth As Int16
        Public wDayOfWeek As Int16
        Public wDay As Int16
        Public wHour As Int16
        Public wMinute As Int16
        Public wSecond As Int16
        Public wMilliseconds As Int16
    End Structure

    Public Structure PointType
        Dim Lon As Double
        Dim Lat As Double
        Dim Speed As Double
        Dim Northing As Double
        Dim Easting As Double
        Dim X As Double
        Dim Y As Double
        Dim R As Double
        Dim Theta As Double
        Dim Tag As Integer
    End Structure
    <StructLayout(LayoutKind.Sequential)> Class SYSTEM_POWER_STATUS_EX
        Public ACLineStatus As Byte
        Public BatteryFlag As Byte
        Public BatteryLifePercent As Byte
        Public Reserved1 As Byte
        Public BatteryLifeTime As Int32
        Public BatteryFullLifeTime As Int32
        Public Reserved2 As Byte
        Public BackupBatteryFlag As Byte
        Public BackupBatteryLifePercent As Byte
        Public Reserved3 As Byte
        Public BackupBatteryLifeTime As Int32
        Public BackupBatteryFullLifeTime As Int32
    End Class
    Structure MarkType
        Dim sTime As Date
        Dim Club As String
        Dim Lie As Integer
        Dim Point As PointType
    End Structure
    Structure TPath
        Dim PointCount As Integer
        Dim PathType As Integer
        Dim Points() As PointType
        Dim ClosestIndex As Integer
        Dim FillColor As Color
        Dim MaxFWDist As Double
        Dim MinFWDist As Double
        Dim MaxFWPoint As Double
        Dim MinFWPoint As Double
    End Structure
    Structure GreenType
        Dim PointCount As Integer
        Dim MaxDist As Double
        Dim MidPoint As PointType
        Dim LeftIndex As Int16
        Dim RightIndex As Int16
        Dim Points() As PointType
        Dim BottomLeft As PointType
        Dim TopRight As PointType
    End Structure
    Structure HoleType
        Dim Tee As PointType
        Dim Drive As PointType
        Dim Front As PointType
        Dim Mid As PointType
        Dim Back As PointType
        Dim HolePath As TPath
        Dim PathCount As Int16
        Dim Paths() As TPath
        Dim Par As Int16
        Dim Score As Int16
        Dim Dist As Double
        Dim MarkCount As Integer
        Dim Marks() As MarkType
        Dim HitGreen As Boolean
        Dim HasFairway As Boolean
    End Structure

    ''' <summary>
    ''' Handles taps on the score card only in portrait layout; a tap on a hole's score cell opens a
    ''' drop-down to correct that score. The card is read as a grid of 12 rows and 8 columns inside
    ''' an inset. For example, with a card 250 high and an inset of 5, each row is 20 high, and a
    ''' tap at Y = 50 gives 1 + Floor((50 - 25) / 20) = 2, so hole 2.
    ''' </summary>
    Private Sub ScoreCard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScoreCard.MouseDown
        CBXScoreFix.Hide()
        Dim Inset As Int16
        Dim Rows, HoleNo As Integer
        Dim RowHeight, ColumnWidth As Double

        If Screen.PrimaryScreen.Bounds.Height > Screen.PrimaryScreen.Bounds.Width Then

            Inset = 5 * ScreenXRatio
            Rows = 12
            RowHeight = (ScoreCard.Height - Inset * 2) / Rows
            ColumnWidth = (ScoreCard.Width - Inset * 2) / 8
            HoleNo = 1 + Math.Floor((e.Y - (Inset + RowHeight)) / RowHeight)

            ' Only the nine hole rows hold scores; the header and totals rows open nothing.
            If HoleNo < 1 Or HoleNo > 9 Then
                HoleNo = -1
            ElseIf e.X > Inset + 3 * ColumnWidth And e.X < Inset + 4 * ColumnWidth Then
                HoleNo = HoleNo + 0
            ElseIf e.X > Inset + 7 * ColumnWidth And e.X < Inset + 8 * ColumnWidth Then
                HoleNo = HoleNo + 9
            Else
                HoleNo = -1
            End If

            If HoleNo > 0 And HoleNo <= 18 Then
                CBXScoreFix.Tag = HoleNo
                ' The drop-down's item index is used directly as the score, so item n must stand
                ' for a score of n, and item 0 for no score yet.
                CBXScoreFix.SelectedIndex = Holes(HoleNo).Score
                If HoleNo > 9 Then
                    ' The drop-down is placed just left of the tapped column, at the same height
                    ' as the tap.
                    CBXScoreFix.Left = (Inset + 6.2 * ColumnWidth)
                Else
                    CBXScoreFix.Left = (Inset + 2.5 * ColumnWidth)
                End If
                CBXScoreFix.Top = e.Y
                CBXScoreFix.Show()
                CBXScoreFix.BringToFront()
                CBXScoreFix.Focus()
            End If


        End If


    End Sub
    ''' <summary>
    ''' Moves the demo position one step per call from LastDemoPos toward DemoPos, using DemoPos.Tag
    ''' as the step counter. At Tag 0 it returns LastDemoPos, at Tag 5 the midpoint, and from Tag 10
    ''' on it stays on DemoPos.
    ''' </summary>
    Public Sub GetCurrentDemoPos()
        If DemoPos.Tag > 10 Then
            MyPoint.Lat = DemoPos.Lat
            MyPoint.Lon = DemoPos.Lon
        Else
            Dim frac As Single
            frac = DemoPos.Tag / 10
            MyPoint.Lat = LastDemoPos.Lat * (1 - frac) + DemoPos.Lat * frac
            MyPoint.Lon = LastDemoPos.Lon * (1 - frac) + DemoPos.Lon * frac
        End If
        DemoPos.Tag = DemoPos.Tag + 1
    End Sub
    ''' <summary>
    ''' Picks the next demo target from how many shots have been marked on the current hole, and
    ''' resets Tag so GetCurrentDemoPos starts a new glide from the old target.
    ''' </summary>
    Public Sub GetNextDemoPos()
        LastDemoPos = DemoPos
        If Holes(CurrentHole).MarkCount = 0 Then
            ' Before the first shot both ends are the tee, so the glide stays still.
            DemoPos = Holes(CurrentHole).Tee
            LastDemoPos = DemoPos
        ElseIf Holes(CurrentHole).MarkCount = 1 Then
            ' Rnd() - 0.5 lies in [-0.5, 0.5), so this scatters the target up to 0.00025 degrees
            ' either way around the drive point. The later cases use a tighter scatter around the
            ' mid point: 0.0003 for a second shot on holes above par 3, and 0.0001 otherwise.
            DemoPos.Lat = Holes(CurrentHole).Drive.Lat + (Rnd() - 0.5) * 0.0005
            DemoPos.Lon = Holes(CurrentHole).Drive.Lon + (Rnd() - 0.5) * 0.0005
        ElseIf Holes(CurrentHole).MarkCount = 2 And Holes(CurrentHole).Par > 3 Then
            DemoPos.Lat = Holes(CurrentHole).Mid.Lat + (Rnd() - 0.5) * 0.0003
            DemoPos.Lon = Holes(CurrentHole).Mid.Lon + (Rnd() - 0.5) * 0.0003
        Else
            DemoPos.Lat = Holes(CurrentHole).Mid.Lat + (Rnd() - 0.5) * 0.0001
            DemoPos.Lon = Holes(CurrentHole).Mid.Lon + (Rnd() - 0.5) * 0.0001
        End If
        DemoPos.Tag = 0
    End Sub
    Public Sub PlayWav(ByVal m_filename As String)

    End Sub
    ''' <summary>
    ''' The panel shows the latest mark, with its short club name and the distance from where that
    ''' shot was played to the current position. It is hidden when no shot has been marked or when
    ''' the scattered score panels are in use.
    ''' </summary>
    Public Sub ShowScorePanel()
        PanelScore.Visible = Holes(CurrentHole).MarkCount > 0 And Not IsScattered
        If PanelScore.Visible Then
            LblScoreClub.Text = Holes(CurrentHole).MarkCount.ToString & ": " & GetShortClubName(Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Club)
            LblScoreDist.Text = DistStr(PointDist(MyPoint, Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Point), False)
            ' Distance is not shown after a putt.
            LblScoreDist.Visible = (Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Club <> "Putt")
        End If
        If IsScattered And Holes(CurrentHole).Score = 0 Then
            UpdateCurrentScorePanel()
        End If
    End Sub
    ''' <summary>
    ''' Records a shot at the current position on the current hole, then updates the panels and
    ''' saves all marks with WriteMarks.
    ''' </summary>
    Public Sub MarkPoint()
        If IsScattered Then
            HideScorePanels()
        End If
        With Holes(CurrentHole)
            ' The count is raised before the ReDim, so Marks runs from 1 to MarkCount and index 0
            ' is never filled.
            .MarkCount = .MarkCount + 1
        End With
        ' The round's start time is taken from the first shot marked on hole 1.
        If CurrentHole = 1 And Holes(CurrentHole).MarkCount = 1 Then RoundStart = Date.Now
        ReDim Preserve Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount)
        Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Point = MyPoint
        Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Club = LBMarkClubs.Text
        Holes(CurrentHole).Marks(Holes(CurrentHole).MarkCount).Lie = GetLie()
        Dim DoBox As Boolean
        DoBox = False
        ' A visible putt panel means the hole is being finished, so the main buttons change to
        ' move on to the next hole, or to finish after hole 18.
        If PanelPutt.Visible Then
            Holes(CurrentHole).HitGreen = True
            If CurrentHole = 18 Then
                BtnMark.Text = "Finished"
            Else
                BtnMark.Text = "Next Hole"
            End If
            BtnMark2.Text = BtnMark.Text
        Else
            If CHBDemo.Checked Then GetNextDemoPos()
            ' Only shots played from more than 40 in R trigger the fly-over; DoFlyOver runs after
            ' the panels are updated.
            DoBox = (MyPoint.R > 40)
        End If
        SlideMenuPanel(False, PanelMark, False)
        ShowScorePanel()
        If DoBox Then DoFlyOver()
        WriteMarks()
    End Sub
    ''' <summary>
    ''' Shared click handler for the marking flow. The checks are separate Ifs, not an ElseIf chain,
    ''' so each one tests the sender on its own.
    ''' </summary>
    Private Sub MarkBtns(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMark.Click, LBMarkClubs.SelectedIndexChanged, BtnMarkOK.Click, BtnMarkBack.Click, PanelScoreInner.Click, BtnEndHoleCancel.Click, BtnMark2.Click, LblScoreClub.Click, LblScoreDist.Click
        If sender Is BtnMark Or sender Is BtnMark2 Then
            ' Once the hole is being finished, the mark buttons open the end-of-hole panel instead
            ' of the club list.
            If BtnMark.Text = "Next Hole" Or BtnMark.Text = "Finished" Then
                SlideMenuPanel(True, PanelEndHole, False)
                PanelScoreBtns.Left = (PanelScoreBtns.Parent.Width - PanelScoreBtns.Width) / 2
            End If
        End If
        If (sender Is BtnMark Or sender Is BtnMark2) AndAlso CBXRecord.SelectedIndex = 1 AndAlso Not (BtnMark.Text = "Next Hole" Or BtnMark.Text = "Finished") Then
            PanelPutt.Hide()

            PanelMark.Height = ((PanelExtra.Height) - (4 * ScreenYRatio))

            ' The club list is rebuilt on each opening from the clubs ticked in LVClubs, with Chip
            ' and Putt always added last.
            LBMarkClubs.Items.Clear()
            For i As Integer = 0 To LVClubs.Items.Count - 1
                If LVClubs.Items(i).Checked Then LBMarkClubs.Items.Add(LVClubs.Items(i).Text)
            Next
            LBMarkClubs.Items.Add("Chip")
            LBMarkClubs.Items.Add("Putt")
            LBMarkClubs.Height = LblClubDist.Top - LBMarkClubs.Top - 5
            ' The list's height is capped so it is never taller than its items, using LblBat's
            ' height as the row height.
            If LBMarkClubs.Height > LBMarkClubs.Items.Count * LblBat.Height Then LBMarkClubs.Height = LBMarkClubs.Items.Count * LblBat.Height
            BtnMarkOK.Enabled = False
            ' The lie defaults to the first choice for the first shot of a hole and to the second
            ' choice after that.
            If Holes(CurrentHole).MarkCount = 0 Then
                RbtLie1.Checked = True
            Else
                RbtLie2.Checked = True
            End If
            SlideMenuPanel(True, PanelMark, False)
        End If
        If sender Is BtnMarkBack Then
            If PanelPutt.Visible Then
                PanelPutt.Hide()
            Else
                SlideMenuPanel(False, PanelMark, False)
            End If

        End If
        If sender Is LBMarkClubs Then
            BtnMarkOK.Enabled = (LBMarkClubs.SelectedIndex >= 0)
            ' Choosing Putt also selects the seventh lie, so the OK path below treats it as a
            ' putt.
            If LBMarkClubs.Text = "Putt" Then RbtLie7.Checked = True
        End If
        If sender Is BtnMarkOK Then
            If Not PanelPutt.Visible Then
                ' For a putt with CHBPuttMess ticked, the putt panel opens and the shot is marked
                ' at once. Otherwise the panel opens and the shot is marked on the next OK, which
                ' takes the outer Else branch because the panel is then visible.
                If LBMarkClubs.Text = "Putt" Or RbtLie7.Checked Then
                    If CHBPuttMess.Checked Then
                        PanelPutt.Show()
                        MarkPoint()
                    Else
                        PanelPutt.Show()
                        PanelPutt.BringToFront()
                    End If
                Else
                    MarkPoint()
                End If
            Else
                MarkPoint()
            End If

        End If
        If sender Is PanelScoreInner Or sender Is LblScoreClub Or sender Is LblScoreDist Then
            PanelScore.Hide()
            ShowScorePanels()
        End If
        If sender Is BtnEndHoleCancel Then
            SlideMenuPanel(False, PanelEndHole, False)
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 to 7 for the checked lie button; if none is checked the function ends with no
    ''' Return and so gives 0.
    ''' </summary>
    Public Function GetLie() As Integer
        If RbtLie1.Checked Then
            Return 1
        ElseIf RbtLie2.Checked Then
            Return 2
        ElseIf RbtLie3.Checked Then
            Return 3
        ElseIf RbtLie4.Checked Then
            Return 4
        ElseIf RbtLie5.Checked Then
            Return 5
        ElseIf RbtLie6.Checked Then
            Return 6
        ElseIf RbtLie7.Checked Then
            Return 7
        End If
    End Function
    ''' <summary>
    ''' Turns a club name into two characters. Two or more words give their first letters ("3 Wood"
    ''' gives "3W"), "Putt" gives "Pt", and a one-word name gives its first two characters ("Driver"
    ''' gives "Dr").
    ''' </summary>
    Public Function GetShortClubName(ByVal LongName As String) As String
        If LongName.IndexOf(" "c) > 0 Then
            Dim a() As String = LongName.Split(" ")
            Return a(0).Substring(0, 1) & a(1).Substring(0, 1)
        ElseIf LongName = "Putt" Then
            Return "Pt"
        ElseIf LongName = "" Then
            Return LongName
        Else
            Return LongName.Substring(0, 2)
        End If
    End Function
    ''' <summary>
    ''' Blends two colours channel by channel: frac 0 gives Col1 and frac 1 gives col2. For example,
    ''' red channels of 0 and 220 at frac 1/11 give 20. The result is fully opaque.
    ''' </summary>
    Public Function GetCol(ByVal Col1 As Color, ByVal col2 As Color, ByVal frac As Double) As Color
        Dim r1, r2, g1, g2, b1, b2 As Byte
        r1 = Col1.R
        g1 = Col1.G
        b1 = Col1.B
        r2 = col2.R
        g2 = col2.G
        b2 = col2.B
        Return Color.FromArgb(r2 * frac + r1 * (1 - frac), g2 * frac + g1 * (1 - frac), b2 * frac + b1 * (1 - frac))
    End Function
    ''' <summary>
    ''' Buttons 2 to 11 are shaded in equal steps of 1/11 between the colours of buttons 1 and 12,
    ''' so their colours follow the design-time colours of those two end buttons.
    ''' </summary>
    Public Sub SetupScoreButtonCols()
        BtnScore2.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 1 / 11)
        BtnScore3.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 2 / 11)
        BtnScore4.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 3 / 11)
        BtnScore5.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 4 / 11)
        BtnScore6.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 5 / 11)
        BtnScore7.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 6 / 11)
        BtnScore8.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 7 / 11)
        BtnScore9.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 8 / 11)
        BtnScore10.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 9 / 11)
        BtnScore11.BackColor = GetCol(BtnScore1.BackColor, BtnScore12.BackColor, 10 / 11)
    End Sub
    Private Sub BtnScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScore12.Click, BtnScore11.Click, BtnScore10.Click, BtnScore9.Click, BtnScore8.Click, BtnScore7.Click, BtnScore6.Click, BtnScore5.Click, BtnScore4.Click, BtnScore3.Click, BtnScore2.Click, BtnScore1.Click
        Dim n As Integer
        ' The score is read from the button's own caption, so each caption must be a whole number.
        n = CInt(CType(sender, Button).Text)
        Holes(CurrentHole).Score = n
        If CurrentHole < 18 Then
            ' The score card's OK button is labelled with the next hole, or just OK after hole 18.
            BtnScoreCardOK.Text = "Hole " & (CurrentHole + 1).ToString
        Else
            BtnScoreCardOK.Text = "OK"
        End If

        SlideMenuPanel(True, PanelScoreCard, False)
        DrawScoreCard(False)
    End Sub

    ''' <summary>
    ''' Sets IsReg by comparing the stored code with the code derived from SerialNo.
    ''' </summary>
    Public Sub GetRegInfo()
        Dim Code As String
        Code = GetRegVal("Code", "")
        IsReg = (Code = CorrectCode())
    End Sub
    Private Sub KeyboardBtns(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button3.Click, Button4.Click, Button2.Click, Button1.Click
        Dim Txt As String

        ' Typed text replaces any selected text; the new character is then appended to the end,
        ' not inserted at the caret.
        If EditCode.SelectionLength > 0 Then EditCode.Text = EditCode.Text.Remove(EditCode.SelectionStart, EditCode.SelectionLength)

        Txt = CType(sender, Button).Text
        EditCode.Text = EditCode.Text & Txt
        EditCode.SelectionStart = EditCode.Text.Length
        EditCode.Focus()

    End Sub
    Private Sub RegBtns(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegNext.Click, LblBuy.Click, BtnCode.Click, BtnReg2Back.Click, BtnReg3Done.Click, BtnReg3Back.Click, BtnRegDone.Click
        If sender Is BtnRegNext Then
            PanelReg.Hide()
            If RbtReg2.Checked Then
                PanelReg2.Show()
                PanelReg2.BringToFront()
            End If
            ' The first option shows the device serial number; the second opens the panel for
            ' entering a code.
            If RBTReg1.Checked Then
                LblReg3Code.Text = SerialNo
                PanelReg3.Show()
                PanelReg3.BringToFront()
            End If
        End If
        If sender Is BtnCode OrElse sender Is BtnRegDone Then
            ' A code that matches the one derived locally is stored directly. Otherwise only
            ' BtnCode checks the code online, while BtnRegDone does not.
            If EditCode.Text = CorrectCode() Then
                'OK
                SetRegVal("Code", CorrectCode())
                SetRegVal("Ver", "100")
            Else
                If sender Is BtnCode Then
                    LblCheck.Text = "Checking online..."
                    Application.DoEvents()
                    Dim Ret As String
                    Ret = GetHttpStr("http://www.vendor.example/pc2_mob.php?s=" & EditCode.Text & "&a=b")
                    If Ret.IndexOf("<Res>") >= 0 Then
                        Dim res() As String
                        ' The reply is split on ">", so with a reply beginning "<Res>OK" the
                        ' second piece starts with "OK" and the code is accepted.
                        res = Ret.Split(">")
                        If res(1).StartsWith("OK") Then
                            SetRegVal("Code", CorrectCode())
                            SetRegVal("Act", EditCode.Text)
                            SetRegVal("Ver", "100")
                            LblCheck.Text = "Code accepted!"
                        Else
                            LblCheck.Text = "Invalid code"
                        End If
                    Else
                        LblCheck.Text = "Error connecting"
                    End If
                End If
            End If
            ' The typed text is always stored. GetRegInfo then re-reads the stored code, so IsReg
            ' reflects what was actually written, because SetRegVal hides write errors.
            SetRegVal("Edit", EditCode.Text)
            GetRegInfo()
            If IsReg Then
                BtnCode.Hide()
                PanelKeyboard.Hide()
                BtnReg2Back.Hide()
                LblCodeGood.Show()
            End If
            If sender Is BtnRegDone Then
                PanelReg2.Hide()
            End If


        End If
        If sender Is BtnReg3Back Or sender Is BtnReg2Back Then
            PanelReg.Show()
            PanelReg.BringToFront()
            PanelReg3.Hide()
            PanelReg2.Hide()
        End If
        If sender Is BtnReg3Done Then
            PanelReg2.Show()
            PanelReg2.BringToFront()
            PanelReg3.Hide()
        End If
        If sender Is LblBuy Then
            Dim Curr As String
            Curr = "3"
            ' The currency parameter is 1 for a pound symbol, 2 for a euro symbol and 3 for
            ' anything else; it is sent with the serial number when the purchase page is opened.
            If RegionInfo.CurrentRegion.CurrencySymbol = "£" Then
                Curr = "1"
            End If
            If RegionInfo.CurrentRegion.CurrencySymbol = "€" Then
                Curr = "2"
            End If
            Try
                System.Diagnostics.Process.Start("iexplore.exe", "http://www.vendor.example/buy/index.php?d=" & SerialNo & "&c=" & Curr)
            Catch ex As Exception
                MessageBox.Show("It looks like you don't have internet access from this device, please visit the link on your computer")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Derives a six-character hex code from three two-character hex fields of SerialNo. Values
    ''' above 60 are lowered and others raised by a fixed amount per field. Each field is 0 to 255,
    ''' so both branches stay within a Byte, and each result is written as two uppercase hex digits.
    ''' </summary>
    Public Function CorrectCode() As String
        Dim n1, n2, n3 As Byte
        n1 = Val("&h" & SerialNo.Substring(0, 2))
        n2 = Val("&h" & SerialNo.Substring(2, 2))
        n3 = Val("&h" & SerialNo.Substring(3, 2))

        If n1 > 60 Then
            n1 = n1 - 27
        Else
            n1 = n1 + 27
        End If
        If n2 > 60 Then
            n2 = n2 - 44
        Else
            n2 = n2 + 44
        End If
        If n3 > 60 Then
            n3 = n3 - 53
        Else
            n3 = n3 + 53
        End If
        Return String.Format("{0:X2}", n1) & String.Format("{0:X2}", n2) & String.Format("{0:X2}", n3)

    End Function
    ''' <summary>
    ''' Sends a press and then a release of the same key code; the flag 2 on the second call marks
    ''' the key-up event.
    ''' </summary>
    Public Sub LockScreen()
        keybd_event(&H85, 0, 4, 0)
        keybd_event(&H85, 0, 2, 0)
    End Sub


End Class
