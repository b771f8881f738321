Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text

''' <summary>
''' Returns text for an integer id from records in an embedded resource, caching each result. The
''' first call opens the resource, reads a header choosing one shared key or per-record keys, and
''' keeps the calling assembly's public key token. Each id maps to a stream offset whose record
''' holds an optional key, a length with a flag bit, and bytes run through StreamCipher. Those bytes
''' are then XORed with the token if present and read as one byte per character or as UTF-16. Once
''' 685 entries are cached the reader is closed and the state cleared; a later miss reopens it.
''' </summary>
Friend Module StringResolver

    Private _reader As BinaryReader
    Private _sharedKey As Byte()
    Private _keyLength As Short
    Private _tokenMode As Boolean
    Private _publicKeyToken As Byte()
    Private ReadOnly _cache As New Dictionary(Of Integer, String)(685)

    ''' <summary>
    ''' Serialises callers, since they share the reader position and the cache.
    ''' </summary>
    <MethodImpl(MethodImplOptions.Synchronized)> _
    Friend Function ResolveString(ByVal id As Integer) As String
        Dim result As String = Nothing
        If _cache.TryGetValue(id, result) Then
            Return result
        End If

        If (_reader Is Nothing) Then
            Dim executing As Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim calling As Assembly = System.Reflection.Assembly.GetCallingAssembly

            _tokenMode = False

            _reader = New BinaryReader _
                     (executing.GetManifestResourceStream( _
                         ChrW(&H200B) & ChrW(&H2000) & ChrW(&H2003) & ChrW(&H2001) & ChrW(&H2006) & _
                         ChrW(&H2001) & ChrW(&H2000) & ChrW(&H2006) & ChrW(&H200B) & ChrW(&H2000) & _
                         ChrW(&H2005) & ChrW(&H2009) & ChrW(&H2004) & ChrW(&H200A)))

            ' Zero selects per-record keys with the length read next; otherwise the value is the
            ' byte count of a key shared by every record.
            Dim header As Short = _reader.ReadInt16() Xor CShort(1098)
            If header = 0 Then
                _keyLength = _reader.ReadInt16() Xor CShort(19401)
            Else
                _sharedKey = _reader.ReadBytes(header)
            End If

            _publicKeyToken = calling.GetName.GetPublicKeyToken()
            If Not _publicKeyToken Is Nothing AndAlso _publicKeyToken.Length = 0 Then
                _publicKeyToken = Nothing
            End If
        End If

        ' Offset of the record, recovered from the id by XOR.
        Dim offset As Integer = id Xor -323197445

        _reader.BaseStream.Position = offset

        Dim key As Byte()
        If Not _sharedKey Is Nothing Then
            key = _sharedKey
        Else
            Dim keyLength As Short
            ' -1 means each record begins with its own key length, XORed with the offset.
            If _keyLength = -1 Then
                keyLength = BitConverter.ToInt16(BitConverter.GetBytes(_reader.ReadInt16() Xor -16660 Xor offset), 0)
            Else
                keyLength = _keyLength
            End If

            If keyLength = 0 Then
                key = Nothing
            Else
                key = _reader.ReadBytes(keyLength)
            End If
        End If

        Dim length As Integer = _reader.ReadInt32() Xor offset Xor 1437925328
        ' The top bit flags one byte per character: a decoded &H80000005 gives 5 bytes read as 5
        ' characters.
        Dim isNarrow As Boolean = (length And Integer.MinValue) <> 0
        If isNarrow Then
            length = length And Integer.MaxValue
        End If

        Dim data As Byte() = StreamCipher.ApplyCipher(key, _reader.ReadBytes(length))

        If (Not _publicKeyToken Is Nothing) <> _tokenMode Then
            For index As Integer = 0 To length - 1
                ' Cycles through the first 8 token bytes, each rotated left by 3 bits.
                Dim mask As Integer = _publicKeyToken(index And 7)
                mask = ((mask << 3) Or (mask >> 5)) And &HFF
                data(index) = CByte(data(index) Xor mask)
            Next
        End If

        If isNarrow AndAlso Not _tokenMode Then
            Dim chars As Char() = New Char(length - 1) {}
            For index As Integer = 0 To length - 1
                chars(index) = ChrW(data(index))
            Next
            result = New String(chars)
        Else
            result = Encoding.Unicode.GetString(data, 0, data.Length)
        End If

        If _tokenMode Then
            result = ((id + length) Xor 936568).ToString("X")
        End If

        result = String.Intern(result)
        _cache.Add(id, result)

        ' 685 matches the cache capacity; reaching it releases the resource.
        If _cache.Count = 685 Then
            _reader.Close()
            _reader = Nothing
            _publicKeyToken = Nothing
            _sharedKey = Nothing
        End If

        Return result
    End Function

End Module
