''' <summary>
''' En lastkombination: beskrivning och faktor per belastningstyp den innehåller.
''' </summary>
Public Class clsLoadComb
    Public desc As String
    ''' <summary>
    ''' Only the surcharge type gets a factor, so exist is true for eSurcharge alone and OMLKB and
    ''' Report see one type per combination.
    ''' </summary>
    Private m_faktorer As New Dictionary(Of clsLoadType.enumStandard, clsFlyttal)

    Sub New(ByVal beskrivning As String, ByVal surchargeFaktor As Single)
        desc = beskrivning
        m_faktorer.Add(clsLoadType.enumStandard.eSurcharge, New clsFlyttal(0, 2, "0.00", surchargeFaktor))
    End Sub

    Public Function exist(ByVal loadType As clsLoadType.enumStandard) As Boolean
        Return m_faktorer.ContainsKey(loadType)
    End Function

    ''' <summary>
    ''' A type missing from the dictionary throws KeyNotFoundException, so callers check exist
    ''' first, as Report does.
    ''' </summary>
    Public Function LoadFaktors(ByVal loadType As clsLoadType.enumStandard) As clsFlyttal
        Return m_faktorer(loadType)
    End Function
End Class
