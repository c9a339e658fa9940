' Stand-in for the maker's Controlli library: a serial port whose bytes travel over TCP.
' The setting CONTROLLI_PORTS (environment variable) names the ports and their addresses,
' for example "COM1=127.0.0.1:5020;COM2=127.0.0.1:5021".
Imports System.IO.Ports
Imports System.Net.Sockets

Public Class clsSeriale
    Private mClient As TcpClient
    ' Last settings, used by Serial_Open() without arguments.
    Private mPort As String
    Private mBaud As Integer
    Private mParity As Parity
    Private mDataBits As Integer
    Private mStopBits As StopBits
    Private mTimeout As Integer
    Private mHandshake As Handshake

    ' The "name=host:port" entries of CONTROLLI_PORTS, in order.
    Private Shared Function Voci() As List(Of String())
        Dim l As New List(Of String())
        Dim s As String = Environment.GetEnvironmentVariable("CONTROLLI_PORTS")
        If String.IsNullOrEmpty(s) Then Return l
        For Each v As String In s.Split(";"c)
            Dim i As Integer = v.IndexOf("="c)
            If i > 0 Then l.Add(New String() {v.Substring(0, i).Trim(), v.Substring(i + 1).Trim()})
        Next
        Return l
    End Function

    Public Function Get_Serial() As String()
        Return Voci().ConvertAll(Function(v) v(0)).ToArray()
    End Function

    Public Sub Serial_Open(port As String, baud As Integer, parity As Parity, databits As Integer,
                           stopbits As StopBits, timeout As Integer, handshake As Handshake)
        Serial_Close()
        mPort = port : mBaud = baud : mParity = parity : mDataBits = databits
        mStopBits = stopbits : mTimeout = timeout : mHandshake = handshake
        Dim voce As String() = Voci().Find(Function(v) String.Equals(v(0), port, StringComparison.OrdinalIgnoreCase))
        If voce Is Nothing Then Throw New IO.IOException("Unknown port " & port)
        Dim i As Integer = voce(1).LastIndexOf(":"c)
        Dim c As New TcpClient()
        Try
            c.Connect(voce(1).Substring(0, i), Integer.Parse(voce(1).Substring(i + 1)))
        Catch
            c.Close()
            Throw
        End Try
        c.NoDelay = True
        mClient = c
    End Sub

    Public Sub Serial_Open()
        If mPort Is Nothing Then Throw New InvalidOperationException("No port opened yet")
        Serial_Open(mPort, mBaud, mParity, mDataBits, mStopBits, mTimeout, mHandshake)
    End Sub

    Public Sub Serial_Close()
        If mClient IsNot Nothing Then mClient.Close()
        mClient = Nothing
    End Sub

    Public Function Serial_isOpen() As Boolean
        Return mClient IsNot Nothing AndAlso mClient.Connected
    End Function

    Friend Sub Scrivi(b As Byte())
        mClient.GetStream().Write(b, 0, b.Length)
    End Sub

    ' Drops the bytes already received.
    Friend Sub Svuota()
        Dim s As NetworkStream = mClient.GetStream()
        Dim tmp(255) As Byte
        While s.DataAvailable
            s.Read(tmp, 0, tmp.Length)
        End While
    End Sub

    ' Reads n bytes into buf from offset, waiting at most ms; returns how many came.
    ' The peer closing the connection closes the port.
    Friend Function Leggi(buf As Byte(), offset As Integer, n As Integer, ms As Long) As Integer
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Dim letti As Integer = 0
        While letti < n
            Dim resto As Long = ms - sw.ElapsedMilliseconds
            If resto <= 0 OrElse Not mClient.Client.Poll(CInt(resto * 1000), SelectMode.SelectRead) Then Exit While
            Dim r As Integer = mClient.GetStream().Read(buf, offset + letti, n - letti)
            If r = 0 Then
                Serial_Close()
                Exit While
            End If
            letti += r
        End While
        Return letti
    End Function
End Class
