' Declares, as fields of a Windows Forms form, the check boxes, text boxes, numeric up-down boxes,
' combo boxes and labels that the form's code reads and sets. Each field is only declared here and
' holds Nothing until a control instance is assigned to it, so any code touching one must run
' after that assignment. Because the fields are WithEvents, a method with a Handles clause naming
' a field is wired to whatever control that field currently holds, and assigning a new control
' moves the handler to it. Friend access lets code elsewhere in the same assembly reach these
' controls directly.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkDati47 As System.Windows.Forms.CheckBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtDatf19 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf19 As System.Windows.Forms.Label
    Friend WithEvents txtDatf18 As System.Windows.Forms.TextBox
    Friend WithEvents chkDati24 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDatf18 As System.Windows.Forms.Label
    Friend WithEvents chkDati25 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatf20 As System.Windows.Forms.TextBox
    Friend WithEvents chkDati27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati26 As System.Windows.Forms.CheckBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtDati37 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboBar25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboBar22 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDati1 As System.Windows.Forms.Label
    Friend WithEvents lblDati3 As System.Windows.Forms.Label
    Friend WithEvents cboBar21 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDati2 As System.Windows.Forms.Label
    Friend WithEvents cboBar20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkDati30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati28 As System.Windows.Forms.CheckBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtDatf21 As System.Windows.Forms.TextBox
    Friend WithEvents chkDati29 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDati39 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboBar26 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBar28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txtDati43 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkDati36 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati35 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati34 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatf23 As System.Windows.Forms.TextBox
    Friend WithEvents cboBar27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtDati41 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents chkDati33 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDati31 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatf22 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtDatf24 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf24 As System.Windows.Forms.Label
    Friend WithEvents chkDati23 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatf17 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf17 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtDatf16 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf16 As System.Windows.Forms.Label
    Friend WithEvents txtDatf15 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf15 As System.Windows.Forms.Label
    Friend WithEvents chkDati22 As System.Windows.Forms.CheckBox

End Class
