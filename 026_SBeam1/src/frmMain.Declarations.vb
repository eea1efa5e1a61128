Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " ïœDim * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * *"

#End Region


End Class
