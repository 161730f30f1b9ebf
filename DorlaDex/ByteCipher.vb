''' <summary>
''' Transforms a byte array in place by XORing each byte with key byte 1, a keystream byte from a
''' linear congruential generator, and the previous input byte plus 3.
''' </summary>
Friend Module ByteCipher

    Public Function Crypt(ByVal key As Byte(), _
        ByVal data As Byte()) As Byte()
        ' This shares the caller's array instead of copying it, so data is overwritten.
        Dim result As Byte() = data
        Dim k As Int32 = result.Length
        Dim T As Byte = key(1)
        Dim temp1 As Byte = CType(((k + 11) Xor (T + 7)) And &HFF, Byte)
        Dim seed As UInt32 = CType((key(0) + (CUInt(key(2)) << 8)) + (CUInt(temp1) << 3), UInt32)
        Dim temp3 As UInt16 = 0
        For i As Int32 = 0 To k - 1
            ' Each generator step supplies 16 bits for two bytes: the low half at even i and the
            ' high half at odd i.
            If ((i And 1) = 0) Then
                seed = CType((seed * 214013UL + 2531011UL) And &HFFFFFFFFUL, UInt32)
                temp3 = CType(seed >> 16, UInt16)
            End If
            Dim temp2 As Byte = CType(temp3 And &HFF, Byte)
            temp3 >>= 8
            Dim d As Byte = result(i)
            result(i) = CType(((d Xor T) Xor ((temp1 + 3) Xor temp2)) And &HFF, Byte)
            temp1 = d
        Next
        Return result
    End Function

End Module
