''' <summary>
''' Huvudfönstret: visar vingmurens skiss och har menyn för indata, indatafil och rapport.
''' </summary>
Public Class frmHuvud
    Private m_objekt As New List(Of clsDrawObject)  'skissens ritobjekt
    Private m_dialoger() As Object                  'Grunddata, Geometri, Krafter i indataföljden
    Private m_plats As Integer                      'den visade dialogens plats i följden
    Private m_sida As Integer                       'sidan som skrivs ut

    Sub New()
        InitializeComponent()
        m_dialoger = New Object() {New dlgGrunddata, New dlgGeometri, New dlgKrafter}
    End Sub

    ''' <summary>
    ''' Ger dialogens knappar texter efter dess plats i följden. En knapp som är Nothing lämnas.
    ''' </summary>
    Public Sub SetOkAndBackaButton(ByVal okButton As Button, ByVal backButton As Button, ByVal other As Button)
        If okButton IsNot Nothing Then okButton.Text = If(m_plats = m_dialoger.Length - 1, "&Stäng", "&Nästa >")
        If backButton IsNot Nothing Then
            backButton.Text = "< &Föregående"
            backButton.Enabled = m_plats > 0
        End If
    End Sub

    ''' <summary>
    ''' Visar dialogerna från den valda och framåt eller bakåt tills följden avslutas, räknar
    ''' sedan om det som ändrats och ritar om skissen.
    ''' </summary>
    Public Sub KorIndata(ByVal forsta As Integer)
        m_plats = forsta
        Do
            Dim dlg As Object = m_dialoger(m_plats)
            dlg.ShowDialog(Me)
            Select Case dlg.Status
                Case enumDialogStatus.eNext
                    If m_plats = m_dialoger.Length - 1 Then Exit Do
                    m_plats += 1
                Case enumDialogStatus.ePrevious
                    m_plats = Math.Max(m_plats - 1, 0)
                Case Else
                    Exit Do
            End Select
        Loop
        synolorApp.Construction.CheckModifierad()
        pnlSkiss.Invalidate()
    End Sub

    Private Sub mnuGrunddata_Click(sender As Object, e As EventArgs) Handles mnuGrunddata.Click
        KorIndata(0)
    End Sub

    Private Sub mnuGeometri_Click(sender As Object, e As EventArgs) Handles mnuGeometri.Click
        KorIndata(1)
    End Sub

    Private Sub mnuKrafter_Click(sender As Object, e As EventArgs) Handles mnuKrafter.Click
        KorIndata(2)
    End Sub

    Private Sub pnlSkiss_Paint(sender As Object, e As PaintEventArgs) Handles pnlSkiss.Paint
        With synolorApp.Construction.Graphics
            .Diagram = enumGraphics.ePaintMain
            .Create(pnlSkiss.ClientSize.Width, pnlSkiss.ClientSize.Height, m_objekt)
        End With
        For Each o As clsDrawObject In m_objekt
            o.Rita(e.Graphics)
        Next
    End Sub

    Private Sub pnlSkiss_Resize(sender As Object, e As EventArgs) Handles pnlSkiss.Resize
        pnlSkiss.Invalidate()
    End Sub

    Private Sub mnuOppna_Click(sender As Object, e As EventArgs) Handles mnuOppna.Click
        If dlgOppna.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Try
            synolorApp.InputParam.LasFil(dlgOppna.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        synolorApp.Construction.EfterLasAvIndataFil()
        Me.Text = "synolor - " & IO.Path.GetFileName(dlgOppna.FileName)
        pnlSkiss.Invalidate()
    End Sub

    Private Sub mnuSpara_Click(sender As Object, e As EventArgs) Handles mnuSpara.Click
        If dlgSpara.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        ' Skriver in det som ändrats sedan senaste omräkningen innan lagret sparas.
        synolorApp.Construction.CheckModifierad()
        synolorApp.InputParam.SparaFil(dlgSpara.FileName)
        Me.Text = "synolor - " & IO.Path.GetFileName(dlgSpara.FileName)
    End Sub

    ''' <summary>
    ''' Räknar och skriver rapporten i ett nytt dokument.
    ''' </summary>
    Private Sub SkrivRapport()
        synolorApp.Construction.CheckModifierad(True)
        synolorApp.Doc = New clsDoc
        synolorApp.Construction.report()
    End Sub

    Private Sub mnuRapport_Click(sender As Object, e As EventArgs) Handles mnuRapport.Click
        SkrivRapport()
        prvRapport.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Skriver ut på standardskrivaren; förhandsgranskningens skrivarknapp skriver inte ut under Mono.
    ''' </summary>
    Private Sub mnuSkrivUt_Click(sender As Object, e As EventArgs) Handles mnuSkrivUt.Click
        SkrivRapport()
        pdRapport.Print()
    End Sub

    Private Sub pdRapport_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles pdRapport.BeginPrint
        m_sida = 0
    End Sub

    ''' <summary>
    ''' Sidan 1 har skissen överst, ovanför texten.
    ''' </summary>
    Private Sub pdRapport_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pdRapport.PrintPage
        m_sida += 1
        If m_sida = 1 Then
            Dim yta As Rectangle = synolorApp.Doc.SkissYta(e.MarginBounds)
            Dim objekt As New List(Of clsDrawObject)
            With synolorApp.Construction.Graphics
                .Diagram = enumGraphics.ePrinter
                .pageNumber = m_sida
                .Create(yta.Width, yta.Height, objekt)
            End With
            Dim tillstand As Drawing2D.GraphicsState = e.Graphics.Save()
            e.Graphics.TranslateTransform(yta.Left, yta.Top)
            e.Graphics.SetClip(New Rectangle(0, 0, yta.Width, yta.Height))
            For Each o As clsDrawObject In objekt
                o.Rita(e.Graphics)
            Next
            e.Graphics.Restore(tillstand)
        End If
        synolorApp.Doc.SkrivSida(e.Graphics, e.MarginBounds, m_sida)
        e.HasMorePages = m_sida < synolorApp.Doc.AntalSidor
    End Sub

    Private Sub mnuAvsluta_Click(sender As Object, e As EventArgs) Handles mnuAvsluta.Click
        Me.Close()
    End Sub
End Class
