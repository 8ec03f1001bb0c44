<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ClienteIDLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim NomeLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim EnderecoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim CidadeLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim EstadoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim CepLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim TelefoneLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim SexoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim NascimentoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Me.ClienteIDTextBox = New System.Windows.Forms.TextBox
        Me.NomeTextBox = New System.Windows.Forms.TextBox
        Me.EnderecoTextBox = New System.Windows.Forms.TextBox
        Me.CidadeTextBox = New System.Windows.Forms.TextBox
        Me.EstadoTextBox = New System.Windows.Forms.TextBox
        Me.CepTextBox = New System.Windows.Forms.TextBox
        Me.TelefoneTextBox = New System.Windows.Forms.TextBox
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.NascimentoDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.lstbClientes = New System.Windows.Forms.ListBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnIncluir = New System.Windows.Forms.Button
        Me.btnAlterar = New System.Windows.Forms.Button
        Me.btnExcluir = New System.Windows.Forms.Button
        Me.btnSair = New System.Windows.Forms.Button
        Me.sexoTextBox = New System.Windows.Forms.TextBox
        Me.txtProcuraClientePorNome = New System.Windows.Forms.TextBox
        Me.btnProcuraClientePorNome = New System.Windows.Forms.Button
        Me.lblTotalClientesEncontrados = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblNumeroRegistros = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClienteIDLabel
        '
        ClienteIDLabel.AutoSize = True
        ClienteIDLabel.Location = New System.Drawing.Point(212, 24)
        ClienteIDLabel.Name = "ClienteIDLabel"
        ClienteIDLabel.Size = New System.Drawing.Size(55, 13)
        ClienteIDLabel.TabIndex = 2
        ClienteIDLabel.Text = "cliente ID:"
        '
        'NomeLabel
        '
        NomeLabel.AutoSize = True
        NomeLabel.Location = New System.Drawing.Point(212, 50)
        NomeLabel.Name = "NomeLabel"
        NomeLabel.Size = New System.Drawing.Size(36, 13)
        NomeLabel.TabIndex = 4
        NomeLabel.Text = "nome:"
        '
        'EnderecoLabel
        '
        EnderecoLabel.AutoSize = True
        EnderecoLabel.Location = New System.Drawing.Point(212, 76)
        EnderecoLabel.Name = "EnderecoLabel"
        EnderecoLabel.Size = New System.Drawing.Size(55, 13)
        EnderecoLabel.TabIndex = 6
        EnderecoLabel.Text = "endereco:"
        '
        'CidadeLabel
        '
        CidadeLabel.AutoSize = True
        CidadeLabel.Location = New System.Drawing.Point(212, 102)
        CidadeLabel.Name = "CidadeLabel"
        CidadeLabel.Size = New System.Drawing.Size(42, 13)
        CidadeLabel.TabIndex = 8
        CidadeLabel.Text = "cidade:"
        '
        'EstadoLabel
        '
        EstadoLabel.AutoSize = True
        EstadoLabel.Location = New System.Drawing.Point(212, 128)
        EstadoLabel.Name = "EstadoLabel"
        EstadoLabel.Size = New System.Drawing.Size(42, 13)
        EstadoLabel.TabIndex = 10
        EstadoLabel.Text = "estado:"
        '
        'CepLabel
        '
        CepLabel.AutoSize = True
        CepLabel.Location = New System.Drawing.Point(212, 154)
        CepLabel.Name = "CepLabel"
        CepLabel.Size = New System.Drawing.Size(28, 13)
        CepLabel.TabIndex = 12
        CepLabel.Text = "cep:"
        '
        'TelefoneLabel
        '
        TelefoneLabel.AutoSize = True
        TelefoneLabel.Location = New System.Drawing.Point(212, 180)
        TelefoneLabel.Name = "TelefoneLabel"
        TelefoneLabel.Size = New System.Drawing.Size(48, 13)
        TelefoneLabel.TabIndex = 14
        TelefoneLabel.Text = "telefone:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.Location = New System.Drawing.Point(212, 206)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(34, 13)
        EmailLabel.TabIndex = 16
        EmailLabel.Text = "email:"
        '
        'SexoLabel
        '
        SexoLabel.AutoSize = True
        SexoLabel.Location = New System.Drawing.Point(212, 234)
        SexoLabel.Name = "SexoLabel"
        SexoLabel.Size = New System.Drawing.Size(32, 13)
        SexoLabel.TabIndex = 18
        SexoLabel.Text = "sexo:"
        '
        'NascimentoLabel
        '
        NascimentoLabel.AutoSize = True
        NascimentoLabel.Location = New System.Drawing.Point(212, 263)
        NascimentoLabel.Name = "NascimentoLabel"
        NascimentoLabel.Size = New System.Drawing.Size(64, 13)
        NascimentoLabel.TabIndex = 20
        NascimentoLabel.Text = "nascimento:"
        '
        'ClienteIDTextBox
        '
        Me.ClienteIDTextBox.Enabled = False
        Me.ClienteIDTextBox.Location = New System.Drawing.Point(282, 21)
        Me.ClienteIDTextBox.Name = "ClienteIDTextBox"
        Me.ClienteIDTextBox.Size = New System.Drawing.Size(87, 20)
        Me.ClienteIDTextBox.TabIndex = 3
        '
        'NomeTextBox
        '
        Me.NomeTextBox.Location = New System.Drawing.Point(282, 47)
        Me.NomeTextBox.Name = "NomeTextBox"
        Me.NomeTextBox.Size = New System.Drawing.Size(200, 20)
        Me.NomeTextBox.TabIndex = 5
        '
        'EnderecoTextBox
        '
        Me.EnderecoTextBox.Location = New System.Drawing.Point(282, 73)
        Me.EnderecoTextBox.Name = "EnderecoTextBox"
        Me.EnderecoTextBox.Size = New System.Drawing.Size(200, 20)
        Me.EnderecoTextBox.TabIndex = 7
        '
        'CidadeTextBox
        '
        Me.CidadeTextBox.Location = New System.Drawing.Point(282, 99)
        Me.CidadeTextBox.Name = "CidadeTextBox"
        Me.CidadeTextBox.Size = New System.Drawing.Size(200, 20)
        Me.CidadeTextBox.TabIndex = 9
        '
        'EstadoTextBox
        '
        Me.EstadoTextBox.Location = New System.Drawing.Point(282, 125)
        Me.EstadoTextBox.Name = "EstadoTextBox"
        Me.EstadoTextBox.Size = New System.Drawing.Size(49, 20)
        Me.EstadoTextBox.TabIndex = 11
        '
        'CepTextBox
        '
        Me.CepTextBox.Location = New System.Drawing.Point(282, 151)
        Me.CepTextBox.Name = "CepTextBox"
        Me.CepTextBox.Size = New System.Drawing.Size(87, 20)
        Me.CepTextBox.TabIndex = 13
        '
        'TelefoneTextBox
        '
        Me.TelefoneTextBox.Location = New System.Drawing.Point(282, 177)
        Me.TelefoneTextBox.Name = "TelefoneTextBox"
        Me.TelefoneTextBox.Size = New System.Drawing.Size(87, 20)
        Me.TelefoneTextBox.TabIndex = 15
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(282, 203)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(200, 20)
        Me.EmailTextBox.TabIndex = 17
        '
        'NascimentoDateTimePicker
        '
        Me.NascimentoDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.NascimentoDateTimePicker.Location = New System.Drawing.Point(282, 259)
        Me.NascimentoDateTimePicker.Name = "NascimentoDateTimePicker"
        Me.NascimentoDateTimePicker.Size = New System.Drawing.Size(87, 20)
        Me.NascimentoDateTimePicker.TabIndex = 21
        '
        'lstbClientes
        '
        Me.lstbClientes.FormattingEnabled = True
        Me.lstbClientes.Location = New System.Drawing.Point(12, 47)
        Me.lstbClientes.Name = "lstbClientes"
        Me.lstbClientes.Size = New System.Drawing.Size(174, 238)
        Me.lstbClientes.TabIndex = 22
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnIncluir, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAlterar, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnExcluir, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSair, 4, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 302)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(470, 29)
        Me.TableLayoutPanel1.TabIndex = 23
        '
        'btnIncluir
        '
        Me.btnIncluir.Location = New System.Drawing.Point(3, 3)
        Me.btnIncluir.Name = "btnIncluir"
        Me.btnIncluir.Size = New System.Drawing.Size(75, 23)
        Me.btnIncluir.TabIndex = 0
        Me.btnIncluir.Text = "Incluir"
        Me.btnIncluir.UseVisualStyleBackColor = True
        '
        'btnAlterar
        '
        Me.btnAlterar.Location = New System.Drawing.Point(97, 3)
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(75, 23)
        Me.btnAlterar.TabIndex = 0
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.UseVisualStyleBackColor = True
        '
        'btnExcluir
        '
        Me.btnExcluir.Location = New System.Drawing.Point(191, 3)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(75, 23)
        Me.btnExcluir.TabIndex = 0
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(379, 3)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(75, 23)
        Me.btnSair.TabIndex = 0
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'sexoTextBox
        '
        Me.sexoTextBox.Location = New System.Drawing.Point(282, 233)
        Me.sexoTextBox.Name = "sexoTextBox"
        Me.sexoTextBox.Size = New System.Drawing.Size(49, 20)
        Me.sexoTextBox.TabIndex = 24
        '
        'txtProcuraClientePorNome
        '
        Me.txtProcuraClientePorNome.Location = New System.Drawing.Point(12, 21)
        Me.txtProcuraClientePorNome.Name = "txtProcuraClientePorNome"
        Me.txtProcuraClientePorNome.Size = New System.Drawing.Size(133, 20)
        Me.txtProcuraClientePorNome.TabIndex = 0
        '
        'btnProcuraClientePorNome
        '
        Me.btnProcuraClientePorNome.Image = Global.Cadastro.My.Resources.Resources.find1
        Me.btnProcuraClientePorNome.Location = New System.Drawing.Point(149, 19)
        Me.btnProcuraClientePorNome.Name = "btnProcuraClientePorNome"
        Me.btnProcuraClientePorNome.Size = New System.Drawing.Size(35, 23)
        Me.btnProcuraClientePorNome.TabIndex = 26
        Me.btnProcuraClientePorNome.UseVisualStyleBackColor = True
        '
        'lblTotalClientesEncontrados
        '
        Me.lblTotalClientesEncontrados.AutoSize = True
        Me.lblTotalClientesEncontrados.BackColor = System.Drawing.Color.Red
        Me.lblTotalClientesEncontrados.Location = New System.Drawing.Point(14, 288)
        Me.lblTotalClientesEncontrados.Name = "lblTotalClientesEncontrados"
        Me.lblTotalClientesEncontrados.Size = New System.Drawing.Size(0, 13)
        Me.lblTotalClientesEncontrados.TabIndex = 27
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblNumeroRegistros
        '
        Me.lblNumeroRegistros.AutoSize = True
        Me.lblNumeroRegistros.Location = New System.Drawing.Point(12, 286)
        Me.lblNumeroRegistros.Name = "lblNumeroRegistros"
        Me.lblNumeroRegistros.Size = New System.Drawing.Size(39, 13)
        Me.lblNumeroRegistros.TabIndex = 28
        Me.lblNumeroRegistros.Text = "Label1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 343)
        Me.Controls.Add(Me.lblNumeroRegistros)
        Me.Controls.Add(Me.lblTotalClientesEncontrados)
        Me.Controls.Add(Me.btnProcuraClientePorNome)
        Me.Controls.Add(Me.txtProcuraClientePorNome)
        Me.Controls.Add(Me.sexoTextBox)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lstbClientes)
        Me.Controls.Add(ClienteIDLabel)
        Me.Controls.Add(Me.ClienteIDTextBox)
        Me.Controls.Add(NomeLabel)
        Me.Controls.Add(Me.NomeTextBox)
        Me.Controls.Add(EnderecoLabel)
        Me.Controls.Add(Me.EnderecoTextBox)
        Me.Controls.Add(CidadeLabel)
        Me.Controls.Add(Me.CidadeTextBox)
        Me.Controls.Add(EstadoLabel)
        Me.Controls.Add(Me.EstadoTextBox)
        Me.Controls.Add(CepLabel)
        Me.Controls.Add(Me.CepTextBox)
        Me.Controls.Add(TelefoneLabel)
        Me.Controls.Add(Me.TelefoneTextBox)
        Me.Controls.Add(EmailLabel)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(SexoLabel)
        Me.Controls.Add(NascimentoLabel)
        Me.Controls.Add(Me.NascimentoDateTimePicker)
        Me.Name = "Form1"
        Me.Text = "Cadastro de Clientes"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClienteIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnderecoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CidadeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EstadoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CepTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelefoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascimentoDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents lstbClientes As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnIncluir As System.Windows.Forms.Button
    Friend WithEvents btnAlterar As System.Windows.Forms.Button
    Friend WithEvents btnExcluir As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents sexoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtProcuraClientePorNome As System.Windows.Forms.TextBox
    Friend WithEvents btnProcuraClientePorNome As System.Windows.Forms.Button
    Friend WithEvents lblTotalClientesEncontrados As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblNumeroRegistros As System.Windows.Forms.Label

End Class
