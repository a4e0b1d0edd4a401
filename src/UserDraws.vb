''' <summary>
''' Records the kinds of user drawing actions as a stack in slots 1 to 100, so currentItem gives the
''' most recent kind.
''' </summary>
Public Class UserDraws
    Public Enum enmItems
        line
        text
        chuji
        square
    End Enum

    Private items(100) As enmItems
    Private intItemsNum As Integer
    Public ReadOnly Property currentItem() As enmItems
        Get
            Return items(intItemsNum)
        End Get
    End Property
    Public Sub add(ByVal item As enmItems)
        intItemsNum += 1
        ' Past 100 entries, each new one overwrites slot 100.
        If intItemsNum > 100 Then intItemsNum = 100
        items(intItemsNum) = item
    End Sub

    Public Sub undo()
        intItemsNum -= 1
        If intItemsNum < 0 Then intItemsNum = 0
    End Sub
    Public Sub clearAll()
        intItemsNum = 0
    End Sub


End Class
