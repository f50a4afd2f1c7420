Public Class clsGraphics_bas
    Public pageNumber As Integer
    Public Overridable Sub Create(xwindow As Integer, zwindow As Integer, drawObjects As List(Of clsDrawObject), Optional clipboard As Boolean = False)
        drawObjects.Clear()
    End Sub
    Public Function Valid(xwindow As Integer, zwindow As Integer) As Boolean
        Return xwindow > 50 And zwindow > 50
    End Function
End Class
