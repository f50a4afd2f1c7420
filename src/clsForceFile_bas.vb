Public Class clsForceFile_bas
    Public Shared List As New List(Of clsForce)
    Public Sub Delete(ByVal index As Integer)
        List.RemoveAt(index)
    End Sub
    Public Sub ReportVinge()
    End Sub
End Class
