''' <summary>
''' CRC-8: Poly 0x07 (X8+X2+X1+1), init 0, no reflection, no final xor.
''' </summary>
Public Class myCrc8
    Public Function CRC8(ByVal buffer As Byte()) As Byte
        Dim crc As Integer = 0
        For Each b As Byte In buffer
            crc = crc Xor b
            For i As Integer = 0 To 7
                If (crc And &H80) <> 0 Then
                    crc = ((crc << 1) Xor &H7) And &HFF
                Else
                    crc = (crc << 1) And &HFF
                End If
            Next
        Next
        Return CByte(crc)
    End Function
End Class

''' <summary>
''' CRC-16/MODBUS: Poly 0x8005 reflected (0xA001), init 0xFFFF, returned as {high byte, low byte}.
''' </summary>
Public Class myCrc16ModBus
    Public Function CRC16MODBUS(ByVal buffer As Byte()) As Byte()
        Dim crc As Integer = &HFFFF
        For Each b As Byte In buffer
            crc = crc Xor b
            For i As Integer = 0 To 7
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        Return New Byte() {CByte(crc >> 8), CByte(crc And &HFF)}
    End Function
End Class

''' <summary>
''' CRC-32: Poly 0x4C11DB7 reflected (0xEDB88320), init and final xor 0xFFFFFFFF.
''' </summary>
Public Class myCrc32
    Public Function crc32byt(ByVal buffer As Byte()) As Long
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b As Byte In buffer
            crc = crc Xor b
            For i As Integer = 0 To 7
                If (crc And 1UI) <> 0 Then
                    crc = (crc >> 1) Xor &HEDB88320UI
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        Return crc Xor &HFFFFFFFFUI
    End Function
End Class
