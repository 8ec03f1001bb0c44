' Helpers for the tests: Form1 as the program shows it, its controls by name, the answers to its
' message boxes and the Clientes rows, kept through the program's own ClientesTableAdapter.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class TelaDeClientes
    Implements IDisposable

    Public ReadOnly Form As New Form1

    Public Sub New()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Function Controle(Of T As Control)(nome As String) As T
        Return CType(Form.Controls.Find(nome, True)(0), T)
    End Function

    Public Function Texto(nome As String) As String
        Return Controle(Of Control)(nome).Text
    End Function

    Public Sub Escreve(nome As String, valor As String)
        Controle(Of Control)(nome).Text = valor
    End Sub

    Public Function Erro(nome As String) As String
        Dim provider = CType(GetType(Form1).GetProperty("ErrorProvider1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form), ErrorProvider)
        Return provider.GetError(Controle(Of Control)(nome))
    End Function

    ''' <summary>
    ''' Clicks a button and answers each message box that it shows with the next of the answers
    ''' ("Yes", "No"; "OK" when they run out). Returns the messages, in order.
    ''' </summary>
    Public Function Clica(botao As String, ParamArray respostas As String()) As List(Of String)
        Return Responde(Sub() Controle(Of Button)(botao).PerformClick(), respostas)
    End Function

    ''' <summary>
    ''' Chooses the customer of that name in the list, after searching for it. Returns the messages
    ''' that this shows.
    ''' </summary>
    Public Function Escolhe(nome As String) As List(Of String)
        Escreve("txtProcuraClientePorNome", nome)
        Clica("btnProcuraClientePorNome")
        Dim lista As ListBox = Controle(Of ListBox)("lstbClientes")
        lista.SelectedIndex = -1
        Return Responde(Sub() lista.SelectedIndex = Enumerable.Range(0, lista.Items.Count).First(Function(i) lista.GetItemText(lista.Items(i)) = nome))
    End Function

    Private Function Responde(acao As Action, ParamArray respostas As String()) As List(Of String)
        Dim mensagens As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each caixa As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If caixa.GetType().Name <> "MessageBoxForm" OrElse Not caixa.Visible Then Continue For
                                       mensagens.Add(CStr(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caixa)))
                                       Dim resposta As String = If(mensagens.Count <= respostas.Length, respostas(mensagens.Count - 1), "OK")
                                       caixa.Controls.OfType(Of Button).First(Function(b) b.Text = resposta).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        acao()
        timer.Dispose()
        Application.DoEvents()
        Return mensagens
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

End Class

''' <summary>
''' The Clientes rows, read and kept through the program's own ClientesTableAdapter.
''' </summary>
Public Module Banco

    ' Mono reads application settings from the config file of the program that started, here the
    ' test runner: hand My.Settings the connection string of Cadastro's own config file. With one
    ' connection in the pool, a job that leaves its connection open makes the next one time out.
    Sub New()
        Dim secao = CType(ConfigurationManager.GetSection("applicationSettings/Cadastro.My.MySettings"), ClientSettingsSection)
        Dim settings = CType(GetType(Form1).Assembly.GetType("Cadastro.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        settings("CadastroConnectionString") = secao.Settings.Get("CadastroConnectionString").Value.ValueXml.InnerText & ";Max Pool Size=1;Connect Timeout=3"
    End Sub

    ''' <summary>
    ''' Leaves in Clientes only customers of these names, each with the same other fields.
    ''' </summary>
    Public Sub Guarda(ParamArray nomes As String())
        ' A new pool, so that a connection left open fails only the test whose job left it.
        SqlClient.SqlConnection.ClearAllPools()
        Dim adapter As New CadastroDataSetTableAdapters.ClientesTableAdapter
        Dim tabela As CadastroDataSet.ClientesDataTable = adapter.GetData()
        For Each linha As DataRow In tabela.Rows
            linha.Delete()
        Next
        adapter.Update(tabela)
        For Each nome As String In nomes
            adapter.Insert(nome, "Rua Um, 10", "Campinas", "SP", "13010-000", "19 3333-4444", "cliente@exemplo.com.br", True, New Date(1980, 5, 20))
        Next
    End Sub

    Public Function Clientes() As CadastroDataSet.ClientesDataTable
        Return New CadastroDataSetTableAdapters.ClientesTableAdapter().GetData()
    End Function

    Public Function Cliente(nome As String) As DataRow
        Return Clientes().Select("nome = '" & nome & "'").Single()
    End Function

End Module
