<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' This is the container the designer uses for non-control components created with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Windows Forms designer rewrites the declarations in this region whenever the form is
    ''' edited in the designer, so hand changes here can be lost. WithEvents is what lets Handles
    ''' clauses bind to these controls. Assigning a different object to one of these fields moves
    ''' its handlers to the new object.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' A top-level ToolStripMenuItem shows its children through DropDownItems, and it raises its
    ''' own Click event when the user opens it. Any handler on it therefore runs before a child item
    ''' is chosen.
    ''' </summary>
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A separator only draws a dividing line. It raises no useful click, and it still counts as an
    ''' entry in the parent's DropDownItems, which shifts the index of every item after it.
    ''' </summary>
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
    ''' A ToolStripComboBox wraps a real ComboBox, reachable through its ComboBox property. Its
    ''' SelectedIndex is -1 while nothing is selected, so reading Items(SelectedIndex) then throws.
    ''' </summary>
    Friend WithEvents cboTitle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblDataNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnBefore As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPutData As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolTip is a component rather than a control, so it never appears in any Controls
    ''' collection. Tips are attached per control with SetToolTip, and a control with no tip set
    ''' shows nothing.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms. FileName holds the chosen
    ''' path after that, and it keeps the last value between calls unless code resets it.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Visible or Enabled on a Panel applies to every control placed inside it. Hiding the
    ''' panel hides its children without changing their own Visible values.
    ''' </summary>
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblResf0 through lblResf15 are separate fields, not an array. Any code that fills them by
    ''' number has to map each index to its field itself, and the highest index it may use is
    ''' A_LBL_RESF.
    ''' </summary>
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Printing is done in this document's PrintPage event, which is raised once per page after
    ''' Print is called. Setting e.HasMorePages to True requests another page, and leaving it False
    ''' ends the job.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The dialog applies the chosen printer to a PrintDocument only through its Document property.
    ''' Without that link, a confirmed choice has no effect on what PrintDocument1 prints.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox holds text, not a number. Its value must be parsed before use, and an empty or
    ''' non-numeric entry makes a direct conversion such as CDbl throw.
    ''' </summary>
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents LabelLb As System.Windows.Forms.Label
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chkJiju As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox in DropDownList style accepts only listed items, while the default DropDown style
    ''' also allows typed text that matches no item. In that case SelectedIndex stays -1 even though
    ''' Text is not empty.
    ''' </summary>
    Friend WithEvents cboBoltMat As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cboSteelMat As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cboBolt As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the txt prefix, this is a NumericUpDown. Its Value is a Decimal clamped to the range
    ''' Minimum to Maximum, so setting a value outside that range throws rather than being clipped.
    ''' </summary>
    Friend WithEvents txtDati30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons are mutually exclusive only within the same container. Placing radSup0 to
    ''' radSup2 in this panel lets them form one choice, separate from the buttons in the other
    ''' panels.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radSup2 As System.Windows.Forms.RadioButton
    Friend WithEvents radSup1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSup0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' radLoad10 and radLoad11 form their own exclusive pair here. Checking one of them unchecks
    ''' only the other, not any button in Panel2, Panel4 or Panel5.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radLoad11 As System.Windows.Forms.RadioButton
    Friend WithEvents radLoad10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents chkMasatsu As System.Windows.Forms.CheckBox
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents chkZakutsu2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZakutsu1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    ''' <summary>
    ''' radM0 and radM1 are a separate pair because they sit in this panel. Setting Checked to True
    ''' on one from code clears the other and raises CheckedChanged on both.
    ''' </summary>
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents radM1 As System.Windows.Forms.RadioButton
    Friend WithEvents radM0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PanelLoad3 As System.Windows.Forms.Panel
    Friend WithEvents lblLoad3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel reports clicks on its link through LinkClicked. Code listening only to Click
    ''' still runs, but it does not receive the LinkLabelLinkClickedEventArgs that identify which
    ''' link was hit.
    ''' </summary>
    Friend WithEvents LinkDelete3 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBoth3 As System.Windows.Forms.Label
    Friend WithEvents lblName3 As System.Windows.Forms.Label
    Friend WithEvents lblExp3 As System.Windows.Forms.Label
    Friend WithEvents LinkEdit3 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' lblInp23_0 to lblInp23_4 and lblInp13_0 to lblInp13_4 are ten individual fields, five per
    ''' prefix. Code that addresses them by number must map each index to its field by name.
    ''' </summary>
    Friend WithEvents lblInp23_3 As System.Windows.Forms.Label
    Friend WithEvents lblInp23_4 As System.Windows.Forms.Label
    Friend WithEvents lblInp23_2 As System.Windows.Forms.Label
    Friend WithEvents lblInp23_1 As System.Windows.Forms.Label
    Friend WithEvents lblInp23_0 As System.Windows.Forms.Label
    Friend WithEvents lblInp13_4 As System.Windows.Forms.Label
    Friend WithEvents lblInp13_3 As System.Windows.Forms.Label
    Friend WithEvents lblInp13_2 As System.Windows.Forms.Label
    Friend WithEvents lblInp13_1 As System.Windows.Forms.Label
    Friend WithEvents lblInp13_0 As System.Windows.Forms.Label
    Friend WithEvents picLoad3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' radLoad20 and radLoad21 are grouped by this panel, independently of radLoad10 and radLoad11.
    ''' The two load choices can therefore be set separately.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents radLoad21 As System.Windows.Forms.RadioButton
    Friend WithEvents radLoad20 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The toolbar button and mnuDuplicate are distinct objects. A single handler serves both only
    ''' if its Handles clause, or AddHandler, lists both of them.
    ''' </summary>
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' This and mnuName are separate menu items, each with its own handlers.
    ''' </summary>
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkFb As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' This LinkLabel raises LinkClicked like LinkDelete3 and LinkEdit3. It also has a Links
    ''' collection, so a click may carry a LinkData value set on the clicked link.
    ''' </summary>
    Friend WithEvents LinkAllMemb As System.Windows.Forms.LinkLabel
#End Region

    ''' <summary>
    ''' Integer fields start at 0 when the form is created, before any assignment runs.
    ''' </summary>
    Private Counter As Integer
    ''' <summary>
    ''' CurMode starts at 0 just as Counter does. Code that treats 0 as a real mode therefore sees
    ''' that mode before anything assigns it.
    ''' </summary>
    Private CurMode As Integer

    ''' <summary>
    ''' An array field declared without bounds is Nothing until ReDim or assignment. Calling .Length
    ''' on it or For Each over it before that throws NullReferenceException, while UBound raises an
    ''' error.
    ''' </summary>
    Private Data() As OneData

    ''' <summary>
    ''' String fields start as Nothing. Calling an instance method such as .Length or .Trim on this
    ''' field before it is assigned throws.
    ''' </summary>
    Private CurPath As String
    Private CurName As String
    ''' <summary>
    ''' Declared as Integer, not Boolean, so it starts at 0. Any nonzero value is true when the
    ''' field is used in a condition.
    ''' </summary>
    Private DataChanged As Integer

    ''' <summary>
    ''' RecentFile is a String field that starts as Nothing. String comparisons with = treat Nothing
    ''' as equal to the empty string, while calling methods on it throws.
    ''' </summary>
    Private RecentFile As String

    ''' <summary>
    ''' ReDim without Preserve gives this array new bounds and resets every element to 0. ReDim
    ''' Preserve keeps the existing values, but it can change only the last dimension.
    ''' </summary>
    Private pr_flag() As Integer
    ''' <summary>
    ''' The form declares lblResf0 through lblResf15, so 15 is the highest result label index. A
    ''' Visual Basic array dimensioned with this bound holds 16 elements, not 15.
    ''' </summary>
    Const A_LBL_RESF As Integer = 15

    ''' <summary>
    ''' The three MEMB_ strings are fixed texts. When they are compared with = under the default
    ''' Option Compare Binary, a match needs exactly the same characters, so an extra space or a
    ''' different character width fails the comparison.
    ''' </summary>
    Const MEMB_AUTO As String = "自動設定"
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"

End Class
