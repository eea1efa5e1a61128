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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowBar))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radLoad1 = New System.Windows.Forms.RadioButton
        Me.radLoad0 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radSection1 = New System.Windows.Forms.RadioButton
        Me.radSection0 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.picGraph = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelNd = New System.Windows.Forms.Label
        Me.lblResm8 = New System.Windows.Forms.Label
        Me.lblResm7 = New System.Windows.Forms.Label
        Me.lblResm6 = New System.Windows.Forms.Label
        Me.lblResm5 = New System.Windows.Forms.Label
        Me.lblResm4 = New System.Windows.Forms.Label
        Me.lblResm3 = New System.Windows.Forms.Label
        Me.lblResm2 = New System.Windows.Forms.Label
        Me.lblResm1 = New System.Windows.Forms.Label
        Me.lblResm0 = New System.Windows.Forms.Label
        Me.LabelRef = New System.Windows.Forms.Label
        Me.lblNd1 = New System.Windows.Forms.Label
        Me.lblNd0 = New System.Windows.Forms.Label
        Me.lblBar1 = New System.Windows.Forms.Label
        Me.lblAt = New System.Windows.Forms.Label
        Me.lblPt = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.LabelBar1 = New System.Windows.Forms.Label
        Me.lblMd = New System.Windows.Forms.Label
        Me.LabelMd = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPitch = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabelHOOP = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.LabelBar2 = New System.Windows.Forms.Label
        Me.lblQd = New System.Windows.Forms.Label
        Me.LabelQd = New System.Windows.Forms.Label
        Me.lblResq3 = New System.Windows.Forms.Label
        Me.lblResq2 = New System.Windows.Forms.Label
        Me.lblResq1 = New System.Windows.Forms.Label
        Me.lblResq0 = New System.Windows.Forms.Label
        Me.lblHp3 = New System.Windows.Forms.Label
        Me.lblHp2 = New System.Windows.Forms.Label
        Me.lblHp1 = New System.Windows.Forms.Label
        Me.lblHp0 = New System.Windows.Forms.Label
        Me.LabelQa = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnShow = New System.Windows.Forms.Button
        Me.LinkCopy = New System.Windows.Forms.LinkLabel
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.txtPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radLoad1)
        Me.Panel2.Controls.Add(Me.radLoad0)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(204, 4)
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
        Me.Panel1.Controls.Add(Me.radSection1)
        Me.Panel1.Controls.Add(Me.radSection0)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(196, 32)
        Me.Panel1.TabIndex = 2
        '
        'radSection1
        '
        Me.radSection1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSection1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSection1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSection1.Location = New System.Drawing.Point(128, 4)
        Me.radSection1.Name = "radSection1"
        Me.radSection1.Size = New System.Drawing.Size(56, 24)
        Me.radSection1.TabIndex = 2
        Me.radSection1.Text = "Y方向"
        Me.radSection1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radSection0
        '
        Me.radSection0.Appearance = System.Windows.Forms.Appearance.Button
        Me.radSection0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radSection0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSection0.Location = New System.Drawing.Point(68, 4)
        Me.radSection0.Name = "radSection0"
        Me.radSection0.Size = New System.Drawing.Size(56, 24)
        Me.radSection0.TabIndex = 1
        Me.radSection0.Text = "X方向"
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
        Me.btnClose.Location = New System.Drawing.Point(496, 8)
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
        Me.Label3.Location = New System.Drawing.Point(20, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "許容曲げモーメントの表示"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Controls.Add(Me.LabelNd)
        Me.Panel3.Controls.Add(Me.lblResm8)
        Me.Panel3.Controls.Add(Me.lblResm7)
        Me.Panel3.Controls.Add(Me.lblResm6)
        Me.Panel3.Controls.Add(Me.lblResm5)
        Me.Panel3.Controls.Add(Me.lblResm4)
        Me.Panel3.Controls.Add(Me.lblResm3)
        Me.Panel3.Controls.Add(Me.lblResm2)
        Me.Panel3.Controls.Add(Me.lblResm1)
        Me.Panel3.Controls.Add(Me.lblResm0)
        Me.Panel3.Controls.Add(Me.LabelRef)
        Me.Panel3.Controls.Add(Me.lblNd1)
        Me.Panel3.Controls.Add(Me.lblNd0)
        Me.Panel3.Controls.Add(Me.lblBar1)
        Me.Panel3.Controls.Add(Me.lblAt)
        Me.Panel3.Controls.Add(Me.lblPt)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.cboBar1)
        Me.Panel3.Controls.Add(Me.LabelBar1)
        Me.Panel3.Controls.Add(Me.lblMd)
        Me.Panel3.Controls.Add(Me.LabelMd)
        Me.Panel3.Location = New System.Drawing.Point(284, 68)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(280, 144)
        Me.Panel3.TabIndex = 5
        '
        'LabelNd
        '
        Me.LabelNd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNd.Location = New System.Drawing.Point(8, 8)
        Me.LabelNd.Name = "LabelNd"
        Me.LabelNd.Size = New System.Drawing.Size(60, 16)
        Me.LabelNd.TabIndex = 0
        Me.LabelNd.Text = "設計軸力"
        Me.LabelNd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResm8
        '
        Me.lblResm8.BackColor = System.Drawing.Color.White
        Me.lblResm8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm8.Location = New System.Drawing.Point(184, 68)
        Me.lblResm8.Name = "lblResm8"
        Me.lblResm8.Size = New System.Drawing.Size(48, 16)
        Me.lblResm8.TabIndex = 15
        Me.lblResm8.Text = "8"
        Me.lblResm8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm7
        '
        Me.lblResm7.BackColor = System.Drawing.Color.White
        Me.lblResm7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm7.Location = New System.Drawing.Point(184, 48)
        Me.lblResm7.Name = "lblResm7"
        Me.lblResm7.Size = New System.Drawing.Size(48, 16)
        Me.lblResm7.TabIndex = 11
        Me.lblResm7.Text = "7"
        Me.lblResm7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm6
        '
        Me.lblResm6.BackColor = System.Drawing.Color.White
        Me.lblResm6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm6.Location = New System.Drawing.Point(184, 28)
        Me.lblResm6.Name = "lblResm6"
        Me.lblResm6.Size = New System.Drawing.Size(48, 16)
        Me.lblResm6.TabIndex = 7
        Me.lblResm6.Text = "6"
        Me.lblResm6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm5
        '
        Me.lblResm5.BackColor = System.Drawing.Color.White
        Me.lblResm5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm5.Location = New System.Drawing.Point(124, 68)
        Me.lblResm5.Name = "lblResm5"
        Me.lblResm5.Size = New System.Drawing.Size(48, 16)
        Me.lblResm5.TabIndex = 14
        Me.lblResm5.Text = "5"
        Me.lblResm5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm4
        '
        Me.lblResm4.BackColor = System.Drawing.Color.White
        Me.lblResm4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm4.Location = New System.Drawing.Point(124, 48)
        Me.lblResm4.Name = "lblResm4"
        Me.lblResm4.Size = New System.Drawing.Size(48, 16)
        Me.lblResm4.TabIndex = 10
        Me.lblResm4.Text = "4"
        Me.lblResm4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm3
        '
        Me.lblResm3.BackColor = System.Drawing.Color.White
        Me.lblResm3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm3.Location = New System.Drawing.Point(124, 28)
        Me.lblResm3.Name = "lblResm3"
        Me.lblResm3.Size = New System.Drawing.Size(48, 16)
        Me.lblResm3.TabIndex = 6
        Me.lblResm3.Text = "3"
        Me.lblResm3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm2
        '
        Me.lblResm2.BackColor = System.Drawing.Color.White
        Me.lblResm2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm2.Location = New System.Drawing.Point(72, 68)
        Me.lblResm2.Name = "lblResm2"
        Me.lblResm2.Size = New System.Drawing.Size(48, 16)
        Me.lblResm2.TabIndex = 13
        Me.lblResm2.Text = "2"
        Me.lblResm2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm1
        '
        Me.lblResm1.BackColor = System.Drawing.Color.White
        Me.lblResm1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm1.Location = New System.Drawing.Point(72, 48)
        Me.lblResm1.Name = "lblResm1"
        Me.lblResm1.Size = New System.Drawing.Size(48, 16)
        Me.lblResm1.TabIndex = 9
        Me.lblResm1.Text = "1"
        Me.lblResm1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResm0
        '
        Me.lblResm0.BackColor = System.Drawing.Color.White
        Me.lblResm0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResm0.Location = New System.Drawing.Point(72, 28)
        Me.lblResm0.Name = "lblResm0"
        Me.lblResm0.Size = New System.Drawing.Size(48, 16)
        Me.lblResm0.TabIndex = 5
        Me.lblResm0.Text = "0"
        Me.lblResm0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelRef
        '
        Me.LabelRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRef.Location = New System.Drawing.Point(184, 8)
        Me.LabelRef.Name = "LabelRef"
        Me.LabelRef.Size = New System.Drawing.Size(48, 16)
        Me.LabelRef.TabIndex = 3
        Me.LabelRef.Text = "参考値"
        Me.LabelRef.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNd1
        '
        Me.lblNd1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNd1.ForeColor = System.Drawing.Color.Black
        Me.lblNd1.Location = New System.Drawing.Point(124, 8)
        Me.lblNd1.Name = "lblNd1"
        Me.lblNd1.Size = New System.Drawing.Size(48, 16)
        Me.lblNd1.TabIndex = 2
        Me.lblNd1.Text = "1"
        Me.lblNd1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNd0
        '
        Me.lblNd0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNd0.ForeColor = System.Drawing.Color.Black
        Me.lblNd0.Location = New System.Drawing.Point(72, 8)
        Me.lblNd0.Name = "lblNd0"
        Me.lblNd0.Size = New System.Drawing.Size(48, 16)
        Me.lblNd0.TabIndex = 1
        Me.lblNd0.Text = "0"
        Me.lblNd0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBar1
        '
        Me.lblBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBar1.Location = New System.Drawing.Point(8, 68)
        Me.lblBar1.Name = "lblBar1"
        Me.lblBar1.Size = New System.Drawing.Size(60, 16)
        Me.lblBar1.TabIndex = 12
        Me.lblBar1.Text = "必要配筋"
        Me.lblBar1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAt
        '
        Me.lblAt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAt.Location = New System.Drawing.Point(8, 48)
        Me.lblAt.Name = "lblAt"
        Me.lblAt.Size = New System.Drawing.Size(60, 16)
        Me.lblAt.TabIndex = 8
        Me.lblAt.Text = "at"
        Me.lblAt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPt
        '
        Me.lblPt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPt.Location = New System.Drawing.Point(8, 28)
        Me.lblPt.Name = "lblPt"
        Me.lblPt.Size = New System.Drawing.Size(60, 16)
        Me.lblPt.TabIndex = 4
        Me.lblPt.Text = "pt"
        Me.lblPt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(68, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "kN・m"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar1.Location = New System.Drawing.Point(68, 112)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(60, 22)
        Me.cboBar1.TabIndex = 20
        '
        'LabelBar1
        '
        Me.LabelBar1.AutoSize = True
        Me.LabelBar1.Location = New System.Drawing.Point(12, 116)
        Me.LabelBar1.Name = "LabelBar1"
        Me.LabelBar1.Size = New System.Drawing.Size(41, 12)
        Me.LabelBar1.TabIndex = 19
        Me.LabelBar1.Text = "主筋径"
        '
        'lblMd
        '
        Me.lblMd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMd.Location = New System.Drawing.Point(108, 90)
        Me.lblMd.Name = "lblMd"
        Me.lblMd.Size = New System.Drawing.Size(52, 16)
        Me.lblMd.TabIndex = 18
        '
        'LabelMd
        '
        Me.LabelMd.AutoSize = True
        Me.LabelMd.Location = New System.Drawing.Point(12, 92)
        Me.LabelMd.Name = "LabelMd"
        Me.LabelMd.Size = New System.Drawing.Size(53, 12)
        Me.LabelMd.TabIndex = 16
        Me.LabelMd.Text = "設計応力"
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
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.txtPitch)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.LabelHOOP)
        Me.Panel4.Controls.Add(Me.cboBar2)
        Me.Panel4.Controls.Add(Me.LabelBar2)
        Me.Panel4.Controls.Add(Me.lblQd)
        Me.Panel4.Controls.Add(Me.LabelQd)
        Me.Panel4.Controls.Add(Me.lblResq3)
        Me.Panel4.Controls.Add(Me.lblResq2)
        Me.Panel4.Controls.Add(Me.lblResq1)
        Me.Panel4.Controls.Add(Me.lblResq0)
        Me.Panel4.Controls.Add(Me.lblHp3)
        Me.Panel4.Controls.Add(Me.lblHp2)
        Me.Panel4.Controls.Add(Me.lblHp1)
        Me.Panel4.Controls.Add(Me.lblHp0)
        Me.Panel4.Controls.Add(Me.LabelQa)
        Me.Panel4.Location = New System.Drawing.Point(284, 240)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(280, 104)
        Me.Panel4.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(252, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "mm"
        '
        'txtPitch
        '
        Me.txtPitch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPitch.Location = New System.Drawing.Point(200, 72)
        Me.txtPitch.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtPitch.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPitch.Name = "txtPitch"
        Me.txtPitch.Size = New System.Drawing.Size(48, 22)
        Me.txtPitch.TabIndex = 16
        Me.txtPitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPitch.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(132, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 14)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "HOOP間隔"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(68, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "kN"
        '
        'LabelHOOP
        '
        Me.LabelHOOP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHOOP.Location = New System.Drawing.Point(8, 8)
        Me.LabelHOOP.Name = "LabelHOOP"
        Me.LabelHOOP.Size = New System.Drawing.Size(52, 16)
        Me.LabelHOOP.TabIndex = 0
        Me.LabelHOOP.Text = "本数"
        Me.LabelHOOP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBar2.Location = New System.Drawing.Point(68, 72)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(56, 22)
        Me.cboBar2.TabIndex = 14
        '
        'LabelBar2
        '
        Me.LabelBar2.AutoSize = True
        Me.LabelBar2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBar2.Location = New System.Drawing.Point(12, 76)
        Me.LabelBar2.Name = "LabelBar2"
        Me.LabelBar2.Size = New System.Drawing.Size(52, 14)
        Me.LabelBar2.TabIndex = 13
        Me.LabelBar2.Text = "HOOP径"
        '
        'lblQd
        '
        Me.lblQd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQd.Location = New System.Drawing.Point(92, 50)
        Me.lblQd.Name = "lblQd"
        Me.lblQd.Size = New System.Drawing.Size(52, 16)
        Me.lblQd.TabIndex = 12
        '
        'LabelQd
        '
        Me.LabelQd.AutoSize = True
        Me.LabelQd.Location = New System.Drawing.Point(12, 52)
        Me.LabelQd.Name = "LabelQd"
        Me.LabelQd.Size = New System.Drawing.Size(53, 12)
        Me.LabelQd.TabIndex = 10
        Me.LabelQd.Text = "設計応力"
        '
        'lblResq3
        '
        Me.lblResq3.BackColor = System.Drawing.Color.White
        Me.lblResq3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq3.Location = New System.Drawing.Point(220, 28)
        Me.lblResq3.Name = "lblResq3"
        Me.lblResq3.Size = New System.Drawing.Size(48, 16)
        Me.lblResq3.TabIndex = 9
        Me.lblResq3.Text = "3"
        Me.lblResq3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq2
        '
        Me.lblResq2.BackColor = System.Drawing.Color.White
        Me.lblResq2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq2.Location = New System.Drawing.Point(168, 28)
        Me.lblResq2.Name = "lblResq2"
        Me.lblResq2.Size = New System.Drawing.Size(48, 16)
        Me.lblResq2.TabIndex = 8
        Me.lblResq2.Text = "2"
        Me.lblResq2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq1
        '
        Me.lblResq1.BackColor = System.Drawing.Color.White
        Me.lblResq1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq1.Location = New System.Drawing.Point(116, 28)
        Me.lblResq1.Name = "lblResq1"
        Me.lblResq1.Size = New System.Drawing.Size(48, 16)
        Me.lblResq1.TabIndex = 7
        Me.lblResq1.Text = "1"
        Me.lblResq1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResq0
        '
        Me.lblResq0.BackColor = System.Drawing.Color.White
        Me.lblResq0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResq0.Location = New System.Drawing.Point(64, 28)
        Me.lblResq0.Name = "lblResq0"
        Me.lblResq0.Size = New System.Drawing.Size(48, 16)
        Me.lblResq0.TabIndex = 6
        Me.lblResq0.Text = "0"
        Me.lblResq0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHp3
        '
        Me.lblHp3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHp3.Location = New System.Drawing.Point(220, 8)
        Me.lblHp3.Name = "lblHp3"
        Me.lblHp3.Size = New System.Drawing.Size(48, 16)
        Me.lblHp3.TabIndex = 4
        Me.lblHp3.Text = "3"
        Me.lblHp3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHp2
        '
        Me.lblHp2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHp2.Location = New System.Drawing.Point(168, 8)
        Me.lblHp2.Name = "lblHp2"
        Me.lblHp2.Size = New System.Drawing.Size(48, 16)
        Me.lblHp2.TabIndex = 3
        Me.lblHp2.Text = "2"
        Me.lblHp2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHp1
        '
        Me.lblHp1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHp1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHp1.Location = New System.Drawing.Point(116, 8)
        Me.lblHp1.Name = "lblHp1"
        Me.lblHp1.Size = New System.Drawing.Size(48, 16)
        Me.lblHp1.TabIndex = 2
        Me.lblHp1.Text = "1"
        Me.lblHp1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHp0
        '
        Me.lblHp0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHp0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHp0.Location = New System.Drawing.Point(64, 8)
        Me.lblHp0.Name = "lblHp0"
        Me.lblHp0.Size = New System.Drawing.Size(48, 16)
        Me.lblHp0.TabIndex = 1
        Me.lblHp0.Text = "0"
        Me.lblHp0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelQa
        '
        Me.LabelQa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelQa.Location = New System.Drawing.Point(8, 28)
        Me.LabelQa.Name = "LabelQa"
        Me.LabelQa.Size = New System.Drawing.Size(52, 16)
        Me.LabelQa.TabIndex = 5
        Me.LabelQa.Text = "耐力"
        Me.LabelQa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(292, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "許容せん断力の表示"
        '
        'btnShow
        '
        Me.btnShow.Location = New System.Drawing.Point(420, 8)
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
        Me.LinkCopy.Location = New System.Drawing.Point(24, 336)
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
        Me.ClientSize = New System.Drawing.Size(576, 367)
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
        CType(Me.txtPitch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radLoad1 As System.Windows.Forms.RadioButton
    Friend WithEvents radLoad0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radSection1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSection0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBar1 As System.Windows.Forms.Label
    Friend WithEvents lblMd As System.Windows.Forms.Label
    Friend WithEvents LabelMd As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents LabelNd As System.Windows.Forms.Label
    Friend WithEvents lblResm8 As System.Windows.Forms.Label
    Friend WithEvents lblResm7 As System.Windows.Forms.Label
    Friend WithEvents lblResm6 As System.Windows.Forms.Label
    Friend WithEvents lblResm5 As System.Windows.Forms.Label
    Friend WithEvents lblResm4 As System.Windows.Forms.Label
    Friend WithEvents lblResm3 As System.Windows.Forms.Label
    Friend WithEvents lblResm2 As System.Windows.Forms.Label
    Friend WithEvents lblResm1 As System.Windows.Forms.Label
    Friend WithEvents lblResm0 As System.Windows.Forms.Label
    Friend WithEvents LabelRef As System.Windows.Forms.Label
    Friend WithEvents lblNd1 As System.Windows.Forms.Label
    Friend WithEvents lblNd0 As System.Windows.Forms.Label
    Friend WithEvents lblBar1 As System.Windows.Forms.Label
    Friend WithEvents lblAt As System.Windows.Forms.Label
    Friend WithEvents lblPt As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPitch As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelHOOP As System.Windows.Forms.Label
    Friend WithEvents cboBar2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBar2 As System.Windows.Forms.Label
    Friend WithEvents lblQd As System.Windows.Forms.Label
    Friend WithEvents LabelQd As System.Windows.Forms.Label
    Friend WithEvents lblResq3 As System.Windows.Forms.Label
    Friend WithEvents lblResq2 As System.Windows.Forms.Label
    Friend WithEvents lblResq1 As System.Windows.Forms.Label
    Friend WithEvents lblResq0 As System.Windows.Forms.Label
    Friend WithEvents lblHp3 As System.Windows.Forms.Label
    Friend WithEvents lblHp2 As System.Windows.Forms.Label
    Friend WithEvents lblHp1 As System.Windows.Forms.Label
    Friend WithEvents lblHp0 As System.Windows.Forms.Label
    Friend WithEvents LabelQa As System.Windows.Forms.Label
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
End Class
