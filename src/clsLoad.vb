Public Class clsLoad
    Public forcelist As New clsForceFile
    Public DefaultComb As New List(Of Integer) From {2, 3, 4}
    Sub New()
        clsForceFile_bas.List.Clear()
        clsForceFile_bas.List.Add(New clsForce)
    End Sub
    Public Sub getIndataParam()
    End Sub
    Public Sub SetIndataParam()
    End Sub
    Public Function Modifierad_SetIndataParam() As Boolean
        Return False
    End Function
End Class
