Public Class clsDoc
    Public Sub AddRub(ByVal text As String)
    End Sub
    Public Sub AddRows(ByVal n As Integer)
    End Sub
    Public Sub AddText(ByVal text As String)
    End Sub
    Public Sub AddWrite(ByVal formats() As String, ByVal ParamArray values() As Object)
    End Sub
    Public Sub MakeNewPage()
    End Sub
    Public Sub BeginTable(ByVal n As Integer)
    End Sub
    Public Function PrintHeading(ByVal level As Integer) As Boolean
        Return False
    End Function
    Public Sub EndTable()
    End Sub
End Class
