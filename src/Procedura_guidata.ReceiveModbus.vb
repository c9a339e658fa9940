' Reads the device configuration over Modbus RTU into the wizard's controls. receiveModbus opens
' the serial port, sets up mRtu, then runs a fixed sequence of holding-register reads, and every
' read is followed by an empty-result check that returns False. Register values are decoded as
' single words, byte halves, 32-bit counters built high word first, or floats through getFloat,
' and then written to combo boxes and numeric controls. Order matters: ranges are passed to
' controls before their values are set, and some early values are held in locals and written back
' after later selections. Any exception that escapes the body sends the wizard back to the intro
' screen and restarts port search, the same steps as testModbusError.
Imports EasyS203TAD.ModbusComm
Imports System.Threading
Imports System.IO.Ports
Imports ExtensionMethods.ExtensionMethods
Imports Controlli.MioNumericUpDown.MioNumericUpDown
Imports Controlli.HourMinSecControl.HourMinSec
Imports Controlli.DayOfTheWeekControl.DayOfTheWeek


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every read in the sequence returns data. visualizza_messaggio only
    ''' decides whether rcvModbusError shows the read error and whether ReadOk is shown at the end.
    ''' Either way, an empty read ends the method with False at that point, so the controls filled
    ''' before it keep their new values.
    ''' </summary>
    Private Function receiveModbus(Optional visualizza_messaggio As Boolean = True) As Boolean
        Try

            ' The port uses the saved Comm name, baud rate and parity, with 8 data bits, one stop
            ' bit and no handshake. Every later read goes through mRtu, which is bound to this
            ' mCom.
            mCom.Serial_Open(Comm.ComPortName, Comm.Baudrate, Comm.Parita, 8, StopBits.One, 100, Handshake.None)

            mRtu.Modbus_setSerial(mCom)
            ' mRtu gets one retry, the timeout and the slave address from Comm before the first
            ' request, so each read below uses these settings.
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = Comm.DeviceAddress

            Dim buffer() As Integer = New Integer() {}
            Dim oldTARatio As Single

            pBar2.Value = 10

            buffer = New Integer(1) {}
            Dim current_mode_secondary As Boolean = False
            ' One register is read first because a nonzero value switches the output-type decoding
            ' further down to the secondary index set.
            buffer = mRtu.Read_Holding_Registers(&H398, 1)
            ' An empty array means the read failed. With messages on, rcvModbusError closes the
            ' port and shows ReadErr. With messages off, the method just returns False. This same
            ' pair of checks follows every read below.
            If buffer.Length = 0 And visualizza_messaggio Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (Not visualizza_messaggio) And buffer.Length = 0 Then
                Return False
            End If


            If buffer(0) <> 0 Then
                current_mode_secondary = True
            End If

            buffer = New Integer(2) {}

            ' Two registers from &H11 form one float, the TA ratio, with getFloat taking the start
            ' index of the pair.
            buffer = mRtu.Read_Holding_Registers(&H11, &H2)

            If buffer.Length = 0 And visualizza_messaggio Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (Not visualizza_messaggio) And buffer.Length = 0 Then
                Return False
            End If

            ' Kept in oldTARatio and written back to the control after the port and wiring selections
            ' further down.
            NumericUpDownTARatio.Value = getFloat(buffer, 0)
            oldTARatio = NumericUpDownTARatio.Value
            buffer = New Integer(2) {}
            buffer = mRtu.Read_Holding_Registers(&H28, &H2)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            ' Compares exactly with 1.0. For example, a TV ratio of 1.0 selects index 0 and 100.0
            ' selects index 1.
            If getFloat(buffer, 0) <> 1.0 Then
                ComboBoxPresenzaTV.SelectedIndex = 1
            Else
                ComboBoxPresenzaTV.SelectedIndex = 0
            End If

            NumericUpDownTVRatio.Value = getFloat(buffer, 0)
            buffer = New Integer(4) {}
            ' Four registers from &H1E hold two floats: indices 0–1 give outputMin and 2–3 give
            ' outputMax.
            buffer = mRtu.Read_Holding_Registers(&H1E, &H4)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            Dim outputMin As Single = getFloat(buffer, 0)
            Dim outputMax As Single = getFloat(buffer, 2)

            ' In secondary mode, 0–20 maps to index 2, 4–20 to index 3, and any other pair to
            ' index 5. Otherwise, 0–10 maps to index 0, 0–5 to index 1, and any other pair to
            ' index 4.
            If current_mode_secondary Then
                ' Each branch passes the same pair to both numMinOutput and numMaxOutput through
                ' UpdateLimite. The read values themselves are assigned only later, after these
                ' calls.
                If outputMin = 0.0 And outputMax = 20.0 Then
                    ComboBoxTipoUscita.SelectedIndex = 2
                    UpdateLimite(numMinOutput, 0.0, 20.0)
                    UpdateLimite(numMaxOutput, 0.0, 20.0)
                ElseIf outputMin = 4.0 And outputMax = 20.0 Then
                    ComboBoxTipoUscita.SelectedIndex = 3
                    UpdateLimite(numMinOutput, 4.0, 20.0)
                    UpdateLimite(numMaxOutput, 4.0, 20.0)
                Else
                    ComboBoxTipoUscita.SelectedIndex = 5
                    UpdateLimite(numMinOutput, 0.0, 20.0)
                    UpdateLimite(numMaxOutput, 0.0, 20.0)
                End If
            Else
                If outputMin = 0.0 And outputMax = 10.0 Then
                    ComboBoxTipoUscita.SelectedIndex = 0
                    UpdateLimite(numMinOutput, 0.0, 10.0)
                    UpdateLimite(numMaxOutput, 0.0, 10.0)
                ElseIf outputMin = 0.0 And outputMax = 5.0 Then
                    ComboBoxTipoUscita.SelectedIndex = 1
                    UpdateLimite(numMinOutput, 0.0, 5.0)
                    UpdateLimite(numMaxOutput, 0.0, 5.0)
                Else
                    ComboBoxTipoUscita.SelectedIndex = 4
                    UpdateLimite(numMinOutput, 0.0, 10.0)
                    UpdateLimite(numMaxOutput, 0.0, 10.0)
                End If
            End If

            buffer = New Integer(4) {}
            ' Registers &H1A to &H1D. Index 0 sets the supply type, 1 sets the mains frequency and
            ' 3 sets the retransmission selection. Index 2 is not used here.
            buffer = mRtu.Read_Holding_Registers(&H1A, &H4)
            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            cmbTipoAlimentazione.SelectedIndex = buffer(0)
            cmbFrequenzaRete.SelectedIndex = buffer(1)
            ComboBoxRitrasmissione.SelectedIndex = buffer(3)

            ' Assigned only after the UpdateLimite calls above, so each control has its pair
            ' before it gets its value.
            numMinOutput.Value = CDec(outputMin)
            numMaxOutput.Value = CDec(outputMax)

            ' The upper value depends on the retransmission index and the current ratios. For
            ' example, with TV ratio 2 index 0 gives 600*2 = 1200, and with TA ratio 5 index 1
            ' gives 1000*5 = 5000. When ComboBoxRogosky is not NonAttiva, a fixed ±1E10 or 0–1E10
            ' pair is used instead.
            If ComboBoxRitrasmissione.SelectedIndex = 0 Then
                If ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva Then
                    UpdateLimite(numMinInput, 0.0, 600 * NumericUpDownTVRatio.Value)
                    UpdateLimite(numMaxInput, 0.0, 600 * NumericUpDownTVRatio.Value)
                Else
                    UpdateLimite(numMinInput, 0.0, 10000000000.0)
                    UpdateLimite(numMaxInput, 0.0, 10000000000.0)
                End If
            ElseIf ComboBoxRitrasmissione.SelectedIndex = 1 Then
                If ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva Then
                    UpdateLimite(numMinInput, 0.0, CSng(1000.0 * NumericUpDownTARatio.Value))
                    UpdateLimite(numMaxInput, 0.0, CSng(1000.0 * NumericUpDownTARatio.Value))
                Else
                    UpdateLimite(numMinInput, 0.0, 10000000000.0)
                    UpdateLimite(numMaxInput, 0.0, 10000000000.0)
                End If
            ElseIf ComboBoxRitrasmissione.SelectedIndex = 2 Then
                If ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva Then
                    ' With supply type other than 2 the product includes a factor 3. For example,
                    ' TA ratio 5 and TV ratio 1 give 1000*5*600*1*3/1000 = 9000, so the pair is
                    ' -9000 to 9000. Supply type 2 drops the 3 and gives -3000 to 3000.
                    If cmbTipoAlimentazione.SelectedIndex <> 2 Then 'VIN
                        Dim temp As Single = CSng(1000.0 * NumericUpDownTARatio.Value * 600 * NumericUpDownTVRatio.Value * 3 / 1000)
                        UpdateLimite(numMinInput, -1 * temp, temp)
                        UpdateLimite(numMaxInput, -1 * temp, temp)
                    Else
                        Dim temp As Single = CSng(1000.0 * NumericUpDownTARatio.Value * 600 * NumericUpDownTVRatio.Value / 1000)
                        UpdateLimite(numMinInput, -1 * temp, temp)
                        UpdateLimite(numMaxInput, -1 * temp, temp)
                    End If
                Else
                    UpdateLimite(numMinInput, -10000000000.0, 10000000000.0)
                    UpdateLimite(numMaxInput, -10000000000.0, 10000000000.0)
                End If
            ElseIf ComboBoxRitrasmissione.SelectedIndex = 3 Then
                If ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva Then
                    UpdateLimite(numMinInput, -1.0, 1.0)
                    UpdateLimite(numMaxInput, -1.0, 1.0)
                Else
                    UpdateLimite(numMinInput, -10000000000.0, 10000000000.0)
                    UpdateLimite(numMaxInput, -10000000000.0, 10000000000.0)
                End If
            End If

            'Limitiamo massimo e minimo della misura di ritrasmissione
            ResizeRangeToDisplay(numMinInput, -2000000.0, 2000000.0, True)
            ResizeRangeToDisplay(numMaxInput, -2000000.0, 2000000.0, True)

            buffer = New Integer(14) {}
            ' Fourteen registers from &HF, so buffer(n) is register &HF+n. For example, buffer(9)
            ' is &H18, buffer(13) is &H1C, and the floats at indices 4 and 6 start at &H13 and
            ' &H15.
            buffer = mRtu.Read_Holding_Registers(&HF, &HE)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If


            ' Register &H18 packs two settings: the high byte is the new address and the low two
            ' bits are the parity index. For example, 1282 (&H0502) gives address 5 and parity
            ' index 2.
            NumericUpDownModbusNewAddr.Value = buffer(9) \ 256
            ComboBoxNewParity.SelectedIndex = buffer(9) And 3
            ' Register &H19 also packs two settings: the high byte is the baud index and the low
            ' byte is the response delay. For example, 778 (&H030A) gives baud index 3 and delay
            ' 10.
            ComboBoxNewBaud.SelectedIndex = buffer(10) \ 256
            NumericUpDownModbusDelayResponse.Value = buffer(10) And 255


            ComboBoxStopBits.SelectedIndex = buffer(13)
            ComboBoxPresenzaTA.SelectedIndex = buffer(0)
            ' Set after ComboBoxPresenzaTA, so the ratio read at &H11 is the value left in the
            ' control.
            NumericUpDownTARatio.Value = CDec(oldTARatio)

            ComboBoxFrequenzaRete.SelectedIndex = buffer(8)
            ComboBoxFaseRitrasmessa.SelectedIndex = buffer(1)


            ' Held as Decimal and assigned to numMinInput and numMaxInput only after the Rogowski
            ' selection further down.
            Dim inputMin As Decimal = CDec(getFloat(buffer, 4))
            Dim inputMax As Decimal = CDec(getFloat(buffer, 6))

            buffer = New Integer(4) {}
            buffer = mRtu.Read_Holding_Registers(&H1E, &H4)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            ' Both initialisation combos are set to index 1 whatever the device holds. They are
            ' not read from any register.
            ComboBoxReinitContatore.SelectedIndex = 1
            ComboBoxTipoInizializzazione.SelectedIndex = 1
            buffer = New Integer(6) {}
            ' Six registers hold three 32-bit counters, one per phase A, B and C, each as a
            ' high/low register pair.
            buffer = mRtu.Read_Holding_Registers(&H391, &H6)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If
            'Inizializzazione contatore energia -
            Dim con As ULong = 0
            Dim bound As Integer = 9999999
            Try
                ' The high register comes first. Example: high 2 and low 100 give 2*65536+100 =
                ' 131172. The 65536L keeps the product in Long.
                con = buffer(0) * 65536L + buffer(1)
            Catch ex As Exception
                NumericUpDownInitContatore_Pos_Tot_A.Value = bound
            End Try

            ' Values at or above bound are shown as bound. For example, 131172 is shown as is,
            ' while 10000000 is shown as 9999999.
            If con < bound Then
                NumericUpDownInitContatore_Pos_Tot_A.Value = con
            Else
                NumericUpDownInitContatore_Pos_Tot_A.Value = bound
            End If

            Try
                con = buffer(2) * 65536L + buffer(3)
            Catch ex As Exception
                NumericUpDownInitContatore_Pos_Tot_B.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Pos_Tot_B.Value = con
            Else
                NumericUpDownInitContatore_Pos_Tot_B.Value = bound
            End If

            Try
                con = buffer(4) * 65536L + buffer(5)
            Catch ex As Exception
                NumericUpDownInitContatore_Pos_Tot_C.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Pos_Tot_C.Value = con
            Else
                NumericUpDownInitContatore_Pos_Tot_C.Value = bound
            End If

            buffer = New Integer(6) {}
            ' Another six-register block holds the three negative active counters in the same
            ' high/low layout.
            buffer = mRtu.Read_Holding_Registers(&H3A7, &H6)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            'Inizializzazione contatore energia -

            Try
                ' The negative active counters have no If clamp. Any exception from the assignment
                ' shows bound instead.
                NumericUpDownInitContatore_Neg_A.Value = buffer(0) * 65536L + buffer(1)

            Catch ex As Exception
                NumericUpDownInitContatore_Neg_A.Value = bound
            End Try

            Try
                NumericUpDownInitContatore_Neg_B.Value = buffer(2) * 65536L + buffer(3)
            Catch ex As Exception
                NumericUpDownInitContatore_Neg_B.Value = bound
            End Try

            Try
                NumericUpDownInitContatore_Neg_C.Value = buffer(4) * 65536L + buffer(5)
            Catch ex As Exception
                NumericUpDownInitContatore_Neg_C.Value = bound
            End Try


            ' The positive reactive counters follow the same decoding and clamping as the active
            ' ones above.
            buffer = mRtu.Read_Holding_Registers(&H3D1, &H6)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            Try
                con = buffer(0) * 65536L + buffer(1)
            Catch ex As Exception
                NumericUpDownInitContatore_Pos_Tot_A_REACT.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Pos_Tot_A_REACT.Value = con
            Else
                NumericUpDownInitContatore_Pos_Tot_A_REACT.Value = bound
            End If

            Try
                con = buffer(2) * 65536L + buffer(3)
            Catch ex As Exception
                NumericUpDownInitContatore_Pos_Tot_B_REACT.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Pos_Tot_B_REACT.Value = con
            Else
                NumericUpDownInitContatore_Pos_Tot_B_REACT.Value = bound
            End If

            Try
                con = buffer(4) * 65536L + buffer(5)
            Catch ex As Exception
                NumericUpDownInitContatore_Pos_Tot_C_REACT.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Pos_Tot_C_REACT.Value = con
            Else
                NumericUpDownInitContatore_Pos_Tot_C_REACT.Value = bound
            End If

            buffer = New Integer(1) {}

            buffer = mRtu.Read_Holding_Registers(&H31, &H1)


            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If


            ' The box is checked only when every bit of CFG_FLG_ENERGYPROTECT is set in register
            ' &H31.
            If (buffer(0) And CFG_FLG_ENERGYPROTECT) = CFG_FLG_ENERGYPROTECT Then
                CheckBoxBlockEnergyReset.Checked = True
            Else
                CheckBoxBlockEnergyReset.Checked = False
            End If

            'Legge parametro demand time:
            buffer = mRtu.Read_Holding_Registers(&H32, &H1)
            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            ' The raw register value goes straight into the control, with no scaling.
            NumericUpDownDemandTime.Value = buffer(0)

            'Legge parametro cut off current
            buffer = mRtu.Read_Holding_Registers(&H33, &H1)
            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            NumericUpDownCutOffCurrent.Value = buffer(0)


            'Inizializzazione contatore energia -
            buffer = New Integer(6) {}
            ' The negative reactive counters use the same clamping to bound as the positive ones.
            buffer = mRtu.Read_Holding_Registers(&H3E3, &H6)


            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If


            Try
                con = buffer(0) * 65536L + buffer(1)
            Catch ex As Exception
                NumericUpDownInitContatore_Neg_A_REACT.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Neg_A_REACT.Value = con
            Else
                NumericUpDownInitContatore_Neg_A_REACT.Value = bound
            End If

            Try
                con = buffer(2) * 65536L + buffer(3)
            Catch ex As Exception
                NumericUpDownInitContatore_Neg_B_REACT.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Neg_B_REACT.Value = con
            Else
                NumericUpDownInitContatore_Neg_B_REACT.Value = bound
            End If

            Try
                con = buffer(4) * 65536L + buffer(5)
            Catch ex As Exception
                NumericUpDownInitContatore_Neg_C_REACT.Value = bound
            End Try

            If con < bound Then
                NumericUpDownInitContatore_Neg_C_REACT.Value = con
            Else
                NumericUpDownInitContatore_Neg_C_REACT.Value = bound
            End If

            buffer = New Integer(4) {}

            ' Registers &H22 to &H25. The first two form a 32-bit count, high word first, and the
            ' last two form the energy ratio float.
            buffer = mRtu.Read_Holding_Registers(&H22, &H4)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            Dim conUscita As Long = 0
            Dim energyRatio As Single = 0.0

            conUscita = 65536L * buffer(0) + buffer(1)

            energyRatio = getFloat(buffer, 2)

            ' A nonzero count selects StatiAttivi and zero selects StatoBistabile. Both branches
            ' write the same count and ratio to the two numeric controls.
            If conUscita <> 0 Then
                ComboBoxEnableOutput.SelectedIndex = AbilitaOutputEnergia.StatiAttivi  'abilita uscita contatore energia = STATI ATTIVI
                NumericUpDownDigitalOutputEnergyRatio.Value = conUscita
                NumericUpDownEnergyRatio.Value = energyRatio
            Else

                ComboBoxEnableOutput.SelectedIndex = AbilitaOutputEnergia.StatoBistabile 'abilita uscita contatore energia = STATO BISTABILE
                NumericUpDownDigitalOutputEnergyRatio.Value = conUscita
                NumericUpDownEnergyRatio.Value = energyRatio

            End If

            ' Two registers from &H2F give the reactive energy ratio as a float.
            buffer = mRtu.Read_Holding_Registers(&H2F, &H2)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            NumericUpDownEnergyReactiveRatio.Value = getFloat(buffer, 0)

            buffer = mRtu.Read_Holding_Registers(&H208, &H1)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            ComboBoxContatoreInDigOut.SelectedIndex = buffer(0)

            buffer = mRtu.Read_Holding_Registers(&H2A, &H2)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            ComboBoxFaseInDigOut.SelectedIndex = buffer(0)

            ' The second register of the &H2A pair turns Rogowski on when it is above zero and
            ' gives the full-scale index as value minus 1, so 3 selects index 2. Zero turns it off
            ' and selects full-scale index 1.
            If (buffer(1) > 0) Then
                ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.Attiva
                ComboBoxFondoscalaRogowski.SelectedIndex = buffer(1) - 1
            Else
                ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva
                ComboBoxFondoscalaRogowski.SelectedIndex = 1
            End If
            'reimposto i valori letti che sono andati sicuramente persi:
            numMinInput.Value = inputMin
            numMaxInput.Value = inputMax

            buffer = mRtu.Read_Holding_Registers(&H2E, &H1)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If

            ComboBoxLogicaOutput.SelectedIndex = buffer(0)

            buffer = New Integer(12) {}
            ' Twelve registers hold six floats at even indices: currents for A, B and C, then
            ' voltages for A, B and C.
            buffer = mRtu.Read_Holding_Registers(&H20B, &HC)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If


            NumericUpDownTaraturaCorrenteA.Value = getFloat(buffer, 0)
            NumericUpDownTaraturaCorrenteB.Value = getFloat(buffer, 2)
            NumericUpDownTaraturaCorrenteC.Value = getFloat(buffer, 4)
            NumericUpDownTaraturaTensioneA.Value = getFloat(buffer, 6)
            NumericUpDownTaraturaTensioneB.Value = getFloat(buffer, 8)
            NumericUpDownTaraturaTensioneC.Value = getFloat(buffer, 10)



            buffer = New Integer(3) {}
            ' Registers &HDD to &HDF: index 0 sets the display mode, 1 the language and 2 the
            ' password option.
            buffer = mRtu.Read_Holding_Registers(&HDD, &H3)

            If buffer.Length = 0 And visualizza_messaggio = True Then
                rcvModbusError(Nothing)
                Return False
            ElseIf (visualizza_messaggio = False) And buffer.Length = 0 Then
                Return False
            End If
            'MODIFICA PASSWORD
            comboBoxPasswordEnable.SelectedIndex = buffer(2)
            ' PAGINA LINGUE

            ComboBoxLingua.SelectedIndex = buffer(1)
            ComboBoxModalitaVisualizzazione.SelectedIndex = buffer(0)

            ' Success path: the progress bar reaches 100, the port is closed, and
            ' aggiornaPaginaConfigurazione runs before the optional ReadOk message.
            pBar2.Value = 100

            Comm.SerialClose()

            aggiornaPaginaConfigurazione()

            If visualizza_messaggio Then visualizzaMsg(My.Resources.ReadOk)
            Return True

        Catch ex As Exception
            Comm.SerialClose()
            TimerTestCFG.Stop()
            visualizzaMsgErrore(My.Resources.PortaSerialeNonConnessa, ex)
            stato = Schermata.INTRO
            Me.nuovaTab()
            Me.btnIndietro.Enabled = False
            Me.btnAvanti.Enabled = True
            Comm.StartRicercaPorte()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes the port and shows ReadErr. The ex argument goes to visualizzaMsgErrore, and every
    ''' call in this method passes Nothing.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        Comm.SerialClose()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    ''' <summary>
    ''' Performs the same reset as the catch block of receiveModbus: it closes the port, stops
    ''' TimerTestCFG, shows the port error, returns to INTRO and restarts port search.
    ''' </summary>
    Private Sub testModbusError(Optional ByVal ex As Exception = Nothing)
        Comm.SerialClose()
        TimerTestCFG.Stop()
        visualizzaMsgErrore(My.Resources.PortaSerialeNonConnessa, ex)
        stato = Schermata.INTRO
        Me.nuovaTab()
        Me.btnIndietro.Enabled = False
        Me.btnAvanti.Enabled = True
        Comm.StartRicercaPorte()
    End Sub

End Class
