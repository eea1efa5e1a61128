Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on one of these fields receive that
    ''' control's events. Assigning a new control to the field moves those handlers to it, and
    ''' setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' As a LinkLabel this control raises LinkClicked as well as the Click it inherits from Label,
    ''' and only a method with Handles LinkBarMat.LinkClicked receives the event that carries the
    ''' clicked link.
    ''' </summary>
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Each of these fields holds Nothing until a control is assigned to it, so code that reads one
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' The eight ComboBox fields come as cboBarKei and cboBarPitch with matching suffixes 0 to 3;
    ''' that pairing exists only in the names, and nothing in the declarations ties one to the
    ''' other.
    ''' </summary>
    Friend WithEvents cboBarKei3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarKei0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBarPitch0 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The order of these declarations has no effect on layout or tab order; those come from
    ''' control properties such as Location and TabIndex.
    ''' </summary>
    Friend WithEvents lblResf25 As System.Windows.Forms.Label
    ''' <summary>
    ''' No array covers lblResf0 through lblResf33; each of the 34 labels is its own field, so code
    ''' that walks them by number has to name every field or look each one up by its Name string.
    ''' </summary>
    Friend WithEvents lblResf24 As System.Windows.Forms.Label
    Friend WithEvents LabelCol3 As System.Windows.Forms.Label
    Friend WithEvents LabelPos3 As System.Windows.Forms.Label
    Friend WithEvents LabelPos2 As System.Windows.Forms.Label
    Friend WithEvents LabelPos4 As System.Windows.Forms.Label
    Friend WithEvents LabelCol2 As System.Windows.Forms.Label
    Friend WithEvents LabelPos1 As System.Windows.Forms.Label
    Friend WithEvents lblResf23 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf19 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents LabelCol1 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend makes these fields readable and replaceable from any code in the same assembly, not
    ''' only from this form.
    ''' </summary>
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Handles clauses and other references must use this name exactly as declared, so renaming the
    ''' field means updating each of them.
    ''' </summary>
    Friend WithEvents LinkShowSahpe As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' RadioButtons that share a parent container act as one group, where checking one clears the
    ''' others, so the parent given to radStyle0 and radStyle1 decides whether they exclude each
    ''' other.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' When the user switches between grouped radio buttons, CheckedChanged fires on both the
    ''' button being checked and the one being cleared, so a handler attached to both runs twice for
    ''' one switch.
    ''' </summary>
    Friend WithEvents radStyle0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents radStyle1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' With Option Strict Off, assigning this box's Text to a numeric variable compiles and
    ''' converts at run time, and text that is not a number, including an empty box, throws an
    ''' InvalidCastException.
    ''' </summary>
    Friend WithEvents txtDatf15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The lblDatf and txtDatf fields share the suffixes 4, 5, 11 and 15, and as with the other
    ''' pairs, only their names link each label to a text box.
    ''' </summary>
    Friend WithEvents lblDatf11 As System.Windows.Forms.Label
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf15 As System.Windows.Forms.Label
    Friend WithEvents lblDatf4 As System.Windows.Forms.Label
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf5 As System.Windows.Forms.Label
End Class
