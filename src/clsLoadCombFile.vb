''' <summary>
''' Lastkombinationerna i den ordning Calc ger jordtrycksfaktorerna: 1 SLS-K, 2 SLS-F, 3 SLS-QP,
''' 4 ULS.
''' </summary>
Public Class clsLoadCombFile
    ' Överlastens faktorer enligt EN 1990 för trafiklast på väg (LM1 boggi, tabell A2.1 och A2.4(B)):
    ' karakteristisk ψ = 1.0, frekvent ψ1 = 0.75, kvasipermanent ψ2 = 0, brott γQ = 1.35.
    Public Shared list As New List(Of clsLoadComb) From {
        New clsLoadComb("lastkombination 1, SLS karakteristisk", 1.0),
        New clsLoadComb("lastkombination 2, SLS frekvent", 0.75),
        New clsLoadComb("lastkombination 3, SLS kvasipermanent", 0),
        New clsLoadComb("lastkombination 4, ULS", 1.35)}

    ''' <summary>
    ''' Sant när kombination J (från 1) finns och innehåller belastningstypen hos minst en kraft,
    ''' samma regel som BerMrk11 använder.
    ''' </summary>
    Public Shared Function OMLKB(ByVal J As Integer) As Boolean
        If J < 1 Or J > list.Count Then Return False
        For Each frc As clsForce In clsForceFile_bas.List
            If list(J - 1).exist(frc.LoadType.Typ) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Skriver kombinationerna med faktorn för varje belastningstyp de innehåller.
    ''' </summary>
    Public Shared Sub Report()
        Dim bp() As String = {"Lastkombinationer............................................@",
                              "  Kombination                            Lasttyp   Faktor"}
        Dim lt As New clsLoadType
        With synolorApp.Doc
            .AddRows(2)
            .AddText(bp(0))
            .AddRows(1)
            .AddText(bp(1))
            For Each lc As clsLoadComb In list
                For Each typ As clsLoadType.enumStandard In [Enum].GetValues(GetType(clsLoadType.enumStandard))
                    If lc.exist(typ) Then
                        lt.Typ = typ
                        .AddWrite(New String() {"2X", "A", "T42", "A", "T52", "F6.2"}, lc.desc, lt.Text, lc.LoadFaktors(typ).num)
                    End If
                Next
            Next
        End With
    End Sub
End Class
