' Supplies an exception with a decoded message and an in-place XOR cipher combining a key byte,
' the previous input byte and a linear congruential keystream.
Imports System.Text

Public NotInheritable Class DefaultSeededCache
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379034884))
    End Sub
End Class

Friend Module LcgXorCipher
    Public Function XorWithKeystream(
    ByVal key As Byte(),
    ByVal data As Byte()
    ) As Byte()

        ' Key needs at least three bytes; data is changed in place and returned.
        Dim xorKey As Byte = key(1)
        Dim length As Integer = data.Length

        Dim check As Byte = CByte(((length + 11) Xor (xorKey + 7)) And &HFF)

        Dim rnd As UInteger = (CUInt(key(0)) Or (CUInt(key(2)) << 8)) + (CUInt(check) << 3)

        Dim m As UShort = 0

        For i As Integer = 0 To length - 1
            ' Each generator step feeds two positions: low byte at even i, high byte at odd i.
            If (i And 1) = 0 Then
                rnd = CUInt((CULng(rnd) * 214013UL + 2531011UL) And &HFFFFFFFFUL)
                m = CUShort(rnd >> 16)
            End If

            Dim gama As Byte = CByte(m And &HFF)
            m >>= 8

            Dim d As Byte = data(i)
            data(i) = CByte((d Xor xorKey Xor (check + 3) Xor gama) And &HFF)
            ' The pre-XOR byte feeds the next position's mask.
            check = d
        Next

        Return data

    End Function
End Module
