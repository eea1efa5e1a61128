' Declares the controls of the main window: a menu strip with file, edit and run menus, a toolbar
' with file, print, navigation and calculation buttons and a title combo box, two file dialogs, a
' tooltip, and a result panel with many labels. Each field is Friend WithEvents, so handlers in
' this partial class can attach with Handles clauses, and other code in the assembly can reach the
' controls. Option Strict Off allows implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "ユーザインターフェイス設計部"


    ''' <summary>
    ''' A Handles clause that names a WithEvents field binds to whatever instance the field holds,
    ''' and assigning a new control to the field moves those handlers to it. Renaming a field breaks
    ''' every Handles clause that names it.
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
    ''' Several toolbar buttons have menu items with matching names, such as btnOpen and mnuOpen.
    ''' One method can serve both if both controls are listed in its Handles clause.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A ToolStripComboBox wraps a ComboBox and exposes Items and SelectedIndexChanged directly, so
    ''' code can use those without going through cboTitle.ComboBox.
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
    ''' The dialogs are kept as fields, so a FileName or Filter set before one ShowDialog call is
    ''' still set on the next call.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LinkSelectBar As System.Windows.Forms.LinkLabel
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    ''' <summary>
    ''' The numbered result labels are separate fields with no indexed access. Code that treats them
    ''' as a series must gather them into an array itself.
    ''' </summary>
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label

#End Region


End Class
