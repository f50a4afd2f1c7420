Imports System.Globalization
Imports System.Linq
Imports System.Threading

Public Class tstRapport

    ''' <summary>
    ''' Joins pages 1 through AntalSidor in page order into one list, so a row can be searched
    ''' without knowing its page.
    ''' </summary>
    Private Shared Function AllaRader(ByVal doc As clsDoc) As List(Of String)
        Dim rader As New List(Of String)
        For s = 1 To doc.AntalSidor
            rader.AddRange(doc.Rader(s))
        Next
        Return rader
    End Function

    <Fact>
    Public Sub RapportStandardvinge()
        basSynolorApp.Skapa()
        synolorApp.Doc = New clsDoc
        ' A new clsDoc is set before report, so the rows come only from this run on the default
        ' wing.
        synolorApp.Construction.report()
        Dim rader As List(Of String) = AllaRader(synolorApp.Doc)

        Assert.Equal("Statik vingmur", synolorApp.Doc.Rader(1)(0))
        Assert.Contains("Jordmaterial.............................................", rader)
        ' The @ that ends heading texts, as in Report, must be removed when a row is stored.
        Assert.DoesNotContain(rader, Function(r) r.Contains("@"))
        Dim ka As String = rader.Find(Function(r) r.StartsWith("Aktiv jordtryck"))
        ' Columns are fixed-width, so the earth pressure factor is read from a set position in its
        ' row.
        Assert.Equal("0.24", ka.Substring(52, 4))
        Dim l3 As String = rader.Find(Function(r) r.StartsWith("Vinglängd från inspänningssnitt"))
        Assert.Equal(" 5.00 m", l3.Substring(59))

        ' Varje utskriven kombination har snittabellen (x = 3.75, 2.50, 1.25 med L3 5 och 4 snitt)
        ' och inspänningssnittet, där ytp = 1.83 m: H1/L2 = 0.2667, R = H3/L3 = 0.4,
        ' 2 + 0.8·0.4/0.6667 = 2.48 och L3·0.2667 + 0.8 + 2 = 4.133 ger 2.48/4 + 1.208.
        For J = 1 To clsLoadCombFile.list.Count
            ' 2, 3 och 4 skrivs alltid, övriga när de är aktiva
            If Not (clsLoadCombFile.OMLKB(J) OrElse (J >= 2 AndAlso J <= 4)) Then Continue For
            Dim nr As String = CStr(J).PadLeft(5)
            Assert.Contains("Resultat snittkraftberäkning " & clsLoadCombFile.list(J - 1).desc & ".", rader)
            For Each x As String In {"3.75", "2.50", "1.25"}
                Assert.Contains(rader, Function(r) r.StartsWith(nr & "        " & x))
            Next
            ' The fixed-width row that starts with the combination number, is 61 characters long
            ' and ends with the centroid height is taken to be the inspänningssnitt row.
            Assert.Contains(rader, Function(r) r.Length = 61 AndAlso r.StartsWith(nr) AndAlso r.EndsWith("    1.83"))
        Next
    End Sub

    ''' <summary>
    ''' H1 0 och H3 0 ger R 0 och plan väg: PARGR1 = 0 och PARGR2 = H2 = 0.8, så
    ''' ytp = 3·0.8·(19·0.8/3 + 20)/(8·(19·0.8/2 + 20)) = 0.272 m.
    ''' </summary>
    <Fact>
    Public Sub TyngdpunktUtanVotOchVaglutning()
        basSynolorApp.Skapa()
        With synolorApp.Construction
            .H1.num = 0 : .H3.num = 0
            .CheckModifierad(True)
        End With
        Dim T(32), M(32), MB, HRB, VRB, Y, J As Single
        ' Combination 2 is used; the centroid depends only on geometry and soil, so any computed
        ' combination gives the same Y.
        ResFilMrk11(2, synolorApp.Construction.Nstr.num, T, M, MB, HRB, VRB, Y, J, "LOAD")
        Assert.Equal(0.272, Y, 3)
    End Sub

    <Fact>
    Public Sub AddWriteBeskrivningar()
        Dim kultur As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' With sv-SE, whose decimal separator is a comma, the expected rows still use a point, so
        ' AddWrite must format independently of the current culture.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("sv-SE")
        Try
            Dim doc As New clsDoc
            ' T5 moves to column 5 and overwrites the placeholder --.-- with F5.2 of 0.2449, which
            ' is " 0.24", giving "Ka   0.24 m".
            doc.AddWrite(New String() {"A", "T5", "F5.2"}, "Ka  --.-- m", 0.2449F)
            ' I5 gives "   42", 3X adds three spaces, F7.3 gives " -1.500", then 1X and the text.
            doc.AddWrite(New String() {"I5", "3X", "F7.3", "1X", "A"}, 42, -1.5, "slut")
            ' 123.45 needs five characters in F4.1, NaN has no digits and 123 does not fit I2, so
            ' each field is filled with asterisks of its width.
            doc.AddWrite(New String() {"F4.1", "1X", "F4.1", "1X", "I2"}, 123.45, Single.NaN, 123)
            doc.AddWrite(New String() {"A"}, "Rubrik@")
            Assert.Equal(New String() {"Ka   0.24 m", "   42    -1.500 slut", "**** **** **", "Rubrik"}, doc.Rader(1))
        Finally
            Thread.CurrentThread.CurrentCulture = kultur
        End Try
    End Sub

    <Fact>
    Public Sub TabellrubrikPaNySida()
        Dim doc As New clsDoc
        doc.AddRub("Titel")
        doc.BeginTable(4)
        For i = 1 To 100
            ' PrintHeading is true at the start of the table and again whenever a new page starts,
            ' so the heading is repeated on each page.
            If doc.PrintHeading(1) Then
                doc.AddRows(1)
                doc.AddText("Nr")
                doc.AddText("--")
            End If
            doc.AddWrite(New String() {"I3"}, i)
        Next
        doc.EndTable()

        Assert.Equal(New String() {"Titel", "", "Nr", "--", "  1"}, doc.Rader(1).Take(5))
        Assert.True(doc.AntalSidor >= 2)
        ' Each later page must begin with the heading and then the number after the last one on
        ' the previous page; ending at 101 shows no row was lost or repeated.
        Dim nasta As Integer = CInt(doc.Rader(1).Last()) + 1
        For s = 2 To doc.AntalSidor
            Assert.Equal(New String() {"Nr", "--", CStr(nasta).PadLeft(3)}, doc.Rader(s).Take(3))
            nasta = CInt(doc.Rader(s).Last()) + 1
        Next
        Assert.Equal(101, nasta)
    End Sub

    <Fact>
    Public Sub ResFilHallerIsarKombinationer()
        Dim T(4), M(4) As Single
        T(1) = 1 : T(4) = 4 : M(1) = 10 : M(4) = 40
        ' Combinations are saved one after the other with different values to show that saving
        ' combination 2 does not overwrite combination 1.
        ResFilMrk11(1, 4, T, M, 100, 200, 300, 400, 500, "SAVE")
        T(1) = 2 : T(4) = 8 : M(1) = 20 : M(4) = 80
        ResFilMrk11(2, 4, T, M, 101, 201, 301, 401, 501, "SAVE")

        For k = 1 To 2
            Dim t1(4), m1(4), mb, hrb, vrb, y, j As Single
            ResFilMrk11(k, 4, t1, m1, mb, hrb, vrb, y, j, "LOAD")
            Assert.Equal(New Single() {0, k, 0, 0, 4 * k}, t1)
            Assert.Equal(New Single() {0, 10 * k, 0, 0, 40 * k}, m1)
            Assert.Equal(New Single() {99 + k, 199 + k, 299 + k, 399 + k, 499 + k}, New Single() {mb, hrb, vrb, y, j})
        Next
    End Sub
End Class
