' Declares the form's menu bar, toolbar, file and print dialogs, and display control fields as one
' part of a partial class. Other parts of the class can refer to these fields by name. Each field
' is Friend and WithEvents, so code in the same assembly can reach it, and methods with Handles
' clauses can attach to its events. Option Strict Off permits late binding and implicit narrowing
' conversions in this file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves Handles-bound
    ''' handlers from the old control to the new one, and a field holding Nothing raises no events.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeforeData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNextData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopyData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSortData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPutData As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Toolbar buttons are separate objects from the menu items above, so a button and a menu item
    ''' with a matching name each raise their own events.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' The hosted ComboBox's list and selection are reached through the ComboBox property or the
    ''' item's forwarding members.
    ''' </summary>
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The file dialogs only return a chosen path through ShowDialog and FileName, and the caller
    ''' does the reading or writing.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PrintPage is raised once per page, and setting HasMorePages in that handler is what makes
    ''' printing continue to another page.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' PrintDialog throws on ShowDialog unless its Document or PrinterSettings has been set first.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Clicking the link text of a LinkLabel raises LinkClicked.
    ''' </summary>
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkHiBar As System.Windows.Forms.LinkLabel
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDatf12 As System.Windows.Forms.Label
#End Region

End Class
