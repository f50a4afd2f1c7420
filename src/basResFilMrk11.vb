Module basResFilMrk11
    Public Sub ResFilMrk11(ByVal iLkb As Integer, ByVal NSTR As Integer, ByRef T() As Single, ByRef M() As Single, ByRef MB As Single,
                           ByRef HRB As Single, ByRef VRB As Single, ByRef Y As Single, ByRef J As Single, ByVal mode As String)
    End Sub
End Module
