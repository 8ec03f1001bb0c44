' Helpers for the tests: the rows of categorias and produtos, kept through the table adapters.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Banco

    ''' <summary>
    ''' Empties both tables, then stores these categories.
    ''' </summary>
    Public Sub Guarda(ParamArray categorias As String())
        Dim produtos As New produtosTableAdapter
        Dim tabela As DataTable = produtos.GetData()
        For Each linha As DataRow In tabela.Rows
            linha.Delete()
        Next
        produtos.Update(tabela)
        Dim adapter As New categoriasTableAdapter
        tabela = adapter.GetData()
        For Each linha As DataRow In tabela.Rows
            linha.Delete()
        Next
        adapter.Update(tabela)
        For Each nome As String In categorias
            adapter.Insert(nome)
        Next
    End Sub

    Public Function Linhas(tabela As DataTable) As String()
        Return tabela.Rows.Cast(Of DataRow).Select(Function(linha) String.Join("|", linha.ItemArray.Skip(1))).OrderBy(Function(n) n).ToArray()
    End Function

    Public Function Id(tabela As DataTable, nome As String) As UInteger
        Return CUInt(tabela.Select("nome = '" & nome & "'")(0)(0))
    End Function

End Module
