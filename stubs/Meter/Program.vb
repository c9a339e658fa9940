' Stand-in for the S203TAD energy meter: command line start of MeterServer.
' Arguments: port (default 5020), Modbus address (default 1), firmware code (default 2650).
' It runs until killed.
Module Program
    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 5020)
        Dim address As Integer = If(args.Length > 1, Integer.Parse(args(1)), 1)
        Dim fwCode As Integer = If(args.Length > 2, Integer.Parse(args(2)), 2650)
        Dim server As New MeterServer(port, address, fwCode)
        server.Start()
        Console.WriteLine("Meter: address {0}, firmware {1}, listening on 127.0.0.1:{2}", address, fwCode, server.Port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
