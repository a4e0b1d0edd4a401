''' <summary>
''' A user control whose ComboBox1 lists Color values, starting with six colors and the first one
''' selected. Its DrawItem handler paints each entry as a swatch followed by a short line. On every
''' selection change the chosen Color is stored in clrSelectedColor, which selectedColor returns,
''' and ColorSelected is raised. addColor, clearColor and selectedIndex change the list directly, so
''' every item must be a Color for the casts in both handlers to work.
''' </summary>
Public Class UsrOdCombo
    Private clrColor As Color
    Private clrSelectedColor As Color
    Public Event ColorSelected(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ComboBox1.Items.Add(Color.Black)
        ComboBox1.Items.Add(Color.White)
        ComboBox1.Items.Add(Color.Blue)
        ComboBox1.Items.Add(Color.Red)
        ComboBox1.Items.Add(Color.Green)
        ComboBox1.Items.Add(Color.Yellow)
        ' Setting the index fires Color_Selected, so clrSelectedColor is already Black when the
        ' constructor returns.
        ComboBox1.SelectedIndex = 0
    End Sub
    Public Property selectedColor() As Color
        Get
            Selectedcolor = Me.clrSelectedColor
        End Get
        Set(ByVal Value As Color)
            Me.clrSelectedColor = Value
        End Set
    End Property
    Public Sub addColor(ByVal color As Color)
        Me.ComboBox1.Items.Add(color)
    End Sub
    Public Sub clearColor()
        Me.ComboBox1.Items.Clear()
    End Sub
    Public Sub selectedIndex(ByVal index As Integer)
        Me.ComboBox1.SelectedIndex = index
    End Sub
    ''' <summary>
    ''' Runs for every index change, including the one in the constructor and calls to
    ''' selectedIndex. The sender passed on is ComboBox1, not this control.
    ''' </summary>
    Private Sub Color_Selected(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.clrSelectedColor = DirectCast(Me.ComboBox1.SelectedItem, Color)
        RaiseEvent ColorSelected(sender, e)
    End Sub
    Private Sub ComboBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox1.DrawItem
        Dim combo As ComboBox
        Dim theRectangle As RectangleF     ' 領域を表す構造体Structureを宣言
        Dim theX As Integer
        Dim theY As Integer
        Dim cl As Color

        '超重要、描画するアイテムがないときは描画しない
        If e.Index = -1 Then
            Exit Sub
        End If

        combo = DirectCast(sender, ComboBox)

        theRectangle.X = e.Bounds.X
        theRectangle.Y = e.Bounds.Y
        theX = theRectangle.X
        theY = theRectangle.Y
        theRectangle.Width = e.Bounds.Width
        theRectangle.Height = e.Bounds.Height
        cl = DirectCast(combo.Items(e.Index), Color)
        Dim swatchBrush As New SolidBrush(cl)
        e.DrawBackground()
        e.DrawBackground()
        'RectangleF形　は本来小数点をとるが　面倒なので整数で扱おう
        If cl.Equals(Color.White) Then
            e.Graphics.DrawRectangle(Pens.Black, theX - 2, theY + 2, 50, 10)

        Else
            e.Graphics.FillRectangle(swatchBrush, theX - 2, theY + 2, 50, 10)
        End If
        e.Graphics.DrawLine(Pens.Aqua, theX + 50, theY + 6, theX + 100, theY + 6)
        e.DrawFocusRectangle()
        swatchBrush.Dispose()
    End Sub

End Class
