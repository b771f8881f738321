Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

' Sets the text of one id in the string resource that StringResolver reads (its format: StringResolver.vb
' and StreamCipher.vb). A missing resource is made with a new random key. The ids that src/ uses bound each
' record: a text that would run into the next id's record is refused.
' Usage: dotnet run --project tools/StringEncoder -- <resource> <src folder> <id> <text>
Module StringEncoder

    Function Main(ByVal args As String()) As Integer
        Dim resource As String = args(0)
        Dim offset As Integer = CInt(args(2)) Xor -323197445
        Dim text As String = args(3)

        Dim nextOffset As Integer = Integer.MaxValue
        For Each source As String In Directory.GetFiles(args(1), "*.vb")
            For Each found As Match In Regex.Matches(File.ReadAllText(source), "ResolveString\((-?\d+)\)")
                Dim other As Integer = CInt(found.Groups(1).Value) Xor -323197445
                If other > offset AndAlso other < nextOffset Then nextOffset = other
            Next
        Next

        Dim narrow As Boolean = text.All(Function(c) AscW(c) < 256)
        Dim data As Byte() = If(narrow, text.Select(Function(c) CByte(AscW(c))).ToArray(), Encoding.Unicode.GetBytes(text))
        If offset + 4 + data.Length > nextOffset Then
            Console.Error.WriteLine("refused: {0} bytes, room for {1}", data.Length, nextOffset - offset - 4)
            Return 1
        End If

        Dim bytes As Byte()
        If File.Exists(resource) Then
            bytes = File.ReadAllBytes(resource)
        Else
            Dim key(7) As Byte
            Call New Random().NextBytes(key)
            bytes = BitConverter.GetBytes(CShort(key.Length Xor 1098)).Concat(key).ToArray()
        End If
        Dim keyLength As Integer = BitConverter.ToInt16(bytes, 0) Xor 1098
        Dim sharedKey As Byte() = bytes.Skip(2).Take(keyLength).ToArray()
        If bytes.Length < offset + 4 + data.Length Then Array.Resize(bytes, offset + 4 + data.Length)

        Dim length As Integer = data.Length Or If(narrow, Integer.MinValue, 0)
        BitConverter.GetBytes(length Xor offset Xor 1437925328).CopyTo(bytes, offset)
        Encrypt(sharedKey, data).CopyTo(bytes, offset + 4)
        File.WriteAllBytes(resource, bytes)
        Return 0
    End Function

    ' The keystream of StreamCipher.ApplyCipher, where each byte is chained to the encrypted byte before it.
    Private Function Encrypt(ByVal key As Byte(), ByVal data As Byte()) As Byte()
        Dim seed As Byte = key(1)
        Dim previous As Byte = CByte(((data.Length + 11) Xor (seed + 7)) And &HFF)
        Dim state As UInteger = (CUInt(key(0)) Or (CUInt(key(2)) << 8)) + (CUInt(previous) << 3)
        Dim block As UShort = 0
        For index As Integer = 0 To data.Length - 1
            If (index And 1) = 0 Then
                state = CUInt((CULng(state) * 214013UL + 2531011UL) And &HFFFFFFFFUL)
                block = CUShort(state >> 16)
            End If
            Dim mask As Byte = CByte(block And &HFF)
            block = CUShort(block >> 8)
            data(index) = CByte((data(index) Xor seed Xor (previous + 3) Xor mask) And &HFF)
            previous = data(index)
        Next
        Return data
    End Function

End Module
