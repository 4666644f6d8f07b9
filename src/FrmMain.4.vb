Imports Microsoft.WindowsCE.Forms

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
End Class
