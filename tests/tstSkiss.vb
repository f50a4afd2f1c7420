''' <summary>
''' Skissen: vridningar, skärning och huvudbildens ritobjekt.
''' </summary>
Public Class tstSkiss
    <Fact>
    Public Sub VridningOchSkarning()
        Dim trn As New clsTrnKrd
        Dim x As Single = 1, z As Single = 0
        Dim spara As String = "x"
        trn.TrnMatGrad(90)
        trn.fTrnKrdLG(x, z)
        Assert.Equal(0, x, 5) : Assert.Equal(1, z, 5)
        x = 2 : z = 3
        trn.TrnMatGrad(30)
        trn.fTrnKrdLG(x, z)
        trn.fTrnKrdGL(x, z)
        Assert.Equal(2, x, 5) : Assert.Equal(3, z, 5)
        ' y = x genom origo korsar x = 2 i (2, 2); parallella linjer lämnar punkten orörd
        trn.Skar(0, 0, 1, 1, 2, 0, 2, 5, x, z, spara)
        Assert.Equal(2, x, 5) : Assert.Equal(2, z, 5) : Assert.Equal("", spara)
        trn.Skar(0, 0, 1, 1, 0, 1, 1, 2, x, z, spara)
        Assert.Equal(2, x, 5) : Assert.NotEqual("", spara)
    End Sub

    <Fact>
    Public Sub HuvudbildensObjekt()
        Dim objekt As New List(Of clsDrawObject)
        basSynolorApp.Skapa()
        With synolorApp.Construction
            .Graphics.Diagram = enumGraphics.ePaintMain
            .Graphics.Create(800, 600, objekt)
            Assert.Equal(12, objekt.Count)
            ' L2-måttet under vyn, skrivet som indatarutorna skriver talet
            Assert.Equal(Format(4.5, "0.00"), objekt(1).MattText)
            .Rak.Value = True
            .Graphics.Create(800, 600, objekt)
            Assert.Equal(9, objekt.Count)
        End With
    End Sub
End Class
