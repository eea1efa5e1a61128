Partial Public Class frmSelectBar
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblID = New System.Windows.Forms.Label
        Me.cboID = New System.Windows.Forms.ComboBox
        Me.lblPitch0 = New System.Windows.Forms.Label
        Me.lblPitch1 = New System.Windows.Forms.Label
        Me.lblPitch2 = New System.Windows.Forms.Label
        Me.lblPitch3 = New System.Windows.Forms.Label
        Me.lblPitch4 = New System.Windows.Forms.Label
        Me.lblPitch5 = New System.Windows.Forms.Label
        Me.lblPitch6 = New System.Windows.Forms.Label
        Me.lblPitch7 = New System.Windows.Forms.Label
        Me.lblPitch8 = New System.Windows.Forms.Label
        Me.lblPitch9 = New System.Windows.Forms.Label
        Me.lblPitch10 = New System.Windows.Forms.Label
        Me.lblKei0 = New System.Windows.Forms.Label
        Me.lblKei1 = New System.Windows.Forms.Label
        Me.lblKei2 = New System.Windows.Forms.Label
        Me.lblKei3 = New System.Windows.Forms.Label
        Me.lblKei4 = New System.Windows.Forms.Label
        Me.lblKei5 = New System.Windows.Forms.Label
        Me.lblKei6 = New System.Windows.Forms.Label
        Me.lblKei7 = New System.Windows.Forms.Label
        Me.lblKei8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelResf = New System.Windows.Forms.Panel
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.LinkBefore = New System.Windows.Forms.LinkLabel
        Me.LinkNext = New System.Windows.Forms.LinkLabel
        Me.PanelResf.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(12, 12)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(53, 12)
        Me.lblID.TabIndex = 2
        Me.lblID.Text = "表示部位"
        '
        'cboID
        '
        Me.cboID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboID.Items.AddRange(New Object() {"短辺端部", "短辺中央", "長辺端部", "長辺中央"})
        Me.cboID.Location = New System.Drawing.Point(72, 8)
        Me.cboID.Name = "cboID"
        Me.cboID.Size = New System.Drawing.Size(140, 20)
        Me.cboID.TabIndex = 3
        '
        'lblPitch0
        '
        Me.lblPitch0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch0.Location = New System.Drawing.Point(72, 36)
        Me.lblPitch0.Name = "lblPitch0"
        Me.lblPitch0.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch0.TabIndex = 2
        Me.lblPitch0.Text = "@50"
        Me.lblPitch0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch1
        '
        Me.lblPitch1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch1.Location = New System.Drawing.Point(112, 36)
        Me.lblPitch1.Name = "lblPitch1"
        Me.lblPitch1.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch1.TabIndex = 3
        Me.lblPitch1.Text = "@75"
        Me.lblPitch1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch2
        '
        Me.lblPitch2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch2.Location = New System.Drawing.Point(152, 36)
        Me.lblPitch2.Name = "lblPitch2"
        Me.lblPitch2.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch2.TabIndex = 4
        Me.lblPitch2.Text = "@100"
        Me.lblPitch2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch3
        '
        Me.lblPitch3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch3.Location = New System.Drawing.Point(192, 36)
        Me.lblPitch3.Name = "lblPitch3"
        Me.lblPitch3.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch3.TabIndex = 5
        Me.lblPitch3.Text = "@125"
        Me.lblPitch3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch4
        '
        Me.lblPitch4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch4.Location = New System.Drawing.Point(232, 36)
        Me.lblPitch4.Name = "lblPitch4"
        Me.lblPitch4.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch4.TabIndex = 6
        Me.lblPitch4.Text = "@150"
        Me.lblPitch4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch5
        '
        Me.lblPitch5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch5.Location = New System.Drawing.Point(272, 36)
        Me.lblPitch5.Name = "lblPitch5"
        Me.lblPitch5.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch5.TabIndex = 7
        Me.lblPitch5.Text = "@175"
        Me.lblPitch5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch6
        '
        Me.lblPitch6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch6.Location = New System.Drawing.Point(312, 36)
        Me.lblPitch6.Name = "lblPitch6"
        Me.lblPitch6.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch6.TabIndex = 8
        Me.lblPitch6.Text = "@200"
        Me.lblPitch6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch7
        '
        Me.lblPitch7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch7.Location = New System.Drawing.Point(352, 36)
        Me.lblPitch7.Name = "lblPitch7"
        Me.lblPitch7.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch7.TabIndex = 9
        Me.lblPitch7.Text = "@225"
        Me.lblPitch7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch8
        '
        Me.lblPitch8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch8.Location = New System.Drawing.Point(392, 36)
        Me.lblPitch8.Name = "lblPitch8"
        Me.lblPitch8.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch8.TabIndex = 10
        Me.lblPitch8.Text = "@250"
        Me.lblPitch8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch9
        '
        Me.lblPitch9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch9.Location = New System.Drawing.Point(432, 36)
        Me.lblPitch9.Name = "lblPitch9"
        Me.lblPitch9.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch9.TabIndex = 11
        Me.lblPitch9.Text = "@275"
        Me.lblPitch9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPitch10
        '
        Me.lblPitch10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch10.Location = New System.Drawing.Point(472, 36)
        Me.lblPitch10.Name = "lblPitch10"
        Me.lblPitch10.Size = New System.Drawing.Size(40, 20)
        Me.lblPitch10.TabIndex = 12
        Me.lblPitch10.Text = "@300"
        Me.lblPitch10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKei0
        '
        Me.lblKei0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei0.Location = New System.Drawing.Point(12, 56)
        Me.lblKei0.Name = "lblKei0"
        Me.lblKei0.Size = New System.Drawing.Size(60, 20)
        Me.lblKei0.TabIndex = 13
        Me.lblKei0.Text = "D10"
        Me.lblKei0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei1
        '
        Me.lblKei1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei1.Location = New System.Drawing.Point(12, 76)
        Me.lblKei1.Name = "lblKei1"
        Me.lblKei1.Size = New System.Drawing.Size(60, 20)
        Me.lblKei1.TabIndex = 14
        Me.lblKei1.Text = "D10D13"
        Me.lblKei1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei2
        '
        Me.lblKei2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei2.Location = New System.Drawing.Point(12, 96)
        Me.lblKei2.Name = "lblKei2"
        Me.lblKei2.Size = New System.Drawing.Size(60, 20)
        Me.lblKei2.TabIndex = 15
        Me.lblKei2.Text = "D13"
        Me.lblKei2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei3
        '
        Me.lblKei3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei3.Location = New System.Drawing.Point(12, 116)
        Me.lblKei3.Name = "lblKei3"
        Me.lblKei3.Size = New System.Drawing.Size(60, 20)
        Me.lblKei3.TabIndex = 16
        Me.lblKei3.Text = "D13D16"
        Me.lblKei3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei4
        '
        Me.lblKei4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei4.Location = New System.Drawing.Point(12, 136)
        Me.lblKei4.Name = "lblKei4"
        Me.lblKei4.Size = New System.Drawing.Size(60, 20)
        Me.lblKei4.TabIndex = 17
        Me.lblKei4.Text = "D16"
        Me.lblKei4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei5
        '
        Me.lblKei5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei5.Location = New System.Drawing.Point(12, 156)
        Me.lblKei5.Name = "lblKei5"
        Me.lblKei5.Size = New System.Drawing.Size(60, 20)
        Me.lblKei5.TabIndex = 18
        Me.lblKei5.Text = "D16D19"
        Me.lblKei5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei6
        '
        Me.lblKei6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei6.Location = New System.Drawing.Point(12, 176)
        Me.lblKei6.Name = "lblKei6"
        Me.lblKei6.Size = New System.Drawing.Size(60, 20)
        Me.lblKei6.TabIndex = 19
        Me.lblKei6.Text = "D19"
        Me.lblKei6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei7
        '
        Me.lblKei7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei7.Location = New System.Drawing.Point(12, 196)
        Me.lblKei7.Name = "lblKei7"
        Me.lblKei7.Size = New System.Drawing.Size(60, 20)
        Me.lblKei7.TabIndex = 20
        Me.lblKei7.Text = "D22"
        Me.lblKei7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKei8
        '
        Me.lblKei8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKei8.Location = New System.Drawing.Point(12, 216)
        Me.lblKei8.Name = "lblKei8"
        Me.lblKei8.Size = New System.Drawing.Size(60, 20)
        Me.lblKei8.TabIndex = 21
        Me.lblKei8.Text = "D25"
        Me.lblKei8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(120, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 20)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(160, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 20)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(200, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(240, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 20)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(264, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 20)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(320, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 20)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(360, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Label10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(400, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 20)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Label11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(40, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 20)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Label13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(80, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelResf
        '
        Me.PanelResf.BackColor = System.Drawing.Color.White
        Me.PanelResf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelResf.Controls.Add(Me.Label99)
        Me.PanelResf.Controls.Add(Me.Label98)
        Me.PanelResf.Controls.Add(Me.Label97)
        Me.PanelResf.Controls.Add(Me.Label96)
        Me.PanelResf.Controls.Add(Me.Label95)
        Me.PanelResf.Controls.Add(Me.Label94)
        Me.PanelResf.Controls.Add(Me.Label93)
        Me.PanelResf.Controls.Add(Me.Label92)
        Me.PanelResf.Controls.Add(Me.Label91)
        Me.PanelResf.Controls.Add(Me.Label90)
        Me.PanelResf.Controls.Add(Me.Label89)
        Me.PanelResf.Controls.Add(Me.Label88)
        Me.PanelResf.Controls.Add(Me.Label87)
        Me.PanelResf.Controls.Add(Me.Label86)
        Me.PanelResf.Controls.Add(Me.Label85)
        Me.PanelResf.Controls.Add(Me.Label84)
        Me.PanelResf.Controls.Add(Me.Label83)
        Me.PanelResf.Controls.Add(Me.Label82)
        Me.PanelResf.Controls.Add(Me.Label81)
        Me.PanelResf.Controls.Add(Me.Label80)
        Me.PanelResf.Controls.Add(Me.Label79)
        Me.PanelResf.Controls.Add(Me.Label78)
        Me.PanelResf.Controls.Add(Me.Label77)
        Me.PanelResf.Controls.Add(Me.Label76)
        Me.PanelResf.Controls.Add(Me.Label75)
        Me.PanelResf.Controls.Add(Me.Label74)
        Me.PanelResf.Controls.Add(Me.Label73)
        Me.PanelResf.Controls.Add(Me.Label72)
        Me.PanelResf.Controls.Add(Me.Label71)
        Me.PanelResf.Controls.Add(Me.Label70)
        Me.PanelResf.Controls.Add(Me.Label69)
        Me.PanelResf.Controls.Add(Me.Label68)
        Me.PanelResf.Controls.Add(Me.Label67)
        Me.PanelResf.Controls.Add(Me.Label66)
        Me.PanelResf.Controls.Add(Me.Label65)
        Me.PanelResf.Controls.Add(Me.Label64)
        Me.PanelResf.Controls.Add(Me.Label63)
        Me.PanelResf.Controls.Add(Me.Label62)
        Me.PanelResf.Controls.Add(Me.Label61)
        Me.PanelResf.Controls.Add(Me.Label60)
        Me.PanelResf.Controls.Add(Me.Label59)
        Me.PanelResf.Controls.Add(Me.Label58)
        Me.PanelResf.Controls.Add(Me.Label57)
        Me.PanelResf.Controls.Add(Me.Label56)
        Me.PanelResf.Controls.Add(Me.Label55)
        Me.PanelResf.Controls.Add(Me.Label54)
        Me.PanelResf.Controls.Add(Me.Label53)
        Me.PanelResf.Controls.Add(Me.Label52)
        Me.PanelResf.Controls.Add(Me.Label51)
        Me.PanelResf.Controls.Add(Me.Label50)
        Me.PanelResf.Controls.Add(Me.Label49)
        Me.PanelResf.Controls.Add(Me.Label48)
        Me.PanelResf.Controls.Add(Me.Label47)
        Me.PanelResf.Controls.Add(Me.Label46)
        Me.PanelResf.Controls.Add(Me.Label45)
        Me.PanelResf.Controls.Add(Me.Label44)
        Me.PanelResf.Controls.Add(Me.Label43)
        Me.PanelResf.Controls.Add(Me.Label42)
        Me.PanelResf.Controls.Add(Me.Label41)
        Me.PanelResf.Controls.Add(Me.Label40)
        Me.PanelResf.Controls.Add(Me.Label39)
        Me.PanelResf.Controls.Add(Me.Label38)
        Me.PanelResf.Controls.Add(Me.Label37)
        Me.PanelResf.Controls.Add(Me.Label36)
        Me.PanelResf.Controls.Add(Me.Label35)
        Me.PanelResf.Controls.Add(Me.Label34)
        Me.PanelResf.Controls.Add(Me.Label33)
        Me.PanelResf.Controls.Add(Me.Label32)
        Me.PanelResf.Controls.Add(Me.Label31)
        Me.PanelResf.Controls.Add(Me.Label30)
        Me.PanelResf.Controls.Add(Me.Label29)
        Me.PanelResf.Controls.Add(Me.Label28)
        Me.PanelResf.Controls.Add(Me.Label27)
        Me.PanelResf.Controls.Add(Me.Label26)
        Me.PanelResf.Controls.Add(Me.Label25)
        Me.PanelResf.Controls.Add(Me.Label24)
        Me.PanelResf.Controls.Add(Me.Label23)
        Me.PanelResf.Controls.Add(Me.Label22)
        Me.PanelResf.Controls.Add(Me.Label21)
        Me.PanelResf.Controls.Add(Me.Label20)
        Me.PanelResf.Controls.Add(Me.Label19)
        Me.PanelResf.Controls.Add(Me.Label18)
        Me.PanelResf.Controls.Add(Me.Label17)
        Me.PanelResf.Controls.Add(Me.Label16)
        Me.PanelResf.Controls.Add(Me.Label15)
        Me.PanelResf.Controls.Add(Me.Label14)
        Me.PanelResf.Controls.Add(Me.Label1)
        Me.PanelResf.Controls.Add(Me.Label2)
        Me.PanelResf.Controls.Add(Me.Label3)
        Me.PanelResf.Controls.Add(Me.Label4)
        Me.PanelResf.Controls.Add(Me.Label5)
        Me.PanelResf.Controls.Add(Me.Label6)
        Me.PanelResf.Controls.Add(Me.Label7)
        Me.PanelResf.Controls.Add(Me.Label9)
        Me.PanelResf.Controls.Add(Me.Label10)
        Me.PanelResf.Controls.Add(Me.Label11)
        Me.PanelResf.Controls.Add(Me.Label12)
        Me.PanelResf.Controls.Add(Me.Label13)
        Me.PanelResf.Controls.Add(Me.Label8)
        Me.PanelResf.Location = New System.Drawing.Point(72, 56)
        Me.PanelResf.Name = "PanelResf"
        Me.PanelResf.Size = New System.Drawing.Size(448, 180)
        Me.PanelResf.TabIndex = 35
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(368, 156)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(32, 12)
        Me.Label99.TabIndex = 120
        Me.Label99.Text = "Label99"
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(328, 152)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(20, 12)
        Me.Label98.TabIndex = 119
        Me.Label98.Text = "Label98"
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(292, 152)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(20, 12)
        Me.Label97.TabIndex = 118
        Me.Label97.Text = "Label97"
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(248, 156)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(32, 16)
        Me.Label96.TabIndex = 117
        Me.Label96.Text = "Label96"
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(204, 152)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(32, 16)
        Me.Label95.TabIndex = 116
        Me.Label95.Text = "Label95"
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(164, 152)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(28, 16)
        Me.Label94.TabIndex = 115
        Me.Label94.Text = "Label94"
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(128, 152)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(24, 12)
        Me.Label93.TabIndex = 114
        Me.Label93.Text = "Label93"
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(84, 152)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(24, 12)
        Me.Label92.TabIndex = 113
        Me.Label92.Text = "Label92"
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(48, 152)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(24, 12)
        Me.Label91.TabIndex = 112
        Me.Label91.Text = "Label91"
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(8, 152)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(20, 16)
        Me.Label90.TabIndex = 111
        Me.Label90.Text = "Label90"
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(408, 136)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(24, 12)
        Me.Label89.TabIndex = 110
        Me.Label89.Text = "Label89"
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(368, 140)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(24, 8)
        Me.Label88.TabIndex = 109
        Me.Label88.Text = "Label88"
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(320, 132)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(24, 12)
        Me.Label87.TabIndex = 108
        Me.Label87.Text = "Label87"
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(284, 132)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(24, 12)
        Me.Label86.TabIndex = 107
        Me.Label86.Text = "Label86"
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(252, 132)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(20, 12)
        Me.Label85.TabIndex = 106
        Me.Label85.Text = "Label85"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(228, 136)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(28, 16)
        Me.Label84.TabIndex = 105
        Me.Label84.Text = "Label84"
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(192, 128)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(24, 16)
        Me.Label83.TabIndex = 104
        Me.Label83.Text = "Label83"
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(156, 128)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(24, 16)
        Me.Label82.TabIndex = 103
        Me.Label82.Text = "Label82"
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(120, 132)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(28, 12)
        Me.Label81.TabIndex = 102
        Me.Label81.Text = "Label81"
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(84, 132)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(24, 16)
        Me.Label80.TabIndex = 101
        Me.Label80.Text = "Label80"
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(48, 132)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(24, 12)
        Me.Label79.TabIndex = 100
        Me.Label79.Text = "Label79"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(4, 136)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(32, 12)
        Me.Label78.TabIndex = 99
        Me.Label78.Text = "Label78"
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(420, 120)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(16, 12)
        Me.Label77.TabIndex = 98
        Me.Label77.Text = "Label77"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(388, 120)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(20, 12)
        Me.Label76.TabIndex = 97
        Me.Label76.Text = "Label76"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(344, 120)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(28, 12)
        Me.Label75.TabIndex = 96
        Me.Label75.Text = "Label75"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(312, 116)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(20, 16)
        Me.Label74.TabIndex = 95
        Me.Label74.Text = "Label74"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(268, 120)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(28, 12)
        Me.Label73.TabIndex = 94
        Me.Label73.Text = "Label73"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(228, 120)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(24, 12)
        Me.Label72.TabIndex = 93
        Me.Label72.Text = "Label72"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(180, 116)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(32, 12)
        Me.Label71.TabIndex = 92
        Me.Label71.Text = "Label71"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(136, 120)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(28, 12)
        Me.Label70.TabIndex = 91
        Me.Label70.Text = "Label70"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(92, 124)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(28, 12)
        Me.Label69.TabIndex = 90
        Me.Label69.Text = "Label69"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(44, 120)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(32, 12)
        Me.Label68.TabIndex = 89
        Me.Label68.Text = "Label68"
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 116)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(28, 16)
        Me.Label67.TabIndex = 88
        Me.Label67.Text = "Label67"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(396, 108)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 12)
        Me.Label66.TabIndex = 87
        Me.Label66.Text = "Label66"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(356, 100)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 16)
        Me.Label65.TabIndex = 86
        Me.Label65.Text = "Label65"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(320, 100)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(24, 12)
        Me.Label64.TabIndex = 85
        Me.Label64.Text = "Label64"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(284, 104)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(20, 8)
        Me.Label63.TabIndex = 84
        Me.Label63.Text = "Label63"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(248, 100)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 16)
        Me.Label62.TabIndex = 83
        Me.Label62.Text = "Label62"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(208, 100)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(24, 12)
        Me.Label61.TabIndex = 82
        Me.Label61.Text = "Label61"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(172, 100)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 12)
        Me.Label60.TabIndex = 81
        Me.Label60.Text = "Label60"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(136, 100)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(20, 16)
        Me.Label59.TabIndex = 80
        Me.Label59.Text = "Label59"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(92, 104)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(28, 16)
        Me.Label58.TabIndex = 79
        Me.Label58.Text = "Label58"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(56, 96)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(24, 12)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "Label57"
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(12, 96)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(28, 16)
        Me.Label56.TabIndex = 77
        Me.Label56.Text = "Label56"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(412, 84)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 16)
        Me.Label55.TabIndex = 76
        Me.Label55.Text = "Label55"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(380, 84)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 16)
        Me.Label54.TabIndex = 75
        Me.Label54.Text = "Label54"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(344, 88)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(20, 12)
        Me.Label53.TabIndex = 74
        Me.Label53.Text = "Label53"
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(300, 84)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(28, 12)
        Me.Label52.TabIndex = 73
        Me.Label52.Text = "Label52"
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(260, 80)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 16)
        Me.Label51.TabIndex = 72
        Me.Label51.Text = "Label51"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(224, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 16)
        Me.Label50.TabIndex = 71
        Me.Label50.Text = "Label50"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(180, 80)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 8)
        Me.Label49.TabIndex = 70
        Me.Label49.Text = "Label49"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(128, 84)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(28, 12)
        Me.Label48.TabIndex = 69
        Me.Label48.Text = "Label48"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(88, 84)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 16)
        Me.Label47.TabIndex = 68
        Me.Label47.Text = "Label47"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(48, 80)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 8)
        Me.Label46.TabIndex = 67
        Me.Label46.Text = "Label46"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(8, 76)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 12)
        Me.Label45.TabIndex = 66
        Me.Label45.Text = "Label45"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(404, 60)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 12)
        Me.Label44.TabIndex = 65
        Me.Label44.Text = "Label44"
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(372, 64)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(20, 12)
        Me.Label43.TabIndex = 64
        Me.Label43.Text = "Label43"
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(344, 64)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(24, 12)
        Me.Label42.TabIndex = 63
        Me.Label42.Text = "Label42"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(300, 60)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(28, 16)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "Label41"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(264, 60)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 16)
        Me.Label40.TabIndex = 61
        Me.Label40.Text = "Label40"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(228, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 12)
        Me.Label39.TabIndex = 60
        Me.Label39.Text = "Label39"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(180, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(36, 12)
        Me.Label38.TabIndex = 59
        Me.Label38.Text = "Label38"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(132, 60)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 16)
        Me.Label37.TabIndex = 58
        Me.Label37.Text = "Label37"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(88, 60)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 16)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "Label36"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(48, 60)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 12)
        Me.Label35.TabIndex = 56
        Me.Label35.Text = "Label35"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 60)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 12)
        Me.Label34.TabIndex = 55
        Me.Label34.Text = "Label34"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(372, 44)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(28, 12)
        Me.Label33.TabIndex = 54
        Me.Label33.Text = "Label33"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(328, 40)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 16)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "Label32"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(296, 44)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 12)
        Me.Label31.TabIndex = 52
        Me.Label31.Text = "Label31"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(260, 44)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 12)
        Me.Label30.TabIndex = 51
        Me.Label30.Text = "Label30"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(220, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(28, 8)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Label29"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(188, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 12)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "Label28"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(156, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(28, 8)
        Me.Label27.TabIndex = 48
        Me.Label27.Text = "Label27"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(132, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 8)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "Label26"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(88, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 12)
        Me.Label25.TabIndex = 46
        Me.Label25.Text = "Label25"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(44, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(28, 16)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "Label24"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 16)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Label23"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(380, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(28, 12)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Label22"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(348, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 12)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Label21"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(312, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 16)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Label20"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(276, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 12)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Label19"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(240, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 16)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Label18"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(204, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 16)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Label17"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(160, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Label16"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(120, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(80, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 16)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Label14"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(448, 296)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "中止"
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(372, 296)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(68, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "完了"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(72, 268)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(314, 12)
        Me.Label100.TabIndex = 38
        Me.Label100.Text = "配筋を変更する場合は該当する検定比の欄をクリックしてください。"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(72, 248)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(337, 12)
        Me.Label101.TabIndex = 39
        Me.Label101.Text = "現在選択されている配筋は検定比の背景が水色で表示されています。"
        '
        'LinkBefore
        '
        Me.LinkBefore.AutoSize = True
        Me.LinkBefore.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBefore.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkBefore.Location = New System.Drawing.Point(228, 12)
        Me.LinkBefore.Name = "LinkBefore"
        Me.LinkBefore.Size = New System.Drawing.Size(51, 12)
        Me.LinkBefore.TabIndex = 40
        Me.LinkBefore.TabStop = True
        Me.LinkBefore.Text = "前の部位"
        '
        'LinkNext
        '
        Me.LinkNext.AutoSize = True
        Me.LinkNext.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkNext.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkNext.Location = New System.Drawing.Point(284, 12)
        Me.LinkNext.Name = "LinkNext"
        Me.LinkNext.Size = New System.Drawing.Size(51, 12)
        Me.LinkNext.TabIndex = 41
        Me.LinkNext.TabStop = True
        Me.LinkNext.Text = "次の部位"
        '
        'frmSelectBar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(529, 331)
        Me.Controls.Add(Me.LinkNext)
        Me.Controls.Add(Me.LinkBefore)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.PanelResf)
        Me.Controls.Add(Me.lblKei8)
        Me.Controls.Add(Me.lblKei7)
        Me.Controls.Add(Me.lblKei6)
        Me.Controls.Add(Me.lblKei5)
        Me.Controls.Add(Me.lblKei4)
        Me.Controls.Add(Me.lblKei3)
        Me.Controls.Add(Me.lblKei2)
        Me.Controls.Add(Me.lblKei1)
        Me.Controls.Add(Me.lblKei0)
        Me.Controls.Add(Me.lblPitch10)
        Me.Controls.Add(Me.lblPitch9)
        Me.Controls.Add(Me.lblPitch8)
        Me.Controls.Add(Me.lblPitch7)
        Me.Controls.Add(Me.lblPitch6)
        Me.Controls.Add(Me.lblPitch5)
        Me.Controls.Add(Me.lblPitch4)
        Me.Controls.Add(Me.lblPitch3)
        Me.Controls.Add(Me.lblPitch2)
        Me.Controls.Add(Me.lblPitch1)
        Me.Controls.Add(Me.lblPitch0)
        Me.Controls.Add(Me.cboID)
        Me.Controls.Add(Me.lblID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectBar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "曲げ検定比一覧"
        Me.PanelResf.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
