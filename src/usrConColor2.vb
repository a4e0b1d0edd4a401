''' <summary>
''' Two-slot form of the colour picker: radio buttons 1 and 2 show color1 and color2 under the
''' heading in text1, and the control tracks the chosen colour, its slot and the previous slot. Slot
''' 1 updates the state and raises ColorSelected from CheckedChanged, so checking it from code also
''' notifies listeners. Slot 2 updates only from Click, so the selectedColor and selectedIndex
''' setters move its state themselves and raise no event for it.
''' </summary>
Public Class UsrConColor2


    '色選択イベントハンドラ作成
    Public Event ColorSelected(ByVal sender As Object, ByVal e As System.EventArgs)


    Private clrColor1 As System.Drawing.Color '色１
    Private clrColor2 As System.Drawing.Color '色２

    Private clrSelectedColor As System.Drawing.Color '現在選択されている色

    Private intSelectedIndex As Integer '現在選択されている色
    Private intPrevIndex As Integer '前に選択されていた色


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
                ' The default empty Color means nothing was chosen yet, so the getter falls back
                ' to slot 1 and stores it.
                clrSelectedColor = clrColor1
            End If

            Return clrSelectedColor
        End Get
        Set(ByVal value As System.Drawing.Color)

            clrSelectedColor = value

            'ラジオボタンを選択する
            Select Case clrSelectedColor
                ' Slot 1 is tried first, so if both slots hold the same colour, slot 1 is checked
                ' and its handler raises ColorSelected.
                Case clrColor1
                    RadioButton1.Checked = True

                Case clrColor2
                    ' Slot 2 reacts only to Click, so the indexes are moved here.
                    intPrevIndex = intSelectedIndex
                    intSelectedIndex = 2
                    RadioButton2.Checked = True

                ' A colour matching neither slot replaces slot 2 and selects it, leaving
                ' intPrevIndex unchanged. For example, from slot 1 an outside colour gives
                ' selectedIndex 2 with prevIndex still at its earlier value.
                Case Else
                    intSelectedIndex = 2
                    'clrSelectedColorが他の２色のいずれでもない場合
                    RadioButton2.BackColor = value

                    clrColor2 = clrSelectedColor

                    RadioButton2.Checked = True
            End Select
        End Set
    End Property

    Public Property selectedIndex() As Integer
        Get
            Return intSelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' The range check allows 1 to 5, but only 1 and 2 check a button. Values 3 to 5 are
            ' stored and returned by the getter while no button changes.
            If 0 < value And value < 6 Then
                intSelectedIndex = value
            End If

            Select Case intSelectedIndex
                Case 1
                    ' The handler runs after the field is already 1, so prevIndex becomes 1 too.
                    RadioButton1.Checked = True

                Case 2
                    ' Checking slot 2 from here raises no ColorSelected, so its color is taken here.
                    clrSelectedColor = clrColor2
                    RadioButton2.Checked = True

            End Select
        End Set
    End Property

    Public ReadOnly Property prevIndex() As Integer
        Get
            Return intPrevIndex
        End Get
    End Property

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
            ' Only the palette entry and the background change. If slot 2 is selected,
            ' clrSelectedColor keeps the older colour.
            clrColor2 = value
            RadioButton2.BackColor = clrColor2
        End Set
    End Property



    ''' <summary>
    ''' The Checked test skips the call made when slot 1 loses its check, so only a new selection
    ''' records indexes and notifies.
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


    ''' <summary>
    ''' Runs on a user click only. Clicking slot 2 while it is already checked still sets prevIndex
    ''' to 2 and raises ColorSelected again.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton2.Click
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

End Class
