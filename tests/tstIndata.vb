Imports System.IO

Public Class tstIndata
    ''' <summary>
    ''' Ändrade värden sparas i indatafilen och läses tillbaka i ett nytt programobjekt.
    ''' </summary>
    <Fact>
    Public Sub IndatafilenGerTillbakaVardena()
        basSynolorApp.Skapa()
        With synolorApp.Construction
            ' En ändrad tjocklek ensam räknas som en ändring.
            .T1.num = 0.25
            Assert.True(.CheckModifierad())
            .L3.num = 6
            .FikGiven.Value = True
            .Fik.num = 32
            .Betong.Index = .Betong.items.IndexOf("C35/45")
            .CheckModifierad()
        End With
        Dim fil As String = Path.GetTempFileName()
        synolorApp.InputParam.SparaFil(fil)

        basSynolorApp.Skapa()
        synolorApp.InputParam.LasFil(fil)
        synolorApp.Construction.EfterLasAvIndataFil()
        File.Delete(fil)

        With synolorApp.Construction
            Assert.Equal(6.0F, .L3.num)
            Assert.Equal(0.25F, .T1.num)
            Assert.True(.FikGiven.Value)
            Assert.Equal(32.0F, .Fik.num)
            Assert.Equal("C35/45", .Betong.Desc)
            Assert.Equal(4.5F, .L2.num)
        End With
    End Sub

    ''' <summary>
    ''' Ett värde inom gränserna tas, ett utanför eller en text som inte är ett tal avvisas och
    ''' det gamla värdet står kvar.
    ''' </summary>
    <Fact>
    Public Sub ValidateTarOchAvvisar()
        basSynolorApp.Skapa()
        Dim cancel As Boolean
        With synolorApp.Construction
            Assert.Equal((30.0).ToString("0.0"), .Fik.Validate("30", cancel))
            Assert.False(cancel)
            Assert.Equal(30.0F, .Fik.num)
            Assert.Equal((30.0).ToString("0.0"), .Fik.Validate("75", cancel))
            Assert.True(cancel)
            Assert.Equal(30.0F, .Fik.num)
            .Fik.Validate("tre", cancel)
            Assert.True(cancel)

            .Nstr.Validate("2", cancel)
            Assert.True(cancel)
            Assert.Equal(4, .Nstr.num)
            Assert.Equal("20", .Nstr.Validate("20", cancel))
            Assert.False(cancel)
        End With
    End Sub
End Class
