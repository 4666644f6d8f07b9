Namespace My
    ' The running form is FrmMain's default instance, which module shots reaches as frmmain.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.GarleLia.FrmMain
        End Sub
    End Class
End Namespace
