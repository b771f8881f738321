''' <summary>
''' Transforms data in place and returns the same array: a linear congruential state seeded from key
''' bytes 0 and 2 and the length gives two mask bytes per step, and each byte is XORed with key byte
''' 1, the previous input byte plus three, and a mask.
''' </summary>
Friend Module StreamCipher
    Public Function ApplyCipher(ByVal key As Byte(), ByVal data As Byte()) As Byte()
        Dim seed As Byte = key(1)
        Dim length As Integer = data.Length
        Dim previous As Byte = CByte(((length + 11) Xor (seed + 7)) And &HFF)
        Dim state As UInteger = (CUInt(key(0)) Or (CUInt(key(2)) << 8)) + (CUInt(previous) << 3)
        Dim block As UShort = 0
        For index As Integer = 0 To length - 1
            If (index And 1) = 0 Then
                ' Computed in 64 bits and masked so the 32-bit wrap cannot overflow.
                state = CUInt((CULng(state) * 214013UL + 2531011UL) And &HFFFFFFFFUL)
                block = CUShort(state >> 16)
            End If
            Dim mask As Byte = CByte(block And &HFF)
            block = CUShort(block >> 8)
            Dim current As Byte = data(index)
            data(index) = CByte((current Xor seed Xor (previous + 3) Xor mask) And &HFF)
            previous = current
        Next index
        Return data
    End Function
End Module
