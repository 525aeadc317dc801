' Stand-in for the branches' SQL Server (none can be had here): it listens on 127.0.0.1:1433 and speaks as
' much TDS 7.4 as System.Data.SqlClient uses for Form1: PRELOGIN without encryption, LOGIN7 and RPC
' requests. Each catalog is a DataSet XML file in the data folder (the first argument); the four
' procedures are computed from its tables Pack and MotherCoil.
Module TdsServer
    Private dataFolder As String
    ' TDS's default packet size; every reply is cut to it.
    Private Const PacketSize As Integer = 4096

    Sub Main(args As String())
        dataFolder = args(0)
        ' Only the loopback address and the fixed port 1433 are served, whereas SQL Server's
        ' addresses and port are set by its configuration.
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:1433, catalogs in " & dataFolder)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim thread As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            thread.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Dim stream = client.GetStream()
        Dim database As DataSet = Nothing
        Try
            Do
                Dim type As Byte
                Dim message = ReadMessage(stream, type)
                If message Is Nothing Then Exit Do
                Dim reply As New BinaryWriter(New MemoryStream())
                If type = &H12 Then
                    WritePrelogin(reply)
                ElseIf type = &H10 Then
                    database = Login(message, reply)
                ElseIf type = &H3 Then
                    Execute(database, message, reply)
                End If
                ' A SQL batch or any other message type gets an empty reply, where SQL Server
                ' would run or answer it.
                Send(stream, CType(reply.BaseStream, MemoryStream).ToArray())
                If type = &H10 AndAlso database Is Nothing Then Exit Do
            Loop
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            client.Close()
        End Try
    End Sub

    ' Reads the packets of one message up to the one marked end of message; Nothing once the client has gone.
    Private Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Do
            Dim header = ReadBytes(stream, 8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim body = ReadBytes(stream, (CInt(header(2)) << 8 Or header(3)) - 8)
            message.Write(body, 0, body.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadBytes(stream As Stream, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done = 0
        While done < count
            Dim read = stream.Read(buffer, done, count - done)
            If read = 0 Then Return Nothing
            done += read
        End While
        Return buffer
    End Function

    ' Sends a reply as tabular result packets of at most PacketSize bytes.
    Private Sub Send(stream As Stream, data As Byte())
        Dim offset = 0
        Dim packetId = 1
        Do
            ' Every reply keeps this fixed packet size even when LOGIN7 asks for another one,
            ' which SQL Server would adopt and announce.
            Dim size = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last = offset + size = data.Length
            Dim header As Byte() = {4, CByte(If(last, 1, 0)), CByte((size + 8) >> 8), CByte((size + 8) And &HFF), 0, 0, CByte(packetId And &HFF), 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, size)
            offset += size
            packetId += 1
            If last Then Exit Do
        Loop
    End Sub

    ' PRELOGIN answer: VERSION, ENCRYPTION = NOT_SUP, INSTOPT and MARS off.
    Private Sub WritePrelogin(reply As BinaryWriter)
        Dim options As Byte() = {0, 1, 2, 4}
        Dim values As Byte()() = {New Byte() {15, 0, 7, 208, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim offset = options.Length * 5 + 1
        For i = 0 To options.Length - 1
            reply.Write(options(i))
            reply.Write(New Byte() {CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(values(i).Length)})
            offset += values(i).Length
        Next
        reply.Write(CByte(&HFF))
        For Each value In values
            reply.Write(value)
        Next
    End Sub

    ' LOGIN7: opens the catalog that the login names and returns it, or Nothing with error 4060.
    Private Function Login(message As Byte(), reply As BinaryWriter) As DataSet
        ' Only the catalog name is read from LOGIN7; user name and password are ignored, so any
        ' login to an existing catalog file succeeds, whereas SQL Server authenticates it.
        Dim catalog = Encoding.Unicode.GetString(message, BitConverter.ToUInt16(message, 68), 2 * BitConverter.ToUInt16(message, 70))
        Dim catalogFile = Path.Combine(dataFolder, catalog & ".xml")
        If Not File.Exists(catalogFile) Then
            WriteError(reply, 4060, 1, 11, "Cannot open database """ & catalog & """ requested by the login. The login failed.")
            WriteDone(reply, &HFD, 2, 0)
            Return Nothing
        End If
        Dim database As New DataSet()
        database.ReadXml(catalogFile)
        WriteToken(reply, &HAD, Sub(w)
                                    w.Write(CByte(1))
                                    w.Write(New Byte() {&H74, 0, 0, 4})
                                    WriteBVarChar(w, "SQL Server stand-in")
                                    w.Write(New Byte() {15, 0, 7, 208})
                                End Sub)
        WriteToken(reply, &HE3, Sub(w)
                                    w.Write(CByte(1))
                                    WriteBVarChar(w, catalog)
                                    WriteBVarChar(w, "master")
                                End Sub)
        WriteToken(reply, &HE3, Sub(w)
                                    w.Write(New Byte() {7, 5})
                                    w.Write(Collation)
                                    w.Write(CByte(0))
                                End Sub)
        WriteDone(reply, &HFD, 0, 0)
        Return database
    End Function

    ' SQL_Latin1_General_CP1_CI_AS
    Private ReadOnly Collation As Byte() = {&H9, &H4, &HD0, 0, &H34}

    ' RPC request: ALL_HEADERS, the procedure's name, its option flags, then NVARCHAR parameters.
    Private Sub Execute(database As DataSet, message As Byte(), reply As BinaryWriter)
        Dim position = BitConverter.ToInt32(message, 0) + 2
        Dim name = ReadUnicode(message, position, 2 * BitConverter.ToUInt16(message, position - 2)).Trim("["c, "]"c)
        position += 2
        Dim parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ' Parameters are matched by name only, whereas SQL Server also accepts unnamed parameters
        ' by position.
        While position < message.Length
            position += 1
            Dim parameter = ReadUnicode(message, position, 2 * message(position - 1))
            position += 1
            If message(position) <> &HE7 Then Throw New IOException("Only NVARCHAR parameters are served.")
            ' type, maximum length, collation, then the value's length in bytes
            position += 1 + 2 + 5 + 2
            parameters(parameter) = ReadUnicode(message, position, BitConverter.ToUInt16(message, position - 2))
        End While

        Dim packs = database.Tables("Pack")
        Dim coils = database.Tables("MotherCoil")
        Select Case name.ToUpperInvariant()
            Case "UP_CSR026"
                WriteRows(reply, packs, "PackNo", Function(row) Between(row("PackNo"), parameters("@p_packNoFrom"), parameters("@p_packNoTo")))
            Case "UP_CSR026_STAREA"
                WriteRows(reply, packs, "PackNo", Function(row) row("STArea").Equals(parameters("@p_STArea")))
            Case "UP_CSR030B"
                WriteRows(reply, coils, "MatNo", Function(row) Between(row("MatNo"), parameters("@p_matNoFrom"), parameters("@p_matNoTo")))
            Case "UP_CSR030B_STAREA"
                WriteRows(reply, coils, "MatNo", Function(row) row("STArea").Equals(parameters("@p_STArea")))
            Case Else
                WriteError(reply, 2812, 62, 16, "Could not find stored procedure '" & name & "'.")
                WriteDone(reply, &HFE, 2, 0)
        End Select
    End Sub

    ' Both ends included, by ordinal string order.
    Private Function Between(value As Object, low As String, high As String) As Boolean
        Return String.CompareOrdinal(CStr(value), low) >= 0 AndAlso String.CompareOrdinal(CStr(value), high) <= 0
    End Function

    ' COLMETADATA for every column of the table (all NVARCHAR), a ROW per matching row ordered by orderBy, DONEPROC.
    Private Sub WriteRows(reply As BinaryWriter, table As DataTable, orderBy As String, where As Func(Of DataRow, Boolean))
        Dim rows = table.Rows.Cast(Of DataRow)().Where(where).OrderBy(Function(row) CStr(row(orderBy)), StringComparer.Ordinal).ToList()
        reply.Write(CByte(&H81))
        reply.Write(CUShort(table.Columns.Count))
        For Each column As DataColumn In table.Columns
            reply.Write(0)
            reply.Write(CUShort(1))
            reply.Write(CByte(&HE7))
            reply.Write(CUShort(200))
            reply.Write(Collation)
            WriteBVarChar(reply, column.ColumnName)
        Next
        For Each row In rows
            reply.Write(CByte(&HD1))
            For Each value In row.ItemArray
                If IsDBNull(value) Then
                    reply.Write(UShort.MaxValue)
                Else
                    Dim bytes = Encoding.Unicode.GetBytes(CStr(value))
                    reply.Write(CUShort(bytes.Length))
                    reply.Write(bytes)
                End If
            Next
        Next
        WriteDone(reply, &HFE, &H10, rows.Count)
    End Sub

    Private Function ReadUnicode(message As Byte(), ByRef position As Integer, byteCount As Integer) As String
        position += byteCount
        Return Encoding.Unicode.GetString(message, position - byteCount, byteCount)
    End Function

    Private Sub WriteError(reply As BinaryWriter, number As Integer, state As Byte, severity As Byte, text As String)
        WriteToken(reply, &HAA, Sub(w)
                                    w.Write(number)
                                    w.Write(state)
                                    w.Write(severity)
                                    w.Write(CUShort(text.Length))
                                    w.Write(Encoding.Unicode.GetBytes(text))
                                    WriteBVarChar(w, "")
                                    WriteBVarChar(w, "")
                                    w.Write(1)
                                End Sub)
    End Sub

    ' DONE (&HFD) or DONEPROC (&HFE): status, current command, row count.
    Private Sub WriteDone(reply As BinaryWriter, token As Byte, status As UShort, count As Long)
        reply.Write(token)
        reply.Write(status)
        reply.Write(CUShort(0))
        reply.Write(count)
    End Sub

    ' A token whose body follows its two-byte length.
    Private Sub WriteToken(reply As BinaryWriter, token As Byte, writeBody As Action(Of BinaryWriter))
        Dim body As New MemoryStream()
        writeBody(New BinaryWriter(body))
        reply.Write(token)
        reply.Write(CUShort(body.Length))
        reply.Write(body.ToArray())
    End Sub

    Private Sub WriteBVarChar(writer As BinaryWriter, text As String)
        writer.Write(CByte(text.Length))
        writer.Write(Encoding.Unicode.GetBytes(text))
    End Sub
End Module
