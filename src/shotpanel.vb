''' <summary>
''' Holds one shot display's panels, labels and two positions: a resting spot below the screen's
''' bottom edge and a stacked spot, with clicks hiding the score panels.
''' </summary>
Public Class shotpanel
    Public Outerpanel As Panel
    Public innerpanel As Panel
    Public shotlabel As Label
    Public clublabel As Label
    Public NormalX As Integer
    Public NormalY As Integer
    Public ScatterX As Integer
    Public ScatterY As Integer
    Public dx As Double
    Public dy As Double

    Public Sub ShotPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        shots.HideScorePanels()

    End Sub
    ''' <summary>
    ''' Sets the fields of entry i in shots.ShotPanels, and its Outerpanel must already be sized.
    ''' </summary>
    Public Sub SetIndex(ByVal i As Integer)
        shots.ShotPanels(i).NormalX = 20 * FrmMain.ScreenXRatio - shots.ShotPanels(i).Outerpanel.Width
        shots.ShotPanels(i).NormalY = Screen.PrimaryScreen.Bounds.Height + 5 + shots.ShotPanels(i).Outerpanel.Height
        shots.ShotPanels(i).ScatterX = 6 * FrmMain.ScreenXRatio
        ' Each lower i stacks one panel height plus gap higher, so i = 11 sits one step above the
        ' screen's bottom.
        shots.ShotPanels(i).ScatterY = Screen.PrimaryScreen.Bounds.Height - (12 - i) * (shots.ShotPanels(i).Outerpanel.Height + 5 * FrmMain.ScreenYRatio)
        shots.ShotPanels(i).Outerpanel.Left = shots.ShotPanels(i).NormalX
        shots.ShotPanels(i).Outerpanel.Top = shots.ShotPanels(i).NormalY
    End Sub
End Class
