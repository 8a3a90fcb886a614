' Part of the SQL Server stand-in: one client connection, speaking TDS. It answers the pre-login and
' the login, runs each SQL batch and each sp_executesql call through Databases, and answers DONE, or
' an ERROR token and DONE with its error bit when the statement fails.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Class Session

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly databases As Databases

    Public Sub New(ByVal client As TcpClient, ByVal databases As Databases)
        Me.client = client
        Me.stream = client.GetStream()
        Me.databases = databases
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message = ReadMessage(type)
                If message Is Nothing Then Exit Do
                ' Message types other than pre-login, login, batch and RPC get no reply here, such
                ' as an attention, which SQL Server answers with a DONE carrying its
                ' acknowledgement bit.
                Select Case type
                    Case &H12
                        ' VERSION 15.0.2000, ENCRYPTION not supported, INSTOPT 0, THREADID empty, MARS off.
                        Send({0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                              15, 0, 7, 208, 0, 0, 2, 0, 0})
                    Case &H10
                        ' The login is acknowledged without checking its credentials, where SQL
                        ' Server would refuse a failed login with an error.
                        Send(Login())
                    Case 1
                        Dim headers = BitConverter.ToInt32(message, 0)
                        Send(Execute(Encoding.Unicode.GetString(message, headers, message.Length - headers), Nothing))
                    Case 3
                        Send(ExecuteRpc(message))
                End Select
            Loop
        Catch ex As IOException
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>Joins the packets of one message until the end-of-message bit; Nothing once the client is gone.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim payload = ReadExactly(header(2) * 256 + header(3) - 8)
            If payload Is Nothing Then Return Nothing
            message.Write(payload, 0, payload.Length)
            If (header(1) And 1) <> 0 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(ByVal count As Integer) As Byte()
        Dim data(count - 1) As Byte
        Dim read = 0
        While read < count
            Dim n = stream.Read(data, read, count - read)
            If n = 0 Then Return Nothing
            read += n
        End While
        Return data
    End Function

    Private Sub Send(ByVal payload As Byte())
        Dim length = payload.Length + 8
        Dim packet(length - 1) As Byte
        packet(0) = 4
        ' Each reply goes out as a single packet flagged end-of-message, however long it is, where
        ' SQL Server splits replies at the negotiated packet size.
        packet(1) = 1
        packet(2) = CByte(length >> 8)
        packet(3) = CByte(length And &HFF)
        packet(6) = 1
        payload.CopyTo(packet, 8)
        stream.Write(packet, 0, length)
    End Sub

    ''' <summary>The collation, the login acknowledgement (TDS 7.4, version 15.0.2000) and DONE.</summary>
    Private Function Login() As Byte()
        Dim reply As New MemoryStream
        Dim w As New BinaryWriter(reply)
        w.Write(New Byte() {&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, &H34, 0})
        Dim program = Encoding.Unicode.GetBytes(InstanceName)
        w.Write(CByte(&HAD))
        w.Write(CUShort(10 + program.Length))
        w.Write(New Byte() {1, &H74, 0, 0, 4, CByte(InstanceName.Length)})
        w.Write(program)
        w.Write(New Byte() {15, 0, 7, 208})
        WriteDone(w, 0)
        Return reply.ToArray()
    End Function

    ''' <summary>
    ''' An sp_executesql call: the statement, its declarations, then the named NVARCHAR values.
    ''' </summary>
    Private Function ExecuteRpc(ByVal message As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(message))
        r.ReadBytes(r.ReadInt32() - 4)
        ' 0xFFFF, procedure id 10 (sp_executesql), option flags.
        r.ReadBytes(6)
        ' The procedure id read above is never checked, so every RPC runs as sp_executesql with
        ' NVARCHAR parameters, whereas SQL Server calls the procedure it names and reads each
        ' parameter's own type.
        Dim values As New List(Of String)
        Dim parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            ' Status, then type NVARCHAR.
            r.ReadBytes(2)
            Dim maxLength = r.ReadUInt16()
            r.ReadBytes(5)
            Dim value As New MemoryStream
            If maxLength = &HFFFF Then
                r.ReadUInt64()
                Do
                    Dim chunk = r.ReadInt32()
                    If chunk = 0 Then Exit Do
                    value.Write(r.ReadBytes(chunk), 0, chunk)
                Loop
            Else
                Dim length = r.ReadUInt16()
                value.Write(r.ReadBytes(length), 0, length)
            End If
            values.Add(Encoding.Unicode.GetString(value.ToArray()))
            If values.Count > 2 Then parameters(name) = values.Last()
        End While
        Return Execute(values(0), parameters)
    End Function

    Private Function Execute(ByVal statement As String, ByVal parameters As Dictionary(Of String, String)) As Byte()
        Try
            databases.Run(statement, parameters)
        Catch ex As Exception
            Return Failure(If(TypeOf ex Is ServerError, CType(ex, ServerError).Number, 50000), ex.Message)
        End Try
        Dim reply As New MemoryStream
        WriteDone(New BinaryWriter(reply), 0)
        Return reply.ToArray()
    End Function

    ''' <summary>An ERROR token of severity 16, then DONE with its error bit.</summary>
    Private Function Failure(ByVal number As Integer, ByVal text As String) As Byte()
        Dim reply As New MemoryStream
        Dim w As New BinaryWriter(reply)
        Dim message = Encoding.Unicode.GetBytes(text)
        Dim server = Encoding.Unicode.GetBytes(InstanceName)
        w.Write(CByte(&HAA))
        w.Write(CUShort(4 + 1 + 1 + 2 + message.Length + 1 + server.Length + 1 + 4))
        w.Write(number)
        w.Write(New Byte() {1, 16})
        w.Write(CUShort(text.Length))
        w.Write(message)
        w.Write(CByte(InstanceName.Length))
        w.Write(server)
        w.Write(CByte(0))
        w.Write(1)
        WriteDone(w, 2)
        Return reply.ToArray()
    End Function

    Private Shared Sub WriteDone(ByVal w As BinaryWriter, ByVal status As UShort)
        w.Write(CByte(&HFD))
        w.Write(status)
        w.Write(CUShort(0))
        w.Write(0UL)
    End Sub

End Class
