''' <summary>
''' Writes the wing-wall results page. It starts with a legend of the force symbols, then gives two
''' tables for each load combination that is enabled or printed by default: section forces along the
''' wing, and forces at the fixed-end section. LkbtypMrk11 groups the combinations into four blocks,
''' so the outer loop over blocks and the inner loop over combination numbers 1 to 10 fix the print
''' order. DefaultLkb and the combination flags decide which combinations appear.
''' </summary>
Module basUTRESMRK11_Ec7
    ' Modul för att producera resultat från MRK11....

    Public Sub UtResEc711(ByRef NSTR As Integer, ByRef L3 As Single, ByRef Delta As Single)

        ' Nine matches the number of legend lines in vtext, the heading included.
        Dim STOLLE = 9      ' Max antal rader när beteckningar skrivs ut
        Dim MEDx(32), VEDx(32) As Single
        Dim MEd, HEdRb, VEdRB, Povd, yt As Single
        Dim vbn As String

        Dim vtext() As String = {"Beteckningar.............................................@",
                               "Moment fördelat på höjden i aktuellt snitt...........MEd,x",
                               "Tvärkraft fördelat på höjden i aktuellt snitt........VEd,x",
                               "Moment fördelat på fördelningslängd....................MEd",
                               "Tvärkraft i vingmuren fördelat på hela höjden.......VEd,vm",
                               "Tvärkraft i rambenet fördelat på hela höjden........VEd,rb",
                               "Horisontalkraft i rambenet fördelat på hela höjden..HEd,rb",
                               "Hela vilojordtrycket på vingen........................Povd",
                               "Povd,s tyngdpunkt över uk vinge........................yt"}

        Dim vText1() As String = {"Snittkrafter i snitt.....................................@",
                                "Lastkomb      x      MEd,x     VEd,x     ",
                                "   nr         m      kNm/m     kN/m      ",
                                "Inspänningningssnittet ( vm=vingmur, rb= ramben ).........@",
                                "Lastkomb.     MEd   VEd,vm   VEd,rb   HEd,rb     Povd   ytp",
                                "   nr       kNm/m     kN/m     kN/m     kN/m     kN       m",
                                "Deformation vingspets med EI=0.6*Ec*Ic........... -----  mm"}

        ' Skriv Beteckningarna
        synolorApp.Doc.MakeNewPage()  ' Ny resultatsida

        For i = 0 To STOLLE - 1
            If i = 1 Then synolorApp.Doc.AddRows(1) ' Tom rad efter "Beteckningar"
            synolorApp.Doc.AddText(vtext(i))
        Next

        synolorApp.Doc.AddRows(2)


        ' Läs vingmurskrafterna
        For i = 1 To 4  ' 4 Block
            For J = 1 To 10
                ' Combinations 1, 2 and 3 form blocks 1 to 3, and all of 4 to 10 fall in block 4.
                ' A combination prints when its flag is set or when it is 2, 3 or 4.
                If LkbtypMrk11(J) = i And (clsLoadCombFile.OMLKB(J) Or DefaultLkb(J)) Then
                    ' Combination descriptions are zero-based in the list, hence J − 1.
                    vbn = "Resultat snittkraftberäkning " & clsLoadCombFile.list(J - 1).desc & ".@"
                    synolorApp.Doc.AddText(vbn)

                    ' Skriv vingmursmomenten i snitten .....(rad 1-NSTR-1)
                    synolorApp.Doc.BeginTable(5)
                    ResFilMrk11(J, NSTR, VEDx, MEDx, MEd, HEdRb, VEdRB, yt, Povd, "LOAD")
                    ' Rows run from m = 1 to NSTR − 1 with x = (NSTR − m)·L3/NSTR; for example,
                    ' NSTR = 4 and L3 = 6 give x = 4.5, 3.0 and 1.5. The last section is reported
                    ' in the fixed-end table instead.
                    For m = 1 To NSTR - 1
                        If synolorApp.Doc.PrintHeading(1) Then   ' Rubrik vid tabellens början
                            synolorApp.Doc.AddRows(1)
                            synolorApp.Doc.AddText(vText1(0))
                            synolorApp.Doc.AddText(vText1(1))
                            synolorApp.Doc.AddText(vText1(2))
                        End If
                        synolorApp.Doc.AddWrite(New String() {"I5", "5X", "F7.2", "F9.1", "F9.1"}, J, (NSTR - m) * L3 / NSTR, MEDx(m), VEDx(m))
                    Next
                    synolorApp.Doc.EndTable()

                    ' Skriv krafter i inspänningssnittet
                    synolorApp.Doc.BeginTable(5)
                    ResFilMrk11(J, NSTR, VEDx, MEDx, MEd, HEdRb, VEdRB, yt, Povd, "LOAD")
                    If synolorApp.Doc.PrintHeading(1) Then  ' Rubrik vid tabellens början
                        synolorApp.Doc.AddRows(1)
                        synolorApp.Doc.AddText(vText1(3))
                        synolorApp.Doc.AddText(vText1(4))
                        synolorApp.Doc.AddText(vText1(5))
                    End If
                    ' VEDx(NSTR), the shear at the last section, is printed here as the wing-wall
                    ' shear VEd,vm.
                    synolorApp.Doc.AddWrite(New String() {"I5", "3X", "F9.1", "F9.1", "F9.1", "F9.1", "F9.1", "F8.2"}, J, MEd, VEDx(NSTR), VEdRB, HEdRb, Povd, yt)

                    ' Deformation i block 2, skrivs ut i mm
                    If i = 2 Then
                        synolorApp.Doc.AddRows(1)
                        ' Delta is multiplied by 1000 so that it prints in millimetres.
                        synolorApp.Doc.AddWrite(New String() {"A", "T51", "F5.1"}, vText1(6), Delta * 1000)
                    End If
                    synolorApp.Doc.EndTable()
                    synolorApp.Doc.AddRows(2)
                End If
            Next
        Next
    End Sub
    ' Bestäm om en ursprunglig Lastkombination tillhör ett visst block (gr 1, 2, 3, 4 )
    Public Function LkbtypMrk11(ByRef iLkb As Integer) As Integer
        ' For example, 7 returns 4 and 2 returns 2, while zero or negative numbers are returned
        ' unchanged.
        If iLkb > 3 Then Return 4
        Return iLkb
    End Function
    ' Bestäm om en ursprunglig lastkombination ska skrivas ut som standard
    Public Function DefaultLkb(ByRef iLkb As Integer) As Boolean
        Return (iLkb = 2 Or iLkb = 3 Or iLkb = 4)
    End Function
End Module
