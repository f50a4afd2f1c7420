''' <summary>
''' Grunden för skissen: fyller en lista med ritobjekt för ett fönster eller en utskriven sida.
''' </summary>
Public Class clsGraphics_bas
    Public pageNumber As Integer    'sidan som skrivs ut, satt av utskriften

    ''' <summary>
    ''' Fyller drawObjects för ett område xwindow gånger zwindow pixlar. Grunden ritar inget.
    ''' </summary>
    Public Overridable Sub Create(xwindow As Integer, zwindow As Integer, drawObjects As List(Of clsDrawObject), Optional clipboard As Boolean = False)
        drawObjects.Clear()
    End Sub

    ''' <summary>
    ''' False när området är för litet att rita i.
    ''' </summary>
    Public Function Valid(xwindow As Integer, zwindow As Integer) As Boolean
        Return xwindow > 50 AndAlso zwindow > 50
    End Function
End Class
