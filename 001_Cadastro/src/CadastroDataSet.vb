Option Strict Off
Option Explicit On

'''<summary>
'''The Cadastro database's table Clientes, as ClientesTableAdapter fills and saves it.
'''</summary>
Partial Public Class CadastroDataSet
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "CadastroDataSet"
        ' A new CadastroDataSet always holds one Clientes table, which ClientesTableAdapter's Fill
        ' and Update work on.
        Me.Tables.Add(New ClientesDataTable)
    End Sub

    Public Class ClientesDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Clientes")
            Dim clienteID As Global.System.Data.DataColumn = Me.Columns.Add("clienteID", GetType(Integer))
            clienteID.AutoIncrement = true
            ' With seed and step of -1, rows added locally get the keys -1, -2, -3 … until they
            ' are saved; the table adapter test that adds Carla Dias checks that after Update her
            ' row holds the key the database stored.
            clienteID.AutoIncrementSeed = -1
            clienteID.AutoIncrementStep = -1
            clienteID.AllowDBNull = false
            ' With clienteID as the primary key, adding a second row with a clienteID already in
            ' the table throws a ConstraintException.
            Me.PrimaryKey = New Global.System.Data.DataColumn() {clienteID}
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("endereco", GetType(String))
            Me.Columns.Add("cidade", GetType(String))
            Me.Columns.Add("estado", GetType(String))
            Me.Columns.Add("cep", GetType(String))
            Me.Columns.Add("telefone", GetType(String))
            Me.Columns.Add("email", GetType(String))
            ' sexo is a Boolean, and the form tests expect the text "False" typed into sexoTextBox
            ' to be stored as False.
            Me.Columns.Add("sexo", GetType(Boolean))
            Me.Columns.Add("nascimento", GetType(Date))
        End Sub
    End Class
End Class
