Imports System.Globalization
Imports System.IO

''' <summary>
''' Indatalagret: varje värde under (parameter, i, j), sparat som text oberoende av språkinställning.
''' Indatafilen är en rad per värde: parameter, i, j och värde åtskilda av tab.
''' </summary>
Public Class clsInputParam
    ''' <summary>
    ''' Sorting makes SparaFil write lines in a fixed order: by parameter name, then by i and j as
    ''' text, so "10" comes before "2".
    ''' </summary>
    Private m_varden As New SortedDictionary(Of String, String)

    Private Function Nyckel(ByVal param As enumInPar, ByVal i As Integer, ByVal j As Integer) As String
        ' The key is exactly the first three tab-separated fields of a file line, so SparaFil
        ' writes key, tab, value, and LasFil rebuilds the same key from the split fields.
        Return param.ToString() & vbTab & i & vbTab & j
    End Function

    Private Function Hamta(ByVal param As enumInPar, ByVal i As Integer, ByVal j As Integer) As String
        Dim s As String = Nothing
        ' An absent key leaves s as Nothing, which the getters below treat as missing.
        m_varden.TryGetValue(Nyckel(param, i, j), s)
        Return s
    End Function

    Public Function GetIndataParamSingle(ByVal param As enumInPar, ByVal i As Integer, ByVal j As Integer) As Single
        Dim s As String = Hamta(param, i, j)
        ' A missing value reads as 0. A stored text that is not a number throws from Parse.
        Return If(s Is Nothing, 0, Single.Parse(s, CultureInfo.InvariantCulture))
    End Function

    Public Function GetIndataParamInteger(ByVal param As enumInPar, ByVal i As Integer, ByVal j As Integer) As Integer
        Dim s As String = Hamta(param, i, j)
        Return If(s Is Nothing, 0, Integer.Parse(s, CultureInfo.InvariantCulture))
    End Function

    Public Function GetIndataParamText(ByVal param As enumInPar, ByVal i As Integer, ByVal j As Integer) As String
        Return Hamta(param, i, j)
    End Function

    Public Sub SetIndataParamSingle(ByVal param As enumInPar, ByVal value As Single, ByVal i As Integer, ByVal j As Integer)
        ' "R" with invariant culture gives text that parses back to the same Single, with a point
        ' as decimal sign whatever the language setting.
        m_varden(Nyckel(param, i, j)) = value.ToString("R", CultureInfo.InvariantCulture)
    End Sub

    Public Sub SetIndataParamInteger(ByVal param As enumInPar, ByVal value As Integer, ByVal i As Integer, ByVal j As Integer)
        m_varden(Nyckel(param, i, j)) = value.ToString(CultureInfo.InvariantCulture)
    End Sub

    Public Sub SetIndataParamText(ByVal param As enumInPar, ByVal value As String, ByVal i As Integer, ByVal j As Integer)
        m_varden(Nyckel(param, i, j)) = value
    End Sub

    Public Sub SparaFil(ByVal fil As String)
        Using w As New StreamWriter(fil)
            For Each kv In m_varden
                w.WriteLine(kv.Key & vbTab & kv.Value)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Ersätter lagret med filens värden. Parameternamn som inte finns ger ett fel.
    ''' </summary>
    Public Sub LasFil(ByVal fil As String)
        Dim varden As New SortedDictionary(Of String, String)
        For Each rad As String In File.ReadAllLines(fil)
            If rad.Trim() = "" Then Continue For
            ' At most four fields, so a tab inside a text value stays in the value. A line break
            ' in a value would still split it into two lines.
            Dim f() As String = rad.Split(New Char() {ControlChars.Tab}, 4)
            ' An unknown parameter name makes Enum.Parse throw. A non-numeric i or j makes CInt
            ' throw, and a line with fewer than three fields fails on indexing.
            Dim param As enumInPar = CType([Enum].Parse(GetType(enumInPar), f(0)), enumInPar)
            ' A line with no fourth field stores an empty text, not Nothing, so it is no longer
            ' read as missing.
            varden(Nyckel(param, CInt(f(1)), CInt(f(2)))) = If(f.Length > 3, f(3), "")
        Next
        ' Values are collected in a new dictionary and swapped in only at the end, so a failure
        ' partway through leaves the previous values unchanged.
        m_varden = varden
    End Sub
End Class
