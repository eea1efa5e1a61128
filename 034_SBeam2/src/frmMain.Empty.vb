Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
End Class
