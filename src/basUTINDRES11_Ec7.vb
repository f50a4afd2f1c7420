''' <summary>
''' Writes the input-data section of the wing-wall report: a heading, the soil parameters, the
''' geometry and concrete data, the partial coefficients for earth pressure, and then the load list
''' and load combinations through their own report routines. Each row pairs a fixed text template,
''' whose dashes mark where the number goes, with a format list in Fortran edit-descriptor style (A
''' text, Tn column, Fw.d fixed-point, In integer). Rows that do not apply to the current case are
''' left out rather than printed blank.
''' </summary>
Module basUTINDRES11_Ec7
    ' Modul som skriver indata....

    Public Sub UtIndEc711(ByRef cRak As String,
                           ByRef L2 As Single, ByRef L3 As Single, ByRef lBtgKlass As Integer,
                           ByRef T1 As Single, ByRef T2 As Single, ByRef T3 As Single,
                           ByRef H1 As Single, ByRef H2 As Single, ByRef H3 As Single, ByRef FL As Single,
                           ByRef V1 As Single, ByRef V2 As Single, ByRef VAGLUTN As Single, ByRef SR As Single, ByRef DX As Single, ByRef NSTR As Integer,
                           ByRef fFi As Single, ByRef KA As Single, ByRef K0 As Single, ByRef HW As Single, ByRef GAMMA0 As Single,
                           ByRef GAMMAU As Single, ByRef PKJTR As List(Of Single))

        Dim ENHET As String = Nothing ' Enhetstext
        Dim stext As String = Nothing ' Enhetstext
        Dim vovrk(10) As Single

        ' For cRak "J", SNITTKR sets V2 to V1 and derives H1 from VAGLUTN and L2, so the L2, H1
        ' and V2 rows are skipped in that case.
        Dim bStatik As Boolean = (cRak = "J")
        With synolorApp
            .Doc.AddRub("Statik vingmur")

            ' Each template's dash group sets the field width of its value, and the tab and width
            ' chosen make every number end at column 56; for example, T53 with F4.1 and T51 with
            ' F6.2 both end there.
            Dim bp() As String = {"Jordmaterial.............................................@",
                                  "Friktionsvinkel.............................(fieff) --.-  gr",
                                  "Aktiv jordtryckskoeffecient.......................  -.--     ",
                                  "Vilojordtryckskoeffecient.........................  -.--     ",
                                  "Skiktgräns........................................  -.--   m",
                                  "Effektiv tunghet övre skikt.......................  --.-   kN/m³",
                                  "Effektiv tunghet undre skikt......................  --.-   kN/m³"}

            With synolorApp
                .Doc.AddRows(2)
                ' Section headings use only the A descriptor, so the template text is written as
                ' it stands.
                .Doc.AddWrite(New String() {"A"}, bp(0))
                .Doc.AddRows(1)
                ' A positive friction angle is printed on its own; with fFi zero or less, the
                ' coefficients KA and K0 are printed in its place, so the report shows one form or
                ' the other.
                If fFi > 0 Then
                    .Doc.AddWrite(New String() {"A", "T53", "F4.1"}, bp(1), fFi)
                Else
                    .Doc.AddWrite(New String() {"A", "T53", "F4.2"}, bp(2), KA)
                    .Doc.AddWrite(New String() {"A", "T51", "F6.2"}, bp(3), K0)
                End If
                .Doc.AddWrite(New String() {"A", "T52", "F5.2"}, bp(4), HW)
                .Doc.AddWrite(New String() {"A", "T53", "F4.1"}, bp(5), GAMMA0)
                .Doc.AddWrite(New String() {"A", "T53", "F4.1"}, bp(6), GAMMAU)
            End With

            '------------------------------
            Dim bp1() As String = {"Geometri.....................................................@",
                                   "Vinglängd från stödremsa................................L2 --.-- m",
                                   "Vinglängd från inspänningssnitt.........................L3 --.-- m",
                                   "Vot höjd överkant.......................................H1 --.-- m",
                                   "Vinghöjd vingspets jordtäckt del........................H2 --.-- m",
                                   "Vot höjd underkant......................................H3 --.-- m",
                                   "Fördelningslängd........................................FL --.-- m",
                                   "Hållfasthetsklass betong..................................",
                                   "Vingtjocklek vid vingspets..............................T1 --.-- m",
                                   "Vingtjocklek vid inspänning.............................T2 --.-- m",
                                   "Rambenets tjocklek......................................T3 --.-- m",
                                   "Vinkel mellan ramben och vingmur........................V1 ---.- gon",
                                   "Vinkel mellan ramben och väg............................V2 ---.- gon",
                                   "Väglutning................................................ ---.- %",
                                   "Stödremsebredd..........................................SR --.-- m",
                                   "Antal snitt............................................... --",
                                   "Strimlebredd vid jordtrycksberäkning...................... -.--"}

            With synolorApp
                .Doc.AddRows(2)
                .Doc.AddWrite(New String() {"A"}, bp1(0))

                .Doc.AddRows(1)
                If Not bStatik Then
                    ' Geometry values use T60 with F5.2, which matches the five-character "--.--"
                    ' placeholder.
                    .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(1), L2)
                End If
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(2), L3)
                If Not bStatik Then
                    .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(3), H1)
                End If
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(4), H2)
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(5), H3)
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(6), FL)
                .Doc.AddRows(1)
                ' The concrete class is written as text taken from the construction data.
                .Doc.AddWrite(New String() {"A", "T60", "A"}, bp1(7), .Construction.Betong.Desc)
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(8), T1)
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(9), T2)
                .Doc.AddRows(1)
                .Doc.AddWrite(New String() {"A", "T60", "F5.1"}, bp1(11), V1)
                If Not bStatik Then
                    .Doc.AddWrite(New String() {"A", "T60", "F5.1"}, bp1(12), V2)
                End If
                ' VAGLUTN is held as a fraction and shown as a percentage; for example, 0.025
                ' prints as 2.5.
                .Doc.AddWrite(New String() {"A", "T60", "F5.1"}, bp1(13), VAGLUTN * 100)
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp1(14), SR)
                ' NSTR, the number of sections along L3, is printed as a two-digit integer.
                .Doc.AddWrite(New String() {"A", "T60", "I2"}, bp1(15), NSTR)

            End With

            Dim bp2() As String = {"Partialkoefficienter för jordtryck...........................@",
                                   "Bruksstadie SLS-K......................................... -.--",
                                   "Bruksstadie SLS-F......................................... -.--",
                                   "Bruksstadie SLS-QP........................................ -.--",
                                   "Brottstadie ULS........................................... -.-"}
            With synolorApp
                .Doc.AddRows(2)
                .Doc.AddText(bp2(0))
                .Doc.AddRows(1)
                ' PKJTR is zero-based while the template rows start at 1, so coefficient k goes
                ' with bp2(k + 1). The SLS-K and SLS-F rows appear only when their combination
                ' flag is set, while SLS-QP and ULS are always printed, so the list needs at least
                ' four entries.
                If clsLoadCombFile.OMLKB(1) Then .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp2(1), PKJTR(0))
                If clsLoadCombFile.OMLKB(2) Then .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp2(2), PKJTR(1))
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp2(3), PKJTR(2))
                .Doc.AddWrite(New String() {"A", "T60", "F5.2"}, bp2(4), PKJTR(3))

                ' Ange Last data....
                .Construction.Load.forcelist.ReportVinge()

                ' Ange Lastkombinationer..
                clsLoadCombFile.Report()    ' Skriver lastkombinationerna
            End With
        End With

    End Sub

End Module
