Public Class clsLoadComb
    Public desc As String
    Private m_faktor As clsFlyttal
    Sub New(ByVal beskrivning As String, ByVal faktor As Single)
        desc = beskrivning
        m_faktor = New clsFlyttal(0, 2, "0.00", faktor)
    End Sub
    Public Function exist(ByVal loadType As clsLoadType.enumStandard) As Boolean
        Return True
    End Function
    Public Function LoadFaktors(ByVal loadType As clsLoadType.enumStandard) As clsFlyttal
        Return m_faktor
    End Function
End Class
