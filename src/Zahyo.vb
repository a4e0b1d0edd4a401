''' <summary>
''' Maps between horizon coordinates and pixel positions on a fan-shaped star chart. The zenith sits
''' at (X0, Y0), and the distance from it grows linearly to seiyaR at altitude zero. The hour value
''' hoiJi sweeps an angle scaled by (360 − noriDo)/360, so ±12 hours span less than a full turn. The
''' three toTongariZahyo variants differ only in how they first adjust hoiJi, and
''' getChiheiZahyoFromPicture inverts the mapping for a picture point. All of them read the same
''' fields, so property changes apply to later calls.
''' </summary>
Public Class Zahyo

    Structure stcXyZahyo '描画座標
        Dim x As Integer 'x座標
        Dim y As Integer 'y座標
    End Structure

    Private intSeiyaR As Integer
    Private intWakuWidth As Integer

    Private intPaperWidth As Integer
    Private intPaperHeight As Integer

    Private intX0 As Integer
    Private intY0 As Integer

    Private intNoriDo As Integer

    ''' <summary>
    ''' Defaults: radius 300 and border 20 give a 640-wide sheet whose height 640·√2 rounds to 905,
    ''' and CInt rounds 452.5 to even, so the centre is (320, 452). Setting seiyaR or paperWidth
    ''' later does not move X0 or Y0.
    ''' </summary>
    Public Sub New()

        intSeiyaR = 300
        intWakuWidth = 20

        intPaperWidth = intSeiyaR * 2 + intWakuWidth * 2
        intPaperHeight = CInt(intPaperWidth * Math.Sqrt(2))

        intX0 = CInt(intPaperWidth / 2)
        intY0 = CInt(intPaperHeight / 2)

        intNoriDo = 60

    End Sub

    Public Property X0() As Integer
        Get
            Return intX0
        End Get
        Set(ByVal intValue As Integer)
            intX0 = intValue
        End Set
    End Property

    Public Property Y0() As Integer
        Get
            Return intY0
        End Get
        Set(ByVal intValue As Integer)
            intY0 = intValue
        End Set
    End Property

    Public Property seiyaR() As Integer
        Get
            Return intSeiyaR
        End Get
        Set(ByVal intValue As Integer)
            intSeiyaR = intValue
        End Set
    End Property

    Public Property paperWidth() As Integer
        Get
            Return intPaperWidth
        End Get
        Set(ByVal intValue As Integer)
            intPaperWidth = intValue
        End Set
    End Property

    Public Property paperHeight() As Integer
        Get
            Return intPaperHeight
        End Get
        Set(ByVal intValue As Integer)
            intPaperHeight = intValue
        End Set
    End Property

    Public Property noriDo() As Integer
        Get
            Return intNoriDo
        End Get
        Set(ByVal intValue As Integer)
            intNoriDo = intValue
        End Set
    End Property


    Public Property wakuWidth() As Integer
        Get
            Return intWakuWidth
        End Get
        Set(ByVal intValue As Integer)
            intWakuWidth = intValue
        End Set
    End Property

    '描画座標から地平座標を求める
    Public Function getChiheiZahyoFromPicture(ByVal x As Single, ByVal y As Single, ByVal zoom As Single) As Tenmon.strcChiheiZahyo

        Dim chihei As Tenmon.strcChiheiZahyo
        Dim x2 As Single
        Dim y2 As Single

        Dim myR As Single '半径を求める
        Dim myTheta As Single '角度を求める
        Dim myH As Single '仮想の高度を求める
        Dim myHoiJi As Single '方位時を求める

        ' Removes the zoom and measures from the centre with x mirrored, so Atan2 plus π/2 yields
        ' the angle the forward mapping uses; (320, 302) at zoom 1 gives r 150, angle 0, hoiJi 0
        ' and altitude 45.
        x2 = X0 - x / zoom
        y2 = y / zoom - Y0

        myR = CSng(Math.Sqrt(x2 * x2 + y2 * y2))
        myTheta = CSng(Math.Atan2(y2, x2) + Math.PI / 2)

        ' Keeps the angle within −π to π before it is turned back into hours.
        If myTheta > Math.PI Then
            myTheta = CSng(myTheta - Math.PI * 2)
        End If

        myHoiJi = CSng(myTheta * 12 / (Math.PI * (360 - noriDo) / 360))
        myH = 90 - myR / seiyaR * 90

        chihei.kodoDo = myH
        chihei.hoiJi = myHoiJi
        Return chihei

    End Function

    'つんがり座標系へ変更　元からセットされている場合
    Public Function toTongariZahyo1(ByVal chihei As Tenmon.strcChiheiZahyo) As stcXyZahyo

        Dim myR As Double
        Dim myTheta As Double
        Dim myXY As stcXyZahyo

        ' Wraps hoiJi into −12 to 12 before mapping, so 14 becomes −10.
        If chihei.hoiJi > 12 Then
            chihei.hoiJi = chihei.hoiJi - 24
        End If

        If chihei.hoiJi < -12 Then
            chihei.hoiJi = chihei.hoiJi + 24
        End If

        ' Altitude 90 maps to the centre and 0 to radius seiyaR; with the default fields, altitude
        ' 45 at hoiJi 0 lands at (320, 302).
        myR = (90 - chihei.kodoDo) / 90
        myTheta = (chihei.hoiJi / 12) * Math.PI * (360 - intNoriDo) / 360

        myXY.y = CInt(intY0 - myR * Math.Cos(myTheta) * intSeiyaR)
        myXY.x = CInt(intX0 - myR * Math.Sin(myTheta) * intSeiyaR)

        Return myXY

    End Function

    'つんがり座標系へ変更　日食月食だけ元が固定の場合
    Public Function toTongariZahyo2(ByVal chihei As Tenmon.strcChiheiZahyo) As stcXyZahyo

        Dim myR As Double
        Dim myTheta As Double
        Dim myXY As stcXyZahyo

        ' Shifts hoiJi by a full 24 hours toward the other sign instead of into range: 2 becomes
        ' −22, −3 becomes 21, and 0 becomes 24.
        If chihei.hoiJi > 0 Then
            chihei.hoiJi = chihei.hoiJi - 24
        Else
            chihei.hoiJi = chihei.hoiJi + 24
        End If

        myR = (90 - chihei.kodoDo) / 90
        myTheta = (chihei.hoiJi / 12) * Math.PI * (360 - intNoriDo) / 360

        myXY.y = CInt(intY0 - myR * Math.Cos(myTheta) * intSeiyaR)
        myXY.x = CInt(intX0 - myR * Math.Sin(myTheta) * intSeiyaR)

        Return myXY

    End Function
    'つんがり座標系へ変更　表示条件をつける場合
    Public Function toTongariZahyo3(ByVal chihei As Tenmon.strcChiheiZahyo) As stcXyZahyo


        Dim myR As Double
        Dim myTheta As Double
        Dim myXY As stcXyZahyo

        ' Uses hoiJi exactly as given, with no wrapping.
        myR = (90 - chihei.kodoDo) / 90
        myTheta = (chihei.hoiJi / 12) * Math.PI * (360 - intNoriDo) / 360

        myXY.y = CInt(intY0 - myR * Math.Cos(myTheta) * intSeiyaR)
        myXY.x = CInt(intX0 - myR * Math.Sin(myTheta) * intSeiyaR)

        Return myXY

    End Function

    'コピー元に類似の内容を複製する手法
    Public Function Clone() As Zahyo
        ' Shallow copy; every field is an Integer, so later changes to the clone's properties do
        ' not affect this instance.
        Return MemberwiseClone()
    End Function

End Class
