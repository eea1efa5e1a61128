Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents so that handlers in this class can bind to it through a
    ''' Handles clause. Removing WithEvents from a field breaks every Handles clause that names it.
    ''' Assigning a new object to such a field moves those handlers from the old object to the new
    ''' one. Friend access lets any code in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' The constructor's only step is InitializeComponent, so each of these fields stays Nothing
    ''' until some code assigns it an object. A Handles clause binds to a field only once it holds
    ''' an object.
    ''' </summary>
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
    ''' ToolStrip1's buttons, labels and separators are ToolStripItems, not Controls. A loop over
    ''' the form's Controls collection never reaches them, so they must be reached through their own
    ''' fields or the strip's Items collection.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' cboTitle is a ToolStripComboBox, not a ComboBox. Code that needs ComboBox members must go
    ''' through its ComboBox property, so it cannot be handled interchangeably with cboMemb.
    ''' </summary>
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolTip is a component, not a control; its text is attached to each control separately
    ''' through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Both dialogs report the user's choice through the DialogResult returned by ShowDialog.
    ''' FileName should be read only after OK, because a cancelled dialog leaves it holding whatever
    ''' it held before.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel is a container, so hiding or moving PanelResult also hides or moves every control
    ''' placed inside it.
    ''' </summary>
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PrintDocument1 raises its page events only while printing or previewing, so handlers bound
    ''' to it run only inside those operations.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A PrintDialog applies the printer the user picks only to the PrinterSettings it is given,
    ''' for example through its Document property. Pointing it at a different PrintDocument leaves
    ''' PrintDocument1 printing to its own settings.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSection As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 when no item is selected. Code that indexes a list
    ''' with it must handle that case first.
    ''' </summary>
    Friend WithEvents cboMemb As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMM0 As System.Windows.Forms.Label
    Friend WithEvents LabelX03 As System.Windows.Forms.Label
    Friend WithEvents LabelX02 As System.Windows.Forms.Label
    Friend WithEvents LabelX01 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label45 through Label66 are 22 separate fields, not an array. Code cannot address them by
    ''' number and must name each one or gather them into an array first.
    ''' </summary>
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' These six labels run from lblResf0 to lblResf5. Filling them from a 0-based sequence means
    ''' pairing index 0 with lblResf0 up to index 5 with lblResf5, since no collection links them.
    ''' </summary>
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it replaces; the caller
    ''' that created the old image must release it.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because New runs nothing but InitializeComponent, any further setup has to happen after New
    ''' returns, for example in a Load handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The disposing flag is True on an explicit Dispose call and False from finalization. Only in
    ''' the True case is it correct to touch other managed objects such as components.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing when no component was registered with a container. AndAlso
            ' stops the test before Nothing is dereferenced.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running the base Dispose inside Finally releases the form's window handle and child
            ' controls even when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
