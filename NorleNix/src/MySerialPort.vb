Imports System.IO.Ports

''' <summary>
''' The serial port of the models' own register I/O, and the Modbus CRC-16 of its frames (seed
''' FFFF, polynomial A001, low byte CRCL first): set CRCH and CRCL to 255, then Calc_CRC each byte.
''' </summary>
Public Module MySerialPort
    Public COM As New SerialPort
    Public CRCL As Byte
    Public CRCH As Byte

    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim crc As Integer = ((CInt(CRCH) << 8) Or CRCL) Xor Va
        For i As Integer = 0 To 7
            If (crc And 1) = 1 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
        Next
        CRCH = CByte(crc >> 8)
        CRCL = CByte(crc And &HFF)
    End Sub
End Module
