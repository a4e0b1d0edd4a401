Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.CheckBoxMessierNum = New System.Windows.Forms.CheckBox
        Me.CheckBoxMessierName = New System.Windows.Forms.CheckBox
        Me.CheckBoxMesseir = New System.Windows.Forms.CheckBox
        Me.ProgressBarReadCatalog = New System.Windows.Forms.ProgressBar
        Me.TabControlMain = New System.Windows.Forms.TabControl
        Me.TabPageTongari = New System.Windows.Forms.TabPage
        Me.PanelLocation = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.LabelZoom = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TrackBarZoom = New System.Windows.Forms.TrackBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LabelUserText = New System.Windows.Forms.Label
        Me.PictureBoxTongariboshi = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabPageChuji = New System.Windows.Forms.TabPage
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.PictureBoxGifAnime = New System.Windows.Forms.PictureBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTabChujiClose = New System.Windows.Forms.ToolStripButton
        Me.TabPageHtb = New System.Windows.Forms.TabPage
        Me.TextBoxEditHtbml = New System.Windows.Forms.TextBox
        Me.ToolStripTabText = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTabTextClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabTextOpen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabTextSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabTextSet = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.TabPageDoc = New System.Windows.Forms.TabPage
        Me.TextBoxReadme = New System.Windows.Forms.TextBox
        Me.ToolStripTabDoc = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTabReadmeClose = New System.Windows.Forms.ToolStripButton
        Me.TabPageWeb = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ToolStripTabWeb = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTabWebBack = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabWebFoward = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabWebHome = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabWebClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TabPageMountains = New System.Windows.Forms.TabPage
        Me.PanelMountains = New System.Windows.Forms.Panel
        Me.LabelMountains = New System.Windows.Forms.Label
        Me.TextBoxTabMountainsComent = New System.Windows.Forms.TextBox
        Me.PictureBoxMountains = New System.Windows.Forms.PictureBox
        Me.ToolStripEditMountains = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTabMountainsNew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabMountainsSet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabMountainsSave = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonTabMountainClose = New System.Windows.Forms.ToolStripButton
        Me.TabPageComet = New System.Windows.Forms.TabPage
        Me.PanelEditComet = New System.Windows.Forms.Panel
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ButtonSetOrbital = New System.Windows.Forms.Button
        Me.ButtonResetOrbital = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBoxCometJDT = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.TextBoxCometE = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBoxCometQ = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TextBoxCometIncl = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TextBoxCometNode = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TextBoxCometPeri = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBoxCometTday = New System.Windows.Forms.TextBox
        Me.TextBoxCometTmonth = New System.Windows.Forms.TextBox
        Me.TextBoxCometTyear = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBoxCometName = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.TextBoxCometTailL = New System.Windows.Forms.TextBox
        Me.ToolStripEditComet = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTabCometClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabHtbOpn = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabHtbSav = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabHtbCls = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabDocCls = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabWebBck = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabWebFwd = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTabWebHom = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTAｂWebCls = New System.Windows.Forms.ToolStripButton
        Me.TabControlOptions = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ButtonDraw = New System.Windows.Forms.Button
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.NumericUpDownWidthMessier = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.NumericUpDownWidthRyusegun = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.NumericUpDownWidthComet = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBoxMg = New System.Windows.Forms.CheckBox
        Me.NumericUpDownWidthWakuse = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownWidthMoon = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownWidthKose = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBoxMWay = New System.Windows.Forms.GroupBox
        Me.ProgressBarReadMWay = New System.Windows.Forms.ProgressBar
        Me.RadioButtonMWay2 = New System.Windows.Forms.RadioButton
        Me.RadioButtonMWay1 = New System.Windows.Forms.RadioButton
        Me.NumericUpDownAmanogawaMitsudo = New System.Windows.Forms.NumericUpDown
        Me.LabelMWayMitsudo = New System.Windows.Forms.Label
        Me.CheckBoxAmanogawa = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBoxSunShineShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxGetsure = New System.Windows.Forms.CheckBox
        Me.CheckBoxSunFill = New System.Windows.Forms.CheckBox
        Me.CheckBoxSun = New System.Windows.Forms.CheckBox
        Me.CheckBoxMoonKage = New System.Windows.Forms.CheckBox
        Me.CheckBoxMoonFillKage = New System.Windows.Forms.CheckBox
        Me.CheckBoxMoonFill = New System.Windows.Forms.CheckBox
        Me.CheckBoxMoon = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBoxCometFill = New System.Windows.Forms.CheckBox
        Me.CheckBoxWakuseRealColor = New System.Windows.Forms.CheckBox
        Me.CheckBoxWakuseMarkShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxWakuseRealShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxWakuseFill = New System.Windows.Forms.CheckBox
        Me.CheckBoxUranus = New System.Windows.Forms.CheckBox
        Me.CheckBoxSaturn = New System.Windows.Forms.CheckBox
        Me.CheckBoxJupiter = New System.Windows.Forms.CheckBox
        Me.CheckBoxMars = New System.Windows.Forms.CheckBox
        Me.CheckBoxVenus = New System.Windows.Forms.CheckBox
        Me.CheckBoxCeres = New System.Windows.Forms.CheckBox
        Me.CheckBoxPluto = New System.Windows.Forms.CheckBox
        Me.CheckBoxNeptune = New System.Windows.Forms.CheckBox
        Me.CheckBoxMercury = New System.Windows.Forms.CheckBox
        Me.LabelCometName = New System.Windows.Forms.Label
        Me.CheckBoxSuisemei = New System.Windows.Forms.CheckBox
        Me.CheckBoxWakusemei = New System.Windows.Forms.CheckBox
        Me.CheckBoxComet = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBoxKoseShineShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxColorByBV = New System.Windows.Forms.CheckBox
        Me.NumericUpDownKogai = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxKogai = New System.Windows.Forms.CheckBox
        Me.CheckBoxChuko = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CheckBoxKose = New System.Windows.Forms.CheckBox
        Me.RadioButtonHIP = New System.Windows.Forms.RadioButton
        Me.RadioButtonYALE = New System.Windows.Forms.RadioButton
        Me.CheckBoxSpectrum = New System.Windows.Forms.CheckBox
        Me.CheckBoxKosemei = New System.Windows.Forms.CheckBox
        Me.CheckBoxKisetsumei = New System.Windows.Forms.CheckBox
        Me.NumericUpDownTokyu = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxKoseFill = New System.Windows.Forms.CheckBox
        Me.CheckBoxKisetsu = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeizamei = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeizaSen = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.NumericUpDownNoriDo = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownWakuWidth = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSeiyaR = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBoxSeiya = New System.Windows.Forms.ComboBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.CheckBoxKiritoriShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxKirikomiShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxCopyrightShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxEStextShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxSWtextShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxGDayJstShow = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.CheckBoxIdoKedoShow = New System.Windows.Forms.CheckBox
        Me.CheckBoxShimachiShow = New System.Windows.Forms.CheckBox
        Me.RadioButtonHouiNESW = New System.Windows.Forms.RadioButton
        Me.RadioButtonHouiKanji = New System.Windows.Forms.RadioButton
        Me.CheckBoxHouiShow = New System.Windows.Forms.CheckBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.CheckBoxRyusegunKyokudai = New System.Windows.Forms.CheckBox
        Me.CheckBoxRyusegun = New System.Windows.Forms.CheckBox
        Me.CheckBoxRyusegunmei = New System.Windows.Forms.CheckBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.CheckBoxKeshikiFill = New System.Windows.Forms.CheckBox
        Me.ComboBoxPatternKeshiki = New System.Windows.Forms.ComboBox
        Me.CheckBoxKeshiki = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.ComboBoxStyleKeshiki = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.NumericUpDownWidthKeshiki = New System.Windows.Forms.NumericUpDown
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.CheckBoxHRNumColorKose = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.RadioButtonHrnumRA = New System.Windows.Forms.RadioButton
        Me.RadioButtonHRnumHorizontal = New System.Windows.Forms.RadioButton
        Me.CheckBoxHRnum = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBoxHoui = New System.Windows.Forms.CheckBox
        Me.CheckBoxKodo = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.CheckBoxMessierMinTokyuShow = New System.Windows.Forms.CheckBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.CheckBoxBlackWhite = New System.Windows.Forms.CheckBox
        Me.CheckBoxWhiteBlack = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBoxShowSeiza = New System.Windows.Forms.GroupBox
        Me.RadioButtonSeizaAllClear = New System.Windows.Forms.RadioButton
        Me.RadioButtonSeizaAllCheck = New System.Windows.Forms.RadioButton
        Me.CheckBoxSeiza93 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza92 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza91 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza90 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza89 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza88 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza87 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza86 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza85 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza84 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza83 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza82 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza81 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza80 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza79 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza78 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza77 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza76 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza75 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza74 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza73 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza72 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza71 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza70 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza69 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza68 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza67 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza66 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza65 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza64 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza63 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza62 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza61 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza60 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza59 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza58 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza57 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza56 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza55 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza54 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza53 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza52 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza51 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza50 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza49 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza48 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza47 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza46 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza45 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza44 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza43 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza42 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza41 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza40 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza39 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza38 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza37 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza36 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza35 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza34 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza33 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza32 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza31 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza30 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza29 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza28 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza27 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza26 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza25 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza24 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza23 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza22 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza21 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza20 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza19 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza18 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza17 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza16 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza15 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza14 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza13 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza12 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza11 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza10 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza9 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza8 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza7 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza6 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSeiza1 = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ComboBoxStyleHoui = New System.Windows.Forms.ComboBox
        Me.NumericUpDownWidthHoui = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBoxStyleKodo = New System.Windows.Forms.ComboBox
        Me.NumericUpDownWidthKodo = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDownWidthKisetsu = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownWidthSeiza = New System.Windows.Forms.NumericUpDown
        Me.ComboBoxStyleKisetsu = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBoxStyleSeiza = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.ComboBoxFontWaku = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeFont = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumericUpDownSizeGdayJST = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSizeTokeiHokui = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSizeLocation = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSizeHoui = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBoxFontGdayJST = New System.Windows.Forms.ComboBox
        Me.ComboBoxFontTokei = New System.Windows.Forms.ComboBox
        Me.ComboBoxFontLocation = New System.Windows.Forms.ComboBox
        Me.ComboBoxFontHoui = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.NumericUpDownSizeHRnum = New System.Windows.Forms.NumericUpDown
        Me.ComboBoxFontHRNum = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeMessierName = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.ComboBoxFontMessierName = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeMessierNum = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.ComboBoxFontMessierNum = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeMeteorPeriod = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.ComboBoxFontMeteorPeriod = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeMeteor = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBoxFontMeteor = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeGetsure = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSizeWakuse = New System.Windows.Forms.NumericUpDown
        Me.ComboBoxFontGetsure = New System.Windows.Forms.ComboBox
        Me.ComboBoxFontWakuse = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.NumericUpDownSizeComet = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.ComboBoxFontComet = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSizeKisetsu = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSizeKose = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSizeSeiza = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBoxFontSeiza = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBoxFontKose = New System.Windows.Forms.ComboBox
        Me.ComboBoxFontKisetsu = New System.Windows.Forms.ComboBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.UsrConColorMessier = New tongari.UsrConColor
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.UsrConColorHakume = New tongari.UsrConColor
        Me.UsrConColorChuko = New tongari.UsrConColor
        Me.UsrConColorWaku = New tongari.UsrConColor
        Me.UsrConColorSeiya = New tongari.UsrConColor
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.UsrConColor2SpectrumM = New tongari.UsrConColor2
        Me.UsrConColor2SpectrumK = New tongari.UsrConColor2
        Me.UsrConColor2SpectrumG = New tongari.UsrConColor2
        Me.UsrConColor2SpectrumF = New tongari.UsrConColor2
        Me.UsrConColor2SpectrumA = New tongari.UsrConColor2
        Me.UsrConColor2SpectrumB = New tongari.UsrConColor2
        Me.UsrConColor2SpectrumO = New tongari.UsrConColor2
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.UsrConColorAmanogawa = New tongari.UsrConColor
        Me.UsrConColorKose = New tongari.UsrConColor
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.UsrConColorPluto = New tongari.UsrConColor
        Me.UsrConColorNeptune = New tongari.UsrConColor
        Me.UsrConColorSaturnLine = New tongari.UsrConColor
        Me.UsrConColorSaturn = New tongari.UsrConColor
        Me.UsrConColorUranus = New tongari.UsrConColor
        Me.UsrConColorJupiterLIne = New tongari.UsrConColor
        Me.UsrConColorJupiter = New tongari.UsrConColor
        Me.UsrConColorMars = New tongari.UsrConColor
        Me.UsrConColorVenus = New tongari.UsrConColor
        Me.UsrConColorMarsLine = New tongari.UsrConColor
        Me.UsrConColorMercury = New tongari.UsrConColor
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.UsrConColorMoonDay = New tongari.UsrConColor
        Me.UsrConColorMoon = New tongari.UsrConColor
        Me.UsrConColorSunset = New tongari.UsrConColor
        Me.UsrConColorMoonKage = New tongari.UsrConColor
        Me.UsrConColorSun = New tongari.UsrConColor
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.UsrConColorMeteor = New tongari.UsrConColor
        Me.UsrConColorComet = New tongari.UsrConColor
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.UsrConColorKeshikiDay = New tongari.UsrConColor
        Me.UsrConColorKeshiki = New tongari.UsrConColor
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.UsrConColorLineKodo = New tongari.UsrConColor
        Me.UsrConColorLineKisetsu = New tongari.UsrConColor
        Me.UsrConColorLineHoui = New tongari.UsrConColor
        Me.UsrConColorLineSeiza = New tongari.UsrConColor
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.UsrConColorHRNum = New tongari.UsrConColor
        Me.UsrConColorNumMessier = New tongari.UsrConColor
        Me.UsrConColorNameMessier = New tongari.UsrConColor
        Me.UsrConColorNameMeteor = New tongari.UsrConColor
        Me.UsrConColorNameComet = New tongari.UsrConColor
        Me.UsrConColorNameKisetsu = New tongari.UsrConColor
        Me.UsrConColorNameKose = New tongari.UsrConColor
        Me.UsrConColorGetsure = New tongari.UsrConColor
        Me.UsrConColorNameSeiza = New tongari.UsrConColor
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.UsrConColorText = New tongari.UsrConColor
        Me.UsrConColorTokeiHokui = New tongari.UsrConColor
        Me.UsrConColorLocation = New tongari.UsrConColor
        Me.UsrConColorGDayJST = New tongari.UsrConColor
        Me.UsrConColorHoui = New tongari.UsrConColor
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.ComboBoxShi = New System.Windows.Forms.ComboBox
        Me.ComboBoxKen = New System.Windows.Forms.ComboBox
        Me.ComboBoxZoom = New System.Windows.Forms.ComboBox
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonOpen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonDraw = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLine = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSquare = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonText = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSeiyaText = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonChuji = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonUndo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonClear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.PageSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBoxFontNameOnBar = New System.Windows.Forms.ComboBox
        Me.ComboBoxLineStyleOnBar = New System.Windows.Forms.ComboBox
        Me.NumericUpDownFontSizeOnBar = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownLineWidthOnBar = New System.Windows.Forms.NumericUpDown
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSave = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparatorFile1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemOpenText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCloseText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemEditText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparatorFile2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemPrintSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparatorFile3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemClear = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparatorEdit1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemLine = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSquare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSeiyaText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemChuji = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparatorEdit2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemSWtext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemEStext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemDraw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemComet = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemMountains = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemReadme = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemHowto = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparatorHelp1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.UsrOdCombo1 = New tongari.UsrOdCombo
        Me.TabControlMain.SuspendLayout()
        Me.TabPageTongari.SuspendLayout()
        Me.PanelLocation.SuspendLayout()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxTongariboshi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageChuji.SuspendLayout()
        CType(Me.PictureBoxGifAnime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPageHtb.SuspendLayout()
        Me.ToolStripTabText.SuspendLayout()
        Me.TabPageDoc.SuspendLayout()
        Me.ToolStripTabDoc.SuspendLayout()
        Me.TabPageWeb.SuspendLayout()
        Me.ToolStripTabWeb.SuspendLayout()
        Me.TabPageMountains.SuspendLayout()
        Me.PanelMountains.SuspendLayout()
        CType(Me.PictureBoxMountains, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripEditMountains.SuspendLayout()
        Me.TabPageComet.SuspendLayout()
        Me.PanelEditComet.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStripEditComet.SuspendLayout()
        Me.TabControlOptions.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.NumericUpDownWidthMessier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthRyusegun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthComet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthWakuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthMoon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthKose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMWay.SuspendLayout()
        CType(Me.NumericUpDownAmanogawaMitsudo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDownKogai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTokyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownNoriDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWakuWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeiyaR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.NumericUpDownWidthKeshiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBoxShowSeiza.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericUpDownWidthHoui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthKodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthKisetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthSeiza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDownSizeFont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeGdayJST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeTokeiHokui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeHoui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericUpDownSizeHRnum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMessierName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMessierNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMeteorPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMeteor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeGetsure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeWakuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeComet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeKisetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeKose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeSeiza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.NumericUpDownFontSizeOnBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLineWidthOnBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(112, 15)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 19)
        Me.DateTimePicker1.TabIndex = 6
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "HH時　mm分"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(238, 15)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(86, 19)
        Me.DateTimePicker2.TabIndex = 28
        '
        'CheckBoxMessierNum
        '
        Me.CheckBoxMessierNum.AutoSize = True
        Me.CheckBoxMessierNum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxMessierNum.Location = New System.Drawing.Point(119, 14)
        Me.CheckBoxMessierNum.Name = "CheckBoxMessierNum"
        Me.CheckBoxMessierNum.Size = New System.Drawing.Size(73, 16)
        Me.CheckBoxMessierNum.TabIndex = 2
        Me.CheckBoxMessierNum.Text = "メシエ番号"
        Me.CheckBoxMessierNum.UseVisualStyleBackColor = True
        '
        'CheckBoxMessierName
        '
        Me.CheckBoxMessierName.AutoSize = True
        Me.CheckBoxMessierName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxMessierName.Location = New System.Drawing.Point(238, 14)
        Me.CheckBoxMessierName.Name = "CheckBoxMessierName"
        Me.CheckBoxMessierName.Size = New System.Drawing.Size(80, 16)
        Me.CheckBoxMessierName.TabIndex = 1
        Me.CheckBoxMessierName.Text = "主な星雲名"
        Me.CheckBoxMessierName.UseVisualStyleBackColor = True
        '
        'CheckBoxMesseir
        '
        Me.CheckBoxMesseir.AutoSize = True
        Me.CheckBoxMesseir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxMesseir.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxMesseir.Name = "CheckBoxMesseir"
        Me.CheckBoxMesseir.Size = New System.Drawing.Size(73, 16)
        Me.CheckBoxMesseir.TabIndex = 0
        Me.CheckBoxMesseir.Text = "メシエ天体"
        Me.CheckBoxMesseir.UseVisualStyleBackColor = True
        '
        'ProgressBarReadCatalog
        '
        Me.ProgressBarReadCatalog.Location = New System.Drawing.Point(97, 14)
        Me.ProgressBarReadCatalog.Name = "ProgressBarReadCatalog"
        Me.ProgressBarReadCatalog.Size = New System.Drawing.Size(219, 14)
        Me.ProgressBarReadCatalog.Step = 1
        Me.ProgressBarReadCatalog.TabIndex = 10
        Me.ProgressBarReadCatalog.Visible = False
        '
        'TabControlMain
        '
        Me.TabControlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlMain.Controls.Add(Me.TabPageTongari)
        Me.TabControlMain.Controls.Add(Me.TabPageChuji)
        Me.TabControlMain.Controls.Add(Me.TabPageHtb)
        Me.TabControlMain.Controls.Add(Me.TabPageDoc)
        Me.TabControlMain.Controls.Add(Me.TabPageWeb)
        Me.TabControlMain.Controls.Add(Me.TabPageMountains)
        Me.TabControlMain.Controls.Add(Me.TabPageComet)
        Me.TabControlMain.Location = New System.Drawing.Point(343, 51)
        Me.TabControlMain.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.Padding = New System.Drawing.Point(2, 2)
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(686, 629)
        Me.TabControlMain.TabIndex = 59
        '
        'TabPageTongari
        '
        Me.TabPageTongari.BackColor = System.Drawing.Color.Transparent
        Me.TabPageTongari.Controls.Add(Me.PanelLocation)
        Me.TabPageTongari.Controls.Add(Me.Panel1)
        Me.TabPageTongari.Location = New System.Drawing.Point(4, 20)
        Me.TabPageTongari.Name = "TabPageTongari"
        Me.TabPageTongari.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageTongari.Size = New System.Drawing.Size(678, 605)
        Me.TabPageTongari.TabIndex = 0
        Me.TabPageTongari.Text = "とんがり星（メインページ）"
        '
        'PanelLocation
        '
        Me.PanelLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelLocation.Controls.Add(Me.Label59)
        Me.PanelLocation.Controls.Add(Me.LabelZoom)
        Me.PanelLocation.Controls.Add(Me.Label31)
        Me.PanelLocation.Controls.Add(Me.Label30)
        Me.PanelLocation.Controls.Add(Me.TrackBarZoom)
        Me.PanelLocation.Controls.Add(Me.Label1)
        Me.PanelLocation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelLocation.Location = New System.Drawing.Point(1, 584)
        Me.PanelLocation.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.PanelLocation.Name = "PanelLocation"
        Me.PanelLocation.Size = New System.Drawing.Size(676, 20)
        Me.PanelLocation.TabIndex = 37
        '
        'Label59
        '
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(650, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 12)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "(+)"
        '
        'LabelZoom
        '
        Me.LabelZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelZoom.AutoSize = True
        Me.LabelZoom.Location = New System.Drawing.Point(459, 3)
        Me.LabelZoom.Name = "LabelZoom"
        Me.LabelZoom.Size = New System.Drawing.Size(29, 12)
        Me.LabelZoom.TabIndex = 47
        Me.LabelZoom.Text = "100%"
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(489, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 12)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "(-)"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(691, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 12)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "(+)"
        '
        'TrackBarZoom
        '
        Me.TrackBarZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarZoom.AutoSize = False
        Me.TrackBarZoom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarZoom.Location = New System.Drawing.Point(506, -1)
        Me.TrackBarZoom.Margin = New System.Windows.Forms.Padding(0)
        Me.TrackBarZoom.Maximum = 400
        Me.TrackBarZoom.Minimum = 50
        Me.TrackBarZoom.Name = "TrackBarZoom"
        Me.TrackBarZoom.Size = New System.Drawing.Size(148, 21)
        Me.TrackBarZoom.SmallChange = 10
        Me.TrackBarZoom.TabIndex = 10
        Me.TrackBarZoom.TickFrequency = 10
        Me.TrackBarZoom.Value = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Location = New System.Drawing.Point(4, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "1"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.LabelUserText)
        Me.Panel1.Controls.Add(Me.PictureBoxTongariboshi)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(4, -1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(1, 2, 1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(678, 584)
        Me.Panel1.TabIndex = 36
        '
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(672, 19)
        Me.TextBox1.TabIndex = 9
        '
        'LabelUserText
        '
        Me.LabelUserText.AutoSize = True
        Me.LabelUserText.Location = New System.Drawing.Point(426, 43)
        Me.LabelUserText.Name = "LabelUserText"
        Me.LabelUserText.Size = New System.Drawing.Size(79, 12)
        Me.LabelUserText.TabIndex = 9
        Me.LabelUserText.Text = "LabelUserText"
        '
        'PictureBoxTongariboshi
        '
        Me.PictureBoxTongariboshi.BackColor = System.Drawing.Color.White
        Me.PictureBoxTongariboshi.Location = New System.Drawing.Point(3, 3)
        Me.PictureBoxTongariboshi.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxTongariboshi.Name = "PictureBoxTongariboshi"
        Me.PictureBoxTongariboshi.Size = New System.Drawing.Size(361, 420)
        Me.PictureBoxTongariboshi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxTongariboshi.TabIndex = 7
        Me.PictureBoxTongariboshi.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(7, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(361, 422)
        Me.Panel2.TabIndex = 8
        '
        'TabPageChuji
        '
        Me.TabPageChuji.BackColor = System.Drawing.Color.Transparent
        Me.TabPageChuji.Controls.Add(Me.TextBox3)
        Me.TabPageChuji.Controls.Add(Me.TextBox2)
        Me.TabPageChuji.Controls.Add(Me.PictureBoxGifAnime)
        Me.TabPageChuji.Controls.Add(Me.ToolStrip2)
        Me.TabPageChuji.Location = New System.Drawing.Point(4, 20)
        Me.TabPageChuji.Name = "TabPageChuji"
        Me.TabPageChuji.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageChuji.Size = New System.Drawing.Size(678, 605)
        Me.TabPageChuji.TabIndex = 1
        Me.TabPageChuji.Text = "使い方アニメ"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.HideSelection = False
        Me.TextBox3.Location = New System.Drawing.Point(324, 508)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(318, 90)
        Me.TextBox3.TabIndex = 61
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "★明るく目立つ星をみつけたときなど " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①方位磁針などで方位を調べる " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②「ゲンコツ法」でおよそ" & _
            "の高度を調べる（腕を伸ばした時のゲンコツ一つ分が約10度）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③方位を合わせて「とんがり星」を頭の上にかざし、実際の星空と見比べる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④方位めも" & _
            "り、高度めもりから、見つけた星の名前を調べる "
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.HideSelection = False
        Me.TextBox2.Location = New System.Drawing.Point(2, 508)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(318, 90)
        Me.TextBox2.TabIndex = 60
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "★星座を見つけたいときなど" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①「とんがり星」で、観察したい星座の中の明るい星の高度、方位のめもりを調べる" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②方位磁針を見て、その方位を向く " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "③高度を「ゲンコツ法」で測り、そのあたりに見える明" & _
            "るい星をさがす" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "④方位を合わせて「とんがり星」を頭の上にかざして、実際の星空と見比べる "
        '
        'PictureBoxGifAnime
        '
        Me.PictureBoxGifAnime.Image = My.Resources.Resources.tsukaikata
        Me.PictureBoxGifAnime.InitialImage = Nothing
        Me.PictureBoxGifAnime.Location = New System.Drawing.Point(2, 31)
        Me.PictureBoxGifAnime.Name = "PictureBoxGifAnime"
        Me.PictureBoxGifAnime.Size = New System.Drawing.Size(639, 468)
        Me.PictureBoxGifAnime.TabIndex = 58
        Me.PictureBoxGifAnime.TabStop = False
        Me.PictureBoxGifAnime.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTabChujiClose})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(672, 25)
        Me.ToolStrip2.TabIndex = 62
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButtonTabChujiClose
        '
        Me.ToolStripButtonTabChujiClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonTabChujiClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTabChujiClose.Image = My.Resources.Resources.btn_cl
        Me.ToolStripButtonTabChujiClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTabChujiClose.Name = "ToolStripButtonTabChujiClose"
        Me.ToolStripButtonTabChujiClose.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonTabChujiClose.Text = "ToolStripButton2"
        '
        'TabPageHtb
        '
        Me.TabPageHtb.Controls.Add(Me.TextBoxEditHtbml)
        Me.TabPageHtb.Controls.Add(Me.ToolStripTabText)
        Me.TabPageHtb.Location = New System.Drawing.Point(4, 20)
        Me.TabPageHtb.Name = "TabPageHtb"
        Me.TabPageHtb.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHtb.Size = New System.Drawing.Size(678, 605)
        Me.TabPageHtb.TabIndex = 3
        Me.TabPageHtb.Text = "htbテキスト編集"
        Me.TabPageHtb.UseVisualStyleBackColor = True
        '
        'TextBoxEditHtbml
        '
        Me.TextBoxEditHtbml.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEditHtbml.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxEditHtbml.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxEditHtbml.Location = New System.Drawing.Point(3, 28)
        Me.TextBoxEditHtbml.Margin = New System.Windows.Forms.Padding(5)
        Me.TextBoxEditHtbml.Multiline = True
        Me.TextBoxEditHtbml.Name = "TextBoxEditHtbml"
        Me.TextBoxEditHtbml.Size = New System.Drawing.Size(672, 574)
        Me.TextBoxEditHtbml.TabIndex = 10
        Me.TextBoxEditHtbml.Visible = False
        '
        'ToolStripTabText
        '
        Me.ToolStripTabText.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripTabText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTabTextClose, Me.ToolStripButtonTabTextOpen, Me.ToolStripButtonTabTextSave, Me.ToolStripButtonTabTextSet, Me.toolStripSeparator})
        Me.ToolStripTabText.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripTabText.Name = "ToolStripTabText"
        Me.ToolStripTabText.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripTabText.Size = New System.Drawing.Size(672, 25)
        Me.ToolStripTabText.TabIndex = 11
        Me.ToolStripTabText.Text = "ToolStrip2"
        '
        'ToolStripButtonTabTextClose
        '
        Me.ToolStripButtonTabTextClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonTabTextClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTabTextClose.Image = My.Resources.Resources.btn_cl
        Me.ToolStripButtonTabTextClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTabTextClose.Name = "ToolStripButtonTabTextClose"
        Me.ToolStripButtonTabTextClose.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonTabTextClose.Text = "閉じる"
        '
        'ToolStripButtonTabTextOpen
        '
        Me.ToolStripButtonTabTextOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTabTextOpen.Image = CType(resources.GetObject("ToolStripButtonTabTextOpen.Image"), System.Drawing.Image)
        Me.ToolStripButtonTabTextOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTabTextOpen.Name = "ToolStripButtonTabTextOpen"
        Me.ToolStripButtonTabTextOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonTabTextOpen.Text = "開く"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
