' Polls a meter over Modbus RTU on each TimerTestCFG tick and fills the wizard's
' configuration-test page. It shows per-phase and total voltage, current, active, reactive and
' apparent power, power factor, frequency, active and reactive energies, and the analog output
' value. Each tick checks the connection, reads one status register that sets phase LEDs and the
' shared status flags, adapts the visible controls to the supply type, then runs a fixed sequence
' of register reads while advancing pBarReading. A click on btnAzzeraEnergia only sets the shared
' azzeraEnergia flag, and the next tick sends the reset writes before the energy registers are
' read.
Imports System.Threading
Imports Controlli
Imports EasyS203TAD.ClassTraduzioneControlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'Variabili per il controllo del form

#Region "Test configurazione e Energie"
    ''' <summary>
    ''' Runs once per timer tick and rebuilds the whole page from fresh reads. Every read follows
    ''' the same rule. An empty reply calls testModbusError and ends the tick early, leaving the
    ''' later fields holding the previous tick's values. The exception is when
    ''' TEST_CFG_SEMPRE_CONNESSO is True: an empty reply is then not handled as a Modbus error and
    ''' the code goes on with the empty array. Any exception raised anywhere in the tick is handled
    ''' by the Catch block at the end.
    ''' </summary>
    Private Sub TimerTestCFG_Tick(sender As Object, e As EventArgs) Handles TimerTestCFG.Tick
        Try
            ' Unit suffixes chosen later from the two ratio controls and appended to every active
            ' and reactive energy value.
            Dim txtUnitaEnergia As String
            Dim txtUnitaEnegiaReactive As String
            'Controllo connessione porta seriale
            Comm.SerialOpen()

            ' When the connection check fails and the always-connected test flag is off, the timer
            ' is stopped before anything else. This keeps further ticks from retrying while the
            ' wizard returns to the connection screen with both navigation buttons disabled.
            If checkConnected() = False And TEST_CFG_SEMPRE_CONNESSO = False Then
                Comm.SerialClose()
                TimerTestCFG.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = Schermata.CONNESSIONE
                txtStato.Text = My.Resources.StNonConnesso
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
                Return
            End If

            ' The progress bar restarts at zero on every tick and climbs in steps of ten as each
            ' block of registers is read.
            Me.pBarReading.Value = 0
            ' The port is closed again here after the connection check; the reads that follow go
            ' through receiveModbus and the mRtu object.
            Comm.SerialClose()

            '***************************************************************** Segnalazione stati **********************************************
            If receiveModbus(False) = False Then
                ' The status register cannot be read, so the tick ends here, before the layout or
                ' any measured value is updated.
                testModbusError(Nothing)
                Return
            Else
                Dim retVal() As Integer = New Integer() {}
                ' A single status register is read, and its individual bits drive the LEDs and the
                ' statoFase flags. Those flags are used below to replace a phase voltage with a
                ' warning text, and again by btnDiagnostica_Click.
                retVal = mRtu.Read_Holding_Registers(132, 1)
                ' With TEST_CFG_SEMPRE_CONNESSO set, an empty reply skips the error path, so
                ' retVal(0) then raises an exception and control passes to the Catch block.
                If retVal.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                    testModbusError(Nothing)
                    Return
                Else
                    '''''''
                    If (retVal(0) And &H40) <> 0 Then
                        ' Bit &H40 works the opposite way to the per-phase bits below. When it is
                        ' set, the flag becomes True and the LED is switched off. For example, a
                        ' register value of &H48 sets statoFasiBeC and turns the phase A LED off.
                        statoFasiBeC = True
                        Me.picFlagFasiBeCinvertite.BackgroundImage = My.Resources.led_spento
                    Else
                        statoFasiBeC = False
                        Me.picFlagFasiBeCinvertite.BackgroundImage = My.Resources.led_acceso
                    End If
                    '''''''
                    ''''''' Variabili d'appoggio per delineare gli errori d'avviso. In particolare, Le condizioni di allarme (scintillio) hanno
                    ''''''' la precedenza sulle condizioni di avviso (errori nelle tensioni)

                    If (retVal(0) And &H8) = 0 Then
                        ' A clear bit means the phase is flagged: statoFaseA becomes True and the
                        ' LED lights. For example, a register value of &H30 has bit &H8 clear, so
                        ' only phase A is flagged while B and C are not.
                        statoFaseA = True
                        Me.picLedErroreFaseA.BackgroundImage = My.Resources.led_acceso

                    Else
                        statoFaseA = False
                        Me.picLedErroreFaseA.BackgroundImage = My.Resources.led_spento
                    End If

                    ' Same rule as phase A, applied to bit &H10 for phase B.
                    If (retVal(0) And &H10) = 0 Then
                        statoFaseB = True
                        Me.picLedErroreFaseB.BackgroundImage = My.Resources.led_acceso

                    Else
                        statoFaseB = False
                        Me.picLedErroreFaseB.BackgroundImage = My.Resources.led_spento
                    End If

                    ' Same rule applied to bit &H20 for phase C.
                    If (retVal(0) And &H20) = 0 Then
                        statoFaseC = True
                        Me.picLedErroreFaseC.BackgroundImage = My.Resources.led_acceso

                    Else
                        statoFaseC = False
                        Me.picLedErroreFaseC.BackgroundImage = My.Resources.led_spento
                    End If

                End If
            End If
            '******************************************************************
            setTestCfgLayout()

            '*************************************************************TENSIONI RMS*****************************************************
            Dim retVal2() As Integer = New Integer() {}
            ' Eight registers hold four values, and getFloat is called at offsets 0, 2, 4 and 6,
            ' so each value spans two consecutive registers. The order is phase A, B, C, then
            ' total.
            retVal2 = mRtu.Read_Holding_Registers(134, 2 * (3 + 1))
            If retVal2.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                ' A phase flagged by the status bits shows a warning text instead of its number.
                ' btnDiagnostica_Click compares the text against that same resource to detect the
                ' flag.
                If statoFaseA Then
                    Me.txtVRMSA.Text = My.Resources.Diagnostica_VbassaA
                Else
                    Me.txtVRMSA.Text = String.Format("{0:0.0} V", getFloat(retVal2, 0))
                End If
                If statoFaseB Then
                    Me.txtVRMSB.Text = My.Resources.Diagnostica_VbassaB
                Else
                    Me.txtVRMSB.Text = String.Format("{0:0.0} V", getFloat(retVal2, 2))
                End If
                If statoFaseC Then
                    Me.txtVRMSC.Text = My.Resources.Diagnostica_VbassaC
                Else
                    Me.txtVRMSC.Text = String.Format("{0:0.0} V", getFloat(retVal2, 4))
                End If
                ' The total voltage is always shown as a number, whatever the per-phase flags say.
                Me.txtVRMSTOT.Text = String.Format("{0:0.0} V", getFloat(retVal2, 6))
            End If
            pBarReading.Value = 10
            '************************************************************CORRENTI RMS******************************************************
            Dim retVal3() As Integer = New Integer() {}
            Dim IrmsA, IrmsB, IrmsC, Irms As Single
            ' The current block follows the same eight-register layout: A, B, C and total at
            ' offsets 0, 2, 4 and 6.
            retVal3 = mRtu.Read_Holding_Registers(957, 2 * (3 + 1))
            If retVal3.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                IrmsA = getFloat(retVal3, 0)
                IrmsB = getFloat(retVal3, 2)
                IrmsC = getFloat(retVal3, 4)
                Irms = getFloat(retVal3, 6)


                Me.txtIRMSA.Text = String.Format("{0:0.0} A", IrmsA)
                Me.txtIRMSB.Text = String.Format("{0:0.0} A", IrmsB)
                Me.txtIRMSC.Text = String.Format("{0:0.0} A", IrmsC)
                Me.txtIRMSTOT.Text = String.Format("{0:0.0} A", Irms)
            End If
            pBarReading.Value = 20
            '************************************************************POTENZE ATTIVE******************************************************
            Dim retVal4() As Integer = New Integer() {}
            ' The active power block uses the same four two-register values in the order A, B, C,
            ' total.
            retVal4 = mRtu.Read_Holding_Registers(150, 2 * (3 + 1))
            If retVal4.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                Me.txtWA.Text = String.Format("{0:0.0} W", getFloat(retVal4, 0))
                Me.txtWB.Text = String.Format("{0:0.0} W", getFloat(retVal4, 2))
                Me.txtWC.Text = String.Format("{0:0.0} W", getFloat(retVal4, 4))
                Me.txtWTOT.Text = String.Format("{0:0.0} W", getFloat(retVal4, 6))
            End If
            pBarReading.Value = 30
            '************************************************************POTENZE REATTIVE******************************************************
            Dim retVal5() As Integer = New Integer() {}
            ' The reactive power block uses the same layout.
            retVal5 = mRtu.Read_Holding_Registers(158, 2 * (3 + 1))
            If retVal5.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                Me.txtVARA.Text = String.Format("{0:0.0} VAR", getFloat(retVal5, 0))
                Me.txtVARB.Text = String.Format("{0:0.0} VAR", getFloat(retVal5, 2))
                Me.txtVARC.Text = String.Format("{0:0.0} VAR", getFloat(retVal5, 4))
                Me.txtVARTOT.Text = String.Format("{0:0.0} VAR", getFloat(retVal5, 6))
            End If
            pBarReading.Value = 40
            '************************************************************POTENZE APPARENTI******************************************************
            Dim retVal6() As Integer = New Integer() {}
            ' The apparent power block uses the same layout.
            retVal6 = mRtu.Read_Holding_Registers(166, 2 * (3 + 1))
            If retVal6.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                Me.txtVAA.Text = String.Format("{0:0.0} VA", getFloat(retVal6, 0))
                Me.txtVAB.Text = String.Format("{0:0.0} VA", getFloat(retVal6, 2))
                Me.txtVAC.Text = String.Format("{0:0.0} VA", getFloat(retVal6, 4))
                Me.txtVATOT.Text = String.Format("{0:0.0} VA", getFloat(retVal6, 6))
            End If
            pBarReading.Value = 50
            '************************************************************CosFi Frequenze******************************************************
            Dim retVal7() As Integer = New Integer() {}
            ' Ten registers are read here, four power factors followed by one frequency. 2 * (4 +
            ' 1) = 10, so the frequency sits at offset 8.
            retVal7 = mRtu.Read_Holding_Registers(174, 2 * (4 + 1))
            If retVal7.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                ' Power factors get three decimals because they are dimensionless values, while
                ' the other quantities use one.
                Me.txtCOSFIA.Text = String.Format("{0:0.000}", getFloat(retVal7, 0))
                Me.txtCOSFIB.Text = String.Format("{0:0.000}", getFloat(retVal7, 2))
                Me.txtCOSFIC.Text = String.Format("{0:0.000}", getFloat(retVal7, 4))
                Me.txtCOSFITOT.Text = String.Format("{0:0.000}", getFloat(retVal7, 6))
                Me.txtFREQA.Text = String.Format("{0:0.0} Hz", getFloat(retVal7, 8))
                ' Only one frequency value is read, and it is copied into all four frequency
                ' fields.
                Me.txtFREQB.Text = Me.txtFREQA.Text
                Me.txtFREQC.Text = Me.txtFREQA.Text
                Me.txtFREQTOT.Text = Me.txtFREQA.Text
            End If
            pBarReading.Value = 60
            ' The energy reset runs here, after the instantaneous readings and before the energy
            ' registers are read. This way, a reset requested by the button is already applied
            ' when the energies below are fetched and displayed.
            EseguiModbusAzzeramentoEnergia()
            '************************************************************COSTANTI DI SCALA E RAPPORTO DI TRASFORMAZIONE******************************************************
            If Convert.ToDouble(Me.NumericUpDownEnergyRatio.Value) = 0.001 Then
                txtUnitaEnergia = "mWh"
            ElseIf Me.NumericUpDownEnergyRatio.Value = 1D Then
                txtUnitaEnergia = "Wh"
            ElseIf Me.NumericUpDownEnergyRatio.Value = 1000D Then
                txtUnitaEnergia = "KWh"
            ElseIf Me.NumericUpDownEnergyRatio.Value = 1000000D Then
                txtUnitaEnergia = "MWh"
            Else
                txtUnitaEnergia = "--"
            End If

            '************************************************************ENERGIE TOTALI******************************************************
            Dim retVal8() As Integer = New Integer() {}
            ' Four registers hold two values: positive total energy at offset 0 and negative total
            ' energy at offset 2.
            retVal8 = mRtu.Read_Holding_Registers(953, 2 * (1 + 1))
            If retVal8.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                '''''''''''
                'IMPORTANTE!!! MODIFICATO A SEGUITO DI RICHIESTA DEL PRODUTTORE (08-07-2011)
                '''''''''''

                Me.txtENERGIAposTOT.Text = String.Format("{0:0.0} ", getFloat(retVal8, 0)) + txtUnitaEnergia
                ' The unit is simply appended to the number, so the displayed number itself is not
                ' rescaled by the ratio.
                Me.txtENERGIAnegTOT.Text = String.Format("{0:0.0} ", getFloat(retVal8, 2)) + txtUnitaEnergia
            End If

            '************************************************************ENERGIE PER FASE******************************************************
            Dim retVal9() As Integer = New Integer() {}
            ' Twelve registers hold six values in the order positive A, negative A, positive B,
            ' negative B, positive C, negative C. This is why the offsets below go 0 to 10 in
            ' steps of two.
            retVal9 = mRtu.Read_Holding_Registers(941, 2 * 6)
            If retVal9.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                '''''''''''
                'IMPORTANTE!!! MODIFICATO A SEGUITO DI RICHIESTA DEL PRODUTTORE (08-07-2011)
                '''''''''''
                Me.txtENERGIAposA.Text = String.Format("{0:0.0} ", getFloat(retVal9, 0)) + txtUnitaEnergia
                ' These fields are the ones cleared by btnAzzeraEnergia_Click, and here they are
                ' overwritten with the meter's values and the configured unit.
                Me.txtENERGIAnegA.Text = String.Format("{0:0.0} ", getFloat(retVal9, 2)) + txtUnitaEnergia
                Me.txtENERGIAposB.Text = String.Format("{0:0.0} ", getFloat(retVal9, 4)) + txtUnitaEnergia
                Me.txtENERGIAnegB.Text = String.Format("{0:0.0} ", getFloat(retVal9, 6)) + txtUnitaEnergia
                Me.txtENERGIAposC.Text = String.Format("{0:0.0} ", getFloat(retVal9, 8)) + txtUnitaEnergia
                Me.txtENERGIAnegC.Text = String.Format("{0:0.0} ", getFloat(retVal9, 10)) + txtUnitaEnergia
            End If
            pBarReading.Value = 70

            '*********************************************************COSTANTI DI SCALA RAPPORTO DI TRASFORMAZIONE REACTIVE ENERGY**************
            If Convert.ToDouble(Me.NumericUpDownEnergyReactiveRatio.Value) = 0.001 Then
                txtUnitaEnegiaReactive = "mVARh"
            ElseIf Me.NumericUpDownEnergyReactiveRatio.Value = 1D Then
                txtUnitaEnegiaReactive = "VARh"
            ElseIf Me.NumericUpDownEnergyReactiveRatio.Value = 1000D Then
                txtUnitaEnegiaReactive = "KVARh"
            ElseIf Me.NumericUpDownEnergyReactiveRatio.Value = 1000000D Then
                txtUnitaEnegiaReactive = "MVARh"
            Else
                txtUnitaEnegiaReactive = "--"
            End If

            '************************************************************REACTIVE ENERGIA TOTALE ******************************************************
            Dim retVal10() As Integer = New Integer() {}
            ' The reactive totals use the same two-value layout as the active totals: positive at
            ' offset 0, negative at offset 2.
            retVal10 = mRtu.Read_Holding_Registers(1013, 2 * (1 + 1))
            If retVal10.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                '''''''''''
                'IMPORTANTE!!! MODIFICATO A SEGUITO DI RICHIESTA DEL PRODUTTORE (08-07-2011)
                '''''''''''

                Me.txtENERGIAposTOT_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal10, 0)) + txtUnitaEnegiaReactive
                Me.txtENERGIAnegTOT_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal10, 2)) + txtUnitaEnegiaReactive

            End If

            '************************************************************REACTIVE ENERGIA PER FASE******************************************************
            Dim retVal11() As Integer = New Integer() {}
            ' The reactive per-phase block uses the same six-value order as the active per-phase
            ' block.
            retVal11 = mRtu.Read_Holding_Registers(1001, 2 * 6)
            If retVal11.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                '''''''''''
                'IMPORTANTE!!! MODIFICATO A SEGUITO DI RICHIESTA DEL PRODUTTORE (08-07-2011)
                '''''''''''

                Me.txtENERGIAposA_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal11, 0)) + txtUnitaEnegiaReactive
                Me.txtENERGIAnegA_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal11, 2)) + txtUnitaEnegiaReactive
                Me.txtENERGIAposB_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal11, 4)) + txtUnitaEnegiaReactive
                Me.txtENERGIAnegB_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal11, 6)) + txtUnitaEnegiaReactive
                Me.txtENERGIAposC_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal11, 8)) + txtUnitaEnegiaReactive
                Me.txtENERGIAnegC_REACT.Text = String.Format("{0:0.0} ", getFloat(retVal11, 10)) + txtUnitaEnegiaReactive
            End If
            '************************************************************REGISTRI PER IL CAMBIAMENTO DEL CAMPO DI MISURA ******************************************************
            'REGISTRO 216 PER OTTENETE IL FUNDAMENTAL VALUE (VALORE COMPLESSIVO) AL TERMMINALE 9D1 SALVATO SU DUE 16 BIT .... IL SEGNALE E
            'DIGIATALE A VALLE DI UN UPADATE DATA

            Dim Ret_Val As Integer
            Dim retVal12() As Integer = New Integer() {}

            ' A single raw integer is read here and kept in Ret_Val. Further down it is scaled
            ' into the analog output value, according to the output type selected in
            ' ComboBoxTipoUscita.
            retVal12 = mRtu.Read_Holding_Registers(216, 1)
            If retVal12.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                Ret_Val = retVal12(0)
            End If

            Dim RetVal13() As Integer = New Integer() {}
            Dim Ret_Val2 As Integer
            Dim USCITA_IEE, USCITA_UEE As Single

            ' Nine registers starting at 15 are read. Index 1 selects the retransmitted phase, and
            ' offsets 4 and 6 are decoded as two-register floats.
            RetVal13 = mRtu.Read_Holding_Registers(15, 9)
            If RetVal13.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                testModbusError(Nothing)
                Return
            Else
                ' Ret_Val2 is used directly as an index into ComboBoxFaseRitrasmessa.Items. A
                ' value outside the list raises an exception, which ends the tick in the Catch
                ' block.
                Ret_Val2 = RetVal13(1)
                'UScire è salvata in formato short ma visualizzata per compattezza in Float
                USCITA_UEE = getFloat(RetVal13, 4)
                USCITA_IEE = getFloat(RetVal13, 6)
                '''''''''''''''''
                ' A questo punto non ci interessano i valori di Iee e Uee
                '''''''''''''''''
            End If

            '''''''''''''''''
            ' Calcolo e visualizzazione del parametro scelto, la sua fase e la tipologia di uscita impostata
            '''''''''''''''''
            Dim testoFase As String = CStr(ComboBoxFaseRitrasmessa.Items(Ret_Val2))
            ' testoFase already ends with a space and another space is added when it is combined
            ' on the line below, so the output has two spaces between phase and parameter.
            testoFase += " "

            '''''''''''''''''
            'Calcolo del parametro scelto
            ''''''''''''''''
            Dim Pararametro As String = ""

            ' The parameter label comes from the combo box on the form, not from the meter.
            ' Indexes 0, 1 and 2 pick voltage, current and active power, and every other index,
            ' including -1, falls to the power factor.
            If Me.ComboBoxRitrasmissione.SelectedIndex = 0 Then
                Pararametro = My.Resources.TensioneRMS
            ElseIf Me.ComboBoxRitrasmissione.SelectedIndex = 1 Then
                Pararametro = My.Resources.CorrenteRMS
            ElseIf Me.ComboBoxRitrasmissione.SelectedIndex = 2 Then
                Pararametro = My.Resources.PotenzaAttiva
            Else
                Pararametro = My.Resources.CosFi
            End If

            ' TextBoxComplessivo2 combines the phase read from the meter with the parameter
            ' selected on the form.
            TextBoxComplessivo2.Text = testoFase + " " + Pararametro

            Dim Uscita As Single
            Dim textuscita As String = ""

            ' Ret_Val is scaled as a fraction of 10000 of the full range for the selected output
            ' type. For example, with Ret_Val = 5000, index 0 gives 10 * 5000 / 10000 = 5.00 V and
            ' index 3 gives 4 + 16 * 5000 / 10000 = 12.00 mA. Indexes 4 and 5 always show zero,
            ' and any other index leaves Uscita at 0 with an empty unit, which displays "0.00 ".
            If Me.ComboBoxTipoUscita.SelectedIndex = 0 Then
                Uscita = CSng(10.0 * Ret_Val / 10000)
                textuscita = "V"
            ElseIf Me.ComboBoxTipoUscita.SelectedIndex = 1 Then
                Uscita = CSng(5.0 * Ret_Val / 10000)
                textuscita = "V"
            ElseIf Me.ComboBoxTipoUscita.SelectedIndex = 2 Then
                Uscita = CSng(20.0 * Ret_Val / 10000)
                textuscita = "mA"
            ElseIf Me.ComboBoxTipoUscita.SelectedIndex = 3 Then
                Uscita = CSng(4.0 + 16.0 * Ret_Val / 10000)
                textuscita = "mA"
            ElseIf Me.ComboBoxTipoUscita.SelectedIndex = 4 Then
                Uscita = 0
                textuscita = "V"
            ElseIf Me.ComboBoxTipoUscita.SelectedIndex = 5 Then
                Uscita = 0
                textuscita = "mA"
            End If
            '-------------------------------------------------------------

            TextBoxComplessivo.Text = String.Format("{0:0.00}", Uscita) + " " + textuscita
            '***************************************************************
            Me.pBarReading.Value = 90

            Me.pBarReading.Value = 100
            ' The port is closed on the success path too, so every tick ends with the port closed.
            Comm.SerialClose()
        Catch
            'Visualizzazione Messaggio
            TimerTestCFG.Stop()
            ' On any exception, the timer stops and the port is closed first, so no further tick
            ' runs while the wizard goes back to the intro screen. After that, a new port search
            ' is started.
            Comm.SerialClose()
            visualizzaMsg(My.Resources.PortaSerialeNonConnessa)
            stato = Schermata.INTRO
            nuovaTab()
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            'RIAVVIO UNA NUOVA RICERCA
            Comm.StartRicercaPorte()
        End Try
    End Sub

    '''''''''''''''''

    Private Sub EseguiModbusAzzeramentoEnergia()

        ' Does the two-step energy reset only when the button has requested it, and is called once
        ' per tick from TimerTestCFG_Tick. The flag is cleared before any write, so a failed write
        ' is not retried on the next tick unless the button is pressed again.
        Dim retVal() As Integer = New Integer() {}

        If (azzeraEnergia = True) Then
            azzeraEnergia = False

            ' New Integer(2) creates three elements, indexes 0 to 2, but only two registers
            ' starting at 38 are written, both with zero.
            retVal = New Integer(2) {}
            retVal(0) = 0                       'dataHi (0x00)
            retVal(1) = 0                       'dataLo (0x00)

            retVal = Comm.mRtu.Write_Multiple_Register(38, 2, retVal)

            ' On failure, rcvModbusError is called and the special command is not sent. Control
            ' then returns to the tick, which goes on to read the energies that were not reset.
            If retVal.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then

                rcvModbusError(Nothing)
                Return
            Else
                ' il delay dei 500ms serve per soddisfare il "pending time".
                System.Threading.Thread.Sleep(500)

                ' finita la scrittura multipla dei registri (n.19, 20) della tabella Modbus (0b0100 e 0b1011) devo scrivere il comando speciale di 
                ' azzeramento delle energie
                retVal = Comm.mRtu.Write_Single_Register(130, 45082)
                ' The single-register command is written only after the two-register write has
                ' succeeded and the 500 ms wait has passed. The wait blocks the calling thread. A
                ' failure here is reported but not retried.
                If retVal.Length = 0 And TEST_CFG_SEMPRE_CONNESSO = False Then
                    rcvModbusError(Nothing)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Chooses which groups and fields are visible from the supply-type index, and is called on
    ''' every tick before the values are written. Index 0 hides the phase B group and the A and C
    ''' reactive, apparent, power factor and energy fields. Index 1 shows everything. Any other
    ''' index shows only the phase A group.
    ''' </summary>
    Private Sub setTestCfgLayout()
        If cmbTipoAlimentazione.SelectedIndex = 0 Then

            ' The phase A and C groups stay visible here, but their reactive, apparent, power
            ' factor and energy fields are hidden, as is the total apparent power.
            DratefenGroupBoxTestCfgFaseA.Visible = True
            DratefenGroupBoxTestCfgFaseB.Visible = False
            DratefenGroupBoxTestCfgFaseC.Visible = True
            DratefenGroupBoxTestCfgTrifase.Visible = True
            picFlagFasiBeCinvertite.Visible = False
            LabelFaseInvertita.Visible = False
            txtVARA.Visible = False
            txtVAA.Visible = False
            txtCOSFIA.Visible = False
            txtENERGIAposA.Visible = False
            txtENERGIAnegA.Visible = False
            txtENERGIAposA_REACT.Visible = False
            txtENERGIAnegA_REACT.Visible = False
            txtVARC.Visible = False
            txtVAC.Visible = False
            txtCOSFIC.Visible = False
            txtENERGIAposC.Visible = False
            txtENERGIAnegC.Visible = False
            txtENERGIAposC_REACT.Visible = False
            txtENERGIAnegC_REACT.Visible = False
            txtVATOT.Visible = False
            LabelTipoConnessione.Text = My.Resources.CONNESSIONE_ARON

        ElseIf cmbTipoAlimentazione.SelectedIndex = 1 Then
            ' Every group and field, including the B/C inversion LED and its label, is visible for
            ' this supply type.
            DratefenGroupBoxTestCfgFaseA.Visible = True
            DratefenGroupBoxTestCfgFaseB.Visible = True
            DratefenGroupBoxTestCfgFaseC.Visible = True
            DratefenGroupBoxTestCfgTrifase.Visible = True
            picFlagFasiBeCinvertite.Visible = True
            LabelFaseInvertita.Visible = True
            txtVARA.Visible = True
            txtVAA.Visible = True
            txtCOSFIA.Visible = True
            txtENERGIAposA.Visible = True
            txtENERGIAnegA.Visible = True
            txtENERGIAposA_REACT.Visible = True
            txtENERGIAnegA_REACT.Visible = True
            txtVARC.Visible = True
            txtVAC.Visible = True
            txtCOSFIC.Visible = True
            txtENERGIAposC.Visible = True
            txtENERGIAnegC.Visible = True
            txtENERGIAposC_REACT.Visible = True
            txtENERGIAnegC_REACT.Visible = True
            txtVATOT.Visible = True
            LabelTipoConnessione.Text = My.Resources.CONNESSIONE_4_FILI

        Else
            ' Only the phase A group is visible in this case. The per-field flags for A and C are
            ' set to visible, but the phase C fields stay unseen because their group is hidden.
            DratefenGroupBoxTestCfgFaseA.Visible = True
            DratefenGroupBoxTestCfgFaseB.Visible = False
            DratefenGroupBoxTestCfgFaseC.Visible = False
            DratefenGroupBoxTestCfgTrifase.Visible = False
            picFlagFasiBeCinvertite.Visible = False
            LabelFaseInvertita.Visible = False
            txtVARA.Visible = True
            txtVAA.Visible = True
            txtCOSFIA.Visible = True
            txtENERGIAposA.Visible = True
            txtENERGIAnegA.Visible = True
            txtENERGIAposA_REACT.Visible = True
            txtENERGIAnegA_REACT.Visible = True
            txtVARC.Visible = True
            txtVAC.Visible = True
            txtCOSFIC.Visible = True
            txtENERGIAposC.Visible = True
            txtENERGIAnegC.Visible = True
            txtENERGIAposC_REACT.Visible = True
            txtENERGIAnegC_REACT.Visible = True
            txtVATOT.Visible = True
            LabelTipoConnessione.Text = My.Resources.CONNESSIONE_MONOFASE
        End If


    End Sub
    'not used
    ''' <summary>
    ''' metodo non utilizzato
    ''' </summary>
    Private Sub btnDiagnostica_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Stops the polling timer, works out one diagnostic message from the texts currently on
        ' screen and the statoFase flags, shows it, and starts the timer again. The checks form a
        ' single ElseIf chain, so only the first matching condition produces a message.
        Dim strMessaggio As String = ""

        'Blocco Timer
        TimerTestCFG.Stop()
        ' Index 2 is the single-phase supply type in setTestCfgLayout, so only the phase A values
        ' are checked in the Else branch.
        If (cmbTipoAlimentazione.SelectedIndex <> 2) Then
            ' The warning text is compared before any parsing, because a field showing the warning
            ' has no number to parse.
            If (txtVRMSA.Text = My.Resources.Diagnostica_VbassaA) Then
                strMessaggio = strMessaggio + My.Resources.Diagnostica_VbassaA + vbNewLine
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtVRMSA.Text.Substring(0, txtVRMSA.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_VinvA + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (txtVRMSB.Text = My.Resources.Diagnostica_VbassaB) Then
                strMessaggio = strMessaggio + My.Resources.Diagnostica_VbassaB + vbNewLine
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtVRMSB.Text.Substring(0, txtVRMSB.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_VinvB + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (txtVRMSC.Text = My.Resources.Diagnostica_VbassaC) Then
                strMessaggio = strMessaggio + My.Resources.Diagnostica_VbassaC + vbNewLine
                visualizzaMsg(strMessaggio)
            ElseIf (CType(txtVRMSC.Text.Substring(0, txtVRMSC.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_VinvC + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtIRMSA.Text.Substring(0, txtIRMSA.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_IinvA + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtIRMSB.Text.Substring(0, txtIRMSB.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_IinvB + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtIRMSC.Text.Substring(0, txtIRMSC.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_IinvC + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtWA.Text.Substring(0, txtWA.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_WinvA + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtWB.Text.Substring(0, txtWB.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_WinvB + vbNewLine)
                visualizzaMsg(strMessaggio)

            ElseIf (CType(txtWC.Text.Substring(0, txtWC.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_WinvC + vbNewLine)

                ' This summary is reached only through the last condition of the chain. It reports
                ' the first status flag that is set, or the OK message when none is set.
                If (statoFaseA = True) Then
                    strMessaggio = strMessaggio + (My.Resources.Diagnostica_VbassaA + vbNewLine)
                ElseIf (statoFaseB = True) Then
                    strMessaggio = strMessaggio + (My.Resources.Diagnostica_VbassaB + vbNewLine)
                ElseIf (statoFaseC = True) Then
                    strMessaggio = strMessaggio + (My.Resources.Diagnostica_VbassaC + vbNewLine)
                ElseIf (statoFasiBeC = True) Then
                    strMessaggio = strMessaggio + (My.Resources.Diagnostica_VinvBC + vbNewLine)
                Else
                    strMessaggio = strMessaggio + (My.Resources.Diagnostica_OK)

                End If
                visualizzaMsg(strMessaggio)

            End If
        Else
            '' soluzione da rivedere
            If (CType(txtVRMSA.Text.Substring(0, txtVRMSA.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_VinvA + vbNewLine)
                Return
            End If
            If (CType(txtIRMSA.Text.Substring(0, txtIRMSA.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_IinvA + vbNewLine)
                Return
            End If
            If (CType(txtWA.Text.Substring(0, txtWA.Text.IndexOf(" ")), Double) < 0.0) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_WinvA + vbNewLine)
            End If
            If (statoFaseA = True) Then
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_VbassaA + vbNewLine)
            Else
                strMessaggio = strMessaggio + (My.Resources.Diagnostica_OK)
            End If
            visualizzaMsg(strMessaggio)
        End If
        'Riabilitazione Timer
        TimerTestCFG.Start()

    End Sub
    ''' <summary>
    ''' Only requests the reset: the registers are written by EseguiModbusAzzeramentoEnergia on the
    ''' next timer tick. Meanwhile the fields show zero right away.
    ''' </summary>
    Private Sub btnAzzeraEnergia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAzzeraEnergia.Click

        azzeraEnergia = True

        ' The zeros always carry "Wh", whatever ratio is selected. The next tick replaces them
        ' with the read values and the configured unit. The reactive energy fields are not touched
        ' here.
        txtENERGIAposA.Text = String.Format("{0:0.0} Wh", 0)
        txtENERGIAposB.Text = String.Format("{0:0.0} Wh", 0)
        txtENERGIAposC.Text = String.Format("{0:0.0} Wh", 0)

        txtENERGIAposTOT.Text = String.Format("{0:0.0} Wh", 0)
        txtENERGIAnegTOT.Text = String.Format("{0:0.0} Wh", 0)

        txtENERGIAnegA.Text = String.Format("{0:0.0} Wh", 0)
        txtENERGIAnegB.Text = String.Format("{0:0.0} Wh", 0)
        txtENERGIAnegC.Text = String.Format("{0:0.0} Wh", 0)
    End Sub
#End Region
End Class
