''' <summary>
''' produtosTableAdapter as a caller uses it, against the MariaDB database that its setting names.
''' </summary>
Public Class produtosTableAdapterTests

    <Fact>
    Public Sub GetDataFillAndTheByValuesCommandsReadAndChangeOneRowWithOrWithoutCategory()
        Guarda("Bebidas")
        ' Guarda empties produtos before categorias and then stores only Bebidas, whose id is read
        ' here.
        Dim bebidas As UInteger = Id(New categoriasTableAdapter().GetData(), "Bebidas")
        Dim adapter As New produtosTableAdapter
        Assert.Equal(1, adapter.Insert("Suco de uva", bebidas))
        ' Nothing for categoriaid stores a product with no category.
        Assert.Equal(1, adapter.Insert("Avulso", Nothing))
        Dim tabela As New cadastroDataSet.produtosDataTable
        Assert.Equal(2, adapter.Fill(tabela))
        ' Linhas skips produtoid and joins nome and categoriaid with "|", so a null category
        ' leaves nothing after the bar, as in "Avulso|".
        Assert.Equal({"Avulso|", "Suco de uva|" & bebidas}, Linhas(tabela))
        Dim suco As UInteger = Id(tabela, "Suco de uva")
        Dim avulso As UInteger = Id(tabela, "Avulso")
        ' The original category must match too: Nothing does not match the Bebidas that the row
        ' holds, so 0 rows change.
        Assert.Equal(0, adapter.Update("Suco de laranja", Nothing, suco, "Suco de uva", Nothing))
        Assert.Equal(1, adapter.Update("Suco de laranja", Nothing, suco, "Suco de uva", bebidas))
        ' Avulso's stored category is null, so an original of Bebidas matches nothing.
        Assert.Equal(0, adapter.Update("Granel", bebidas, avulso, "Avulso", bebidas))
        Assert.Equal(1, adapter.Update("Granel", bebidas, avulso, "Avulso", Nothing))
        Assert.Equal({"Granel|" & bebidas, "Suco de laranja|"}, Linhas(adapter.GetData()))
        ' After the rename the juice has no category, so an original of Bebidas fails and only
        ' Nothing matches.
        Assert.Equal(0, adapter.Delete(suco, "Suco de laranja", bebidas))
        Assert.Equal(1, adapter.Delete(suco, "Suco de laranja", Nothing))
        Assert.Equal(1, adapter.Delete(avulso, "Granel", bebidas))
        Assert.Empty(adapter.GetData().Rows)
        ' A null name is refused as in categorias.
        Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert(Nothing, bebidas))
    End Sub

    <Fact>
    Public Sub UpdateOfATableSavesAddedChangedAndDeletedRows()
        Guarda("Bebidas")
        Dim bebidas As UInteger = Id(New categoriasTableAdapter().GetData(), "Bebidas")
        Dim adapter As New produtosTableAdapter
        adapter.Insert("Suco de uva", bebidas)
        adapter.Insert("Avulso", Nothing)
        Dim tabela As cadastroDataSet.produtosDataTable = adapter.GetData()
        ' Nothing for produtoid lets AutoIncrement fill it; the null category is kept.
        tabela.Rows.Add(Nothing, "Granel", Nothing)
        tabela.Select("nome = 'Avulso'")(0)("categoriaid") = bebidas
        tabela.Select("nome = 'Suco de uva'")(0).Delete()
        ' 3 counts the added Granel, the changed Avulso and the deleted juice.
        Assert.Equal(3, adapter.Update(tabela))
        Assert.Equal({"Avulso|" & bebidas, "Granel|"}, Linhas(adapter.GetData()))
    End Sub

End Class
