<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowBar
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowBar))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radLoad1 = New System.Windows.Forms.RadioButton
        Me.radLoad0 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radSection2 = New System.Windows.Forms.RadioButton
        Me.radSection1 = New System.Windows.Forms.RadioButton
        Me.radSection0 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.picGraph = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelGamma = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.LabelBar1 = New System.Windows.Forms.Label
        Me.lblMd = New System.Windows.Forms.Label
        Me.LabelMd = New System.Windows.Forms.Label
        Me.lblResm19 = New System.Windows.Forms.Label
        Me.lblResm18 = New System.Windows.Forms.Label
        Me.lblResm17 = New System.Windows.Forms.Label
        Me.lblResm16 = New System.Windows.Forms.Label
        Me.lblResm15 = New System.Windows.Forms.Label
        Me.lblResm14 = New System.Windows.Forms.Label
        Me.lblResm13 = New System.Windows.Forms.Label
        Me.lblResm12 = New System.Windows.Forms.Label
        Me.lblResm11 = New System.Windows.Forms.Label
        Me.lblResm10 = New System.Windows.Forms.Label
        Me.lblResm9 = New System.Windows.Forms.Label
        Me.lblResm8 = New System.Windows.Forms.Label
        Me.lblResm7 = New System.Windows.Forms.Label
        Me.lblResm6 = New System.Windows.Forms.Label
        Me.lblResm5 = New System.Windows.Forms.Label
        Me.lblResm4 = New System.Windows.Forms.Label
        Me.lblResm3 = New System.Windows.Forms.Label
        Me.lblResm2 = New System.Windows.Forms.Label
        Me.lblResm1 = New System.Windows.Forms.Label
        Me.lblResm0 = New System.Windows.Forms.Label
        Me.lblGamma4 = New System.Windows.Forms.Label
        Me.lblGamma3 = New System.Windows.Forms.Label
        Me.lblGamma2 = New System.Windows.Forms.Label
        Me.lblGamma1 = New System.Windows.Forms.Label
        Me.lblGamma0 = New System.Windows.Forms.Label
        Me.lblBar2 = New System.Windows.Forms.Label
        Me.lblBar1 = New System.Windows.Forms.Label
        Me.lblAt = New System.Windows.Forms.Label
        Me.lblPt = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.LabelBar2 = New System.Windows.Forms.Label
        Me.lblQd = New System.Windows.Forms.Label
        Me.LabelQd = New System.Windows.Forms.Label
        Me.lblResq19 = New System.Windows.Forms.Label
        Me.lblResq18 = New System.Windows.Forms.Label
        Me.lblResq17 = New System.Windows.Forms.Label
        Me.lblResq16 = New System.Windows.Forms.Label
        Me.lblResq15 = New System.Windows.Forms.Label
        Me.lblResq14 = New System.Windows.Forms.Label
        Me.lblResq13 = New System.Windows.Forms.Label
        Me.lblResq12 = New System.Windows.Forms.Label
        Me.lblResq11 = New System.Windows.Forms.Label
        Me.lblResq10 = New System.Windows.Forms.Label
        Me.lblResq9 = New System.Windows.Forms.Label
        Me.lblResq8 = New System.Windows.Forms.Label
        Me.lblResq7 = New System.Windows.Forms.Label
        Me.lblResq6 = New System.Windows.Forms.Label
        Me.lblResq5 = New System.Windows.Forms.Label
        Me.lblResq4 = New System.Windows.Forms.Label
        Me.lblResq3 = New System.Windows.Forms.Label
        Me.lblResq2 = New System.Windows.Forms.Label
        Me.lblResq1 = New System.Windows.Forms.Label
        Me.lblResq0 = New System.Windows.Forms.Label
        Me.lblPitch4 = New System.Windows.Forms.Label
        Me.lblPitch3 = New System.Windows.Forms.Label
        Me.lblPitch2 = New System.Windows.Forms.Label
        Me.lblPitch1 = New System.Windows.Forms.Label
        Me.lblPitch0 = New System.Windows.Forms.Label
        Me.lblSt3 = New System.Windows.Forms.Label
        Me.lblSt2 = New System.Windows.Forms.Label
        Me.lblSt1 = New System.Windows.Forms.Label
        Me.lblSt0 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnShow = New System.Windows.Forms.Button
        Me.LinkCopy = New System.Windows.Forms.LinkLabel
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radLoad1)
        Me.Panel2.Controls.Add(Me.radLoad0)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(256, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(188, 32)
        Me.Panel2.TabIndex = 3
        '
        'radLoad1
        '
        Me.radLoad1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radLoad1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radLoad1.Location = New System.Drawing.Point(124, 4)
        Me.radLoad1.Name = "radLoad1"
        Me.radLoad1.Size = New System.Drawing.Size(52, 24)
        Me.radLoad1.TabIndex = 2
        Me.radLoad1.Text = "短期"
        Me.radLoad1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radLoad0
        '
        Me.radLoad0.Appearance = System.Windows.Forms.Appearance.Button
        Me.radLoad0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radLoad0.Location = New System.Drawing.Point(68, 4)
        Me.radLoad0.Name = "radLoad0"
        Me.radLoad0.Size = New System.Drawing.Size(52, 24)
        Me.radLoad0.TabIndex = 1
        Me.radLoad0.Text = "長期"
        Me.radLoad0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "荷重種別"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radSection2)
        Me.Panel1.Controls.Add(Me.radSection1)
        Me.Panel1.Controls.Add(Me.radSection0)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 32)
        Me.Panel1.TabIndex = 2
        '
        'radSection2
        '
        Me.radSection2.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSection2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSection2.Location = New System.Drawing.Point(180, 4)
        Me.radSection2.Name = "radSection2"
        Me.radSection2.Size = New System.Drawing.Size(52, 24)
        Me.radSection2.TabIndex = 3
        Me.radSection2.Text = "右端"
        Me.radSection2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radSection1
        '
        Me.radSection1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSection1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSection1.Location = New System.Drawing.Point(124, 4)
        Me.radSection1.Name = "radSection1"
        Me.radSection1.Size = New System.Drawing.Size(52, 24)
        Me.radSection1.TabIndex = 2
        Me.radSection1.Text = "中央"
        Me.radSection1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radSection0
        '
        Me.radSection0.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSection0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSection0.Location = New System.Drawing.Point(68, 4)
        Me.radSection0.Name = "radSection0"
        Me.radSection0.Size = New System.Drawing.Size(52, 24)
        Me.radSection0.TabIndex = 1
        Me.radSection0.Text = "左端"
        Me.radSection0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表示部位"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(540, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(68, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "閉じる"
        '
        'picGraph
        '
        Me.picGraph.BackColor = System.Drawing.Color.White
        Me.picGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph.Location = New System.Drawing.Point(12, 68)
        Me.picGraph.Name = "picGraph"
        Me.picGraph.Size = New System.Drawing.Size(260, 264)
        Me.picGraph.TabIndex = 8
        Me.picGraph.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "許容曲げモーメントの表示"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.LabelGamma)
        Me.Panel3.Controls.Add(Me.cboBar1)
        Me.Panel3.Controls.Add(Me.LabelBar1)
        Me.Panel3.Controls.Add(Me.lblMd)
        Me.Panel3.Controls.Add(Me.LabelMd)
        Me.Panel3.Controls.Add(Me.lblResm19)
        Me.Panel3.Controls.Add(Me.lblResm18)
        Me.Panel3.Controls.Add(Me.lblResm17)
        Me.Panel3.Controls.Add(Me.lblResm16)
        Me.Panel3.Controls.Add(Me.lblResm15)
        Me.Panel3.Controls.Add(Me.lblResm14)
        Me.Panel3.Controls.Add(Me.lblResm13)
        Me.Panel3.Controls.Add(Me.lblResm12)
        Me.Panel3.Controls.Add(Me.lblResm11)
        Me.Panel3.Controls.Add(Me.lblResm10)
        Me.Panel3.Controls.Add(Me.lblResm9)
        Me.Panel3.Controls.Add(Me.lblResm8)
        Me.Panel3.Controls.Add(Me.lblResm7)
        Me.Panel3.Controls.Add(Me.lblResm6)
        Me.Panel3.Controls.Add(Me.lblResm5)
        Me.Panel3.Controls.Add(Me.lblResm4)
        Me.Panel3.Controls.Add(Me.lblResm3)
        Me.Panel3.Controls.Add(Me.lblResm2)
        Me.Panel3.Controls.Add(Me.lblResm1)
        Me.Panel3.Controls.Add(Me.lblResm0)
        Me.Panel3.Controls.Add(Me.lblGamma4)
        Me.Panel3.Controls.Add(Me.lblGamma3)
        Me.Panel3.Controls.Add(Me.lblGamma2)
        Me.Panel3.Controls.Add(Me.lblGamma1)
        Me.Panel3.Controls.Add(Me.lblGamma0)
        Me.Panel3.Controls.Add(Me.lblBar2)
        Me.Panel3.Controls.Add(Me.lblBar1)
        Me.Panel3.Controls.Add(Me.lblAt)
        Me.Panel3.Controls.Add(Me.lblPt)
        Me.Panel3.Location = New System.Drawing.Point(284, 68)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(328, 140)
        Me.Panel3.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(116, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 12)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "kN・m"
        '
        'LabelGamma
        '
        Me.LabelGamma.BackColor = System.Drawing.Color.Transparent
        Me.LabelGamma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGamma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGamma.Location = New System.Drawing.Point(8, 8)
        Me.LabelGamma.Name = "LabelGamma"
        Me.LabelGamma.Size = New System.Drawing.Size(52, 16)
        Me.LabelGamma.TabIndex = 70
        Me.LabelGamma.Text = "複筋比"
        Me.LabelGamma.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.Location = New System.Drawing.Point(260, 112)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(60, 22)
        Me.cboBar1.TabIndex = 37
        '
        'LabelBar1
        '
        Me.LabelBar1.AutoSize = True
        Me.LabelBar1.Location = New System.Drawing.Point(212, 116)
        Me.LabelBar1.Name = "LabelBar1"
        Me.LabelBar1.Size = New System.Drawing.Size(41, 12)
        Me.LabelBar1.TabIndex = 69
        Me.LabelBar1.Text = "主筋径"
        '
        'lblMd
        '
        Me.lblMd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMd.Location = New System.Drawing.Point(156, 114)
        Me.lblMd.Name = "lblMd"
        Me.lblMd.Size = New System.Drawing.Size(52, 16)
        Me.lblMd.TabIndex = 68
        '
        'LabelMd
        '
        Me.LabelMd.AutoSize = True
        Me.LabelMd.Location = New System.Drawing.Point(60, 116)
        Me.LabelMd.Name = "LabelMd"
        Me.LabelMd.Size = New System.Drawing.Size(53, 12)
        Me.LabelMd.TabIndex = 67
        Me.LabelMd.Text = "設計応力"
        '
        'lblResm19
        '
        Me.lblResm19.BackColor = System.Drawing.Color.White
        Me.lblResm19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm19.Location = New System.Drawing.Point(272, 88)
        Me.lblResm19.Name = "lblResm19"
        Me.lblResm19.Size = New System.Drawing.Size(48, 16)
        Me.lblResm19.TabIndex = 66
        Me.lblResm19.Text = "19"
        Me.lblResm19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm18
        '
        Me.lblResm18.BackColor = System.Drawing.Color.White
        Me.lblResm18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm18.Location = New System.Drawing.Point(272, 68)
        Me.lblResm18.Name = "lblResm18"
        Me.lblResm18.Size = New System.Drawing.Size(48, 16)
        Me.lblResm18.TabIndex = 65
        Me.lblResm18.Text = "18"
        Me.lblResm18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm17
        '
        Me.lblResm17.BackColor = System.Drawing.Color.White
        Me.lblResm17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm17.Location = New System.Drawing.Point(272, 48)
        Me.lblResm17.Name = "lblResm17"
        Me.lblResm17.Size = New System.Drawing.Size(48, 16)
        Me.lblResm17.TabIndex = 64
        Me.lblResm17.Text = "17"
        Me.lblResm17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm16
        '
        Me.lblResm16.BackColor = System.Drawing.Color.White
        Me.lblResm16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm16.Location = New System.Drawing.Point(272, 28)
        Me.lblResm16.Name = "lblResm16"
        Me.lblResm16.Size = New System.Drawing.Size(48, 16)
        Me.lblResm16.TabIndex = 63
        Me.lblResm16.Text = "16"
        Me.lblResm16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm15
        '
        Me.lblResm15.BackColor = System.Drawing.Color.White
        Me.lblResm15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm15.Location = New System.Drawing.Point(220, 88)
        Me.lblResm15.Name = "lblResm15"
        Me.lblResm15.Size = New System.Drawing.Size(48, 16)
        Me.lblResm15.TabIndex = 62
        Me.lblResm15.Text = "15"
        Me.lblResm15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm14
        '
        Me.lblResm14.BackColor = System.Drawing.Color.White
        Me.lblResm14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm14.Location = New System.Drawing.Point(220, 68)
        Me.lblResm14.Name = "lblResm14"
        Me.lblResm14.Size = New System.Drawing.Size(48, 16)
        Me.lblResm14.TabIndex = 61
        Me.lblResm14.Text = "14"
        Me.lblResm14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm13
        '
        Me.lblResm13.BackColor = System.Drawing.Color.White
        Me.lblResm13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm13.Location = New System.Drawing.Point(220, 48)
        Me.lblResm13.Name = "lblResm13"
        Me.lblResm13.Size = New System.Drawing.Size(48, 16)
        Me.lblResm13.TabIndex = 60
        Me.lblResm13.Text = "13"
        Me.lblResm13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm12
        '
        Me.lblResm12.BackColor = System.Drawing.Color.White
        Me.lblResm12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm12.Location = New System.Drawing.Point(220, 28)
        Me.lblResm12.Name = "lblResm12"
        Me.lblResm12.Size = New System.Drawing.Size(48, 16)
        Me.lblResm12.TabIndex = 59
        Me.lblResm12.Text = "12"
        Me.lblResm12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm11
        '
        Me.lblResm11.BackColor = System.Drawing.Color.White
        Me.lblResm11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm11.Location = New System.Drawing.Point(168, 88)
        Me.lblResm11.Name = "lblResm11"
        Me.lblResm11.Size = New System.Drawing.Size(48, 16)
        Me.lblResm11.TabIndex = 58
        Me.lblResm11.Text = "11"
        Me.lblResm11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm10
        '
        Me.lblResm10.BackColor = System.Drawing.Color.White
        Me.lblResm10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm10.Location = New System.Drawing.Point(168, 68)
        Me.lblResm10.Name = "lblResm10"
        Me.lblResm10.Size = New System.Drawing.Size(48, 16)
        Me.lblResm10.TabIndex = 57
        Me.lblResm10.Text = "10"
        Me.lblResm10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm9
        '
        Me.lblResm9.BackColor = System.Drawing.Color.White
        Me.lblResm9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm9.Location = New System.Drawing.Point(168, 48)
        Me.lblResm9.Name = "lblResm9"
        Me.lblResm9.Size = New System.Drawing.Size(48, 16)
        Me.lblResm9.TabIndex = 56
        Me.lblResm9.Text = "9"
        Me.lblResm9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm8
        '
        Me.lblResm8.BackColor = System.Drawing.Color.White
        Me.lblResm8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm8.Location = New System.Drawing.Point(168, 28)
        Me.lblResm8.Name = "lblResm8"
        Me.lblResm8.Size = New System.Drawing.Size(48, 16)
        Me.lblResm8.TabIndex = 55
        Me.lblResm8.Text = "8"
        Me.lblResm8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm7
        '
        Me.lblResm7.BackColor = System.Drawing.Color.White
        Me.lblResm7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm7.Location = New System.Drawing.Point(116, 88)
        Me.lblResm7.Name = "lblResm7"
        Me.lblResm7.Size = New System.Drawing.Size(48, 16)
        Me.lblResm7.TabIndex = 54
        Me.lblResm7.Text = "7"
        Me.lblResm7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm6
        '
        Me.lblResm6.BackColor = System.Drawing.Color.White
        Me.lblResm6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm6.Location = New System.Drawing.Point(116, 68)
        Me.lblResm6.Name = "lblResm6"
        Me.lblResm6.Size = New System.Drawing.Size(48, 16)
        Me.lblResm6.TabIndex = 53
        Me.lblResm6.Text = "6"
        Me.lblResm6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm5
        '
        Me.lblResm5.BackColor = System.Drawing.Color.White
        Me.lblResm5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm5.Location = New System.Drawing.Point(116, 48)
        Me.lblResm5.Name = "lblResm5"
        Me.lblResm5.Size = New System.Drawing.Size(48, 16)
        Me.lblResm5.TabIndex = 52
        Me.lblResm5.Text = "5"
        Me.lblResm5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm4
        '
        Me.lblResm4.BackColor = System.Drawing.Color.White
        Me.lblResm4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm4.Location = New System.Drawing.Point(116, 28)
        Me.lblResm4.Name = "lblResm4"
        Me.lblResm4.Size = New System.Drawing.Size(48, 16)
        Me.lblResm4.TabIndex = 51
        Me.lblResm4.Text = "4"
        Me.lblResm4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm3
        '
        Me.lblResm3.BackColor = System.Drawing.Color.White
        Me.lblResm3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm3.Location = New System.Drawing.Point(64, 88)
        Me.lblResm3.Name = "lblResm3"
        Me.lblResm3.Size = New System.Drawing.Size(48, 16)
        Me.lblResm3.TabIndex = 50
        Me.lblResm3.Text = "3"
        Me.lblResm3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm2
        '
        Me.lblResm2.BackColor = System.Drawing.Color.White
        Me.lblResm2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm2.Location = New System.Drawing.Point(64, 68)
        Me.lblResm2.Name = "lblResm2"
        Me.lblResm2.Size = New System.Drawing.Size(48, 16)
        Me.lblResm2.TabIndex = 49
        Me.lblResm2.Text = "2"
        Me.lblResm2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm1
        '
        Me.lblResm1.BackColor = System.Drawing.Color.White
        Me.lblResm1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm1.Location = New System.Drawing.Point(64, 48)
        Me.lblResm1.Name = "lblResm1"
        Me.lblResm1.Size = New System.Drawing.Size(48, 16)
        Me.lblResm1.TabIndex = 48
        Me.lblResm1.Text = "1"
        Me.lblResm1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm0
        '
        Me.lblResm0.BackColor = System.Drawing.Color.White
        Me.lblResm0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm0.Location = New System.Drawing.Point(64, 28)
        Me.lblResm0.Name = "lblResm0"
        Me.lblResm0.Size = New System.Drawing.Size(48, 16)
        Me.lblResm0.TabIndex = 47
        Me.lblResm0.Text = "0"
        Me.lblResm0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGamma4
        '
        Me.lblGamma4.BackColor = System.Drawing.Color.Transparent
        Me.lblGamma4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamma4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGamma4.Location = New System.Drawing.Point(272, 8)
        Me.lblGamma4.Name = "lblGamma4"
        Me.lblGamma4.Size = New System.Drawing.Size(48, 16)
        Me.lblGamma4.TabIndex = 46
        Me.lblGamma4.Text = "1.0"
        Me.lblGamma4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGamma3
        '
        Me.lblGamma3.BackColor = System.Drawing.Color.Transparent
        Me.lblGamma3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamma3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGamma3.Location = New System.Drawing.Point(220, 8)
        Me.lblGamma3.Name = "lblGamma3"
        Me.lblGamma3.Size = New System.Drawing.Size(48, 16)
        Me.lblGamma3.TabIndex = 45
        Me.lblGamma3.Text = "0.8"
        Me.lblGamma3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGamma2
        '
        Me.lblGamma2.BackColor = System.Drawing.Color.Transparent
        Me.lblGamma2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamma2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGamma2.Location = New System.Drawing.Point(168, 8)
        Me.lblGamma2.Name = "lblGamma2"
        Me.lblGamma2.Size = New System.Drawing.Size(48, 16)
        Me.lblGamma2.TabIndex = 44
        Me.lblGamma2.Text = "0.6"
        Me.lblGamma2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGamma1
        '
        Me.lblGamma1.BackColor = System.Drawing.Color.Transparent
        Me.lblGamma1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamma1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGamma1.Location = New System.Drawing.Point(116, 8)
        Me.lblGamma1.Name = "lblGamma1"
        Me.lblGamma1.Size = New System.Drawing.Size(48, 16)
        Me.lblGamma1.TabIndex = 43
        Me.lblGamma1.Text = "0.4"
        Me.lblGamma1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGamma0
        '
        Me.lblGamma0.BackColor = System.Drawing.Color.Transparent
        Me.lblGamma0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamma0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGamma0.Location = New System.Drawing.Point(64, 8)
        Me.lblGamma0.Name = "lblGamma0"
        Me.lblGamma0.Size = New System.Drawing.Size(48, 16)
        Me.lblGamma0.TabIndex = 42
        Me.lblGamma0.Text = "0.2"
        Me.lblGamma0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBar2
        '
        Me.lblBar2.BackColor = System.Drawing.Color.Transparent
        Me.lblBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBar2.Location = New System.Drawing.Point(8, 88)
        Me.lblBar2.Name = "lblBar2"
        Me.lblBar2.Size = New System.Drawing.Size(52, 16)
        Me.lblBar2.TabIndex = 41
        Me.lblBar2.Text = "下端筋"
        Me.lblBar2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBar1
        '
        Me.lblBar1.BackColor = System.Drawing.Color.Transparent
        Me.lblBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBar1.Location = New System.Drawing.Point(8, 68)
        Me.lblBar1.Name = "lblBar1"
        Me.lblBar1.Size = New System.Drawing.Size(52, 16)
        Me.lblBar1.TabIndex = 40
        Me.lblBar1.Text = "上端筋"
        Me.lblBar1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAt
        '
        Me.lblAt.BackColor = System.Drawing.Color.Transparent
        Me.lblAt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAt.Location = New System.Drawing.Point(8, 48)
        Me.lblAt.Name = "lblAt"
        Me.lblAt.Size = New System.Drawing.Size(52, 16)
        Me.lblAt.TabIndex = 39
        Me.lblAt.Text = "at"
        Me.lblAt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPt
        '
        Me.lblPt.BackColor = System.Drawing.Color.Transparent
        Me.lblPt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPt.Location = New System.Drawing.Point(8, 28)
        Me.lblPt.Name = "lblPt"
        Me.lblPt.Size = New System.Drawing.Size(52, 16)
        Me.lblPt.TabIndex = 38
        Me.lblPt.Text = "pt"
        Me.lblPt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(288, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "主筋の必要本数の表示"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.cboBar2)
        Me.Panel4.Controls.Add(Me.LabelBar2)
        Me.Panel4.Controls.Add(Me.lblQd)
        Me.Panel4.Controls.Add(Me.LabelQd)
        Me.Panel4.Controls.Add(Me.lblResq19)
        Me.Panel4.Controls.Add(Me.lblResq18)
        Me.Panel4.Controls.Add(Me.lblResq17)
        Me.Panel4.Controls.Add(Me.lblResq16)
        Me.Panel4.Controls.Add(Me.lblResq15)
        Me.Panel4.Controls.Add(Me.lblResq14)
        Me.Panel4.Controls.Add(Me.lblResq13)
        Me.Panel4.Controls.Add(Me.lblResq12)
        Me.Panel4.Controls.Add(Me.lblResq11)
        Me.Panel4.Controls.Add(Me.lblResq10)
        Me.Panel4.Controls.Add(Me.lblResq9)
        Me.Panel4.Controls.Add(Me.lblResq8)
        Me.Panel4.Controls.Add(Me.lblResq7)
        Me.Panel4.Controls.Add(Me.lblResq6)
        Me.Panel4.Controls.Add(Me.lblResq5)
        Me.Panel4.Controls.Add(Me.lblResq4)
        Me.Panel4.Controls.Add(Me.lblResq3)
        Me.Panel4.Controls.Add(Me.lblResq2)
        Me.Panel4.Controls.Add(Me.lblResq1)
        Me.Panel4.Controls.Add(Me.lblResq0)
        Me.Panel4.Controls.Add(Me.lblPitch4)
        Me.Panel4.Controls.Add(Me.lblPitch3)
        Me.Panel4.Controls.Add(Me.lblPitch2)
        Me.Panel4.Controls.Add(Me.lblPitch1)
        Me.Panel4.Controls.Add(Me.lblPitch0)
        Me.Panel4.Controls.Add(Me.lblSt3)
        Me.Panel4.Controls.Add(Me.lblSt2)
        Me.Panel4.Controls.Add(Me.lblSt1)
        Me.Panel4.Controls.Add(Me.lblSt0)
        Me.Panel4.Location = New System.Drawing.Point(284, 236)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(328, 140)
        Me.Panel4.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(120, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 12)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "kN"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 16)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "ST 間隔"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(260, 112)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(60, 22)
        Me.cboBar2.TabIndex = 37
        '
        'LabelBar2
        '
        Me.LabelBar2.AutoSize = True
        Me.LabelBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBar2.Location = New System.Drawing.Point(212, 116)
        Me.LabelBar2.Name = "LabelBar2"
        Me.LabelBar2.Size = New System.Drawing.Size(38, 14)
        Me.LabelBar2.TabIndex = 69
        Me.LabelBar2.Text = "ST.径"
        '
        'lblQd
        '
        Me.lblQd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQd.Location = New System.Drawing.Point(144, 114)
        Me.lblQd.Name = "lblQd"
        Me.lblQd.Size = New System.Drawing.Size(52, 16)
        Me.lblQd.TabIndex = 68
        '
        'LabelQd
        '
        Me.LabelQd.AutoSize = True
        Me.LabelQd.Location = New System.Drawing.Point(64, 116)
        Me.LabelQd.Name = "LabelQd"
        Me.LabelQd.Size = New System.Drawing.Size(53, 12)
        Me.LabelQd.TabIndex = 67
        Me.LabelQd.Text = "設計応力"
        '
        'lblResq19
        '
        Me.lblResq19.BackColor = System.Drawing.Color.White
        Me.lblResq19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq19.Location = New System.Drawing.Point(272, 88)
        Me.lblResq19.Name = "lblResq19"
        Me.lblResq19.Size = New System.Drawing.Size(48, 16)
        Me.lblResq19.TabIndex = 66
        Me.lblResq19.Text = "19"
        Me.lblResq19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq18
        '
        Me.lblResq18.BackColor = System.Drawing.Color.White
        Me.lblResq18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq18.Location = New System.Drawing.Point(272, 68)
        Me.lblResq18.Name = "lblResq18"
        Me.lblResq18.Size = New System.Drawing.Size(48, 16)
        Me.lblResq18.TabIndex = 65
        Me.lblResq18.Text = "18"
        Me.lblResq18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq17
        '
        Me.lblResq17.BackColor = System.Drawing.Color.White
        Me.lblResq17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq17.Location = New System.Drawing.Point(272, 48)
        Me.lblResq17.Name = "lblResq17"
        Me.lblResq17.Size = New System.Drawing.Size(48, 16)
        Me.lblResq17.TabIndex = 64
        Me.lblResq17.Text = "17"
        Me.lblResq17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq16
        '
        Me.lblResq16.BackColor = System.Drawing.Color.White
        Me.lblResq16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq16.Location = New System.Drawing.Point(272, 28)
        Me.lblResq16.Name = "lblResq16"
        Me.lblResq16.Size = New System.Drawing.Size(48, 16)
        Me.lblResq16.TabIndex = 63
        Me.lblResq16.Text = "16"
        Me.lblResq16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq15
        '
        Me.lblResq15.BackColor = System.Drawing.Color.White
        Me.lblResq15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq15.Location = New System.Drawing.Point(220, 88)
        Me.lblResq15.Name = "lblResq15"
        Me.lblResq15.Size = New System.Drawing.Size(48, 16)
        Me.lblResq15.TabIndex = 62
        Me.lblResq15.Text = "15"
        Me.lblResq15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq14
        '
        Me.lblResq14.BackColor = System.Drawing.Color.White
        Me.lblResq14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq14.Location = New System.Drawing.Point(220, 68)
        Me.lblResq14.Name = "lblResq14"
        Me.lblResq14.Size = New System.Drawing.Size(48, 16)
        Me.lblResq14.TabIndex = 61
        Me.lblResq14.Text = "14"
        Me.lblResq14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq13
        '
        Me.lblResq13.BackColor = System.Drawing.Color.White
        Me.lblResq13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq13.Location = New System.Drawing.Point(220, 48)
        Me.lblResq13.Name = "lblResq13"
        Me.lblResq13.Size = New System.Drawing.Size(48, 16)
        Me.lblResq13.TabIndex = 60
        Me.lblResq13.Text = "13"
        Me.lblResq13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq12
        '
        Me.lblResq12.BackColor = System.Drawing.Color.White
        Me.lblResq12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq12.Location = New System.Drawing.Point(220, 28)
        Me.lblResq12.Name = "lblResq12"
        Me.lblResq12.Size = New System.Drawing.Size(48, 16)
        Me.lblResq12.TabIndex = 59
        Me.lblResq12.Text = "12"
        Me.lblResq12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq11
        '
        Me.lblResq11.BackColor = System.Drawing.Color.White
        Me.lblResq11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq11.Location = New System.Drawing.Point(168, 88)
        Me.lblResq11.Name = "lblResq11"
        Me.lblResq11.Size = New System.Drawing.Size(48, 16)
        Me.lblResq11.TabIndex = 58
        Me.lblResq11.Text = "11"
        Me.lblResq11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq10
        '
        Me.lblResq10.BackColor = System.Drawing.Color.White
        Me.lblResq10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq10.Location = New System.Drawing.Point(168, 68)
        Me.lblResq10.Name = "lblResq10"
        Me.lblResq10.Size = New System.Drawing.Size(48, 16)
        Me.lblResq10.TabIndex = 57
        Me.lblResq10.Text = "10"
        Me.lblResq10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq9
        '
        Me.lblResq9.BackColor = System.Drawing.Color.White
        Me.lblResq9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq9.Location = New System.Drawing.Point(168, 48)
        Me.lblResq9.Name = "lblResq9"
        Me.lblResq9.Size = New System.Drawing.Size(48, 16)
        Me.lblResq9.TabIndex = 56
        Me.lblResq9.Text = "9"
        Me.lblResq9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq8
        '
        Me.lblResq8.BackColor = System.Drawing.Color.White
        Me.lblResq8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq8.Location = New System.Drawing.Point(168, 28)
        Me.lblResq8.Name = "lblResq8"
        Me.lblResq8.Size = New System.Drawing.Size(48, 16)
        Me.lblResq8.TabIndex = 55
        Me.lblResq8.Text = "8"
        Me.lblResq8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq7
        '
        Me.lblResq7.BackColor = System.Drawing.Color.White
        Me.lblResq7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq7.Location = New System.Drawing.Point(116, 88)
        Me.lblResq7.Name = "lblResq7"
        Me.lblResq7.Size = New System.Drawing.Size(48, 16)
        Me.lblResq7.TabIndex = 54
        Me.lblResq7.Text = "7"
        Me.lblResq7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq6
        '
        Me.lblResq6.BackColor = System.Drawing.Color.White
        Me.lblResq6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq6.Location = New System.Drawing.Point(116, 68)
        Me.lblResq6.Name = "lblResq6"
        Me.lblResq6.Size = New System.Drawing.Size(48, 16)
        Me.lblResq6.TabIndex = 53
        Me.lblResq6.Text = "6"
        Me.lblResq6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq5
        '
        Me.lblResq5.BackColor = System.Drawing.Color.White
        Me.lblResq5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq5.Location = New System.Drawing.Point(116, 48)
        Me.lblResq5.Name = "lblResq5"
        Me.lblResq5.Size = New System.Drawing.Size(48, 16)
        Me.lblResq5.TabIndex = 52
        Me.lblResq5.Text = "5"
        Me.lblResq5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq4
        '
        Me.lblResq4.BackColor = System.Drawing.Color.White
        Me.lblResq4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq4.Location = New System.Drawing.Point(116, 28)
        Me.lblResq4.Name = "lblResq4"
        Me.lblResq4.Size = New System.Drawing.Size(48, 16)
        Me.lblResq4.TabIndex = 51
        Me.lblResq4.Text = "4"
        Me.lblResq4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq3
        '
        Me.lblResq3.BackColor = System.Drawing.Color.White
        Me.lblResq3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq3.Location = New System.Drawing.Point(64, 88)
        Me.lblResq3.Name = "lblResq3"
        Me.lblResq3.Size = New System.Drawing.Size(48, 16)
        Me.lblResq3.TabIndex = 50
        Me.lblResq3.Text = "3"
        Me.lblResq3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq2
        '
        Me.lblResq2.BackColor = System.Drawing.Color.White
        Me.lblResq2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq2.Location = New System.Drawing.Point(64, 68)
        Me.lblResq2.Name = "lblResq2"
        Me.lblResq2.Size = New System.Drawing.Size(48, 16)
        Me.lblResq2.TabIndex = 49
        Me.lblResq2.Text = "2"
        Me.lblResq2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq1
        '
        Me.lblResq1.BackColor = System.Drawing.Color.White
        Me.lblResq1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq1.Location = New System.Drawing.Point(64, 48)
        Me.lblResq1.Name = "lblResq1"
        Me.lblResq1.Size = New System.Drawing.Size(48, 16)
        Me.lblResq1.TabIndex = 48
        Me.lblResq1.Text = "1"
        Me.lblResq1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq0
        '
        Me.lblResq0.BackColor = System.Drawing.Color.White
        Me.lblResq0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResq0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq0.Location = New System.Drawing.Point(64, 28)
        Me.lblResq0.Name = "lblResq0"
        Me.lblResq0.Size = New System.Drawing.Size(48, 16)
        Me.lblResq0.TabIndex = 47
        Me.lblResq0.Text = "0"
        Me.lblResq0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPitch4
        '
        Me.lblPitch4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPitch4.Location = New System.Drawing.Point(272, 8)
        Me.lblPitch4.Name = "lblPitch4"
        Me.lblPitch4.Size = New System.Drawing.Size(48, 16)
        Me.lblPitch4.TabIndex = 46
        Me.lblPitch4.Text = "4"
        Me.lblPitch4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPitch3
        '
        Me.lblPitch3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPitch3.Location = New System.Drawing.Point(220, 8)
        Me.lblPitch3.Name = "lblPitch3"
        Me.lblPitch3.Size = New System.Drawing.Size(48, 16)
        Me.lblPitch3.TabIndex = 45
        Me.lblPitch3.Text = "3"
        Me.lblPitch3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPitch2
        '
        Me.lblPitch2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPitch2.Location = New System.Drawing.Point(168, 8)
        Me.lblPitch2.Name = "lblPitch2"
        Me.lblPitch2.Size = New System.Drawing.Size(48, 16)
        Me.lblPitch2.TabIndex = 44
        Me.lblPitch2.Text = "2"
        Me.lblPitch2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPitch1
        '
        Me.lblPitch1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPitch1.Location = New System.Drawing.Point(116, 8)
        Me.lblPitch1.Name = "lblPitch1"
        Me.lblPitch1.Size = New System.Drawing.Size(48, 16)
        Me.lblPitch1.TabIndex = 43
        Me.lblPitch1.Text = "1"
        Me.lblPitch1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPitch0
        '
        Me.lblPitch0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPitch0.Location = New System.Drawing.Point(64, 8)
        Me.lblPitch0.Name = "lblPitch0"
        Me.lblPitch0.Size = New System.Drawing.Size(48, 16)
        Me.lblPitch0.TabIndex = 42
        Me.lblPitch0.Text = "0"
        Me.lblPitch0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSt3
        '
        Me.lblSt3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSt3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSt3.Location = New System.Drawing.Point(8, 88)
        Me.lblSt3.Name = "lblSt3"
        Me.lblSt3.Size = New System.Drawing.Size(52, 16)
        Me.lblSt3.TabIndex = 41
        Me.lblSt3.Text = "3"
        Me.lblSt3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSt2
        '
        Me.lblSt2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSt2.Location = New System.Drawing.Point(8, 68)
        Me.lblSt2.Name = "lblSt2"
        Me.lblSt2.Size = New System.Drawing.Size(52, 16)
        Me.lblSt2.TabIndex = 40
        Me.lblSt2.Text = "2"
        Me.lblSt2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSt1
        '
        Me.lblSt1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSt1.Location = New System.Drawing.Point(8, 48)
        Me.lblSt1.Name = "lblSt1"
        Me.lblSt1.Size = New System.Drawing.Size(52, 16)
        Me.lblSt1.TabIndex = 39
        Me.lblSt1.Text = "1"
        Me.lblSt1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSt0
        '
        Me.lblSt0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSt0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSt0.Location = New System.Drawing.Point(8, 28)
        Me.lblSt0.Name = "lblSt0"
        Me.lblSt0.Size = New System.Drawing.Size(52, 16)
        Me.lblSt0.TabIndex = 38
        Me.lblSt0.Text = "0"
        Me.lblSt0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(292, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "許容せん断力の表示"
        '
        'btnShow
        '
        Me.btnShow.Location = New System.Drawing.Point(464, 8)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(68, 24)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "再表示"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'LinkCopy
        '
        Me.LinkCopy.Image = CType(resources.GetObject("LinkCopy.Image"), System.Drawing.Image)
        Me.LinkCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkCopy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCopy.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkCopy.Location = New System.Drawing.Point(20, 340)
        Me.LinkCopy.Name = "LinkCopy"
        Me.LinkCopy.Size = New System.Drawing.Size(60, 24)
        Me.LinkCopy.TabIndex = 9
        Me.LinkCopy.TabStop = True
        Me.LinkCopy.Text = "コピー"
        Me.LinkCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmShowBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 384)
        Me.Controls.Add(Me.LinkCopy)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picGraph)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowBar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "必要配筋の一覧表示"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radLoad1 As System.Windows.Forms.RadioButton
    Friend WithEvents radLoad0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radSection2 As System.Windows.Forms.RadioButton
    Friend WithEvents radSection1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSection0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelGamma As System.Windows.Forms.Label
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBar1 As System.Windows.Forms.Label
    Friend WithEvents lblMd As System.Windows.Forms.Label
    Friend WithEvents LabelMd As System.Windows.Forms.Label
    Friend WithEvents lblResm19 As System.Windows.Forms.Label
    Friend WithEvents lblResm18 As System.Windows.Forms.Label
    Friend WithEvents lblResm17 As System.Windows.Forms.Label
    Friend WithEvents lblResm16 As System.Windows.Forms.Label
    Friend WithEvents lblResm15 As System.Windows.Forms.Label
    Friend WithEvents lblResm14 As System.Windows.Forms.Label
    Friend WithEvents lblResm13 As System.Windows.Forms.Label
    Friend WithEvents lblResm12 As System.Windows.Forms.Label
    Friend WithEvents lblResm11 As System.Windows.Forms.Label
    Friend WithEvents lblResm10 As System.Windows.Forms.Label
    Friend WithEvents lblResm9 As System.Windows.Forms.Label
    Friend WithEvents lblResm8 As System.Windows.Forms.Label
    Friend WithEvents lblResm7 As System.Windows.Forms.Label
    Friend WithEvents lblResm6 As System.Windows.Forms.Label
    Friend WithEvents lblResm5 As System.Windows.Forms.Label
    Friend WithEvents lblResm4 As System.Windows.Forms.Label
    Friend WithEvents lblResm3 As System.Windows.Forms.Label
    Friend WithEvents lblResm2 As System.Windows.Forms.Label
    Friend WithEvents lblResm1 As System.Windows.Forms.Label
    Friend WithEvents lblResm0 As System.Windows.Forms.Label
    Friend WithEvents lblGamma4 As System.Windows.Forms.Label
    Friend WithEvents lblGamma3 As System.Windows.Forms.Label
    Friend WithEvents lblGamma2 As System.Windows.Forms.Label
    Friend WithEvents lblGamma1 As System.Windows.Forms.Label
    Friend WithEvents lblGamma0 As System.Windows.Forms.Label
    Friend WithEvents lblBar2 As System.Windows.Forms.Label
    Friend WithEvents lblBar1 As System.Windows.Forms.Label
    Friend WithEvents lblAt As System.Windows.Forms.Label
    Friend WithEvents lblPt As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboBar2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBar2 As System.Windows.Forms.Label
    Friend WithEvents lblQd As System.Windows.Forms.Label
    Friend WithEvents LabelQd As System.Windows.Forms.Label
    Friend WithEvents lblResq19 As System.Windows.Forms.Label
    Friend WithEvents lblResq18 As System.Windows.Forms.Label
    Friend WithEvents lblResq17 As System.Windows.Forms.Label
    Friend WithEvents lblResq16 As System.Windows.Forms.Label
    Friend WithEvents lblResq15 As System.Windows.Forms.Label
    Friend WithEvents lblResq14 As System.Windows.Forms.Label
    Friend WithEvents lblResq13 As System.Windows.Forms.Label
    Friend WithEvents lblResq12 As System.Windows.Forms.Label
    Friend WithEvents lblResq11 As System.Windows.Forms.Label
    Friend WithEvents lblResq10 As System.Windows.Forms.Label
    Friend WithEvents lblResq9 As System.Windows.Forms.Label
    Friend WithEvents lblResq8 As System.Windows.Forms.Label
    Friend WithEvents lblResq7 As System.Windows.Forms.Label
    Friend WithEvents lblResq6 As System.Windows.Forms.Label
    Friend WithEvents lblResq5 As System.Windows.Forms.Label
    Friend WithEvents lblResq4 As System.Windows.Forms.Label
    Friend WithEvents lblResq3 As System.Windows.Forms.Label
    Friend WithEvents lblResq2 As System.Windows.Forms.Label
    Friend WithEvents lblResq1 As System.Windows.Forms.Label
    Friend WithEvents lblResq0 As System.Windows.Forms.Label
    Friend WithEvents lblPitch4 As System.Windows.Forms.Label
    Friend WithEvents lblPitch3 As System.Windows.Forms.Label
    Friend WithEvents lblPitch2 As System.Windows.Forms.Label
    Friend WithEvents lblPitch1 As System.Windows.Forms.Label
    Friend WithEvents lblPitch0 As System.Windows.Forms.Label
    Friend WithEvents lblSt3 As System.Windows.Forms.Label
    Friend WithEvents lblSt2 As System.Windows.Forms.Label
    Friend WithEvents lblSt1 As System.Windows.Forms.Label
    Friend WithEvents lblSt0 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
End Class
