' Declares the main form's controls as fields: a menu bar, a toolbar, file and print dialogs, a
' print document, an image list, and the labels, text box, check boxes and combo box on the first
' tab page. Each field is declared WithEvents, so any method in the class with a Handles clause
' naming a field receives that control's events. Assigning a new object to one of these fields
' moves those handlers from the old object to the new one.
Imports System.Drawing.Imaging
Imports System.Drawing.Graphics
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblThisData As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A ToolStripComboBox wraps an ordinary ComboBox, which its ComboBox property exposes for
    ''' settings the wrapper does not surface.
    ''' </summary>
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' One ToolTip component can hold tip text for many controls, each set through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Both file dialogs report the user's choice through the DialogResult from ShowDialog, and the
    ''' chosen path through FileName.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Printing raises PrintPage once per page, and another page follows only while the handler
    ''' sets HasMorePages to True. A Handles clause on this field is how such a handler attaches.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A PrintDialog applies its settings to whatever PrintDocument its Document property points
    ''' at.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Images in an ImageList are read back by index or key, so the order in which they are added
    ''' matters to any code that uses indexes.
    ''' </summary>
    Friend WithEvents ImgHifuku As System.Windows.Forms.ImageList
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents chkSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkShape As System.Windows.Forms.CheckBox
    Friend WithEvents cboMem1 As System.Windows.Forms.ComboBox
End Class
