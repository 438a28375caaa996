' Computes a 16-bit CRC over a byte array: the register starts with all 16 bits set, and each byte
' is XORed into its low end and then shifted out one bit at a time, least significant first.
Namespace Crypt
Public Class CRC16
    Public Function ComputeCrc(ByVal cp() As Byte) As Long
        Dim crc As Long
        Dim j As Long
        Dim i As Long

        crc = 65535
        For j = LBound(cp) To UBound(cp)
            crc = crc Xor cp(j)
            i = 8
            Do
                ' When the bit shifted out is 1, the register is also XORed with 40961; this
                ' repeats eight times per byte.
                If (crc And 1) Then
                    crc = crc >> 1
                    crc = crc Xor 40961
                Else
                    crc = crc >> 1
                End If
                i = i - 1
            Loop While i >= 1
        Next
        ComputeCrc = crc And 65535
    End Function
End Class
End Namespace
