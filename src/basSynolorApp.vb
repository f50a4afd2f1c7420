''' <summary>
''' Programmets start.
''' </summary>
Public Module basSynolorApp
    Public synolorApp As clsSynolorApp

    ''' <summary>
    ''' Skapar programobjektet och räknar standardvingen.
    ''' </summary>
    Public Sub Skapa()
        synolorApp = New clsSynolorApp
        synolorApp.Construction.Init()
    End Sub

    Public Sub Main()
        Application.EnableVisualStyles()
        Skapa()
        synolorApp.frm = New frmHuvud
        Application.Run(synolorApp.frm)
    End Sub
End Module
