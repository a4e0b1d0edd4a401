Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents UsrConColorVenus As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorMarsLine As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorMercury As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorMoonDay As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorMoon As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorSunset As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorMoonKage As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorSun As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorPluto As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorMessier As Global.tongari.UsrConColor
    Friend WithEvents UsrConColor2SpectrumM As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColor2SpectrumK As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColor2SpectrumG As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColor2SpectrumF As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColor2SpectrumA As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColor2SpectrumB As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColor2SpectrumO As Global.tongari.UsrConColor2
    Friend WithEvents UsrConColorMeteor As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorComet As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorHRNum As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNumMessier As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNameMessier As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNameMeteor As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNameComet As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNameKisetsu As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNameKose As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorGetsure As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorNameSeiza As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorText As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorTokeiHokui As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorLocation As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorGDayJST As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorHoui As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorKeshikiDay As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorKeshiki As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorLineKodo As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorLineKisetsu As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorLineHoui As Global.tongari.UsrConColor
    Friend WithEvents UsrConColorLineSeiza As Global.tongari.UsrConColor
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxGDayJstShow As System.Windows.Forms.CheckBox
End Class
