' Testerna delar programobjektet synolorApp och får därför inte köras parallellt.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class tstStart
    ''' <summary>
    ''' Indataföljden från menyn: Grunddata, Geometri, tillbaka till Grunddata, Geometri där L3
    ''' ändras, Krafter som stänger följden; ändringen räknas om.
    ''' </summary>
    <Fact>
    Public Sub IndataFoljdenFramOchTillbaka()
        basSynolorApp.Skapa()
        synolorApp.frm = New frmHuvud
        Dim besokta As New List(Of String)
        Dim bakat As Boolean = False
        ' KorIndata blocks in modal dialogs, but a Windows Forms timer still ticks on the UI
        ' thread during a modal loop, so the ticks drive each dialog.
        Dim klocka As New Timer With {.Interval = 50}
        AddHandler klocka.Tick,
            Sub()
                Dim dlg As Form = Nothing
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso f.Modal Then dlg = f
                Next
                ' Between two dialogs no modal form is visible, and the tick waits for the next
                ' one.
                If dlg Is Nothing Then Exit Sub
                Dim ok As Button = dlg.Controls("OKButton")
                besokta.Add(dlg.Text & ":" & ok.Text)
                ' bakat makes the back button run only on the first Geometri visit, which gives
                ' the five visits expected below.
                If TypeOf dlg Is dlgGeometri And Not bakat Then
                    bakat = True
                    CType(dlg.Controls("btnBacka"), Button).PerformClick()
                    Exit Sub
                End If
                If TypeOf dlg Is dlgGeometri Then
                    Dim l3 As TextBox = dlg.Controls.Find("edtL3", True)(0)
                    l3.Text = "6"
                    ' ValidateChildren commits the typed 6 to L3, as a focus change would, before
                    ' OK is pressed.
                    dlg.ValidateChildren()
                End If
                ok.PerformClick()
            End Sub
        klocka.Start()
        synolorApp.frm.KorIndata(0)
        klocka.Stop()

        Assert.Equal(New String() {"Grunddata:&Nästa >", "Geometri:&Nästa >", "Grunddata:&Nästa >",
                                   "Geometri:&Nästa >", "Krafter:&Stäng"}, besokta.ToArray())
        Assert.Equal(6.0F, synolorApp.Construction.L3.num)
        ' The CheckModifierad call at the end of KorIndata has written the new L3 to the input
        ' store.
        Assert.Equal(6.0F, synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_l, 1, 0))
    End Sub
End Class
