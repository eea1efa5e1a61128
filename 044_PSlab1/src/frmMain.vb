' Declares the main window's controls as form fields: a menu strip and a tool strip with command
' items, file and print dialogs, a print document, a tooltip, and panels holding text boxes,
' labels and a check box. Every field is declared WithEvents, so a method of the class can attach
' to that control's events with a Handles clause. Every field is Friend, so other code in the same
' assembly can reach it. Option Strict Off allows late binding and implicit narrowing conversions
' throughout the class.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Math

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
#Region " Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' The menu strip and its items only show commands. Clicking an item runs nothing unless some
	''' method names that item's Click event in a Handles clause.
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
	''' Tool strip buttons raise their own Click events, separate from the menu items above. Any
	''' behaviour a button and a menu item share has to be wired to each event.
	''' </summary>
	Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
	Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
	''' <summary>
	''' A ToolStripComboBox wraps a ComboBox, and changes to its selection arrive through
	''' SelectedIndexChanged.
	''' </summary>
	Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
	Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
	Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents PanelResult As System.Windows.Forms.Panel
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' Printing works through events. Calling Print on this document raises PrintPage once per page
	''' until the handler sets HasMorePages to False.
	''' </summary>
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents lblWarning As System.Windows.Forms.Label
	Friend WithEvents chkHoko As System.Windows.Forms.CheckBox
	''' <summary>
	''' Text box contents are strings. Under Option Strict Off they convert to numbers implicitly,
	''' and text that is not numeric throws InvalidCastException at that conversion.
	''' </summary>
	Friend WithEvents txtDatf17 As System.Windows.Forms.TextBox
	Friend WithEvents LabelLx As System.Windows.Forms.Label
	Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents LabelLy As System.Windows.Forms.Label
#End Region 
End Class
