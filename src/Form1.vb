''' <summary>
''' A form with three buttons that all show their result in the single grid dgvResultado, so each
''' click replaces whatever the previous one displayed. One button builds five fixed Cliente
''' objects, converts them to a DataTable through Conversor, and binds that table to the grid.
''' Another builds a four-row Contatos table, converts it to a list of Contato through Conversor,
''' and binds the list. Each handler refills its field before converting, because the fields are
''' Nothing until then. Conversion errors are caught and shown in a message box.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Filled only by criarLista, and a new list replaces it on every btnDataTable click.
    ''' </summary>
    Dim ClientesLista As List(Of Cliente)

    ''' <summary>
    ''' Filled only by criarTabela, which builds a fresh table on every btnList click.
    ''' </summary>
    Dim ContatosDataTable As DataTable

    Private Sub criarLista()
        ' criando a lista 

        ClientesLista = New List(Of Cliente) From {New Cliente With {.ClienteId = 100, .Nome = "Silveira", .Email = "silveira@mail.example", .Idade = 45},
                                                    New Cliente With {.ClienteId = 200, .Nome = "Roberto", .Email = "roberto@mail.example", .Idade = 19},
                                                    New Cliente With {.ClienteId = 300, .Nome = "Helena", .Email = "helena@mail.example", .Idade = 18},
                                                    New Cliente With {.ClienteId = 400, .Nome = "Carla", .Email = "carla@mail.example", .Idade = 23},
                                                    New Cliente With {.ClienteId = 500, .Nome = "Teresa", .Email = "teresa@mail.example", .Idade = 35}}
    End Sub

    Private Sub criarTabela()
        ' Criando uma DataTable 
        ContatosDataTable = New DataTable("Contatos")

        ' Criando etapas para preencher a ContatosDataTable
        ' Adicionar colunas  

        Dim colunaContatosId As DataColumn = New DataColumn()
        With colunaContatosId
            ' Only this column is typed; columns created from just a name default to String, so
            ' Endereco, Cidade and Cep hold text.
            .DataType = GetType(Integer)
            .ColumnName = "ContatoId"
        End With

        ContatosDataTable.Columns.Add(colunaContatosId)
        ContatosDataTable.Columns.Add(New DataColumn("Nome"))
        ContatosDataTable.Columns.Add(New DataColumn("Endereco"))
        ContatosDataTable.Columns.Add(New DataColumn("Cidade"))
        ContatosDataTable.Columns.Add(New DataColumn("Cep"))

        ' preencher as linhas 
        ContatosDataTable.Rows.Add(10, "Silveira", "Rua das Flores, 100", "Brasilia", "78900-500")
        ' Every row uses ContatoId 10; the table has no key or unique constraint, so the repeats
        ' are accepted.
        ContatosDataTable.Rows.Add(10, "Helena", "Rua Central, 12", "Lins", "17560-500")
        ContatosDataTable.Rows.Add(10, "Roberto", "Av. Principal, 509", "Santos", "11900-300")
        ContatosDataTable.Rows.Add(10, "Silveira", "Rua Nova, 980", "Bauru", "13900-520")

    End Sub


    Private Sub btnDataTable_Click(sender As Object, e As EventArgs) Handles btnDataTable.Click
        criarLista()
        Try
            ' Any exception from the conversion is caught below and shown as "Erro : " plus its
            ' message.
            Dim clientesDTable As DataTable = Conversor.ConverterListParaDataTable(Of Cliente)(ClientesLista)
            dgvResultado.DataSource = clientesDTable

        Catch ex As Exception
            MessageBox.Show("Erro : " + ex.Message)
        End Try
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        criarTabela()

        Try
            Dim lista As IList(Of Contato) = Conversor.ConverteDataTableParaLista(Of Contato)(ContatosDataTable)
            ' Binding the list replaces the grid's previous source, such as the table from
            ' btnDataTable.
            dgvResultado.DataSource = lista

        Catch ex As Exception
            MessageBox.Show("Erro :" + ex.Message)
        End Try
    End Sub


    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
