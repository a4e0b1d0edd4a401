' Keeps the options controls of FormMain consistent with each other and with the shared settings
' object myTb. setCntrlColor loads the color pickers from myTb, and the two monochrome preset
' handlers call it right after they overwrite myTb's colors. Each picker's ColorSelected handler
' opens ColorDialog1 for its custom slot unless F_SetCntrl is True. Catalog radio buttons reload
' star or milky-way data through setCatalog while a progress bar is shown, and checkbox handlers
' enable, disable or clear dependent options. ComboBoxZoom, TrackBarZoom and LabelZoom are kept in
' step, and the two date pickers mirror each other, using F_datetimeValueChangeCancel and
' timeBeforCahange to carry the date when the hour wraps.
Option Strict On

Imports System
Imports System.Math

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''----------------------------------------------------------------
    '''' <summary>画面データの読み込み</summary>
    ''----------------------------------------------------------------
    Private Sub setCntrlColor()
        ' Pushes each color held in myTb into its matching picker control. The pickers only show
        ' what is in myTb after this runs, so code that changes myTb colors must call it
        ' afterwards, as both preset handlers do.
        With myTb

            UsrConColorWaku.selectedColor = myTb.waku.color
            UsrConColorSeiya.selectedColor = myTb.seiya.color
            UsrConColorChuko.selectedColor = myTb.seiya.colorChuko
            UsrConColorHakume.selectedColor = myTb.seiya.colorHakume
            UsrConColorKose.selectedColor = myTb.koses.color
            UsrConColorAmanogawa.selectedColor = myTb.amanogawa.color
            UsrConColorSun.selectedColor = myTb.sun.color
            UsrConColorSunset.selectedColor = myTb.sun.settingColor
            UsrConColorMoon.selectedColor = myTb.moon.color
            UsrConColorMoonKage.selectedColor = myTb.moon.kageColor
            UsrConColorMoonDay.selectedColor = myTb.moon.dayColor
            UsrConColorMercury.selectedColor = myTb.mercury.color
            UsrConColorVenus.selectedColor = myTb.venus.color
            UsrConColorMars.selectedColor = myTb.mars.color
            UsrConColorJupiter.selectedColor = myTb.jupiter.color
            UsrConColorSaturn.selectedColor = myTb.saturn.color
            UsrConColorMarsLine.selectedColor = myTb.mars.markColor
            UsrConColorJupiterLIne.selectedColor = myTb.jupiter.markColor
            UsrConColorSaturnLine.selectedColor = myTb.saturn.markColor
            ' The seven spectral-class pickers read myTb.koses through its default indexed member,
            ' keyed by the class letter rather than by a named field.
            UsrConColor2SpectrumO.selectedColor = myTb.koses("O")
            UsrConColor2SpectrumB.selectedColor = myTb.koses("B")
            UsrConColor2SpectrumA.selectedColor = myTb.koses("A")
            UsrConColor2SpectrumF.selectedColor = myTb.koses("F")
            UsrConColor2SpectrumG.selectedColor = myTb.koses("G")
            UsrConColor2SpectrumK.selectedColor = myTb.koses("K")
            UsrConColor2SpectrumM.selectedColor = myTb.koses("M")
            UsrConColorComet.selectedColor = myTb.comet.color
            UsrConColorMeteor.selectedColor = myTb.ryusegun.color
            UsrConColorMessier.selectedColor = myTb.messiers.color
            UsrConColorNameSeiza.selectedColor = myTb.names.seizaFontColor
            UsrConColorNameKose.selectedColor = myTb.names.koseFontColor
            UsrConColorNameKisetsu.selectedColor = myTb.names.kisetsuFontColor
            UsrConColorGetsure.selectedColor = myTb.moon.fontColor
            UsrConColorNameComet.selectedColor = myTb.comet.nameFontColor
            UsrConColorNameMeteor.selectedColor = myTb.ryusegun.nameFontColor
            UsrConColorNameMessier.selectedColor = myTb.messiers.nameFontColor
            UsrConColorNumMessier.selectedColor = myTb.messiers.numFontColor
            UsrConColorHRNum.selectedColor = myTb.koses.numFontColor
            UsrConColorHoui.selectedColor = myTb.waku.houiFontColor
            UsrConColorLocation.selectedColor = myTb.waku.LocationFontColor
            UsrConColorTokeiHokui.selectedColor = myTb.waku.tokeiHokuiFontColor
            UsrConColorGDayJST.selectedColor = myTb.waku.GdayJSTFontColor
            UsrConColorText.selectedColor = myTb.waku.fontColor
            UsrConColorLineSeiza.selectedColor = myTb.seiza.color
            UsrConColorLineKisetsu.selectedColor = myTb.seiza.kisetsuColor
            UsrConColorLineKodo.selectedColor = myTb.seiya.kodoColor
            UsrConColorLineHoui.selectedColor = myTb.seiya.houiColor
            UsrConColorKeshiki.selectedColor = myTb.landscape.color
            UsrConColorKeshikiDay.selectedColor = myTb.landscape.dayColor
        End With
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub RadioButtonHIP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonHIP.CheckedChanged

        ' CheckedChanged also fires on the radio button being cleared, so the Checked test makes
        ' only the newly selected catalog load.
        If RadioButtonHIP.Checked = True Then
            ' The bar is shown and reset to 1 before setCatalog receives it, and hidden once the
            ' call returns, so it is visible only while the catalog is read.
            Me.ProgressBarReadCatalog.Visible = True
            ProgressBarReadCatalog.Value = 1
            myTb.koses.setCatalog("hip_main", ProgressBarReadCatalog)
            ' If NumericUpDownTokyu holds more than a new Maximum, NumericUpDown lowers its Value
            ' to fit; for example, 9 under hip_main becomes 7 after switching to yale.
            NumericUpDownTokyu.Maximum = 11
            ' hip_main is also the name CheckBoxKoseFill_CheckedChanged looks for before
            ' re-enabling B-V coloring.
            CheckBoxColorByBV.Enabled = True
            Me.ProgressBarReadCatalog.Visible = False
        End If

    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub RadioButtonYALE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonYALE.CheckedChanged

        ' Same sequence as RadioButtonHIP_CheckedChanged for the yale catalog, with a Maximum of 7
        ' for NumericUpDownTokyu.
        If RadioButtonYALE.Checked = True Then
            Me.ProgressBarReadCatalog.Visible = True
            ProgressBarReadCatalog.Value = 1
            myTb.koses.setCatalog("yale", ProgressBarReadCatalog)
            NumericUpDownTokyu.Maximum = 7
            ' With yale loaded, B-V coloring is both disabled and cleared, so a checked state from
            ' the previous catalog cannot carry over.
            CheckBoxColorByBV.Enabled = False
            CheckBoxColorByBV.Checked = False
            Me.ProgressBarReadCatalog.Visible = False
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckBoxKoseFill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKoseFill.CheckedChanged

        ' Shine display and B-V coloring are offered only while filled stars are on. On uncheck
        ' both are disabled and cleared, so neither can stay active while hidden from the user.
        If CheckBoxKoseFill.Checked = True Then
            CheckBoxKoseShineShow.Enabled = True
            ' B-V coloring comes back only when the loaded catalog name, compared
            ' case-insensitively, is hip_main, the name RadioButtonHIP_CheckedChanged loads.
            If myTb.koses.catalogName.ToLower() = "hip_main" Then
                CheckBoxColorByBV.Enabled = True
            End If
        Else
            CheckBoxKoseShineShow.Enabled = False
            CheckBoxKoseShineShow.Checked = False
            CheckBoxColorByBV.Enabled = False
            CheckBoxColorByBV.Checked = False
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckBoxColorByBV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxColorByBV.CheckedChanged
        ' B-V and spectrum coloring exclude each other. Clearing the other box raises its handler,
        ' but that handler does nothing because it only acts on a check.
        If CheckBoxColorByBV.Checked Then
            CheckBoxSpectrum.Checked = False
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckBoxColorSpectrum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSpectrum.CheckedChanged
        ' Mirror of CheckBoxColorByBV_CheckedChanged: checking spectrum coloring clears B-V
        ' coloring.
        If CheckBoxSpectrum.Checked Then
            CheckBoxColorByBV.Checked = False
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub RadioButtonMWay1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMWay1.CheckedChanged

        ' Same load pattern as the star catalogs, but for myTb.amanogawa and ProgressBarReadMWay;
        ' only the radio that became checked loads its catalog.
        If RadioButtonMWay1.Checked = True Then
            Me.ProgressBarReadMWay.Visible = True
            ProgressBarReadMWay.Value = 1
            myTb.amanogawa.setCatalog("milkyway", ProgressBarReadMWay)
            ' The label is swapped per catalog so that the same density control, with its range of
            ' 1 to 10, is described to suit milkyway.
            LabelMWayMitsudo.Text = "点密度[1～10]"
            Me.ProgressBarReadMWay.Visible = False
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub RadioButtonMWay2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMWay2.CheckedChanged

        If RadioButtonMWay2.Checked = True Then
            Me.ProgressBarReadMWay.Visible = True
            ProgressBarReadMWay.Value = 1
            myTb.amanogawa.setCatalog("milkyway2", ProgressBarReadMWay)
            ' The milkyway2 wording for the same control, keeping the range of 1 to 10.
            LabelMWayMitsudo.Text = "塗濃度[1～10]"
            Me.ProgressBarReadMWay.Visible = False
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckboxWakuseFill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWakuseFill.CheckedChanged

        ' CheckBoxWakuseRealShow is enabled only while CheckBoxWakuseFill is checked and
        ' CheckBoxWakuseMarkShow is not. This handler and CheckboxWakuseMarkShow_CheckedChanged
        ' together keep that rule.
        If CheckBoxWakuseFill.Checked = False Then
            CheckBoxWakuseRealShow.Enabled = False
            CheckBoxWakuseRealShow.Checked = False
        Else
            ' Turning fill back on re-enables the real-appearance option only when mark display is
            ' off; otherwise it stays disabled.
            If CheckBoxWakuseMarkShow.Checked = False Then
                CheckBoxWakuseRealShow.Enabled = True
            End If
        End If
    End Sub

    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckBoxMg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMg.CheckedChanged

        ' While CheckBoxMg is checked, the planet width follows the star width: setUDValue copies
        ' it, the planet control is locked, and NumericUpDownWidthKose_ValueChanged keeps copying
        ' on later changes.
        If CheckBoxMg.Checked = True Then
            setUDValue(NumericUpDownWidthWakuse, NumericUpDownWidthKose.Value)
            NumericUpDownWidthWakuse.Enabled = False
        Else
            NumericUpDownWidthWakuse.Enabled = True
        End If
    End Sub

    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub NumericUpDownWidthKose_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownWidthKose.ValueChanged
        ' Copies only while the two widths are linked, so an unchecked CheckBoxMg leaves the
        ' planet width independent.
        If CheckBoxMg.Checked = True Then
            setUDValue(NumericUpDownWidthWakuse, NumericUpDownWidthKose.Value)
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckboxWakuseMarkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWakuseMarkShow.CheckedChanged
        ' Mark display excludes both real-appearance options, so they are disabled and cleared
        ' together.
        If CheckBoxWakuseMarkShow.Checked = True Then
            CheckBoxWakuseRealShow.Enabled = False
            CheckBoxWakuseRealShow.Checked = False
            CheckBoxWakuseRealColor.Enabled = False
            CheckBoxWakuseRealColor.Checked = False
        Else
            ' Leaving mark mode always re-enables the real-color option, but re-enables the
            ' real-appearance option only when fill is on, matching the rule in
            ' CheckboxWakuseFill_CheckedChanged.
            If CheckBoxWakuseFill.Checked = True Then
                CheckBoxWakuseRealShow.Enabled = True
                CheckBoxWakuseRealColor.Enabled = True
            Else
                CheckBoxWakuseRealColor.Enabled = True
            End If
        End If
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckboxWhiteBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWhiteBlack.Click

        ' Bound to Click rather than CheckedChanged, so the preset is applied on every user click
        ' of the box. Clearing CheckBoxBlackWhite in code does not raise that box's Click, so its
        ' preset is not applied.
        CheckBoxBlackWhite.Checked = False
        ' Overwrites myTb's colors with a white-ground, black-drawing set. moon.dayColor and the
        ' per-class koses colors are left unchanged.
        With myTb
            .waku.color = Color.White
            .seiya.color = Color.White
            .seiya.colorChuko = Color.White
            .seiya.colorHakume = Color.White
            .koses.color = Color.Black
            .amanogawa.color = Color.Black
            .sun.color = Color.Black
            .sun.settingColor = Color.Black
            .moon.color = Color.White
            .moon.kageColor = Color.Black
            .mercury.color = Color.Black
            .venus.color = Color.Black
            .mars.color = Color.Black
            .jupiter.color = Color.Black
            .saturn.color = Color.Black
            .comet.color = Color.Black
            .ryusegun.color = Color.Black
            .messiers.color = Color.Black
            .names.seizaFontColor = Color.Black
            .names.koseFontColor = Color.Black
            .names.kisetsuFontColor = Color.Black
            .moon.fontColor = Color.Black
            ' The planet name font colors have no picker in setCntrlColor, so they change only in
            ' myTb.
            .mercury.nameFontColor = Color.Black
            .venus.nameFontColor = Color.Black
            .mars.nameFontColor = Color.Black
            .jupiter.nameFontColor = Color.Black
            .saturn.nameFontColor = Color.Black
            .comet.nameFontColor = Color.Black
            .ryusegun.nameFontColor = Color.Black
            .ryusegun.periodFontColor = Color.Black
            .messiers.nameFontColor = Color.Black
            .messiers.numFontColor = Color.Black
            .koses.numFontColor = Color.Black
            .waku.houiFontColor = Color.Black
            .waku.LocationFontColor = Color.Black
            .waku.tokeiHokuiFontColor = Color.Black
            .waku.GdayJSTFontColor = Color.Black
            .waku.fontColor = Color.Black
            .seiza.color = Color.Black
            .seiza.kisetsuColor = Color.Black
            .seiya.kodoColor = Color.Black
            .seiya.houiColor = Color.Black
            .landscape.color = Color.Black
            .landscape.dayColor = Color.Black
        End With
        ' Refreshes the pickers from the colors just written; without this they would keep showing
        ' the previous choices.
        setCntrlColor()
        ' Spectrum, B-V and HR-number coloring would override the single preset color, so all
        ' three are cleared.
        Me.CheckBoxSpectrum.Checked = False
        CheckBoxColorByBV.Checked = False
        Me.CheckBoxHRNumColorKose.Checked = False

    End Sub

    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckboxBlackWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxBlackWhite.Click
        ' Counterpart of CheckboxWhiteBlack_Click with a black ground and white drawings. The waku
        ' text colors and both landscape colors stay black, and moon.kageColor is black in both
        ' presets.
        CheckBoxWhiteBlack.Checked = False
        With myTb
            .waku.color = Color.White
            .seiya.color = Color.Black
            .seiya.colorChuko = Color.Black
            .seiya.colorHakume = Color.Black
            .koses.color = Color.White
            .amanogawa.color = Color.White
            .sun.color = Color.White
            .sun.settingColor = Color.White
            .moon.color = Color.White
            .moon.kageColor = Color.Black
            .mercury.color = Color.White
            .venus.color = Color.White
            .mars.color = Color.White
            .jupiter.color = Color.White
            .saturn.color = Color.White
            .comet.color = Color.White
            .ryusegun.color = Color.White
            .messiers.color = Color.White
            .names.seizaFontColor = Color.White
            .names.koseFontColor = Color.White
            .names.kisetsuFontColor = Color.White
            .moon.fontColor = Color.White
            .mercury.nameFontColor = Color.White
            .venus.nameFontColor = Color.White
            .mars.nameFontColor = Color.White
            .jupiter.nameFontColor = Color.White
            .saturn.nameFontColor = Color.White
            .comet.nameFontColor = Color.White
            .ryusegun.nameFontColor = Color.White
            .ryusegun.periodFontColor = Color.White
            .messiers.nameFontColor = Color.White
            .messiers.numFontColor = Color.White
            .koses.numFontColor = Color.White
            .waku.houiFontColor = Color.Black
            .waku.LocationFontColor = Color.Black
            .waku.tokeiHokuiFontColor = Color.Black
            .waku.GdayJSTFontColor = Color.Black
            .waku.fontColor = Color.Black
            .seiza.color = Color.White
            .seiza.kisetsuColor = Color.White
            .seiya.kodoColor = Color.White
            .seiya.houiColor = Color.White
            .landscape.color = Color.Black
            .landscape.dayColor = Color.Black
        End With
        ' Same refresh step as in CheckboxWhiteBlack_Click, done before the dependent checkboxes
        ' are reset.
        setCntrlColor()

        Me.CheckBoxSpectrum.Checked = False
        CheckBoxColorByBV.Checked = False
        Me.CheckBoxHRNumColorKose.Checked = False
        ' Unlike the white preset, this one also switches the moon from filled shadow to shadow
        ' display by clearing CheckBoxMoonFillKage and checking CheckBoxMoonKage.
        Me.CheckBoxMoonFillKage.Checked = False
        CheckBoxMoonKage.Checked = True
    End Sub
    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub ComboBoxSeiya_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSeiya.SelectedIndexChanged
        ' Delegates to setPrmSeiyaWakuWidth; the frame-width spinner uses the separate
        ' setPrmSeiyaWakuWidth_B.
        setPrmSeiyaWakuWidth()
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub NumericUpDownWakuWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownWakuWidth.ValueChanged
        setPrmSeiyaWakuWidth_B()
    End Sub

    ''------------------------------------------------------------------------------------
    '''' <summary>コンボボックスのズーム率の値が変化したときの処理</summary>
    ''------------------------------------------------------------------------------------
    Private Sub ComboBoxZoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxZoom.SelectedIndexChanged
        Dim s As String

        ' Items must be percentages ending in a single "%". For "150%", Mid drops the last
        ' character, Val gives 150, and zoom becomes 1.5.
        s = CStr(ComboBoxZoom.SelectedItem)
        myTb.zoom = Val(Mid(s, 1, Len(s) - 1)) / 100
        ' TrackBarZoom and LabelZoom are synced to the combo value before setPictureBox redraws at
        ' the new zoom.
        TrackBarZoom.Value = CInt(myTb.zoom * 100)
        LabelZoom.Text = TrackBarZoom.Value.ToString & "%"
        Call setPictureBox()
    End Sub
    ''------------------------------------------------------------------------------------
    '''' <summary>ズーム率ゲージのつまみを動かしたときの処理</summary>
    ''------------------------------------------------------------------------------------
    Private Sub TrackBarZoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarZoom.Scroll
        Dim z As Integer

        ' The track bar yields any whole percentage, so zoom is taken from it exactly, while the
        ' combo is only snapped to a nearby listed step.
        z = TrackBarZoom.Value
        myTb.zoom = TrackBarZoom.Value / 100
        LabelZoom.Text = TrackBarZoom.Value.ToString & "%"

        ' setPictureBox runs before the combo is touched. When the snapped text selects a
        ' different list item, ComboBoxZoom_SelectedIndexChanged then re-derives myTb.zoom and
        ' TrackBarZoom from that item.
        Call setPictureBox()
        ' Below 100, Math.Round with its default round-half-to-even snaps the value to a multiple
        ' of ten: 73 gives "70%" and 75 gives "80%", but 85 also gives "80%".
        If z < 100 Then
            ComboBoxZoom.SelectedItem = (Round(z / 10) * 10).ToString & "%"
        ElseIf z >= 100 And z < 110 Then
            ComboBoxZoom.SelectedItem = "100%"
        ElseIf z >= 110 And z < 130 Then
            ComboBoxZoom.SelectedItem = "120%"
        ElseIf z >= 130 And z < 170 Then
            ComboBoxZoom.SelectedItem = "150%"
        ElseIf z >= 170 And z < 250 Then
            ComboBoxZoom.SelectedItem = "200%"
        ElseIf z >= 250 And z < 350 Then
            ComboBoxZoom.SelectedItem = "300%"
        ElseIf z >= 350 Then
            ComboBoxZoom.SelectedItem = "400%"
        End If
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>天象用日時ピッカー1が変化したときの処理</summary>
    ''----------------------------------------------------------------
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' Forwards to DateTimePicker2, whose handler applies the hour-wrap correction and copies
        ' the result back here.
        DateTimePicker2.Value = DateTimePicker1.Value
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>天象用日時ピッカー2が変化したときの処理</summary>
    ''----------------------------------------------------------------
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        Dim t_new As System.DateTime

        ' The flag is set just before this handler assigns DateTimePicker2.Value itself. The
        ' nested ValueChanged from that assignment is consumed here and the flag is cleared, so
        ' the correction is not applied twice.
        If F_datetimeValueChangeCancel = True Then
            F_datetimeValueChangeCancel = False
            Exit Sub
        End If

        t_new = DateTimePicker2.Value
        ' When the hour field goes from 23 to 0 without the date changing, a day is added, and
        ' from 0 to 23 a day is subtracted. For example, 23:30 stepped up to 00:30 becomes 00:30
        ' of the following day.
        If t_new.Hour = 0 And timeBeforCahange.Hour = 23 Then
            F_datetimeValueChangeCancel = True
            DateTimePicker2.Value = t_new.AddDays(1)
        ElseIf t_new.Hour = 23 And timeBeforCahange.Hour = 0 Then
            F_datetimeValueChangeCancel = True
            DateTimePicker2.Value = t_new.AddDays(-1)
        End If
        ' Keeps DateTimePicker1 equal to the corrected value; its handler writes the same value
        ' back to DateTimePicker2.
        DateTimePicker1.Value = DateTimePicker2.Value

        ' Remembered for the next change, so the hour comparison above has the previous value to
        ' compare against.
        timeBeforCahange = DateTimePicker2.Value
    End Sub

    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub ComboBoxKen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxKen.SelectedIndexChanged

        Dim i As Integer
        Dim nKen As Integer
        Dim nShi As Integer

        ' shi takes a 1-based prefecture number, while the combo index is 0-based.
        nKen = ComboBoxKen.SelectedIndex + 1
        ' Column 0 of shi holds the prefecture's entry count as text, and the entries sit at
        ' indexes 1 through that count.
        nShi = CInt(Val(myLocations.shi(nKen, 0)))
        ComboBoxShi.Items.Clear()
        For i = 1 To nShi
            ComboBoxShi.Items.Add(myLocations.shi(nKen, i))
        Next
        ' Assumes each prefecture has at least one entry, because selecting index 0 of an empty
        ' list throws.
        ComboBoxShi.SelectedIndex = 0
        PictureBoxTongariboshi.Select()    ' 赤い四角枠を消すため

    End Sub

    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub CheckboxKogai_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKogai.CheckedChanged

        ' With CheckBoxKogai on, a level of 1 forces the milky-way density to 1, and any other
        ' level turns the milky way off. NumericUpDownKogai_ValueChanged applies the same rule, so
        ' the order in which the two controls change does not matter.
        If CheckBoxKogai.Checked = True Then
            If NumericUpDownKogai.Value = 1 Then
                NumericUpDownAmanogawaMitsudo.Value = 1
            Else
                CheckBoxAmanogawa.Checked = False
            End If
        End If
    End Sub

    ''----------------------------------------------------------------
    ''----------------------------------------------------------------
    Private Sub NumericUpDownKogai_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownKogai.ValueChanged

        ' Same rule as CheckboxKogai_CheckedChanged, checked again whenever the level changes.
        If CheckBoxKogai.Checked = True Then
            If NumericUpDownKogai.Value = 1 Then
                NumericUpDownAmanogawaMitsudo.Value = 1
            Else
                CheckBoxAmanogawa.Checked = False
            End If
        End If
    End Sub
    ''------------------------------------------------------------------------------------
    '''' <summary>コントロール「文字の追加情報」のフォント変更時の処理</summary>
    ''------------------------------------------------------------------------------------
    Private Sub ComboBoxFontNameOnBar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFontNameOnBar.SelectedIndexChanged
        Dim fnt As Font

        ' Keeps the label's current size, which already includes the zoom factor applied by
        ' NumericUpDownFontSizeOnBar_ValueChanged.
        fnt = New Font(New FontFamily(ComboBoxFontNameOnBar.SelectedItem.ToString), LabelUserText.Font.Size)
        LabelUserText.Font = fnt
    End Sub
    ''------------------------------------------------------------------------------------
    '''' <summary>コントロール「文字の追加情報」のフォントサイズ変更時の処理</summary>
    ''------------------------------------------------------------------------------------
    Private Sub NumericUpDownFontSizeOnBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownFontSizeOnBar.ValueChanged
        Dim fnt As Font

        ' The spinner size is scaled by myTb.zoom so the sample matches the zoomed chart; for
        ' example, 12 at zoom 1.5 gives an 18-point font. The family comes from the label's
        ' current font.
        fnt = New Font(New FontFamily(LabelUserText.Font.Name), CSng(NumericUpDownFontSizeOnBar.Value * myTb.zoom))
        LabelUserText.Font = fnt

    End Sub

    ''------------------------------------------------------------------------------------
    ''------------------------------------------------------------------------------------
    Private Sub ComboBoxLineStyleOnBar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLineStyleOnBar.SelectedIndexChanged
        ' Stores the combo index itself, so the order of the combo items defines the LineStyle
        ' numbers.
        LineStyle = ComboBoxLineStyleOnBar.SelectedIndex
    End Sub
    ''------------------------------------------------------------------------------------
    ''------------------------------------------------------------------------------------
    Private Sub NumericUpDownLineWidthOnBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownLineWidthOnBar.ValueChanged

    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrOdCombo1_selected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrOdCombo1.ColorSelected
        ' The chosen color is applied straight to the sample label's text.
        LabelUserText.ForeColor = UsrOdCombo1.selectedColor
    End Sub
    ''--------------------------------------------------------------------------

    Private Sub UsrConColorSeiya_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorSeiya.ColorSelected
        ' Index 5 is the custom slot. On OK, the dialog color is stored in color5 and selected; on
        ' Cancel, prevIndex is restored so the picker does not stay on an unset slot. The dialog
        ' is skipped while F_SetCntrl is True. setCntrlColor loads this picker from
        ' myTb.seiya.color.
        If UsrConColorSeiya.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorSeiya.color5 = ColorDialog1.Color
                UsrConColorSeiya.selectedColor = ColorDialog1.Color
            Else
                UsrConColorSeiya.selectedIndex = UsrConColorSeiya.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorChuko_select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorChuko.ColorSelected
        ' Same custom-slot pattern as UsrConColorSeiya_Select, for the picker loaded from
        ' myTb.seiya.colorChuko.
        If UsrConColorChuko.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorChuko.color5 = ColorDialog1.Color
                UsrConColorChuko.selectedColor = ColorDialog1.Color
            Else
                UsrConColorChuko.selectedIndex = UsrConColorChuko.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorHakume_select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorHakume.ColorSelected
        ' Custom slot 5 for the picker holding myTb.seiya.colorHakume; Cancel falls back to
        ' prevIndex.
        If UsrConColorHakume.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorHakume.color5 = ColorDialog1.Color
                UsrConColorHakume.selectedColor = ColorDialog1.Color
            Else
                UsrConColorHakume.selectedIndex = UsrConColorHakume.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorWaku_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorWaku.ColorSelected
        ' Opens ColorDialog1 for slot 5 of the frame picker, which setCntrlColor loads from
        ' myTb.waku.color.
        If UsrConColorWaku.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorWaku.color5 = ColorDialog1.Color
                UsrConColorWaku.selectedColor = ColorDialog1.Color
            Else
                UsrConColorWaku.selectedIndex = UsrConColorWaku.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorKose_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorKose.ColorSelected
        ' Slot 5 handling for the picker fed from myTb.koses.color; nothing happens while
        ' F_SetCntrl is True.
        If UsrConColorKose.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorKose.color5 = ColorDialog1.Color
                UsrConColorKose.selectedColor = ColorDialog1.Color
            Else
                UsrConColorKose.selectedIndex = UsrConColorKose.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorAmanogawa_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorAmanogawa.ColorSelected
        ' Custom-color slot for the picker fed from myTb.amanogawa.color; Cancel restores
        ' prevIndex.
        If UsrConColorAmanogawa.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorAmanogawa.color5 = ColorDialog1.Color
                UsrConColorAmanogawa.selectedColor = ColorDialog1.Color
            Else
                UsrConColorAmanogawa.selectedIndex = UsrConColorAmanogawa.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorMoon_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorMoon.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.moon.color.
        If UsrConColorMoon.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorMoon.color5 = ColorDialog1.Color
                UsrConColorMoon.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMoon.selectedIndex = UsrConColorMoon.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorMoonKage_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorMoonKage.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.moon.kageColor, which both presets set
        ' to black.
        If UsrConColorMoonKage.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorMoonKage.color5 = ColorDialog1.Color
                UsrConColorMoonKage.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMoonKage.selectedIndex = UsrConColorMoonKage.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorMoonDay_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorMoonDay.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.moon.dayColor, the one moon color
        ' neither preset changes.
        If UsrConColorMoonDay.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorMoonDay.color5 = ColorDialog1.Color
                UsrConColorMoonDay.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMoonDay.selectedIndex = UsrConColorMoonDay.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorSun_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorSun.ColorSelected
        ' Custom slot for the picker loaded from myTb.sun.color; Cancel returns to prevIndex.
        If UsrConColorSun.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorSun.color5 = ColorDialog1.Color
                UsrConColorSun.selectedColor = ColorDialog1.Color
            Else
                UsrConColorSun.selectedIndex = UsrConColorSun.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorSunset_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorSunset.ColorSelected
        ' Custom slot for the picker loaded from myTb.sun.settingColor.
        If UsrConColorSunset.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorSunset.color5 = ColorDialog1.Color
                UsrConColorSunset.selectedColor = ColorDialog1.Color
            Else
                UsrConColorSunset.selectedIndex = UsrConColorSunset.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorVenus_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorVenus.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.venus.color.
        If UsrConColorVenus.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorVenus.color5 = ColorDialog1.Color
                UsrConColorVenus.selectedColor = ColorDialog1.Color
            Else
                UsrConColorVenus.selectedIndex = UsrConColorVenus.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorMars_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorMars.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.mars.color; Mars's markColor has its own
        ' picker and handler.
        If UsrConColorMars.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorMars.color5 = ColorDialog1.Color
                UsrConColorMars.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMars.selectedIndex = UsrConColorMars.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorJupiter_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorJupiter.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.jupiter.color.
        If UsrConColorJupiter.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorJupiter.color5 = ColorDialog1.Color
                UsrConColorJupiter.selectedColor = ColorDialog1.Color
            Else
                UsrConColorJupiter.selectedIndex = UsrConColorJupiter.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorSaturn_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorSaturn.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.saturn.color.
        If UsrConColorSaturn.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorSaturn.color5 = ColorDialog1.Color
                UsrConColorSaturn.selectedColor = ColorDialog1.Color
            Else
                UsrConColorSaturn.selectedIndex = UsrConColorSaturn.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorMarsLIne_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorMarsLine.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.mars.markColor; the presets do not
        ' change mark colors.
        If UsrConColorMarsLine.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorMarsLine.color5 = ColorDialog1.Color
                UsrConColorMarsLine.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMarsLine.selectedIndex = UsrConColorMarsLine.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorJupiterLine_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorJupiterLIne.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.jupiter.markColor.
        If UsrConColorJupiterLIne.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorJupiterLIne.color5 = ColorDialog1.Color
                UsrConColorJupiterLIne.selectedColor = ColorDialog1.Color
            Else
                UsrConColorJupiterLIne.selectedIndex = UsrConColorJupiterLIne.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorSaturnLine_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorSaturnLine.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.saturn.markColor.
        If UsrConColorSaturnLine.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorSaturnLine.color5 = ColorDialog1.Color
                UsrConColorSaturnLine.selectedColor = ColorDialog1.Color
            Else
                UsrConColorSaturnLine.selectedIndex = UsrConColorSaturnLine.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorNameSeiza_select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorNameSeiza.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.names.seizaFontColor; Cancel restores
        ' prevIndex.
        If UsrConColorNameSeiza.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorNameSeiza.color5 = ColorDialog1.Color
                UsrConColorNameSeiza.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNameSeiza.selectedIndex = UsrConColorNameSeiza.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorNameKose_select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorNameKose.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.names.koseFontColor.
        If UsrConColorNameKose.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorNameKose.color5 = ColorDialog1.Color
                UsrConColorNameKose.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNameKose.selectedIndex = UsrConColorNameKose.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------
    Private Sub UsrConColorNameKisetsu_select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsrConColorNameKisetsu.ColorSelected
        ' Slot 5 handling for the picker loaded from myTb.names.kisetsuFontColor.
        If UsrConColorNameKisetsu.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                UsrConColorNameKisetsu.color5 = ColorDialog1.Color
                UsrConColorNameKisetsu.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNameKisetsu.selectedIndex = UsrConColorNameKisetsu.prevIndex
            End If
        End If
    End Sub
    ''--------------------------------------------------------------------------

End Class
