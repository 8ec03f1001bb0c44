''' <summary>
''' Form1's jobs, clicked as a user does, against the database that its setting names.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Fills every field but ClienteID with the values that the Incluir and Alterar tests then
    ''' expect to find stored.
    ''' </summary>
    Private Shared Sub Preenche(tela As TelaDeClientes, nome As String)
        tela.Escreve("NomeTextBox", nome)
        tela.Escreve("EnderecoTextBox", "Rua Tres, 30")
        tela.Escreve("CidadeTextBox", "Santos")
        tela.Escreve("EstadoTextBox", "SP")
        tela.Escreve("CepTextBox", "11010-100")
        tela.Escreve("TelefoneTextBox", "13 3222-1111")
        tela.Escreve("EmailTextBox", "carla@exemplo.com.br")
        ' sexoTextBox takes text; another test writes "M" here to make the save fail.
        tela.Escreve("sexoTextBox", "False")
        tela.Controle(Of DateTimePicker)("NascimentoDateTimePicker").Value = New Date(1975, 3, 8)
    End Sub

    ''' <summary>
    ''' Sorting makes the result independent of list order; texto turns each item into the text the
    ''' list shows.
    ''' </summary>
    Private Shared Function Nomes(itens As IEnumerable(Of Object), texto As Func(Of Object, String)) As String()
        Return itens.Select(texto).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub OpeningShowsHowManyCustomersAreStored()
        Guarda("Ana Souza", "Luana Lima", "Bruno Costa")
        Using tela As New TelaDeClientes
            ' The label counts the rows that Guarda left.
            Assert.Equal("Clientes Cadastrados: 3", tela.Texto("lblNumeroRegistros"))
        End Using
    End Sub

    <Fact>
    Public Sub SearchListsEveryNameHoldingTheTextInAnyCaseAndWantsTwoCharacters()
        Guarda("Ana Souza", "Luana Lima", "Bruno Costa")
        Using tela As New TelaDeClientes
            ' " a " has three characters but still gets the error, so the count is made after the
            ' spaces are trimmed.
            tela.Escreve("txtProcuraClientePorNome", " a ")
            tela.Clica("btnProcuraClientePorNome")
            Assert.Equal("Informe o nome do cliente com no mínimo 2 caracteres...", tela.Erro("txtProcuraClientePorNome"))
            ' "AN" in capitals finds Ana Souza and Luana Lima, and the error set before is
            ' cleared.
            tela.Escreve("txtProcuraClientePorNome", "AN")
            tela.Clica("btnProcuraClientePorNome")
            Dim lista As ListBox = tela.Controle(Of ListBox)("lstbClientes")
            Assert.Equal({"Ana Souza", "Luana Lima"}, Nomes(lista.Items.Cast(Of Object), AddressOf lista.GetItemText))
            Assert.Equal("", tela.Erro("txtProcuraClientePorNome"))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACustomerFillsTheTenFields()
        Guarda("Bruno Costa", "Ana Souza")
        Using tela As New TelaDeClientes
            ' An empty result means choosing a customer shows no message box.
            Assert.Empty(tela.Escolhe("Ana Souza"))
            ' These are the values Guarda writes for every customer; sexo True shows as "True".
            Assert.Equal({Cliente("Ana Souza")("clienteID").ToString(), "Ana Souza", "Rua Um, 10", "Campinas", "SP", "13010-000", "19 3333-4444", "cliente@exemplo.com.br", "True"},
                         {"ClienteIDTextBox", "NomeTextBox", "EnderecoTextBox", "CidadeTextBox", "EstadoTextBox", "CepTextBox", "TelefoneTextBox", "EmailTextBox", "sexoTextBox"}.Select(AddressOf tela.Texto).ToArray())
            ' Only the date part is compared.
            Assert.Equal(New Date(1980, 5, 20), tela.Controle(Of DateTimePicker)("NascimentoDateTimePicker").Value.Date)
        End Using
    End Sub

    <Fact>
    Public Sub IncluirThenSalvarStoresTheNewCustomer()
        Guarda("Ana Souza")
        Using tela As New TelaDeClientes
            ' The first click shows no message and turns the button into Salvar; the second click
            ' saves.
            Assert.Empty(tela.Clica("btnIncluir"))
            Assert.Equal("Salvar", tela.Texto("btnIncluir"))
            Preenche(tela, "Carla Dias")
            Assert.Equal({"Cliente incluido com sucesso."}, tela.Clica("btnIncluir"))
            Assert.Equal("Incluir", tela.Texto("btnIncluir"))
        End Using
        Dim carla As DataRow = Cliente("Carla Dias")
        ' Skip(2) leaves out clienteID and nome; the name is already checked by finding the row.
        Assert.Equal(New Object() {"Rua Tres, 30", "Santos", "SP", "11010-100", "13 3222-1111", "carla@exemplo.com.br", False, New Date(1975, 3, 8)},
                     carla.ItemArray.Skip(2).ToArray())
    End Sub

    <Fact>
    Public Sub SalvarStoresNothingWhenARequiredFieldIsEmptyOrSexoIsNotABit()
        ' With no names, Guarda leaves Clientes empty.
        Guarda()
        Using tela As New TelaDeClientes
            tela.Clica("btnIncluir")
            Preenche(tela, "Carla Dias")
            tela.Escreve("CidadeTextBox", "")
            ' An empty cidade is refused before anything is written.
            Assert.Equal({"Dados incompletos."}, tela.Clica("btnIncluir"))
            tela.Clica("btnIncluir")
            Preenche(tela, "Carla Dias")
            tela.Escreve("sexoTextBox", "M")
            ' "M" reaches the database, whose conversion to bit refuses it; StartsWith allows more
            ' text after the message.
            Assert.StartsWith("Conversion failed when converting the nvarchar value 'M' to data type bit.", tela.Clica("btnIncluir").Single())
            ' After a failed save the form stays in Salvar mode with the customer list disabled.
            Assert.Equal("Salvar", tela.Texto("btnIncluir"))
            Assert.False(tela.Controle(Of ListBox)("lstbClientes").Enabled)
        End Using
        ' Neither attempt stored a row.
        Assert.Empty(Clientes().Rows)
    End Sub

    <Fact>
    Public Sub AlterarWritesTheFieldsIntoTheChosenCustomerOnly()
        Guarda("Ana Souza", "Bruno Costa")
        Using tela As New TelaDeClientes
            ' Without a chosen customer, Alterar only shows this message.
            Assert.Equal({"Selecione um cliente para alterar."}, tela.Clica("btnAlterar"))
            tela.Escolhe("Ana Souza")
            Preenche(tela, "Ana Souza Lima")
            Assert.Equal({"Cliente alterado com sucesso."}, tela.Clica("btnAlterar"))
        End Using
        Assert.Equal(New Object() {"Rua Tres, 30", "Santos", "SP", "11010-100", "13 3222-1111", "carla@exemplo.com.br", False, New Date(1975, 3, 8)},
                     Cliente("Ana Souza Lima").ItemArray.Skip(2).ToArray())
        ' Bruno keeps the cidade Guarda gave him, so only the chosen row changed.
        Assert.Equal("Campinas", Cliente("Bruno Costa")("cidade"))
    End Sub

    <Fact>
    Public Sub ExcluirRemovesTheChosenCustomerOnlyAfterYes()
        Guarda("Ana Souza", "Bruno Costa")
        Using tela As New TelaDeClientes
            Assert.Empty(tela.Escolhe("Ana Souza"))
            ' The confirmation names the chosen customer's clienteID.
            Dim pergunta As String = "Confirma a exclusão do cliente de codigo igual a " & Cliente("Ana Souza")("clienteID").ToString()
            ' Answering "No" keeps both rows.
            Assert.Equal({pergunta}, tela.Clica("btnExcluir", "No"))
            Assert.Equal(2, Clientes().Rows.Count)
            ' Answering "Yes" deletes the row and shows a second message.
            Assert.Equal({pergunta, "Cliente excluído com sucesso."}, tela.Clica("btnExcluir", "Yes"))
        End Using
        Assert.Equal({"Bruno Costa"}, Nomes(Clientes().Rows.Cast(Of Object), Function(linha) CStr(CType(linha, DataRow)("nome"))))
    End Sub

    <Fact>
    Public Sub SairClosesTheWindowOnlyAfterYes()
        Guarda()
        Using tela As New TelaDeClientes
            ' Answering "No" leaves the window open.
            Assert.Equal({"Deseja encerrar a aplicação ? "}, tela.Clica("btnSair", "No"))
            Assert.True(tela.Form.Visible)
            tela.Clica("btnSair", "Yes")
            ' Answering "Yes" closes and disposes the form.
            Assert.True(tela.Form.IsDisposed)
        End Using
    End Sub

End Class
