''' <summary>
''' Writes a TongariBoshi's settings as tag text and reads them back. strHtbmlText holds the full
''' text with # lines and CRLF ends, for display and saving. strHtbml holds only the content handed
''' to HtbmlEngine.getHtbml for parsing.
''' </summary>
Public Class Htbml
    ''' <summary>
    ''' Each Htbml owns its own Tani. The six field initialisers below read it, and they run in
    ''' declaration order, so myTani must stay declared above them.
    ''' </summary>
    Dim myTani As New Tani
    ''' <summary>
    ''' The unit factors are copied from Tani once, when the instance is created.
    ''' </summary>
    Dim mmToPx As Single = myTani.mmToPx
    ''' <summary>
    ''' pxTomm turns pixel lengths into mm when writing, and mmToPx turns them back on reading. A
    ''' save and load gives back the same pixels only up to the whole-mm or tenth-of-mm rounding in
    ''' makeHtbmlText.
    ''' </summary>
    Dim pxTomm As Single = myTani.pxTomm
    Dim ptTomm As Single = myTani.ptTomm
    Dim mmToPt As Single = myTani.mmToPt
    ''' <summary>
    ''' ptToPx turns the pt font sizes in a file back into pixels in setParam, and pxToPt turns
    ''' pixel sizes into pt in makeHtbmlText.
    ''' </summary>
    Dim ptToPx As Single = myTani.ptToPx
    Dim pxToPt As Single = myTani.pxToPt
    ''' <summary>
    ''' strHtbml is filled by openHtbml or setHtbml and read by setParam, which passes it to
    ''' Engine.getHtbml. It holds Nothing until one of the two fillers has run.
    ''' </summary>
    Dim strHtbml As String
    ''' <summary>
    ''' strHtbmlText is written by makeHtbmlText and openHtbml, and read by saveHtbml and the
    ''' htbmlText property. setHtbml leaves it unchanged, so after setHtbml the shown text and the
    ''' parsed content can differ.
    ''' </summary>
    Dim strHtbmlText As String
    ''' <summary>
    ''' Because it starts as "", calling setParam before any openHtbml passes an empty folder to the
    ''' landscape loader. setHtbml never changes it, so after an openHtbml it keeps that file's
    ''' folder.
    ''' </summary>
    Dim strHtbmlPath As String = ""
    Dim intTagsNum As Integer
    ''' <summary>
    ''' The records are created once in New and reused by every setParam call on this instance, so a
    ''' field missing from a later file keeps the value from an earlier load.
    ''' </summary>
    Dim userText(100) As AUserText
    ''' <summary>
    ''' userLine, userSquare and chuji have the same 101-slot layout and the same reuse across loads
    ''' as userText.
    ''' </summary>
    Dim userLine(100) As AUserLine
    Dim userSquare(100) As AUserSquare
    Dim chuji(100) As AChuji
    ''' <summary>
    ''' One HtbmlEngine serves the whole instance, and setParam calls its getHtbml on every load.
    ''' </summary>
    Dim Engine As New HtbmlEngine

    ''' <summary>
    ''' This is the text last built by makeHtbmlText or read by openHtbml, including # lines. It is
    ''' Nothing before either has run.
    ''' </summary>
    Public ReadOnly Property htbmlText() As String
        Get
            Return strHtbmlText
        End Get
    End Property

    ''' <summary>
    ''' Every slot from 0 to 100 gets an object, so setParam can assign fields without a null check.
    ''' </summary>
    Sub New()
        Dim j As Integer
        ' Without this loop every slot would be Nothing, and the first attribute setParam stores,
        ' such as userText(1).y, would throw NullReferenceException.
        For j = 0 To 100
            userText(j) = New AUserText
            userText(j).p1 = New PointF
            userLine(j) = New AUserLine
            userLine(j).p1 = New PointF
            userLine(j).p2 = New PointF
            userSquare(j) = New AUserSquare
            userSquare(j).p1 = New PointF
            ' chuji gets no PointF here, because setParam writes its x and y fields directly.
            chuji(j) = New AChuji
        Next j
    End Sub

    ''' <summary>
    ''' This writes strHtbmlText as it stands, so makeHtbmlText or openHtbml must have filled it
    ''' first.
    ''' </summary>
    Sub saveHtbml(ByVal filePathFileName As String)
        ' FreeFile returns a file number that is not open at the moment, so this handle does not
        ' collide with one held elsewhere through the same VB file functions.
        Dim intFn As Integer = FreeFile()
        ' OpenMode.Output creates the file or empties an existing one, so a save replaces the old
        ' content completely.
        FileOpen(intFn, filePathFileName, OpenMode.Output)
        ' Print adds no line end of its own. When makeHtbmlText built the text, it already ends
        ' with CrLf after the closing htbml tag.
        Print(intFn, strHtbmlText)
        ' Called with no argument, FileClose closes every file opened with FileOpen, not only
        ' intFn.
        FileClose()
    End Sub

    ''' <summary>
    ''' The text is split at CR only, and Mid(s, 2) drops exactly one leading character of each
    ''' piece. With CRLF line ends that is the LF for every piece after the first, and the first
    ''' character of the first piece. The pieces are joined with no separator.
    ''' </summary>
    Sub setHtbml(ByVal strText As String)
        Dim s As String
        Dim line As String
        ' An empty strText gives one empty piece, so strHtbml becomes "".
        Dim strArr() As String = strText.Split(ControlChars.Cr)
        ' GetUpperBound(0) is the piece count minus one, so a text holding n CR characters runs
        ' the loop n + 1 times.
        Dim maxNum As Integer = strArr.GetUpperBound(0)
        Dim i As Integer

        '１文字目の#記号を消して、strHtbml（tagの中身）を作る
        strHtbml = ""
        ' Example: "#a" & CrLf & "#b" & CrLf splits into "#a", LF & "#b" and LF alone. Mid turns
        ' these into "a", "#b" and "", and they join to "a#b".
        For i = 0 To maxNum
            s = strArr(i)
            ' Mid with a start of 2 returns "" for a piece of length 0 or 1, so a lone LF piece,
            ' as after a final CrLf, adds nothing.
            line = Mid(s, 2)
            strHtbml += line
        Next
    End Sub

    ''' <summary>
    ''' With an empty filePath, fileName is opened as given, which resolves against the current
    ''' directory. The folder is kept in strHtbmlPath for the landscape file lookup in setParam.
    ''' </summary>
    Sub openHtbml(ByVal filePath As String, ByVal fileName As String)
        Dim intFn As Integer
        Dim strFileLine As String
        Dim path As String

        ' Comparing with "" also treats Nothing as empty, so a Nothing filePath opens fileName
        ' alone as well.
        If filePath = "" Then
            path = fileName
        Else
            ' The folder and the name are joined with a backslash, the Windows path separator.
            path = filePath & "\" & fileName
        End If
        ' strHtbmlPath is set before FileOpen, so it holds the new folder even if the open then
        ' throws, for example for a missing file.
        strHtbmlPath = filePath
        intFn = FreeFile()
        ' OpenMode.Input needs an existing file. If FileOpen throws, nothing below runs, and
        ' strHtbml and strHtbmlText keep the values from the previous load.
        FileOpen(intFn, path, OpenMode.Input)
        ' Appending to Nothing behaves like appending to "", so the first line starts both strings
        ' fresh.
        strHtbml = Nothing
        strHtbmlText = Nothing
        ' EOF is checked before each read, so an empty file never enters the loop and leaves both
        ' strings Nothing.
        Do Until EOF(intFn)
            ' LineInput returns the line without its line end, so the CrLf added below is the only
            ' separator in strHtbmlText.
            strFileLine = LineInput(intFn)
            ' Lines starting with # go only into strHtbmlText, for display and saving, and never
            ' reach the parser. The other lines go into both.
            If Left(strFileLine, 1) <> "#" Then '#が先頭にある行以外
                ' Lines are joined with no separator, so a tag split over two lines joins end to
                ' start in strHtbml.
                strHtbml += strFileLine

                ' An empty line also takes this branch, because Left gives "" and not "#". It adds
                ' nothing to strHtbml but still adds an empty line to strHtbmlText.
                strHtbmlText += strFileLine & ControlChars.CrLf
            Else
                strHtbmlText += strFileLine & ControlChars.CrLf
            End If
        Loop
        ' FileClose with intFn closes only this file, unlike the call with no argument in
        ' saveHtbml.
        FileClose(intFn)
    End Sub

    ''' <summary>
    ''' The whole text is rebuilt from tb each time. Lengths are written in mm and font sizes in pt,
    ''' and setParam reads them back with mmToPx and ptToPx. Line widths, density, level, zoom and
    ''' the landscape width are written unconverted and read back as they are.
    ''' </summary>
    Sub makeHtbmlText(ByVal tb As TongariBoshi)
        Dim i As Integer
        ' Only the gday format uses c. Every other number here goes through ToString with the
        ' current culture, and so does ToLongTimeString for jst.
        Dim c As New Globalization.CultureInfo("en-US", True)
        ' The header starts with #, so openHtbml keeps it in the shown text and leaves it out of
        ' the parsed content.
        strHtbmlText = "#とんがり星４HTbML:aHandy planetarium TongariBoshi Markup Language" & ControlChars.CrLf
        ' setParam refuses any ver other than 2.2, so the written number must match the check
        ' there.
        strHtbmlText &= "<htbml ver=2.2>" & ControlChars.CrLf
        ' The watcher block holds the place and the date, which setParam reads back in its watcher
        ' branch.
        strHtbmlText &= " <watcher>" & ControlChars.CrLf
        ' pref and city are written from the ken and shi of tb.Location. setParam looks these
        ' names up with getKenNum and getShiNum and takes hokuiDo and tokeiDo from lc, so those
        ' two values are not stored in the file.
        strHtbmlText &= "   <location pref=" & tb.Location.ken & " city=" & tb.Location.shi & " />" & ControlChars.CrLf
        ' gday and jst are written as two separate attributes. setParam keeps each one until both
        ' are known, then joins them with a space and parses them together.
        strHtbmlText &= "   <datetime gday=" & tb.gDayJST.ToString("yyyy/MM/dd", c) & " jst=" & tb.gDayJST.ToLongTimeString & " />" & ControlChars.CrLf
        strHtbmlText &= " </watcher>" & ControlChars.CrLf
        '最初に<frame>を書く
        'paper,width,angleの3つ
        strHtbmlText &= " <field paper=" & tb.paper _
            & " width = " & Int(tb.zahyo.seiyaR * pxTomm + 0.1).ToString _
            & " angle= " & tb.zahyo.noriDo.ToString _
            & " color=" & toHtmlColor(tb.seiya.color) & " >" & ControlChars.CrLf
        ' maxwidth keeps one decimal by multiplying by 10 before Int and dividing after: 2.37 mm
        ' gives Int(23.7) = 23, written as 2.3. minmag, lineWidth and the flags are written
        ' unconverted.
        strHtbmlText &= "   <stars show=" & tb.koses.show.ToString _
            & " catalog=" & tb.koses.catalogName _
            & " shineShow=" & tb.koses.shineShow.ToString _
            & " realColorShow=" & tb.koses.realColorShow.ToString _
            & " color=" & toHtmlColor(tb.koses.color) _
            & " minmag=" & tb.koses.minTokyu.ToString _
            & " maxwidth=" & (Int(tb.koses.width * pxTomm * 10) / 10).ToString _
            & " mugwidth=" & tb.koses.mgWidthShow.ToString _
            & " lineWidth=" & tb.koses.lineWidth.ToString _
            & " fill=" & tb.koses.fill.ToString _
            & " />" & ControlChars.CrLf
        ' tb.koses is indexed by spectral letter. These seven letters are the same seven that the
        ' spectrum branch of setParam reads, matched there in lower case.
        strHtbmlText &= "   <spectrum show=" & tb.koses.spectrumShow.ToString _
            & " O=" & toHtmlColor(tb.koses("O")) _
            & " B=" & toHtmlColor(tb.koses("B")) _
            & " A=" & toHtmlColor(tb.koses("A")) _
            & " F=" & toHtmlColor(tb.koses("F")) _
            & " G=" & toHtmlColor(tb.koses("G")) _
            & " K=" & toHtmlColor(tb.koses("K")) _
            & " M=" & toHtmlColor(tb.koses("M")) _
            & " />" & ControlChars.CrLf

        ' The show flag is taken from tb itself, but both colors come from tb.seiya.
        strHtbmlText &= "   <daylightTwilight show=" & tb.chukoHakumeShow.ToString _
            & " daylightColor=" & toHtmlColor(tb.seiya.colorChuko) _
            & " twilightColor=" & toHtmlColor(tb.seiya.colorHakume) _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <lightPollution show=" & tb.koses.kogaiShow.ToString _
            & " level=" & tb.kogaiLevel.ToString _
            & " />" & ControlChars.CrLf
        ' width is a line width written unconverted. style goes through toLineStyle so that
        ' getStyle can turn the name back into the same number.
        strHtbmlText &= "   <constellations show=" & tb.seiza.show.ToString _
            & " color=" & toHtmlColor(tb.seiza.color) _
            & " width=" & tb.seiza.width.ToString _
            & " style=" & toLineStyle(tb.seiza.lineStyle) _
            & " />" & ControlChars.CrLf
        ' density is written with ToString, and setParam reads it back through Val and CInt.
        strHtbmlText &= "   <milkyway show=" & tb.amanogawa.show.ToString _
            & " realShow=" & tb.amanogawa.realShow.ToString _
            & " color=" & toHtmlColor(tb.amanogawa.color) _
            & " density=" & tb.amanogawa.mitsudo.ToString _
            & " />" & ControlChars.CrLf
        ' The triangles element takes its values from the kisetsu fields of tb.seiza, the same
        ' object the constellations element uses.
        strHtbmlText &= "   <triangles show=" & tb.seiza.kisetsuShow.ToString _
            & " color=" & toHtmlColor(tb.seiza.kisetsuColor) _
            & " width=" & tb.seiza.kisetsuWidth.ToString _
            & " style=" & toLineStyle(tb.seiza.kisetsuStyle) _
            & " />" & ControlChars.CrLf
        ' compass and height are tb.seiya settings with the same four-attribute layout as
        ' constellations. The frame block below has its own compass element, which setParam tells
        ' apart by its parent element.
        strHtbmlText &= "   <compass show=" & tb.seiya.houiShow.ToString _
            & " color=" & toHtmlColor(tb.seiya.houiColor) _
            & " width=" & tb.seiya.houiWidth.ToString _
            & " style=" & toLineStyle(tb.seiya.houiStyle) _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <height show=" & tb.seiya.kodoShow.ToString _
            & " color=" & toHtmlColor(tb.seiya.kodoColor) _
            & " width=" & tb.seiya.kodoWidth.ToString _
            & " style=" & toLineStyle(tb.seiya.kodoStyle) _
            & " />" & ControlChars.CrLf
        ' The sun width is a size in whole mm, converted back with mmToPx on load. color and
        ' settingColor are two separate colors.
        strHtbmlText &= "   <sun show=" & tb.sun.show.ToString _
            & " fill=" & tb.sun.fill.ToString _
            & " shineShow=" & tb.sun.shineShow.ToString _
            & " color=" & toHtmlColor(tb.sun.color) _
            & " settingColor=" & toHtmlColor(tb.sun.settingColor) _
            & " width=" & Int(tb.sun.width * pxTomm + 0.1).ToString _
            & " />" & ControlChars.CrLf
        ' The moon has separate flags for showing its shadow and for filling it, and the shadow
        ' and the day each have their own color.
        strHtbmlText &= "   <moon show=" & tb.moon.show.ToString _
            & " shadow=" & tb.moon.kage.ToString _
            & " fill=" & tb.moon.fill.ToString _
            & " fillShadow=" & tb.moon.fillKage.ToString _
            & " color=" & toHtmlColor(tb.moon.color) _
            & " shadowColor=" & toHtmlColor(tb.moon.kageColor) _
            & " dayColor=" & toHtmlColor(tb.moon.dayColor) _
            & " width=" & Int(tb.moon.width * pxTomm + 0.1).ToString _
            & " />" & ControlChars.CrLf
        ' Each planet writes show, three display flags, two colors, a width in whole mm and fill.
        ' No name label color is written, because setParam copies the planet color into it.
        strHtbmlText &= "   <mercury show=" & tb.mercury.show.ToString _
            & " shineShow=" & tb.mercury.shineShow.ToString _
            & " markShow=" & tb.mercury.markShow.ToString _
            & " realColorShow=" & tb.mercury.realColorShow.ToString _
            & " color=" & toHtmlColor(tb.mercury.color) _
            & " designColor=" & toHtmlColor(tb.mercury.markColor) _
            & " width=" & Int(tb.mercury.width * pxTomm + 0.1).ToString _
            & " fill=" & tb.mercury.fill.ToString _
            & " />" & ControlChars.CrLf
        ' venus, mars, jupiter and saturn repeat the attributes of mercury in the same order, and
        ' setParam reads each of them with its own matching branch.
        strHtbmlText &= "   <venus show=" & tb.venus.show.ToString _
            & " shineShow=" & tb.venus.shineShow.ToString _
            & " markShow=" & tb.venus.markShow.ToString _
            & " realColorShow=" & tb.venus.realColorShow.ToString _
            & " color=" & toHtmlColor(tb.venus.color) _
            & " designColor=" & toHtmlColor(tb.venus.markColor) _
            & " width=" & Int(tb.venus.width * pxTomm + 0.1).ToString _
            & " fill=" & tb.venus.fill.ToString _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <mars show=" & tb.mars.show.ToString _
            & " shineShow=" & tb.mars.shineShow.ToString _
            & " markShow=" & tb.mars.markShow.ToString _
            & " realColorShow=" & tb.mars.realColorShow.ToString _
            & " color=" & toHtmlColor(tb.mars.color) _
            & " designColor=" & toHtmlColor(tb.mars.markColor) _
            & " width=" & Int(tb.mars.width * pxTomm + 0.1).ToString _
            & " fill=" & tb.mars.fill.ToString _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <jupiter show=" & tb.jupiter.show.ToString _
            & " shineShow=" & tb.jupiter.shineShow.ToString _
            & " markShow=" & tb.jupiter.markShow.ToString _
            & " realColorShow=" & tb.jupiter.realColorShow.ToString _
            & " color=" & toHtmlColor(tb.jupiter.color) _
            & " designColor=" & toHtmlColor(tb.jupiter.markColor) _
            & " width=" & Int(tb.jupiter.width * pxTomm + 0.1).ToString _
            & " fill=" & tb.jupiter.fill.ToString _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <saturn show=" & tb.saturn.show.ToString _
            & " shineShow=" & tb.saturn.shineShow.ToString _
            & " markShow=" & tb.saturn.markShow.ToString _
            & " realColorShow=" & tb.saturn.realColorShow.ToString _
            & " color=" & toHtmlColor(tb.saturn.color) _
            & " designColor=" & toHtmlColor(tb.saturn.markColor) _
            & " width=" & Int(tb.saturn.width * pxTomm + 0.1).ToString _
            & " fill=" & tb.saturn.fill.ToString _
            & " />" & ControlChars.CrLf
        ' The comet name is wrapped in double quotes, unlike paper or pref. TTyear, TTmonth and
        ' TTday appear in the order setParam needs before it calls setJDT. e, q, peri, node, incl
        ' and L are written unconverted.
        strHtbmlText &= "   <comet show=" & tb.comet.show.ToString _
            & " color=" & toHtmlColor(tb.comet.color) _
            & " width=" & Int(tb.comet.width * pxTomm + 0.1).ToString _
            & " name=""" & tb.comet.name & """" _
            & " TTyear=" & tb.comet.TTyear.ToString _
            & " TTmonth=" & tb.comet.TTmonth.ToString _
            & " TTday=" & tb.comet.TTday.ToString _
            & " e=" & tb.comet.e.ToString _
            & " q=" & tb.comet.q.ToString _
            & " peri=" & tb.comet.peri.ToString _
            & " node=" & tb.comet.node.ToString _
            & " incl=" & tb.comet.incl.ToString _
            & " L=" & tb.comet.tailL.ToString _
            & " />" & ControlChars.CrLf
        ' meteorShower and messiers write their widths in whole mm, the same way as the planets.
        strHtbmlText &= "   <meteorShower show=" & tb.ryusegun.show.ToString _
            & " color=" & toHtmlColor(tb.ryusegun.color) _
            & " width=" & (Int(tb.ryusegun.width * pxTomm + 0.1)).ToString _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <messiers show=" & tb.messiers.show.ToString _
            & " color=" & toHtmlColor(tb.messiers.color) _
            & " width=" & (Int(tb.messiers.width * pxTomm + 0.1)).ToString _
            & " minMagShow=" & tb.messiers.minMagShow.ToString _
            & " />" & ControlChars.CrLf
        ' file is the landscape data file name, written without quotes. On load, setDataFromFile
        ' reads it from the folder of the last openHtbml. pattern goes through toFillPattern so
        ' that getPattern can read it back.
        strHtbmlText &= "   <landscape file=" & tb.landscape.fileName _
            & " show=" & tb.landscape.show.ToString _
            & " fill=" & tb.landscape.fill.ToString _
            & " color=" & toHtmlColor(tb.landscape.color) _
            & " dayColor=" & toHtmlColor(tb.landscape.dayColor) _
            & " width=" & tb.landscape.width.ToString _
            & " style=" & toLineStyle(tb.landscape.style) _
            & " pattern=" & toFillPattern(tb.landscape.pattern) _
            & " />" & ControlChars.CrLf
        ' Font sizes go from pixels to points and are rounded by adding 0.3 before Int: 10.75 pt
        ' gives Int(11.05) = 11, while 10.6 pt gives Int(10.9) = 10. The text and the font name
        ' are wrapped in double quotes.
        strHtbmlText &= "   <cutting show=" & tb.seiya.kirikomiShow.ToString _
            & " text=""" & tb.seiya.kirikomiText & """" _
            & " color=" & toHtmlColor(tb.seiya.kirikomiFontColor) _
            & " size=" & Int(tb.seiya.kirikomiFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.seiya.kirikomiFontName & """" _
            & " />" & ControlChars.CrLf

        strHtbmlText &= " </field>" & ControlChars.CrLf

        ' The frame width keeps one truncated decimal in mm, like maxwidth.
        strHtbmlText &= " <frame width=" & (Int(tb.zahyo.wakuWidth * pxTomm * 10) / 10).ToString _
            & " color=" & toHtmlColor(tb.waku.color) _
            & " >" & ControlChars.CrLf
        ' The frame compass carries font settings and a kanjiShow flag. setParam reads it in the
        ' frame branch, apart from the field compass.
        strHtbmlText &= "   <compass show=" & tb.waku.houiShow.ToString _
            & " kanjiShow=" & tb.waku.houiKanjiShow.ToString _
            & " color=" & toHtmlColor(tb.waku.houiFontColor) _
            & " size=" & Int(tb.waku.houiFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.waku.houiFontName & """" _
            & " />" & ControlChars.CrLf
        ' location, datetime and longElatN share one layout: show, color, size in pt and a quoted
        ' font.
        strHtbmlText &= "   <location show=" & tb.waku.shimachiShow.ToString _
            & " color=" & toHtmlColor(tb.waku.LocationFontColor) _
            & " size=" & Int(tb.waku.LocationFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.waku.LocationFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <datetime show=" & tb.waku.gdayJstShow.ToString _
            & " color=" & toHtmlColor(tb.waku.GdayJSTFontColor) _
            & " size=" & Int(tb.waku.GdayJSTFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.waku.GdayJSTFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <longElatN show=" & tb.waku.idoKedoShow.ToString _
            & " color=" & toHtmlColor(tb.waku.tokeiHokuiFontColor) _
            & " size=" & Int(tb.waku.tokeiHokuiFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.waku.tokeiHokuiFontName & """" _
            & " />" & ControlChars.CrLf
        ' other has no show flag. textSW and textSE below carry only show and text, with no font
        ' or color of their own.
        strHtbmlText &= "   <other color=" & toHtmlColor(tb.waku.fontColor) _
            & " size=" & Int(tb.waku.fontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.waku.fontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <textSW show=" & tb.waku.swTextShow.ToString _
            & " text=""" & tb.waku.otherTextSW & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <textSE show=" & tb.waku.esTextShow.ToString _
            & " text=""" & tb.waku.otherTextSE & """" _
            & " />" & ControlChars.CrLf
        ' The cutting element of the frame uses the kiritori fields of tb.waku, while the cutting
        ' element of the field uses the kirikomi fields of tb.seiya. setParam keeps them apart by
        ' parent element.
        strHtbmlText &= "   <cutting show=" & tb.waku.kiritoriShow.ToString _
            & " text=""" & tb.waku.kiritoriText & """" _
            & " color=" & toHtmlColor(tb.waku.kiritoriFontColor) _
            & " size=" & Int(tb.waku.kiritoriFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.waku.kiritoriFontName & """" _
            & " />" & ControlChars.CrLf

        strHtbmlText &= " </frame>" & ControlChars.CrLf
        ' The names block holds label settings. Several of its elements reuse names from the field
        ' block, such as stars and constellations, and setParam tells them apart by the names
        ' parent.
        strHtbmlText &= " <names>" & ControlChars.CrLf
        ' Star label size is read back with CSng, so a fractional pixel size survives the load.
        strHtbmlText &= "   <stars show=" & tb.names.koseShow.ToString _
            & " color=" & toHtmlColor(tb.names.koseFontColor) _
            & " size=" & Int(tb.names.koseFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.names.koseFontName & """" _
            & " />" & ControlChars.CrLf
        ' colorStars is a flag written from numColorKose and read back with getBoolean.
        strHtbmlText &= "   <hrNumbers show=" & tb.koses.numShow.ToString _
            & " colorStars=" & tb.koses.numColorKose.ToString _
            & " color=" & toHtmlColor(tb.koses.numFontColor) _
            & " size=" & Int(tb.koses.numFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.koses.numFontName & """" _
            & " />" & ControlChars.CrLf
        ' planets writes the jupiter nameShow, size and font as values shared by all the planets,
        ' and it has no color attribute.
        strHtbmlText &= "   <planets show=" & tb.jupiter.nameShow.ToString _
            & " size=" & Int(tb.jupiter.nameFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.jupiter.nameFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <moonAge show=" & tb.moon.getsureShow.ToString _
            & " color=" & toHtmlColor(tb.moon.fontColor) _
            & " size=" & Int(tb.moon.fontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.moon.fontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <comet show=" & tb.comet.nameShow.ToString _
            & " color=" & toHtmlColor(tb.comet.nameFontColor) _
            & " size=" & Int(tb.comet.nameFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.comet.nameFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <meteorShower show=" & tb.ryusegun.nameShow.ToString _
            & " color=" & toHtmlColor(tb.ryusegun.nameFontColor) _
            & " size=" & Int(tb.ryusegun.nameFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.ryusegun.nameFontName & """" _
            & " />" & ControlChars.CrLf

        strHtbmlText &= "   <meteorShowerPeriod show=" & tb.ryusegun.periodShow.ToString _
            & " color=" & toHtmlColor(tb.ryusegun.periodFontColor) _
            & " size=" & Int(tb.ryusegun.periodFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.ryusegun.periodFontName & """" _
            & " />" & ControlChars.CrLf
        ' messiers and messiersNumber are two label sets on the one tb.messiers object, one for
        ' names and one for numbers.
        strHtbmlText &= "   <messiers show=" & tb.messiers.nameShow.ToString _
            & " color=" & toHtmlColor(tb.messiers.nameFontColor) _
            & " size=" & Int(tb.messiers.nameFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.messiers.nameFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <messiersNumber show=" & tb.messiers.numShow.ToString _
            & " color=" & toHtmlColor(tb.messiers.numFontColor) _
            & " size=" & Int(tb.messiers.numFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.messiers.numFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <constellations show=" & tb.names.seizaShow.ToString _
            & " color=" & toHtmlColor(tb.names.seizaFontColor) _
            & " size=" & Int(tb.names.seizaFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.names.seizaFontName & """" _
            & " />" & ControlChars.CrLf
        strHtbmlText &= "   <triangles show=" & tb.names.kisetsuShow.ToString _
            & " color=" & toHtmlColor(tb.names.kisetsuFontColor) _
            & " size=" & Int(tb.names.kisetsuFontSize * pxToPt + 0.3).ToString _
            & " font=""" & tb.names.kisetsuFontName & """" _
            & " />" & ControlChars.CrLf

        strHtbmlText &= " </names>" & ControlChars.CrLf

        ' The constellations block lists each constellation from 1 to seizaNum, not only those
        ' with a changed flag, so a load sets every show flag by name.
        strHtbmlText &= " <constellations>" & ControlChars.CrLf
        ' Constellations are numbered from 1 to seizaNum, and each is saved by name with its show
        ' flag.
        For i = 1 To tb.seiza.seizaNum
            ' Cr + Lf gives the same two characters as CrLf. Each name is quoted and looked up by
            ' name on load, so the order of constellations in the file does not matter.
            strHtbmlText &= "   <constellation name=""" & tb.seiza.name(i) & """" _
                & " show=" & tb.seiza.aSeizaShowByIndex(i).ToString & "/>" & ControlChars.Cr + ControlChars.Lf
        Next
        strHtbmlText &= " </constellations>" & ControlChars.Cr + ControlChars.Lf

        ' User texts, lines, squares and insets are numbered from 1 in their collections.
        For i = 1 To tb.userTexts.textsNum
            strHtbmlText &= " <text onField=" & tb.userTexts(i).onSeiya.ToString _
                & " left=" & Int(tb.userTexts(i).x * pxTomm + 0.1).ToString _
                & " top=" & Int(tb.userTexts(i).y * pxTomm + 0.1).ToString _
                & " color=" & toHtmlColor(tb.userTexts(i).color) _
                & " size=" & Int(tb.userTexts(i).fontSize * pxToPt + 0.3).ToString _
                & " font=""" & tb.userTexts(i).fontName & """" _
                & " >" & ControlChars.CrLf
            ' The text body goes on its own line after the opening tag, indented by three spaces.
            strHtbmlText &= "   " & tb.userTexts(i).text & ControlChars.CrLf
            strHtbmlText &= " </text>" & ControlChars.CrLf
        Next i
        ' Both end points of a line are written in whole mm, the line width unconverted and the
        ' style as a name.
        For i = 1 To tb.userLines.linesNum
            strHtbmlText &= " <line color=" & toHtmlColor(tb.userLines(i).color) _
                & " x1=" & Int(tb.userLines(i).p1.X * pxTomm + 0.1).ToString _
                & " y1=" & Int(tb.userLines(i).p1.Y * pxTomm + 0.1).ToString _
                & " x2=" & Int(tb.userLines(i).p2.X * pxTomm + 0.1).ToString _
                & " y2=" & Int(tb.userLines(i).p2.Y * pxTomm + 0.1).ToString _
                & " width=" & tb.userLines(i).width.ToString _
                & " style=" & toLineStyle(tb.userLines(i).style) _
                & " />" & ControlChars.CrLf
        Next i
        ' A square stores one corner p1 plus width and height, all in whole mm. Its lineColor is
        ' written under the attribute name color.
        For i = 1 To tb.userSquares.squaresNum
            strHtbmlText &= " <square color=" & toHtmlColor(tb.userSquares(i).lineColor) _
                & " x=" & Int(tb.userSquares(i).p1.X * pxTomm + 0.1).ToString _
                & " y=" & Int(tb.userSquares(i).p1.Y * pxTomm + 0.1).ToString _
                & " width=" & Int(tb.userSquares(i).width * pxTomm + 0.1).ToString _
                & " height=" & Int(tb.userSquares(i).height * pxTomm + 0.1).ToString _
                & " lineWidth=" & tb.userSquares(i).lineWidth.ToString _
                & " lineStyle=" & toLineStyle(tb.userSquares(i).lineStyle) _
                & " />" & ControlChars.CrLf
        Next i
        ' The insets come after the squares, and the chujis collection is read from index 1 to
        ' chujiNum.
        For i = 1 To tb.chujis.chujiNum
            ' top and left are written in whole mm; zoom is written unconverted.
            strHtbmlText &= " <chuji top=" & Int(tb.chujis(i).y * pxTomm + 0.1).ToString _
                & " left=" & Int(tb.chujis(i).x * pxTomm + 0.1).ToString _
                & " zoom=" & tb.chujis(i).zoom.ToString _
                & " />" & ControlChars.CrLf
        Next i
        ' This tag closes the htbml element opened right after the header line.
        strHtbmlText &= "</htbml>" & ControlChars.CrLf
    End Sub

    ''' <summary>
    ''' ToHtml gives a color name for known colors and #RRGGBB for the rest, and FromHtml in
    ''' getColor reads both. The alpha channel isn't kept.
    ''' </summary>
    Private Function toHtmlColor(ByVal c As Color) As String
        ' Example: Color.Red gives "Red", and Color.FromArgb(255, 18, 52, 86) gives "#123456".
        Return ColorTranslator.ToHtml(c)
    End Function

    ''' <summary>
    ''' Numbers outside 0 to 8 are written as "solid", so they read back through getStyle as 0.
    ''' </summary>
    Private Function toLineStyle(ByVal styleNum As Integer) As String
        Select Case styleNum
            Case 0
                Return "solid"
            Case 1
                Return "dot"
            Case 2
                Return "dash"
            Case 3
                Return "solidArrow"
            Case 4
                Return "dotArrow"
            Case 5
                Return "dashArrow"
            Case 6
                Return "solidArrowFill"
            Case 7
                Return "dotArrowFill"
            Case 8
                Return "dashArrowFill"
            Case Else
                Return "solid"
        End Select
    End Function

    ''' <summary>
    ''' Numbers outside 0 to 4 are written as "solid" and read back through getPattern as 0.
    ''' </summary>
    Private Function toFillPattern(ByVal patternNum As Integer) As String
        Select Case patternNum
            Case 0
                Return "solid"
            Case 1
                Return "dot"
            Case 2
                Return "grid"
            Case 3
                Return "diagonal"
            Case 4
                Return "zigzag"
            Case Else
                Return "solid"
        End Select
    End Function

    'function要点
    '     htbmlのテキストから、オプションと星座早見の設定,文字の設定を行う。
    'parameters:Options op
    '           TongariBoshi TB
    '           Locations Lc
    Function setParam(ByVal op As Options, ByVal tb As TongariBoshi, ByVal lc As Locations) As Boolean
        Dim i As Integer
        Dim tag_i As Integer
        Dim tagArr() As String
        ' The size of 1000 is discarded when the array from getHtbml is assigned below, so the
        ' loop bound comes from that array.
        Dim aLine(1000) As String
        Dim seizaName As String = ""
        Dim elemName As String = ""
        Dim attrName As String = ""
        Dim attrValue As String = ""
        Dim subValue As String = ""
        Dim extraValue As String
        Dim s As String
        Dim kenName As String = Nothing
        Dim shiName As String = Nothing
        Dim dateValue As String = Nothing
        Dim timeValue As String = Nothing
        Dim ken As Integer
        Dim shi As Integer
        Dim year As Integer = 0
        Dim month As Integer = 0
        Dim day As Double = 0.0
        Dim c As New Globalization.CultureInfo("en-US", True)
        Dim textIndex As Integer
        Dim lineIndex As Integer
        Dim squareIndex As Integer
        Dim chujiIndex As Integer
        Dim seizaNameIndex As Integer

        ' The format of each entry is taken from how it is used below: fields separated by ";" in
        ' the order "htbml", element, attribute or child element, value or child attribute, child
        ' value.
        aLine = Engine.getHtbml(strHtbml)
        ' Each counter starts at 1, the first slot setParam fills, and points at the record
        ' currently being built.
        textIndex = 1
        lineIndex = 1
        squareIndex = 1
        chujiIndex = 1
        seizaNameIndex = 1

        ' The loop reads every entry of the array from getHtbml. Empty or Nothing entries leave
        ' elemName as "" and match no case.
        For i = 0 To aLine.GetUpperBound(0)
            ' These four are cleared on every pass so that an entry with fewer fields does not
            ' inherit values from the entry before it. kenName, dateValue, year, month and
            ' seizaName are declared outside the loop so that they keep their values across
            ' entries.
            elemName = ""
            attrName = ""
            attrValue = ""
            subValue = ""
            s = aLine(i)
            If s <> "" Then
                ' Split with a Char keeps empty fields, so "htbml;;x" gives three fields with an
                ' empty second one.
                tagArr = s.Split(";"c)
                ' Every non-empty entry must have "htbml" as its first field. Any other value
                ' aborts the load at that point.
                If tagArr(0) <> "htbml" Then
                    MsgBox("htbmlファイルではありません" & ControlChars.CrLf & "読み込めません", , "とんがり星")
                    Return False
                End If
                ' Fields past the sixth are ignored. Missing fields leave elemName, attrName,
                ' attrValue and subValue as "".
                For tag_i = 1 To tagArr.GetUpperBound(0)
                    If tag_i = 1 Then
                        ' Example: for htbml;field;stars;show;True this loop sets elemName to
                        ' field, attrName to stars, attrValue to show and subValue to True. The
                        ' field branch then sends that value to tb.koses.show.
                        elemName = tagArr(1)
                    End If
                    If tag_i = 2 Then
                        attrName = tagArr(2)
                    End If
                    If tag_i = 3 Then
                        attrValue = tagArr(3)
                    End If
                    If tag_i = 4 Then
                        subValue = tagArr(4)
                    End If
                    If tag_i = 5 Then
                        extraValue = tagArr(5)
                    End If
                Next tag_i

            End If
            ' ToLower makes the element match case-insensitive. Most nested matches also
            ' lower-case their value, but the urlbookmark branch compares attrName as it is.
            Select Case elemName.ToLower

                ' Only the exact text "2.2" is accepted; "2.20" or "2.3" is refused. Entries
                ' before the ver entry have already been applied when this check fails.
                Case "ver"
                    ' The true branch is empty. A matching ver just lets the loop go on to the
                    ' next entry.
                    If attrName = TongariHtbmlVer Then
                    Else
                        MsgBox("htbmlファイルのバージョンが違います" & ControlChars.CrLf & "Ver.2.2以上が必要です", , "とんがり星")
                        Return False
                    End If
                ' htbmlpath, urlhome and urlbookmark set Options, not tb. makeHtbmlText writes
                ' none of them, so a file saved by this class never carries them.
                Case "htbmlpath"
                    ' Only the value attribute is read for these Options entries, and any other
                    ' attribute name is ignored.
                    Select Case attrName.ToLower
                        Case "value"
                            op.htbmlPath = attrValue
                    End Select
                Case "urlhome"
                    Select Case attrName.ToLower
                        Case "value"
                            op.urlHome = attrValue
                    End Select
                Case "urlbookmark"
                    Select Case attrName
                        Case "value"
                            op.urlBookmark = attrValue
                    End Select
                Case "watcher"
                    Select Case attrName.ToLower
                        Case "location"
                            Select Case attrValue.ToLower
                                Case "pref"
                                    kenName = subValue
                                Case "city"
                                    shiName = subValue
                            End Select
                            ' kenName and shiName outlive each loop pass, so pref and city can
                            ' come in either order. The location is set once both are known and
                            ' set again on each later pref or city entry. An empty value compares
                            ' equal to Nothing, so it never counts as known.
                            If kenName <> Nothing And shiName <> Nothing Then
                                ' getKenNum turns the pref name into an index and getShiNum turns
                                ' the city name into an index under it. lc(ken, shi) then picks
                                ' the matching entry for tb.Location.
                                ken = lc.getKenNum(kenName)
                                shi = lc.getShiNum(kenName, shiName)
                                ' hokuiDo and tokeiDo are looked up in lc by the two names rather
                                ' than read from the file.
                                tb.hokuiDo = lc.getHokuiDo(kenName, shiName)
                                tb.tokeiDo = lc.getTokeiDo(kenName, shiName)
                                tb.Location = lc(ken, shi)
                            End If
                        ' Each datetime entry sets dateValue or timeValue and then tries the
                        ' parse, so once both are known the parse runs again on every later
                        ' datetime entry.
                        Case "datetime"
                            Select Case attrValue.ToLower
                                Case "gday"
                                    ' A gday of "0" is cleared to "", which compares equal to
                                    ' Nothing, so the date and time are then not applied.
                                    If subValue = "0" Then
                                        subValue = ""
                                    End If
                                    dateValue = subValue
                                Case "jst"
                                    ' A jst of "0" is replaced by the current hour as a bare
                                    ' number, for example "14".
                                    If subValue = "0" Then
                                        Dim n As Date = Now()
                                        subValue = n.Hour.ToString
                                    End If
                                    timeValue = subValue
                            End Select
                            If dateValue <> Nothing And timeValue <> Nothing Then
                                ' Parsing uses en-US, the same culture that writes gday as
                                ' yyyy/MM/dd, so the date reads back whatever the system locale
                                ' is.
                                tb.gDayJST = Date.Parse(dateValue & " " & timeValue, c, Globalization.DateTimeStyles.NoCurrentDateDefault)
                            End If
                    End Select
                ' In the field branch, attrName is either a direct attribute of field (paper,
                ' width, angle, color) or a child element name. For a child element, attrValue
                ' holds the child's attribute and subValue its value.
                Case "field"
                    Select Case attrName.ToLower
                        Case "paper"
                            ' paper is stored as text with no check.
                            tb.paper = attrValue
                            Exit Select
                        Case "width"
                            ' The file gives mm and zahyo.seiyaR is kept in px.
                            tb.zahyo.seiyaR = Val(attrValue) * mmToPx
                            Exit Select
                        Case "angle"
                            ' Val reads the leading number and ignores the rest, so angle=30deg
                            ' gives 30 and an empty value gives 0.
                            tb.zahyo.noriDo = Val(attrValue)
                            Exit Select
                        Case "color"
                            tb.seiya.color = getColor(attrValue)
                            Exit Select
                        Case "daylighttwilight"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.chukoHakumeShow = getBoolean(subValue)
                                    Exit Select
                                Case "daylightcolor"
                                    tb.seiya.colorChuko = getColor(subValue)
                                    Exit Select
                                Case "twilightcolor"
                                    tb.seiya.colorHakume = getColor(subValue)
                                    Exit Select
                            End Select
                        Case "lightpollution"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.kogaiShow = getBoolean(subValue)
                                    Exit Select
                                Case "level"
                                    ' The level is read with Val, so non-numeric text gives 0.
                                    tb.kogaiLevel = Val(subValue)
                                    Exit Select
                            End Select
                        Case "stars"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.koses.show = getBoolean(subValue)
                                    Exit Select
                                Case "catalog"
                                    ' catalogName is stored as given, and this code does not
                                    ' compare it with any list.
                                    tb.koses.catalogName = subValue
                                    Exit Select
                                Case "shineshow"
                                    tb.koses.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "realcolorshow"
                                    tb.koses.realColorShow = getBoolean(subValue)
                                    Exit Select
                                Case "maxwidth"
                                    'バージョンアップにより最大星の大きさを表す「maxwidth」はmm単位、その他はpx単位で記入する
                                    tb.koses.width = (Val(subValue) * mmToPx)
                                    Exit Select
                                Case "mugwidth"
                                    tb.koses.mgWidthShow = getBoolean(subValue)
                                    Exit Select
                                ' A single minmag value sets the faintest magnitude for koses,
                                ' seiza and names together.
                                Case "minmag"
                                    tb.koses.minTokyu = CSng(Val(subValue))
                                    tb.seiza.minTokyu = CSng(Val(subValue))
                                    tb.names.minTokyu = CSng(Val(subValue))
                                    Exit Select
                                Case "color"
                                    tb.koses.color = getColor(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.koses.fill = getBoolean(subValue)
                                    Exit Select
                                Case "linewidth"
                                    ' lineWidth is kept unconverted, unlike maxwidth, so it is
                                    ' stored exactly as written.
                                    tb.koses.lineWidth = Val(subValue)
                                    Exit Select
                            End Select
                        Case "spectrum"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.koses.spectrumShow = getBoolean(subValue)
                                    Exit Select
                                Case "o"
                                    tb.koses("O") = getColor(subValue)
                                    Exit Select
                                Case "b"
                                    tb.koses("B") = getColor(subValue)
                                    Exit Select
                                Case "a"
                                    tb.koses("A") = getColor(subValue)
                                    Exit Select
                                Case "f"
                                    tb.koses("F") = getColor(subValue)
                                    Exit Select
                                Case "g"
                                    tb.koses("G") = getColor(subValue)
                                    Exit Select
                                Case "k"
                                    tb.koses("K") = getColor(subValue)
                                    Exit Select
                                Case "m"
                                    tb.koses("M") = getColor(subValue)
                                    Exit Select
                            End Select
                        Case "milkyway"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.amanogawa.show = getBoolean(subValue)
                                    Exit Select
                                Case "realshow"
                                    tb.amanogawa.realShow = getBoolean(subValue)
                                    Exit Select
                                Case "color"
                                    tb.amanogawa.color = getColor(subValue)
                                    Exit Select
                                Case "density"
                                    ' Val returns a Double, and CInt rounds it half to even, so
                                    ' 2.5 becomes 2.
                                    tb.amanogawa.mitsudo = CInt(Val(subValue))
                                    Exit Select
                            End Select
                        Case "constellations"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.seiza.show = getBoolean(subValue)
                                    Exit Select
                                Case "color"
                                    tb.seiza.color = getColor(subValue)
                                    Exit Select
                                Case "style"
                                    ' getStyle turns a style name or a digit into 0 to 8, so
                                    ' style=dashArrow gives 5.
                                    tb.seiza.lineStyle = getStyle(subValue)
                                    Exit Select
                                Case "width"
                                    tb.seiza.width = CSng(Val(subValue))
                                    Exit Select
                            End Select
                        Case "triangles"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.seiza.kisetsuShow = getBoolean(subValue)
                                    Exit Select
                                Case "color"
                                    tb.seiza.kisetsuColor = getColor(subValue)
                                    Exit Select
                                Case "style"
                                    tb.seiza.kisetsuStyle = getStyle(subValue)
                                    Exit Select
                                Case "width"
                                    tb.seiza.kisetsuWidth = Val(subValue)
                                    Exit Select
                            End Select
                        Case "compass"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.seiya.houiShow = getBoolean(subValue)
                                    Exit Select
                                Case "color"
                                    tb.seiya.houiColor = getColor(subValue)
                                    Exit Select
                                Case "style"
                                    tb.seiya.houiStyle = getStyle(subValue)
                                    Exit Select
                                Case "width"
                                    tb.seiya.houiWidth = Val(subValue)
                                    Exit Select
                            End Select
                        Case "height"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.seiya.kodoShow = getBoolean(subValue)
                                    Exit Select
                                Case "color"
                                    tb.seiya.kodoColor = getColor(subValue)
                                    Exit Select
                                Case "style"
                                    tb.seiya.kodoStyle = getStyle(subValue)
                                    Exit Select
                                Case "width"
                                    tb.seiya.kodoWidth = Val(subValue)
                                    Exit Select
                            End Select
                        Case "mercury"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.mercury.show = getBoolean(subValue)
                                    Exit Select
                                Case "shineshow"
                                    tb.mercury.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "markshow"
                                    tb.mercury.markShow = getBoolean(subValue)
                                    Exit Select
                                Case "realcolorshow"
                                    tb.mercury.realColorShow = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    ' Planet widths come in mm and are stored in px, so a file
                                    ' value of 4 becomes 4 * mmToPx.
                                    tb.mercury.width = Val(subValue) * mmToPx
                                    Exit Select
                                ' One color sets both the planet body and its name label. Venus,
                                ' mars, jupiter and saturn do the same.
                                Case "color"
                                    tb.mercury.color = getColor(subValue)
                                    tb.mercury.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "designcolor"
                                    tb.mercury.markColor = getColor(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.mercury.fill = getBoolean(subValue)
                                    Exit Select
                            End Select
                        Case "venus"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.venus.show = getBoolean(subValue)
                                    Exit Select
                                Case "shineshow"
                                    tb.venus.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "markshow"
                                    tb.venus.markShow = getBoolean(subValue)
                                    Exit Select
                                Case "realcolorshow"
                                    tb.venus.realColorShow = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.venus.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.venus.color = getColor(subValue)
                                    tb.venus.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "designcolor"
                                    tb.venus.markColor = getColor(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.venus.fill = getBoolean(subValue)
                                    Exit Select
                            End Select
                        Case "mars"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.mars.show = getBoolean(subValue)
                                    Exit Select
                                Case "shineshow"
                                    tb.mars.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "markshow"
                                    tb.mars.markShow = getBoolean(subValue)
                                    Exit Select
                                Case "realcolorshow"
                                    tb.mars.realColorShow = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.mars.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.mars.color = getColor(subValue)
                                    tb.mars.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "designcolor"
                                    tb.mars.markColor = getColor(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.mars.fill = getBoolean(subValue)
                                    Exit Select
                            End Select
                        Case "jupiter"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.jupiter.show = getBoolean(subValue)
                                    Exit Select
                                Case "shineshow"
                                    tb.jupiter.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "markshow"
                                    tb.jupiter.markShow = getBoolean(subValue)
                                    Exit Select
                                Case "realcolorshow"
                                    tb.jupiter.realColorShow = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.jupiter.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.jupiter.color = getColor(subValue)
                                    tb.jupiter.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "designcolor"
                                    tb.jupiter.markColor = getColor(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.jupiter.fill = getBoolean(subValue)
                                    Exit Select
                            End Select
                        Case "saturn"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.saturn.show = getBoolean(subValue)
                                    Exit Select
                                Case "shineshow"
                                    tb.saturn.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "markshow"
                                    tb.saturn.markShow = getBoolean(subValue)
                                    Exit Select
                                Case "realcolorshow"
                                    tb.saturn.realColorShow = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.saturn.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.saturn.color = getColor(subValue)
                                    tb.saturn.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "designcolor"
                                    tb.saturn.markColor = getColor(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.saturn.fill = getBoolean(subValue)
                                    Exit Select
                            End Select
                        Case "sun"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.sun.show = getBoolean(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.sun.fill = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.sun.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "shineshow"
                                    tb.sun.shineShow = getBoolean(subValue)
                                    Exit Select
                                Case "color"
                                    tb.sun.color = getColor(subValue)
                                    Exit Select
                                Case "settingcolor"
                                    tb.sun.settingColor = getColor(subValue)
                                    Exit Select
                            End Select
                        Case "moon"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.moon.show = getBoolean(subValue)
                                    Exit Select
                                Case "shadow"
                                    tb.moon.kage = getBoolean(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.moon.fill = getBoolean(subValue)
                                    Exit Select
                                Case "fillshadow"
                                    tb.moon.fillKage = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.moon.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.moon.color = getColor(subValue)
                                    Exit Select
                                Case "shadowcolor"
                                    tb.moon.kageColor = getColor(subValue)
                                    Exit Select
                                Case "daycolor"
                                    tb.moon.dayColor = getColor(subValue)
                                    Exit Select
                            End Select
                        Case "comet"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.comet.show = getBoolean(subValue)
                                    Exit Select
                                Case "fill"
                                    ' The comet fill is read here, but makeHtbmlText writes no
                                    ' fill for the comet, so a file saved by this class never sets
                                    ' it.
                                    tb.comet.fill = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.comet.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.comet.color = getColor(subValue)
                                    Exit Select
                                Case "name"
                                    tb.comet.name = subValue
                                    Exit Select
                                Case "ttyear"
                                    ' CInt rounds a fraction half to even, so 3.5 becomes 4 and
                                    ' 4.5 becomes 4. Whole numbers pass through unchanged.
                                    year = CInt(Val(subValue))
                                    Exit Select
                                Case "ttmonth"
                                    month = CInt(Val(subValue))
                                    Exit Select
                                ' setJDT uses year and month from earlier entries, so TTyear and
                                ' TTmonth must come before TTday; makeHtbmlText writes them in
                                ' that order. A missing TTyear or TTmonth passes 0.
                                Case "ttday"
                                    ' day stays a Double, so a fractional value such as 12.5
                                    ' reaches setJDT with its fraction.
                                    day = Val(subValue)
                                    tb.comet.setJDT(year, month, day)
                                    Exit Select
                                Case "e"
                                    ' e, q, peri, node, incl and L are stored as Val reads them,
                                    ' with no unit conversion.
                                    tb.comet.e = Val(subValue)
                                    Exit Select
                                Case "q"
                                    tb.comet.q = Val(subValue)
                                    Exit Select
                                Case "peri"
                                    tb.comet.peri = Val(subValue)
                                    Exit Select
                                Case "node"
                                    tb.comet.node = Val(subValue)
                                    Exit Select
                                Case "incl"
                                    tb.comet.incl = Val(subValue)
                                    Exit Select
                                Case "l"
                                    tb.comet.tailL = Val(subValue)
                                    Exit Select
                            End Select
                        Case "meteorshower"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.ryusegun.show = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.ryusegun.width = Val(subValue) * mmToPx
                                    Exit Select
                                Case "color"
                                    tb.ryusegun.color = getColor(subValue)
                                    Exit Select
                            End Select
                        Case "messiers"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.messiers.show = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.messiers.width = (Val(subValue) * mmToPx)
                                    Exit Select
                                Case "color"
                                    tb.messiers.color = getColor(subValue)
                                    Exit Select
                                Case "minmagshow"
                                    tb.messiers.minMagShow = getBoolean(subValue)
                                    Exit Select
                            End Select
                        Case "landscape"
                            Select Case attrValue.ToLower
                                Case "file"
                                    ' The landscape file is looked up relative to strHtbmlPath,
                                    ' the folder passed to the last openHtbml. It is "" if no
                                    ' folder was given or only setHtbml was used.
                                    tb.landscape.setDataFromFile(strHtbmlPath, subValue)
                                    Exit Select
                                Case "show"
                                    tb.landscape.show = getBoolean(subValue)
                                    Exit Select
                                Case "fill"
                                    tb.landscape.fill = getBoolean(subValue)
                                    Exit Select
                                Case "width"
                                    tb.landscape.width = Val(subValue)
                                    Exit Select
                                Case "color"
                                    tb.landscape.color = getColor(subValue)
                                    Exit Select
                                Case "daycolor"
                                    tb.landscape.dayColor = getColor(subValue)
                                    Exit Select
                                Case "style"
                                    tb.landscape.style = getStyle(subValue)
                                    Exit Select
                                Case "pattern"
                                    tb.landscape.pattern = getPattern(subValue)
                                    Exit Select
                            End Select
                        Case "cutting"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.seiya.kirikomiShow = getBoolean(subValue)
                                    Exit Select
                                Case "text"
                                    tb.seiya.kirikomiText = subValue
                                    Exit Select
                                Case "size"
                                    ' Font sizes arrive in pt and are stored in px. CSng keeps the
                                    ' fraction, so size=11 gives 11 * ptToPx even when that is not
                                    ' a whole number.
                                    tb.seiya.kirikomiFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.seiya.kirikomiFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.seiya.kirikomiFontName = subValue
                                    Exit Select
                            End Select
                    End Select
                    ' Exit Select above leaves only the innermost Select Case, so this recompute
                    ' runs after every field attribute. Because the frame branch repeats it, the
                    ' last field or frame entry sets the final size, whatever order the two widths
                    ' arrive in. For example, seiyaR 400 and wakuWidth 50 give paperWidth 900,
                    ' paperHeight CInt(1272.79) = 1273, X0 450 and Y0 CInt(636.5) = 636, since
                    ' CInt rounds a half to the even neighbour.
                    tb.zahyo.paperWidth = (tb.zahyo.seiyaR + tb.zahyo.wakuWidth) * 2
                    ' The height is the width times √2, the side ratio of the ISO A paper series.
                    tb.zahyo.paperHeight = CInt(tb.zahyo.paperWidth * Math.Sqrt(2))
                    tb.zahyo.X0 = CInt(tb.zahyo.paperWidth / 2)
                    tb.zahyo.Y0 = CInt(tb.zahyo.paperHeight / 2)
                ' The frame branch reads width and color directly from the frame attributes, and
                ' its child elements through attrValue and subValue, as in the field branch.
                Case "frame"
                    Select Case attrName.ToLower
                        Case "width"
                            ' wakuWidth is stored in px and then used by the size recompute after
                            ' this Select.
                            tb.zahyo.wakuWidth = Val(attrValue) * mmToPx
                            Exit Select
                        Case "color"
                            tb.waku.color = getColor(attrValue)
                            Exit Select
                        Case "location"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.shimachiShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.waku.LocationFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.waku.LocationFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.waku.LocationFontName = subValue
                                    Exit Select
                            End Select
                            ' This Exit Select leaves the attrName Select, so the size recompute
                            ' after it still runs.
                            Exit Select
                        Case "compass"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.houiShow = getBoolean(subValue)
                                    Exit Select
                                Case "kanjishow"
                                    tb.waku.houiKanjiShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.waku.houiFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.waku.houiFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.waku.houiFontName = subValue
                                    Exit Select
                            End Select
                            Exit Select
                        Case "datetime"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.gdayJstShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.waku.GdayJSTFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.waku.GdayJSTFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.waku.GdayJSTFontName = subValue
                                    Exit Select
                            End Select
                            Exit Select
                        Case "longelatn"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.idoKedoShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.waku.tokeiHokuiFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.waku.tokeiHokuiFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.waku.tokeiHokuiFontName = subValue
                                    Exit Select
                            End Select
                            Exit Select
                        Case "other"
                            Select Case attrValue.ToLower
                                Case "size"
                                    tb.waku.fontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.waku.fontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.waku.fontName = subValue
                                    Exit Select
                            End Select
                            Exit Select
                        Case "textsw"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.swTextShow = getBoolean(subValue)
                                    Exit Select
                                Case "text"
                                    tb.waku.otherTextSW = subValue
                                    Exit Select
                            End Select
                            Exit Select
                        Case "textse"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.esTextShow = getBoolean(subValue)
                                    Exit Select
                                Case "text"
                                    tb.waku.otherTextSE = subValue
                                    Exit Select
                            End Select
                            Exit Select
                        Case "cutting"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.waku.kiritoriShow = getBoolean(subValue)
                                    Exit Select
                                Case "text"
                                    tb.waku.kiritoriText = subValue
                                    Exit Select
                                Case "size"
                                    tb.waku.kiritoriFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.waku.kiritoriFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.waku.kiritoriFontName = subValue
                                    Exit Select
                            End Select
                            Exit Select
                    End Select
                    ' This mirrors the recompute in the field branch, so a frame width read after
                    ' the field still reaches paperWidth, paperHeight, X0 and Y0.
                    tb.zahyo.paperWidth = (tb.zahyo.seiyaR + tb.zahyo.wakuWidth) * 2
                    tb.zahyo.paperHeight = CInt(tb.zahyo.paperWidth * Math.Sqrt(2))
                    tb.zahyo.X0 = CInt(tb.zahyo.paperWidth / 2)
                    tb.zahyo.Y0 = CInt(tb.zahyo.paperHeight / 2)
                ' The names branch has no recompute, so only field and frame entries change the
                ' paper size.
                Case "names"
                    Select Case attrName.ToLower
                        Case "stars"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.names.koseShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.names.koseFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.names.koseFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.names.koseFontName = subValue
                                    Exit Select
                            End Select
                        Case "hrnumbers"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.koses.numShow = getBoolean(subValue)
                                    Exit Select
                                Case "colorstars"
                                    tb.koses.numColorKose = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    ' Font sizes for these labels are rounded to whole pixels with
                                    ' CInt, while the names stars and constellations labels keep
                                    ' fractions with CSng.
                                    tb.koses.numFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.koses.numFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.koses.numFontName = subValue
                                    Exit Select
                            End Select
                        Case "planets"
                            Select Case attrValue.ToLower
                                ' The planets name settings are applied to venus, mars, jupiter
                                ' and saturn alike. makeHtbmlText writes jupiter's values as the
                                ' shared ones.
                                Case "show"
                                    tb.jupiter.nameShow = getBoolean(subValue)
                                    tb.venus.nameShow = getBoolean(subValue)
                                    tb.mars.nameShow = getBoolean(subValue)
                                    tb.saturn.nameShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    ' Each planet gets its own CInt of the same value, so all four
                                    ' end with the same whole-pixel size. mercury is not among
                                    ' them.
                                    tb.venus.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    tb.mars.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    tb.jupiter.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    tb.saturn.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "font"
                                    tb.venus.nameFontName = subValue
                                    tb.mars.nameFontName = subValue
                                    tb.jupiter.nameFontName = subValue
                                    tb.saturn.nameFontName = subValue
                                    Exit Select
                            End Select
                        Case "moonage"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.moon.getsureShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    ' CInt rounds half to even, so a px value of 12.5 becomes 12
                                    ' and 13.5 becomes 14.
                                    tb.moon.fontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.moon.fontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.moon.fontName = subValue
                                    Exit Select
                            End Select
                        Case "comet"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.comet.nameShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.comet.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.comet.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.comet.nameFontName = subValue
                                    Exit Select
                            End Select
                        Case "meteorshower"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.ryusegun.nameShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.ryusegun.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.ryusegun.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.ryusegun.nameFontName = subValue
                                    Exit Select
                            End Select
                        Case "meteorshowerperiod"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.ryusegun.periodShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.ryusegun.periodFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.ryusegun.periodFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.ryusegun.periodFontName = subValue
                                    Exit Select
                            End Select
                        Case "messiers"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.messiers.nameShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.messiers.nameFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.messiers.nameFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.messiers.nameFontName = subValue
                                    Exit Select
                            End Select
                        Case "messiersnumber"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.messiers.numShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.messiers.numFontSize = CInt(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.messiers.numFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.messiers.numFontName = subValue
                                    Exit Select
                            End Select
                        Case "constellations"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.names.seizaShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.names.seizaFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.names.seizaFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.names.seizaFontName = subValue
                                    Exit Select
                            End Select
                        Case "triangles"
                            Select Case attrValue.ToLower
                                Case "show"
                                    tb.names.kisetsuShow = getBoolean(subValue)
                                    Exit Select
                                Case "size"
                                    tb.names.kisetsuFontSize = CSng(Val(subValue) * ptToPx)
                                    Exit Select
                                Case "color"
                                    tb.names.kisetsuFontColor = getColor(subValue)
                                    Exit Select
                                Case "font"
                                    tb.names.kisetsuFontName = subValue
                                    Exit Select
                            End Select
                    End Select
                Case "constellations"
                    Select Case attrValue.ToLower
                        Case "value"
                            seizaNameIndex += 1
                        ' The name entry sets seizaName and the show entry applies to that name, so
                        ' name must come before show in each element. makeHtbmlText writes name first.
                        ' The child element name sits in attrName and is not checked.
                        Case "name"
                            seizaName = subValue
                        Case "show"
                            ' getBoolean turns a show value it cannot read into False, so that
                            ' constellation's flag is set to False.
                            tb.seiza.aSeizaShowByName(seizaName) = getBoolean(subValue)
                    End Select
                Case "text"
                    ' For text, the attributes sit in attrName and their values in attrValue, one
                    ' level shallower than in field. The body text is taken from the value entry.
                    Select Case attrName.ToLower
                        ' A "value" entry closes the current record: attributes read before it go
                        ' into userText(textIndex), and the index then moves on. Attributes with no
                        ' later "value" are overwritten by the next text, or are never added.
                        Case "value"
                            ' The arrays have an upper bound of 100. A 101st record of one kind
                            ' indexes past them and throws IndexOutOfRangeException.
                            userText(textIndex).text = attrValue
                            textIndex += 1
                        Case "top"
                            ' top and left are in mm in the file and in px in the record. CSng
                            ' narrows the Double product.
                            userText(textIndex).y = CSng(Val(attrValue) * mmToPx)
                        Case "left"
                            userText(textIndex).x = CSng(Val(attrValue) * mmToPx)
                        ' bottom and right store negated values. For example, right=20 gives x =
                        ' -20 * mmToPx; makeHtbmlText always writes left and top.
                        Case "bottom"
                            userText(textIndex).y = CSng(Val(attrValue) * mmToPx * -1)
                        Case "right"
                            userText(textIndex).x = CSng(Val(attrValue) * mmToPx * -1)
                        Case "size"
                            ' size is in pt in the file and is stored as whole pixels through
                            ' CInt.
                            userText(textIndex).fontSize = CInt(Val(attrValue) * ptToPx)
                        Case "color"
                            userText(textIndex).color = getColor(attrValue)
                        Case "font"
                            userText(textIndex).fontName = attrValue
                        Case "onfield"
                            userText(textIndex).onSeiya = getBoolean(attrValue)
                    End Select
                Case "line"
                    Select Case attrName.ToLower
                        ' As with texts, the counter only moves on a "value" entry, so each line
                        ' record needs one after its coordinates or the next line overwrites them.
                        Case "value"
                            lineIndex += 1
                        Case "x1"
                            userLine(lineIndex).x1 = Val(attrValue) * mmToPx
                        Case "y1"
                            userLine(lineIndex).y1 = Val(attrValue) * mmToPx
                        Case "x2"
                            userLine(lineIndex).x2 = Val(attrValue) * mmToPx
                        Case "y2"
                            userLine(lineIndex).y2 = Val(attrValue) * mmToPx
                        Case "color"
                            userLine(lineIndex).color = getColor(attrValue)
                        Case "width"
                            ' width is stored unconverted and rounded to a whole number by CInt,
                            ' so 1.5 gives 2 and 2.5 gives 2. The square lineWidth below works the
                            ' same way.
                            userLine(lineIndex).width = CInt(Val(attrValue))
                        Case "style"
                            userLine(lineIndex).style = getStyle(attrValue)
                    End Select
                Case "square"
                    Select Case attrName.ToLower
                        Case "value"
                            ' Squares advance their slot only on "value", like texts and lines.
                            squareIndex += 1
                        Case "x"
                            userSquare(squareIndex).x = CSng(Val(attrValue) * mmToPx)
                        Case "y"
                            userSquare(squareIndex).y = CSng(Val(attrValue) * mmToPx)
                        Case "width"
                            userSquare(squareIndex).width = CSng(Val(attrValue) * mmToPx)
                        Case "height"
                            userSquare(squareIndex).height = CSng(Val(attrValue) * mmToPx)
                        Case "color"
                            userSquare(squareIndex).lineColor = getColor(attrValue)
                        Case "linewidth"
                            userSquare(squareIndex).lineWidth = CInt(Val(attrValue))
                        Case "linestyle"
                            userSquare(squareIndex).lineStyle = getStyle(attrValue)
                    End Select
                Case "chuji"
                    Select Case attrName.ToLower
                        Case "value"
                            ' Insets advance their slot only on "value", like texts and lines.
                            chujiIndex += 1
                        Case "top"
                            ' Inset positions are rounded to whole pixels with CInt, unlike the
                            ' CSng positions of texts and squares.
                            chuji(chujiIndex).y = CInt(Val(attrValue) * mmToPx)
                        Case "left"
                            chuji(chujiIndex).x = CInt(Val(attrValue) * mmToPx)
                        ' As with texts, bottom and right are stored as negated pixel values.
                        Case "bottom"
                            chuji(chujiIndex).y = CInt(Val(attrValue) * mmToPx * -1)
                        Case "right"
                            chuji(chujiIndex).x = CInt(Val(attrValue) * mmToPx * -1)
                        Case "zoom"
                            ' zoom is stored as Val gives it, with no conversion.
                            chuji(chujiIndex).zoom = Val(attrValue)
                    End Select
            End Select
        Next i
        ' Every counter starts at 1 and is raised by each "value" entry, so subtracting 1 gives
        ' the number of completed records. The userText, userLine, userSquare and chuji slots
        ' start at 1 and slot 0 is never filled.
        textIndex -= 1
        lineIndex -= 1
        squareIndex -= 1
        chujiIndex -= 1
        seizaNameIndex -= 1
        ' Records are handed to tb only after the whole loop has run, so an early Return False
        ' adds no texts, lines, squares or insets. Settings already written to tb, op and lc
        ' before that point stay changed.
        For i = 1 To textIndex
            ' Records are added in slot order from 1 to textIndex, so they keep their order from
            ' the file.
            tb.userTexts.addText(userText(i))
        Next i
        For i = 1 To lineIndex
            tb.userLines.addLine(userLine(i))
        Next i
        For i = 1 To squareIndex
            tb.userSquares.addSquare(userSquare(i))
        Next i
        For i = 1 To chujiIndex
            tb.chujis.addChuji(chuji(i))
        Next i
        ' True is returned whenever no entry failed the htbml check or the ver check.
        Return True
    End Function

    ''' <summary>
    ''' Matching ignores case. It takes the names toLineStyle writes, the digits 0 to 8, and the
    ''' extra spellings listed. Anything else becomes 0.
    ''' </summary>
    Private Function getStyle(ByVal value As String) As Integer
        ' LCase makes "DashDot" and "dashdot" the same, and both give 3, the same number as
        ' solidArrow.
        Select Case LCase(value)
            Case "solid", "0"
                Return 0
            Case "dot", "1"
                Return 1
            Case "dash", "2"
                Return 2
            Case "solidarrow", "dashdot", "3"
                Return 3
            Case "dotarrow", "dashdotdot", "4"
                Return 4
            ' Both dusharrow and dasharrow give 5, and the same pair with fill added gives 8.
            Case "dusharrow", "dasharrow", "5"
                Return 5
            Case "solidarrowfill", "6"
                Return 6
            Case "dotarrowfill", "7"
                Return 7
            Case "dusharrowfill", "dasharrowfill", "8"
                Return 8
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Unlike getStyle, this match is case-sensitive: "Grid" falls to Case Else and becomes 0.
    ''' </summary>
    Private Function getPattern(ByVal value As String) As Integer
        ' These names are the exact lower-case strings toFillPattern writes, so a saved pattern
        ' reads back unchanged.
        Select Case value
            Case "solid", "0"
                Return 0
            Case "dot", "1"
                Return 1
            Case "grid", "2"
                Return 2
            Case "diagonal", "3"
                Return 3
            Case "zigzag", "4"
                Return 4
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Boolean.ToString writes "True" or "False", which ToLower turns into "true" or "false" here.
    ''' Any other text reaches no Return and gives the default value, False.
    ''' </summary>
    Private Function getBoolean(ByVal value As String) As Boolean
        ' Because of ToLower, TRUE, Yes and 1 all give True.
        Select Case value.ToLower
            Case "1", "true", "yes"
                Return True
            Case "0", "false", "no"
                Return False
        End Select
    End Function

    ''' <summary>
    ''' On a value FromHtml cannot read, the message is shown and the function ends without Return,
    ''' so the result is the default Color, Color.Empty.
    ''' </summary>
    Private Function getColor(ByVal strRGB As String) As Color
        Try
            ' FromHtml accepts a color name such as Red or a hex code such as #123456.
            Return ColorTranslator.FromHtml(strRGB)
        Catch ex As Exception
            ' The message appears once for each color entry it cannot read, and setParam then goes
            ' on with the next entry.
            MsgBox(strRGB & "htbmlエラー:<color>の値が不正です")
        End Try
    End Function

End Class
