' How the table adapters are used: fills both tables, adds a category and a product in it, renames
' the product and deletes it, printing what it reads back each time.
Module Exemplo

    Sub Main()
        Dim categorias As New categoriasTableAdapter
        Dim produtos As New produtosTableAdapter

        categorias.Insert("Bebidas")
        Dim bebidas As New cadastroDataSet.categoriasDataTable
        categorias.Fill(bebidas)
        Dim categoriaid As UInteger = CUInt(bebidas.Select("nome = 'Bebidas'", "categoriaid DESC")(0)("categoriaid"))
        produtos.Insert("Suco de uva", categoriaid)
        Mostra("Incluídos:", bebidas, produtos.GetData())

        Dim suco As DataRow = produtos.GetData().Select("nome = 'Suco de uva'", "produtoid DESC")(0)
        produtos.Update("Suco de laranja", categoriaid, CUInt(suco("produtoid")), "Suco de uva", categoriaid)
        Mostra("Renomeado:", categorias.GetData(), produtos.GetData())

        Dim lista As cadastroDataSet.produtosDataTable = produtos.GetData()
        lista.Select("produtoid = " & suco("produtoid").ToString())(0).Delete()
        produtos.Update(lista)
        Mostra("Excluído:", categorias.GetData(), produtos.GetData())
    End Sub

    Private Sub Mostra(titulo As String, ParamArray tabelas As DataTable())
        Console.WriteLine(titulo)
        For Each tabela As DataTable In tabelas
            For Each linha As DataRow In tabela.Rows
                Console.WriteLine("  " & tabela.TableName & ": " & String.Join(", ", linha.ItemArray))
            Next
        Next
    End Sub

End Module
