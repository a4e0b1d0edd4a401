' Declares part of the main window form: references to helper objects, mouse and drag state, flag
' fields, integer coordinates, file and address strings, unit conversion factors, and a block of
' check box, radio button and label controls. The DesignerGenerated attribute marks the class as
' managed by the Windows Forms designer, which builds these controls in its generated setup code.
' Option Strict Off permits late binding and implicit narrowing conversions anywhere in this part
' of the class.
Option Strict Off
Option Explicit On

Imports System
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


        '使わない　これはTB.colCheckBoxSeizaのことか
        Private colCheckBoxSeiza As Microsoft.VisualBasic.Collection

        ''' <summary>
        ''' Each helper reference starts as Nothing, so any member access before an instance is
        ''' assigned throws a NullReferenceException.
        ''' </summary>
        Private myTb As TongariBoshi
        Private myLocations As Locations
        Private myOp As Options
        Private myHtbml As Htbml
        Private myUserDraws As UserDraws
        Private myTani As Tani
        ''' <summary>
        ''' PageSettings comes from System.Drawing.Printing and carries paper size, margins and
        ''' orientation, so it is the place to keep the page layout between print runs.
        ''' </summary>
        Private myPageSettings As System.Drawing.Printing.PageSettings

        '星空---------------------------------------------------------------------------
        '5.10(2009.1.7)
        Private myEditMountains As EditMountains
        '-------------------------------------------------------------------------------

        '5.1 2007/12/31
        Private pntDrag As System.Drawing.Point
        ''' <summary>
        ''' Point is a structure: it starts at (0, 0), and assigning it copies the X and Y values
        ''' instead of sharing one object.
        ''' </summary>
        Private pntScrollPosition As System.Drawing.Point
        ''' <summary>
        ''' Like every Boolean field here, this flag starts as False until code sets it.
        ''' </summary>
        Private F_datetimeValueChangeCancel As Boolean


        'ドラッグ
        'ドラッグボタンが押された
        Private F_SetCntrl As Boolean
        '5.29(2009/10/15)
        'マウスをおしている
        Private F_MusDown As Boolean
        'マウスをおして動かしている
        Private F_MusDrag As Boolean
        '見開き
        Private F_TwoPages As Boolean
        '次ページがある（終章に）
        Private F_MorePage As Boolean
        '直線ボタンが押されている
        Private F_BtnDrawLine As Boolean
        'テキストボタンが押されている
        Private F_BtnDrawText As Boolean
        '中轄ボタンが押されている
        Private F_BtnDrawChuji As Boolean
        '描画ボタンが押されている
        Private F_BtnDrawSquare As Boolean
        '星座名等々(10, 79, 80, 91)が変更された(変更しているが、未反映）
        Private F_DrawMountains As Boolean
        '星座名のテキストボックスに何かを書いてる
        Private F_TextOnSeiya As Boolean
        'HTMLをエディットしている--------------------------------------------------------
        Private F_EditHtbml As Boolean
        ''' <summary>
        ''' X1, Y1, X2 and Y2 are two X/Y pairs of Integer values, all starting at 0.
        ''' </summary>
        Private X1 As Integer
        Private Y1 As Integer
        Private X2 As Integer
        Private Y2 As Integer
        ''' <summary>
        ''' This Integer starts at 0, so reading it before anything is stored gives 0 rather than an
        ''' error.
        ''' </summary>
        Private intZahyoX0Bck As Integer
        '対象の選定
        Private LineStyle As Integer
        ''' <summary>
        ''' String fields start as Nothing, not as a zero-length string, so code that reads them
        ''' before assignment must allow for Nothing.
        ''' </summary>
        Private HtbmlFileName As String
        Private HtbmlPath As String
        Private URLHome As String
        Private URLBookmark As String
        '星空資料山---------------------------------------------------------------------
        '5.10(2009.1.7)
        Private MountainsFileName As String
        '-------------------------------------------------------------------------------

        'チェック用.
        Private BackHtmlText As String

        ''' <summary>
        ''' The conversion factors are Single values named for pairs of units, and each pair appears
        ''' in both directions. All start at 0, so multiplying by one before it is assigned gives 0.
        ''' </summary>
        Private mmToPx As Single
        Private pxTomm As Single

        Private ptTomm As Single
        Private mmToPt As Single
        Private ptToPx As Single
        Private pxToPt As Single
        ''' <summary>
        ''' zoomForPrint is a Single that also starts at 0, so scaling by it before assignment
        ''' collapses sizes to 0.
        ''' </summary>
        Private zoomForPrint As Single

        '星座表を時間で変化させます.
        Private timeBeforCahange As Date

    '必要な Windows フォーム デザイナーで使用されます。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses. When a new control instance is assigned to the field, those bindings move from the
    ''' old instance to the new one automatically.
    ''' </summary>
    Friend WithEvents CheckBoxSeiza58 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza59 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza60 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza61 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza63 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza64 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza65 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza66 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza67 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza68 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza69 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza70 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza71 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza72 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza73 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza74 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza75 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza76 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza77 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza78 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza79 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza80 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza81 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza82 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza83 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza84 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza85 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza86 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza87 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza88 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza89 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza90 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza91 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza92 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeiza93 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These check boxes keep their own Checked state. Unlike radio buttons, ticking one does not
    ''' clear the others in the same container.
    ''' </summary>
    Friend WithEvents CheckBoxSeizamei As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeizaSen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSpectrum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSuisemei As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIdoKedoShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShimachiShow As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Radio buttons with AutoCheck on that share a parent container are mutually exclusive, so
    ''' checking one of these two clears the other.
    ''' </summary>
    Friend WithEvents RadioButtonHouiNESW As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHouiKanji As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxHouiShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEStextShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSWtextShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCopyrightShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKirikomiShow As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The controls declared here are placed into the form's Controls collection by the designer
    ''' setup code, which is also where their positions and captions are set.
    ''' </summary>
    Friend WithEvents CheckBoxKiritoriShow As System.Windows.Forms.CheckBox

End Class
