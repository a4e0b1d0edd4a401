Option Strict On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    ''' <summary>
    ''' Keeps the all-options in step with box 60. When the box moves away from what an option
    ''' claims, that option is cleared. Every handler from 60 to 93 follows this same rule.
    ''' </summary>
    Private Sub CheckBoxSeiza60_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza60.CheckedChanged
        ' CheckedChanged fires only when the value actually changes, so Checked here already holds
        ' the new state. Code that ticks or unticks every box at once runs this handler once for
        ' each box that changes. Ticking leaves RadioButtonSeizaAllCheck alone, so a select-all
        ' stays set while the boxes are ticked. Unticking leaves RadioButtonSeizaAllClear alone,
        ' so a clear-all stays set in the same way.
        If CheckBoxSeiza60.Checked Then
            ' A ticked box means not every box is clear, so clear-all no longer holds. If the
            ' radio button is already unchecked, setting False raises no event, so repeated ticks
            ' do no extra work.
            RadioButtonSeizaAllClear.Checked = False
        Else
            ' An unticked box means not every box is ticked, so select-all no longer holds.
            ' Clear-all is not set here, because other boxes may still be ticked.
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as box 60.
    ''' </summary>
    Private Sub CheckBoxSeiza61_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza61.CheckedChanged
        ' The branch reads CheckBoxSeiza61 by name instead of sender, so the decision depends only
        ' on that box's new state, whichever control raised the event.
        If CheckBoxSeiza61.Checked Then
            ' Setting a radio button to False from here runs any CheckedChanged handler attached
            ' to that radio button before this line returns, on the same UI thread.
            RadioButtonSeizaAllClear.Checked = False
        Else
            ' Neither branch ever sets an option to True. If every box is ticked again by hand
            ' after an untick, select-all is not restored; only code that sets the option itself
            ' can do that.
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza62_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza62.CheckedChanged
        ' Example: clear-all is set and all 34 boxes from 60 to 93 are unticked. Ticking 62 takes
        ' this branch and clears clear-all, while select-all, already False, is left as it is.
        If CheckBoxSeiza62.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            ' Example: select-all is set and every box is ticked. Unticking 62 clears select-all.
            ' Unticking 63 next runs the same assignment on an option that is already False, which
            ' changes nothing.
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza63_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza63.CheckedChanged
        ' Radio buttons in one group exclude each other only when one becomes True. After this
        ' assignment both options can be False at once, which marks a mixed selection.
        If CheckBoxSeiza63.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            ' Clearing select-all does not check clear-all. If this untick leaves every box empty,
            ' clear-all stays False until something else sets it.
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza64_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza64.CheckedChanged
        ' Code that ticks boxes 60 to 93 one after another enters this branch up to 34 times. Each
        ' entry writes False to clear-all, but only the first entry can change it.
        If CheckBoxSeiza64.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza65_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza65.CheckedChanged
        If CheckBoxSeiza65.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza66_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza66.CheckedChanged
        ' The handler keeps no count of ticked boxes. Each decision uses only this box's new
        ' state, so the options follow the latest change rather than the state of the whole set.
        If CheckBoxSeiza66.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza67_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza67.CheckedChanged
        If CheckBoxSeiza67.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza68_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza68.CheckedChanged
        If CheckBoxSeiza68.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza69_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza69.CheckedChanged
        ' Example: clear-all is set, box 69 is ticked, then unticked. Clear-all is cleared by the
        ' tick and stays False after the untick, even though every box is empty again.
        If CheckBoxSeiza69.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza70_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza70.CheckedChanged
        ' Setting Checked from code raises this handler just as a user click does. Code that
        ' restores saved box states can therefore clear one or both options as a side effect.
        If CheckBoxSeiza70.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza71_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza71.CheckedChanged
        If CheckBoxSeiza71.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza72_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza72.CheckedChanged
        If CheckBoxSeiza72.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza73_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza73.CheckedChanged
        ' If box 73 is restored as ticked while clear-all is set, this branch clears clear-all
        ' during the restore, before the next line of the restoring code runs.
        If CheckBoxSeiza73.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza74_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza74.CheckedChanged
        If CheckBoxSeiza74.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza75_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza75.CheckedChanged
        If CheckBoxSeiza75.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza76_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza76.CheckedChanged
        ' Checked is already stored on box 76 when this runs. Code that reads all the boxes inside
        ' the radio button's own handler therefore sees this box in its new state.
        If CheckBoxSeiza76.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza77_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza77.CheckedChanged
        If CheckBoxSeiza77.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza78_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza78.CheckedChanged
        If CheckBoxSeiza78.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza79_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza79.CheckedChanged
        If CheckBoxSeiza79.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza80_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza80.CheckedChanged
        ' Ticking 80 after a select-all has been dropped writes False to clear-all. If clear-all
        ' was already False, both options stay False and nothing else happens.
        If CheckBoxSeiza80.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza81_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza81.CheckedChanged
        If CheckBoxSeiza81.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza82_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza82.CheckedChanged
        If CheckBoxSeiza82.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza83_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza83.CheckedChanged
        If CheckBoxSeiza83.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza84_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza84.CheckedChanged
        ' Example: select-all is set and all 34 boxes are ticked. Unticking 84 and then 85 clears
        ' select-all on the first untick and does nothing new on the second. The result is both
        ' options False with 32 boxes ticked.
        If CheckBoxSeiza84.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza85_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza85.CheckedChanged
        If CheckBoxSeiza85.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza86_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza86.CheckedChanged
        If CheckBoxSeiza86.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza87_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza87.CheckedChanged
        If CheckBoxSeiza87.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza88_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza88.CheckedChanged
        ' The two branches write to different radio buttons, so a tick can never clear select-all
        ' and an untick can never clear clear-all.
        If CheckBoxSeiza88.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza89_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza89.CheckedChanged
        If CheckBoxSeiza89.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza90_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza90.CheckedChanged
        If CheckBoxSeiza90.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza91_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza91.CheckedChanged
        If CheckBoxSeiza91.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza92_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza92.CheckedChanged
        If CheckBoxSeiza92.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    Private Sub CheckBoxSeiza93_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxSeiza93.CheckedChanged
        ' Box 93 has the last of the 34 handlers in this file. A box without a handler of this
        ' shape leaves both options as they are when it changes.
        If CheckBoxSeiza93.Checked Then
            RadioButtonSeizaAllClear.Checked = False
        Else
            ' A handler that raises an exception here stops the rest of this box's CheckedChanged
            ' processing. The box keeps its new Checked value, because the value was set before
            ' the event fired.
            RadioButtonSeizaAllCheck.Checked = False
        End If
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing unless the designer added non-control components, so it is
        ' tested before use. Managed parts are released only when disposing is True. On the
        ' finalizer path they may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            ' components is not set to Nothing after this call. A repeated Dispose of the form
            ' with disposing True therefore calls Dispose again on the same container.
            components.Dispose()
        End If
        ' The base call comes last, so the form and its controls are released after the component
        ' container. Those controls include the checkboxes and radio buttons above.
        MyBase.Dispose(disposing)
    End Sub
End Class
