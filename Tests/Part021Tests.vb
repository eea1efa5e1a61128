Option Strict Off

Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Rallevia

' 021_Rallevia (擁壁の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part021Tests
    Implements IDisposable

    ''' <summary>
    ''' Drives the Rallevia main form through its controls for defaults, cantilever and gravity
    ''' calculations, seismic cases, inputs that options enable, case handling, three file formats,
    ''' preview and the bar dialogs. StartMain first resets the state the program keeps across
    ''' forms: bar materials and default bars in the registry and in modMain, and err_num. Fill, Res
    ''' and Titles set inputs and read labels by name, and StartWithCases stores cases with rising
    ''' H1. All tests use one fixed temporary folder, and Dispose disposes every open form.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Part021")).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because disposing a form removes it from OpenForms while the
        ' loop runs.
        For Each w In Application.OpenForms.Cast(Of Form).ToList()
            w.Dispose()
        Next
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        MessageAnswer = DialogResult.OK
        ' With False, DeleteSubKeyTree does not throw when the key is absent.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Using key = Registry.CurrentUser.CreateSubKey(KEY_BARDEF) : key.DeleteValue("Job14", False) : End Using
        ' Even indices get 2 and odd ones 11, the pairs that BarMaterialsAndDefaultBarsAreStored
        ' expects wherever it changed nothing.
        For i As Integer = 0 To 7 : modMain.def_bar(i) = If(i Mod 2 = 0, 2, 11) : Next
        modMain.err_num = -1        ' as in a new process: nothing calculated yet
        ' SetUserInfo must succeed before frmMain is built.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ' 反力式: H1 3000, H2 500, L1 1000, L2 1500, T1 = T2 400, D1 = D2 500, ランキン φ 30°, γ 18,
    ' μ 0.5, allowable bearing 50 kN/m2 (Fc 21, γc 24, bar centroid 50 mm are the defaults).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal h1 As String = "3000")
        f.txtTitle.Text = t : f.radStyle0.Checked = True : f.cboKa.SelectedIndex = 2
        f.txtDatf4.Text = h1 : f.txtDatf5.Text = "500" : f.txtDatf6.Text = "1000" : f.txtDatf7.Text = "1500"
        f.txtDatf8.Text = "400" : f.txtDatf9.Text = "400" : f.txtDatf10.Text = "500" : f.txtDatf11.Text = "500"
        f.txtDatf1.Text = "0.5" : f.txtDatf3.Text = "18" : f.txtDatf17.Text = "30" : f.txtDatf18.Text = "50"
    End Sub

    Private Function Res(ByVal f As frmMain, ByVal ParamArray idx() As Integer) As String()
        ' Find searches nested panels, and Trim removes the padding some labels carry.
        Return idx.Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text.Trim()).ToArray()
    End Function

    Private Function Titles(ByVal f As frmMain) As String()
        Return f.cboTitle.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    Private Function StartWithCases(ByVal ParamArray t() As String) As frmMain
        Dim f = StartMain()
        For i As Integer = 0 To t.Length - 1
            ' H1 is 3000 for the first case and 3500 for the second, 500 more for each case after.
            Fill(f, t(i), CStr(3000 + 500 * i))
            f.btnPutData.PerformClick()
        Next
        ' This clears the startup message and any messages from the puts, so tests see only their
        ' own.
        Messages.Clear()
        Return f
    End Function

    <Fact>
    Public Sub StartShowsTheDefaultsAndRefusesTheCommandLineFile()
        Dim f = StartMain()
        ' StartMain does not clear Messages, so the refusal at startup is the single message
        ' checked below.
        Assert.Equal("無題 - 擁壁の設計", f.Text)
        Assert.Equal({"50", "50", "0.5", "21", "24"}, {f.txtDatf12.Text, f.txtDatf13.Text, f.txtDatf14.Text, f.txtFc.Text, f.txtGamma.Text})
        Assert.Equal({"   D10", "自動設定", "12"}, {f.cboBarKei3.Text, f.cboBarPitch3.Text, CStr(f.cboBarPitch0.Items.Count)})
        ' Rounding to six places compares the stored Doubles without floating-point noise.
        Assert.Equal({14.2, 60.0}, {Math.Round(modMain.atf(0, 0), 6), Math.Round(modMain.atp(0, 0), 6)})
        Assert.NotNull(f.picExp.Image)
        ' The runner's command line names Tests.dll: FileToData reads it and refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        Assert.Equal({"新しいデータ"}, Titles(f))
    End Sub

    <Fact>
    Public Sub CalcDesignsTheCantileverWall()
        Dim f = StartMain()
        Fill(f, "A")
        ' Here ΣV = 28.8 + 34.8 + 81.0 = 144.6 on a 2.9 m base, Mt = 36.75 × 3.5/3 = 42.9 and Mr =
        ' 259.2, so d = (259.2 − 42.9)/144.6 = 1.50 and e = 1.45 − 1.50 = −0.05. Then σ =
        ' 144.6/2.9 × (1 + 6 × 0.05/2.9) = 55, Mr/Mt = 6.04 and 0.5 × 144.6/36.75 = 1.97, the
        ' values asserted below.
        f.btnCalc.PerformClick()
        ' ka = tan²30° ; W1 = 24·3·0.4, W2 = 24·1.45, W3 = 18·1.5·3 ; PH = ka·18·3.5²/2 ; Mt = PH·3.5/3 ;
        ' Mr = 28.8·1.2 + 34.8·1.45 + 81·2.15 ; σ = ΣV/L·(1 + 6e/L) over 50 ; M = ka·18·3³/6 = 27 kN.m,
        ' at = 27e6/(195·0.875·350) = 452 mm2 for D10@150 (473 mm2).
        Assert.Equal({"0.33", "28.8", "34.8", "81.0", "36.8", "43", "259", "1.50", "-0.05", "55", "6.04", "1.97", "< 1/6"},
                     Res(f, 13, 0, 1, 2, 4, 8, 9, 10, 11, 14, 15, 16, 35))
        ' The ratio 0.96 is 452/473, the needed area over the area of D10@150.
        Assert.Equal({"27.0", "452", "D10@150", "0.96", "D10@200", "0.16"}, Res(f, 17, 31, 21, 25, 22, 26))
        ' σ of 55 is over the allowable 50, so lblResf14 turns OrangeRed while 6.04 stays Black.
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf14.ForeColor, f.lblResf15.ForeColor})
        Assert.Equal("", f.lblWarning.Text)
        ' An empty H1 gives its warning and leaves W1 blank.
        Fill(f, "A", "")
        f.mnuCalc.PerformClick()
        Assert.Equal({"H1の値に誤りがある", ""}, {f.lblWarning.Text, f.lblResf0.Text})
        ' Clearing the friction angle in txtDatf17 gives its own warning.
        Fill(f, "A") : f.txtDatf17.Text = ""
        f.btnCalc.PerformClick()
        Assert.Equal("内部摩擦角が入力されていない", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub CalcChecksTheGravityWallForTheSeismicCaseToo()
        Dim f = StartMain()
        ' 重力式: H1 2000, T1 1000 at the base, T2 500 at the top, vertical back.
        Fill(f, "G", "2000") : f.radStyle1.Checked = True
        f.txtDatf5.Text = "" : f.txtDatf8.Text = "1000" : f.txtDatf9.Text = "500" : f.chkOpt0.Checked = True
        ' With chkOpt0 checked and no seismic coefficient, the calculation stops with the warning.
        f.btnCalc.PerformClick()
        Assert.Equal("震度が入力されていない", f.lblWarning.Text)
        f.txtDatf19.Text = "0.2"
        ' On the 1.0 m base, d = (22 − 8)/36 = 0.39, e = 0.5 − 0.39 = 0.11 and σ = 36 × (1 + 6 ×
        ' 0.11) = 60, with Mr/Mt = 22/8 = 2.75; W2 and the bar results stay blank.
        f.btnCalc.PerformClick()
        ' W1 = 24·2·(1 + 0.5)/2, PH = 18·4/6, Mt = 12·2/3, Mr = 36·0.611, H/F = 0.5·36/12.
        Assert.Equal({"36.0", "", "12.0", "8", "22", "0.39", "0.11", "60", "2.75", "1.50", "", ""}, Res(f, 0, 1, 4, 8, 9, 10, 11, 14, 15, 16, 21, 25))
        ' radResult1 switches the result panel to the seismic case, where label 13 and LabelPH1
        ' change.
        f.radResult1.Checked = True
        ' Mononobe-Okabe with θ = atan 0.2, δ = φ/2.
        Assert.Equal({"0.45", "PE"}, {Res(f, 13)(0), f.LabelPH1.Text})
    End Sub

    <Fact>
    Public Sub TheSeismicStemTakesTheSeismicWedge()
        Dim f = StartMain()
        ' 試行くさび法 under a 10° slope raised 2 m, 設計震度 0.2.
        Fill(f, "W") : f.cboKa.SelectedIndex = 3 : f.txtDatf16.Text = "10" : f.txtDatf25.Text = "2"
        f.chkOpt0.Checked = True : f.txtDatf19.Text = "0.2"
        f.btnCalc.PerformClick()
        Assert.Equal({"", "25.9"}, {f.lblWarning.Text, Res(f, 17)(0)})
        ' The results checked above belong to the normal case; radResult1 shows the seismic ones.
        f.radResult1.Checked = True
        ' The stem's wedge is taken with θ = atan 0.2 and δ = φ/2 as the stability one is: M at the
        ' base 51.7 kN.m (the normal wedge plus the stem's inertia would give 35.2).
        Assert.Equal({"0.55", "51.7", "573"}, Res(f, 13, 17, 31))
    End Sub

    <Fact>
    Public Sub AGravityWallLeaningOnItsHeelBearsAtTheHeel()
        Dim f = StartMain()
        ' 重力式, クーロン: H1 200, T1 1000, T2 10 with a vertical back. PV acts at the heel, so the
        ' resultant lies d = 0.67 m from the toe, e = -0.17 m past the middle third.
        Fill(f, "G", "200") : f.radStyle1.Checked = True : f.cboKa.SelectedIndex = 1
        f.txtDatf5.Text = "" : f.txtDatf8.Text = "1000" : f.txtDatf9.Text = "10"
        ' Here e = 0.5 − 0.67 = −0.17 lies past L/6 = 0.167, which the last label reports as >
        ' 1/6.
        f.btnCalc.PerformClick()
        ' The triangle stands on the heel: σmax = 2V / (3 (L - d)) = 2 × 2.4 / (3 × 0.33) = 5.
        Assert.Equal({"", "0.67", "-0.17", "5", "> 1/6"}, {f.lblWarning.Text, Res(f, 10)(0), Res(f, 11)(0), Res(f, 14)(0), Res(f, 35)(0)})
    End Sub

    <Fact>
    Public Sub TheFirstCalculationTakesTheChosenBarsAllowableStress()
        ' As in a new process: no bar chosen by an earlier calculation (and none left for the
        ' next test).
        For i As Integer = 0 To 11 : modMain.bar_pla(i) = 0 : Next
        Dim f = StartMain()
        ' Index 6 of cboBarKei0 is the D19 named in the assertions below.
        Fill(f, "A") : f.cboBarKei0.SelectedIndex = 6
        f.btnCalc.PerformClick()
        ' bar_pla is cleared again before the assertions can fail, so no later test starts with a
        ' bar chosen.
        For i As Integer = 0 To 11 : modMain.bar_pla(i) = 0 : Next
        ' D19 is SD345: at = 27e6 / (215 × 0.875 × 350) = 410 mm2 (SD295's 195 would give 452).
        Assert.Equal({"27.0", "410", "D19@200", "0.29"}, Res(f, 17, 31, 21, 25))
    End Sub

    <Fact>
    Public Sub OptionsEnableTheirInputsAndEmptyPartsTakeTheirTwins()
        Dim f = StartMain()
        f.cboKa.SelectedIndex = 0
        ' cboKa 0 takes a typed ka in txtDatf0 and disables the friction angle and the seismic
        ' option.
        Assert.Equal({True, False, False}, {f.txtDatf0.Enabled, f.txtDatf17.Enabled, f.chkOpt0.Enabled})
        f.cboKa.SelectedIndex = 3
        Assert.Equal({False, True}, {f.txtDatf0.Enabled, f.txtDatf25.Enabled})
        ' Each option checkbox enables its own inputs.
        f.chkOpt1.Checked = True : f.chkOpt3.Checked = True
        Assert.Equal({True, True, True}, {f.txtDatf20.Enabled, f.txtDatf23.Enabled, f.txtDatf24.Enabled})
        f.txtDatf7.Text = "1500"
        ' Switching to the gravity style disables and clears L2, and disables the bar link and
        ' chkOpt2.
        f.radStyle1.Checked = True
        Assert.Equal({False, False, False, ""}, {f.txtDatf7.Enabled, f.LinkSelectBar.Enabled, f.chkOpt2.Enabled, f.txtDatf7.Text})
        Assert.NotNull(f.picExp.Image)
        ' OnLostFocus is protected, so it is called by reflection to run the lost-focus handling
        ' without moving focus.
        Dim lost = Sub(c As Control) GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        f.radStyle0.Checked = True
        ' T2 is empty when T1 loses focus, so T2 takes T1's 400.
        f.txtDatf8.Text = "400" : f.txtDatf9.Text = "" : lost(f.txtDatf8)
        ' D2 already holds 450, so D1 losing focus leaves it as it is.
        f.txtDatf10.Text = "500" : f.txtDatf11.Text = "450" : lost(f.txtDatf10)
        Assert.Equal({"400", "450"}, {f.txtDatf9.Text, f.txtDatf11.Text})
        ' The shape link is only clicked: the test requires only that it does not throw.
        ClickLink(f.LinkShowSahpe)
    End Sub

    <Fact>
    Public Sub DataCasesPutMoveDuplicateCopySortAndDelete()
        Dim f = StartWithCases("A", "B")
        Assert.Equal({"A", "B", "新しいデータ"}, Titles(f))
        ' btnBefore from the empty case shows B, and mnuBeforeData then shows A.
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal({"A", "3000", "28.8"}, {f.txtTitle.Text, f.txtDatf4.Text, Res(f, 0)(0)})
        f.btnNext.PerformClick()
        Assert.Equal("3500", f.txtDatf4.Text)
        f.mnuNewData.PerformClick()
        Assert.Equal("", f.txtDatf4.Text)
        ' Duplicate fills the empty case from B, with H1 3500.
        f.btnDuplicate.PerformClick()
        Assert.Equal("3500", f.txtDatf4.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        ' The copy dialog's first title is A, so H1 3000 comes in.
        f.mnuCopyData.PerformClick()
        Assert.Equal("3000", f.txtDatf4.Text)
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        ' Moving title 1 (B) up puts it first.
        f.mnuSortData.PerformClick()
        Assert.Equal({"B", "A", "新しいデータ"}, Titles(f))
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(0, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        ' Checking item 0, now B, and answering Yes deletes it; one case is left and the form
        ' stays on the new one, shown as 2 / 1.
        f.mnuDeleteData.PerformClick()
        Assert.Equal({"A", "新しいデータ"}, Titles(f))
        Assert.Equal("2 / 1", f.lblDataNum.Text)
    End Sub

    <Fact>
    Public Sub ATypedKaIsKeptWhenShownAfterACaseOfTheOtherStyle()
        Dim f = StartMain()
        Fill(f, "G", "2000") : f.radStyle1.Checked = True
        f.txtDatf5.Text = "" : f.txtDatf8.Text = "1000" : f.txtDatf9.Text = "500"
        f.btnPutData.PerformClick()
        Fill(f, "K") : f.cboKa.SelectedIndex = 0 : f.txtDatf0.Text = "0.4"
        f.btnPutData.PerformClick()
        ' Going back twice reaches G, the other style; going forward then shows K again, whose
        ' typed ka and L1 must not be replaced by G's.
        f.btnBefore.PerformClick() : f.btnBefore.PerformClick() : f.btnNext.PerformClick()
        Assert.Equal({"K", "0.4", "1000"}, {f.txtTitle.Text, f.txtDatf0.Text, f.txtDatf6.Text})
        f.btnCalc.PerformClick()
        ' The typed 0.4 is the ka used in the calculation.
        Assert.Equal({"", "0.40"}, {f.lblWarning.Text, Res(f, 13)(0)})
    End Sub

    ' Saves through the dialog, starts anew and opens the file again.
    Private Sub SaveNewOpen(ByVal f As frmMain, ByVal fn As String, ByVal save As ToolStripItem)
        ' The file is removed first, because the fixed folder may hold one from an earlier test or
        ' run.
        File.Delete(fn)
        FileDialog(f.SaveFileDialog1, fn, save)
        ' Yes answers mnuNew's question about discarding the current data.
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        FileDialog(f.OpenFileDialog1, fn, f.btnOpen)
    End Sub

    <Fact>
    Public Sub FilesSaveAndOpenBinaryXmlAndTheOldFormat()
        Dim f = StartWithCases("A", "B")
        ' mnuName saves under a new name, and the caption then takes that name.
        SaveNewOpen(f, Path.Combine(Dir, "wall021.R14"), f.mnuName)
        Assert.Equal({"A", "B", "新しいデータ"}, Titles(f))
        Assert.Equal({"wall021 - 擁壁の設計", "28.8"}, {f.Text, Res(f, 0)(0)})
        f.txtTitle.Text = "A2"
        f.btnSave.PerformClick()
        SaveNewOpen(f, Path.Combine(Dir, "wall021.xml"), f.mnuName)
        Assert.Equal({"A2", "B", "新しいデータ"}, Titles(f))
        Dim old As String = Path.Combine(Dir, "wall021old.R14")
        SaveNewOpen(f, old, f.mnuNameOld)
        Assert.Equal(1914, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        Assert.Equal({"A2", "B", "新しいデータ"}, Titles(f))
        ' After the old-format round trip the first case still shows H1 3000, W1 28.8 and the
        ' ratio 0.96.
        Assert.Equal({"3000", "28.8", "0.96"}, {f.txtDatf4.Text, Res(f, 0)(0), Res(f, 25)(0)})
    End Sub

    <Fact>
    Public Sub TheOldFormatGetsTheEditsOfTheCaseShown()
        Dim f = StartWithCases("A", "B")
        f.btnBefore.PerformClick()
        ' The edit goes to the shown case B without btnPutData, and the old-format save must still
        ' carry it.
        f.txtDatf4.Text = "4200"
        SaveNewOpen(f, Path.Combine(Dir, "wall021edit.R14"), f.mnuNameOld)
        ' Going forward from the first case shows B.
        f.btnNext.PerformClick()
        Assert.Equal({"B", "4200"}, {f.txtTitle.Text, f.txtDatf4.Text})
    End Sub

    <Fact>
    Public Sub XmlKeepsTheFrontSoilAndTheConcreteWeight()
        Dim f = StartMain()
        Fill(f, "F") : f.chkOpt2.Checked = True : f.txtGamma.Text = "23"
        f.btnPutData.PerformClick()
        f.btnBefore.PerformClick()
        ' All 36 labels are kept as shown before the save, to compare with a calculation after it.
        Dim shown = Res(f, Enumerable.Range(0, 36).ToArray())
        SaveNewOpen(f, Path.Combine(Dir, "wall021soil.xml"), f.mnuName)
        ' chkOpt2 and the concrete weight 23 come back from the XML.
        Assert.Equal({"True", "23"}, {CStr(f.chkOpt2.Checked), f.txtGamma.Text})
        ' XML keeps the inputs only; calculated again they give what was shown before the save,
        ' W1 = 23 × 3 × 0.4 = 27.6 among them.
        f.btnCalc.PerformClick()
        Assert.Equal("27.6", shown(0))
        Assert.Equal(shown, Res(f, Enumerable.Range(0, 36).ToArray()))
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesOpen()
        Dim fn As String = Path.Combine(Dir, "wall021cut.xml")
        ' The file breaks off after its first record.
        File.WriteAllText(fn, "<?xml version=""1.0"" encoding=""utf-8""?><擁壁の設計><Record><Name>X</Name><H1>2000</H1></Record><Rec")
        Dim f = StartWithCases("A", "B")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, fn, f.btnOpen)
        ' The discard question comes first and the read error second; they are the only messages
        ' because StartWithCases cleared the list.
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "ファイルの読み込み時にエラーが発生しました"}, Messages)
        Assert.Equal({"A", "B", "新しいデータ"}, Titles(f))
        f.btnBefore.PerformClick()
        ' B is still case 2 of 2, with its H1 of 3500.
        Assert.Equal({"B", "3500", "2 / 2"}, {f.txtTitle.Text, f.txtDatf4.Text, f.lblDataNum.Text})
    End Sub

    <Fact>
    Public Sub OpenReadsThe5114Format()
        Dim fn As String = Path.Combine(Dir, "wall021net.R14")
        ' datf holds 31 Doubles and opt 22 Integers; the file pads them with 65 and 13 zeros.
        Dim datf = New Double(30) {}, opt = New Integer(21) {}
        ' The values set here match the gravity wall of
        ' CalcChecksTheGravityWallForTheSeismicCaseToo: H1 2000, T1 1000, T2 500, μ 0.5, γ 18 and
        ' φ 30.
        datf(1) = 0.5 : datf(3) = 18 : datf(4) = 2000 : datf(8) = 1000 : datf(9) = 500 : datf(17) = 30 : datf(19) = 21 : datf(20) = 24
        opt(12) = 2 : opt(14) = 1
        Using w As New BinaryWriter(File.Create(fn))
            ' Four Int16 values start the file, with 5114 as the second.
            For Each v As Short In {1, 5114, 0, 0} : w.Write(v) : Next
            ' Next come 96 Doubles and 35 Integers, then the title as an Int32 byte count followed
            ' by its code page 932 (Shift_JIS) bytes.
            For Each v In datf.Concat(New Double(64) {}) : w.Write(v) : Next
            For Each v In opt.Concat(New Integer(12) {}) : w.Write(v) : Next
            Dim t = System.Text.Encoding.GetEncoding(932).GetBytes("擁壁G")
            w.Write(t.Length) : w.Write(t)
        End Using
        Dim f = StartMain()
        FileDialog(f.OpenFileDialog1, fn, f.mnuOpen)
        Assert.Equal({"擁壁G", "新しいデータ"}, Titles(f))
        ' W1 36.0 and PH 12.0 are the values the same wall gives in the gravity test.
        Assert.Equal({"36.0", "12.0"}, Res(f, 0, 4))
    End Sub

    <Fact>
    Public Sub PreviewDrawsDataAndDetailSheetsAndPrintIsRefused()
        Dim f = StartWithCases("A", "B")
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.Close()
                                 End Sub)
        ' Closing the preview without printing adds no message.
        f.btnPreview.PerformClick()
        ' The data and the detail sheet of each case, one a page.
        Assert.Equal({4, 0, 0}, {pages, pr_data_count, Messages.Count})
        ' This time the preview's print button is pressed, the first of four refusals.
        WhenShown(Of frmPreview)(Sub(d) d.btnPrint.PerformClick())
        f.mnuPreview.PerformClick()
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim v(14) As Integer
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      ' The 19 set in the style dialog's txtDati0 comes back as
                                      ' GetPrnStyle's fourth value.
                                      d.txtDati0.Value = 19
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        GetPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        Assert.Equal(19, v(3))
    End Sub

    <Fact>
    Public Sub CheckRatioListShowsTheFourPlacesAndSetsTheChosenBar()
        Dim f = StartMain()
        Fill(f, "A")
        Dim seen As String() = Nothing
        WhenShown(Of Slab.frmSelectBar)(Sub(d)
                                            ' Label(11k + p + 1) is size k, pitch p: D10@150 is Label5.
                                            seen = {d.Controls.Find("Label5", True)(0).Text, CStr(d.Controls.Find("Label5", True)(0).BackColor = Color.LightBlue)}
                                            ' OnClick is protected, so the label is clicked by
                                            ' reflection; by the rule above, Label29 is k = 2, p =
                                            ' 6, which the assertions show as D13@200 with 452/635
                                            ' = 0.71.
                                            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.Controls.Find("Label29", True)(0), New Object() {EventArgs.Empty})
                                            d.btnOk.PerformClick()
                                        End Sub)
        ClickLink(f.LinkSelectBar)
        ' The ratio 0.96 is 452/473 for the D10@150 label, which is highlighted LightBlue.
        Assert.Equal({"0.96", "True"}, seen)
        ' D13@200 gives 635 mm2 against 452.
        Assert.Equal({"   D13", "@200", "D13@200", "0.71"}, {f.cboBarKei0.Text, f.cboBarPitch0.Text, Res(f, 21)(0), Res(f, 25)(0)})
    End Sub

    <Fact>
    Public Sub BarMaterialsAndDefaultBarsAreStored()
        Dim f = StartMain()
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' Choosing material 1 for bar size 0 must show up in
                                    ' kei_mat(0).
                                    d.cboMat(0).SelectedIndex = 1
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal(1, modMain.kei_mat(0))
        WhenShown(Of Slab.frmDefaultBar)(Sub(d)
                                             d.cboBarKei1.SelectedIndex = 4
                                             d.cboBarPitch1.SelectedIndex = 6
                                             d.btnOk.PerformClick()
                                         End Sub)
        ClickLink(f.LinkDefBar)
        Dim def(7) As Integer
        ' GetBarDef reads eight values for job 14; only pair 1 differs from StartMain's
        ' alternating 2 and 11, now 4 and 6.
        GetBarDef(14, 7, def)
        Assert.Equal({2, 11, 4, 6, 2, 11, 2, 11}, def)
        ' After a restart the dialog shows them again.
        f.Dispose()
        ' def_bar is zeroed and err_num reset, so the new form can show the bars only from what
        ' was stored.
        For i As Integer = 0 To 7 : modMain.def_bar(i) = 0 : Next
        modMain.err_num = -1
        f = New frmMain : f.Show()
        Dim shown As Object() = Nothing
        WhenShown(Of Slab.frmDefaultBar)(Sub(d)
                                             shown = {d.cboBarKei1.Text, d.cboBarPitch1.Text}
                                             d.Close()
                                         End Sub)
        ClickLink(f.LinkDefBar)
        ' The stored indices 4 and 6 show as D16 and @200.
        Assert.Equal({"   D16", "@200"}, shown)
        ' The registry is cleaned here as well, so later tests start without stored materials or
        ' bars.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Using key = Registry.CurrentUser.CreateSubKey(KEY_BARDEF) : key.DeleteValue("Job14", False) : End Using
    End Sub

    <Fact>
    Public Sub ExitAsksWhenThereAreChanges()
        Dim f = StartWithCases("A")
        ' Cancel refuses the exit, so the form stays open.
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        Assert.False(f.IsDisposed)
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？"}, Messages)
        MessageAnswer = DialogResult.Yes
        ' Yes confirms the exit, and the form is disposed.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
