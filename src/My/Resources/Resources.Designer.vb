Namespace My.Resources

    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("tongari.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_cl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_cl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_cl1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_cl1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_clear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_clear", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_draw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_draw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_draw3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_draw3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_ie_bk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_bk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_ie_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_fw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_ie_hm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_hm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_ie_rl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_rl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_ie_st() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_st", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_line", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_seiyatext() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_seiyatext", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_setmountain() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_setmountain", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_square() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_square", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_undo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_undo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property btn_view() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_view", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property chuji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chuji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property chuji_a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chuji_a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property chuji1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chuji1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property chuji2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chuji2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property chuji3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("chuji3", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property closetext() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closetext", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property CONS_YALE() As String
            Get
                Return ResourceManager.GetString("CONS_YALE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property edittext() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edittext", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property HIP_MAIN() As String
            Get
                Return ResourceManager.GetString("HIP_MAIN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property IDOKEIDO() As String
            Get
                Return ResourceManager.GetString("IDOKEIDO", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property JUPITERU() As String
            Get
                Return ResourceManager.GetString("JUPITERU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property JUPITERV() As String
            Get
                Return ResourceManager.GetString("JUPITERV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property JUPITERW() As String
            Get
                Return ResourceManager.GetString("JUPITERW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property LANDSCAPE() As String
            Get
                Return ResourceManager.GetString("LANDSCAPE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MARSU() As String
            Get
                Return ResourceManager.GetString("MARSU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MARSV() As String
            Get
                Return ResourceManager.GetString("MARSV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MARSW() As String
            Get
                Return ResourceManager.GetString("MARSW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MERCURYU() As String
            Get
                Return ResourceManager.GetString("MERCURYU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MERCURYV() As String
            Get
                Return ResourceManager.GetString("MERCURYV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MERCURYW() As String
            Get
                Return ResourceManager.GetString("MERCURYW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MESSIER() As String
            Get
                Return ResourceManager.GetString("MESSIER", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MILKYWAY() As String
            Get
                Return ResourceManager.GetString("MILKYWAY", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MILKYWAY2() As String
            Get
                Return ResourceManager.GetString("MILKYWAY2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MOONSSI() As String
            Get
                Return ResourceManager.GetString("MOONSSI", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property MOONSSK() As String
            Get
                Return ResourceManager.GetString("MOONSSK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property NAMES() As String
            Get
                Return ResourceManager.GetString("NAMES", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Readme() As String
            Get
                Return ResourceManager.GetString("Readme", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property RYUSEGUN() As String
            Get
                Return ResourceManager.GetString("RYUSEGUN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sandogasa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sandogasa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sandogasa_180() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sandogasa_180", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sandogasa_270() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sandogasa_270", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sandogasa_90() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sandogasa_90", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SATURNU() As String
            Get
                Return ResourceManager.GetString("SATURNU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SATURNV() As String
            Get
                Return ResourceManager.GetString("SATURNV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SATURNW() As String
            Get
                Return ResourceManager.GetString("SATURNW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SEISHUKU() As String
            Get
                Return ResourceManager.GetString("SEISHUKU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SHICHOSON() As String
            Get
                Return ResourceManager.GetString("SHICHOSON", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SUNSSI() As String
            Get
                Return ResourceManager.GetString("SUNSSI", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SUNSSK() As String
            Get
                Return ResourceManager.GetString("SUNSSK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property TONGARI() As String
            Get
                Return ResourceManager.GetString("TONGARI", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tongari2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("tongari2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tongari35() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("tongari35", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tsukaikata() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tsukaikata", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property VENUSU() As String
            Get
                Return ResourceManager.GetString("VENUSU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property VENUSV() As String
            Get
                Return ResourceManager.GetString("VENUSV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property VENUSW() As String
            Get
                Return ResourceManager.GetString("VENUSW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property waku_e() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("waku_e", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property waku_w() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("waku_w", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property YALE() As String
            Get
                Return ResourceManager.GetString("YALE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.String 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property YALE45() As String
            Get
                Return ResourceManager.GetString("YALE45", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property スプラッシュ用2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("スプラッシュ用2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
