-- The Cadastro database's table Clientes, as Form1 and ClientesTableAdapter use it.
CREATE TABLE [dbo].[Clientes] (
    [clienteID]  INT           IDENTITY (1, 1) NOT NULL PRIMARY KEY,
    [nome]       NVARCHAR (50) NULL,
    [endereco]   NVARCHAR (50) NULL,
    [cidade]     NVARCHAR (50) NULL,
    [estado]     NVARCHAR (2)  NULL,
    [cep]        NCHAR (9)     NULL,
    [telefone]   NVARCHAR (20) NULL,
    [email]      NVARCHAR (50) NULL,
    [sexo]       BIT           NULL,
    [nascimento] DATETIME      NULL
);
