' Holds the program-wide constants: the title, version strings and default file locations.
#Region " Option参照 "

Option Explicit On
Option Strict On

#End Region

''' <summary>
''' とんがり星シミュレーターの主モジュール。
''' </summary>
Public Module main

    ''' <summary>ソフトタイトル。</summary>
    Public Const TongariName As String = "とんがり星４"
    ''' <summary>バージョン。</summary>
    Public Const TongariVer As String = "4.8"
    ''' <summary>HTBMLバージョン。</summary>
    Public Const TongariHtbmlVer As String = "2.2"
    ''' <summary>optionファイルのデフォルトディレクトリ。</summary>
    Public Const TongariDefaultPath As String = "data"
    ''' <summary>optionファイルのデフォルトファイル名。</summary>
    Public Const TongariDefaultFileName As String = "tongari.htb"
    ''' <summary>
    ''' Landscape's constructor looks for its file under the given name, then under data\, the same
    ''' folder as TongariDefaultPath.
    ''' </summary>
    Public Const TongariDefaultLandscapeFileName As String = "landscape.txt"

End Module
