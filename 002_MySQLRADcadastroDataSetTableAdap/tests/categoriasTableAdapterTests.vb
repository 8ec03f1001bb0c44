''' <summary>
''' categoriasTableAdapter as a caller uses it, against the MariaDB database that its setting names.
''' </summary>
Public Class categoriasTableAdapterTests

    <Fact>
    Public Sub GetDataFillAndTheByValuesCommandsReadAndChangeOneRow()
        Guarda("Bebidas", "Limpeza")
        Dim adapter As New categoriasTableAdapter
        Dim tabela As New cadastroDataSet.categoriasDataTable
        ' Fill returns the number of rows Guarda stored.
        Assert.Equal(2, adapter.Fill(tabela))
        Assert.Equal(1, adapter.Insert("Frios"))
        ' The id comes from the table filled before Insert, which does not hold Frios.
        Dim bebidas As UInteger = Id(tabela, "Bebidas")
        ' The original name Limpeza does not match the Bebidas row, so nothing changes.
        Assert.Equal(0, adapter.Update("Sucos", bebidas, "Limpeza"))
        Assert.Equal(1, adapter.Update("Sucos", bebidas, "Bebidas"))
        Assert.Equal(1, adapter.Delete(Id(tabela, "Limpeza"), "Limpeza"))
        Assert.Equal({"Frios", "Sucos"}, Linhas(adapter.GetData()))
        ' A null name, whether new or original, throws ArgumentNullException and is never sent to
        ' the database.
        Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert(Nothing))
        Assert.Throws(Of ArgumentNullException)(Function() adapter.Update(Nothing, bebidas, "Sucos"))
        Assert.Throws(Of ArgumentNullException)(Function() adapter.Delete(bebidas, Nothing))
    End Sub

    <Fact>
    Public Sub UpdateOfATableSavesAddedChangedAndDeletedRows()
        Guarda("Bebidas", "Limpeza")
        Dim adapter As New categoriasTableAdapter
        Dim tabela As cadastroDataSet.categoriasDataTable = adapter.GetData()
        ' Nothing for the key lets AutoIncrement fill it locally.
        tabela.Rows.Add(Nothing, "Frios")
        tabela.Select("nome = 'Bebidas'")(0)("nome") = "Sucos"
        tabela.Select("nome = 'Limpeza'")(0).Delete()
        ' 3 counts the added, the changed and the deleted row.
        Assert.Equal(3, adapter.Update(tabela))
        Assert.Equal({"Frios", "Sucos"}, Linhas(adapter.GetData()))
    End Sub

End Class
