Public Module Conversor

    Public Function ConverterListParaDataTable(Of T)(lista As IList(Of T)) As DataTable
        ' uma coluna por propriedade publica de T, uma linha por item
        Dim propriedades = GetType(T).GetProperties()
        Dim tabela As New DataTable(GetType(T).Name)

        For Each propriedade In propriedades
            tabela.Columns.Add(propriedade.Name, If(Nullable.GetUnderlyingType(propriedade.PropertyType), propriedade.PropertyType))
        Next

        For Each item As T In lista
            tabela.Rows.Add(propriedades.Select(Function(p) p.GetValue(item, Nothing)).ToArray())
        Next
        Return tabela
    End Function

    Public Function ConverteDataTableParaLista(Of T As New)(tabela As DataTable) As IList(Of T)
        ' um novo T por linha; cada propriedade recebe o valor da coluna de mesmo nome
        Dim lista As New List(Of T)

        For Each linha As DataRow In tabela.Rows
            Dim item As New T()
            For Each propriedade In GetType(T).GetProperties()
                If tabela.Columns.Contains(propriedade.Name) Then
                    Dim valor As Object = linha(propriedade.Name)
                    propriedade.SetValue(item, If(IsDBNull(valor), Nothing, valor), Nothing)
                End If
            Next
            lista.Add(item)
        Next
        Return lista
    End Function
End Module
