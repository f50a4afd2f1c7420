''' <summary>
''' Programmets enda objekt: indatalagret, rapporten, konstruktionen och huvudfönstret.
''' </summary>
Public Class clsSynolorApp
    Public InputParam As New clsInputParam
    Public Doc As New clsDoc
    Public Construction As New clsEc711
    Public frm As frmHuvud
End Class
