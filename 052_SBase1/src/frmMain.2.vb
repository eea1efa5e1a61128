Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

End Class
