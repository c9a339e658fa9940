' Sends the settings entered in the wizard form to the connected unit as Modbus register writes
' over the serial port. sendModbus opens the port, fills the scratch array tmpArray with combo
' indices, numbers, 32-bit values split into two words, and floats, then writes each block through
' mRtu, treating an empty reply array as failure. Counter start values are written only when a
' reinit is selected: each goes to the shared pair at registers 38-39, then a command code goes to
' register 130, then a 500 ms pause. Any failure or exception goes to sendModbusError, which
' closes the port and, if sh is True, reports it. The progress bar moves in fixed steps between
' blocks.
Imports System.Runtime.Serialization.Formatters.Binary
Imports Controlli
Imports System.IO.Ports
Imports System.Threading


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    '' ********************* METODI PER LA GESTIONE MODBUS ********************

#Region "METODI PER LA GESTIONE MODBUS"

    ''' <summary>
    ''' Returns True only if every checked write gets a non-empty reply; the first empty reply stops
    ''' the sequence and returns False. Writes that already succeeded stay on the unit. sh controls
    ''' whether success and error messages are shown.
    ''' </summary>
    Public Function sendModbus(ByRef pBar As System.Windows.Forms.ProgressBar, Optional ByVal sh As Boolean = True) As Boolean

        ' readData holds each write's reply; only its length is checked, and zero means the write
        ' failed.
        Dim readData(-1) As Integer
        ' tmpArray is re-dimensioned before each block, and ReDim without Preserve resets it to
        ' zeros. ReDim x(n) gives n+1 slots, so the array can be larger than the register count
        ' sent, and the extra slots are ignored.
        Dim tmpArray(-1) As Integer
        ' h64 holds a whole-number value that is split into a high word and a low word for two
        ' consecutive registers.
        Dim h64 As Long

        Try

            Comm.SerialOpen()
            pBar.Value = 15

            '******************* TIPO USCITA INGRESSO/USCITA ***********
            ReDim tmpArray(1)

            ' The six output types collapse to one flag: indices 0, 1 and 4 send 0, and 2, 3 and 5
            ' send 1. Any other index, such as -1 when nothing is selected, leaves the 0 set by
            ' ReDim.
            If ComboBoxTipoUscita.SelectedIndex = 0 Then
                tmpArray(0) = 0
            ElseIf ComboBoxTipoUscita.SelectedIndex = 1 Then
                tmpArray(0) = 0
            ElseIf ComboBoxTipoUscita.SelectedIndex = 2 Then
                tmpArray(0) = 1
            ElseIf ComboBoxTipoUscita.SelectedIndex = 3 Then
                tmpArray(0) = 1
            ElseIf ComboBoxTipoUscita.SelectedIndex = 4 Then
                tmpArray(0) = 0
            ElseIf ComboBoxTipoUscita.SelectedIndex = 5 Then
                tmpArray(0) = 1
            End If


            readData = mRtu.Write_Multiple_Register(920, 1, tmpArray)

            ' The empty-reply check is repeated after every write that follows, each time with
            ' Nothing as the exception, so only the error text is shown.
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar.Value = 20

            '******************* CONFIGURAZIONI GENERALI ***********

            ReDim tmpArray(4)

            ' Registers 26-29 receive the raw SelectedIndex values, so each combo's item order is
            ' the encoding the unit receives.
            tmpArray(0) = cmbTipoAlimentazione.SelectedIndex
            tmpArray(1) = Me.cmbFrequenzaRete.SelectedIndex
            tmpArray(2) = ComboBoxStopBits.SelectedIndex
            tmpArray(3) = ComboBoxRitrasmissione.SelectedIndex
            readData = mRtu.Write_Multiple_Register(26, 4, tmpArray)

            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Rapporto TV
            If ComboBoxPresenzaTV.SelectedIndex = 0 Then
                ' With no TV (index 0), a ratio of 1 is sent, so measured voltage is passed
                ' through unscaled. setFloat fills two slots, and the write sends two registers
                ' starting at 40.
                setFloat(tmpArray, 0, 1)
                readData = mRtu.Write_Multiple_Register(40, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
            Else
                setFloat(tmpArray, 0, NumericUpDownTVRatio.Value)
                readData = mRtu.Write_Multiple_Register(40, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
            End If

            pBar.Value = 25

            ' This block is written from slot 0 as 11 registers starting at register 15, so slot n
            ' lands in register 15+n. Slots 9 and 10 therefore go to registers 24 and 25.
            ReDim tmpArray(14)

            ' Seriale (Modbus)
            tmpArray(9) = CInt(NumericUpDownModbusNewAddr.Value * 256)
            ' The Modbus address goes in the high byte and the parity index in the low byte. For
            ' example, address 5 with parity index 2 gives 5*256+2 = 1282.
            tmpArray(9) += ComboBoxNewParity.SelectedIndex
            tmpArray(10) = ComboBoxNewBaud.SelectedIndex * 256
            ' Baud index in the high byte, response delay in the low byte: baud index 3 with delay
            ' 10 gives 778. The delay must stay below 256 or it spills into the baud byte.
            tmpArray(10) += NumericUpDownModbusDelayResponse.Value

            ' Rapporto TA
            tmpArray(0) = ComboBoxPresenzaTA.SelectedIndex
            ' Floats are placed at even offsets and each takes two registers. Here the TA ratio
            ' occupies slots 2-3 (registers 17-18), and the input range occupies slots 4-7
            ' (registers 19-22).
            setFloat(tmpArray, 2, NumericUpDownTARatio.Value)

            ' Altre configurazioni
            tmpArray(8) = ComboBoxFrequenzaRete.SelectedIndex
            tmpArray(1) = ComboBoxFaseRitrasmessa.SelectedIndex

            ' Modbus AI
            setFloat(tmpArray, 4, numMinInput.Value)
            setFloat(tmpArray, 6, numMaxInput.Value)

            readData = mRtu.Write_Multiple_Register(15, 11, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar.Value = 30

            ReDim tmpArray(4)

            ' Modbus A0
            setFloat(tmpArray, 0, numMinOutput.Value)
            setFloat(tmpArray, 2, numMaxOutput.Value)

            ' Output minimum and maximum go to registers 30-31 and 32-33.
            readData = mRtu.Write_Multiple_Register(30, 4, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar.Value = 35

            ' Digital output configuration
            tmpArray(0) = ComboBoxContatoreInDigOut.SelectedIndex
            ' Only slot 0 is sent, as one register at 520. The output range values still in slots
            ' 1-3 are not transmitted.
            readData = mRtu.Write_Multiple_Register(520, 1, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            h64 = NumericUpDownDigitalOutputEnergyRatio.Value
            tmpArray(1) = (h64 And &HFFFF)
            ' The high word goes in slot 0 and the low word in slot 1, so register 34 holds the
            ' high part and register 35 the low part. For example, 70000 gives high 1 and low
            ' 4464, because 1*65536+4464 = 70000.
            tmpArray(0) = (h64 And &HFFFF0000) / 65536

            ' The float fills slots 2-3, so this single four-register write covers registers
            ' 34-37: the 32-bit ratio followed by the energy ratio float.
            setFloat(tmpArray, 2, NumericUpDownEnergyRatio.Value)
            readData = mRtu.Write_Multiple_Register(34, 4, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            setFloat(tmpArray, 0, NumericUpDownEnergyReactiveRatio.Value)

            ' The reactive ratio float reuses slots 0-1 and is written alone to registers 47-48.
            readData = mRtu.Write_Multiple_Register(47, 2, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            tmpArray(0) = NumericUpDownDemandTime.Value
            readData = mRtu.Write_Multiple_Register(50, 1, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            tmpArray(0) = NumericUpDownCutOffCurrent.Value
            readData = mRtu.Write_Multiple_Register(51, 1, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' If no counter reinit is chosen, the bar stays at 40 until the final jump to 100.
            pBar.Value = 40

            ' Reset contatore
            If ComboBoxReinitContatore.SelectedIndex <> 0 Then

                ' Inizializzazione contatori
                h64 = NumericUpDownInitContatore_Pos_Tot_A.Value
                ' Every counter follows the same order: split its value into registers 38 (high)
                ' and 39 (low), then write that counter's own command code to register 130. The
                ' staging pair is shared, so the value must be written immediately before its
                ' command.
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                readData = mRtu.Write_Single_Register(130, 47818)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                ' The pause follows each command before registers 38-39 are overwritten with the
                ' next counter's value.
                Threading.Thread.Sleep(500)

                pBar.Value = 45

                ' Inizializzazione contatori
                h64 = NumericUpDownInitContatore_Neg_A.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                readData = mRtu.Write_Single_Register(130, 47821)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                pBar.Value = 50

                ' Inizializzazione contatori
                h64 = NumericUpDownInitContatore_Pos_Tot_B.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                readData = mRtu.Write_Single_Register(130, 47819)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                pBar.Value = 55

                ' Inizializzazione contatori
                h64 = NumericUpDownInitContatore_Neg_B.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                readData = mRtu.Write_Single_Register(130, 47822)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                pBar.Value = 60

                ' Inizializzazione contatori
                h64 = NumericUpDownInitContatore_Pos_Tot_C.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                readData = mRtu.Write_Single_Register(130, 47820)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                pBar.Value = 65

                ' Inizializzazione contatori
                h64 = NumericUpDownInitContatore_Neg_C.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                readData = mRtu.Write_Single_Register(130, 47823)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                'contatori reattivi

                h64 = NumericUpDownInitContatore_Pos_Tot_A_REACT.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                pBar.Value = 70
                readData = mRtu.Write_Single_Register(130, 47834)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                h64 = NumericUpDownInitContatore_Neg_A_REACT.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                pBar.Value = 75
                readData = mRtu.Write_Single_Register(130, 47837)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                h64 = NumericUpDownInitContatore_Pos_Tot_B_REACT.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                pBar.Value = 80
                readData = mRtu.Write_Single_Register(130, 47835)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                h64 = NumericUpDownInitContatore_Neg_B_REACT.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                pBar.Value = 85
                readData = mRtu.Write_Single_Register(130, 47838)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                h64 = NumericUpDownInitContatore_Pos_Tot_C_REACT.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                pBar.Value = 90
                readData = mRtu.Write_Single_Register(130, 47836)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

                h64 = NumericUpDownInitContatore_Neg_C_REACT.Value
                tmpArray(1) = (h64 And &HFFFF)
                tmpArray(0) = (h64 And &HFFFF0000) / 65536

                readData = mRtu.Write_Multiple_Register(38, 2, tmpArray)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                pBar.Value = 95
                readData = mRtu.Write_Single_Register(130, 47839)
                If readData.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                Threading.Thread.Sleep(500)

            End If

            ReDim tmpArray(1)

            ' Register 49 is built from flag bits starting at zero, so an unchecked box writes 0
            ' and clears every flag in that register, not just the energy-protect bit.
            tmpArray(0) = 0
            If CheckBoxBlockEnergyReset.Checked Then
                tmpArray(0) = tmpArray(0) Or CFG_FLG_ENERGYPROTECT
            End If

            readData = mRtu.Write_Multiple_Register(49, 1, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim tmpArray(12)

            'calibration
            setFloat(tmpArray, 0, NumericUpDownTaraturaCorrenteA.Value)
            ' Six calibration floats fill slots 0-11 and are written as registers 523-534:
            ' currents A, B, C, then voltages A, B, C.
            setFloat(tmpArray, 2, NumericUpDownTaraturaCorrenteB.Value)
            setFloat(tmpArray, 4, NumericUpDownTaraturaCorrenteC.Value)
            setFloat(tmpArray, 6, NumericUpDownTaraturaTensioneA.Value)
            setFloat(tmpArray, 8, NumericUpDownTaraturaTensioneB.Value)
            setFloat(tmpArray, 10, NumericUpDownTaraturaTensioneC.Value)

            readData = mRtu.Write_Multiple_Register(523, 12, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim tmpArray(3)

            'other configurations
            tmpArray(0) = Me.ComboBoxModalitaVisualizzazione.SelectedIndex
            ' Display mode, language and password enable go to registers 221-223 as raw indices.
            tmpArray(1) = Me.ComboBoxLingua.SelectedIndex
            tmpArray(2) = Me.comboBoxPasswordEnable.SelectedIndex
            readData = mRtu.Write_Multiple_Register(221, 3, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim tmpArray(1)
            tmpArray(0) = ComboBoxFaseInDigOut.SelectedIndex
            ' The digital output phase and output logic are written separately, to registers 42
            ' and 46, because those registers are not adjacent.
            readData = mRtu.Write_Multiple_Register(42, 1, tmpArray)

            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            tmpArray(0) = ComboBoxLogicaOutput.SelectedIndex
            readData = mRtu.Write_Multiple_Register(46, 1, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim tmpArray(1)
            tmpArray(0) = Me.ComboBoxRogosky.SelectedIndex
            If ComboBoxRogosky.SelectedIndex > 0 Then
                ' Register 43 packs both Rogowski choices: 0 means none, and otherwise the
                ' full-scale index plus one is sent. For example, full-scale index 2 sends 3. The
                ' first combo's own index is sent only when it is 0.
                tmpArray(0) = Me.ComboBoxFondoscalaRogowski.SelectedIndex + 1
            End If
            readData = mRtu.Write_Multiple_Register(43, 1, tmpArray)
            If readData.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'Non riesco a fare partire il close
            readData = mRtu.Write_Single_Register(130, &HDEAD)

            pBar.Value = 100

            ' On success the port is closed here. Failure paths close it through sendModbusError
            ' instead.
            mCom.Serial_Close()

            If sh Then visualizzaMsg(My.Resources.SendOk)

            Return True

        Catch ex As Exception
            ' Exceptions from opening the port or from any write end up here with the exception
            ' attached, so the error message can include its details.
            sendModbusError(ex, sh)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Shared failure path: the port is closed only if it is reported open, so this also works when
    ''' the failure happened before or during opening. ex is Nothing for writes that returned an
    ''' empty reply.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As System.Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen() Then
            mCom.Serial_Close()
        End If

        ' When sh is False, the caller gets only the False return and no message.
        If sh Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

#End Region

End Class
