Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Every Friend WithEvents field below stays Nothing until it is assigned, so code added to
    ''' this constructor must touch controls only after InitializeComponent returns, or it will fail
    ''' with a null reference.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws, so the form's own resources are still released.
        Try
            ' disposing is False when the call comes from the finalizer, and other managed objects
            ' may already be finalized by then, so components is disposed only on an explicit
            ' Dispose; the IsNot Nothing test covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component that was added to it, so those
                ' components need no separate cleanup here.
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets Form release its window handle and child controls
            ' under the same explicit-or-finalizer rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend fields are reachable from any code in the same assembly, so renaming one also means
    ''' updating those references and any Handles clauses that name it.
    ''' </summary>
    Friend WithEvents lblDatf11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a different TextBox to a WithEvents field detaches every Handles-bound handler
    ''' from the old instance and attaches it to the new one.
    ''' </summary>
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf10 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel raises LinkClicked only when the link area is clicked, while Click fires for the
    ''' whole control.
    ''' </summary>
    Friend WithEvents LinkBarMat As System.Windows.Forms.LinkLabel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so an empty or non-numeric entry here reaches any code that
    ''' reads it unchanged.
    ''' </summary>
    Friend WithEvents txtGamma As System.Windows.Forms.TextBox
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen, so code that indexes with it or reads
    ''' SelectedItem has to handle that case.
    ''' </summary>
    Friend WithEvents cboXY As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each CheckBox toggles on its own, so nothing in these declarations keeps chkWeight1 to
    ''' chkWeight3 mutually exclusive.
    ''' </summary>
    Friend WithEvents chkWeight1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declaration order here sets neither tab order nor layout; those come from TabIndex and
    ''' Location.
    ''' </summary>
    Friend WithEvents chkWeight3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeight2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked is a Boolean, but if ThreeState is on, CheckState can also be Indeterminate, which
    ''' Checked reports as True.
    ''' </summary>
    Friend WithEvents chkFuchaku As System.Windows.Forms.CheckBox
    Friend WithEvents chkHook As System.Windows.Forms.CheckBox
    Friend WithEvents chkXY As System.Windows.Forms.CheckBox
    Friend WithEvents chkPitch As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LabelTauA1 As System.Windows.Forms.Label
    Friend WithEvents LabelFa1 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblResf numbers do not follow declaration order (lblResf50 sits among the 20s and 30s,
    ''' lblResf52 before lblResf39), so find these labels by name rather than by position in this
    ''' list.
    ''' </summary>
    Friend WithEvents lblResf40 As System.Windows.Forms.Label
    Friend WithEvents lblResf41 As System.Windows.Forms.Label
    Friend WithEvents lblResf42 As System.Windows.Forms.Label
    Friend WithEvents lblResf43 As System.Windows.Forms.Label
    Friend WithEvents lblResf44 As System.Windows.Forms.Label
    Friend WithEvents lblResf45 As System.Windows.Forms.Label
    Friend WithEvents lblResf46 As System.Windows.Forms.Label
    Friend WithEvents lblResf47 As System.Windows.Forms.Label
    Friend WithEvents lblResf48 As System.Windows.Forms.Label
    Friend WithEvents lblResf49 As System.Windows.Forms.Label
    Friend WithEvents lblResf51 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents lblResf50 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents lblResf37 As System.Windows.Forms.Label
    Friend WithEvents lblResf38 As System.Windows.Forms.Label
    Friend WithEvents lblResf52 As System.Windows.Forms.Label
    Friend WithEvents lblResf39 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' A PictureBox scales its Image only when SizeMode is set to stretch, zoom or auto-size;
    ''' otherwise the image is drawn at its own size and clipped.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
#End Region

End Class
