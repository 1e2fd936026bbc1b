''' <summary>
''' Part of the SQL Server stand-in: the TDS data types (MS-TDS TYPE_INFO and values) of the stored
''' procedures' parameters and result columns: int, bit, uniqueidentifier, datetime, decimal (results
''' only), varchar and nvarchar (also max, as partially length-prefixed data), binary (the row version).
''' </summary>
Public Class TdsType
    Public Code As Byte
    Public Length As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public Collation As Byte() = DefaultCollation

    ' The server's collation: LCID 1033, case-insensitive, sort order 52, so varchar is code page 1252.
    Public Shared ReadOnly DefaultCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Ansi As Text.Encoding = Text.Encoding.GetEncoding(1252)
    Private Shared ReadOnly Day0 As New Date(1900, 1, 1)

    ''' <summary>
    ''' The type of a result set's column of the given .NET type (text as nvarchar(max)).
    ''' </summary>
    Public Shared Function ForColumn(ByVal type As Type) As TdsType
        Select Case type
            Case GetType(Integer) : Return New TdsType With {.Code = &H26, .Length = 4}
            Case GetType(Boolean) : Return New TdsType With {.Code = &H68, .Length = 1}
            Case GetType(Guid) : Return New TdsType With {.Code = &H24, .Length = 16}
            Case GetType(Date) : Return New TdsType With {.Code = &H6F, .Length = 8}
            Case GetType(Decimal) : Return New TdsType With {.Code = &H6A, .Length = 17, .Precision = 38, .Scale = 4}
            Case GetType(Byte()) : Return New TdsType With {.Code = &HAD, .Length = 8}
            ' Every other .NET type, text included, is described as nvarchar(max), so each string
            ' result goes out as PLP chunks; SQL Server instead describes a column by its declared
            ' type and length.
            Case Else : Return New TdsType With {.Code = &HE7, .Length = &HFFFF}
        End Select
    End Function

    ' varchar, nvarchar and binary have a two-byte length; 0xFFFF is (max), sent as PLP chunks.
    Public ReadOnly Property HasUShortLength() As Boolean
        Get
            Return (Code And &H80) <> 0
        End Get
    End Property

    Public ReadOnly Property IsMax() As Boolean
        Get
            Return HasUShortLength AndAlso Length = &HFFFF
        End Get
    End Property

    Public Function Decode(ByVal bytes As Byte()) As Object
        Select Case Code
            Case &H26 : Return BitConverter.ToInt32(bytes, 0)
            Case &H68 : Return bytes(0) <> 0
            Case &H24 : Return New Guid(bytes)
            Case &H6F : Return Day0.AddDays(BitConverter.ToInt32(bytes, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(bytes, 4) / 0.3))
            ' Varchar is always decoded with code page 1252, and the collation that ReadTypeInfo
            ' took from the client is ignored; SQL Server takes the code page from that collation.
            Case &HA7 : Return Ansi.GetString(bytes)
            Case &HE7 : Return Text.Encoding.Unicode.GetString(bytes)
            Case &HAD : Return bytes
            Case Else : Throw New NotSupportedException("TDS type 0x" & Hex(Code) & " is not served.")
        End Select
    End Function

    Public Function Encode(ByVal value As Object) As Byte()
        Select Case Code
            Case &H26 : Return BitConverter.GetBytes(CInt(value))
            Case &H68 : Return New Byte() {CByte(If(CBool(value), 1, 0))}
            Case &H24 : Return CType(value, Guid).ToByteArray()
            Case &H6F
                Dim time As Date = CDate(value)
                Return BitConverter.GetBytes((time.Date - Day0).Days).Concat(BitConverter.GetBytes(CUInt(Math.Round(time.TimeOfDay.TotalMilliseconds * 0.3)))).ToArray()
            Case &H6A
                ' Sign, then the value times 10^scale as a 16-byte integer.
                Dim number As Decimal = CDec(value)
                Dim bits() As Integer = Decimal.GetBits(Decimal.Truncate(Math.Abs(number) * CDec(10 ^ Scale)))
                Dim bytes As New List(Of Byte) From {CByte(If(number < 0, 0, 1))}
                For i As Integer = 0 To 3
                    bytes.AddRange(BitConverter.GetBytes(If(i < 3, bits(i), 0)))
                Next
                Return bytes.ToArray()
            Case &HA7 : Return Ansi.GetBytes(CStr(value))
            Case &HE7 : Return Text.Encoding.Unicode.GetBytes(CStr(value))
            Case &HAD : Return CType(value, Byte())
            Case Else : Throw New NotSupportedException("TDS type 0x" & Hex(Code) & " is not served.")
        End Select
    End Function

End Class

''' <summary>
''' Reads a client's message: little-endian numbers, B_VARCHAR names, TYPE_INFO and values.
''' </summary>
Public Class TdsReader
    Inherits BinaryReader

    Public Sub New(ByVal message As Byte())
        MyBase.New(New MemoryStream(message))
    End Sub

    Public Function ReadBVarChar() As String
        Return Text.Encoding.Unicode.GetString(ReadBytes(ReadByte() * 2))
    End Function

    Public Function ReadTypeInfo() As TdsType
        Dim type As New TdsType With {.Code = ReadByte()}
        Select Case type.Code
            Case &H26, &H68, &H24, &H6F
                type.Length = ReadByte()
            Case &HA7, &HE7
                type.Length = ReadUInt16()
                type.Collation = ReadBytes(5)
            Case &HAD
                type.Length = ReadUInt16()
            Case Else
                ' Decimal and the fixed-length non-nullable codes throw here, so such parameters
                ' are refused, whereas SQL Server accepts them as parameters.
                Throw New NotSupportedException("TDS type 0x" & Hex(type.Code) & " is not served.")
        End Select
        Return type
    End Function

    Public Function ReadValue(ByVal type As TdsType) As Object
        If type.IsMax Then
            If ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
            Dim data As New MemoryStream
            Dim chunk As Integer = ReadInt32()
            Do While chunk > 0
                data.Write(ReadBytes(chunk), 0, chunk)
                chunk = ReadInt32()
            Loop
            Return type.Decode(data.ToArray())
        End If
        Dim length As Integer = If(type.HasUShortLength, ReadUInt16(), ReadByte())
        If length = &HFFFF OrElse (length = 0 AndAlso Not type.HasUShortLength) Then Return DBNull.Value
        Return type.Decode(ReadBytes(length))
    End Function

End Class

''' <summary>
''' Writes a response's tokens (MS-TDS 2.2.7): little-endian numbers, B_VARCHAR text, TYPE_INFO and values.
''' </summary>
Public Class TdsWriter
    Inherits BinaryWriter

    Public Sub New()
        MyBase.New(New MemoryStream)
    End Sub

    Public Function ToArray() As Byte()
        Flush()
        Return CType(BaseStream, MemoryStream).ToArray()
    End Function

    Public Shared Function BVarChar(ByVal text As String) As Byte()
        Return New Byte() {CByte(text.Length)}.Concat(Global.System.Text.Encoding.Unicode.GetBytes(text)).ToArray()
    End Function

    ''' <summary>
    ''' A token with a two-byte length before its body.
    ''' </summary>
    Public Sub Token(ByVal code As Byte, ByVal body As Action(Of TdsWriter))
        Dim w As New TdsWriter
        body(w)
        Dim bytes As Byte() = w.ToArray()
        Write(code)
        Write(CUShort(bytes.Length))
        Write(bytes)
    End Sub

    Public Sub EnvChange(ByVal type As Byte, ByVal newValue As Byte(), ByVal oldValue As Byte())
        Token(&HE3, Sub(body)
                        body.Write(type)
                        body.Write(newValue)
                        body.Write(oldValue)
                    End Sub)
    End Sub

    Public Sub Done(ByVal token As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long)
        Write(token)
        Write(status)
        Write(command)
        Write(count)
    End Sub

    Public Sub TypeInfo(ByVal type As TdsType)
        Write(type.Code)
        If type.HasUShortLength Then Write(CUShort(type.Length)) Else Write(CByte(type.Length))
        If type.Code = &H6A Then
            Write(type.Precision)
            Write(type.Scale)
        End If
        If type.Code = &HA7 OrElse type.Code = &HE7 Then Write(type.Collation)
    End Sub

    Public Sub Value(ByVal type As TdsType, ByVal data As Object)
        Dim bytes As Byte() = If(data Is Nothing OrElse IsDBNull(data), Nothing, type.Encode(data))
        If type.IsMax Then
            If bytes Is Nothing Then
                Write(ULong.MaxValue)
            Else
                Write(CULng(bytes.Length))
                If bytes.Length > 0 Then
                    Write(bytes.Length)
                    Write(bytes)
                End If
                Write(0)
            End If
        ElseIf type.HasUShortLength Then
            Write(CUShort(If(bytes Is Nothing, &HFFFF, bytes.Length)))
            If bytes IsNot Nothing Then Write(bytes)
        Else
            Write(CByte(If(bytes Is Nothing, 0, bytes.Length)))
            If bytes IsNot Nothing Then Write(bytes)
        End If
    End Sub

    ''' <summary>
    ''' COLMETADATA for the table's columns (a row version, Byte(), as timestamp), then a ROW per row.
    ''' </summary>
    Public Sub Rows(ByVal table As DataTable)
        Dim types As TdsType() = table.Columns.Cast(Of DataColumn).Select(Function(c) TdsType.ForColumn(c.DataType)).ToArray()
        Write(CByte(&H81))
        Write(CUShort(types.Length))
        For i As Integer = 0 To types.Length - 1
            Write(If(types(i).Code = &HAD, 80, 0))
            Write(CUShort(1))
            TypeInfo(types(i))
            Write(BVarChar(table.Columns(i).ColumnName))
        Next
        For Each row As DataRow In table.Rows
            Write(CByte(&HD1))
            For i As Integer = 0 To types.Length - 1
                Value(types(i), row(i))
            Next
        Next
    End Sub

    ''' <summary>
    ''' RETURNVALUE: an output parameter's value, in the type the client gave it.
    ''' </summary>
    Public Sub ReturnValue(ByVal ordinal As Integer, ByVal parameter As TdsParameter)
        Write(CByte(&HAC))
        Write(CUShort(ordinal))
        Write(BVarChar(parameter.Name))
        Write(CByte(1))
        Write(0)
        Write(CUShort(1))
        TypeInfo(parameter.Type)
        Value(parameter.Type, parameter.Value)
    End Sub

End Class
