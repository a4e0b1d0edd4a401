Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' デザイナーの設定の途中でもハンドラーがmyTbなどを使うので、InitializeComponentより先に作る。
    ''' </summary>
    Public Sub New()
        ' Tani supplies the unit factors. They are copied into form fields that setPrm, setCntrl
        ' and the paper code multiply by, so they must be set before any handler runs.
        myTani = New Tani
        mmToPx = myTani.mmToPx
        pxTomm = myTani.pxTomm
        ptTomm = myTani.ptTomm
        mmToPt = myTani.mmToPt
        ptToPx = myTani.ptToPx
        pxToPt = myTani.pxToPt
        ' zoomForPrint holds the factor from screen pixels to printer pixels.
        zoomForPrint = myTani.pxToPrinterPx

        ' myLocations feeds the prefecture list in FormMain_Load. myTb, myHtbml and myUserDraws
        ' are replaced or filled again later by loadDefault and applyHtbml.
        myOp = New Options
        myLocations = New Locations
        myTb = New TongariBoshi
        myHtbml = New Htbml
        myUserDraws = New UserDraws
        myEditMountains = New EditMountains

        InitializeComponent()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>起動時：一覧を作り、既定の設定を読み込んで描く</summary>
    ''----------------------------------------------------------------
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim ff As FontFamily
        Dim lineStyles() As String = {"実線", "点線", "破線"}

        ' 都道府県
        i = 1
        Do While myLocations.ken(i, 0) <> ""
            ComboBoxKen.Items.Add(myLocations.ken(i, 0))
            i += 1
        Loop
        ' The items follow paperNames, so the selected index also picks the width in paperWidthMm.
        ComboBoxSeiya.Items.AddRange(paperNames)
        ' フォント
        For Each c As ComboBox In New ComboBox() {ComboBoxFontSeiza, ComboBoxFontKose, ComboBoxFontKisetsu, ComboBoxFontComet, _
                ComboBoxFontWakuse, ComboBoxFontGetsure, ComboBoxFontMeteor, ComboBoxFontMeteorPeriod, ComboBoxFontMessierNum, _
                ComboBoxFontMessierName, ComboBoxFontHRNum, ComboBoxFontHoui, ComboBoxFontLocation, ComboBoxFontTokei, _
                ComboBoxFontGdayJST, ComboBoxFontWaku, ComboBoxFontNameOnBar}
            ' Each font box gets every installed family name. The text that setCntrl sets later
            ' may still be a name that is not in the list.
            For Each ff In FontFamily.Families
                c.Items.Add(ff.Name)
            Next
        Next
        ' 線種
        For Each c As ComboBox In New ComboBox() {ComboBoxStyleSeiza, ComboBoxStyleKisetsu, ComboBoxStyleKodo, ComboBoxStyleHoui, ComboBoxStyleKeshiki}
            ' The order fixes the saved style numbers: 0 solid, 1 dotted, 2 dashed. setCntrl
            ' clamps stored styles with Min(2, ...) to fit.
            c.Items.AddRange(lineStyles)
        Next
        ComboBoxLineStyleOnBar.Items.AddRange(New String() {"実線", "点線", "破線", "実線の矢印", "点線の矢印", "破線の矢印", "実線の矢印(塗)", "点線の矢印(塗)", "破線の矢印(塗)"})
        ' There are five patterns, indexes 0 to 4, matching Min(4, ...) in setCntrl.
        ComboBoxPatternKeshiki.Items.AddRange(New String() {"塗りつぶし", "点", "格子", "横線", "ジグザグ"})

        ' 星座のチェックボックス
        colCheckBoxSeiza = New Collection
        ' Controls.Find searches child containers too. Each of CheckBoxSeiza1 to CheckBoxSeiza93
        ' must exist, or indexing the empty result throws. The boxes are kept under their names so
        ' setPrm and setCntrl can fetch box i by key.
        For i = 1 To 93
            Dim cb As CheckBox = CType(Me.Controls.Find("CheckBoxSeiza" & i, True)(0), CheckBox)
            colCheckBoxSeiza.Add(cb, "CheckBoxSeiza" & i)
            ' Boxes numbered above seiza.seizaNum keep their designer text.
            If i <= myTb.seiza.seizaNum Then cb.Text = myTb.seiza.name(i)
        Next

        ' 使うときに開くタブ
        For Each tp As TabPage In New TabPage() {TabPageChuji, TabPageHtb, TabPageDoc, TabPageWeb, TabPageMountains, TabPageComet}
            ' The pages are only detached from the tab control. The page objects stay alive, so
            ' they can be added back when needed.
            TabControlMain.TabPages.Remove(tp)
        Next
        TextBox1.Visible = False
        LabelUserText.Visible = False
        LabelUserText.Text = ""

        ' One PageSettings object is kept in myPageSettings and used as PrintDocument1's default.
        myPageSettings = New System.Drawing.Printing.PageSettings
        PrintDocument1.DefaultPageSettings = myPageSettings

        ' loadDefault already fills the controls, myTb and the picture through applyHtbml. The
        ' drawing-tool defaults below come after it and are not part of the loaded settings.
        loadDefault()

        ' 描画の道具
        UsrOdCombo1.selectedIndex(0)
        NumericUpDownFontSizeOnBar.Value = 12
        ComboBoxLineStyleOnBar.SelectedIndex = 0
        ComboBoxFontNameOnBar.Text = FontFamily.GenericSansSerif.Name
        ' The on-bar text label is sized like the drawing: 12 pt at zoom 1 gives 12, and at zoom 2
        ' gives 24.
        LabelUserText.Font = New Font(FontFamily.GenericSansSerif, CSng(NumericUpDownFontSizeOnBar.Value * myTb.zoom))

        ' After the zoom is chosen, setPrm and setPictureBox run once more so the size and picture
        ' follow it.
        ComboBoxZoom.SelectedItem = "100%"
        setPrm()
        setPictureBox()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>既定の設定（data\tongari.htb、無ければ組み込みのTONGARI）を読み込んで表示する</summary>
    ''----------------------------------------------------------------
    Private Sub loadDefault()
        ' The user drawings and the undo history are emptied before new settings are read, so
        ' nothing from the last chart stays.
        clearUserDraws()
        ' A new Htbml is made each time, so no value from a previous load carries over.
        myHtbml = New Htbml
        ' The file under TongariDefaultPath is used when it exists. Otherwise the embedded TONGARI
        ' resource is used.
        If IO.File.Exists(TongariDefaultPath & "\" & TongariDefaultFileName) Then
            myHtbml.openHtbml(TongariDefaultPath, TongariDefaultFileName)
        Else
            myHtbml.setHtbml(My.Resources.TONGARI)
        End If
        applyHtbml()
        ' Clearing HtbmlFileName marks the chart as not tied to a file. The folder comes from the
        ' options that setParam has just read.
        HtbmlFileName = Nothing
        HtbmlPath = myOp.htbmlPath
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>読み込んだhtbをmyTbに入れ、コントロールに表示して描きなおす</summary>
    ''----------------------------------------------------------------
    Private Function applyHtbml() As Boolean
        Dim i As Integer
        ' setParam fills myOp, myTb and myLocations from the loaded htb. Its result is returned to
        ' the caller after the form is updated.
        Dim ok As Boolean = myHtbml.setParam(myOp, myTb, myLocations)
        ' A file without a date leaves Date.MinValue, which is replaced by the current time.
        If myTb.gDayJST = Date.MinValue Then myTb.gDayJST = Now
        URLHome = myOp.urlHome
        URLBookmark = myOp.urlBookmark
        ' 読み込んだ書き込みを「元に戻す」の履歴に入れる（setParamと同じ順）。
        myUserDraws.clearAll()
        For i = 1 To myTb.userTexts.textsNum
            myUserDraws.add(UserDraws.enmItems.text)
        Next
        For i = 1 To myTb.userLines.linesNum
            myUserDraws.add(UserDraws.enmItems.line)
        Next
        For i = 1 To myTb.userSquares.squaresNum
            myUserDraws.add(UserDraws.enmItems.square)
        Next
        For i = 1 To myTb.chujis.chujiNum
            myUserDraws.add(UserDraws.enmItems.chuji)
        Next
        ' Order matters here. setCntrl shows myTb in the controls, where setUDValue may clamp
        ' values. setPrm then copies the controls back so myTb matches what is shown.
        ' setPictureBox resizes and redraws last.
        setCntrl()
        setPrm()
        setPictureBox()
        Return ok
    End Function

    ''' <summary>利用者の書き込みをすべて消す。</summary>
    Private Sub clearUserDraws()
        ' The four lists in myTb and the history are cleared together, so the history never counts
        ' items that are gone.
        myTb.userLines.clearAll()
        myTb.userTexts.clearAll()
        myTb.userSquares.clearAll()
        myTb.chujis.clearAll()
        myUserDraws.clearAll()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>コントロールの値をmyTbに入れる</summary>
    ''----------------------------------------------------------------
    Private Sub setPrm()
        ' Option Strict Off in this file lets Decimal control values mix with Double factors. It
        ' also lets them be stored in Integer fields through implicit conversion.
        Dim k, s, i As Integer
        Dim w As Wakuse

        With myTb
            ' 観測地と日時
            k = ComboBoxKen.SelectedIndex + 1
            s = ComboBoxShi.SelectedIndex + 1
            If k > 0 And s > 0 Then
                .Location = myLocations(k, s)
                .hokuiDo = myLocations.hokuiDo(k, s)
                .tokeiDo = myLocations.tokeiDo(k, s)
            End If
            .gDayJST = DateTimePicker2.Value

            ' 全体の大きさ
            .zahyo.seiyaR = NumericUpDownSeiyaR.Value * mmToPx
            .zahyo.noriDo = NumericUpDownNoriDo.Value
            setPrmSeiyaWakuWidthValues()

            ' 恒星
            .koses.show = CheckBoxKose.Checked
            ' One magnitude limit is shared by stars, constellation figures and names.
            .koses.minTokyu = NumericUpDownTokyu.Value
            .seiza.minTokyu = .koses.minTokyu
            .names.minTokyu = .koses.minTokyu
            .koses.fill = CheckBoxKoseFill.Checked
            .koses.shineShow = CheckBoxKoseShineShow.Checked
            .koses.realColorShow = CheckBoxColorByBV.Checked
            .koses.spectrumShow = CheckBoxSpectrum.Checked
            .koses.mgWidthShow = CheckBoxMg.Checked
            ' Star, planet, sun, moon, comet, meteor and Messier widths are stored in px,
            ' converted from mm. setCntrl multiplies them by pxTomm to show them.
            .koses.width = NumericUpDownWidthKose.Value * mmToPx
            .koses.numShow = CheckBoxHRnum.Checked
            .koses.numColorKose = CheckBoxHRNumColorKose.Checked
            .koses.horizontalTextShow = RadioButtonHRnumHorizontal.Checked

            ' 星座・季節線・名前
            .seiza.show = CheckBoxSeizaSen.Checked
            .seiza.kisetsuShow = CheckBoxKisetsu.Checked
            .seiza.lineStyle = ComboBoxStyleSeiza.SelectedIndex
            ' Constellation, seasonal, altitude, direction and landscape line widths are stored as
            ' entered, without mm conversion. setCntrl shows them back unchanged.
            .seiza.width = NumericUpDownWidthSeiza.Value
            .seiza.kisetsuStyle = ComboBoxStyleKisetsu.SelectedIndex
            .seiza.kisetsuWidth = NumericUpDownWidthKisetsu.Value
            ' The loop is capped at 93, the number of check boxes. Box i sets constellation i.
            For i = 1 To Min(93, .seiza.seizaNum)
                .seiza.aSeizaShowByIndex(i) = CType(colCheckBoxSeiza("CheckBoxSeiza" & i), CheckBox).Checked
            Next
            .names.seizaShow = CheckBoxSeizamei.Checked
            .names.koseShow = CheckBoxKosemei.Checked
            .names.kisetsuShow = CheckBoxKisetsumei.Checked

            ' 昼光・光害・天の川
            .chukoHakumeShow = CheckBoxChuko.Checked
            .kogaiShow = CheckBoxKogai.Checked
            .kogaiLevel = NumericUpDownKogai.Value
            .amanogawa.show = CheckBoxAmanogawa.Checked
            .amanogawa.realShow = RadioButtonMWay2.Checked
            .amanogawa.mitsudo = NumericUpDownAmanogawaMitsudo.Value

            ' 太陽・月
            .sun.show = CheckBoxSun.Checked
            .sun.fill = CheckBoxSunFill.Checked
            .sun.shineShow = CheckBoxSunShineShow.Checked
            ' The sun takes its width from the same control as the moon. setCntrl fills that
            ' control from moon.width.
            .sun.width = NumericUpDownWidthMoon.Value * mmToPx
            .moon.show = CheckBoxMoon.Checked
            .moon.fill = CheckBoxMoonFill.Checked
            .moon.fillKage = CheckBoxMoonFillKage.Checked
            .moon.kage = CheckBoxMoonKage.Checked
            .moon.getsureShow = CheckBoxGetsure.Checked
            .moon.width = NumericUpDownWidthMoon.Value * mmToPx

            ' 惑星
            .mercury.show = CheckBoxMercury.Checked
            .venus.show = CheckBoxVenus.Checked
            .mars.show = CheckBoxMars.Checked
            .jupiter.show = CheckBoxJupiter.Checked
            .saturn.show = CheckBoxSaturn.Checked
            ' The planet options have one set of controls, and the same values are written to each
            ' of the five planets.
            For Each w In New Wakuse() {.mercury, .venus, .mars, .jupiter, .saturn}
                w.fill = CheckBoxWakuseFill.Checked
                w.shineShow = CheckBoxWakuseRealShow.Checked
                w.markShow = CheckBoxWakuseMarkShow.Checked
                w.realColorShow = CheckBoxWakuseRealColor.Checked
                ' Magnitude-based width uses the same check box as the stars.
                w.mgWidthShow = CheckBoxMg.Checked
                w.nameShow = CheckBoxWakusemei.Checked
                w.width = NumericUpDownWidthWakuse.Value * mmToPx
                w.nameFontName = ComboBoxFontWakuse.Text
                w.nameFontSize = NumericUpDownSizeWakuse.Value * ptToPx
            Next

            ' 彗星・流星群・メシエ天体
            .comet.show = CheckBoxComet.Checked
            .comet.nameShow = CheckBoxSuisemei.Checked
            .comet.fill = CheckBoxCometFill.Checked
            .comet.width = NumericUpDownWidthComet.Value * mmToPx
            .ryusegun.show = CheckBoxRyusegun.Checked
            .ryusegun.nameShow = CheckBoxRyusegunmei.Checked
            .ryusegun.periodShow = CheckBoxRyusegunKyokudai.Checked
            .ryusegun.width = NumericUpDownWidthRyusegun.Value * mmToPx
            .messiers.show = CheckBoxMesseir.Checked
            .messiers.numShow = CheckBoxMessierNum.Checked
            .messiers.nameShow = CheckBoxMessierName.Checked
            .messiers.minMagShow = CheckBoxMessierMinTokyuShow.Checked
            .messiers.width = NumericUpDownWidthMessier.Value * mmToPx

            ' 外わく・星野の線
            .waku.houiShow = CheckBoxHouiShow.Checked
            .waku.houiKanjiShow = RadioButtonHouiKanji.Checked
            .waku.shimachiShow = CheckBoxShimachiShow.Checked
            .waku.idoKedoShow = CheckBoxIdoKedoShow.Checked
            .waku.gdayJstShow = CheckBoxGDayJstShow.Checked
            .waku.swTextShow = CheckBoxSWtextShow.Checked
            .waku.esTextShow = CheckBoxEStextShow.Checked
            .waku.copyrightShow = CheckBoxCopyrightShow.Checked
            .waku.kiritoriShow = CheckBoxKiritoriShow.Checked
            .seiya.kirikomiShow = CheckBoxKirikomiShow.Checked
            .seiya.houiShow = CheckBoxHoui.Checked
            .seiya.kodoShow = CheckBoxKodo.Checked
            .seiya.kodoStyle = ComboBoxStyleKodo.SelectedIndex
            .seiya.kodoWidth = NumericUpDownWidthKodo.Value
            .seiya.houiStyle = ComboBoxStyleHoui.SelectedIndex
            .seiya.houiWidth = NumericUpDownWidthHoui.Value

            ' 景色
            .landscape.show = CheckBoxKeshiki.Checked
            .landscape.fill = CheckBoxKeshikiFill.Checked
            .landscape.width = NumericUpDownWidthKeshiki.Value
            .landscape.style = ComboBoxStyleKeshiki.SelectedIndex
            .landscape.pattern = ComboBoxPatternKeshiki.SelectedIndex

            ' 文字のフォントと大きさ（pt → px）
            .names.seizaFontName = ComboBoxFontSeiza.Text
            .names.seizaFontSize = NumericUpDownSizeSeiza.Value * ptToPx
            .names.koseFontName = ComboBoxFontKose.Text
            .names.koseFontSize = NumericUpDownSizeKose.Value * ptToPx
            .names.kisetsuFontName = ComboBoxFontKisetsu.Text
            .names.kisetsuFontSize = NumericUpDownSizeKisetsu.Value * ptToPx
            .comet.nameFontName = ComboBoxFontComet.Text
            .comet.nameFontSize = NumericUpDownSizeComet.Value * ptToPx
            .moon.fontName = ComboBoxFontGetsure.Text
            .moon.fontSize = NumericUpDownSizeGetsure.Value * ptToPx
            .ryusegun.nameFontName = ComboBoxFontMeteor.Text
            .ryusegun.nameFontSize = NumericUpDownSizeMeteor.Value * ptToPx
            .ryusegun.periodFontName = ComboBoxFontMeteorPeriod.Text
            .ryusegun.periodFontSize = NumericUpDownSizeMeteorPeriod.Value * ptToPx
            .messiers.numFontName = ComboBoxFontMessierNum.Text
            .messiers.numFontSize = NumericUpDownSizeMessierNum.Value * ptToPx
            .messiers.nameFontName = ComboBoxFontMessierName.Text
            .messiers.nameFontSize = NumericUpDownSizeMessierName.Value * ptToPx
            .koses.numFontName = ComboBoxFontHRNum.Text
            .koses.numFontSize = NumericUpDownSizeHRnum.Value * ptToPx
            .waku.houiFontName = ComboBoxFontHoui.Text
            .waku.houiFontSize = NumericUpDownSizeHoui.Value * ptToPx
            .waku.LocationFontName = ComboBoxFontLocation.Text
            .waku.LocationFontSize = NumericUpDownSizeLocation.Value * ptToPx
            .waku.tokeiHokuiFontName = ComboBoxFontTokei.Text
            .waku.tokeiHokuiFontSize = NumericUpDownSizeTokeiHokui.Value * ptToPx
            .waku.GdayJSTFontName = ComboBoxFontGdayJST.Text
            .waku.GdayJSTFontSize = NumericUpDownSizeGdayJST.Value * ptToPx
            .waku.fontName = ComboBoxFontWaku.Text
            .waku.fontSize = NumericUpDownSizeFont.Value * ptToPx
        End With
        ' Colours are copied last, from the colour pickers.
        setPrmColor()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>色見本の色をmyTbに入れる（setCntrlColorの逆）</summary>
    ''----------------------------------------------------------------
    Private Sub setPrmColor()
        With myTb
            ' Each field takes the selectedColor of its picker control. setCntrlColor does the
            ' reverse.
            .waku.color = UsrConColorWaku.selectedColor
            .seiya.color = UsrConColorSeiya.selectedColor
            .seiya.colorChuko = UsrConColorChuko.selectedColor
            .seiya.colorHakume = UsrConColorHakume.selectedColor
            .koses.color = UsrConColorKose.selectedColor
            .amanogawa.color = UsrConColorAmanogawa.selectedColor
            .sun.color = UsrConColorSun.selectedColor
            .sun.settingColor = UsrConColorSunset.selectedColor
            .moon.color = UsrConColorMoon.selectedColor
            .moon.kageColor = UsrConColorMoonKage.selectedColor
            .moon.dayColor = UsrConColorMoonDay.selectedColor
            .mercury.color = UsrConColorMercury.selectedColor
            .venus.color = UsrConColorVenus.selectedColor
            .mars.color = UsrConColorMars.selectedColor
            .jupiter.color = UsrConColorJupiter.selectedColor
            .saturn.color = UsrConColorSaturn.selectedColor
            ' Planet names have no colour control of their own and take the planet colour.
            For Each w As Wakuse In New Wakuse() {.mercury, .venus, .mars, .jupiter, .saturn}
                w.nameFontColor = w.color
            Next
            ' Only Mars, Jupiter and Saturn have a mark colour.
            .mars.markColor = UsrConColorMarsLine.selectedColor
            .jupiter.markColor = UsrConColorJupiterLIne.selectedColor
            .saturn.markColor = UsrConColorSaturnLine.selectedColor
            ' Star colours per spectral class are set through the default indexer of koses, with
            ' the class letter as key.
            .koses("O") = UsrConColor2SpectrumO.selectedColor
            .koses("B") = UsrConColor2SpectrumB.selectedColor
            .koses("A") = UsrConColor2SpectrumA.selectedColor
            .koses("F") = UsrConColor2SpectrumF.selectedColor
            .koses("G") = UsrConColor2SpectrumG.selectedColor
            .koses("K") = UsrConColor2SpectrumK.selectedColor
            .koses("M") = UsrConColor2SpectrumM.selectedColor
            .comet.color = UsrConColorComet.selectedColor
            .ryusegun.color = UsrConColorMeteor.selectedColor
            .messiers.color = UsrConColorMessier.selectedColor
            .names.seizaFontColor = UsrConColorNameSeiza.selectedColor
            .names.koseFontColor = UsrConColorNameKose.selectedColor
            .names.kisetsuFontColor = UsrConColorNameKisetsu.selectedColor
            .moon.fontColor = UsrConColorGetsure.selectedColor
            .comet.nameFontColor = UsrConColorNameComet.selectedColor
            .ryusegun.nameFontColor = UsrConColorNameMeteor.selectedColor
            .messiers.nameFontColor = UsrConColorNameMessier.selectedColor
            .messiers.numFontColor = UsrConColorNumMessier.selectedColor
            .koses.numFontColor = UsrConColorHRNum.selectedColor
            .waku.houiFontColor = UsrConColorHoui.selectedColor
            .waku.LocationFontColor = UsrConColorLocation.selectedColor
            .waku.tokeiHokuiFontColor = UsrConColorTokeiHokui.selectedColor
            .waku.GdayJSTFontColor = UsrConColorGDayJST.selectedColor
            .waku.fontColor = UsrConColorText.selectedColor
            .seiza.color = UsrConColorLineSeiza.selectedColor
            .seiza.kisetsuColor = UsrConColorLineKisetsu.selectedColor
            .seiya.kodoColor = UsrConColorLineKodo.selectedColor
            .seiya.houiColor = UsrConColorLineHoui.selectedColor
            .landscape.color = UsrConColorKeshiki.selectedColor
            .landscape.dayColor = UsrConColorKeshikiDay.selectedColor
        End With
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>myTbの値をコントロールに表示する</summary>
    ''----------------------------------------------------------------
    Private Sub setCntrl()
        Dim k, s, i As Integer
        Dim w As Wakuse

        ' While F_SetCntrl is True, handlers that check it, such as setPrmSeiyaWakuWidth, do
        ' nothing. This stops one filled control from recomputing values that are still being
        ' loaded.
        F_SetCntrl = True
        With myTb
            ' 星表と天の川は、ボタンが変わらないときは読み込みのイベントが起きないので、ここで読む。
            If .koses.catalogName.ToLower = "hip_main" Then
                If RadioButtonHIP.Checked Then .koses.setCatalog("hip_main", Nothing) Else RadioButtonHIP.Checked = True
            Else
                If RadioButtonYALE.Checked Then .koses.setCatalog("yale", Nothing) Else RadioButtonYALE.Checked = True
            End If
            ' realShow chooses the milkyway2 data and otherwise milkyway, matching how setPrm
            ' reads RadioButtonMWay2.
            If .amanogawa.realShow Then
                If RadioButtonMWay2.Checked Then .amanogawa.setCatalog("milkyway2", Nothing) Else RadioButtonMWay2.Checked = True
            Else
                If RadioButtonMWay1.Checked Then .amanogawa.setCatalog("milkyway", Nothing) Else RadioButtonMWay1.Checked = True
            End If

            ' 観測地と日時
            k = myLocations.getKenNum(.Location.ken)
            If k > 0 Then
                ComboBoxKen.SelectedIndex = k - 1
                s = myLocations.getShiNum(.Location.ken, .Location.shi)
                If s > 0 Then ComboBoxShi.SelectedIndex = s - 1
            End If
            ' The loaded date is remembered in timeBeforCahange before the picker is set.
            timeBeforCahange = .gDayJST
            DateTimePicker1.Value = .gDayJST

            ' 全体の大きさ
            i = Array.IndexOf(paperNames, .paper)
            If i >= 0 Then ComboBoxSeiya.SelectedIndex = i
            setUDValue(NumericUpDownSeiyaR, .zahyo.seiyaR * pxTomm)
            setUDValue(NumericUpDownWakuWidth, .zahyo.wakuWidth * pxTomm)
            setUDValue(NumericUpDownNoriDo, .zahyo.noriDo)

            ' 恒星
            CheckBoxKose.Checked = .koses.show
            setUDValue(NumericUpDownTokyu, .koses.minTokyu)
            CheckBoxKoseFill.Checked = .koses.fill
            CheckBoxKoseShineShow.Checked = .koses.shineShow
            CheckBoxSpectrum.Checked = .koses.spectrumShow
            CheckBoxColorByBV.Checked = .koses.realColorShow
            CheckBoxMg.Checked = .koses.mgWidthShow
            setUDValue(NumericUpDownWidthKose, .koses.width * pxTomm)
            CheckBoxHRnum.Checked = .koses.numShow
            CheckBoxHRNumColorKose.Checked = .koses.numColorKose
            RadioButtonHRnumHorizontal.Checked = .koses.horizontalTextShow
            ' Both radio buttons are set, so the pair matches the stored value either way.
            RadioButtonHrnumRA.Checked = Not .koses.horizontalTextShow

            ' 星座・季節線・名前
            CheckBoxSeizaSen.Checked = .seiza.show
            CheckBoxKisetsu.Checked = .seiza.kisetsuShow
            ' Min(2, ...) keeps a stored style within the three line-style items. The other style
            ' boxes below are clamped the same way.
            ComboBoxStyleSeiza.SelectedIndex = Min(2, .seiza.lineStyle)
            setUDValue(NumericUpDownWidthSeiza, .seiza.width)
            ComboBoxStyleKisetsu.SelectedIndex = Min(2, .seiza.kisetsuStyle)
            setUDValue(NumericUpDownWidthKisetsu, .seiza.kisetsuWidth)
            ' This uses the same cap of 93 as setPrm.
            For i = 1 To Min(93, .seiza.seizaNum)
                CType(colCheckBoxSeiza("CheckBoxSeiza" & i), CheckBox).Checked = .seiza.aSeizaShowByIndex(i)
            Next
            CheckBoxSeizamei.Checked = .names.seizaShow
            CheckBoxKosemei.Checked = .names.koseShow
            CheckBoxKisetsumei.Checked = .names.kisetsuShow

            ' 昼光・光害・天の川（光害のハンドラーが天の川を変えるので、光害を先に）
            CheckBoxChuko.Checked = .chukoHakumeShow
            setUDValue(NumericUpDownKogai, .kogaiLevel)
            CheckBoxKogai.Checked = .kogaiShow
            CheckBoxAmanogawa.Checked = .amanogawa.show
            setUDValue(NumericUpDownAmanogawaMitsudo, .amanogawa.mitsudo)

            ' 太陽・月
            CheckBoxSun.Checked = .sun.show
            CheckBoxSunFill.Checked = .sun.fill
            CheckBoxSunShineShow.Checked = .sun.shineShow
            setUDValue(NumericUpDownWidthMoon, .moon.width * pxTomm)
            CheckBoxMoon.Checked = .moon.show
            CheckBoxMoonFill.Checked = .moon.fill
            CheckBoxMoonFillKage.Checked = .moon.fillKage
            CheckBoxMoonKage.Checked = .moon.kage
            CheckBoxGetsure.Checked = .moon.getsureShow

            ' 惑星（塗る→模様→輝き・実際色の順に、ハンドラーの制約に合わせる）
            CheckBoxMercury.Checked = .mercury.show
            CheckBoxVenus.Checked = .venus.show
            CheckBoxMars.Checked = .mars.show
            CheckBoxJupiter.Checked = .jupiter.show
            CheckBoxSaturn.Checked = .saturn.show
            ' Jupiter stands for all five planets, because setPrm writes the same planet options
            ' to each.
            w = .jupiter
            CheckBoxWakuseFill.Checked = w.fill
            CheckBoxWakuseMarkShow.Checked = w.markShow
            CheckBoxWakuseRealShow.Checked = w.shineShow
            CheckBoxWakuseRealColor.Checked = w.realColorShow
            CheckBoxWakusemei.Checked = w.nameShow
            ' The planet width is only shown when magnitude-based width is off. CheckBoxMg was set
            ' above from the star settings.
            If Not CheckBoxMg.Checked Then setUDValue(NumericUpDownWidthWakuse, w.width * pxTomm)
            ComboBoxFontWakuse.Text = w.nameFontName
            setUDValue(NumericUpDownSizeWakuse, w.nameFontSize * pxToPt)

            ' 彗星・流星群・メシエ天体
            CheckBoxComet.Checked = .comet.show
            CheckBoxSuisemei.Checked = .comet.nameShow
            CheckBoxCometFill.Checked = .comet.fill
            setUDValue(NumericUpDownWidthComet, .comet.width * pxTomm)
            ' An empty comet name shows a placeholder label instead.
            If .comet.name = "" Then LabelCometName.Text = "(未登録)" Else LabelCometName.Text = .comet.name
            CheckBoxRyusegun.Checked = .ryusegun.show
            CheckBoxRyusegunmei.Checked = .ryusegun.nameShow
            CheckBoxRyusegunKyokudai.Checked = .ryusegun.periodShow
            setUDValue(NumericUpDownWidthRyusegun, .ryusegun.width * pxTomm)
            CheckBoxMesseir.Checked = .messiers.show
            CheckBoxMessierNum.Checked = .messiers.numShow
            CheckBoxMessierName.Checked = .messiers.nameShow
            CheckBoxMessierMinTokyuShow.Checked = .messiers.minMagShow
            setUDValue(NumericUpDownWidthMessier, .messiers.width * pxTomm)

            ' 外わく・星野の線
            CheckBoxHouiShow.Checked = .waku.houiShow
            RadioButtonHouiKanji.Checked = .waku.houiKanjiShow
            RadioButtonHouiNESW.Checked = Not .waku.houiKanjiShow
            CheckBoxShimachiShow.Checked = .waku.shimachiShow
            CheckBoxIdoKedoShow.Checked = .waku.idoKedoShow
            CheckBoxGDayJstShow.Checked = .waku.gdayJstShow
            CheckBoxSWtextShow.Checked = .waku.swTextShow
            CheckBoxEStextShow.Checked = .waku.esTextShow
            CheckBoxCopyrightShow.Checked = .waku.copyrightShow
            CheckBoxKiritoriShow.Checked = .waku.kiritoriShow
            CheckBoxKirikomiShow.Checked = .seiya.kirikomiShow
            CheckBoxHoui.Checked = .seiya.houiShow
            CheckBoxKodo.Checked = .seiya.kodoShow
            ComboBoxStyleKodo.SelectedIndex = Min(2, .seiya.kodoStyle)
            setUDValue(NumericUpDownWidthKodo, .seiya.kodoWidth)
            ComboBoxStyleHoui.SelectedIndex = Min(2, .seiya.houiStyle)
            setUDValue(NumericUpDownWidthHoui, .seiya.houiWidth)

            ' 景色
            CheckBoxKeshiki.Checked = .landscape.show
            CheckBoxKeshikiFill.Checked = .landscape.fill
            setUDValue(NumericUpDownWidthKeshiki, .landscape.width)
            ComboBoxStyleKeshiki.SelectedIndex = Min(2, .landscape.style)
            ' Min(4, ...) matches the five landscape patterns.
            ComboBoxPatternKeshiki.SelectedIndex = Min(4, .landscape.pattern)

            ' 文字のフォントと大きさ（px → pt）
            ComboBoxFontSeiza.Text = .names.seizaFontName
            setUDValue(NumericUpDownSizeSeiza, .names.seizaFontSize * pxToPt)
            ComboBoxFontKose.Text = .names.koseFontName
            setUDValue(NumericUpDownSizeKose, .names.koseFontSize * pxToPt)
            ComboBoxFontKisetsu.Text = .names.kisetsuFontName
            setUDValue(NumericUpDownSizeKisetsu, .names.kisetsuFontSize * pxToPt)
            ComboBoxFontComet.Text = .comet.nameFontName
            setUDValue(NumericUpDownSizeComet, .comet.nameFontSize * pxToPt)
            ComboBoxFontGetsure.Text = .moon.fontName
            setUDValue(NumericUpDownSizeGetsure, .moon.fontSize * pxToPt)
            ComboBoxFontMeteor.Text = .ryusegun.nameFontName
            setUDValue(NumericUpDownSizeMeteor, .ryusegun.nameFontSize * pxToPt)
            ComboBoxFontMeteorPeriod.Text = .ryusegun.periodFontName
            setUDValue(NumericUpDownSizeMeteorPeriod, .ryusegun.periodFontSize * pxToPt)
            ComboBoxFontMessierNum.Text = .messiers.numFontName
            setUDValue(NumericUpDownSizeMessierNum, .messiers.numFontSize * pxToPt)
            ComboBoxFontMessierName.Text = .messiers.nameFontName
            setUDValue(NumericUpDownSizeMessierName, .messiers.nameFontSize * pxToPt)
            ComboBoxFontHRNum.Text = .koses.numFontName
            setUDValue(NumericUpDownSizeHRnum, .koses.numFontSize * pxToPt)
            ComboBoxFontHoui.Text = .waku.houiFontName
            setUDValue(NumericUpDownSizeHoui, .waku.houiFontSize * pxToPt)
            ComboBoxFontLocation.Text = .waku.LocationFontName
            setUDValue(NumericUpDownSizeLocation, .waku.LocationFontSize * pxToPt)
            ComboBoxFontTokei.Text = .waku.tokeiHokuiFontName
            setUDValue(NumericUpDownSizeTokeiHokui, .waku.tokeiHokuiFontSize * pxToPt)
            ComboBoxFontGdayJST.Text = .waku.GdayJSTFontName
            setUDValue(NumericUpDownSizeGdayJST, .waku.GdayJSTFontSize * pxToPt)
            ComboBoxFontWaku.Text = .waku.fontName
            setUDValue(NumericUpDownSizeFont, .waku.fontSize * pxToPt)
        End With
        ' The colours are shown while the flag is still set.
        setCntrlColor()
        F_SetCntrl = False
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>再描画：コントロールの値をmyTbに入れて描きなおす</summary>
    ''----------------------------------------------------------------
    Private Sub ButtonDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDraw.Click, ToolStripButtonDraw.Click, ToolStripMenuItemDraw.Click
        ' The same handler serves the button, the tool button and the menu item. Controls go into
        ' myTb, then the picture is resized and invalidated, which raises Paint.
        setPrm()
        setPictureBox()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>星図を描く。線・四角形を描いている途中はその線も描く</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxTongariboshi_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxTongariboshi.Paint
        Dim pn As Pen
        ' The chart is drawn from myTb. The preview below is only painted, not stored.
        myTb.draw(e.Graphics)
        ' During a mouse drag with the line or square tool, the shape from (X1, Y1) to (X2, Y2) is
        ' drawn. It uses the colour and width from the drawing bar.
        If F_MusDrag And (F_BtnDrawLine Or F_BtnDrawSquare) Then
            pn = New Pen(UsrOdCombo1.selectedColor, NumericUpDownLineWidthOnBar.Value)
            If F_BtnDrawLine Then
                e.Graphics.DrawLine(pn, X1, Y1, X2, Y2)
            Else
                ' Min and Abs let the drag go in any direction. A drag from (50, 40) to (20, 10)
                ' gives a rectangle at (20, 10), 30 by 30.
                e.Graphics.DrawRectangle(pn, Min(X1, X2), Min(Y1, Y2), Abs(X2 - X1), Abs(Y2 - Y1))
            End If
        End If
    End Sub

    ''' <summary>影は絵と同じ大きさで右下にずらす。</summary>
    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        ' The shadow panel is moved and sized again at each paint, with the same 4-pixel offset
        ' that setPictureBox uses.
        Panel2.Location = New Point(PictureBoxTongariboshi.Left + 4, PictureBoxTongariboshi.Top + 4)
        Panel2.Size = PictureBoxTongariboshi.Size
    End Sub

End Class
