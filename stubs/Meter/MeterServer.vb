' Stand-in for the S203TAD energy meter (the device the program configures): a Modbus RTU slave
' whose frames travel raw over TCP on 127.0.0.1 (no MBAP header). It answers functions 3, 6 and 16
' for its own address; other addresses and bad CRCs get silence, other functions exception 01.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class MeterServer
    ''' <summary>The holding registers; writes land here.</summary>
    Public Registers(65535) As Integer
    ''' <summary>True: frames are dropped unanswered, as by a meter that stopped answering.</summary>
    Public Property Silent As Boolean

    Private ReadOnly mPort As Integer
    Private ReadOnly mAddress As Integer
    Private mListener As TcpListener
    Private ReadOnly mClients As New List(Of TcpClient)

    ' Starting image, plain words: {register, value}.
    Private Shared ReadOnly Words As Integer(,) = {
        {0, 20224},                         ' MACHINE_ID
        {15, 1}, {16, 0},                   ' TA present; retransmitted phase L1
        {23, 0},                            ' frequency compensation (combo index)
        {25, 4 * 256 + 1},                  ' baud index 4 (38400) << 8 + response delay 1 (24: address, in New)
        {26, 1}, {27, 0}, {28, 0}, {29, 0}, ' three-phase 4 wires, 50 Hz, 1 stop bit, retransmits V rms
        {34, 0}, {35, 1},                   ' digital output: 1 pulse per energy unit (high, low word)
        {42, 0}, {43, 0}, {46, 0},          ' digital output phase; no Rogowski probe; output logic
        {49, 0}, {50, 15}, {51, 50},        ' energy reset allowed; demand time; cut-off current
        {132, &H38},                        ' status: voltage on A, B, C (bits 3-5); B/C not swapped (bit 6)
        {216, 5753},                        ' analog output, 10000 = full scale (230.1 V of 0-400 V)
        {221, 0}, {222, 0}, {223, 0},       ' display mode, language, password off
        {520, 0},                           ' digital output counter
        {920, 1},                           ' current output (4-20 mA)
        {914, 1520}, {916, 1498}, {918, 1533},  ' active counters +A, +B, +C (high words 0)
        {936, 12}, {938, 9}, {940, 15},         ' active counters -A, -B, -C
        {978, 610}, {980, 598}, {982, 622},     ' reactive counters +A, +B, +C
        {996, 3}, {998, 2}, {1000, 4}}          ' reactive counters -A, -B, -C

    ' Starting image, floats of two registers, high word first: {register, value}.
    Private Shared ReadOnly Floats As Double(,) = {
        {17, 50},                           ' TA ratio
        {19, 0}, {21, 400},                 ' retransmitted input range, V
        {30, 4}, {32, 20},                  ' output range, mA
        {36, 1000}, {40, 1}, {47, 1000},    ' energy ratio (kWh); TV ratio (none); reactive ratio (kVARh)
        {523, 1}, {525, 1}, {527, 1}, {529, 1}, {531, 1}, {533, 1},   ' user calibration I A, B, C; V A, B, C
        {134, 230.1}, {136, 229.8}, {138, 230.4}, {140, 230.1},       ' V rms A, B, C, total
        {957, 5.02}, {959, 4.97}, {961, 5.05}, {963, 15.04},          ' I rms A, B, C, total
        {150, 1039.6}, {152, 1027.9}, {154, 1047.2}, {156, 3114.7},   ' W
        {158, 503.5}, {160, 497.8}, {162, 507.2}, {164, 1508.5},      ' VAR
        {166, 1155.1}, {168, 1142.1}, {170, 1163.5}, {172, 3460.7},   ' VA
        {174, 0.9}, {176, 0.9}, {178, 0.9}, {180, 0.9}, {182, 50},    ' cos phi A, B, C, total; Hz
        {941, 1520.4}, {943, 12.3}, {945, 1498.7}, {947, 9.1}, {949, 1533.2}, {951, 15.6}, ' kWh +A -A +B -B +C -C
        {953, 4552.3}, {955, 37},                                     ' kWh +total, -total
        {1001, 610.2}, {1003, 3.1}, {1005, 598.4}, {1007, 2.7}, {1009, 622.9}, {1011, 4}, ' kVARh as above
        {1013, 1831.5}, {1015, 9.8}}

    Public Sub New(port As Integer, address As Integer, Optional fwCode As Integer = 2650)
        mPort = port
        mAddress = address
        For i As Integer = 0 To Words.GetLength(0) - 1
            Registers(Words(i, 0)) = Words(i, 1)
        Next
        For i As Integer = 0 To Floats.GetLength(0) - 1
            Dim b As Byte() = BitConverter.GetBytes(CSng(Floats(i, 1)))
            Registers(CInt(Floats(i, 0))) = b(3) * 256 + b(2)
            Registers(CInt(Floats(i, 0)) + 1) = b(1) * 256 + b(0)
        Next
        Registers(24) = address * 256         ' address << 8 + parity index 0 (None)
        Registers(900) = fwCode
    End Sub

    ''' <summary>The port listened on (the one chosen by the system when 0 was given).</summary>
    Public ReadOnly Property Port As Integer
        Get
            Return If(mListener Is Nothing, mPort, CType(mListener.LocalEndpoint, IPEndPoint).Port)
        End Get
    End Property

    Public Sub Start()
        mListener = New TcpListener(IPAddress.Loopback, mPort)
        mListener.Start()
        Dim t As New Thread(AddressOf Accept) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        If mListener IsNot Nothing Then mListener.Stop()
        SyncLock mClients
            For Each c As TcpClient In mClients
                c.Close()
            Next
            mClients.Clear()
        End SyncLock
    End Sub

    ' Each client gets its own thread; requests are served one at a time (SyncLock Registers).
    Private Sub Accept()
        Try
            Do
                Dim c As TcpClient = mListener.AcceptTcpClient()
                c.NoDelay = True
                SyncLock mClients
                    mClients.Add(c)
                End SyncLock
                Dim t As New Thread(Sub() Serve(c)) With {.IsBackground = True}
                t.Start()
            Loop
        Catch
            ' Listener stopped.
        End Try
    End Sub

    ' Buffers the bytes until a whole frame is there, then answers it.
    Private Sub Serve(c As TcpClient)
        Dim buf As New List(Of Byte)
        Dim tmp(255) As Byte
        Try
            Dim s As NetworkStream = c.GetStream()
            Do
                Dim n As Integer = s.Read(tmp, 0, tmp.Length)
                If n = 0 Then Exit Do
                buf.AddRange(New ArraySegment(Of Byte)(tmp, 0, n))
                Do
                    Dim size As Integer = FrameSize(buf)
                    If size = 0 OrElse buf.Count < size Then Exit Do
                    Dim frame As Byte() = buf.GetRange(0, size).ToArray()
                    buf.RemoveRange(0, size)
                    Dim reply As Byte() = Answer(frame)
                    If reply IsNot Nothing Then s.Write(reply, 0, reply.Length)
                Loop
            Loop
        Catch
            ' Connection reset, or closed by Stop.
        End Try
        c.Close()
        SyncLock mClients
            mClients.Remove(c)
        End SyncLock
    End Sub

    ' Length of the frame at the head of buf, 0 while not known yet. An unknown function has no
    ' known length: the bytes received so far are taken as its frame.
    Private Shared Function FrameSize(buf As List(Of Byte)) As Integer
        If buf.Count < 2 Then Return 0
        Select Case buf(1)
            Case 3, 6 : Return 8
            Case 16 : Return If(buf.Count < 7, 0, 9 + buf(6))
            Case Else : Return buf.Count
        End Select
    End Function

    ' The reply to one frame, or Nothing for silence.
    Private Function Answer(f As Byte()) As Byte()
        If Crc(f, f.Length) <> 0 OrElse f(0) <> mAddress Then Return Nothing
        Dim fn As Integer = f(1)
        If Silent Then
            Console.WriteLine("Meter {0}: fn {1} unanswered (silent)", mAddress, fn)
            Return Nothing
        End If
        If fn <> 3 AndAlso fn <> 6 AndAlso fn <> 16 Then Return Fault(fn, 1)
        Dim start As Integer = f(2) * 256 + f(3)
        Dim n As Integer = f(4) * 256 + f(5)     ' count (3, 16) or value (6)
        Dim values As New List(Of Integer)
        Dim r As List(Of Byte)
        SyncLock Registers
            Select Case fn
                Case 3
                    If n < 1 OrElse n > 125 Then Return Fault(fn, 3)
                    If start + n > 65536 Then Return Fault(fn, 2)
                    r = New List(Of Byte) From {f(0), 3, CByte(2 * n)}
                    For i As Integer = start To start + n - 1
                        values.Add(Registers(i))
                        r.Add(CByte((Registers(i) >> 8) And &HFF)) : r.Add(CByte(Registers(i) And &HFF))
                    Next
                Case 6
                    values.Add(n)
                    Registers(start) = n
                    If start = 130 Then Command(n)
                    r = New List(Of Byte)(New ArraySegment(Of Byte)(f, 0, 6))
                Case Else
                    If n < 1 OrElse n > 123 OrElse f(6) <> 2 * n Then Return Fault(fn, 3)
                    If start + n > 65536 Then Return Fault(fn, 2)
                    For i As Integer = 0 To n - 1
                        values.Add(f(7 + 2 * i) * 256 + f(8 + 2 * i))
                        Registers(start + i) = values(i)
                    Next
                    If start <= 130 AndAlso 130 < start + n Then Command(Registers(130))
                    r = New List(Of Byte)(New ArraySegment(Of Byte)(f, 0, 6))
            End Select
        End SyncLock
        Console.WriteLine("Meter {0}: fn {1} start {2} values {3}", mAddress, fn, start, String.Join(",", values))
        Return WithCrc(r)
    End Function

    ' Commands written to register 130. 45082 zeroes the energy counters and floats unless bit 0 of
    ' register 49 blocks it. 47818-47823 load the pair in 38-39 into the active counter +A, +B, +C,
    ' -A, -B, -C (913, 915, 917, 935, 937, 939); 47834-47839 likewise the reactive ones (977.., 995..).
    Private Sub Command(v As Integer)
        If v = 45082 Then
            If (Registers(49) And 1) = 0 Then
                Array.Clear(Registers, 913, 6) : Array.Clear(Registers, 935, 22)
                Array.Clear(Registers, 977, 6) : Array.Clear(Registers, 995, 22)
            End If
            Return
        End If
        Dim k As Integer, bases As Integer()
        If v >= 47818 AndAlso v <= 47823 Then
            k = v - 47818 : bases = {913, 935}
        ElseIf v >= 47834 AndAlso v <= 47839 Then
            k = v - 47834 : bases = {977, 995}
        Else
            Return
        End If
        Dim reg As Integer = bases(k \ 3) + 2 * (k Mod 3)
        Registers(reg) = Registers(38)
        Registers(reg + 1) = Registers(39)
    End Sub

    Private Function Fault(fn As Integer, code As Byte) As Byte()
        Console.WriteLine("Meter {0}: fn {1} exception {2}", mAddress, fn, code)
        Return WithCrc(New List(Of Byte) From {CByte(mAddress), CByte((fn Or &H80) And &HFF), code})
    End Function

    Private Shared Function WithCrc(r As List(Of Byte)) As Byte()
        Dim c As Integer = Crc(r.ToArray(), r.Count)
        r.Add(CByte(c And &HFF)) : r.Add(CByte(c >> 8))
        Return r.ToArray()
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
End Class
