''' <summary>
''' Lasterna: kraftlistan från dlgKrafter fram till BerMrk11, och valet av lastkombinationer.
''' </summary>
Public Class tstLaster

    ' Dialogens kontroller är Friend; de hämtas med namn och anropas sent bundet.
    Private Function Kontroll(ByVal dlg As Form, ByVal namn As String) As Object
        Return dlg.Controls.Find(namn, True)(0)
    End Function

    <Fact>
    Public Sub KraftFranDialogenNarBerakningen()
        basSynolorApp.Skapa()
        synolorApp.frm = New frmHuvud
        Dim T(32), M(32), MB, HRB, VRB, Y, Jsum As Single
        Dim nstr As Integer = synolorApp.Construction.Nstr.num
        ResFilMrk11(1, nstr, T, M, MB, HRB, VRB, Y, Jsum, "LOAD")
        Dim mb0 As Single = MB
        Dim dlg As New dlgKrafter
        dlg.Show()
        Application.DoEvents()

        ' Ny punktkraft 50 kN/m vid 1 m, skriven i rutorna och validerad som vid fokusbyte.
        Kontroll(dlg, "btnNy").PerformClick()
        Kontroll(dlg, "cmbTyp").SelectedIndex = 0
        Assert.True(Kontroll(dlg, "edtStart").Visible)
        Kontroll(dlg, "edtVanster").Text = "50"
        Kontroll(dlg, "edtStart").Text = "1"
        dlg.ValidateChildren(ValidationConstraints.Visible)
        Kontroll(dlg, "OKButton").PerformClick()
        dlg.Dispose()

        ' Kraften står i listan och i lagret, och omräkningen ger ett annat inspänningsmoment.
        Assert.True(synolorApp.Construction.CheckModifierad())
        ResFilMrk11(1, nstr, T, M, MB, HRB, VRB, Y, Jsum, "LOAD")
        Assert.NotEqual(mb0, MB)
        Assert.Equal(2, clsForceFile_bas.List.Count)
        With synolorApp.InputParam
            Assert.Equal(2, .GetIndataParamInteger(enumInPar.eLast_antal, 0, 0))
            Assert.Equal(CInt(clsForce_bas.enumForceType.Punktkraft), .GetIndataParamInteger(enumInPar.eLast_typ, 1, 0))
            Assert.Equal(50.0F, .GetIndataParamSingle(enumInPar.eLast_varde, 1, 0))
            Assert.Equal(1.0F, .GetIndataParamSingle(enumInPar.eLast_varde, 1, 2))
        End With
        Assert.False(synolorApp.Construction.CheckModifierad())
    End Sub

    ''' <summary>
    ''' Utan vald kraft går dialogen att öppna, värderutorna döljs och typvalet gör inget.
    ''' </summary>
    <Fact>
    Public Sub KrafterUtanValdKraft()
        basSynolorApp.Skapa()
        synolorApp.frm = New frmHuvud
        Dim dlg As New dlgKrafter
        dlg.Show()
        Application.DoEvents()
        Assert.True(Kontroll(dlg, "edtVanster").Visible)
        Kontroll(dlg, "btnBorttag").PerformClick()
        Assert.Empty(clsForceFile_bas.List)
        Assert.False(Kontroll(dlg, "edtVanster").Visible)
        Kontroll(dlg, "cmbTyp").SelectedIndex = 0
        dlg.Dispose()

        ' Med tom kraftlista går dialogen att öppna på nytt.
        dlg = New dlgKrafter
        dlg.Show()
        Application.DoEvents()
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' En trapetslast 10 kN/m² från 0.1 m över 0.5 m ger samma moment som 5 punktkrafter om 1 kN/m
    ''' i cellerna 1 till 5.
    ''' </summary>
    <Fact>
    Public Sub TrapetslastSlutarVidSinLangd()
        basSynolorApp.Skapa()
        Dim T(32), M(32), MB, HRB, VRB, Y, Jsum As Single
        Dim nstr As Integer = synolorApp.Construction.Nstr.num
        clsForceFile_bas.List.Clear()
        Dim trapets As New clsForce(clsForce_bas.enumForceType.Trapets)
        trapets.Vanster.num = 10 : trapets.Hoger.num = 10 : trapets.Start.num = 0.1 : trapets.Utbredning.num = 0.5
        clsForceFile_bas.List.Add(trapets)
        synolorApp.Construction.CheckModifierad(True)
        ResFilMrk11(1, nstr, T, M, MB, HRB, VRB, Y, Jsum, "LOAD")
        Dim mbTrapets As Single = MB

        clsForceFile_bas.List.Clear()
        For i As Integer = 1 To 5
            Dim punkt As New clsForce(clsForce_bas.enumForceType.Punktkraft)
            punkt.Vanster.num = 1 : punkt.Start.num = i / 10
            clsForceFile_bas.List.Add(punkt)
        Next
        synolorApp.Construction.CheckModifierad(True)
        ResFilMrk11(1, nstr, T, M, MB, HRB, VRB, Y, Jsum, "LOAD")
        Assert.True(Math.Abs(mbTrapets - MB) < 0.001 * MB, mbTrapets & " <> " & MB)
    End Sub

    <Fact>
    Public Sub LastkombinationerValjs()
        basSynolorApp.Skapa()
        Dim lkb As Func(Of Integer, Boolean) =
            Function(J) clsLoadCombFile.OMLKB(J) Or synolorApp.Construction.Load.DefaultComb.Contains(J)

        ' Utan kraft räknas bara 2, 3 och 4, samma som DefaultLkb skriver ut.
        clsForceFile_bas.List.Clear()
        Assert.True(synolorApp.Construction.CheckModifierad())
        For J As Integer = 1 To 10
            Assert.False(clsLoadCombFile.OMLKB(J))
            Assert.Equal(J >= 2 And J <= 4, lkb(J))
        Next

        ' En överlast finns i alla fyra kombinationerna.
        clsForceFile_bas.List.Add(New clsForce)
        For J As Integer = 1 To 5
            Assert.Equal(J <= 4, clsLoadCombFile.OMLKB(J))
        Next
    End Sub
End Class
