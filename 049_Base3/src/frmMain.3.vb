Imports System.IO
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '*********************************************************************
    '		デ－タ移動
    '	【機　能】	データ値をコントロールへコピー
    '*********************************************************************
    Private Sub ShowData()
        txtDatf0.Text = FloatToStr(datf(0), 0)              '杭径
        txtDatf1.Text = FloatToStr(datf(2), 0)              'NL
        txtDatf2.Text = FloatToStr(datf(3), 0)              'NE
        txtDatf3.Text = FloatToStr(datf(4), 0)              'Px
        txtDatf4.Text = FloatToStr(datf(5), 0)              'Ex
        txtDatf5.Text = FloatToStr(datf(6), 0)              'Py
        txtDatf6.Text = FloatToStr(datf(7), 0)              'Ey
        txtDatf7.Text = FloatToStr(datf(8), 0)              'Ax
        txtDatf8.Text = FloatToStr(datf(9), 0)              'Ay
        txtDatf9.Text = FloatToStr(datf(10), 0)             'D1
        txtDatf10.Text = FloatToStr(datf(11), 0)            'D2
        txtDatf11.Text = FloatToStr(datf(12), 0)            'dt
        txtDatf12.Text = FloatToStr(datf(13), 0)            'Df
        txtDatf13.Text = FloatToStr(datf(14), 0)            'MLx
        txtDatf14.Text = FloatToStr(datf(15), 0)            'MEx
        txtDatf15.Text = FloatToStr(datf(16), 0)            'MLy
        txtDatf16.Text = FloatToStr(datf(17), 0)            'MEy
        txtDatf17.Text = FloatToStr(datf(18), 0)            'ex
        txtDatf18.Text = FloatToStr(datf(19), 0)            'ey
        txtFc.Text = FloatToStr(datf(20), 0)                'コンクリート強度
        txtGamma.Text = FloatToStr(datf(21), 0)             '単位重量
        txtDati0.Value = dati1(0)                           '設計配筋 X
        txtDati1.Value = dati1(1)                           '設計配筋 Y
        cboBar0.SelectedIndex = dati2(1)                    '主筋1
        cboBar1.SelectedIndex = dati2(2)                    '主筋2
        chkHenshin.Checked = IntToBool(dati2(3))            '曲げによる付加応力を考慮する
        cboPile.SelectedIndex = dati2(4)                    '杭配置
        chkXY.Checked = IntToBool(dati2(5))                 'X,Yの鉄筋を同じにする
        chkHook.Checked = IntToBool(dati2(6))               'フックを設ける
        chkWeight1.Checked = IntToBool(dati2(7))            '基礎自重を自動計算しない
        chkWeight2.Checked = IntToBool(dati2(8))            '応力計算時に自重を引かない
        cboXY.SelectedIndex = dati2(9)                      '二軸曲げの取扱い
        chkFuchaku.Checked = IntToBool(dati2(12))           '平均付着応力度により検討する
        txtTitle.Text = title                               'タイトル
        UpdateDataNum()
        SetControl()    'コントロールの値の設定
        picShape.Refresh()
    End Sub

    '*********************************************************************
    '	コントロールの値の設定
    '*********************************************************************
    Private Sub SetControl()
        Dim nTmp As Boolean
        Dim n As Integer = cboPile.SelectedIndex
        nTmp = chkHenshin.Checked
        txtDatf13.Enabled = nTmp
        txtDatf14.Enabled = nTmp
        txtDatf15.Enabled = nTmp
        txtDatf16.Enabled = nTmp
        lblDatf13.Enabled = nTmp
        lblDatf14.Enabled = nTmp
        lblDatf15.Enabled = nTmp
        lblDatf16.Enabled = nTmp
        cboBar1.Enabled = Not (chkXY.Checked)
        ' 杭1本はPx,Pyとも、1列配置(2本, 3本1列)はPyを使わない
        txtDatf3.Enabled = (n <> 0)
        lblDatf3.Enabled = txtDatf3.Enabled
        txtDatf5.Enabled = (n <> 0 And n <> 1 And n <> 3)
        lblDatf5.Enabled = txtDatf5.Enabled
    End Sub

    Private Sub GetOneData(ByVal n As Integer)
        Dim i, j As Integer

        title = Data(n).title
        For i = 0 To A_DATF
            datf(i) = Data(n).datf(i)
        Next i
        For i = 0 To A_DATI1
            dati1(i) = Data(n).dati1(i)
        Next i
        For i = 0 To A_DATI2
            dati2(i) = Data(n).dati2(i)
        Next i
        For i = 0 To 1
            For j = 0 To A_RESF
                resf(i, j) = Data(n).resf(i, j)
            Next j
            For j = 0 To A_RESI
                resi(i, j) = Data(n).resi(i, j)
            Next j
        Next i
        For i = 0 To A_KEI_MAT
            kei_mat(i) = Data(n).kei_mat(i)
        Next i
        err_num = Data(n).err_num
    End Sub

#Region "モデル図"
    '杭基礎の平面をPictureボックスに描画
    Private Sub DrawShape(ByVal g As System.Drawing.Graphics)
        g.Clear(Color.WhiteSmoke)
    End Sub
#End Region

    Private Sub UpdateDataNum() 'データ番号を表示
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

End Class
