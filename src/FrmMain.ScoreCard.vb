' Renders an 18-hole scorecard into a fresh bitmap assigned to the ScoreCard picture. When the
' primary screen is taller than it is wide it draws a tall two-column grid, otherwise a wide
' two-band grid. Per-hole distance, par and score come from the Holes array at indices 1 to 18,
' and the nine- and eighteen-hole totals come from GetTotalScore and DistStr. The same call sizes
' PanelStats to cover the card and sets whether it shows, so one method switches between the
' scorecard and stats views. DoAnalysis runs after every redraw, whichever view is shown.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Draw routines "
    ''' <summary>
    ''' Redraws the whole card on each call; IsStats True shows the stats panel over it and False
    ''' hides it, so callers toggle views by calling again with the other value.
    ''' </summary>
    Public Sub DrawScoreCard(Optional ByVal IsStats As Boolean = False)
        CBXScoreFix.Hide()
        Me.PanelStats.Visible = IsStats
        ' BringToFront keeps the panel above the picture it overlaps.
        If Me.PanelStats.Visible = True Then Me.PanelStats.BringToFront()

        ' The button names the view it will switch to, not the one now showing.
        If Me.PanelStats.Visible = True Then
            BtnStats.Text = "Scorecard"
        Else

            BtnStats.Text = "Stats/Analysis"
        End If

        Dim SBB, SBR As SolidBrush
        Dim TotDist As Double
        Dim TotDist2 As Double
        Dim HeavyPen As Pen
        Dim Font2 As System.Drawing.Font
        ' These starting sizes matter only in the landscape branch, because the portrait branch
        ' recomputes both from the inset card area; ColWidth, the label column width there, is
        ' 1.85 cells.
        Dim CellHeight As Single = ScoreCard.Height / 10
        Dim CellWidth As Single = ScoreCard.Width / 12.5
        ' Inset is a Short, so the scaled margin is rounded to whole pixels.
        Dim Inset As Short = 5 * ScreenXRatio
        Dim ColWidth As Short = CellWidth * 1.85
        Dim CurY As Short

        ' Font2 is the bold face used for scores and score totals; Font1 is used for everything
        ' else.
        Dim Font1 As New System.Drawing.Font("Tahoma", 10, Drawing.FontStyle.Regular)
        Font2 = New System.Drawing.Font("Tahoma", 10, Drawing.FontStyle.Bold)
        Dim SFormat As New System.Drawing.StringFormat
        SFormat.LineAlignment = StringAlignment.Near

        ' Front-nine and back-nine distances are summed while their rows are drawn and reused for
        ' the total rows.
        TotDist = 0
        TotDist2 = 0
        SBB = New SolidBrush(Color.Black)
        ' SBR is a single brush whose Color is reset to each scored hole's colour before that
        ' hole's cell is filled.
        SBR = New SolidBrush(Color.Red)
        Dim UnitsTitle As String = "Yds"
        If IsYards = False Then
            UnitsTitle = "Mtrs"
        End If

        ' Disposing the previous bitmap before replacing it releases it on every redraw; the new
        ' bitmap takes the control's current size, so a redraw after a resize fits the card.
        If ScoreCard.Image IsNot Nothing Then ScoreCard.Image.Dispose()
        ScoreCard.Image = New Bitmap(ScoreCard.Width, ScoreCard.Height)
        Dim g As Graphics = System.Drawing.Graphics.FromImage(ScoreCard.Image)
        g.Clear(ScoreCard.BackColor)
        Dim BlackPen As New Pen(Color.Black, ScreenXRatio)

        ' Select Case True runs the first Case whose expression is True; the only test is
        ' orientation, so a square or wide screen uses the landscape layout.
        Select Case True
            Case Is = ((Screen.PrimaryScreen.Bounds.Height > Screen.PrimaryScreen.Bounds.Width))
                ' Portrait grid: row 0 holds headers, rows 1-9 hold holes 1-9 in columns 0-3 and
                ' holes 10-18 in columns 4-7, row 10 holds nine-hole totals and row 11
                ' eighteen-hole totals. For example, a 600 by 1200 card with Inset 5 gives cells
                ' of 73.75 by about 99.2.
                Dim Rows As Integer = 12
                CellHeight = (ScoreCard.Height - Inset * 2) / Rows
                CellWidth = (ScoreCard.Width - Inset * 2) / 8
                ' The DimGray rectangle is offset by five scaled pixels and then mostly covered by
                ' the WhiteSmoke one, leaving a drop shadow along the right and bottom edges.
                g.FillRectangle(New SolidBrush(Color.DimGray), Inset + CSng(5 * ScreenXRatio), Inset + CSng(5 * ScreenYRatio), ScoreCard.Width - Inset * 2, Rows * CellHeight)
                g.FillRectangle(New SolidBrush(Color.WhiteSmoke), Inset, Inset, ScoreCard.Width - Inset * 2, Rows * CellHeight)
                SFormat.Alignment = StringAlignment.Center
                SFormat.LineAlignment = StringAlignment.Center
                g.DrawString("No", Font1, SBB, New RectangleF(Inset, Inset, CellWidth, CellHeight), SFormat)
                g.DrawString(UnitsTitle, Font1, SBB, New RectangleF(Inset + (1 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                g.DrawString("Par", Font1, SBB, New RectangleF(Inset + (2 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                g.DrawString("Sc", Font1, SBB, New RectangleF(Inset + (3 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                g.DrawString("No", Font1, SBB, New RectangleF(Inset + (4 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                g.DrawString(UnitsTitle, Font1, SBB, New RectangleF(Inset + (5 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                g.DrawString("Par", Font1, SBB, New RectangleF(Inset + (6 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                g.DrawString("Sc", Font1, SBB, New RectangleF(Inset + (7 * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                For CurY = 1 To 9
                    g.DrawString(CurY.ToString, Font1, SBB, New RectangleF(Inset, Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    TotDist = TotDist + Holes(CurY).Dist
                    g.DrawString(DistStr(Holes(CurY).Dist, False), Font1, SBB, New RectangleF(Inset + (1 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    g.DrawString(Holes(CurY).Par.ToString, Font1, SBB, New RectangleF(Inset + (2 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    ' Only a positive score is filled and printed, and zero leaves the cell blank.
                    ' The fill is one pixel larger than the cell so it meets the grid lines drawn
                    ' over it later.
                    If Holes(CurY).Score > 0 Then
                        SBR.Color = GetHoleColor(CurY)
                        g.FillRectangle(SBR, Inset + (3 * CellWidth), Inset + (CurY * CellHeight), CellWidth + 1, CellHeight + 1)
                        g.DrawString(Holes(CurY).Score.ToString, Font2, SBB, New RectangleF(Inset + (3 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    End If
                    g.DrawString((CurY + 9).ToString, Font1, SBB, New RectangleF(Inset + (4 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    TotDist2 = TotDist2 + Holes(CurY + 9).Dist
                    g.DrawString(DistStr(Holes(CurY + 9).Dist, False), Font1, SBB, New RectangleF(Inset + (5 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    g.DrawString(Holes(CurY + 9).Par.ToString, Font1, SBB, New RectangleF(Inset + (6 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    If Holes(CurY + 9).Score > 0 Then
                        SBR.Color = GetHoleColor(CurY + 9)
                        g.FillRectangle(SBR, Inset + (7 * CellWidth), Inset + (CurY * CellHeight), CellWidth + 1, CellHeight + 1)
                        g.DrawString(Holes(CurY + 9).Score.ToString, Font2, SBB, New RectangleF(Inset + (7 * CellWidth), Inset + (CurY * CellHeight), CellWidth, CellHeight), SFormat)
                    End If
                Next

                ' Distance totals start half a cell into the number column and span 1.5 cells; the
                ' number-column divider stops above row 10, so this text is not crossed by a line.
                g.DrawString(DistStr(TotDist, False), Font1, SBB, New RectangleF(Inset + (0.5 * CellWidth), Inset + (10 * CellHeight), CellWidth * 1.5, CellHeight), SFormat)
                ' The True call is placed under the Par column and the False call under the score
                ' column, in bold.
                g.DrawString(GetTotalScore(True, 1, 9), Font1, SBB, New RectangleF(Inset + (2 * CellWidth), Inset + (10 * CellHeight), CellWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(False, 1, 9), Font2, SBB, New RectangleF(Inset + (3 * CellWidth), Inset + (10 * CellHeight), CellWidth, CellHeight), SFormat)
                g.DrawString(DistStr(TotDist2, False), Font1, SBB, New RectangleF(Inset + (4.5 * CellWidth), Inset + (10 * CellHeight), CellWidth * 1.5, CellHeight), SFormat)
                g.DrawString(GetTotalScore(True, 10, 18), Font1, SBB, New RectangleF(Inset + (6 * CellWidth), Inset + (10 * CellHeight), CellWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(False, 10, 18), Font2, SBB, New RectangleF(Inset + (7 * CellWidth), Inset + (10 * CellHeight), CellWidth, CellHeight), SFormat)
                ' Row 11 uses only the right half, and the left half stays empty because the
                ' dividers at columns 2 to 4 stop above it.
                g.DrawString(DistStr(TotDist + TotDist2, False), Font1, SBB, New RectangleF(Inset + (4.5 * CellWidth), Inset + (11 * CellHeight), CellWidth * 1.5, CellHeight), SFormat)
                g.DrawString(GetTotalScore(True, 1, 18), Font1, SBB, New RectangleF(Inset + (6 * CellWidth), Inset + (11 * CellHeight), CellWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(False, 1, 18), Font2, SBB, New RectangleF(Inset + (7 * CellWidth), Inset + (11 * CellHeight), CellWidth, CellHeight), SFormat)
                ' HeavyPen is one pixel wider than the grid pen and marks the border, the header
                ' edge, both totals rows and the split between the two nines.
                HeavyPen = New Pen(Color.Black, ScreenXRatio + 1)
                g.DrawRectangle(HeavyPen, Inset, Inset, ScoreCard.Width - Inset * 2, Rows * CellHeight)
                ' The stats panel is sized inside the card's border so that, when it is visible, it
                ' covers the scorecard.
                PanelStats.Bounds = New Rectangle(Inset + HeavyPen.Width, Inset + HeavyPen.Width, ScoreCard.Width - Inset * 2 - HeavyPen.Width * 2, Rows * CellHeight - HeavyPen.Width * 2)

                ' Grid lines are drawn after the score fills so the coloured cells keep their
                ' borders.
                For CurY = 0 To Rows
                    g.DrawLine(BlackPen, Inset, Inset + (CurY * CellHeight), ScoreCard.Width - Inset, Inset + (CurY * CellHeight))
                Next
                g.DrawLine(HeavyPen, Inset, Inset + (1 * CellHeight), ScoreCard.Width - Inset, Inset + (1 * CellHeight))
                g.DrawLine(HeavyPen, Inset, Inset + ((Rows - 2) * CellHeight), ScoreCard.Width - Inset, Inset + ((Rows - 2) * CellHeight))
                g.DrawLine(HeavyPen, Inset, Inset + ((Rows - 1) * CellHeight), ScoreCard.Width - Inset, Inset + ((Rows - 1) * CellHeight))
                ' The number-column dividers sit at 0.9 and 4.9 cells rather than 1 and 5, which
                ' narrows the number columns; they end at row 10 so the wide distance totals fit.
                g.DrawLine(BlackPen, Inset + (CellWidth * 0.9F), Inset, Inset + (CellWidth * 0.9F), Inset + ((Rows - 2) * CellHeight))
                g.DrawLine(BlackPen, Inset + (CellWidth * 2), Inset, Inset + (CellWidth * 2), Inset + ((Rows - 1) * CellHeight))
                g.DrawLine(BlackPen, Inset + (CellWidth * 3), Inset, Inset + (CellWidth * 3), Inset + ((Rows - 1) * CellHeight))
                g.DrawLine(HeavyPen, Inset + (CellWidth * 4), Inset, Inset + (CellWidth * 4), Inset + ((Rows - 1) * CellHeight))
                g.DrawLine(BlackPen, Inset + (CellWidth * 4.9F), Inset, Inset + (CellWidth * 4.9F), Inset + ((Rows - 2) * CellHeight))
                g.DrawLine(BlackPen, Inset + (CellWidth * 6), Inset, Inset + (CellWidth * 6), Inset + (Rows * CellHeight))
                g.DrawLine(BlackPen, Inset + (CellWidth * 7), Inset, Inset + (CellWidth * 7), Inset + (Rows * CellHeight))

            Case Else
                ' In landscape the panel covers the nine drawn rows inside the card's border, and
                ' the list view inside it is resized to match.
                PanelStats.Bounds = New Rectangle(Inset + BlackPen.Width + (ScreenXRatio * 2), Inset + BlackPen.Width + (ScreenYRatio * 2), ScoreCard.Width - (Inset * 2) - ScreenXRatio, (9 * CellHeight) - ScreenYRatio)
                LvStats.Width = PanelStats.Width - (4 * ScreenXRatio)
                ' Pending messages are processed so the list view's new width is in effect before
                ' its columns are sized from it.
                Application.DoEvents()
                ' Col1 takes a quarter of the list width, and the other three columns are each
                ' eight scaled pixels narrower.
                Col1.Width = LvStats.Width / 4
                Col2.Width = Col1.Width - (8 * ScreenXRatio)
                Col3.Width = Col2.Width
                Col4.Width = Col2.Width
                g.FillRectangle(New SolidBrush(Color.DimGray), Inset + CSng(5 * ScreenXRatio), Inset + CSng(5 * ScreenYRatio), ScoreCard.Width - Inset * 2, 9 * CellHeight)
                g.FillRectangle(New SolidBrush(Color.WhiteSmoke), Inset, Inset, ScoreCard.Width - Inset * 2, 9 * CellHeight)
                g.DrawRectangle(BlackPen, Inset, Inset, ScoreCard.Width - Inset * 2, 9 * CellHeight)
                ' Landscape grid: rows 0-3 hold holes 1-9 as hole, distance, par and score, row 4
                ' is a gap, and rows 5-8 hold holes 10-18. CellHeight stays one tenth of the card
                ' height, so the nine rows leave a margin below.
                For CurY = 0 To 9
                    g.DrawLine(BlackPen, Inset, Inset + (CurY * CellHeight), ScoreCard.Width - Inset, Inset + (CurY * CellHeight))
                Next
                ' Vertical lines are drawn in two runs, rows 0-3 and rows 5-8, so the gap row has
                ' no column dividers.
                g.DrawLine(BlackPen, Inset, Inset, Inset, Inset + (4 * CellHeight))
                g.DrawLine(BlackPen, Inset, Inset + (5 * CellHeight), Inset, Inset + (9 * CellHeight))
                ' Divider x positions start at ColWidth without adding Inset. On a 1000-pixel card
                ' CellWidth is 80 and ColWidth is 148, so the dividers run from 148 to 868 and the
                ' totals column spans 869 to 981, inside the right border at 995 when Inset is 5.
                For CurY = 0 To 9
                    g.DrawLine(BlackPen, ColWidth + (CurY * CellWidth), Inset, ColWidth + (CurY * CellWidth), Inset + (4 * CellHeight))
                    g.DrawLine(BlackPen, ColWidth + (CurY * CellWidth), Inset + (5 * CellHeight), ColWidth + (CurY * CellWidth), Inset + (9 * CellHeight))
                Next
                g.DrawLine(BlackPen, ScoreCard.Width - Inset, Inset, ScoreCard.Width - Inset, Inset + (4 * CellHeight))
                g.DrawLine(BlackPen, ScoreCard.Width - Inset, Inset + (5 * CellHeight), ScoreCard.Width - Inset, Inset + (9 * CellHeight))
                ' Row labels are right-aligned in the label column so they sit against the first
                ' hole column.
                SFormat.Alignment = StringAlignment.Far
                g.DrawString("Hole", Font1, SBB, New RectangleF(Inset + 1, Inset + 0, ColWidth - Inset - 2, CellHeight), SFormat)
                g.DrawString(UnitsTitle, Font1, SBB, New RectangleF(Inset + 1, Inset + (1 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)
                g.DrawString("Par", Font1, SBB, New RectangleF(Inset + 1, Inset + (2 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)
                g.DrawString("Score", Font1, SBB, New RectangleF(Inset + 1, Inset + (3 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)

                g.DrawString("Hole", Font1, SBB, New RectangleF(Inset + 1, Inset + (5 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)
                g.DrawString(UnitsTitle, Font1, SBB, New RectangleF(Inset + 1, Inset + (6 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)
                g.DrawString("Par", Font1, SBB, New RectangleF(Inset + 1, Inset + (7 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)
                g.DrawString("Score", Font1, SBB, New RectangleF(Inset + 1, Inset + (8 * CellHeight), ColWidth - Inset - 2, CellHeight), SFormat)

                SFormat.Alignment = StringAlignment.Center
                For CurY = 1 To 9
                    g.DrawString(CurY.ToString, Font1, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset, CellWidth, CellHeight), SFormat)
                    TotDist = TotDist + Holes(CurY).Dist
                    g.DrawString(DistStr(Holes(CurY).Dist, False), Font1, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (1 * CellHeight), CellWidth, CellHeight), SFormat)
                    g.DrawString(Holes(CurY).Par.ToString, Font1, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (2 * CellHeight), CellWidth, CellHeight), SFormat)
                    ' Here the fill is moved in by 2 and shrunk by 3 because the grid is already
                    ' drawn, so the fill stays inside the cell's lines.
                    If Holes(CurY).Score > 0 Then
                        SBR.Color = GetHoleColor(CurY)
                        g.FillRectangle(SBR, ColWidth + 2 + ((CurY - 1) * CellWidth), Inset + 2 + (3 * CellHeight), CellWidth - 3, CellHeight - 3)
                        g.DrawString(Holes(CurY).Score.ToString, Font2, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (3 * CellHeight), CellWidth, CellHeight), SFormat)
                    End If

                    g.DrawString((CurY + 9).ToString, Font1, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (5 * CellHeight), CellWidth, CellHeight), SFormat)
                    TotDist2 = TotDist2 + Holes(CurY + 9).Dist
                    g.DrawString(DistStr(Holes(CurY + 9).Dist, False), Font1, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (6 * CellHeight), CellWidth, CellHeight), SFormat)
                    g.DrawString(Holes(CurY + 9).Par.ToString, Font1, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (7 * CellHeight), CellWidth, CellHeight), SFormat)

                    If Holes(CurY + 9).Score > 0 Then
                        SBR.Color = GetHoleColor(CurY + 9)
                        g.FillRectangle(SBR, ColWidth + 2 + ((CurY - 1) * CellWidth), Inset + 2 + (8 * CellHeight), CellWidth - 3, CellHeight - 3)
                        g.DrawString(Holes(CurY + 9).Score.ToString, Font2, SBB, New RectangleF(ColWidth + 1 + ((CurY - 1) * CellWidth), Inset + (8 * CellHeight), CellWidth, CellHeight), SFormat _
                                     )
                    End If
                Next
                ' The totals column gets 1.4 cell widths; 1.85 for labels, 9 for holes and 1.4 for
                ' totals use 12.25 of the 12.5 widths the card was divided into.
                Dim TotalsWidth As Short = CellWidth * 1.4
                g.DrawString("Out", Font1, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (0 * CellHeight), TotalsWidth, CellHeight), SFormat)
                ' Landscape distance totals pass True to DistStr, where the portrait layout passes
                ' False.
                g.DrawString(DistStr(TotDist, True), Font1, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (1 * CellHeight), TotalsWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(True, 1, 9), Font1, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (2 * CellHeight), TotalsWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(False, 1, 9), Font2, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (3 * CellHeight), TotalsWidth, CellHeight), SFormat)

                g.DrawString("In", Font1, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (5 * CellHeight), TotalsWidth, CellHeight), SFormat)
                g.DrawString(DistStr(TotDist2, True), Font1, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (6 * CellHeight), TotalsWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(True, 10, 18), Font1, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (7 * CellHeight), TotalsWidth, CellHeight), SFormat)
                g.DrawString(GetTotalScore(False, 10, 18), Font2, SBB, New RectangleF(ColWidth + 1 + (9 * CellWidth), Inset + (8 * CellHeight), TotalsWidth, CellHeight), SFormat)


        End Select
        ' The Graphics only draws onto the bitmap, so disposing it leaves the finished image on
        ' ScoreCard.
        g.Dispose()
        ' The card may have been painted half drawn during DoEvents above.
        ScoreCard.Invalidate()
        ScoreCard.Show()
        ' DoAnalysis runs after every redraw, whether or not the stats panel is shown.
        DoAnalysis()

    End Sub
#End Region
End Class
