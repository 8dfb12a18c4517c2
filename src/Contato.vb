''' <summary>
''' Data class whose five properties each match a table column by name.
''' </summary>
Public Class Contato

    Public Property ContatoId As Integer

    Public Property Nome As String

    Public Property Endereco As String

    Public Property Cidade As String

    Public Property Cep As String
End Class
