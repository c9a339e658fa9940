Imports System.IO.Ports
Imports EasyS203TAD
Imports Meter

''' <summary>ClassSeriale's searches with the ranges and verifiers that a caller may give it.</summary>
Public Class SearchTests
    Implements IDisposable

    Private ReadOnly meters As New List(Of MeterServer)
    Private found As Integer = -1
    Private notFound As Boolean

    ''' <summary>
    ''' A meter at each address given, on COM1, COM2, ... in that order; the machine ID is always
    ''' checked, the firmware code only when asked.
    ''' </summary>
    Private Function Search(checkFwCode As Boolean, ParamArray addresses As Integer()) As ClassSeriale
        Dim ports As New List(Of String)
        For Each a In addresses
            Dim m As New MeterServer(0, a)
            m.Start()
            meters.Add(m)
            ports.Add("COM" & meters.Count & "=127.0.0.1:" & m.Port)
        Next
        Environment.SetEnvironmentVariable("CONTROLLI_PORTS", String.Join(";", ports))
        Dim c As New ClassSeriale(New Controlli.clsSeriale(), New Controlli.clsModbus(), Function(v) v = 20224, If(checkFwCode, New Procedura_guidata.VerificaFwCode(Function(v) v >= 2400), Nothing), 40001, 40901)
        AddHandler c.Evento_DispositivoTrovato, AddressOf Trovato
        AddHandler c.Evento_DispositivoNonTrovato, Sub() notFound = True
        Return c
    End Function

    Private Sub Trovato(ByRef value As Integer)
        found = value
    End Sub

    ''' <summary>Scans once the port check has listed the ports, until found or not found.</summary>
    Private Sub Scan(c As ClassSeriale)
        Assert.True(Wizard.WaitFor(Function() c.ComPorts IsNot Nothing, 3000))
        c.RicercaDevice_Start()
        Assert.True(Wizard.WaitFor(Function() found >= 0 Or notFound, 8000))
    End Sub

    <Fact>
    Sub RangesGivenAsAListAreScanned()
        Dim c = Search(True, 1)
        Dim ranges As New List(Of ClassSeriale.RicercaAutomatica_Ranges) From {
            New ClassSeriale.RicercaAutomatica_Ranges With {.Baud = ClassSeriale.Baudrates.BAUD_38400, .AddrDeviceStart = 1, .AddrDeviceStop = 1}}
        c.AddRanges(ranges)
        Assert.Single(ranges)
        Scan(c)
        Assert.Equal(2650, found)
    End Sub

    <Fact>
    Sub MachineIdAloneIdentifiesTheMeter()
        Dim c = Search(False, 1)
        c.AddRange(ClassSeriale.Baudrates.BAUD_38400, Parity.None, 1, 1)
        Scan(c)
        Assert.Equal(20224, found)
        found = -1
        c.Setup(1, 0)
        Assert.Equal(20224, found)
    End Sub

    <Fact>
    Sub EveryPortIsScanned()
        ' The ports go in descending order: COM3 and COM2 hold meters at another address, whose
        ' silence uses up the attempts counted for the scan before COM1 is reached.
        Dim c = Search(True, 1, 9, 9)
        c.AddRange(ClassSeriale.Baudrates.BAUD_38400, Parity.None, 5, 5)
        c.AddRange(ClassSeriale.Baudrates.BAUD_2400, Parity.None, 1, 1)
        Scan(c)
        Assert.Equal(2650, found)
        Assert.Equal("COM1", c.ComPortName)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each m In meters
            m.Stop()
        Next
        Environment.SetEnvironmentVariable("CONTROLLI_PORTS", Nothing)
    End Sub
End Class
