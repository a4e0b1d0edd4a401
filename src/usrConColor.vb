''' <summary>
''' Lets the user pick one of five colours, each shown as the background of a radio button under a
''' heading held in text1, and remembers the chosen colour, its slot number and the slot chosen
''' before it. The color1 to color5 properties fill the slots, and selectedColor and selectedIndex
''' choose a slot from code by checking its button. Slots 1 to 4 update the state and raise
''' ColorSelected from their CheckedChanged handlers, so both code-driven and user-driven checks
''' notify listeners. Slot 5 updates only from its Click handler, so the setters move its state
''' themselves, and checking it from code raises no event.
''' </summary>
Public Class UsrConColor


    '色選択イベントハンドラ作成
    Public Event ColorSelected(ByVal sender As Object, ByVal e As System.EventArgs)


    ''' <summary>
    ''' Palette colours for slots 1 to 5; the colorN setters also paint each one as its button's
    ''' BackColor.
    ''' </summary>
    Private clrColor1 As System.Drawing.Color '色１
    Private clrColor2 As System.Drawing.Color '色２
    Private clrColor3 As System.Drawing.Color '色３
    Private clrColor4 As System.Drawing.Color '色４
    Private clrColor5 As System.Drawing.Color '色５

    ''' <summary>
    ''' Colour returned by selectedColor; the handlers and setters keep it in step with the checked
    ''' slot, but a later colorN change to that slot does not update it.
    ''' </summary>
    Private clrSelectedColor As System.Drawing.Color '現在選択されている色

    ''' <summary>
    ''' Slot number of the current choice; it stays 0 until a selection happens, because an Integer
    ''' field starts at zero.
    ''' </summary>
    Private intSelectedIndex As Integer '現在選択されている色
    ''' <summary>
    ''' Each handler fills this from intSelectedIndex before overwriting that field, so it holds the
    ''' slot chosen before the latest one.
    ''' </summary>
    Private intPrevIndex  As Integer '前に選択されていた色


    Public Property titleText() As String
        Get
            '表示されている見出しを返す

            Return text1.Text
        End Get
        Set(ByVal value As String)
            '見出しを設定する
            text1.Text = value
        End Set
    End Property

    Public Property selectedColor() As System.Drawing.Color
        Get
            '選択されている色を返す
            If clrSelectedColor = Nothing Then
                ' Nothing for a Color structure is its default empty value, so before any
                ' selection the getter falls back to slot 1 and stores it.
                clrSelectedColor = clrColor1
            End If

            Return clrSelectedColor
        End Get
        Set(ByVal value As System.Drawing.Color)

            clrSelectedColor = value

            'ラジオボタンを選択する
            Select Case clrSelectedColor
                Case clrColor1
                    RadioButton1.Checked = True

                Case clrColor2
                    RadioButton2.Checked = True

                Case clrColor3
                    RadioButton3.Checked = True

                Case clrColor4
                    RadioButton4.Checked = True

                Case clrColor5
                    ' Slot 5 reacts only to Click, so the indexes are moved here.
                    intPrevIndex = intSelectedIndex
                    intSelectedIndex = 5
                    RadioButton5.Checked = True

                ' A colour not in the palette overwrites slot 5 and selects it without touching
                ' intPrevIndex. For example, from slot 2 an outside colour gives selectedIndex 5
                ' while prevIndex keeps its earlier value.
                Case Else
                    intSelectedIndex = 5
                    'clrSelectedColorが他の５色のいずれでもない場合
                    RadioButton5.BackColor = value

                    clrColor5 = clrSelectedColor

                    RadioButton5.Checked = True
            End Select
        End Set
    End Property

    Public Property selectedIndex() As Integer
        Get
            Return intSelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Values outside 1 to 5 are ignored, but the current slot's button is still re-checked
            ' below. With the starting index 0, no case matches and nothing is checked.
            If 0 < value And value < 6 Then
                intSelectedIndex = value
            End If

            ' For slots 1 to 4 the field is already set when the handler runs, so the handler
            ' copies the new index into intPrevIndex. For example, moving from 2 to 3 leaves both
            ' selectedIndex and prevIndex at 3.
            Select Case intSelectedIndex
                Case 1
                    RadioButton1.Checked = True

                Case 2
                    RadioButton2.Checked = True

                Case 3
                    RadioButton3.Checked = True

                Case 4
                    RadioButton4.Checked = True

                Case 5
                    ' Slot 5 reacts only to Click, so its color is taken here.
                    clrSelectedColor = clrColor5
                    RadioButton5.Checked = True
            End Select
        End Set
    End Property

    Public ReadOnly Property prevIndex() As Integer
        Get
            Return intPrevIndex
        End Get
    End Property

    ''' <summary>
    ''' This setter and the other colorN setters change only the palette entry and the button
    ''' background. If the slot is currently selected, clrSelectedColor keeps the older colour.
    ''' </summary>
    Public Property color1() As System.Drawing.Color
        Get
            Return clrColor1
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor1 = value
            RadioButton1.BackColor = clrColor1
        End Set
    End Property

    Public Property color2() As System.Drawing.Color
        Get
            Return clrColor2
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor2 = value
            RadioButton2.BackColor = clrColor2
        End Set
    End Property

    Public Property color3() As System.Drawing.Color
        Get
            Return clrColor3
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor3 = value
            RadioButton3.BackColor = clrColor3
        End Set
    End Property

    Public Property color4() As System.Drawing.Color
        Get
            Return clrColor4
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor4 = value
            RadioButton4.BackColor = clrColor4
        End Set
    End Property

    Public Property color5() As System.Drawing.Color
        Get
            Return clrColor5
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor5 = value
            RadioButton5.BackColor = clrColor5
        End Set
    End Property


    ''' <summary>
    ''' CheckedChanged also fires when this button is unchecked because another slot was picked. The
    ''' Checked test ignores that call, so only the newly checked slot updates the state.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            '選択されている色をclrColor1にする
            clrSelectedColor = clrColor1
            '直前のボタンを格納しておく
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 1
            'イベント発生元に選択されている色の変更を伝える
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            '選択されている色をclrColor2にする
            clrSelectedColor = clrColor2
            '直前のボタンを格納しておく
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 2
            'イベント発生元に選択されている色の変更を伝える
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            '選択されている色をclrColor3にする
            clrSelectedColor = clrColor3
            '直前のボタンを格納しておく
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 3
            'イベント発生元に選択されている色の変更を伝える
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            '選択されている色をclrColor4にする
            clrSelectedColor = clrColor4
            '直前のボタンを格納しておく
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 4
            'イベント発生元に選択されている色の変更を伝える
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Click runs when the user clicks slot 5, not when Checked is set from code. Clicking an
    ''' already checked slot 5 still runs it. For example, with index 5 a second click sets
    ''' prevIndex to 5 and raises ColorSelected again.
    ''' </summary>
    Private Sub RadioButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton5.Click
        If RadioButton5.Checked = True Then
            '選択されている色をclrColor5にする
            clrSelectedColor = clrColor5
            '直前のボタンを格納しておく
            intPrevIndex = intSelectedIndex
            intSelectedIndex = 5
            'イベント発生元に選択されている色の変更を伝える
            RaiseEvent ColorSelected(sender, e)
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged

    End Sub
End Class
