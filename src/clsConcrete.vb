Public Class clsConcrete
    Public items As New List(Of String)
    Public Index As Integer
    Public ReadOnly Property Desc As String
        Get
            Return ""
        End Get
    End Property
    Public ReadOnly Property fck As Integer
        Get
            Return 0
        End Get
    End Property
    Public ReadOnly Property Ecm As Single
        Get
            Return 30000
        End Get
    End Property
    Public Sub GetIndataParam()
    End Sub
    Public Sub SetIndataParam()
    End Sub
    Public Function Modifierad() As Boolean
        Return False
    End Function
End Class
