''' <summary>
''' ClientesTableAdapter as a caller uses it, against the database that Cadastro's setting names.
''' </summary>
Public Class ClientesTableAdapterTests

    ''' <summary>
    ''' The names are sorted so that the asserts do not depend on the order the query returns; CStr
    ''' throws on a DBNull nome, so every row must have a name.
    ''' </summary>
    Private Shared Function Nomes(tabela As DataTable) As String()
        Return tabela.Rows.Cast(Of DataRow).Select(Function(linha) CStr(linha("nome"))).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub GetDataAndFillReturnAllRowsAndTheByNomeQueriesTheMatchingOnes()
        Guarda("Ana Souza", "Luana Lima", "Bruno Costa")
        Dim adapter As New ClientesTableAdapter
        Assert.Equal({"Ana Souza", "Bruno Costa", "Luana Lima"}, Nomes(adapter.GetData()))
        Dim tabela As New CadastroDataSet.ClientesDataTable
        Assert.Equal(3, adapter.Fill(tabela))
        ' "%an%" matches Ana Souza and Luana Lima but not Bruno Costa, and "%BRU%" in capitals
        ' still finds Bruno, so the match ignores case.
        Assert.Equal({"Ana Souza", "Luana Lima"}, Nomes(adapter.GetDataByNome("%an%")))
        ' The table still held the three rows from Fill, yet afterwards it holds only Bruno, so
        ' FillBy empties it before filling.
        Assert.Equal(1, adapter.FillBy(tabela, "%BRU%"))
        Assert.Equal({"Bruno Costa"}, Nomes(tabela))
    End Sub

    <Fact>
    Public Sub InsertUpdateAndDeleteByValuesChangeOneRowWhenTheOriginalsMatch()
        Guarda("Bruno Costa")
        Dim adapter As New ClientesTableAdapter
        ' Insert takes the nine columns other than clienteID; Nothing for telefone, email, sexo
        ' and nascimento stores nulls.
        Assert.Equal(1, adapter.Insert("Ana Souza", "Rua Dois, 5", "Santos", "SP", "11010-000", Nothing, Nothing, Nothing, Nothing))
        Dim id As Integer = CInt(Cliente("Ana Souza")("clienteID"))
        ' Update by values takes the nine new values, then the key and the nine originals; the row
        ' changes only when every original equals what is stored, nulls included.
        Assert.Equal(1, adapter.Update("Ana Lima", "Rua Dois, 5", "Santos", "SP", "11010-000", "13 3222-1111", Nothing, False, New Date(1990, 1, 2),
                                       id, "Ana Souza", "Rua Dois, 5", "Santos", "SP", "11010-000", Nothing, Nothing, Nothing, Nothing))
        ' The email passed as Nothing reads back as DBNull.Value.
        Assert.Equal(New Object() {id, "Ana Lima", "Rua Dois, 5", "Santos", "SP", "11010-000", "13 3222-1111", DBNull.Value, False, New Date(1990, 1, 2)},
                     Cliente("Ana Lima").ItemArray)
        ' The originals from before the update no longer match the stored row, so nothing is
        ' deleted and 0 comes back.
        Assert.Equal(0, adapter.Delete(id, "Ana Souza", "Rua Dois, 5", "Santos", "SP", "11010-000", Nothing, Nothing, Nothing, Nothing))
        Assert.Equal(1, adapter.Delete(id, "Ana Lima", "Rua Dois, 5", "Santos", "SP", "11010-000", "13 3222-1111", Nothing, False, New Date(1990, 1, 2)))
        Assert.Equal({"Bruno Costa"}, Nomes(Clientes()))
    End Sub

    <Fact>
    Public Sub UpdateOfATableSavesAddedChangedAndDeletedRowsAndRefusesAStaleRow()
        Guarda("Ana Souza", "Bruno Costa")
        Dim adapter As New ClientesTableAdapter
        Dim tabela As CadastroDataSet.ClientesDataTable = adapter.GetData()
        ' Nothing for clienteID lets the AutoIncrement column give the new row a negative key.
        Dim carla As DataRow = tabela.Rows.Add(Nothing, "Carla Dias", "Rua Tres, 30", "Santos", "SP", "11010-100", Nothing, Nothing, False, New Date(1975, 3, 8))
        tabela.Select("nome = 'Ana Souza'")(0)("cidade") = "Sorocaba"
        tabela.Select("nome = 'Bruno Costa'")(0).Delete()
        ' 3 counts one added, one changed and one deleted row, each saved by its own command.
        Assert.Equal(3, adapter.Update(tabela))
        ' After the insert, the local row holds the key that the database stored, not its negative
        ' one.
        Assert.Equal(Cliente("Carla Dias")("clienteID"), carla("clienteID"))
        Assert.Equal({"Ana Souza", "Carla Dias"}, Nomes(Clientes()))
        Assert.Equal("Sorocaba", Cliente("Ana Souza")("cidade"))

        ' Both copies read Ana's cidade as Sorocaba; once nova saves Campinas, antiga's original
        ' Sorocaba matches no stored row, so its update changes 0 rows and the adapter throws
        ' DBConcurrencyException.
        Dim antiga As CadastroDataSet.ClientesDataTable = adapter.GetData()
        Dim nova As CadastroDataSet.ClientesDataTable = adapter.GetData()
        nova.Select("nome = 'Ana Souza'")(0)("cidade") = "Campinas"
        adapter.Update(nova)
        antiga.Select("nome = 'Ana Souza'")(0)("cidade") = "Jundiai"
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(antiga))
        Assert.Equal("Campinas", Cliente("Ana Souza")("cidade"))
    End Sub

End Class
