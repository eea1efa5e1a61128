' Declares the main form's input controls as Friend WithEvents fields: text boxes, NumericUpDown
' boxes, check boxes and combo boxes, with their labels. Friend lets other code in the same
' assembly read them. WithEvents lets methods with Handles clauses receive their events, and moves
' those handlers to any new control later assigned to a field. Because the class is Partial, these
' fields join the other parts of frmMain into one form type. This part holds no logic and creates
' no controls, so each field stays Nothing until something assigns a control to it.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The txtDatf fields are TextBox controls, so their values arrive as free strings. Any code
    ''' that needs a number from them has to parse the Text itself, because the control does not
    ''' stop non-numeric input.
    ''' </summary>
    Friend WithEvents txtDatf12 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox exposes its state through Checked as True or False, so chkGamma supplies a
    ''' two-way switch rather than a value.
    ''' </summary>
    Friend WithEvents chkGamma As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblDatf11 As System.Windows.Forms.Label
    Friend WithEvents lblDatf10 As System.Windows.Forms.Label
    Friend WithEvents lblDatf9 As System.Windows.Forms.Label
    Friend WithEvents lblDatf8 As System.Windows.Forms.Label
    Friend WithEvents lblDatf7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblDatf6 As System.Windows.Forms.Label
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Dati indices are split between check boxes and NumericUpDown fields, and no index here
    ''' is used by both kinds. chkDati6, chkDati7, chkDati12 and chkDati13 give on/off values, while
    ''' txtDati0, 1, 3, 5, 9, 11, 14 and 15 give numbers.
    ''' </summary>
    Friend WithEvents chkDati7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents chkDati13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati12 As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown keeps its Value as a Decimal clamped between its Minimum and Maximum.
    ''' Readers of the txtDati fields therefore get a bounded number rather than text that needs
    ''' parsing.
    ''' </summary>
    Friend WithEvents txtDati11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents lblWBar2 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents txtDati9 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The ComboBox fields report SelectedIndex as -1 when no item is chosen, so readers should
    ''' handle that case before indexing their Items.
    ''' </summary>
    Friend WithEvents cboWBar2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboWBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDati15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWBar1 As System.Windows.Forms.Label
    Friend WithEvents cboBar22 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkDati6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lblDati1 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents lblDati0 As System.Windows.Forms.Label
    Friend WithEvents cboBar21 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBar20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDatf4 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf3 As System.Windows.Forms.Label
    Friend WithEvents lblDatf1 As System.Windows.Forms.Label
    Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf2 As System.Windows.Forms.Label
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDatf0 As System.Windows.Forms.Label
    Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtFc is a TextBox as well, so like the txtDatf fields its content arrives as unparsed text.
    ''' </summary>
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label

End Class
