' Helpers for the tests: the rows of categorias and produtos, kept through the table adapters.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Banco

    ''' <summary>
    ''' Empties both tables, then stores these categories.
    ''' </summary>
    Public Sub Guarda(ParamArray categorias As String())
        Dim produtos As New produtosTableAdapter
        produtos.Update(Apagadas(produtos.GetData()))
        Dim adapter As New categoriasTableAdapter
        adapter.Update(Apagadas(adapter.GetData()))
        For Each nome As String In categorias
            adapter.Insert(nome)
        Next
    End Sub

    Private Function Apagadas(Of T As DataTable)(tabela As T) As T
        For Each linha As DataRow In tabela.Rows
            linha.Delete()
        Next
        Return tabela
    End Function

    Public Function Linhas(tabela As DataTable) As String()
        Return tabela.Rows.Cast(Of DataRow).Select(Function(linha) String.Join("|", linha.ItemArray.Skip(1))).OrderBy(Function(n) n).ToArray()
    End Function

    Public Function Id(tabela As DataTable, nome As String) As UInteger
        Return CUInt(tabela.Select("nome = '" & nome & "'")(0)(0))
    End Function

End Module
