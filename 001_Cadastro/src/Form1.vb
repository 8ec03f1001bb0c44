' Runs a customer register form over the Clientes table, opening a fresh SqlConnection from
' My.Settings.CadastroConnectionString for each operation and closing it in Finally. On load a
' count query fills a label. A name search fills the list box through a typed table adapter, and
' selecting an entry reads that row into the edit fields with a data reader. Include, alter and
' delete all take their values from those fields and their key from the list's SelectedValue.
' Include works as a two-click mode that is tracked only by the button's caption.
Option Explicit On
Public Class Form1

    Private Sub btnProcuraClientePorNome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcuraClientePorNome.Click

        ' The trimmed length must be at least two, so " a " fails. The search itself uses the
        ' untrimmed text.
        If txtProcuraClientePorNome.Text.Trim.Length > 1 Then
            'deleta a mensagem de erro
            ErrorProvider1.SetError(txtProcuraClientePorNome, "")

            'executa o método preenche
            Dim clientesAdapter As New CadastroDataSetTableAdapters.ClientesTableAdapter
            ' The percent signs are SQL wildcards around the typed text, so "ana" is sent as
            ' "%ana%" and any name containing it can match.
            lstbClientes.DataSource = clientesAdapter.GetDataByNome("%" & txtProcuraClientePorNome.Text & "%")
            lstbClientes.DisplayMember = "nome"
            ' With ValueMember set, SelectedValue yields the clienteID that loading, altering and
            ' deleting all use as their key.
            lstbClientes.ValueMember = "clienteID"
            lstbClientes.Refresh()

        Else
            ErrorProvider1.SetError(txtProcuraClientePorNome, "Informe o nome do cliente com no mínimo 2 caracteres...")
        End If
    End Sub
    ''' <summary>
    ''' Reads at most one row by key into the edit fields. If no row exists, the fields keep their
    ''' previous contents. Any error is shown in a message box, and the connection is always closed.
    ''' </summary>
    Private Sub carregaClientes(ByVal clienteID As Integer)
        Dim conStr As String
        Dim sql As String

        conStr = My.Settings.CadastroConnectionString.ToString()
        ' clienteID is an Integer, so concatenation always produces a numeric literal, for example
        ' 42 gives "... Where clienteID = 42".
        sql = "Select * from Clientes Where clienteID = " & clienteID
        Dim connection As New SqlClient.SqlConnection(conStr)
        Dim command As New SqlClient.SqlCommand(sql, connection)


        Try
            connection.Open()
            Dim objDataReader As SqlClient.SqlDataReader
            objDataReader = command.ExecuteReader
            If objDataReader.HasRows Then
                ' Only the first row is read, since clienteID identifies a single customer.
                objDataReader.Read()
                'apresenta os dados
                ClienteIDTextBox.Text = objDataReader("clienteID").ToString
                NomeTextBox.Text = objDataReader("nome").ToString
                EnderecoTextBox.Text = objDataReader("endereco").ToString
                CidadeTextBox.Text = objDataReader("cidade").ToString
                EstadoTextBox.Text = objDataReader("estado").ToString
                CepTextBox.Text = objDataReader("cep").ToString
                TelefoneTextBox.Text = objDataReader("telefone").ToString
                EmailTextBox.Text = objDataReader("email").ToString
                sexoTextBox.Text = objDataReader("sexo").ToString
                ' This is assigned directly rather than through ToString. A NULL nascimento fails
                ' the conversion and lands in the Catch, with the text boxes above already filled.
                NascimentoDateTimePicker.Value = objDataReader("nascimento")
            End If
        Catch ex As Exception
            MsgBox("Erro ao obter dados dos clientes. Erro : " & ex.Message)
        Finally
            connection.Close()
        End Try

    End Sub

    Private Sub lstbClientes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbClientes.SelectedIndexChanged
        'carrega os dados do cliente
        'usa como key o clienteID
        If lstbClientes.SelectedValue IsNot Nothing AndAlso lstbClientes.SelectedValue.ToString() <> "System.Data.DataRowView" Then
            ' CType converts the key to Integer for the query in carregaClientes.
            carregaClientes(CType(lstbClientes.SelectedValue, Integer))
        End If


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'calcula o numero de registros
        calculaNumeroRegistros()
    End Sub
    ''' <summary>
    ''' Shows the table's row count, which ExecuteScalar returns as the first column of the single
    ''' result row.
    ''' </summary>
    Private Sub calculaNumeroRegistros()
        Dim conStr As String
        Dim sql As String

        conStr = My.Settings.CadastroConnectionString.ToString()
        sql = "Select Count(*) From Clientes"
        Dim connection As New SqlClient.SqlConnection(conStr)
        Dim command As New SqlClient.SqlCommand(sql, connection)
        connection.Open()
        Try
            lblNumeroRegistros.Text = "Clientes Cadastrados: " & command.ExecuteScalar().ToString
        Catch ex As Exception
            MsgBox("Erro ao calcular numero de registros. Erro : " & ex.Message)
        Finally
            connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The button caption is the mode flag. "Incluir" means a first click that starts entry, and
    ''' "Salvar" means a second click that inserts.
    ''' </summary>
    Private Sub btnIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluir.Click
        Dim sbSql As String
        sbSql = ""
        Dim conStr As String
        conStr = My.Settings.CadastroConnectionString.ToString()
        If btnIncluir.Text = "Incluir" Then
            btnIncluir.Text = "Salvar"
            ' The list is disabled during entry so that a selection cannot reload a customer over
            ' the fields being typed.
            lstbClientes.Enabled = False
            ' Clears every text field on the form, including nested containers, so the new record
            ' starts empty.
            limpaControles(Me)
            NomeTextBox.Focus()

        Else
            'Atributos
            If btnIncluir.Text = "Salvar" Then
                ' Only the five fields checked by valida are required. Telefone, email and sexo
                ' may be empty.
                If valida() = True Then
                    sbSql = "INSERT INTO Clientes (nome, endereco, cidade, estado, cep, telefone, email, sexo, nascimento) VALUES(" & _
                    "@nome," & _
                    "@endereco," & _
                    "@cidade," & _
                    "@estado," & _
                    "@cep," & _
                    "@telefone," & _
                    "@email," & _
                    "@sexo," & _
                    "@nascimento)"
                    Dim connection As New SqlClient.SqlConnection(conStr)
                    Dim command As New SqlClient.SqlCommand(sbSql, connection)
                    ' Values travel as named parameters instead of being pasted into the SQL text.
                    command.Parameters.AddWithValue("@nome", NomeTextBox.Text)
                    command.Parameters.AddWithValue("@endereco", EnderecoTextBox.Text)
                    command.Parameters.AddWithValue("@cidade", CidadeTextBox.Text)
                    command.Parameters.AddWithValue("@estado", EstadoTextBox.Text)
                    command.Parameters.AddWithValue("@cep", CepTextBox.Text)
                    command.Parameters.AddWithValue("@telefone", TelefoneTextBox.Text)
                    command.Parameters.AddWithValue("@email", EmailTextBox.Text)
                    command.Parameters.AddWithValue("@sexo", sexoTextBox.Text)
                    ' The picker's formatted Text string is sent, not its DateTime Value.
                    command.Parameters.AddWithValue("@nascimento", NascimentoDateTimePicker.Text)
                    Try
                        connection.Open()
                        command.ExecuteNonQuery()
                        MsgBox("Cliente incluido com sucesso.")
                        ' Normal mode is restored only after a successful insert. On an error the
                        ' form stays in "Salvar" with the list disabled, so the user can correct
                        ' the data and click again.
                        btnIncluir.Text = "Incluir"
                        lstbClientes.Enabled = True
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        connection.Close()
                    End Try
                Else
                    ' Incomplete data ends entry mode without inserting. The typed values stay in
                    ' the fields.
                    MsgBox("Dados incompletos.")
                    lstbClientes.Enabled = True
                    btnIncluir.Text = "Incluir"
                End If
            End If
        End If
    End Sub

    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        ' SelectedIndex is -1 when nothing is selected, for example before any search has filled
        ' the list.
        If lstbClientes.SelectedIndex <> -1 Then
            Dim sbSql As String
            sbSql = ""
            Dim conStr As String
            conStr = My.Settings.CadastroConnectionString.ToString()
            'Atributos
            If valida() = True Then
                ' Every column is overwritten from the fields, and the row is chosen by the
                ' selected item's clienteID.
                sbSql = "UPDATE Clientes SET " & _
                "nome       = @nome," & _
                "endereco   = @endereco," & _
                "cidade     =@cidade," & _
                "estado     = @estado," & _
                "cep        = @cep," & _
                "telefone   = @telefone," & _
                "email      =@email," & _
                "sexo       = @sexo," & _
                "nascimento = @nascimento WHERE clienteID = " & _
                lstbClientes.SelectedValue.ToString()
                Dim connection As New SqlClient.SqlConnection(conStr)
                Dim command As New SqlClient.SqlCommand(sbSql, connection)
                ' These parameters match the insert in btnIncluir_Click, so both paths store the
                ' same fields the same way.
                command.Parameters.AddWithValue("@nome", NomeTextBox.Text)
                command.Parameters.AddWithValue("@endereco", EnderecoTextBox.Text)
                command.Parameters.AddWithValue("@cidade", CidadeTextBox.Text)
                command.Parameters.AddWithValue("@estado", EstadoTextBox.Text)
                command.Parameters.AddWithValue("@cep", CepTextBox.Text)
                command.Parameters.AddWithValue("@telefone", TelefoneTextBox.Text)
                command.Parameters.AddWithValue("@email", EmailTextBox.Text)
                command.Parameters.AddWithValue("@sexo", sexoTextBox.Text)
                command.Parameters.AddWithValue("@nascimento", NascimentoDateTimePicker.Text)
                Try
                    connection.Open()
                    command.ExecuteNonQuery()
                    MsgBox("Cliente alterado com sucesso.")
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    connection.Close()
                End Try
            Else
                MsgBox("Dados incompletos")
            End If
        Else
            MsgBox("Selecione um cliente para alterar.")
        End If
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If lstbClientes.SelectedIndex <> -1 Then
            Dim sbSql As String
            sbSql = ""
            Dim conStr As String
            conStr = My.Settings.CadastroConnectionString.ToString()
            ' The confirmation shows the clienteID. Answering No does nothing.
            If MsgBox("Confirma a exclusão do cliente de codigo igual a " & lstbClientes.SelectedValue.ToString(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The & operator converts the selected clienteID to its text form inside the
                ' statement.
                sbSql = "DELETE FROM Clientes WHERE clienteID = " & lstbClientes.SelectedValue
                Dim connection As New SqlClient.SqlConnection(conStr)
                Dim command As New SqlClient.SqlCommand(sbSql, connection)
                Try
                    connection.Open()
                    command.ExecuteNonQuery()
                    MsgBox("Cliente excluído com sucesso.")
                    ' Resets the include caption, which also cancels a pending "Salvar" mode. The
                    ' list's enabled state is left unchanged.
                    btnIncluir.Text = "Incluir"
                Catch ex As Exception
                    MsgBox("Não foi possível excluir o cliente." & vbCrLf & ex.Message)
                Finally
                    connection.Close()
                End Try
            End If
        Else
            MsgBox("Selecione um cliente para excluir.")
        End If
    End Sub

    ''' <summary>
    ''' Walks the control tree from C downward. Matched input controls are cleared, and any other
    ''' control that has children is searched recursively, so text boxes inside panels or group
    ''' boxes are reached too.
    ''' </summary>
    Private Sub limpaControles(ByVal C As Control)
        'uso de recursividade
        'rotina que limpa todos os controles da tela

        For Each ctrl As Control In C.Controls
            ' TypeName gives the exact runtime class name, so a class derived from TextBox would
            ' not match these comparisons.
            Dim t As String = TypeName(ctrl)
            If t = "ListBox" Then
                ctrl.Text = ""
            ElseIf t = "TextBox" Then
                ctrl.Text = ""
            ElseIf t = "MaskedTextBox" Then
                ctrl.Text = ""
            ElseIf t = "CheckBox" Then
                Dim chk As CheckBox
                chk = CType(ctrl, CheckBox)
                chk.Checked = False
            Else
                ' Only unmatched controls are descended into. Controls such as the DateTimePicker
                ' are neither cleared nor recursed into.
                If ctrl.Controls.Count > 0 Then
                    limpaControles(ctrl)
                End If
            End If
        Next

    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim msg As String
        Dim sbSql As String
        sbSql = ""
        msg = ""
        Dim conStr As String
        Dim connection As SqlClient.SqlConnection
        Dim command As SqlClient.SqlCommand
        conStr = My.Settings.CadastroConnectionString.ToString()
        'Atributos
        sbSql = "INSERT INTO Clientes (nome, endereco, cidade, estado, cep, telefone, email, sexo, nascimento) VALUES (" & _
        "@nome," & _
        "@endereco," & _
        "@cidade," & _
        "@estado," & _
        "@cep," & _
        "@telefone," & _
        "@email," & _
        "@sexo," & _
        "@nascimento)"
        connection = New SqlClient.SqlConnection(conStr)
        command = New SqlClient.SqlCommand(sbSql, connection)
        command.Parameters.AddWithValue("@nome", NomeTextBox.Text)
        command.Parameters.AddWithValue("@endereco", EnderecoTextBox.Text)
        command.Parameters.AddWithValue("@cidade", CidadeTextBox.Text)
        command.Parameters.AddWithValue("@estado", EstadoTextBox.Text)
        command.Parameters.AddWithValue("@cep", CepTextBox.Text)
        command.Parameters.AddWithValue("@telefone", TelefoneTextBox.Text)
        command.Parameters.AddWithValue("@email", EmailTextBox.Text)
        command.Parameters.AddWithValue("@sexo", sexoTextBox.Text)
        command.Parameters.AddWithValue("@nascimento", NascimentoDateTimePicker.Text)
        Try
            connection.Open()
            command.ExecuteNonQuery()
            msg = "Cliente incluido com sucesso."
            btnIncluir.Text = "Incluir"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function valida() As Boolean
        ' Or evaluates every comparison, and any one empty field fails validation. A field holding
        ' only spaces is not String.Empty and passes.
        If NomeTextBox.Text = String.Empty Or EnderecoTextBox.Text = String.Empty Or CidadeTextBox.Text = String.Empty Or EstadoTextBox.Text = String.Empty Or CepTextBox.Text = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        ' The form closes only on Yes.
        If MsgBox("Deseja encerrar a aplicação ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub
End Class
