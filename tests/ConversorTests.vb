''' <summary>
''' Tests both Conversor functions at their edges: cell values that do not fit their property, empty
''' cells, absent columns, and nullable properties turned into columns.
''' </summary>
Public Class ConversorTests

    Private Class Pedido
        Public Property Quantidade As Integer?
    End Class

    <Fact>
    Public Sub AValueThatDoesNotFitItsPropertyThrows()
        Dim tabela As New DataTable()
        ' A column added without a type holds strings, so "dez" reaches SetValue as text for the
        ' Integer ContatoId, and reflection rejects it.
        tabela.Columns.Add("ContatoId")
        tabela.Rows.Add("dez")
        Assert.ThrowsAny(Of ArgumentException)(Sub() Conversor.ConverteDataTableParaLista(Of Contato)(tabela))
    End Sub

    <Fact>
    Public Sub AnEmptyCellOrAMissingColumnLeavesThePropertyEmpty()
        Dim tabela As New DataTable()
        tabela.Columns.Add("Nome")
        ' DBNull becomes Nothing for Nome, while ContatoId has no column and keeps its default 0.
        tabela.Rows.Add(DBNull.Value)
        Dim contato = Conversor.ConverteDataTableParaLista(Of Contato)(tabela).Single()
        Assert.Null(contato.Nome)
        Assert.Equal(0, contato.ContatoId)
    End Sub

    <Fact>
    Public Sub ANullablePropertyGivesAColumnOfItsValueType()
        Dim tabela = Conversor.ConverterListParaDataTable(Of Pedido)({New Pedido With {.Quantidade = 3}, New Pedido()})
        Assert.Equal(GetType(Integer), tabela.Columns("Quantidade").DataType)
        Assert.Equal(3, tabela.Rows(0)("Quantidade"))
        ' The second Pedido's Nothing is stored as DBNull.
        Assert.True(IsDBNull(tabela.Rows(1)("Quantidade")))
    End Sub
End Class
