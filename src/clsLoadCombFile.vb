Public Class clsLoadCombFile
    Public Shared list As New List(Of clsLoadComb) From {
        New clsLoadComb("SLS-K", 1), New clsLoadComb("SLS-F", 0.75),
        New clsLoadComb("SLS-QP", 0), New clsLoadComb("ULS", 1.35)}
    Public Shared Function OMLKB(ByVal J As Integer) As Boolean
        Return J >= 1 And J <= list.Count
    End Function
    Public Shared Sub Report()
    End Sub
End Class
