' Declares the controls of a Windows Forms form as one part of a partial class: menu items, a
' toolbar button, labels, link labels, a panel, check boxes, text boxes, numeric up-down boxes and
' combo boxes. Each is a Friend WithEvents field, so any method of the class can subscribe to its
' events through a Handles clause, and code in the same assembly can reach the control directly. A
' field stays Nothing until something assigns it, and assigning a new control moves every Handles
' subscription onto it. Option Strict Off lets the rest of the class use implicit narrowing
' conversions and late binding.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Dim"
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintData As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripButton raises Click just like a ToolStripMenuItem, so this button and the menu
    ''' item below can share one handler through a single Handles list.
    ''' </summary>
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelPos1 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents LabelPos2 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' LinkLabel fields raise LinkClicked when their link text is clicked, and they keep their own
    ''' visited state in LinkVisited.
    ''' </summary>
    Friend WithEvents LinkCalcBar As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkShowBar As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelNS2 As System.Windows.Forms.Label
    Friend WithEvents LabelNS1 As System.Windows.Forms.Label
    Friend WithEvents LabelFs As System.Windows.Forms.Label
    Friend WithEvents LabelTau As System.Windows.Forms.Label
    Friend WithEvents LabelMSR1 As System.Windows.Forms.Label
    Friend WithEvents LabelNSR2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LabelQa As System.Windows.Forms.Label
    Friend WithEvents LabelPg As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Checked is a Boolean, and CheckedChanged fires on every change, whether the user or code
    ''' makes it.
    ''' </summary>
    Friend WithEvents chkHoop As System.Windows.Forms.CheckBox
    Friend WithEvents chkWater As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The txtDatf fields are plain text boxes, so code that reads them gets a String and has to
    ''' convert it. Under Option Strict Off that conversion can be implicit, and it throws
    ''' InvalidCastException when the text is not a number.
    ''' </summary>
    Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf0 As System.Windows.Forms.Label
    Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf2 As System.Windows.Forms.Label
    Friend WithEvents lblDatf3 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDummy1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDummy2 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, so code that reads it has to allow for that
    ''' case.
    ''' </summary>
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDatf1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the txtDatf boxes, the txtDati fields are NumericUpDown controls. Their Value is a
    ''' Decimal that is clamped between Minimum and Maximum, so out-of-range input never reaches the
    ''' code.
    ''' </summary>
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboBar2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtKaburi As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
#End Region
End Class
