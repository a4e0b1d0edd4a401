Imports System.Text.RegularExpressions

Public Class HtbmlEngine
    Public Function getHtbml(ByVal htbml As String) As String()
        ' Results start at index 1 and end at the first Nothing entry. Callers, including the
        ' recursive call below, read them that way.
        ' Every entry takes at least one character of the text, so Len + 1 slots always leave a
        ' Nothing after the last entry.
        Dim htbmls(Len(htbml) + 1) As String, htbmlchilds(1000) As String
        Dim iChild As Integer, iEntry As Integer
        Dim strAttrValue As String, strElement As String, strAttr As String
        Dim strValue As String, strContent As String, strHtbmlPattern As String

        ' Elementの開始タグと終了タグにより要素をマッチング
        ' 開始タグの部分（<(?<要素名>\S+)(?<属性>\s+\S+\s*=\s*(\S+|"[^"]*"))*\s*>)
        ' 終了タグの部分（</(?<要素名>\S+)\s*>）
        Dim startTag As String = "<\s*(?<1>[^\s<>/]*)(?:\s+(?<2>[^\s<>][^<>]*[^\s<>])|\s*)" ' 開始タグ

        ' Group 4 is the text and group 3 is the nested markup. The closing tag must repeat the
        ' element name through \1; group 3 stops at the first one, so siblings of one name stay apart.
        Dim Contents As String = "\s*>\s*(?:(?<4>[^<>]*\S)|(?<4>[^<>]*)(?<3><.*?>)[^<>]*)\s*</\s*\1\s*>" ' 終了タグ
        Dim nocontents As String = "\s*/>" ' 空要素
        strHtbmlPattern = startTag & "(?:" & Contents & "|" & nocontents & ")"
        ' 正規表現RegexOptions.IgnoreCaseオプション: 大文字と小文字を無視するように指定
        ' 正規表現のコンパイル: 正規表現のコンパイル最適化
        Dim r1 As New Regex(strHtbmlPattern, RegexOptions.IgnoreCase Or RegexOptions.Compiled)

        ' HTML要素の属性と値を抽出するための正規表現
        ' （(?<属性>\S+)\s*=\s*("(?<値>\S+)"|(?<2>\S+))）
        Dim r2 As New Regex("(?<1>\S+)\s*=\s*(?:""(?<2>[^""]*)""|(?<2>\S+))", RegexOptions.IgnoreCase Or RegexOptions.Compiled)

        Dim m1 As Match = r1.Match(htbml)
        While m1.Success
            strElement = m1.Groups(1).Value ' 要素名
            Dim m2 As Match = r2.Match(m1.Groups(2).Value) ' 属性と値検索のための、要素の開始タグ内容
            strValue = m1.Groups(4).Value ' 内容

            strContent = m1.Groups(3).Value  ' 子要素検索のための要素の内容
            While m2.Success
                iEntry = iEntry + 1
                strAttr = m2.Groups(1).Value  ' 属性名
                strAttrValue = m2.Groups(2).Value ' 値
                htbmls(iEntry) = strElement & ";" & strAttr & ";" & strAttrValue
                m2 = m2.NextMatch()
            End While
            iEntry = iEntry + 1
            htbmls(iEntry) = strElement & ";" & "value" & ";" & strValue

            ' An empty group 3 also equals Nothing, so only elements that contain child markup
            ' recurse.
            If strContent <> Nothing Then
                htbmlchilds = getHtbml(strContent)
                iChild = 1
                Do While htbmlchilds(iChild) <> Nothing
                    iEntry = iEntry + 1
                    ' Each child entry gets the parent name in front, giving
                    ' "parent;child;attribute;value".
                    htbmls(iEntry) = strElement & ";" & htbmlchilds(iChild)
                    iChild = iChild + 1
                Loop
            End If
            m1 = m1.NextMatch()
        End While

        Return htbmls
    End Function
End Class
