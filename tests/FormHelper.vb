Imports System.Reflection
Imports tongari

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts FormMain as the program does and reaches its private members.</summary>
Public Module FormHelper

    ''' <summary>A shown FormMain: its Load has run (lists filled, default settings loaded, chart drawn).</summary>
    Public Function NewForm() As FormMain
        Dim f As New FormMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function CallPrivate(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return o.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(o, args)
    End Function

    Public Function GetField(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Public Sub SetField(ByVal o As Object, ByVal name As String, ByVal value As Object)
        o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(o, value)
    End Sub

    Public Function Tb(ByVal f As FormMain) As TongariBoshi
        Return CType(GetField(f, "myTb"), TongariBoshi)
    End Function

    ''' <summary>Draws the chart into a bitmap of the paper's size, as the picture box does at zoom 1.</summary>
    Public Function Render(ByVal t As TongariBoshi) As Bitmap
        Dim bmp As New Bitmap(CInt(t.zahyo.paperWidth * t.zoom), CInt(t.zahyo.paperHeight * t.zoom))
        Using g As Graphics = Graphics.FromImage(bmp)
            t.draw(g)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Runs action while a timer answers any modal window (message box, input box, dialog) that it
    ''' opens: fill, when given, sets the window's controls first; then the button whose text starts
    ''' with answer is pressed, or the window closed. Returns the texts the closed windows showed.
    ''' </summary>
    Public Function AnswerDialogs(ByVal action As Action, Optional ByVal answer As String = Nothing, Optional ByVal fill As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each w As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If w.Modal Then
                                        seen.Add(w.Text & ":" & String.Join("|", AllTexts(w)) & "|" & CStr(w.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(w))) ' Mono paints a message box text itself
                                        fill?.Invoke(w)
                                        Dim b As Button = AllControls(w).OfType(Of Button).FirstOrDefault(Function(x) answer IsNot Nothing AndAlso x.Text.StartsWith(answer))
                                        If b IsNot Nothing Then b.PerformClick() Else w.Close()
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
        End Try
        Return seen
    End Function

    Private Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Function AllTexts(ByVal c As Control) As IEnumerable(Of String)
        Return AllControls(c).Select(Function(x) x.Text)
    End Function

End Module
