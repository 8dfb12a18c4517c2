''' <summary>
''' Drives Form1 through its buttons and reads the resulting grid, checking column names in order,
''' the count of real rows and sample cells, plus a launch check of the built program.
''' </summary>
Public Class Form1Tests

    Private Shared Function Clicar(form As Form1, botao As String) As DataGridView
        ' The grid is looked up before the click, so the lookup never runs on a form the click has
        ' just closed; Find searches nested controls and indexing (0) throws if the name is
        ' absent.
        Dim grade = CType(form.Controls.Find("dgvResultado", True)(0), DataGridView)
        CType(form.Controls.Find(botao, True)(0), Button).PerformClick()
        Return grade
    End Function

    Private Shared Function Colunas(grade As DataGridView) As String()
        Return grade.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray()
    End Function

    Private Shared Function Linhas(grade As DataGridView) As Integer
        ' Skips the blank placeholder row a grid shows when users may add rows.
        Return grade.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
    End Function

    <Fact>
    Public Sub TheStartedProgramStaysUpWithItsWindow()
        ' The assembly path is quoted so a path with spaces stays one argument to mono.
        Dim programa = Process.Start(New ProcessStartInfo("mono", """" & GetType(Form1).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            ' WaitForExit returns False if the process is still running after 5000 ms, which is
            ' the passing case.
            Assert.False(programa.WaitForExit(5000), "the program ended at once")
        Finally
            ' Kills the still-running program so the test leaves no window process behind.
            If Not programa.HasExited Then programa.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub SairClosesTheWindow()
        Dim form As New Form1()
        form.Show()
        Clicar(form, "btnSair")
        ' A shown, non-modal form is disposed when closed, so IsDisposed shows the button closed
        ' it.
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ListParaDataTableShowsTheFiveClients()
        Using form As New Form1()
            form.Show()
            Dim grade = Clicar(form, "btnDataTable")
            Assert.Equal({"ClienteId", "Nome", "Email", "Idade"}, Colunas(grade))
            Assert.Equal(5, Linhas(grade))
            Assert.Equal(100, grade.Rows(0).Cells("ClienteId").Value)
            Assert.Equal("Teresa", grade.Rows(4).Cells("Nome").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DataTableParaListShowsTheFourContacts()
        Using form As New Form1()
            form.Show()
            Dim grade = Clicar(form, "btnList")
            Assert.Equal({"ContatoId", "Nome", "Endereco", "Cidade", "Cep"}, Colunas(grade))
            Assert.Equal(4, Linhas(grade))
            Assert.Equal("Helena", grade.Rows(1).Cells("Nome").Value)
            Assert.Equal("17560-500", grade.Rows(1).Cells("Cep").Value)
        End Using
    End Sub
End Class
