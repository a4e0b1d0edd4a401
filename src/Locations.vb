''' <summary>
''' Builds a two-level place table in h from data\SHICHOSON.DAT, or from the SHICHOSON resource when
''' opening or reading the file throws, and looks entries up by name. The first index is the ken
''' number and the second a running row within that ken. Row 0 also serves as the row counter, which
''' getShiNum needs to bound its search. getKenNum and getShiNum turn trimmed names into indices,
''' and the get functions chain them to return one field. Each row also stores its coordinates as
''' degree, minute and second text.
''' </summary>
Public Class Locations

    ''' <summary>
    ''' Lookups only search ken numbers 1 to 48, and a ken with more than 400 rows past row 0 does
    ''' not fit.
    ''' </summary>
    Private h(48, 400) As stcLocations
    Public Structure stcLocations
        Public ken, shi, yubin, tokeiHokui As String
        Public tokeiDo, hokuiDo As Double
    End Structure

    ''' <summary>
    ''' Returns a copy of the structure, so changes to the result do not reach the table.
    ''' </summary>
    Default Public ReadOnly Property Location(ByVal k As Integer, ByVal s As Integer) As stcLocations
        Get
            Return h(k, s)
        End Get
    End Property

    Public ReadOnly Property ken(ByVal k As Integer, ByVal s As Integer) As String
        Get
            Return h(k, s).ken
        End Get
    End Property

    Public ReadOnly Property shi(ByVal k As Integer, ByVal s As Integer) As String
        Get
            Return h(k, s).shi
        End Get
    End Property

    Public ReadOnly Property yubin(ByVal k As Integer, ByVal s As Integer) As String
        Get
            Return h(k, s).yubin
        End Get
    End Property

    Public ReadOnly Property tokeiHokui(ByVal k As Integer, ByVal s As Integer) As String
        Get
            Return h(k, s).tokeiHokui
        End Get
    End Property

    Public ReadOnly Property tokeiDo(ByVal k As Integer, ByVal s As Integer) As Double
        Get
            Return h(k, s).tokeiDo
        End Get
    End Property

    Public ReadOnly Property hokuiDo(ByVal k As Integer, ByVal s As Integer) As Double
        Get
            Return h(k, s).hokuiDo
        End Get
    End Property

    Public Function getTokeiDo(ByVal ken As String, ByVal shi As String) As Double
        Dim kenNum As Integer, shiNum As Integer
        kenNum = getKenNum(ken)
        shiNum = getShiNum(ken, shi)
        Return h(kenNum, shiNum).tokeiDo
    End Function

    Public Function getHokuiDo(ByVal ken As String, ByVal shi As String) As Double
        Dim kenNum As Integer, shiNum As Integer
        kenNum = getKenNum(ken)
        shiNum = getShiNum(ken, shi)
        Return h(kenNum, shiNum).hokuiDo
    End Function

    Public Function getTokeiHokui(ByVal ken As String, ByVal shi As String) As String
        Dim kenNum As Integer, shiNum As Integer
        kenNum = getKenNum(ken)
        shiNum = getShiNum(ken, shi)
        Return h(kenNum, shiNum).tokeiHokui
    End Function

    ''' <summary>
    ''' Scans all 48 without stopping, so the last match wins; an unknown name gives 0.
    ''' </summary>
    Public Function getKenNum(ByVal ken As String) As Integer
        Dim i, ir As Integer
        Dim trimken As String
        trimken = ken.Trim
        For i = 1 To 48
            If h(i, 0).ken = trimken Then
                ir = i
            End If
        Next
        Return ir
    End Function

    ''' <summary>
    ''' The row count stored in row 0 bounds the search; Str pads it with a space that Val ignores.
    ''' An unknown shi gives 0, so the get functions then return row 0, the ken's first record.
    ''' </summary>
    Public Function getShiNum(ByVal ken As String, ByVal shi As String) As Integer
        Dim i, kenNum, ir As Integer
        Dim trimshi As String
        trimshi = shi.Trim
        kenNum = getKenNum(ken)
        For i = 1 To CInt(Val(Location(kenNum, 0).shi))
            If h(kenNum, i).shi = trimshi Then
                ir = i
            End If
        Next
        Return ir
    End Function

    ''' <summary>
    ''' Shallow copy: the clone shares the h array, and the structures inside it, with the original.
    ''' </summary>
    Public Function Clone() As Locations
        Return MemberwiseClone()
    End Function


    ''' <summary>
    ''' Reads one header field, then records of six fields: number, ken, shi, yubin, then the
    ''' N-labelled value and the E-labelled value.
    ''' </summary>
    Public Sub New()
        Dim strLines() As String, strLine() As String
        Dim tokei, hokui As Double
        Dim tokeiD, hokuiD, tokeiM, hokuiM As Integer
        Dim tokeiS, hokuiS As Single
        Dim iLine As Integer, ifno As Integer
        Dim intKenNumOld, intKenNumNew, iShi As Integer
        Dim strKenNum, ken, shi, yubin, strFileName, tokeiDo, hokuiDo As String
        Dim tokeiE, hokuiN, tokeiHokui As String


        strFileName = ""
        strKenNum = ""
        ken = ""
        shi = ""
        yubin = ""
        tokeiDo = ""
        hokuiDo = ""
        intKenNumNew = 0
        intKenNumOld = 0
        iShi = 0
        tokeiD = 0
        tokeiM = 0
        tokeiS = 0.0
        hokuiD = 0
        hokuiM = 0
        hokuiS = 0.0
        tokei = 0.0
        hokui = 0.0
        tokeiE = ""
        hokuiN = ""
        tokeiHokui = ""

        Try
            ifno = FreeFile()
            FileOpen(ifno, "data\SHICHOSON.DAT", OpenMode.Input)
            Input(ifno, strFileName)
            While Not EOF(ifno)
                Input(ifno, strKenNum)
                Input(ifno, ken)
                Input(ifno, shi)
                Input(ifno, yubin)
                Input(ifno, hokuiDo)
                Input(ifno, tokeiDo)

                intKenNumNew = CInt(Val(strKenNum))
                ' Records must arrive grouped by number. A new number stores the previous ken's
                ' row count into that ken's row 0 and restarts at row 0. Numbers 1, 1, 1, 2 fill
                ' h(1,0) to h(1,2), set h(1,0).shi to " 2" and start h(2,0).
                If intKenNumNew = intKenNumOld Then
                    iShi = iShi + 1
                Else
                    h(intKenNumOld, 0).shi = Str(iShi)
                    iShi = 0
                End If

                h(intKenNumNew, iShi).ken = ken
                h(intKenNumNew, iShi).shi = shi
                h(intKenNumNew, iShi).yubin = yubin
                tokei = Val(tokeiDo)
                hokui = Val(hokuiDo)
                h(intKenNumNew, iShi).tokeiDo = tokei
                h(intKenNumNew, iShi).hokuiDo = hokui
                tokeiD = Int(tokei)
                hokuiD = Int(hokui)
                ' Floors give whole degrees and minutes, and seconds are cut, not rounded, to
                ' tenths. For example, 35.6875 gives 35, 41 and 15, stored as N35°41′15″.
                tokeiM = Int((tokei - tokeiD) * 60)
                hokuiM = Int((hokui - hokuiD) * 60)
                tokeiS = Int(((tokei - tokeiD) * 60 - tokeiM) * 60 * 10) / 10
                hokuiS = Int(((hokui - hokuiD) * 60 - hokuiM) * 60 * 10) / 10
                tokeiE = "E" & tokeiD.ToString & "°" & tokeiM.ToString & "′" & tokeiS.ToString & "″"
                hokuiN = "N" & hokuiD.ToString & "°" & hokuiM.ToString & "′" & hokuiS.ToString & "″"
                tokeiHokui = tokeiE & hokuiN
                h(intKenNumNew, iShi).tokeiHokui = tokeiHokui
                intKenNumOld = intKenNumNew
            End While
            ' The loop never sees a number change after the last record, so that ken's count is
            ' written here.
            h(intKenNumNew, 0).shi = Str(iShi)
            FileClose(ifno)
        Catch e As Exception
            FileClose(ifno)
            strLines = My.Resources.SHICHOSON.Split(vbCr)
            For iLine = 1 To strLines.GetUpperBound(0)
                strLine = strLines(iLine).Split(",")
                strKenNum = strLine(0)
                ken = strLine(1)
                shi = strLine(2)
                yubin = strLine(3)
                hokuiDo = strLine(4)
                tokeiDo = strLine(5)

                intKenNumNew = CInt(Val(strKenNum))
                If intKenNumNew = intKenNumOld Then
                    iShi = iShi + 1
                Else
                    h(intKenNumOld, 0).shi = Str(iShi)
                    iShi = 0
                End If

                h(intKenNumNew, iShi).ken = ken
                h(intKenNumNew, iShi).shi = shi
                h(intKenNumNew, iShi).yubin = yubin
                tokei = Val(tokeiDo)
                hokui = Val(hokuiDo)
                h(intKenNumNew, iShi).tokeiDo = tokei
                h(intKenNumNew, iShi).hokuiDo = hokui
                tokeiD = Int(tokei)
                hokuiD = Int(hokui)
                tokeiM = Int((tokei - tokeiD) * 60)
                hokuiM = Int((hokui - hokuiD) * 60)
                tokeiS = Int(((tokei - tokeiD) * 60 - tokeiM) * 60 * 10) / 10
                hokuiS = Int(((hokui - hokuiD) * 60 - hokuiM) * 60 * 10) / 10
                tokeiE = "E" & tokeiD.ToString & "°" & tokeiM.ToString & "′" & tokeiS.ToString & "″"
                hokuiN = "N" & hokuiD.ToString & "°" & hokuiM.ToString & "′" & hokuiS.ToString & "″"
                tokeiHokui = tokeiE & hokuiN
                h(intKenNumNew, iShi).tokeiHokui = tokeiHokui
                intKenNumOld = intKenNumNew
            Next
            h(intKenNumNew, 0).shi = Str(iShi)
        End Try
    End Sub
End Class
