' Part of the SQL Server stand-in (see Program.vb): one client connection. It reads the client's
' TDS messages (PRELOGIN, LOGIN7, SQL batches, sp_executesql calls and attention) and answers them
' with TDS tokens, as MS-TDS, Microsoft's open protocol specification, describes them.
Public Class TdsSession

    ' Latin1_General_CI_AS
    Private Shared ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34}
    ' VERSION 15.0.2000, ENCRYPTION not supported, no instance name, MARS off
    Private Shared ReadOnly PreLoginAnswer As Byte() = {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                                                        15, 0, 7, &HD0, 0, 0, 2, 0, 0}
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream

    Public Sub New(client As TcpClient)
        Me.client = client
        stream = client.GetStream()
    End Sub

    Public Sub Run()
        Dim database As New TSqlDatabase()
        Try
            Dim type As Byte
            Dim message As Byte() = ReadMessage(type)
            Do While message IsNot Nothing
                Dim answer As New BinaryWriter(New MemoryStream())
                Select Case type
                    Case &H12 : answer.Write(PreLoginAnswer)
                    Case &H10 : Login(message, answer)
                    Case 1 : Batch(database, message, answer)
                    Case 3 : Rpc(database, message, answer)
                    Case 6 : Done(answer, &HFD, &H20, 0, 0)
                    ' Any other message type, such as a transaction manager request, ends the
                    ' connection here, unlike SQL Server, which answers it.
                    Case Else : Exit Do
                End Select
                Send(CType(answer.BaseStream, MemoryStream).ToArray())
                message = ReadMessage(type)
            Loop
        Catch ex As Exception
            ' The client went away, or sent what this stand-in does not read: its connection ends.
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine(ex.ToString())
        Finally
            database.Dispose()
            client.Close()
        End Try
    End Sub

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(header) Then Return Nothing
            type = header(0)
            Dim payload(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFully(payload) Then Return Nothing
            message.Write(payload, 0, payload.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadFully(buffer As Byte()) As Boolean
        Dim offset As Integer = 0
        Do While offset < buffer.Length
            Dim count As Integer = stream.Read(buffer, offset, buffer.Length - offset)
            If count = 0 Then Return False
            offset += count
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Sends an answer in packets of 4096 bytes at the most, the last one marked as the end.
    ''' </summary>
    Private Sub Send(data As Byte())
        Dim offset As Integer = 0
        Dim packet As Integer = 1
        Do
            Dim size As Integer = Math.Min(4088, data.Length - offset)
            ' Packets are always cut at 4096 bytes whatever packet size the client's LOGIN7 asked
            ' for, and no packet size change is sent, unlike SQL Server, which uses the negotiated
            ' size.
            Dim header As Byte() = {4, If(offset + size = data.Length, 1, 0), (size + 8) >> 8, (size + 8) And 255, 0, 0, packet Mod 256, 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, size)
            offset += size
            packet += 1
        Loop Until offset = data.Length
    End Sub

    ''' <summary>
    ''' Accepts every login: the database it names, the collation, LOGINACK for T-SQL over TDS 7.4.
    ''' </summary>
    Private Shared Sub Login(message As Byte(), answer As BinaryWriter)
        Dim name As Byte() = New ArraySegment(Of Byte)(message, BitConverter.ToUInt16(message, 68), BitConverter.ToUInt16(message, 70) * 2).ToArray()
        answer.Write(CByte(&HE3)) : answer.Write(CUShort(3 + name.Length)) : answer.Write(CByte(1))
        answer.Write(CByte(name.Length \ 2)) : answer.Write(name) : answer.Write(CByte(0))
        answer.Write(CByte(&HE3)) : answer.Write(CUShort(8)) : answer.Write(CByte(7))
        answer.Write(CByte(5)) : answer.Write(Collation) : answer.Write(CByte(0))
        Dim program As Byte() = Encoding.Unicode.GetBytes("SQL Server stand-in")
        answer.Write(CByte(&HAD)) : answer.Write(CUShort(10 + program.Length)) : answer.Write(CByte(1))
        ' The LOGINACK always names TDS 7.4 and server version 15.0.2000 whatever the client's
        ' LOGIN7 asks for, while SQL Server answers with the version it negotiates.
        answer.Write(New Byte() {&H74, 0, 0, 4}) : answer.Write(CByte(program.Length \ 2)) : answer.Write(program)
        answer.Write(New Byte() {15, 0, 7, &HD0})
        Done(answer, &HFD, 0, 0, 0)
    End Sub

    Private Shared Sub Batch(database As TSqlDatabase, message As Byte(), answer As BinaryWriter)
        Dim headers As Integer = BitConverter.ToInt32(message, 0)
        Execute(database, Encoding.Unicode.GetString(message, headers, message.Length - headers), New Dictionary(Of String, Object), &HFD, answer)
        Done(answer, &HFD, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Runs sp_executesql: its statement, then its parameters by name.
    ''' </summary>
    Private Shared Sub Rpc(database As TSqlDatabase, message As Byte(), answer As BinaryWriter)
        Dim reader As New BinaryReader(New MemoryStream(message))
        reader.ReadBytes(reader.ReadInt32() - 4)
        Dim nameLength As UShort = reader.ReadUInt16()
        Dim procedure As String = If(nameLength = &HFFFF, "#" & reader.ReadUInt16(), Encoding.Unicode.GetString(reader.ReadBytes(nameLength * 2)))
        reader.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        Try
            If procedure <> "#10" AndAlso procedure.ToLowerInvariant() <> "sp_executesql" Then
                Throw New TSqlError(2812, "Could not find stored procedure '" & procedure & "'.")
            End If
            Do While reader.BaseStream.Position < message.Length
                Dim name As String = Encoding.Unicode.GetString(reader.ReadBytes(reader.ReadByte() * 2))
                reader.ReadByte()
                values.Add(New KeyValuePair(Of String, Object)(name, ReadValue(reader)))
            Loop
        Catch ex As TSqlError
            ErrorToken(answer, ex)
            Done(answer, &HFE, 2, 0, 0)
            Return
        End Try
        ' The first parameter is the statement; the second declares the others, which SQLite does without.
        Execute(database, CStr(values(0).Value), values.Skip(2).ToDictionary(Function(p) p.Key, Function(p) p.Value), &HFF, answer)
        answer.Write(CByte(&H79)) : answer.Write(0)
        Done(answer, &HFE, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Reads a parameter's TYPE_INFO and value: int, bit, datetime, nvarchar and nchar, or NULL.
    ''' </summary>
    Private Shared Function ReadValue(reader As BinaryReader) As Object
        Dim type As Byte = reader.ReadByte()
        Select Case type
            Case &H26, &H68, &H6F
                reader.ReadByte()
                Dim bytes As Byte() = reader.ReadBytes(reader.ReadByte())
                If bytes.Length = 0 Then Return DBNull.Value
                If type = &H68 Then Return bytes(0) <> 0
                If type = &H6F Then Return ToDate(bytes)
                Return If(bytes.Length = 4, BitConverter.ToInt32(bytes, 0), BitConverter.ToInt64(bytes, 0))
            Case &HE7, &HEF
                Dim maxLength As UShort = reader.ReadUInt16()
                reader.ReadBytes(Collation.Length)
                If maxLength = &HFFFF Then
                    ' nvarchar(max): a total length, then chunks up to one of length 0
                    If reader.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
                    Dim text As New MemoryStream()
                    Dim chunk As Integer = reader.ReadInt32()
                    Do While chunk > 0
                        text.Write(reader.ReadBytes(chunk), 0, chunk)
                        chunk = reader.ReadInt32()
                    Loop
                    Return Encoding.Unicode.GetString(text.ToArray())
                End If
                Dim length As UShort = reader.ReadUInt16()
                If length = &HFFFF Then Return DBNull.Value
                Return Encoding.Unicode.GetString(reader.ReadBytes(length))
            Case Else
                Throw New TSqlError(8016, "The parameter of type 0x" & type.ToString("X2") & " is not supported here.")
        End Select
    End Function

    ''' <summary>
    ''' Runs each statement of a batch, answering a result set or a row count for each, up to the
    ''' first that fails, which is answered with its error.
    ''' </summary>
    Private Shared Sub Execute(database As TSqlDatabase, text As String, parameters As Dictionary(Of String, Object), doneToken As Byte, answer As BinaryWriter)
        database.Failure = Nothing
        ' A failing statement ends the rest of the batch here, while SQL Server, for many errors,
        ' ends only that statement and goes on with the next ones.
        Try
            For Each statement As String In TSqlDatabase.Statements(text)
                Using command As New SqliteCommand(statement, database.Connection)
                    For Each parameter As KeyValuePair(Of String, Object) In parameters
                        Dim value As Object = parameter.Value
                        If TypeOf value Is Date Then value = CDate(value).ToString(TSqlDatabase.DateFormat, CultureInfo.InvariantCulture)
                        command.Parameters.AddWithValue(parameter.Key, value)
                    Next
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        If reader.FieldCount > 0 Then
                            Done(answer, doneToken, &H11, &HC1, ResultSet(reader, answer))
                        Else
                            Done(answer, doneToken, &H11, CurrentCommand(statement), Math.Max(0, reader.RecordsAffected))
                        End If
                    End Using
                End Using
            Next
        Catch ex As SqliteException
            ' Unless the database has set its own failure, the error carries number 50000 and
            ' SQLite's message, not the number and text SQL Server would give.
            ErrorToken(answer, If(database.Failure, New TSqlError(50000, ex.Message)))
            Done(answer, doneToken, 3, 0, 0)
        End Try
    End Sub

    Private Shared Function CurrentCommand(statement As String) As UShort
        Select Case Regex.Match(statement, "^\w+").Value.ToUpperInvariant()
            Case "INSERT" : Return &HC3
            Case "DELETE" : Return &HC4
            Case "UPDATE" : Return &HC5
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Answers COLMETADATA and a ROW for each row, typed by the columns' declared types: int, bit,
    ''' datetime, nchar, and nvarchar for the rest. Returns the count of rows.
    ''' </summary>
    Private Shared Function ResultSet(reader As SqliteDataReader, answer As BinaryWriter) As Integer
        Dim rows As New List(Of Object())
        Dim types As String() = Nothing
        Do While reader.Read()
            If types Is Nothing Then types = ColumnTypes(reader)
            Dim values(reader.FieldCount - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
        Loop
        If types Is Nothing Then types = ColumnTypes(reader)
        answer.Write(CByte(&H81)) : answer.Write(CUShort(types.Length))
        For i As Integer = 0 To types.Length - 1
            ' Every column goes out with user type 0 and flags 1, marking it nullable, unlike SQL
            ' Server, which reports each column's own nullability.
            answer.Write(0) : answer.Write(CUShort(1))
            Select Case types(i)
                Case "INT" : answer.Write(New Byte() {&H26, 4})
                Case "BIT" : answer.Write(New Byte() {&H68, 1})
                Case "DATETIME" : answer.Write(New Byte() {&H6F, 8})
                Case Else
                    answer.Write(CByte(If(types(i) = "NCHAR", &HEF, &HE7))) : answer.Write(CUShort(8000)) : answer.Write(Collation)
            End Select
            answer.Write(CByte(reader.GetName(i).Length)) : answer.Write(Encoding.Unicode.GetBytes(reader.GetName(i)))
        Next
        For Each row As Object() In rows
            answer.Write(CByte(&HD1))
            For i As Integer = 0 To types.Length - 1
                Dim value As Object = row(i)
                Select Case types(i)
                    Case "INT", "BIT", "DATETIME"
                        If value Is DBNull.Value Then
                            answer.Write(CByte(0))
                        ElseIf types(i) = "INT" Then
                            answer.Write(CByte(4)) : answer.Write(CInt(value))
                        ElseIf types(i) = "BIT" Then
                            answer.Write(CByte(1)) : answer.Write(CLng(value) <> 0)
                        Else
                            answer.Write(CByte(8)) : answer.Write(FromDate(Date.ParseExact(CStr(value), TSqlDatabase.DateFormat, CultureInfo.InvariantCulture)))
                        End If
                    Case Else
                        If value Is DBNull.Value Then
                            answer.Write(UShort.MaxValue)
                        Else
                            Dim text As Byte() = Encoding.Unicode.GetBytes(System.Convert.ToString(value, CultureInfo.InvariantCulture))
                            answer.Write(CUShort(text.Length)) : answer.Write(text)
                        End If
                End Select
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Function ColumnTypes(reader As SqliteDataReader) As String()
        Dim types(reader.FieldCount - 1) As String
        For i As Integer = 0 To types.Length - 1
            Dim declared As String = reader.GetDataTypeName(i).Trim().ToUpperInvariant()
            types(i) = If(declared.Contains("INT"), "INT", If(declared = "BIT" OrElse declared = "DATETIME" OrElse declared = "NCHAR", declared, "NVARCHAR"))
        Next
        Return types
    End Function

    ' datetime: days since 1900-01-01, then three hundredths of a second since midnight
    Private Shared Function ToDate(bytes As Byte()) As Date
        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(bytes, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(bytes, 4) / 0.3))
    End Function

    Private Shared Function FromDate(moment As Date) As Byte()
        Dim days As Integer = (moment.Date - New Date(1900, 1, 1)).Days
        Dim ticks As UInteger = CUInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 0.3))
        Return BitConverter.GetBytes(days).Concat(BitConverter.GetBytes(ticks)).ToArray()
    End Function

    Private Shared Sub ErrorToken(answer As BinaryWriter, failure As TSqlError)
        Dim message As Byte() = Encoding.Unicode.GetBytes(failure.Message)
        answer.Write(CByte(&HAA)) : answer.Write(CUShort(14 + message.Length))
        answer.Write(failure.Number) : answer.Write(CByte(1)) : answer.Write(CByte(16))
        answer.Write(CUShort(message.Length \ 2)) : answer.Write(message)
        answer.Write(CByte(0)) : answer.Write(CByte(0)) : answer.Write(1)
    End Sub

    Private Shared Sub Done(answer As BinaryWriter, token As Byte, status As UShort, command As UShort, count As Long)
        answer.Write(token) : answer.Write(status) : answer.Write(command) : answer.Write(count)
    End Sub

End Class
