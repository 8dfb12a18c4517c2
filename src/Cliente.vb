''' <summary>
''' Data class whose four properties map to same-named table columns.
''' </summary>
Public Class Cliente

    Public Property ClienteId As Integer

    Public Property Nome As String

    Public Property Email As String

    Public Property Idade As Integer
End Class
