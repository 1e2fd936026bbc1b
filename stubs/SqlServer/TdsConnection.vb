''' <summary>
''' Stands in for SQL Server's end of one TDS connection (the public MS-TDS specification), as far as
''' System.Data.SqlClient uses it with Encrypt=False and a SQL login: PRELOGIN is answered with encryption
''' not supported, LOGIN7 is accepted (TDS 7.4), and each RPC request runs a stored procedure of the
''' RegistrationDatabase, answered with its result set, row count, return status and output parameters.
''' The connection serves requests until the client closes it.
''' </summary>
Public Class TdsConnection

    ' The packet size given to the client at login; responses are split into packets of this size.
    Private Const PacketSize As Integer = 4096

    ' PRELOGIN answer: VERSION 16.0, ENCRYPTION 2 (not supported), INSTOPT 0, THREADID (none), MARS 0.
    Private Shared ReadOnly PreLogin As Byte() = {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                                                  16, 0, 0, 0, 0, 0, 2, 0, 0}

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly database As RegistrationDatabase

    Public Sub New(ByVal client As TcpClient, ByVal database As RegistrationDatabase)
        Me.client = client
        Me.stream = client.GetStream()
        Me.database = database
    End Sub

    Public Sub Serve()
        Try
            Dim type As Byte
            Dim message As Byte() = ReadMessage(type)
            Do While message IsNot Nothing
                Select Case type
                    Case &H12
                        Send(PreLogin)
                    Case &H10
                        Send(LoginResponse())
                    Case &H3
                        Send(RpcResponse(New TdsReader(message)))
                    Case Else
                        Send(ErrorResponse("Only stored procedure calls (RPC) are served.", &HFD))
                End Select
                message = ReadMessage(type)
            Loop
        Catch ex As IOException
        Finally
            client.Close()
        End Try
    End Sub

    Private Function LoginResponse() As Byte()
        Dim w As New TdsWriter
        w.EnvChange(1, TdsWriter.BVarChar("Registration"), TdsWriter.BVarChar("master"))
        w.EnvChange(7, New Byte() {5}.Concat(TdsType.DefaultCollation).ToArray(), New Byte() {0})
        w.Token(&HAD, Sub(body)
                          body.Write(CByte(1))
                          body.Write(New Byte() {&H74, 0, 0, 4})
                          body.Write(TdsWriter.BVarChar("SQL Server stand-in"))
                          body.Write(New Byte() {16, 0, 0, 0})
                      End Sub)
        w.EnvChange(4, TdsWriter.BVarChar(CStr(PacketSize)), TdsWriter.BVarChar(CStr(PacketSize)))
        w.Done(&HFD, 0, 0, 0)
        Return w.ToArray()
    End Function

    ''' <summary>
    ''' An RPC request: ALL_HEADERS, the procedure's name, option flags, then the parameters (name, status,
    ''' TYPE_INFO, value). Its result set, rows affected, return status 0, output parameters, DONEPROC.
    ''' </summary>
    Private Function RpcResponse(ByVal r As TdsReader) As Byte()
        Try
            r.BaseStream.Position = r.ReadInt32()
            Dim procedure As String = Text.Encoding.Unicode.GetString(r.ReadBytes(r.ReadUInt16() * 2))
            r.ReadUInt16()
            Dim parameters As New List(Of TdsParameter)
            Do While r.BaseStream.Position < r.BaseStream.Length
                Dim parameter As New TdsParameter With {.Name = r.ReadBVarChar()}
                parameter.IsOutput = (r.ReadByte() And 1) = 1
                parameter.Type = r.ReadTypeInfo()
                parameter.Value = r.ReadValue(parameter.Type)
                parameters.Add(parameter)
            Loop

            Dim rowsAffected As Integer
            Dim result As DataTable = database.Execute(procedure, parameters, rowsAffected)
            Dim w As New TdsWriter
            If result IsNot Nothing Then
                w.Rows(result)
                w.Done(&HFF, &H11, &HC1, rowsAffected)
            ElseIf rowsAffected >= 0 Then
                ' A statement that changed rows (an insert, update or delete).
                w.Done(&HFF, &H11, &HC5, rowsAffected)
            End If
            w.Write(CByte(&H79))
            w.Write(0)
            For i As Integer = 0 To parameters.Count - 1
                If parameters(i).IsOutput Then w.ReturnValue(i, parameters(i))
            Next
            w.Done(&HFE, 0, 0, 0)
            Return w.ToArray()
        Catch ex As Exception
            Console.WriteLine(ex.ToString())
            Return ErrorResponse(ex.Message, &HFE)
        End Try
    End Function

    Private Shared Function ErrorResponse(ByVal message As String, ByVal doneToken As Byte) As Byte()
        Dim w As New TdsWriter
        w.Token(&HAA, Sub(body)
                          body.Write(50000)
                          body.Write(CByte(1))
                          body.Write(CByte(16))
                          body.Write(CUShort(message.Length))
                          body.Write(Text.Encoding.Unicode.GetBytes(message))
                          body.Write(TdsWriter.BVarChar("SqlServer"))
                          body.Write(TdsWriter.BVarChar(""))
                          body.Write(0)
                      End Sub)
        w.Done(doneToken, 2, 0, 0)
        Return w.ToArray()
    End Function

    ''' <summary>
    ''' The payload of the client's next message (its packets joined), or Nothing when it has closed.
    ''' </summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header As Byte()
        Do
            header = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim body As Byte() = ReadExactly(header(2) * 256 + header(3) - 8)
            If body Is Nothing Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadExactly(ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        Do While done < count
            Dim read As Integer = stream.Read(buffer, done, count - done)
            If read = 0 Then Return Nothing
            done += read
        Loop
        Return buffer
    End Function

    ''' <summary>
    ''' Sends a response as tabular-result packets (type 4), the last one marked end of message.
    ''' </summary>
    Private Sub Send(ByVal payload As Byte())
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + size = payload.Length
            Dim length As Integer = size + 8
            stream.Write(New Byte() {4, CByte(If(last, 1, 0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, packetId, 0}, 0, 8)
            stream.Write(payload, offset, size)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

End Class

''' <summary>
''' A stored procedure's parameter as the client sent it; the procedure sets Value of an output one.
''' </summary>
Public Class TdsParameter
    Public Name As String
    Public IsOutput As Boolean
    Public Type As TdsType
    Public Value As Object
End Class
