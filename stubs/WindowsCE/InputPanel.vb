' Stand-in for the handset's soft keyboard (Microsoft.WindowsCE.Forms.InputPanel). This machine
' has a real keyboard, so the panel only remembers whether it was asked to show.
Namespace Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Property Enabled As Boolean
    End Class
End Namespace
