' Drives several steps of the configuration wizard form and keeps the programming page consistent.
' Configuration is sent to or read from the instrument with sendModbus and receiveModbus, and the
' wizard then moves on by setting stato and calling nuovaTab. A timer rebuilds the list of COM
' ports. Changes to the retransmitted quantity, phase, Rogowski option or TA/TV ratios go through
' AggiornaLimiti, which sets the input ranges and then calls AggiornaStringheRiassuntive to
' refresh unit labels and output ranges. Other handlers show or hide dependent controls and keep
' counter totals and the cut-off current text in step with their inputs.
Imports Controlli
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "invio"

    ''' <summary>
    ''' Sends the configuration over Modbus, except when offline and ricercaOffline returns False.
    ''' In that case the wizard jumps straight to the completed screen without sending. When offline
    ''' but ricercaOffline returns True, the send path is taken as well.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        If offline AndAlso Not ricercaOffline() Then
            stato = Schermata.CONFIGURAZIONE_COMPLETATA
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

            ' SelectedIndex -1 means no entry is chosen; the first parity and baud entries become
            ' the defaults so neither combo is left empty.
            If cmbModbusParity.SelectedIndex = -1 Then
                cmbModbusParity.SelectedIndex = 0
            End If

            If cmbModbusBaud.SelectedIndex = -1 Then
                cmbModbusBaud.SelectedIndex = 0
            End If
        Else
            ' pBar1 is reset and shown before it is handed to sendModbus, then reset and hidden
            ' again once the call returns.
            pBar1.Value = 0
            pBar1.Visible = True
            sendModbus(pBar1, True)
            pBar1.Value = 0
            pBar1.Visible = False
        End If
    End Sub


#End Region

#Region "ricerca strumento"
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        ' Stops the automatic device search started through Comm.
        Comm.RicercaDevice_Stop()
    End Sub

    Private Sub TimerCom_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCom.Tick
        TimerCom_action()
    End Sub

    ''' <summary>
    ''' Rebuilds cmbModbusCom from mCom.Get_Serial in descending string order. Sort then Reverse
    ''' turns {"COM1","COM10","COM3"} into COM3, COM10, COM1. The earlier selection is restored by
    ''' position, not by name, so after ports appear or vanish the same index can point to a
    ''' different port. An index past the end of the new list raises an exception, which the empty
    ''' Catch absorbs, leaving nothing selected.
    ''' </summary>
    Private Sub TimerCom_action()
        Try
            ' Read before Items.Clear, which discards the current selection.
            Dim s As Integer = cmbModbusCom.SelectedIndex
            'cerchiamo su quali COM potrebbe essere connesso uno strumento
            Dim str() As String
            str = mCom.Get_Serial()
            Array.Sort(str)
            Array.Reverse(str)
            cmbModbusCom.Items.Clear()

            'inseriamo le COM in cui potrebbe esserci lo strumento
            For i As Integer = 0 To str.Length - 1
                cmbModbusCom.Items.Add(str(i))
            Next i

            'se è stata trovata almeno una porta, riporto sotto la voce selezionata in precedenza
            If str.Length > 0 Then
                ' After Clear the index is -1. Restoring a valid index changes it, which raises
                ' cmbModbusCom_SelectedIndexChanged, so every tick can restart the port search.
                cmbModbusCom.SelectedIndex = s
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbModbusCom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModbusCom.SelectedIndexChanged
        ' Any change of the chosen port restarts the port search, including the re-selection done
        ' on each TimerCom tick.
        Comm.StartRicercaPorte()
    End Sub
#End Region

#Region "programmazione"

    Private Sub ComboBoxFrequenzaRete_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFrequenzaRete.SelectedIndexChanged

    End Sub

    Private Sub ComboBoxRitrasmissione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRitrasmissione.SelectedIndexChanged, ComboBoxFaseRitrasmessa.SelectedIndexChanged
        ' Both the retransmitted quantity and the phase affect the input limits, so either change
        ' recomputes them.
        AggiornaLimiti()
    End Sub

    Private Sub ComboBoxTipoUscita_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoUscita.SelectedIndexChanged


        ' The output type only affects the output labels and ranges, not the input limits, so only
        ' the summary refresh runs.
        AggiornaStringheRiassuntive()
    End Sub

    ''' <summary>
    ''' Sets input units from ComboBoxRitrasmissione (0 volts, 1 current, 2 power, 3 none) and
    ''' output units and ranges from ComboBoxTipoUscita. Output values are reset to the full range
    ''' on every call. Because AggiornaLimiti ends here, any change to ratios or quantity also
    ''' overwrites programmable output values the user typed in.
    ''' </summary>
    Private Sub AggiornaStringheRiassuntive()
        If ComboBoxRitrasmissione.SelectedIndex = 0 Then
            LabelUnitaMisuraIngressoMin.Text = "Vrms"
            LabelUnitaMisuraIngressoMax.Text = "Vrms"
        ElseIf ComboBoxRitrasmissione.SelectedIndex = 1 Then
            LabelUnitaMisuraIngressoMin.Text = "mA RMS"
            LabelUnitaMisuraIngressoMax.Text = "mA RMS"
        ElseIf ComboBoxRitrasmissione.SelectedIndex = 2 Then
            LabelUnitaMisuraIngressoMin.Text = "W"
            LabelUnitaMisuraIngressoMax.Text = "W"
        ElseIf ComboBoxRitrasmissione.SelectedIndex = 3 Then
            LabelUnitaMisuraIngressoMin.Text = ""
            LabelUnitaMisuraIngressoMax.Text = ""
        Else
            ' Index -1 or beyond 3 falls here. Setting SelectedIndex on an empty combo would
            ' throw, hence the count check. When the index really changes,
            ' ComboBoxRitrasmissione_SelectedIndexChanged fires and re-enters AggiornaLimiti.
            If ComboBoxRitrasmissione.Items.Count > 0 Then
                ComboBoxRitrasmissione.SelectedIndex = 0
            End If
            LabelUnitaMisuraIngressoMin.Text = "V RMS"
            LabelUnitaMisuraIngressoMax.Text = "V RMS"
        End If

        If ComboBoxTipoUscita.SelectedIndex = 0 Then
            LabelUnitaMisuraUscitaMin.Text = "V"
            LabelUnitaMisuraUscitaMax.Text = "V"
            ' UpdateLimite runs before Value is assigned because a NumericUpDown throws if Value
            ' is set outside its Minimum and Maximum.
            UpdateLimite(Me.numMinOutput, 0, 10)
            UpdateLimite(Me.numMaxOutput, 0, 10)
            numMinOutput.Value = 0
            numMaxOutput.Value = 10
            ' Fixed-scale outputs (indices 0 to 3) lock both values to the full scale of the
            ' chosen type.
            numMinOutput.Enabled = False
            numMaxOutput.Enabled = False

        ElseIf ComboBoxTipoUscita.SelectedIndex = 1 Then
            LabelUnitaMisuraUscitaMin.Text = "V"
            LabelUnitaMisuraUscitaMax.Text = "V"
            UpdateLimite(Me.numMinOutput, 0, 5)
            UpdateLimite(Me.numMaxOutput, 0, 5)
            numMinOutput.Value = 0
            numMaxOutput.Value = 5
            numMinOutput.Enabled = False
            numMaxOutput.Enabled = False
        ElseIf ComboBoxTipoUscita.SelectedIndex = 2 Then
            LabelUnitaMisuraUscitaMin.Text = "mA"
            LabelUnitaMisuraUscitaMax.Text = "mA"
            UpdateLimite(Me.numMinOutput, 0, 20)
            UpdateLimite(Me.numMaxOutput, 0, 20)
            numMinOutput.Value = 0
            numMaxOutput.Value = 20
            numMinOutput.Enabled = False
            numMaxOutput.Enabled = False
        ElseIf ComboBoxTipoUscita.SelectedIndex = 3 Then
            LabelUnitaMisuraUscitaMin.Text = "mA"
            LabelUnitaMisuraUscitaMax.Text = "mA"
            ' The 4-20 mA scale is the only one whose bottom is not zero.
            UpdateLimite(Me.numMinOutput, 4, 20)
            UpdateLimite(Me.numMaxOutput, 4, 20)
            numMinOutput.Value = 4
            numMaxOutput.Value = 20
            numMinOutput.Enabled = False
            numMaxOutput.Enabled = False
        ElseIf ComboBoxTipoUscita.SelectedIndex = 4 Then
            LabelUnitaMisuraUscitaMin.Text = "V"
            LabelUnitaMisuraUscitaMax.Text = "V"
            UpdateLimite(Me.numMinOutput, 0, 10)
            UpdateLimite(Me.numMaxOutput, 0, 10)
            numMinOutput.Value = 0
            numMaxOutput.Value = 10
            ' Indices 4 and 5 are the programmable outputs. They are the only cases that leave
            ' numMinOutput and numMaxOutput editable within the scale.
            numMinOutput.Enabled = True
            numMaxOutput.Enabled = True
        ElseIf ComboBoxTipoUscita.SelectedIndex = 5 Then
            LabelUnitaMisuraUscitaMin.Text = "mA"
            LabelUnitaMisuraUscitaMax.Text = "mA"
            UpdateLimite(Me.numMinOutput, 0, 20)
            UpdateLimite(Me.numMaxOutput, 0, 20)
            numMinOutput.Value = 0
            numMaxOutput.Value = 20
            numMinOutput.Enabled = True
            numMaxOutput.Enabled = True
        Else
            ' Unknown output type falls back to a locked 0-10 V scale, the same as index 0.
            LabelUnitaMisuraUscitaMin.Text = "V"
            LabelUnitaMisuraUscitaMax.Text = "V"
            UpdateLimite(Me.numMinOutput, 0, 10)
            UpdateLimite(Me.numMaxOutput, 0, 10)
            numMinOutput.Value = 0
            numMaxOutput.Value = 10
            numMinOutput.Enabled = False
            numMaxOutput.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the input ranges from the retransmitted quantity, the Rogowski option and the TA/TV
    ''' ratios. Voltage tops out at 600 × TV ratio (TV 100 gives 60000). Current tops out at 1000 ×
    ''' TA ratio (TA 5 gives 5000). Power uses 1000 × TA × 600 × TV / 1000, multiplied by 3 unless
    ''' cmbTipoAlimentazione is index 2. TA 5 and TV 1 give ±9000, or ±3000 for index 2. Any
    ''' Rogowski choice other than NonAttiva gets a wide 0..1e10 (or ±1e10) range instead.
    ''' </summary>
    Private Sub AggiornaLimiti()
        '        Output del misuratore:
        '   0-10Vcc o 0-5Vcc: 2 scale (misurabilità sempre maggiore su 0-5V). 
        '        4-20mA o 0-20mA: 2 scale (misurabilità sempre maggiore su 0-20mA).
        '        Output:
        '            0− 1 Mpt_A/0÷10Vdc
        '            1− 1 Mpt_A/0÷5Vdc
        '            2− 1 Mpt_A/0÷20mA
        '            3− 1 Mpt_A/4÷20mA
        '   4− 1 Mpt_A/0÷10Vdc Programmable
        '            5− 1 Mpt_A/0÷20 mA Programmable
        'min max tensione
        'con distinzione Rogoski o TA/TV

        If ComboBoxRitrasmissione.SelectedIndex = 0 Then                      'tensione
            ' The ratio-based limits apply only when ComboBoxRogosky equals
            ' AbilitaPresenzaTV.NonAttiva; every other selection takes the wide range.
            If (Me.ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva) Then
                ' Tensione - misuratore< dipende dal rapporto trsformazione
                'TA e TV

                UpdateLimite(numMinInput, 0, CSng(600 * Me.NumericUpDownTVRatio.Value))
                UpdateLimite(numMaxInput, 0, CSng(600 * Me.NumericUpDownTVRatio.Value))
            Else
                ' altro caso non supportato
                UpdateLimite(numMinInput, 0, 10000000000)
                UpdateLimite(numMaxInput, 0, 10000000000)
            End If
            ' The default minimum is 0 and the default maximum is the ratio-based full scale, even
            ' in the wide-range branch.
            UpdateValueInLimite(Me.numMinInput, 0)
            UpdateValueInLimite(Me.numMaxInput, CSng(600 * Me.NumericUpDownTVRatio.Value))

        ElseIf ComboBoxRitrasmissione.SelectedIndex = 1 Then                  'Corrente
            If (Me.ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva) Then
                ' Rogoski Control : max 1000A       (se TA presente uso il suo indice)
                UpdateLimite(numMinInput, 0, CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value)))
                UpdateLimite(numMaxInput, 0, CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value)))
            Else
                UpdateLimite(numMinInput, 0, 10000000000)
                UpdateLimite(numMaxInput, 0, 10000000000)
            End If
            UpdateValueInLimite(Me.numMinInput, 0)
            UpdateValueInLimite(Me.numMaxInput, CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value)))

        ElseIf ComboBoxRitrasmissione.SelectedIndex = 2 Then                  'Potenze
            If (Me.ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva) Then           'Rogoski - max 600V max 1000A su tutte e tre le fasi e aggiungiamo eventualmente TA e TV
                'trifase
                'nota non sommata, altro caso imposta tutto

                If Me.cmbTipoAlimentazione.SelectedIndex <> 2 Then 'SE NON occorrono rogoski su tre fasi
                    ' The three-phase case multiplies by 3. TA 5 and TV 2 give 1000·5·600·2·3/1000
                    ' = 18000, and the range becomes symmetric, −18000..18000, since power can be
                    ' negative.
                    Dim potenzaMax As Single = CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value) * 600 * CDbl(Me.NumericUpDownTVRatio.Value) * 3 / 1000)

                    UpdateLimite(numMinInput, (-1) * potenzaMax, potenzaMax)

                    UpdateLimite(numMaxInput, (-1) * potenzaMax, potenzaMax)

                    UpdateValueInLimite(Me.numMinInput, 0)
                    ' The default maximum here omits the TV ratio. TA 5 gives 9000, which stays
                    ' inside ±potenzaMax because the TV ratio is at least 1 in the cases set by
                    ' this form.
                    UpdateValueInLimite(Me.numMaxInput, CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value) * 600 * 3 / 1000))
                Else 'se occorrono rogoski su 3 fasi
                    ' Index 2 of cmbTipoAlimentazione drops the factor 3. TA 5 and TV 1 give 3000.
                    ' The same index also fixes the phase to 0 in
                    ' cmbTipoAlimentazione_SelectedIndexChanged.
                    Dim potenzaMax As Single = CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value) * 600 * CDbl(Me.NumericUpDownTVRatio.Value) / 1000)

                    UpdateLimite(numMinInput, (-1) * potenzaMax, potenzaMax)

                    UpdateLimite(numMaxInput, (-1) * potenzaMax, potenzaMax)

                    UpdateValueInLimite(Me.numMinInput, 0)
                    UpdateValueInLimite(Me.numMaxInput, CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value) * 600 * CDbl(Me.NumericUpDownTVRatio.Value) / 1000))

                End If
            Else                'altro caso non supportato
                UpdateLimite(numMinInput, -10000000000, 10000000000)
                UpdateLimite(numMaxInput, -10000000000, 10000000000)
                UpdateValueInLimite(Me.numMinInput, 0)
                ' Even with the wide range, the default maximum is computed as in the three-phase
                ' case without the TV ratio.
                UpdateValueInLimite(Me.numMaxInput, CSng(1000 * CDbl(Me.NumericUpDownTARatio.Value) * 600 * 3 / 1000))
            End If

        ElseIf ComboBoxRitrasmissione.SelectedIndex = 3 Then                  'Cos\phi mono-bifase
            If (ComboBoxRogosky.SelectedIndex) = AbilitaPresenzaTV.NonAttiva Then
                ' Cosfì : -1, +1
                UpdateLimite(numMinInput, -1, 1)
                UpdateLimite(numMaxInput, -1, 1)
                numMinInput.Value = 1
            Else
                UpdateLimite(numMinInput, -10000000000, 10000000000)
                UpdateLimite(numMaxInput, -10000000000, 10000000000)
                numMinInput.Value = 1
            End If
        End If
        ' Both input controls are passed to ResizeRangeToDisplay with ±2,000,000 after the branch
        ' has set the ranges.
        ResizeRangeToDisplay(numMinInput, -2000000, 2000000, True)
        ResizeRangeToDisplay(numMaxInput, -2000000, 2000000, True)
        ' Ends by refreshing units and output ranges so the summary labels match the new limits.
        AggiornaStringheRiassuntive()
    End Sub

    Private Sub NumericUpDownTARatio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTARatio.ValueChanged
        ' The TA ratio scales the current and power limits and the displayed cut-off current, so
        ' both are refreshed.
        AggiornaLimiti()
        ' Cut-off shown = cut-off setting × TA ratio / 5. A setting of 0.1 with ratio 100 shows 2.
        ' With ratio 5, the value forced when no TA is present, the shown value equals the
        ' setting.
        Me.TextBoxCutoffCurrent.Text = Convert.ToString(Me.NumericUpDownCutOffCurrent.Value * NumericUpDownTARatio.Value / 5)

    End Sub

    Private Sub NumericUpDownCutOffCurrent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCutOffCurrent.ValueChanged
        ' Same formula as the TA ratio handler, so the text stays correct whichever of the two
        ' values changes.
        Me.TextBoxCutoffCurrent.Text = Convert.ToString(Me.NumericUpDownCutOffCurrent.Value * NumericUpDownTARatio.Value / 5)
    End Sub

    ''' <summary>
    ''' Brings the configuration page into a consistent state. It selects cmbMBon index 1, applies
    ''' the TA presence rule and enables the phase choice only when cmbTipoAlimentazione is not
    ''' index 2. The TA logic matches ComboBoxPresenzaTA_SelectedIndexChanged, and both must be
    ''' changed together.
    ''' </summary>
    Private Sub aggiornaPaginaConfigurazione()
        Me.cmbMBon.SelectedIndex = 1

        ' One decimal place lets the TA ratio hold fractional values.
        Me.NumericUpDownTARatio.DecimalPlaces = 1
        If Me.ComboBoxPresenzaTA.SelectedIndex = 0 Then
            Me.NumericUpDownTARatio.Visible = False
            Me.LabelCoefficenteTA.Visible = False
            ' Ratio 5 is the neutral value: the cut-off formula divides by 5, so the displayed
            ' cut-off equals the raw setting.
            Me.NumericUpDownTARatio.Value = 5
            Me.lblTA_corrente.Visible = False

        Else
            Me.NumericUpDownTARatio.Visible = True
            Me.LabelCoefficenteTA.Visible = True
            Me.lblTA_corrente.Visible = True

        End If

        LabelCoefficenteTA.Text = My.Resources.nomeParametroTAs203TA

        If Me.cmbTipoAlimentazione.SelectedIndex = 2 Then
            Me.ComboBoxFaseRitrasmessa.Enabled = False
        Else
            Me.ComboBoxFaseRitrasmessa.Enabled = True

        End If
    End Sub


    Private Sub cmbTipoAlimentazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoAlimentazione.SelectedIndexChanged
        ' Index 2 fixes the phase to entry 0 and index 0 fixes it to entry 3; other supply types
        ' let the user choose. When the phase index actually changes,
        ' ComboBoxRitrasmissione_SelectedIndexChanged fires and recomputes the limits, which read
        ' this supply index for the power factor of 3.
        If Me.cmbTipoAlimentazione.SelectedIndex = 2 Then
            Me.ComboBoxFaseRitrasmessa.Enabled = False
            Me.ComboBoxFaseRitrasmessa.SelectedIndex = 0
        ElseIf Me.cmbTipoAlimentazione.SelectedIndex = 0 Then
            Me.ComboBoxFaseRitrasmessa.Enabled = False
            Me.ComboBoxFaseRitrasmessa.SelectedIndex = 3
        Else
            Me.ComboBoxFaseRitrasmessa.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Chiamata quando si connette uno S203TAD per impostare 
    '''lo stato dei vari switch
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub aggiornaSwitch_da_Configurazione_attuale()

    End Sub

    Private Sub cmbTipoInserzione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBoxReinitContatore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxReinitContatore.SelectedIndexChanged
        ' Index 0 turns counter initialisation off. The group is disabled and the initialisation
        ' type returns to 0. When that index changes, its handler zeroes all twelve counter
        ' fields; the A counters are also zeroed here directly.
        If Me.ComboBoxReinitContatore.SelectedIndex = 0 Then
            Me.DratefenGroupBoxInitContatori.Enabled = False

            Me.ComboBoxTipoInizializzazione.SelectedIndex = 0
            Me.NumericUpDownInitContatore_Pos_Tot_A.Value = 0
            Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.Value = 0

            Me.NumericUpDownInitContatore_Neg_A.Value = 0
            Me.NumericUpDownInitContatore_Neg_A_REACT.Value = 0
        Else
            Me.DratefenGroupBoxInitContatori.Enabled = True
        End If

    End Sub


    Private Sub ComboBoxEnableOutput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEnableOutput.SelectedIndexChanged
        ' The bistable state uses the phase combo instead of the energy ratio and counter. The
        ' ratio is set to 0 when hidden and to 1 when shown. The hidden combo is reset to index 0
        ' in each branch.
        If (Me.ComboBoxEnableOutput.SelectedIndex = AbilitaOutputEnergia.StatoBistabile) Then

            Me.LabelDigOut1.Visible = False
            Me.LabelDigOut2.Visible = False
            Me.NumericUpDownDigitalOutputEnergyRatio.Value = 0
            Me.NumericUpDownDigitalOutputEnergyRatio.Visible = False
            Me.ComboBoxContatoreInDigOut.Visible = False
            Me.ComboBoxFaseInDigOut.Visible = True
            Me.ComboBoxContatoreInDigOut.SelectedIndex = 0

            LabelContatoreInDigOut.Text = My.Resources.FaseInDigOut
        Else

            Me.LabelDigOut1.Visible = True
            Me.LabelDigOut2.Visible = True
            Me.NumericUpDownDigitalOutputEnergyRatio.Value = 1
            NumericUpDownDigitalOutputEnergyRatio.Visible = True
            Me.ComboBoxContatoreInDigOut.Visible = True
            Me.ComboBoxFaseInDigOut.Visible = False
            LabelContatoreInDigOut.Text = My.Resources.ContatoreInDigOut

            Me.ComboBoxFaseInDigOut.Visible = False
            Me.ComboBoxFaseInDigOut.SelectedIndex = 0
        End If


    End Sub

    Private Sub ComboBoxPresenzaTA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPresenzaTA.SelectedIndexChanged
        ' Index 0 means no TA. The ratio is hidden and forced to 5, which raises
        ' NumericUpDownTARatio_ValueChanged when it differs and so recomputes limits and cut-off
        ' text.
        If Me.ComboBoxPresenzaTA.SelectedIndex = 0 Then
            Me.NumericUpDownTARatio.Visible = False
            Me.LabelCoefficenteTA.Visible = False
            Me.NumericUpDownTARatio.Value = 5
            Me.lblTA_corrente.Visible = False
        Else
            Me.NumericUpDownTARatio.Visible = True
            Me.LabelCoefficenteTA.Visible = True
            Me.lblTA_corrente.Visible = True
        End If
    End Sub


    Private Sub NumericUpDownInitContatore_Pos_Tot_A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Pos_Tot_A.ValueChanged
        ' Total A = positive minus negative, e.g. 1500 − 200 shows 1300. Each pair has two
        ' handlers so the total label follows a change to either field; phases B, C and the
        ' reactive counters below follow the same rule.
        Me.LabelValore_Tot_A.Text = (Me.NumericUpDownInitContatore_Pos_Tot_A.Value - NumericUpDownInitContatore_Neg_A.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Neg_A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Neg_A.ValueChanged
        Me.LabelValore_Tot_A.Text = (Me.NumericUpDownInitContatore_Pos_Tot_A.Value - NumericUpDownInitContatore_Neg_A.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Pos_Tot_B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Pos_Tot_B.ValueChanged
        Me.LabelValore_Tot_B.Text = (Me.NumericUpDownInitContatore_Pos_Tot_B.Value - NumericUpDownInitContatore_Neg_B.Value).ToString()
    End Sub


    Private Sub NumericUpDownInitContatore_Neg_B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Neg_B.ValueChanged
        Me.LabelValore_Tot_B.Text = (Me.NumericUpDownInitContatore_Pos_Tot_B.Value - NumericUpDownInitContatore_Neg_B.Value).ToString()
    End Sub


    Private Sub NumericUpDownInitContatore_Pos_Tot_C_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Pos_Tot_C.ValueChanged
        Me.LabelValore_Tot_C.Text = (Me.NumericUpDownInitContatore_Pos_Tot_C.Value - NumericUpDownInitContatore_Neg_C.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Neg_C_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Neg_C.ValueChanged
        Me.LabelValore_Tot_C.Text = (Me.NumericUpDownInitContatore_Pos_Tot_C.Value - NumericUpDownInitContatore_Neg_C.Value).ToString()
    End Sub


    Private Sub NumericUpDownInitContatore_Pos_Tot_A_REACT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Pos_Tot_A_REACT.ValueChanged
        Me.LabelValore_Tot_A_REACT.Text = (Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.Value - NumericUpDownInitContatore_Neg_A_REACT.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Neg_A_REACT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Neg_A_REACT.ValueChanged
        Me.LabelValore_Tot_A_REACT.Text = (Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.Value - NumericUpDownInitContatore_Neg_A_REACT.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Pos_Tot_B_REACT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Pos_Tot_B_REACT.ValueChanged
        Me.LabelValore_Tot_B_REACT.Text = (Me.NumericUpDownInitContatore_Pos_Tot_B_REACT.Value - NumericUpDownInitContatore_Neg_B_REACT.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Neg_B_REACT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Neg_B_REACT.ValueChanged
        Me.LabelValore_Tot_B_REACT.Text = (Me.NumericUpDownInitContatore_Pos_Tot_B_REACT.Value - NumericUpDownInitContatore_Neg_B_REACT.Value).ToString()
    End Sub


    Private Sub NumericUpDownInitContatore_Pos_Tot_C_REACT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Pos_Tot_C_REACT.ValueChanged
        Me.LabelValore_Tot_C_REACT.Text = (Me.NumericUpDownInitContatore_Pos_Tot_C_REACT.Value - NumericUpDownInitContatore_Neg_C_REACT.Value).ToString()
    End Sub

    Private Sub NumericUpDownInitContatore_Neg_C_REACT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInitContatore_Neg_C_REACT.ValueChanged
        Me.LabelValore_Tot_C_REACT.Text = (Me.NumericUpDownInitContatore_Pos_Tot_C_REACT.Value - NumericUpDownInitContatore_Neg_C_REACT.Value).ToString()
    End Sub

    Private Sub ComboBoxTipoInizializzazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoInizializzazione.SelectedIndexChanged

        ' All twelve counters are zeroed first. Each change raises its ValueChanged handler, so
        ' every total label also ends at 0 before the layout switches.
        NumericUpDownInitContatore_Pos_Tot_A.Value = 0
        NumericUpDownInitContatore_Neg_A.Value = 0
        NumericUpDownInitContatore_Pos_Tot_B.Value = 0
        NumericUpDownInitContatore_Neg_B.Value = 0
        NumericUpDownInitContatore_Pos_Tot_C.Value = 0
        NumericUpDownInitContatore_Neg_C.Value = 0

        NumericUpDownInitContatore_Pos_Tot_A_REACT.Value = 0
        NumericUpDownInitContatore_Neg_A_REACT.Value = 0
        NumericUpDownInitContatore_Pos_Tot_B_REACT.Value = 0
        NumericUpDownInitContatore_Neg_B_REACT.Value = 0
        NumericUpDownInitContatore_Pos_Tot_C_REACT.Value = 0
        NumericUpDownInitContatore_Neg_C_REACT.Value = 0

        ' Index 0 keeps only the total-energy inputs. Negative inputs and totals are hidden while
        ' their values stay at 0, so each total equals its positive counter. Any other index shows
        ' the positive/negative layout for phases A, B and C.
        If ComboBoxTipoInizializzazione.SelectedIndex = 0 Then
            LabelValoreIniziale_Pos_Tot_A.Text = My.Resources.SoloEnergiaTotale & vbCrLf
            LabelValoreIniziale_Neg_A.Visible = False
            LabelValoreIniziale_Neg_A_2.Visible = False
            LabelValoreIniziale_Neg_A_3.Visible = False
            NumericUpDownInitContatore_Neg_A.Visible = False
            NumericUpDownInitContatore_Neg_A_REACT.Visible = False

            Label_Tot_A.Visible = False
            Label_Tot_A_2.Visible = False
            Label_Tot_A_3.Visible = False
            LabelValore_Tot_A.Visible = False
            LabelValore_Tot_A_REACT.Visible = False

            LabelValoreIniziale_Pos_Tot_B.Text = My.Resources.SoloEnergiaTotale & vbCrLf
            LabelValoreIniziale_Neg_B.Visible = False
            LabelValoreIniziale_Neg_B_2.Visible = False
            LabelValoreIniziale_Neg_B_3.Visible = False
            NumericUpDownInitContatore_Neg_B.Visible = False
            NumericUpDownInitContatore_Neg_B_REACT.Visible = False

            Label_Tot_B.Visible = False
            Label_Tot_B_2.Visible = False
            Label_Tot_B_3.Visible = False
            LabelValore_Tot_B.Visible = False
            LabelValore_Tot_B_REACT.Visible = False

            LabelValoreIniziale_Pos_Tot_C.Text = My.Resources.SoloEnergiaTotale & vbCrLf
            LabelValoreIniziale_Neg_C.Visible = False
            LabelValoreIniziale_Neg_C_2.Visible = False
            LabelValoreIniziale_Neg_C_3.Visible = False
            NumericUpDownInitContatore_Neg_C.Visible = False
            NumericUpDownInitContatore_Neg_C_REACT.Visible = False

            Label_Tot_C.Visible = False
            Label_Tot_C_2.Visible = False
            Label_Tot_C_3.Visible = False
            LabelValore_Tot_C.Visible = False
            LabelValore_Tot_C_REACT.Visible = False

        Else
            LabelValoreIniziale_Pos_Tot_A.Text = My.Resources.EnergiaPositivaNegativa & vbCrLf
            LabelValoreIniziale_Neg_A.Visible = True
            LabelValoreIniziale_Neg_A_2.Visible = True
            LabelValoreIniziale_Neg_A_3.Visible = True
            NumericUpDownInitContatore_Neg_A.Visible = True
            NumericUpDownInitContatore_Neg_A_REACT.Visible = True

            Label_Tot_A.Visible = True
            Label_Tot_A_2.Visible = True
            Label_Tot_A_3.Visible = True
            LabelValore_Tot_A.Visible = True
            LabelValore_Tot_A_REACT.Visible = True

            LabelValoreIniziale_Pos_Tot_B.Text = My.Resources.EnergiaPositivaNegativa & vbCrLf
            LabelValoreIniziale_Neg_B.Visible = True
            LabelValoreIniziale_Neg_B_2.Visible = True
            LabelValoreIniziale_Neg_B_3.Visible = True
            NumericUpDownInitContatore_Neg_B.Visible = True
            NumericUpDownInitContatore_Neg_B_REACT.Visible = True

            Label_Tot_B.Visible = True
            Label_Tot_B_2.Visible = True
            Label_Tot_B_3.Visible = True
            LabelValore_Tot_B.Visible = True
            LabelValore_Tot_B_REACT.Visible = True

            LabelValoreIniziale_Pos_Tot_C.Text = My.Resources.EnergiaPositivaNegativa & vbCrLf
            LabelValoreIniziale_Neg_C.Visible = True
            LabelValoreIniziale_Neg_C_2.Visible = True
            LabelValoreIniziale_Neg_C_3.Visible = True
            NumericUpDownInitContatore_Neg_C.Visible = True
            NumericUpDownInitContatore_Neg_C_REACT.Visible = True

            Label_Tot_C.Visible = True
            Label_Tot_C_2.Visible = True
            Label_Tot_C_3.Visible = True
            LabelValore_Tot_C.Visible = True
            LabelValore_Tot_C_REACT.Visible = True


        End If
    End Sub


    Private Sub ComboBoxPresenzaTV_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPresenzaTV.SelectedIndexChanged
        ' Index 0 means no TV: the ratio control and its labels are hidden.
        If Me.ComboBoxPresenzaTV.SelectedIndex = 0 Then
            Me.NumericUpDownTVRatio.Visible = False
            Me.Label122.Visible = False
            Me.LabelCoefficenteTV.Visible = False
            ' Ratio 1 leaves the 600-based voltage and power limits unscaled. A change fires
            ' NumericUpDownTVRatio_ValueChanged and recomputes the limits.
            Me.NumericUpDownTVRatio.Value = 1
        Else
            Me.NumericUpDownTVRatio.Visible = True
            Me.Label122.Visible = True
            Me.LabelCoefficenteTV.Visible = True
        End If

    End Sub


    Private Sub NumericUpDownTVRatio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTVRatio.ValueChanged
        ' The TV ratio scales the voltage and power limits.
        AggiornaLimiti()
    End Sub

    Private Sub ComboBoxRogosky_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRogosky.SelectedIndexChanged
        ' NonAttiva enables the S203TAD group and hides the Rogowski full-scale choice, resetting
        ' it to index 1. Any other choice disables the group, forces TA presence to 0 and the TA
        ' ratio to 5, and shows the full-scale choice.
        If Me.ComboBoxRogosky.SelectedIndex = AbilitaPresenzaTV.NonAttiva Then
            Me.DratefenGroupBoxS203TAD.Enabled = True
            Me.LabelCoefficenteTA.Visible = True
            Me.NumericUpDownTARatio.Visible = True
            Me.lblTA_corrente.Visible = True
            Me.LabelFondoscalaRogowski.Visible = False
            Me.ComboBoxFondoscalaRogowski.Visible = False
            Me.ComboBoxFondoscalaRogowski.SelectedIndex = 1

        Else
            Me.DratefenGroupBoxS203TAD.Enabled = False
            ' The TA controls are made visible before ComboBoxPresenzaTA is set to 0. If that
            ' index really changes, its handler hides them again; if it is already 0, they stay
            ' visible.
            Me.LabelCoefficenteTA.Visible = True
            Me.NumericUpDownTARatio.Visible = True
            Me.lblTA_corrente.Visible = True
            Me.ComboBoxPresenzaTA.SelectedIndex = 0
            Me.NumericUpDownTARatio.Value = 5
            Me.LabelFondoscalaRogowski.Visible = True
            Me.ComboBoxFondoscalaRogowski.Visible = True
        End If

        ' The Rogowski choice selects which range branch AggiornaLimiti takes, so limits are
        ' recomputed after every change.
        AggiornaLimiti()
    End Sub


#End Region


    ''' <summary>
    ''' Bottone per caricare le impostazioni
    ''' dello strumento
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both load buttons stay disabled while receiveModbus reads the instrument and are
        ' re-enabled on either outcome. Success moves to the loaded-configuration screen. Failure
        ' returns to the connection screen with a not-connected status.
        btnLoadFile.Enabled = False

        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True

        If receiveModbus(True) Then
            ' As in Btn_InviaCfg_Click, stato is assigned before nuovaTab is called in both
            ' branches.
            stato = Schermata.CONFIGURAZIONE_CARICATA
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            nuovaTab()

        Else
            stato = Schermata.CONNESSIONE
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

End Class
