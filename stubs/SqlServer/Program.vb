' A stand-in for Microsoft SQL Server, which cannot run on this machine; it lets Cadastro and its
' tests run here. It listens on 127.0.0.1, speaks the part of TDS that System.Data.SqlClient uses
' (TdsSession) and hands each statement to SQLite, which keeps the data in a file (TSqlDatabase).
' Usage: SqlServer [port] [database file] [schema script]; the script runs when the file is new.
Module Program

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 1433)
        Dim databaseFile As String = If(args.Length > 1, args(1), "Cadastro.sqlite")
        Dim isNew As Boolean = Not File.Exists(databaseFile)
        TSqlDatabase.ConnectionString = "Data Source=" & databaseFile
        If isNew AndAlso args.Length > 2 Then TSqlDatabase.CreateSchema(File.ReadAllText(args(2)))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & port & ", data in " & databaseFile)
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient())
            Dim thread As New Thread(AddressOf session.Run) With {.IsBackground = True}
            thread.Start()
        Loop
    End Sub

End Module
