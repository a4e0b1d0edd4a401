' Handles the colour pickers and the constellation check boxes on the settings form. Each colour
' handler reacts to one picker control's ColorSelected event: when the picker's custom slot is
' chosen and F_SetCntrl is False, it opens the shared ColorDialog1, stores the chosen colour in
' that slot and makes it the selection, or on Cancel puts the selection back to prevIndex. The
' constellation part keeps two radio buttons, select-all and clear-all, in step with check boxes
' looked up by key in colCheckBoxSeiza. The radio handlers drive the check boxes, and each check
' box handler turns off whichever radio button no longer matches the set; that raises the radio
' handlers again with Checked False, where they do nothing.
Option Strict Off
Option Explicit On
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "「色」の設定"

    '画面上でいくつかの項目をユーザーコントロール化したため、色などの設定を変更した場合、
    'これに応じた処理をユーザコントロール側で行う必要がある。

#Region "名前{9}方位線{10}と境界線{11}"

    ''' <summary>
    ''' Runs when the picker for names, bearing lines and boundaries reports a new selection. The
    ''' control's own members are read directly instead of sender, because Handles binds this
    ''' handler to this one control. For any slot other than 5 this handler does nothing and leaves
    ''' selectedColor untouched; slot 5 is the entry whose colour comes from the dialog.
    ''' </summary>
    Private Sub UsrConColorNameHoui_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorHoui.ColorSelected
        ' Both conditions must hold. For example, selectedIndex 5 with F_SetCntrl False opens the
        ' dialog, while selectedIndex 5 with F_SetCntrl True, or selectedIndex 3 with either flag
        ' value, falls through with no dialog. This means code that sets the picker while
        ' F_SetCntrl is True can land on slot 5 without prompting the user.
        If UsrConColorHoui.selectedIndex = 5 And F_SetCntrl = False Then
            ' ShowDialog blocks until the dialog is closed, and only OK commits a colour.
            ' ColorDialog1 is never given a starting colour in this file, so it opens on whatever
            ' Color it held after its last OK, possibly from another picker.
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                ' The custom slot and the current selection are both set to the dialog result, so
                ' the slot keeps the colour for later picks and the selection carries it now.
                UsrConColorHoui.color5 = ColorDialog1.Color
                UsrConColorHoui.selectedColor = ColorDialog1.Color
            Else
                ' On Cancel the picker goes back to the entry it held before, so a dismissed
                ' dialog leaves the earlier choice in effect. If this write raises ColorSelected
                ' again, the guard above sees prevIndex; a return to slot 2, for example, passes
                ' straight through without a second dialog.
                UsrConColorHoui.selectedIndex = UsrConColorHoui.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "観測地点{7}"

    ''' <summary>
    ''' Same flow for the observation-site picker. Because every picker shares ColorDialog1,
    ''' choosing a custom colour here right after one was chosen for another item opens the dialog
    ''' on that other item's colour.
    ''' </summary>
    Private Sub UsrConColorLocation_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorLocation.ColorSelected
        If UsrConColorLocation.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorLocation.color5 = ColorDialog1.Color
                UsrConColorLocation.selectedColor = ColorDialog1.Color
            Else
                UsrConColorLocation.selectedIndex = UsrConColorLocation.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "時刻や方位{12}"

    ''' <summary>
    ''' Time and bearing label picker, with identical steps: slot 5 is the dialog-backed entry and
    ''' prevIndex is the fallback on Cancel.
    ''' </summary>
    Private Sub UsrConColorTokeiHokui_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorTokeiHokui.ColorSelected
        If UsrConColorTokeiHokui.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorTokeiHokui.color5 = ColorDialog1.Color
                UsrConColorTokeiHokui.selectedColor = ColorDialog1.Color
            Else
                UsrConColorTokeiHokui.selectedIndex = UsrConColorTokeiHokui.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "日付{13}"

    ''' <summary>
    ''' Date picker. As elsewhere, nothing runs unless slot 5 is picked while F_SetCntrl is False,
    ''' so setting this picker from code with the flag raised never opens a dialog.
    ''' </summary>
    Private Sub UsrConColorGdayJST_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorGDayJST.ColorSelected
        If UsrConColorGDayJST.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorGDayJST.color5 = ColorDialog1.Color
                UsrConColorGDayJST.selectedColor = ColorDialog1.Color
            Else
                UsrConColorGDayJST.selectedIndex = UsrConColorGDayJST.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "その他の色設定{14}"

    ''' <summary>
    ''' Picker for the remaining colour settings. The dialog result goes to both color5 and
    ''' selectedColor, so reads of either give the same value until the user picks again.
    ''' </summary>
    Private Sub UsrConColorText_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorText.ColorSelected
        If UsrConColorText.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorText.color5 = ColorDialog1.Color
                UsrConColorText.selectedColor = ColorDialog1.Color
            Else
                UsrConColorText.selectedIndex = UsrConColorText.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "星座線{0}"

    ''' <summary>
    ''' Constellation line picker. Each of these handlers touches only its own control, so a custom
    ''' colour chosen here leaves every other picker's slot 5 unchanged.
    ''' </summary>
    Private Sub UsrConColorLineSeiza_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorLineSeiza.ColorSelected
        If UsrConColorLineSeiza.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorLineSeiza.color5 = ColorDialog1.Color
                UsrConColorLineSeiza.selectedColor = ColorDialog1.Color
            Else
                UsrConColorLineSeiza.selectedIndex = UsrConColorLineSeiza.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "天の赤道や黄道(被食線含む){1}"

    ''' <summary>
    ''' Picker for the celestial equator and ecliptic lines, including occultation lines. It follows
    ''' the same custom-slot flow and opens the dialog only for slot 5.
    ''' </summary>
    Private Sub UsrConColorLineKisetsu_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorLineKisetsu.ColorSelected
        If UsrConColorLineKisetsu.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorLineKisetsu.color5 = ColorDialog1.Color
                UsrConColorLineKisetsu.selectedColor = ColorDialog1.Color
            Else
                UsrConColorLineKisetsu.selectedIndex = UsrConColorLineKisetsu.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "赤経赤緯線{2}"

    ''' <summary>
    ''' Grid line picker. The cancel path restores prevIndex rather than a fixed slot, so the user's
    ''' earlier choice survives a dismissed dialog.
    ''' </summary>
    Private Sub UsrConColorLineKodo_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorLineKodo.ColorSelected
        If UsrConColorLineKodo.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorLineKodo.color5 = ColorDialog1.Color
                UsrConColorLineKodo.selectedColor = ColorDialog1.Color
            Else
                UsrConColorLineKodo.selectedIndex = UsrConColorLineKodo.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "座標の補助線{3}(方位既出)"

    ''' <summary>
    ''' Coordinate helper-line picker. It is a separate control from UsrConColorHoui above, even
    ''' though the names look alike, and each control is wired to its own handler.
    ''' </summary>
    Private Sub UsrConColorLineHoui_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorLineHoui.ColorSelected
        If UsrConColorLineHoui.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorLineHoui.color5 = ColorDialog1.Color
                UsrConColorLineHoui.selectedColor = ColorDialog1.Color
            Else
                UsrConColorLineHoui.selectedIndex = UsrConColorLineHoui.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "景色{24}"

    ''' <summary>
    ''' Landscape colour picker, with the same rule: slot 5 means ask the user, and every other slot
    ''' needs no code here.
    ''' </summary>
    Private Sub UsrConColorKeshiki_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorKeshiki.ColorSelected
        If UsrConColorKeshiki.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorKeshiki.color5 = ColorDialog1.Color
                UsrConColorKeshiki.selectedColor = ColorDialog1.Color
            Else
                UsrConColorKeshiki.selectedIndex = UsrConColorKeshiki.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "空の色{33}"

    ''' <summary>
    ''' Sky colour picker, with the same OK and Cancel paths as the landscape picker above.
    ''' </summary>
    Private Sub UsrConColorKeshikiDay_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorKeshikiDay.ColorSelected
        If UsrConColorKeshikiDay.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorKeshikiDay.color5 = ColorDialog1.Color
                UsrConColorKeshikiDay.selectedColor = ColorDialog1.Color
            Else
                UsrConColorKeshikiDay.selectedIndex = UsrConColorKeshikiDay.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルA{52}"

    ''' <summary>
    ''' The double-star spectrum pickers differ from the others: their dialog-backed entry is slot 2
    ''' and the colour goes to color2, not color5. For example, selecting index 2 on this control
    ''' opens the dialog, while selecting index 5 does nothing here. Any change to these handlers
    ''' must keep the index and the property matched, 2 with color2.
    ''' </summary>
    Private Sub UsrConColor2SpectrumA_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumA.ColorSelected
        If UsrConColor2SpectrumA.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                ' Stores the dialog result in this spectrum picker's custom slot before making it
                ' the selection.
                UsrConColor2SpectrumA.color2 = ColorDialog1.Color
                UsrConColor2SpectrumA.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumA.selectedIndex = UsrConColor2SpectrumA.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルB{53}"

    ''' <summary>
    ''' Spectrum B picker, using the same slot-2 flow as spectrum A.
    ''' </summary>
    Private Sub UsrConColor2SpectrumB_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumB.ColorSelected
        If UsrConColor2SpectrumB.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColor2SpectrumB.color2 = ColorDialog1.Color
                UsrConColor2SpectrumB.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumB.selectedIndex = UsrConColor2SpectrumB.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルF{54}"

    ''' <summary>
    ''' Spectrum F picker, with slot 2 and color2 as for A and B.
    ''' </summary>
    Private Sub UsrConColor2SpectrumF_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumF.ColorSelected
        If UsrConColor2SpectrumF.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColor2SpectrumF.color2 = ColorDialog1.Color
                UsrConColor2SpectrumF.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumF.selectedIndex = UsrConColor2SpectrumF.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルG{55}"

    ''' <summary>
    ''' Spectrum G picker. Cancel returns to prevIndex here as in every other handler.
    ''' </summary>
    Private Sub UsrConColor2SpectrumG_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumG.ColorSelected
        If UsrConColor2SpectrumG.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColor2SpectrumG.color2 = ColorDialog1.Color
                UsrConColor2SpectrumG.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumG.selectedIndex = UsrConColor2SpectrumG.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルK{56}"

    ''' <summary>
    ''' Spectrum K picker, following the same slot-2 pattern.
    ''' </summary>
    Private Sub UsrConColor2SpectrumK_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumK.ColorSelected
        If UsrConColor2SpectrumK.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColor2SpectrumK.color2 = ColorDialog1.Color
                UsrConColor2SpectrumK.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumK.selectedIndex = UsrConColor2SpectrumK.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルM{57}"

    ''' <summary>
    ''' Spectrum M picker, following the same slot-2 pattern.
    ''' </summary>
    Private Sub UsrConColor2SpectrumM_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumM.ColorSelected
        If UsrConColor2SpectrumM.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColor2SpectrumM.color2 = ColorDialog1.Color
                UsrConColor2SpectrumM.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumM.selectedIndex = UsrConColor2SpectrumM.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "【二重天体】スペクトルO{58}"

    ''' <summary>
    ''' Spectrum O picker, the last of the seven spectrum controls in this file that use slot 2.
    ''' </summary>
    Private Sub UsrConColor2SpectrumO_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColor2SpectrumO.ColorSelected
        If UsrConColor2SpectrumO.selectedIndex = 2 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColor2SpectrumO.color2 = ColorDialog1.Color
                UsrConColor2SpectrumO.selectedColor = ColorDialog1.Color
            Else
                UsrConColor2SpectrumO.selectedIndex = UsrConColor2SpectrumO.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "すい星の色{37}"

    ''' <summary>
    ''' Comet colour picker, back on the slot-5 layout used by the non-spectrum controls.
    ''' </summary>
    Private Sub UsrConColorComet_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorComet.ColorSelected
        If UsrConColorComet.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorComet.color5 = ColorDialog1.Color
                UsrConColorComet.selectedColor = ColorDialog1.Color
            Else
                UsrConColorComet.selectedIndex = UsrConColorComet.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "すい星名{38}"

    ''' <summary>
    ''' Comet name colour picker. Its slot 5 is separate from the comet colour picker's, so the name
    ''' and the body can carry different custom colours.
    ''' </summary>
    Private Sub UsrConColorNameComet_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorNameComet.ColorSelected
        If UsrConColorNameComet.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorNameComet.color5 = ColorDialog1.Color
                UsrConColorNameComet.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNameComet.selectedIndex = UsrConColorNameComet.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "流星群{35}"

    ''' <summary>
    ''' Meteor shower colour picker, using the slot-5 flow.
    ''' </summary>
    Private Sub UsrConColorMeteor_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorMeteor.ColorSelected
        If UsrConColorMeteor.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorMeteor.color5 = ColorDialog1.Color
                UsrConColorMeteor.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMeteor.selectedIndex = UsrConColorMeteor.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "流星群名{36}"

    ''' <summary>
    ''' Meteor shower name picker, paired with the one above in the same way as the two comet
    ''' pickers.
    ''' </summary>
    Private Sub UsrConColorNameMeteor_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorNameMeteor.ColorSelected
        If UsrConColorNameMeteor.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorNameMeteor.color5 = ColorDialog1.Color
                UsrConColorNameMeteor.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNameMeteor.selectedIndex = UsrConColorNameMeteor.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "メシェ天体番号{49}"

    ''' <summary>
    ''' Messier name colour picker. This region holds two handlers, this one and the number picker
    ''' below, each for its own control.
    ''' </summary>
    Private Sub UsrConColorNameMessier_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorNameMessier.ColorSelected
        If UsrConColorNameMessier.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorNameMessier.color5 = ColorDialog1.Color
                UsrConColorNameMessier.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNameMessier.selectedIndex = UsrConColorNameMessier.prevIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Messier number colour picker. Its slot 5 colour is independent of the name picker's.
    ''' </summary>
    Private Sub UsrConColorNumMessier_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorNumMessier.ColorSelected
        If UsrConColorNumMessier.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorNumMessier.color5 = ColorDialog1.Color
                UsrConColorNumMessier.selectedColor = ColorDialog1.Color
            Else
                UsrConColorNumMessier.selectedIndex = UsrConColorNumMessier.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "メシェ{10}(天体番号既出)"

    ''' <summary>
    ''' Messier object colour picker, handled with the same slot-5 steps.
    ''' </summary>
    Private Sub UsrConColorMessier_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorMessier.ColorSelected
        If UsrConColorMessier.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorMessier.color5 = ColorDialog1.Color
                UsrConColorMessier.selectedColor = ColorDialog1.Color
            Else
                UsrConColorMessier.selectedIndex = UsrConColorMessier.prevIndex
            End If
        End If
    End Sub

#End Region

#Region "星の番号赤色{48}"

    ''' <summary>
    ''' Star number colour picker, the last of the colour handlers.
    ''' </summary>
    Private Sub UsrConColorHRNum_select(ByVal sender As Object, ByVal e As EventArgs) Handles UsrConColorHRNum.ColorSelected
        If UsrConColorHRNum.selectedIndex = 5 And F_SetCntrl = False Then
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                UsrConColorHRNum.color5 = ColorDialog1.Color
                UsrConColorHRNum.selectedColor = ColorDialog1.Color
            Else
                UsrConColorHRNum.selectedIndex = UsrConColorHRNum.prevIndex
            End If
        End If
    End Sub

#End Region

#End Region

#Region "星座(全選択；全解除)"

    ''' <summary>
    ''' Select-all: when this radio button becomes checked, it turns off clear-all and checks each
    ''' constellation box keyed 1 to 93. When it becomes unchecked, for instance because a check box
    ''' handler below cleared it, it does nothing, so turning the radio button off never unchecks
    ''' any boxes.
    ''' </summary>
    Private Sub RadioButtonSeizaAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonSeizaAllCheck.CheckedChanged
        If RadioButtonSeizaAllCheck.Checked Then
            ' Cleared before the loop. Each box that changes to True then runs a handler like
            ' those below, which clears clear-all again and leaves this button checked, because a
            ' checked box's handler touches only the clear-all button.
            RadioButtonSeizaAllClear.Checked = False
            For i As Integer = 1 To 93
                ' Str(i) gives a leading space for positive numbers, for example " 7", and Trim
                ' strips it, so the key becomes "CheckBoxSeiza7". CType treats the looked-up item
                ' as a CheckBox so that Checked can be set on it.
                CType(colCheckBoxSeiza("CheckBoxSeiza" & Trim(Str(i))), CheckBox).Checked = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clear-all mirrors select-all: when it becomes checked, it turns off select-all and unchecks
    ''' boxes 1 to 93; when it becomes unchecked, it does nothing.
    ''' </summary>
    Private Sub RadioButtonSeizaAllClear_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonSeizaAllClear.CheckedChanged
        If RadioButtonSeizaAllClear.Checked Then
            ' Each box unchecked in the loop runs its handler's Else branch, which clears
            ' select-all, already False here, and never this button, so the loop does not undo
            ' itself.
            RadioButtonSeizaAllCheck.Checked = False
            For i As Integer = 1 To 93
                ' The key is built the same way as above. A box that is already unchecked raises
                ' no CheckedChanged, so only boxes that actually change run their handlers.
                CType(colCheckBoxSeiza("CheckBoxSeiza" & Trim(Str(i))), CheckBox).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Keeps the radio pair in step after a single box changes. A checked box means the set is not
    ''' all cleared, so clear-all goes off; an unchecked box means the set is not all selected, so
    ''' select-all goes off. Example: with select-all on, unchecking box 1 clears select-all, and
    ''' the select-all handler then runs with Checked False and leaves boxes 2 to 93 checked.
    ''' </summary>
    Private Sub CheckBoxSeiza1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza1.CheckedChanged
        ' This handler never turns a radio button on, only off, so checking every box by hand does
        ' not switch select-all on.
        If CheckBoxSeiza1.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Box 2 onward repeats the box 1 handler. Each handler is bound to its own control and names
    ''' that control rather than using sender.
    ''' </summary>
    Private Sub CheckBoxSeiza2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza2.CheckedChanged
        If CheckBoxSeiza2.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza3.CheckedChanged
        If CheckBoxSeiza3.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza4.CheckedChanged
        If CheckBoxSeiza4.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza5.CheckedChanged
        If CheckBoxSeiza5.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza6.CheckedChanged
        If CheckBoxSeiza6.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza7.CheckedChanged
        If CheckBoxSeiza7.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza8.CheckedChanged
        If CheckBoxSeiza8.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Setting a radio button to False when it is already False raises no CheckedChanged, so during
    ''' the select-all and clear-all loops these handlers cause no further work.
    ''' </summary>
    Private Sub CheckBoxSeiza9_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza9.CheckedChanged
        If CheckBoxSeiza9.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza10.CheckedChanged
        If CheckBoxSeiza10.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza11.CheckedChanged
        If CheckBoxSeiza11.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza12.CheckedChanged
        If CheckBoxSeiza12.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza13_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza13.CheckedChanged
        If CheckBoxSeiza13.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza14_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza14.CheckedChanged
        If CheckBoxSeiza14.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza15_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza15.CheckedChanged
        If CheckBoxSeiza15.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Box 16 follows the same rule: a checked box rules out the clear-all state.
    ''' </summary>
    Private Sub CheckBoxSeiza16_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza16.CheckedChanged
        If CheckBoxSeiza16.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza17_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza17.CheckedChanged
        If CheckBoxSeiza17.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza18_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza18.CheckedChanged
        If CheckBoxSeiza18.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza19_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza19.CheckedChanged
        If CheckBoxSeiza19.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza20_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza20.CheckedChanged
        If CheckBoxSeiza20.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza21_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza21.CheckedChanged
        If CheckBoxSeiza21.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza22_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza22.CheckedChanged
        If CheckBoxSeiza22.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza23_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza23.CheckedChanged
        If CheckBoxSeiza23.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Box 24. The Else branch runs on any uncheck, whether it comes from the user or from the
    ''' clear-all loop.
    ''' </summary>
    Private Sub CheckBoxSeiza24_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza24.CheckedChanged
        If CheckBoxSeiza24.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza25_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza25.CheckedChanged
        If CheckBoxSeiza25.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza26_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza26.CheckedChanged
        If CheckBoxSeiza26.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza27_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza27.CheckedChanged
        If CheckBoxSeiza27.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza28_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza28.CheckedChanged
        If CheckBoxSeiza28.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza29_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza29.CheckedChanged
        If CheckBoxSeiza29.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza30_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza30.CheckedChanged
        If CheckBoxSeiza30.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza31_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza31.CheckedChanged
        If CheckBoxSeiza31.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza32_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza32.CheckedChanged
        If CheckBoxSeiza32.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza33_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza33.CheckedChanged
        If CheckBoxSeiza33.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza34_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza34.CheckedChanged
        If CheckBoxSeiza34.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza35_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza35.CheckedChanged
        If CheckBoxSeiza35.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Box 36 follows the same two-way rule as box 1.
    ''' </summary>
    Private Sub CheckBoxSeiza36_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza36.CheckedChanged
        If CheckBoxSeiza36.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza37_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza37.CheckedChanged
        If CheckBoxSeiza37.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza38_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza38.CheckedChanged
        If CheckBoxSeiza38.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza39_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza39.CheckedChanged
        If CheckBoxSeiza39.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza40_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza40.CheckedChanged
        If CheckBoxSeiza40.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza41_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza41.CheckedChanged
        If CheckBoxSeiza41.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza42_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza42.CheckedChanged
        If CheckBoxSeiza42.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza43_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza43.CheckedChanged
        If CheckBoxSeiza43.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza44_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza44.CheckedChanged
        If CheckBoxSeiza44.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza45_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza45.CheckedChanged
        If CheckBoxSeiza45.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza46_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza46.CheckedChanged
        If CheckBoxSeiza46.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza47_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza47.CheckedChanged
        If CheckBoxSeiza47.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza48_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza48.CheckedChanged
        If CheckBoxSeiza48.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Box 49. When select-all is already off, unchecking this box changes nothing further.
    ''' </summary>
    Private Sub CheckBoxSeiza49_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza49.CheckedChanged
        If CheckBoxSeiza49.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza50_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza50.CheckedChanged
        If CheckBoxSeiza50.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza51_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza51.CheckedChanged
        If CheckBoxSeiza51.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza52_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza52.CheckedChanged
        If CheckBoxSeiza52.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza53_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza53.CheckedChanged
        If CheckBoxSeiza53.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza54_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza54.CheckedChanged
        If CheckBoxSeiza54.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza55_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza55.CheckedChanged
        If CheckBoxSeiza55.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza56_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza56.CheckedChanged
        If CheckBoxSeiza56.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza57_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza57.CheckedChanged
        If CheckBoxSeiza57.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza58_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza58.CheckedChanged
        If CheckBoxSeiza58.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Box 59, the last handler in this region, follows the same rule as box 1.
    ''' </summary>
    Private Sub CheckBoxSeiza59_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSeiza59.CheckedChanged
        If CheckBoxSeiza59.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

#End Region

End Class
