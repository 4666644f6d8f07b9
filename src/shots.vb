''' <summary>
''' Builds twelve clickable shot panels on the main form and slides them between a resting position
''' and a stacked position that lists the current hole's recorded shots. CreateShotPanels must run
''' first, because the other routines index ShotPanels(1) to ShotPanels(12) and read each panel's
''' Outerpanel. ShowScorePanels fills the labels from the hole's marks and raises the panels,
''' HideScorePanels lowers them again, and UpdateCurrentScorePanel rewrites only the latest mark's
''' label. IsMoving blocks re-entry while DoEvents lets other events run mid-animation, and
''' IsScattered records which position was last reached.
''' </summary>
Module shots
    ''' <summary>
    ''' Only indexes 1 to 12 are filled, so shot number i maps straight to ShotPanels(i) and index 0
    ''' stays Nothing.
    ''' </summary>
    Public ShotPanels(12) AS shotpanel
    Public IsScattered As Boolean = False
    Public IsMoving As Boolean = False

    ''' <summary>
    ''' Numbered as GetLieStr numbers lies.
    ''' </summary>
    Public Enum LieType
        Fairway = 2
        Green = 7
    End Enum

    Sub CreateShotPanels()
        For i As Integer = 1 To 12
            ShotPanels(i) = New shotpanel
            With ShotPanels(i)
                .Outerpanel = New Panel
                .Outerpanel.BackColor = Color.Black
                .Outerpanel.Size = New Size(CInt(180 * frmmain.ScreenXRatio), CInt(20 * frmmain.ScreenYRatio))
                .innerpanel = New Panel
                .innerpanel.BackColor = Color.PaleTurquoise
                ' Insetting the inner panel by one pixel on each side leaves the black outer panel
                ' visible as a one-pixel border.
                .innerpanel.Bounds = New Rectangle(1, 1, .Outerpanel.Width - 2, .Outerpanel.Height - 2)
                .shotlabel = New Label
                .shotlabel.Dock = DockStyle.Fill
                .clublabel = New Label
                .clublabel.Dock = DockStyle.Right
                .clublabel.AutoSize = True
                .innerpanel.Controls.Add(.shotlabel)
                .innerpanel.Controls.Add(.clublabel)
                .Outerpanel.Controls.Add(.innerpanel)
                ' Every nested control gets the same handler, so a click anywhere on the panel,
                ' label included, reaches that panel's ShotPanel_Click.
                For Each Part As Control In New Control() {.Outerpanel, .innerpanel, .shotlabel, .clublabel}
                    AddHandler Part.Click, AddressOf ShotPanels(i).ShotPanel_Click
                Next
                frmmain.Controls.Add(.Outerpanel)
                .Outerpanel.BringToFront()
                .SetIndex(i)
            End With
        Next
    End Sub
   
    Function GetLieStr(ByVal LieIndex As Integer) As String
        If LieIndex = 1 Then Return "Tee"
        If LieIndex = 2 Then Return "Fairway"
        If LieIndex = 3 Then Return "Rough"
        If LieIndex = 4 Then Return "H Rough"
        If LieIndex = 5 Then Return "Bunker"
        If LieIndex = 6 Then Return "Fringe"
        If LieIndex = 7 Then Return "Green"
        Return "?"
    End Function

    ''' <summary>
    ''' Shortens a two-word club to its first initial plus the second word, e.g. "Pitching Wedge"
    ''' becomes "P Wedge". A string with no space, or whose only space is at position 0, comes back
    ''' unchanged, and words after the second are dropped.
    ''' </summary>
    Function GetShortClub(ByVal ClubStr As String) As String
        If ClubStr.IndexOf(" "c) > 0 Then
            Dim ClubWords() As String = ClubStr.Split(New Char() {" "c})
            Return ClubWords(0).Substring(0, 1) & " " & ClubWords(1)
        Else
            Return ClubStr
        End If
    End Function

    ''' <summary>
    ''' Nothing happens when the hole has no marks. The latest mark has no following mark, so its
    ''' distance is measured to MyPoint, the current position, and putts show no distance.
    ''' </summary>
    Sub UpdateCurrentScorePanel()
        If (frmmain.Holes(frmmain.CurrentHole).MarkCount > 0) Then
            Dim i As Integer
            Dim Dist As Double
            i = frmmain.Holes(frmmain.CurrentHole).MarkCount
            Dist = frmmain.PointDist(frmmain.Holes(frmmain.CurrentHole).Marks(i).point,
                                     frmmain.MyPoint)
            If (frmmain.Holes(frmmain.CurrentHole).Marks(i).Club = "Putt") Then
                ShotPanels(i).shotlabel.Text =
              i.ToString & ": " & "Putt"
            Else
                ShotPanels(i).shotlabel.Text =
                i.ToString & ": " & GetShortClub(frmmain.Holes(frmmain.CurrentHole).Marks(i).Club) & " " & frmmain.DistStr(Dist, True) & " (" &
                 GetLieStr(frmmain.Holes(frmmain.CurrentHole).Marks(i).Lie) & ")"
            End If

        End If
    End Sub

    Sub ShowScorePanels()
        If (IsMoving) Then Exit Sub
        IsMoving = True
        For i As Integer = 1 To 12
            ' Index counts back from the newest mark, so the newest sits lowest on screen. With
            ' MarkCount 3, panel 3 gets Index 1 and panel 1 gets Index 3, and each step up adds
            ' one panel height plus a scaled 5-pixel gap.
            Dim Index As Integer = 1 + frmmain.Holes(frmmain.CurrentHole).MarkCount - i
            ShotPanels(i).ScatterY = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - (Index) * (ShotPanels(i).Outerpanel.Height + (5 * frmmain.ScreenYRatio))
            ' Every panel is first placed at its resting NormalY so the slide always starts from
            ' the same point.
            ShotPanels(i).Outerpanel.Left = ShotPanels(i).ScatterX
            ShotPanels(i).Outerpanel.Top = ShotPanels(i).NormalY
            
            If (i <= frmmain.Holes(frmmain.CurrentHole).MarkCount) AndAlso (frmmain.Holes(frmmain.CurrentHole).Marks(i).Club <> "Putt") Then
                Dim d As Double

                ' A shot's distance runs from its mark to the next mark, or to MyPoint for the
                ' latest mark.
                If (i < frmmain.Holes(frmmain.CurrentHole).MarkCount) Then
                    d = frmmain.PointDist(frmmain.Holes(frmmain.CurrentHole).Marks(i).point, _
                                                             frmmain.Holes(frmmain.CurrentHole).Marks(i + 1).point)
                Else
                    d = frmmain.PointDist(frmmain.Holes(frmmain.CurrentHole).Marks(i).point, _
                                                             frmmain.MyPoint)
                End If

                ShotPanels(i).shotlabel.Text = _
                  i.ToString & ": " & GetShortClub(frmmain.Holes(frmmain.CurrentHole).Marks(i).Club) & " " & frmmain.DistStr(d, True) & " (" & _
                  GetLieStr(frmmain.Holes(frmmain.CurrentHole).Marks(i).Lie) & ")"
                ShotPanels(i).Outerpanel.Visible = True
            ElseIf (i <= frmmain.Holes(frmmain.CurrentHole).MarkCount AndAlso frmmain.Holes(frmmain.CurrentHole).Marks(i).Club = "Putt") _
            OrElse (i <= frmmain.Holes(frmmain.CurrentHole).Score) Then
                'put label code

                If (frmmain.Holes(frmmain.CurrentHole).Score = 0) OrElse (frmmain.Holes(frmmain.CurrentHole).MarkCount = frmmain.Holes(frmmain.CurrentHole).Score) Then
                    ' When Score is zero or equals MarkCount, the label shows just the stroke
                    ' number. Otherwise it shows a range ending at Score, e.g. stroke 4 of a score
                    ' of 5 reads "4-5: Putt".
                    ShotPanels(i).shotlabel.Text = i.ToString & ": Putt"
                Else
                    ShotPanels(i).shotlabel.Text = i.ToString & "-" & frmmain.Holes(frmmain.CurrentHole).Score.ToString & ": Putt"
                End If
                ShotPanels(i).Outerpanel.Visible = True

                'put label code
            Else
                ShotPanels(i).Outerpanel.Visible = False
            End If
        Next

        ' Lets the new texts and visibility paint before any panel starts moving.
        System.Windows.Forms.Application.DoEvents()

        ' Raises the panels from the newest mark down to the first, 10 scaled pixels per step. The
        ' final assignment snaps each one exactly onto ScatterY, since the last step can
        ' overshoot.
        For i As Integer = frmmain.Holes(frmmain.CurrentHole).MarkCount To 1 Step -1
            While (ShotPanels(i).Outerpanel.Top > ShotPanels(i).ScatterY)
                ShotPanels(i).Outerpanel.Top -= (10 * frmmain.ScreenXRatio)
                System.Windows.Forms.Application.DoEvents()
            End While
            ShotPanels(i).Outerpanel.Top = ShotPanels(i).ScatterY
        Next
        IsScattered = True
        IsMoving = False
    End Sub

    Sub HideScorePanels()
        If (IsMoving) Then Exit Sub
        IsMoving = True
        For i As Int16 = 1 To 12
            ' Hidden panels are skipped, so only the shots that were shown slide back down.
            If ShotPanels(i).Outerpanel.Visible Then
                While (ShotPanels(i).Outerpanel.Top < ShotPanels(i).NormalY)
                    ShotPanels(i).Outerpanel.Top += (10 * frmmain.ScreenXRatio)
                    System.Windows.Forms.Application.DoEvents()
                End While
                ShotPanels(i).Outerpanel.Top = ShotPanels(i).NormalY
            End If
        Next
        IsScattered = False
        IsMoving = False
    End Sub
End Module
