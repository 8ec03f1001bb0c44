Option Strict Off
Option Explicit On

'''<summary>
'''The cadastro database's tables categorias and produtos, as the table adapters fill and save them.
'''</summary>
Partial Public Class cadastroDataSet
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "cadastroDataSet"
        Me.Tables.Add(New categoriasDataTable)
        ' Both tables sit in one dataset, but no DataRelation ties produtos.categoriaid to
        ' categorias here.
        Me.Tables.Add(New produtosDataTable)
    End Sub

    Public Class categoriasDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("categorias")
            ' The key is an unsigned UInteger with the default seed and step, so rows added
            ' locally count upward rather than down as in Clientes.
            Dim categoriaid As Global.System.Data.DataColumn = Me.Columns.Add("categoriaid", GetType(UInteger))
            categoriaid.AutoIncrement = true
            categoriaid.AllowDBNull = false
            Me.PrimaryKey = New Global.System.Data.DataColumn() {categoriaid}
            ' nome may not be null, and the adapter tests show that Insert(Nothing) throws
            ' ArgumentNullException before anything is stored.
            Me.Columns.Add("nome", GetType(String)).AllowDBNull = false
        End Sub
    End Class

    Public Class produtosDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("produtos")
            Dim produtoid As Global.System.Data.DataColumn = Me.Columns.Add("produtoid", GetType(UInteger))
            produtoid.AutoIncrement = true
            produtoid.AllowDBNull = false
            Me.PrimaryKey = New Global.System.Data.DataColumn() {produtoid}
            Me.Columns.Add("nome", GetType(String)).AllowDBNull = false
            ' categoriaid allows null, as for the product "Avulso", which has no category.
            Me.Columns.Add("categoriaid", GetType(UInteger))
        End Sub
    End Class
End Class
