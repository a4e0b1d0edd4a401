Option Strict On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>用紙名とその短辺（mm）。ComboBoxSeiyaの項目の順。</summary>
    Private ReadOnly paperNames() As String = {"A5", "B5", "A4", "B4", "A3", "B3", "A2"}
    ''' <summary>
    ''' Both arrays are read with the same index, the ComboBoxSeiya index, so an entry added to one
    ''' must be added at the same place in the other. setCntrl finds that index again with
    ''' Array.IndexOf on the paper name.
    ''' </summary>
    Private ReadOnly paperWidthMm() As Double = {148, 182, 210, 257, 297, 364, 420}

    ''------------------------------------------------------------------------------------
    '''' <summary>NumericUpDownに値を入れる。範囲外の値は最小値・最大値にする。</summary>
    ''------------------------------------------------------------------------------------
    Private Sub setUDValue(ByVal ud As NumericUpDown, ByVal value As Double)
        ' NumericUpDown.Value is Decimal and throws when set outside Minimum to Maximum, so the
        ' value is converted and clamped first. With a minimum of 10, a value of 5 is stored as
        ' 10.
        Dim d As Decimal = CDec(value)
        If d < ud.Minimum Then d = ud.Minimum
        If d > ud.Maximum Then d = ud.Maximum
        ud.Value = d
    End Sub

    ''------------------------------------------------------------------------------------
    '''' <summary>用紙を選んだとき：用紙の幅に合わせて星野部の半径を決める</summary>
    ''------------------------------------------------------------------------------------
    Private Sub setPrmSeiyaWakuWidth()
        Dim i As Integer = ComboBoxSeiya.SelectedIndex
        ' Nothing is done with no paper selected (-1), nor while F_SetCntrl is set, so filling
        ' controls from a loaded file keeps the loaded radius.
        If i < 0 Or F_SetCntrl Then Exit Sub
        myTb.paper = paperNames(i)
        ' 用紙の幅 = (星野部の半径 + 外わくの幅) × 2
        setUDValue(NumericUpDownSeiyaR, paperWidthMm(i) / 2 - NumericUpDownWakuWidth.Value)
        ' The radius is read back after clamping, so myTb keeps what the control shows. A4 with a
        ' 10 mm frame gives 210 / 2 − 10 = 95 mm.
        myTb.zahyo.seiyaR = CInt(NumericUpDownSeiyaR.Value * CDec(mmToPx))
        setPrmSeiyaWakuWidth_B()
    End Sub

    ''------------------------------------------------------------------------------------
    '''' <summary>外わくの幅を変えたとき：用紙の大きさと原点を計算しなおす</summary>
    ''------------------------------------------------------------------------------------
    Private Sub setPrmSeiyaWakuWidth_B()
        setPrmSeiyaWakuWidthValues()
        setPictureBox()
    End Sub

    ''' <summary>用紙の大きさと原点を星野部の半径と外わくの幅から計算しなおす（Htbml.setParamと同じ）。</summary>
    Private Sub setPrmSeiyaWakuWidthValues()
        With myTb.zahyo
            .wakuWidth = CInt(NumericUpDownWakuWidth.Value * CDec(mmToPx))
            ' With seiyaR 100 px and wakuWidth 20 px, the width is 240 and the height is
            ' CInt(339.4) = 339. The origin is (120, 170), the centre of the sheet.
            .paperWidth = (.seiyaR + .wakuWidth) * 2
            .paperHeight = CInt(.paperWidth * Math.Sqrt(2))
            .X0 = CInt(.paperWidth / 2)
            .Y0 = CInt(.paperHeight / 2)
        End With
    End Sub

    ''------------------------------------------------------------------------------------
    '''' <summary>ズーム率と用紙の大きさに合わせて絵の大きさを決め、描きなおす</summary>
    ''------------------------------------------------------------------------------------
    Private Sub setPictureBox()
        PictureBoxTongariboshi.Size = New Size(CInt(myTb.zahyo.paperWidth * myTb.zoom), CInt(myTb.zahyo.paperHeight * myTb.zoom))
        ' 影は絵の右下に4画素ずらして同じ大きさ。
        Panel2.Location = New Point(PictureBoxTongariboshi.Left + 4, PictureBoxTongariboshi.Top + 4)
        Panel2.Size = PictureBoxTongariboshi.Size
        PictureBoxTongariboshi.Invalidate()
    End Sub

End Class
