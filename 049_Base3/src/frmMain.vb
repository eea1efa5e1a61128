Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' These controls are Friend, so any code in the same assembly can reach them directly. They
    ''' are WithEvents, so handlers in frmMain can attach through Handles clauses; dropping
    ''' WithEvents from a field breaks every Handles clause that names it at compile time.
    ''' </summary>
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like lblResf5 above, each lblResf label is a plain Label that the user cannot edit, so its
    ''' Text changes only when code assigns it.
    ''' </summary>
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage shows only after it is added to TabControl1.TabPages, and only the selected page
    ''' is visible, yet controls on a hidden page keep their values and can still be read from code.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageInp1 As System.Windows.Forms.TabPage
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPageInp2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Each ToolStripMenuItem raises Click when chosen, whether by mouse or through a shortcut key
    ''' assigned to it.
    ''' </summary>
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared WithEvents, so a PrintPage handler for print and preview can be bound to it with a
    ''' Handles clause.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' PrintDialog1 edits the PrinterSettings of whatever PrintDocument is assigned to its Document
    ''' property, so the printer the user picks reaches PrintDocument1 only through that link;
    ''' ShowDialog returns DialogResult.OK or DialogResult.Cancel.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' btnDuplicate.Click and mnuDuplicate.Click can both be listed in one Handles clause, so the
    ''' toolbar button and the menu item run the same code.
    ''' </summary>
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a click does, so any handler on this
    ''' or the other check boxes also runs while code loads values into them.
    ''' </summary>
    Friend WithEvents chkHenshin As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking a LinkLabel raises LinkClicked and does nothing else by itself; any navigation or
    ''' dialog must come from a handler.
    ''' </summary>
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is a String; with Option Strict Off it converts implicitly to a number, and text that
    ''' is not numeric, such as letters, raises InvalidCastException at that conversion.
    ''' </summary>
    Friend WithEvents txtGamma As System.Windows.Forms.TextBox
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, and assigning SelectedIndex or SelectedItem
    ''' from code raises SelectedIndexChanged just as a user pick would.
    ''' </summary>
    Friend WithEvents cboXY As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkWeight1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeight2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkFuchaku As System.Windows.Forms.CheckBox
    Friend WithEvents chkHook As System.Windows.Forms.CheckBox
    Friend WithEvents chkXY As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LabelTauA1 As System.Windows.Forms.Label
    Friend WithEvents LabelFa1 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' A PictureBox shows whatever Image is assigned to it, scaled according to SizeMode; assigning
    ''' Nothing clears the picture.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Items of cboBar1 and cboBar0 must be filled before SelectedIndex can point into them; an
    ''' index outside 0 to Items.Count - 1 raises ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBar0 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These are NumericUpDown controls despite the txt prefix. Their Value is a Decimal kept
    ''' between Minimum and Maximum, and setting it outside that range raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
#End Region
End Class
