' Stand-in for the maker's Controlli library: Modbus RTU master over clsSeriale
' (functions 3, 6 and 16). Any failure gives an empty array.
Public Class clsModbus
    Private mSer As clsSeriale

    Public Property Address As Integer
    ''' <summary>Reply timeout of one try, in ms.</summary>
    Public Property Timeout As Integer = 1000
    ''' <summary>Number of tries; less than 1 counts as 1.</summary>
    Public Property nRetry As Integer = 1

    Public Sub Modbus_setSerial(s As clsSeriale)
        mSer = s
    End Sub

    Public Function Read_Holding_Registers(start As Integer, count As Integer) As Integer()
        Dim r As Byte() = Transazione(New Byte() {3, Hi(start), Lo(start), Hi(count), Lo(count)}, 5 + 2 * count)
        If r Is Nothing OrElse r(2) <> 2 * count Then Return New Integer() {}
        Dim v(count - 1) As Integer
        For i As Integer = 0 To count - 1
            v(i) = r(3 + 2 * i) * 256 + r(4 + 2 * i)
        Next
        Return v
    End Function

    Public Function Write_Multiple_Register(start As Integer, count As Integer, values As Integer()) As Integer()
        Dim pdu(5 + 2 * count) As Byte
        pdu(0) = 16 : pdu(1) = Hi(start) : pdu(2) = Lo(start) : pdu(3) = Hi(count) : pdu(4) = Lo(count)
        pdu(5) = Lo(2 * count)
        For i As Integer = 0 To count - 1
            pdu(6 + 2 * i) = Hi(values(i))
            pdu(7 + 2 * i) = Lo(values(i))
        Next
        Return Eco(Transazione(pdu, 8))
    End Function

    Public Function Write_Single_Register(register As Integer, value As Integer) As Integer()
        Return Eco(Transazione(New Byte() {6, Hi(register), Lo(register), Hi(value), Lo(value)}, 8))
    End Function

    ' The two fields that a write reply echoes.
    Private Shared Function Eco(r As Byte()) As Integer()
        If r Is Nothing Then Return New Integer() {}
        Return New Integer() {r(2) * 256 + r(3), r(4) * 256 + r(5)}
    End Function

    ' Sends address + pdu + CRC and returns the valid reply of lung bytes, or Nothing.
    Private Function Transazione(pdu As Byte(), lung As Integer) As Byte()
        Try
            Dim frame(pdu.Length + 2) As Byte
            frame(0) = Lo(Address)
            pdu.CopyTo(frame, 1)
            Dim c As Integer = Crc(frame, frame.Length - 2)
            frame(frame.Length - 2) = Lo(c)
            frame(frame.Length - 1) = Hi(c)
            For t As Integer = 1 To Math.Max(nRetry, 1)
                ' A port closed by another routine (or by the peer) is reopened with the last settings.
                If Not mSer.Serial_isOpen() Then mSer.Serial_Open()
                mSer.Svuota()
                mSer.Scrivi(frame)
                Dim sw As Stopwatch = Stopwatch.StartNew()
                Dim r(lung - 1) As Byte
                ' An exception reply is 5 bytes long: read those first, then the rest.
                If mSer.Leggi(r, 0, 5, Timeout) < 5 OrElse (r(1) And &H80) <> 0 Then Continue For
                If mSer.Leggi(r, 5, lung - 5, Timeout - sw.ElapsedMilliseconds) < lung - 5 Then Continue For
                If Crc(r, lung) = 0 AndAlso r(0) = frame(0) AndAlso r(1) = pdu(0) Then Return r
            Next
        Catch
        End Try
        Return Nothing
    End Function

    ' CRC-16/MODBUS of the first n bytes; 0 over a whole frame whose CRC is right.
    Private Shared Function Crc(b As Byte(), n As Integer) As Integer
        Dim c As Integer = &HFFFF
        For i As Integer = 0 To n - 1
            c = c Xor b(i)
            For k As Integer = 1 To 8
                If (c And 1) <> 0 Then c = (c >> 1) Xor &HA001 Else c >>= 1
            Next
        Next
        Return c
    End Function

    Private Shared Function Hi(v As Integer) As Byte
        Return CByte((v >> 8) And &HFF)
    End Function

    Private Shared Function Lo(v As Integer) As Byte
        Return CByte(v And &HFF)
    End Function
End Class
