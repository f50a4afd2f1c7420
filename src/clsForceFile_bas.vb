''' <summary>
''' Kraftlistan, gemensam för programmet, och dess del av rapporten.
''' </summary>
Public Class clsForceFile_bas
    ''' <summary>
    ''' Shared, so every instance works on the same list, and Delete and ReportVinge see changes
    ''' made through any instance.
    ''' </summary>
    Public Shared List As New List(Of clsForce)

    Public Sub Delete(ByVal index As Integer)
        List.RemoveAt(index)
    End Sub

    ''' <summary>
    ''' Skriver lasterna i rapporten, en rad per kraft med de värden dess typ använder.
    ''' </summary>
    Public Sub ReportVinge()
        ' The first line ends with "@", so AddWrite writes it in bold without the "@". The column
        ' headings line up with the Tn columns used for each row below.
        Dim bp() As String = {"Laster.......................................................@",
                              " Nr  Typ            Lasttyp   Vänster    Höger  Enhet   Start   Längd",
                              "                                                            m       m"}
        With synolorApp.Doc
            .AddRows(2)
            .AddText(bp(0))
            .AddRows(1)
            .AddText(bp(1))
            .AddText(bp(2))
            For i As Integer = 0 To List.Count - 1
                Dim frc As clsForce = List(i)
                ' Tn moves to column n, counting from 1. The row holds the number at column 1,
                ' type name from 6, load type from 21 and left value from 31.
                Dim f As New List(Of String) From {"I3", "T6", "A", "T21", "A", "T31", "F7.1"}
                Dim v As New List(Of Object) From {i + 1, frc.Typer.text, frc.LoadType.Text, frc.Vanster.num}
                ' Format and value are added together, since AddWrite ends the row at the first
                ' descriptor without a value. For example, a Jamtutbredd load gets no Hoger, Start
                ' or Utbredning, so the unit at column 49 ends its row.
                If frc.omHoger Then
                    f.AddRange({"T40", "F7.1"})
                    v.Add(frc.Hoger.num)
                End If
                f.AddRange({"T49", "A"})
                v.Add(Enhet(frc))
                If frc.omStart Then
                    f.AddRange({"T56", "F6.2"})
                    v.Add(frc.Start.num)
                End If
                If frc.omUtbredning Then
                    f.AddRange({"T64", "F6.2"})
                    v.Add(frc.Utbredning.num)
                End If
                .AddWrite(f.ToArray(), v.ToArray())
            Next
        End With
    End Sub

    ' Punktkraften är en kraft per m vinge, de utbredda lasterna ett tryck.
    Private Function Enhet(ByVal frc As clsForce) As String
        ' Punktmoment and Punktkraft are per metre of wing; Jamtutbredd and Trapets fall to Case
        ' Else as pressures.
        Select Case frc.Typ
            Case clsForce_bas.enumForceType.Punktkraft
                Return "kN/m"
            Case clsForce_bas.enumForceType.Punktmoment
                Return "kNm/m"
            Case Else
                Return "kN/m²"
        End Select
    End Function
End Class
