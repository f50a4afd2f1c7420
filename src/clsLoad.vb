''' <summary>
''' Lasterna i indata: kraftlistan, de lastkombinationer som alltid räknas, och krafterna i
''' indatalagret så att indatafilen bär dem.
''' </summary>
Public Class clsLoad
    Public forcelist As New clsForceFile

    ' Räknas även utan krafter; samma som DefaultLkb skriver ut.
    Public DefaultComb As New List(Of Integer) From {2, 3, 4}

    ''' <summary>
    ''' Körs en gång per programobjekt: listan börjar med en överlast, då dlgKrafter_Load läser
    ''' List(0).
    ''' </summary>
    Sub New()
        clsForceFile_bas.List.Clear()
        clsForceFile_bas.List.Add(New clsForce)
    End Sub

    ' Lagret: eLast_antal (0, 0) antalet; per kraft i: eLast_typ (i, 0), eLast_lasttyp (i, 0) och
    ' eLast_varde (i, 0..3) Vanster, Hoger, Start, Utbredning. Alla fyra värden sparas, så att de
    ' finns kvar om typen byts.
    Private Shared Function Varden(ByVal frc As clsForce) As clsFlyttal()
        Return New clsFlyttal() {frc.Vanster, frc.Hoger, frc.Start, frc.Utbredning}
    End Function

    Public Sub getIndataParam()
        With synolorApp.InputParam
            clsForceFile_bas.List.Clear()
            For i As Integer = 0 To .GetIndataParamInteger(enumInPar.eLast_antal, 0, 0) - 1
                Dim frc As New clsForce(CType(.GetIndataParamInteger(enumInPar.eLast_typ, i, 0), clsForce_bas.enumForceType))
                frc.LoadType.Typ = CType(.GetIndataParamInteger(enumInPar.eLast_lasttyp, i, 0), clsLoadType.enumStandard)
                Dim v() As clsFlyttal = Varden(frc)
                For j As Integer = 0 To v.Length - 1
                    v(j).num = .GetIndataParamSingle(enumInPar.eLast_varde, i, j)
                Next
                clsForceFile_bas.List.Add(frc)
            Next
        End With
    End Sub

    Public Sub SetIndataParam()
        With synolorApp.InputParam
            .SetIndataParamInteger(enumInPar.eLast_antal, clsForceFile_bas.List.Count, 0, 0)
            For i As Integer = 0 To clsForceFile_bas.List.Count - 1
                Dim frc As clsForce = clsForceFile_bas.List(i)
                .SetIndataParamInteger(enumInPar.eLast_typ, frc.Typ, i, 0)
                .SetIndataParamInteger(enumInPar.eLast_lasttyp, frc.LoadType.Typ, i, 0)
                Dim v() As clsFlyttal = Varden(frc)
                For j As Integer = 0 To v.Length - 1
                    .SetIndataParamSingle(enumInPar.eLast_varde, v(j).num, i, j)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sant när krafterna skiljer sig från lagret; de skrivs då dit.
    ''' </summary>
    Public Function Modifierad_SetIndataParam() As Boolean
        Dim bRes As Boolean = Modifierad()
        If bRes Then SetIndataParam()
        Return bRes
    End Function

    Private Function Modifierad() As Boolean
        With synolorApp.InputParam
            If .GetIndataParamInteger(enumInPar.eLast_antal, 0, 0) <> clsForceFile_bas.List.Count Then Return True
            For i As Integer = 0 To clsForceFile_bas.List.Count - 1
                Dim frc As clsForce = clsForceFile_bas.List(i)
                If .GetIndataParamInteger(enumInPar.eLast_typ, i, 0) <> frc.Typ Then Return True
                If .GetIndataParamInteger(enumInPar.eLast_lasttyp, i, 0) <> frc.LoadType.Typ Then Return True
                Dim v() As clsFlyttal = Varden(frc)
                For j As Integer = 0 To v.Length - 1
                    If .GetIndataParamSingle(enumInPar.eLast_varde, i, j) <> v(j).num Then Return True
                Next
            Next
        End With
        Return False
    End Function
End Class
