' Testerna delar programobjektet synolorApp och får därför inte köras parallellt.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class tstStart
    <Fact>
    Public Sub Startar()
        basSynolorApp.Skapa()
        Assert.Equal(5.0F, synolorApp.Construction.L3.num)
    End Sub
End Class
