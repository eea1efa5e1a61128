' Declares the main window, a Form, and holds its controls as Friend WithEvents fields: labels,
' text boxes, combo boxes, a numeric input, link labels, a menu item, a toolbar button and a
' four-column list view, so that code in the same assembly can reach each control and handlers can
' bind to its events with Handles clauses.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "


    ''' <summary>
    ''' Each field below is Friend WithEvents. Any code in the same assembly can reach it, and
    ''' assigning a different control to the field moves Handles-bound event handlers to the new
    ''' instance, while assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelTLx As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' mnuDuplicate and btnDuplicate are separate objects, a menu item and a toolbar button. A
    ''' click on one raises only that object's Click event, so they share behavior only if a
    ''' handler's Handles clause lists both.
    ''' </summary>
    Friend WithEvents mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboDati0, cboDati1 and cboBar are ComboBoxes whose SelectedIndex is -1 while no item is
    ''' chosen, so code that reads the index has to handle that case.
    ''' </summary>
    Friend WithEvents cboDati1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboDati0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The txtDatf text boxes hold their contents only as strings in Text. Any numeric use needs
    ''' parsing, which can fail on blank or non-numeric input.
    ''' </summary>
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf12 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf13 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf14 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents LabelZe2 As System.Windows.Forms.Label
    Friend WithEvents LabelZe1 As System.Windows.Forms.Label
    Friend WithEvents LabelI As System.Windows.Forms.Label
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboBar As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' txtDati is a NumericUpDown, not a TextBox. Its Value is a Decimal that the control keeps
    ''' within its Minimum and Maximum, so reading it needs no parsing.
    ''' </summary>
    Friend WithEvents txtDati As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelBar As System.Windows.Forms.Label
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf15 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents LabelS As System.Windows.Forms.Label
    Friend WithEvents LabelRD As System.Windows.Forms.Label
    ''' <summary>
    ''' The three LinkLabels report clicks through their LinkClicked event, whose arguments carry
    ''' the link that was clicked.
    ''' </summary>
    Friend WithEvents LinkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkSelect As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkRegist As System.Windows.Forms.LinkLabel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' lvDeckList shows the four ColumnHeader fields only when its View is Details. Each item's
    ''' text and subitems fill those columns in order.
    ''' </summary>
    Friend WithEvents lvDeckList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
#End Region

End Class
