Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxSeiza19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza38 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza39 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza40 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza41 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza43 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza44 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza45 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza46 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza47 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza48 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza49 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza50 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza51 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza52 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza53 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza54 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza55 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza56 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza57 As System.Windows.Forms.CheckBox
End Class
