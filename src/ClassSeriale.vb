' Polls the list of serial ports on a timer and, from baud, parity and address ranges it is given,
' looks for a Modbus RTU device whose machine ID and/or firmware code register is accepted by
' caller-supplied check functions. The constructor starts the port timer, and each port tick
' compares the sorted port list with the last one seen and raises a changed or unchanged event.
' After ranges are added with AddRange or AddRanges, RicercaDevice_Start stops port polling and
' starts the device timer. Each device tick probes one address on one port and restarts the timer
' until a device is found or every port and range is used up. Setup instead opens one chosen port
' and probes a single address through RicercaManualeDevice. Results reach the caller through
' events.
Imports System.Text.RegularExpressions
Imports System.IO.Ports

Public Class ClassSeriale

    ''' <summary>
    ''' Com and mb are kept as shared references and used for every open, close and register read.
    ''' Either check delegate may be Nothing, but each probe needs at least one of them. Register
    ''' addresses come in 4xxxx form and are stored as zero-based offsets.
    ''' </summary>
    Sub New(ByRef Com As Controlli.clsSeriale, ByRef mb As Controlli.clsModbus, _
            Optional delegata_VerificaMachineID As Procedura_guidata.VerificaMachineID = Nothing, _
            Optional delegata_VerificaFwCode As Procedura_guidata.VerificaFwCode = Nothing, _
            Optional addrMb_MachineID As Integer = 40001, _
            Optional addrMb_FwCode As Integer = 40001, _
            Optional DelegataLog As Procedura_guidata.Log = Nothing, _
            Optional DelegataLogPorta As Procedura_guidata.LogPorta = Nothing)

        Funzione_VerificaMachineID = delegata_VerificaMachineID
        Funzione_VerificaFwCode = delegata_VerificaFwCode

        ' Missing log delegates are replaced by empty handlers, so every later Log or LogPorta
        ' call can run without a null check.
        If DelegataLog Is Nothing Then
            Log = AddressOf LogNullo
        Else
            Log = DelegataLog
        End If
        If DelegataLogPorta Is Nothing Then
            LogPorta = AddressOf LogPortaNullo
        Else
            LogPorta = DelegataLogPorta
        End If

        Log("ClassSeriale: Nuovo oggetto ClassSeriale")

        'è fondamentale solo per la verifica dell'apertura della porta che venga aperta la stessa classe
        'che poi verrà usato nella libreria del S200. La chiusura poi lascia liberamente la classe che
        'andrà poi riaperta non appena compariranno delle novità e quindi l'utilizzo.
        mCom = Com
        mRtu = mb

        Ranges.Clear()
        NumeroTotaleTentativi = 0
        Tentativo = 0
        Tranche = 0
        MemComs = Nothing
        Coms = Nothing

        ' Values below 40001 are raised to 40001 before the offset is taken: 40010 becomes offset
        ' 9, and 12 becomes offset 0.
        If addrMb_MachineID < 40001 Then addrMb_MachineID = 40001
        IndirizzoMb_MachineID = addrMb_MachineID - 40001
        If addrMb_FwCode < 40001 Then addrMb_FwCode = 40001
        IndirizzoMb_FwCode = addrMb_FwCode - 40001

        Log("ClassSeriale: Inizio ricerca delle porte")
        ' Port polling starts at once, with the first check about 500 ms later. The device timer
        ' only gets its 50 ms interval here and is started by RicercaDevice_Start.
        TmrRicercaPorte.Interval = 500
        TmrRicercaPorte.Start()
        TmrRicercaDevice.Interval = 50
    End Sub
    Private Log As Procedura_guidata.Log
    Private LogPorta As Procedura_guidata.LogPorta

    ''' <summary>
    ''' The values are indices into RicercaAutomatica_Baudrate, not rates: Setup stores the value as
    ''' BaudIndex, so BAUD_38400 (4) selects 38400.
    ''' </summary>
    Enum Baudrates
        BAUD_2400 = 0
        BAUD_4800
        BAUD_9600
        BAUD_19200
        BAUD_38400
        BAUD_57600
        BAUD_115200
    End Enum

    Public Delegate Sub Evento_ErroreAperturaComEventHandler()
    Public Event Evento_ErroreAperturaCom As Evento_ErroreAperturaComEventHandler
    Public Delegate Sub Evento_SetupManualePortaEventHandler(ByVal success As Boolean)
    Public Event Evento_SetupManualePorta As Evento_SetupManualePortaEventHandler


    Public Sub LogPortaNullo(ByVal sender As String, ByVal statoporta As String)

    End Sub
    ''' <summary>
    ''' Baud holds an index into RicercaAutomatica_Baudrate, which InitTranche copies to IndiceBaud.
    ''' The search runs the addresses from AddrDeviceStart up to AddrDeviceStop.
    ''' </summary>
    Structure RicercaAutomatica_Ranges
        Dim Baud As Integer
        Dim Parita As Parity
        Dim AddrDeviceStart As Integer
        Dim AddrDeviceStop As Integer
    End Structure
    ''' <summary>
    ''' The order must stay in step with the Baudrates enum, because both are reached through the
    ''' same index.
    ''' </summary>
    Private RicercaAutomatica_Baudrate() As Integer = {2400, 4800, 9600, 19200, 38400, 57600, 115200}

    Dim WithEvents TmrRicercaPorte As New Timer
    Dim WithEvents TmrRicercaDevice As New Timer
    ''' <summary>
    ''' Holds the current port names sorted in descending order. IndiceCom indexes this array during
    ''' both manual and automatic probes.
    ''' </summary>
    Private Coms() As String
    Private IndiceCom As Integer = 0
    Private IndiceBaud As Integer = 0
    Private MyParity As Parity = Parity.None
    Private AddrDevice As Integer = 1
    Private Ranges As New List(Of RicercaAutomatica_Ranges)
    Private mCom As Controlli.clsSeriale
    Public mRtu As Controlli.clsModbus
    ''' <summary>
    ''' Counts the probe steps expected over all ranges and ports. It is the divisor in Progress.
    ''' </summary>
    Private NumeroTotaleTentativi As Integer = 0
    Private Tranche As Integer = 0
    Private Tentativo As Integer = 0
    ''' <summary>
    ''' After the constructor runs, these hold zero-based offsets rather than the 4xxxx values of
    ''' their initializers.
    ''' </summary>
    Private IndirizzoMb_MachineID As Integer = 40001
    Private IndirizzoMb_FwCode As Integer = 40001
    ''' <summary>
    ''' Holds the port list from the last reported change, compared position by position on each
    ''' port tick.
    ''' </summary>
    Private MemComs() As String
    Public Delegate Sub Evento_RilevatePorteComEventHandler(ByVal elenco_coms() As String)
    Public Event Evento_RilevatePorteCom As Evento_RilevatePorteComEventHandler

    Public Delegate Sub Evento_PorteComNonCambiateEventHandler()
    Public Event Evento_PorteComNonCambiate As Evento_PorteComNonCambiateEventHandler

    Private Funzione_VerificaMachineID As Procedura_guidata.VerificaMachineID
    Private Funzione_VerificaFwCode As Procedura_guidata.VerificaFwCode

    Public Delegate Sub Evento_DispositivoTrovatoEventHandler(ByRef val_reg As Integer)
    Public Event Evento_DispositivoTrovato As Evento_DispositivoTrovatoEventHandler
    Public Delegate Sub Evento_DispositivoNonTrovatoEventHandler()
    Public Event Evento_DispositivoNonTrovato As Evento_DispositivoNonTrovatoEventHandler
    Public Delegate Sub Evento_MancataRispostaEventHandler(ByRef addrMb As Byte, _
                                                           ByRef regMb As Integer, _
                                                           ByRef baud As Integer, _
                                                           ByRef parita As Parity, _
                                                           ByRef stopbit As StopBits)
    Public Event Evento_MancataRisposta As Evento_MancataRispostaEventHandler

    Public Delegate Sub Evento_NuovoTentativoEventHandler(ByRef tentativo_percentuale As Byte)
    Public Event Evento_NuovoTentativo As Evento_NuovoTentativoEventHandler

    Public Delegate Sub Evento_PortaComNonPresenteEventHandler()
    Public Event Evento_PortaComNonPresente As Evento_PortaComNonPresenteEventHandler

    Public Property Parita() As Parity
        Get
            Return MyParity
        End Get
        Set(ByVal value As Parity)
            MyParity = value
        End Set
    End Property

    Public Property BaudIndex() As Integer
        Get
            Return IndiceBaud
        End Get
        Set(ByVal value As Integer)
            IndiceBaud = value
        End Set
    End Property

    Public Property ComIndex() As Integer
        Get
            Return IndiceCom
        End Get
        Set(ByVal value As Integer)
            IndiceCom = value
        End Set
    End Property

    Public Property ComPorts() As String()
        Get
            Return Coms
        End Get
        Set(ByVal value As String())
            Coms = value
        End Set
    End Property

    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return mCom.Serial_isOpen
        End Get
    End Property

    ''' <summary>
    ''' Rounds the share of steps done: 3 of 8 steps gives 37.5, which CInt rounds to 38. Inside the
    ''' class it is read only after checking Tentativo &lt; NumeroTotaleTentativi, so the divisor is
    ''' positive there.
    ''' </summary>
    Public ReadOnly Property Progress() As Integer
        Get
            Return CInt((Tentativo * 100) / NumeroTotaleTentativi)
        End Get
    End Property

    Public Property DeviceAddress() As Integer
        Get
            Return AddrDevice
        End Get
        Set(ByVal value As Integer)
            AddrDevice = value
        End Set
    End Property

    Public ReadOnly Property Baudrate() As Integer
        Get
            ' Turns the stored index into a rate. An index outside 0 to 6 throws.
            Return RicercaAutomatica_Baudrate(IndiceBaud)
        End Get
    End Property

    Public ReadOnly Property ComPortName() As String
        Get
            Return Coms(ComIndex)
        End Get
    End Property

    Public ReadOnly Property ComPortNumber() As Integer
        Get
            ' Takes the first run of digits in the name, so "COM12" gives 12. A name with no
            ' digits makes CInt fail on the empty match.
            Return CInt(Regex.Match(Coms(ComIndex), "[0-9]+").ToString)
        End Get
    End Property

    Public Function GetLista() As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the chosen port with all the given settings only to check that it opens.
    ''' RicercaManualeDevice then reopens it with MyParity, 8 data bits, one stop bit, a 100 timeout
    ''' and no handshake, so par, nbit, bitstop, timeout and handsh do not carry over to the probe
    ''' itself.
    ''' </summary>
    Public Sub Setup(Optional ByVal mbaddr As UInteger = 1, _
                     Optional ByVal IdxCom As Integer = 0, _
                     Optional ByVal baudIdx As Baudrates = Baudrates.BAUD_38400, _
                     Optional ByVal nbit As UInteger = 8, _
                     Optional ByVal par As Parity = System.IO.Ports.Parity.None, _
                     Optional ByVal bitstop As StopBits = StopBits.One, _
                     Optional ByVal timeout As UInteger = 100, _
                     Optional ByVal handsh As Handshake = Handshake.None)

        ' The port is closed first so that Serial_Open always starts from a closed port.
        SerialClose()

        BaudIndex = baudIdx
        IndiceCom = IdxCom

        DeviceAddress = mbaddr
        Try
            mCom.Serial_Open(Coms(IdxCom), Baudrate, par, nbit, bitstop, timeout, handsh)
            LogPorta("COMM", "APERTA")
        Catch ex As Exception
            RaiseEvent Evento_SetupManualePorta(False)
            Exit Sub
        End Try

        ' Modbus is bound to the same serial object that was just opened, with one retry and a 500
        ' timeout.
        mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 1
        mRtu.Timeout = 500
        mRtu.Address = DeviceAddress
        RaiseEvent Evento_SetupManualePorta(True)

        RicercaManualeDevice()
    End Sub

    ''' <summary>
    ''' Loads the baud index, the first address and the parity of the given range into the working
    ''' fields used by the next probe. An index outside Ranges throws.
    ''' </summary>
    Private Sub InitTranche(ByVal tranche As Object)
        IndiceBaud = Ranges(tranche).Baud
        DeviceAddress = Ranges(tranche).AddrDeviceStart
        Parita = Ranges(tranche).Parita
        Log("ClassSeriale: Inizio scansione tranche con indirizzi da " & Ranges(tranche).AddrDeviceStart.ToString & _
                            " a " & Ranges(tranche).AddrDeviceStop.ToString & " con baud " & _
                            RicercaAutomatica_Baudrate(IndiceBaud).ToString & " e parità " & _
                            Parita.ToString)
    End Sub

    Private Sub LogNullo(ByRef str As String)

    End Sub
    Public Sub StartRicercaPorte()
        TmrRicercaPorte.Start()
    End Sub
    ''' <summary>
    ''' The timer is stopped first and restarted only when no ports exist. After a change or
    ''' no-change event it stays stopped until StartRicercaPorte is called. Any exception, for
    ''' example Array.Sort receiving Nothing, is swallowed and also leaves the timer stopped.
    ''' </summary>
    Private Sub TmrRicercaPorte_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrRicercaPorte.Tick
        TmrRicercaPorte.Stop()

        Try
            ReDim Coms(mCom.Get_Serial.Length)
            Coms = mCom.Get_Serial
            ' Sort plus reverse gives descending string order: COM1, COM3 and COM10 sort to COM1,
            ' COM10, COM3 and end as COM3, COM10, COM1. MemComs is compared by position, so the
            ' same ordering must be kept every time.
            Array.Sort(Coms)
            Array.Reverse(Coms)

            Dim i As Integer
            Dim rilevato As Boolean = False
            If IsNothing(Coms.Length) Or Coms.Length = 0 Then
                'Qualora non ci siano porte COM
                ReDim Coms(-1)
                ReDim MemComs(-1)
                TmrRicercaPorte.Start()
                Exit Sub
            End If

            ' A change means no earlier list (the first tick), a different count, or any name
            ' differing at the same position.
            If IsNothing(MemComs) Then
                rilevato = True
            ElseIf MemComs.Length <> Coms.Length Then
                rilevato = True
            Else
                For i = 0 To UBound(MemComs)
                    If MemComs(i) <> Coms(i) Then
                        rilevato = True
                        Exit For
                    End If
                Next
            End If

            If rilevato Then
                ' MemComs receives a copy of the names, while the event passes the Coms array
                ' itself, so a handler that edits it changes the class's list.
                ReDim MemComs(UBound(Coms))
                Dim st As String = ""
                For i = 0 To UBound(MemComs)
                    MemComs(i) = Coms(i)
                    st &= Coms(i)
                    If i <> UBound(Coms) Then st &= ", "
                Next
                Log("ClassSeriale: Porte seriali cambiate: " & st)
                RaiseEvent Evento_RilevatePorteCom(Coms)
            Else
                RaiseEvent Evento_PorteComNonCambiate()
            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Coms must already hold the port list, from a port tick or ComPorts, because UBound is taken
    ''' on it. AddRanges sets Coms to Nothing, so the ports must be read again after calling it.
    ''' </summary>
    Public Function RicercaDevice_Start() As Boolean
        IndiceCom = 0
        Tentativo = 0
        Tranche = 0
        Log("ClassSeriale: Inizio ricerca dispositivi")

        Dim i As Integer
        NumeroTotaleTentativi = 0
        If Ranges.Count > 0 Then
            InitTranche(Tranche)
            For i = 0 To Ranges.Count - 1
                ' The total counts every address of every range on every port: ranges 1–10 and 1–5
                ' on 3 ports give (10 + 5) × 3 = 45 steps. Ranges are assumed to have start not
                ' greater than stop.
                NumeroTotaleTentativi += (Ranges(i).AddrDeviceStop - Ranges(i).AddrDeviceStart) + 1
            Next
            NumeroTotaleTentativi *= UBound(Coms) + 1
        Else
            'Se non ci sono tranche definite non si puà neanche partire
            ReDim Coms(-1)
            Log("ClassSeriale: Nessun dispositivo trovato")
            RaiseEvent Evento_DispositivoNonTrovato()
            Return False
        End If

        If Coms.Length > 0 Then
            ' Port polling is stopped so that Coms and ComIndex stay fixed for the whole scan. The
            ' first device tick follows after 50 ms.
            TmrRicercaPorte.Stop()
            TmrRicercaDevice.Start()
        Else
            'Qualora non ci siano porte COM
            ReDim Coms(-1)
            Log("ClassSeriale: Porte COM non presenti")
            RaiseEvent Evento_PortaComNonPresente()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Raising the not-found event makes a stop by the user look to listeners like a finished,
    ''' unsuccessful search. The port is left as it is; StopSearch is the call that closes it.
    ''' </summary>
    Public Sub RicercaDevice_Stop()
        TmrRicercaDevice.Stop()
        RaiseEvent Evento_DispositivoNonTrovato()
    End Sub

    ''' <summary>
    ''' Makes one probe with the current port index, baud index, parity and device address, with a
    ''' 500 timeout. A machine ID with no reply, a rejected machine ID or a firmware code with no
    ''' reply each end in not-found. A firmware code that is read reports found, with the code when
    ''' accepted and 0 when rejected. With no firmware check, an accepted machine ID reports found
    ''' with that ID. On the two no-reply paths the port is left open, and the next probe closes it
    ''' first.
    ''' </summary>
    Private Sub RicercaManualeDevice()
        ' At least one check delegate is needed, otherwise no reply could be judged.
        If IsNothing(Funzione_VerificaMachineID) And IsNothing(Funzione_VerificaFwCode) Then
            MsgBox("Devi fornirmi una funzione di verifica del machine ID o di verifica del Fw code, sennò come faccio a verificare che è giusto?")
            RaiseEvent Evento_DispositivoNonTrovato()
            Exit Sub
        End If

        Try

            Dim valido As Boolean = False

            SerialClose()

            mCom.Serial_Open(Coms(IndiceCom), _
                             RicercaAutomatica_Baudrate(IndiceBaud), _
                             MyParity, 8, StopBits.One, 100, Handshake.None)
            LogPorta("COMM", "APERTA")

            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 500
            mRtu.Address = DeviceAddress
            ' When no machine ID check is set, the firmware check must be set, so that branch runs
            ' and reads reg. The ElseIf branch is reached only after a machine ID was read, so
            ' reg(0) there holds that ID.
            Dim reg() As Integer = {}
            valido = False

            'Se il riconoscimento viene fatto tramite lettura del MACHINE ID...
            If Not IsNothing(Funzione_VerificaMachineID) Then
                Log("ClassSeriale: Prova lettura " & Coms(IndiceCom) & " MACHINE ID su registro " & _
                    (IndirizzoMb_MachineID + 40001).ToString & " del dispositivo con indirizzo seriale " & _
                    DeviceAddress.ToString)
                ' Any reply length other than one register is treated as no answer from the
                ' device.
                reg = mRtu.Read_Holding_Registers(IndirizzoMb_MachineID, 1)
                If reg.Length = 1 Then
                    If Funzione_VerificaMachineID(reg(0)) Then
                        valido = True
                    End If
                Else
                    RaiseEvent Evento_MancataRisposta(DeviceAddress, _
                                                          IndirizzoMb_MachineID + 40001, _
                                                          Baudrate, Parita, StopBits.One)
                    RaiseEvent Evento_DispositivoNonTrovato()

                    Exit Sub
                End If
            Else
                valido = True
            End If

            If valido And Not IsNothing(Funzione_VerificaFwCode) Then
                'Se è tutto ok verifichiamo il codice FWCODE
                Log("ClassSeriale: Prova lettura FW CODE su registro " & _
                    (IndirizzoMb_FwCode + 40001).ToString & " del dispositivo con indirizzo seriale " & _
                     DeviceAddress.ToString)
                reg = mRtu.Read_Holding_Registers(IndirizzoMb_FwCode, 1)
                If reg.Length = 1 Then
                    Log("ClassSeriale: Ricevuto " & reg(0).ToString)
                    If Funzione_VerificaFwCode(reg(0)) Then
                        SerialClose()
                        RaiseEvent Evento_DispositivoTrovato(reg(0))

                        Exit Sub
                        'MACHINE ID OK    FW CODE OK
                    Else
                        SerialClose()
                        RaiseEvent Evento_DispositivoTrovato(0)
                        Exit Sub
                        'MACHINE ID OK    FW CODE NO
                    End If
                Else
                    'MACHINE ID OK  nessuna risposta al fw code
                    RaiseEvent Evento_MancataRisposta(DeviceAddress, _
                                                          IndirizzoMb_FwCode + 40001, _
                                                          Baudrate, Parita, StopBits.One)
                    RaiseEvent Evento_DispositivoNonTrovato()
                    Exit Sub
                End If
            ElseIf valido Then
                'MACHINE ID OK    nessuna verifica del FW code
                SerialClose()
                RaiseEvent Evento_DispositivoTrovato(reg(0))
                Exit Sub
            End If
            'MACHINE ID NO
            SerialClose()
            RaiseEvent Evento_DispositivoNonTrovato()

        Catch ex As Exception
            RaiseEvent Evento_ErroreAperturaCom()
            SerialClose()
        End Try


    End Sub
    ''' <summary>
    ''' Each tick does one step of the scan and restarts the timer to continue. Every path that
    ''' raises a found or final not-found event leaves it stopped. With one port and the range 1–3,
    ''' three ticks probe addresses 1, 2 and 3, taking Progress to 33, 67 and 100. The fourth tick
    ''' sees address 4 past the stop, finds no further range or port, and reports not-found.
    ''' </summary>
    Private Sub TmrRicercaDevice_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrRicercaDevice.Tick
        TmrRicercaDevice.Stop()

        If IsNothing(Funzione_VerificaMachineID) And IsNothing(Funzione_VerificaFwCode) Then
            MsgBox("Devi fornirmi una funzione di verifica del machine ID o di verifica del Fw code, sennò come faccio a verificare che è giusto?")
            RaiseEvent Evento_DispositivoNonTrovato()
            Exit Sub
        End If

        'Verifico se devo ancora cercare nella tranche in uso
        If DeviceAddress > Ranges(Tranche).AddrDeviceStop Then
            'raggiunto il limite della tranche verifichiamo se ce n'è ancora qualcuna
            If Tranche < Ranges.Count - 1 Then
                'se esiste un'altra tranche passiamo dunque a quella
                Tranche += 1
                ' Moving to a new range also counts as a step for Progress. The guard keeps
                ' Tentativo from passing the total.
                InitTranche(Tranche)

                If Tentativo < NumeroTotaleTentativi Then
                    Tentativo += 1
                    RaiseEvent Evento_NuovoTentativo(Progress)
                End If

                TmrRicercaDevice.Start()
                Exit Sub
            Else
                'Se non ci sono più tranche disponibili vediamo se ci sono altre porte COM
                If ComIndex < UBound(Coms) Then
                    'se esiste un'altra COM passiamo a quella
                    ComIndex += 1
                    'Torniamo all'inizio delle tranche in maniera che sia pronto per la prossima scansione
                    Tranche = 0
                    InitTranche(Tranche)

                    If Tentativo < NumeroTotaleTentativi Then
                        Tentativo += 1
                        RaiseEvent Evento_NuovoTentativo(Progress)
                    End If
                    TmrRicercaDevice.Start()

                    Exit Sub
                Else
                    Log("ClassSeriale: Nessun dispositivo trovato")
                    RaiseEvent Evento_DispositivoNonTrovato()
                    Exit Sub
                End If
            End If
        Else

            If Tentativo < NumeroTotaleTentativi Then
                Tentativo += 1
                RaiseEvent Evento_NuovoTentativo(Progress)
            End If

            Try

                Dim valido As Boolean = False

                SerialClose()

                mCom.Serial_Open(Coms(IndiceCom), _
                                 RicercaAutomatica_Baudrate(IndiceBaud), _
                                 MyParity, 8, StopBits.One, 100, Handshake.None)
                LogPorta("COMM", "APERTA")

                mRtu.Modbus_setSerial(mCom)
                mRtu.nRetry = 1
                ' The automatic scan waits 300 rather than the manual 500, which keeps each tick
                ' short when many addresses give no reply.
                mRtu.Timeout = 300
                mRtu.Address = DeviceAddress
                Dim reg() As Integer = {}
                valido = False

                'Se il riconoscimento viene fatto tramite lettura del MACHINE ID...
                If Not IsNothing(Funzione_VerificaMachineID) Then
                    Log("ClassSeriale: Prova lettura " & Coms(IndiceCom) & " MACHINE ID su registro " & _
                        (IndirizzoMb_MachineID + 40001).ToString & " del dispositivo con indirizzo seriale " & _
                         DeviceAddress.ToString)
                    reg = mRtu.Read_Holding_Registers(IndirizzoMb_MachineID, 1)
                    If reg.Length = 1 Then
                        If Funzione_VerificaMachineID(reg(0)) Then
                            valido = True
                        Else
                            ' A rejected ID moves to the next address and restarts the timer.
                            ' Because valido stays False, control then falls through to the
                            ' SerialClose at the end of the Try.
                            DeviceAddress += 1
                            TmrRicercaDevice.Start()
                        End If
                    Else
                        ' The address is advanced before the event, so DeviceAddress - 1 is the
                        ' address that was just probed.
                        DeviceAddress += 1
                        RaiseEvent Evento_MancataRisposta(CByte(DeviceAddress - 1), _
                                                              IndirizzoMb_MachineID + 40001, _
                                                              Baudrate, Parita, StopBits.One)
                        TmrRicercaDevice.Start()
                        Exit Sub
                    End If
                Else
                    valido = True
                End If

                If valido And Not IsNothing(Funzione_VerificaFwCode) Then
                    'Se è tutto ok verifichiamo il codice FWCODE
                    Log("ClassSeriale: Prova lettura FW CODE su registro " & _
                        (IndirizzoMb_FwCode + 40001).ToString & " del dispositivo con indirizzo seriale " & _
                         DeviceAddress.ToString)
                    reg = mRtu.Read_Holding_Registers(IndirizzoMb_FwCode, 1)
                    If reg.Length = 1 Then
                        Log("ClassSeriale: Ricevuto " & reg(0).ToString)
                        If Funzione_VerificaFwCode(reg(0)) Then
                            ' Both firmware outcomes end the scan, and listeners receive 0 in
                            ' place of a rejected code.
                            TmrRicercaDevice.Stop()
                            SerialClose()
                            RaiseEvent Evento_DispositivoTrovato(reg(0))
                            Exit Sub
                        Else
                            TmrRicercaDevice.Stop()
                            SerialClose()
                            RaiseEvent Evento_DispositivoTrovato(0)
                            Exit Sub
                        End If
                    Else
                        'MACHINE ID OK  nessuna risposta al fw code    >>   non lo trova e continua a chiamare il prossimo
                        DeviceAddress += 1
                        TmrRicercaDevice.Start()
                    End If
                ElseIf valido Then
                    'MACHINE ID OK    nessuna verifica del FW code
                    SerialClose()
                    RaiseEvent Evento_DispositivoTrovato(reg(0))
                    Exit Sub
                End If
                SerialClose()

            Catch ex As Exception
                ' Unless the timer was already restarted earlier in this tick, the scan halts
                ' here.
                RaiseEvent Evento_ErroreAperturaCom()
                SerialClose()
            End Try
        End If


    End Sub

    Public Sub AddRanges(ByVal rangelist As List(Of RicercaAutomatica_Ranges))
        ' The held ranges are replaced by those of the caller's list, which is left as it was.
        Ranges.Clear()
        ' Each range's size is added to NumeroTotaleTentativi without resetting it, and the
        ' distance is counted in either direction: start 10 and stop 3 add 8. The ranges
        ' themselves are stored unswapped, and RicercaDevice_Start recounts the total anyway.
        Ranges.AddRange(rangelist)
        Dim i As Integer

        If Ranges.Count > 0 Then
            ' Loads the range at the current Tranche index, which must be inside the new list.
            InitTranche(Tranche)
            Coms = Nothing
            For i = 0 To Ranges.Count - 1
                If (Ranges(i).AddrDeviceStart > Ranges(i).AddrDeviceStop) Then
                    NumeroTotaleTentativi += Ranges(i).AddrDeviceStart - Ranges(i).AddrDeviceStop + 1
                Else
                    NumeroTotaleTentativi += Ranges(i).AddrDeviceStop - Ranges(i).AddrDeviceStart + 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The enum value is stored as a baud index. A reversed pair is swapped, so (20, 5) is stored
    ''' as 5–20 and adds 16 steps. Byte parameters keep addresses within 0–255.
    ''' </summary>
    Public Sub AddRange(ByVal newbaud As Baudrates, ByVal newparity As Parity, _
                        ByVal addrstart As Byte, ByVal addrstop As Byte)
        Dim r As RicercaAutomatica_Ranges
        r.Baud = newbaud
        r.Parita = newparity
        If addrstart > addrstop Then
            Dim tmp As Byte = addrstart
            addrstart = addrstop
            addrstop = tmp
        End If
        r.AddrDeviceStart = addrstart
        r.AddrDeviceStop = addrstop
        NumeroTotaleTentativi += (addrstop - addrstart) + 1
        Ranges.Add(r)
    End Sub

    ''' <summary>
    ''' Closes the port and halts the device scan without raising any event, unlike
    ''' RicercaDevice_Stop.
    ''' </summary>
    Public Sub StopSearch()
        SerialClose()
        TmrRicercaDevice.Stop()
    End Sub

    ''' <summary>
    ''' Opens with whatever settings mCom already holds. It does nothing if the port is open, so
    ''' LogPorta reports only real changes.
    ''' </summary>
    Public Sub SerialOpen()
        If Not mCom.Serial_isOpen Then
            mCom.Serial_Open()
            LogPorta("COMM", "APERTA")
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when the port is already closed, so it can be called before every reopen and on
    ''' every exit path.
    ''' </summary>
    Public Sub SerialClose()
        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
            LogPorta("COMM", "CHIUSA")
        End If

    End Sub


End Class
