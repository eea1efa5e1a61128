' Declares the controls of a Windows Forms form as fields: radio buttons, combo boxes,
' NumericUpDown spinners, text boxes, labels and two panels. Every field is Friend WithEvents, so
' other parts of this partial class can bind handlers to them with Handles clauses, and such
' bindings move automatically when a field is reassigned. Nothing here assigns the fields, so each
' one stays Nothing until a control object is created and stored in it.
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Eight RadioButton fields, declared from 8 down to 1. Radio buttons that share one parent
	''' container clear each other when checked, so which of these are mutually exclusive depends on
	''' where they are placed.
	''' </summary>
	Friend WithEvents radPanel8 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel7 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel6 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel5 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel4 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel3 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel2 As System.Windows.Forms.RadioButton
	Friend WithEvents radPanel1 As System.Windows.Forms.RadioButton
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' radQd0 and radQd1 are a second set of RadioButton fields. They are exclusive with each other
    ''' only if they sit in the same container.
    ''' </summary>
    Friend WithEvents radQd0 As System.Windows.Forms.RadioButton
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents radQd1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblDati01 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboBar0 through cboBar3 are ComboBox fields. Their SelectedIndex is -1 when no item is
    ''' chosen, so code that reads them must allow for that case.
    ''' </summary>
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
	Friend WithEvents cboBar0 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The txtDati fields are NumericUpDown controls despite the txt prefix. Their Value is a
    ''' Decimal that stays within Minimum and Maximum, so reading them needs no text parsing.
    ''' </summary>
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblDati3 As System.Windows.Forms.Label
	Friend WithEvents lblDati2 As System.Windows.Forms.Label
	Friend WithEvents lblDati1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDatf0 As System.Windows.Forms.Label
    ''' <summary>
    ''' The txtDatf fields are plain TextBox controls. Their Text can hold any string, including an
    ''' empty one, so numeric use requires parsing with failure handling.
    ''' </summary>
    Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf1 As System.Windows.Forms.Label
    Friend WithEvents lblDatf2 As System.Windows.Forms.Label
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblDatf10 As System.Windows.Forms.Label
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents lblDati5 As System.Windows.Forms.Label
	Friend WithEvents lblDati4 As System.Windows.Forms.Label
	Friend WithEvents lblDati02 As System.Windows.Forms.Label
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf11 As System.Windows.Forms.Label
    Friend WithEvents lblDatf3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf5 As System.Windows.Forms.Label
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents cboBar2 As System.Windows.Forms.ComboBox
	''' <summary>
	''' txtDati4 to txtDati6 are further NumericUpDown fields, with the same Decimal Value range
	''' rule as the others.
	''' </summary>
	Friend WithEvents txtDati4 As System.Windows.Forms.NumericUpDown
	Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblDati6 As System.Windows.Forms.Label
	Friend WithEvents txtDati6 As System.Windows.Forms.NumericUpDown
	Friend WithEvents cboBar3 As System.Windows.Forms.ComboBox
	''' <summary>
	''' Panel4 and Panel3 are container fields. Controls added to them are laid out relative to the
	''' panel and take on its visibility.
	''' </summary>
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtDatf12 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf12 As System.Windows.Forms.Label
	Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents lblDatf6 As System.Windows.Forms.Label
	Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents lblDatf7 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents txtDatf13 As System.Windows.Forms.TextBox
	Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblDatf13 As System.Windows.Forms.Label
	Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Label12 is the last field declared. Nothing in this class reads or writes these fields.
    ''' </summary>
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
