Option Strict Off
Option Explicit On
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ' Sezioni del file .ini

    ' ************* Dichiarazione delle chiavi *************
    ' Chiave contenente l'abilitazione alla Trasformatore di Corrente
    ' Chiave contenente il rapporto del trasformatore di Corrente
    ' Chiave contenente l'abilitazione alla Trasformatore di Tensione
    ' Chiave contenente il rapporto del trasformatore di Tensione
    ' Chiave contenente la frequenza dell'impianto
    ' Chiave contenente il tempo di integrazione della Potenza in Watt (W)
    ' Chiave contente la grandezza da ritrasmettere
    ' Chiave contente la fase da ritrasmettere
    ' Chiave contenente il valore corrispondente al limite inferiore del misuratore durante il controllo per PC
    ' Chiave contenente il valore corrispondente al limite superiore del misuratore durante il controllo per PC
    ' Chiave contenente il valore corrispondente al limite inferiore del misuratore durante il controllo per PC
    ' Chiave contenente il valore corrispondente al limite superiore del misuratore durante il controllo per PC
    ' Chiave contenente la tipologia d'uscita della ritrasmissione
    ' Chiave contenente il tipo di alimentazione ausliaria
    ' Chiave contenente la frequenza della linea
    ' chiavi contenenti i parametri modbus

    ' chiave per il rapporto del contatore di energia
    ' chiave per il rapporto del contatore di energia reattiva

    ' chiave contenete lo stato di inizializzazione del contatore
    ' chiava contenete la tipologia di reset del contatore possibile [analogico - impulsivo]

    ' chiave per l'inizializzazione del valore del contatore

    ' chiave per password

    ' chiave per siglatura della lingua
    ' chiave per la modalità di visualizzazione

    ''' <summary>
    ''' Writes every wizard setting into section sezMain of INI file f. Every key is rewritten on
    ''' each save, and no write depends on another. Scaled values are written as fixed-point
    ''' numbers, and choices go through encodeCmb.
    ''' </summary>
    Private Sub saveCfgS203(ByVal f As String, ByVal [type] As Integer)

        ' ********************* sezione MAIN *********************

        ' SALVATAGGIO Rapporto TA
        INI_SCRIVI(f, sezMain, KeyTAonOff, encodeCmb(ComboBoxPresenzaTA))
        ' The ratio is multiplied by 1000 before conversion, so fractional ratios survive as whole
        ' numbers; for example, a ratio of 2.5 is passed as 2500. Whatever reads this key must
        ' divide by 1000.
        INI_SCRIVI(f, sezMain, KeyTARatio, toValueStr(NumericUpDownTARatio.Value * 1000))

        ' SALVATAGGIO Rapporto TV
        INI_SCRIVI(f, sezMain, KeyTVonOff, encodeCmb(ComboBoxPresenzaTV))
        INI_SCRIVI(f, sezMain, KeyTVRatio, toValueStr(NumericUpDownTVRatio.Value * 1000))

        ' SALVATAGGIO Frequenza di riferimento
        INI_SCRIVI(f, sezMain, KeyFrequenza, encodeCmb(ComboBoxFrequenzaRete))
        INI_SCRIVI(f, sezMain, KeyFaseRitrasmessa, encodeCmb(ComboBoxFaseRitrasmessa))

        ' SALVATAGGIO grandezza ritrasmessa
        INI_SCRIVI(f, sezMain, KeyGrandezzaRitrasmessa, encodeCmb(ComboBoxRitrasmissione))

        ' ************************************************************************************

        ' SALVATAGGIO Tipologia d'alimentazione
        INI_SCRIVI(f, sezMain, KeyTipoAlimentazione, encodeCmb(cmbTipoAlimentazione))

        ' SALVATAGGIO tipologia d'uscita
        INI_SCRIVI(f, sezMain, KeyTipoUscita, encodeCmb(ComboBoxTipoUscita))

        ' SALVATAGGIO LIMITI IN INGRESSO
        INI_SCRIVI(f, sezMain, KeyMinIn, toValueStr(numMinInput.Value * 1000))
        ' The input and output limits are each scaled by 1000, and nothing here checks that the
        ' minimum is below the maximum.
        INI_SCRIVI(f, sezMain, KeyMaxIn, toValueStr(numMaxInput.Value * 1000))

        ' SALVATAGGIO LIMITI IN USCITA
        INI_SCRIVI(f, sezMain, KeyMinOut, toValueStr(numMinOutput.Value * 1000))
        INI_SCRIVI(f, sezMain, KeyMaxOut, toValueStr(numMaxOutput.Value * 1000))

        ' SALVATAGGIO frequenza della linea cui è applicato il misuratore
        INI_SCRIVI(f, sezMain, KeyLineaFrequenza, encodeCmb(cmbFrequenzaRete))

        ' SALVATAGGIO del numeric up e down per il tempo di integrazione della potenza in uscita
        INI_SCRIVI(f, sezMain, KeyNumericUpDownDemandTime, NumericUpDownDemandTime.Value)


        ' ************************************************************************************

        ' SALVATAGGIO Tipologia d'inizializzazione dei contatori di energia
        INI_SCRIVI(f, sezMain, KeyTipoInizializzazioneContatori, encodeCmb(ComboBoxTipoInizializzazione))

        ' This forces the Modbus configuration combo to index 1 before it is encoded. The saved
        ' key therefore never reflects an earlier selection, and the control on screen changes
        ' too.
        cmbMBon.SelectedIndex = 1

        ' SALVATAGGIO dei parametri modbus
        INI_SCRIVI(f, sezMain, keyModConfiguration, encodeCmb(cmbMBon))
        ' The address and response delay are written unscaled, straight from the NumericUpDown
        ' values. The "New" controls are saved here, not the combos used for the current
        ' connection.
        INI_SCRIVI(f, sezMain, keyModAddr, NumericUpDownModbusNewAddr.Value)
        INI_SCRIVI(f, sezMain, keyModBaud, encodeCmb(ComboBoxNewBaud))
        INI_SCRIVI(f, sezMain, keyModParity, encodeCmb(ComboBoxNewParity))
        INI_SCRIVI(f, sezMain, keyModResponse, NumericUpDownModbusDelayResponse.Value)
        INI_SCRIVI(f, sezMain, keyModStopBits, encodeCmb(ComboBoxStopBits))


        'SALVATAGGIO rapporto contatore in energia
        Dim v As Int64 = NumericUpDownEnergyRatio.Value * 100000

        ' v is the ratio times 100000, converted implicitly from Decimal to Int64. The conversion
        ' rounds to the nearest integer with ties to even: 0.123456 becomes 12345.6, which is
        ' written as 12346. Digits beyond the fifth decimal are lost. A product outside the Int64
        ' range throws OverflowException before anything is written.
        INI_SCRIVI(f, sezMain, KeyEnergyRatio, CStr(v))

        'SALVATAGGIO rapporto contatore in energia reattiva
        v = NumericUpDownEnergyReactiveRatio.Value * 100000

        ' v is reused with the same scaling and rounding as the active-energy ratio.
        INI_SCRIVI(f, sezMain, KeyEnergyReactiveRatio, CStr(v))

        ' SALVATAGGIO dell'inizzializzazione del contatore del misuratore
        INI_SCRIVI(f, sezMain, KeyReinitContatore, encodeCmb(ComboBoxReinitContatore))

        INI_SCRIVI(f, sezMain, KeyDigitalOutputFunction, encodeCmb(ComboBoxEnableOutput))
        INI_SCRIVI(f, sezMain, KeyDigitalOutputPhase, encodeCmb(ComboBoxFaseInDigOut))
        INI_SCRIVI(f, sezMain, KeyDigitalOutputLogica, encodeCmb(ComboBoxLogicaOutput))
        ' This value is scaled by 1000 but passed as a Decimal, not through toValueStr like the
        ' ratios and limits. Its text form is whatever INI_SCRIVI produces from that Decimal.
        INI_SCRIVI(f, sezMain, KeyDigitalOutputEnergyRatio, NumericUpDownDigitalOutputEnergyRatio.Value * 1000)
        INI_SCRIVI(f, sezMain, KeyDigitalOutputCounter, encodeCmb(ComboBoxContatoreInDigOut))

        ' salvataggio del block energy reset
        INI_SCRIVI(f, sezMain, KeyBlockEnergy, CheckBoxBlockEnergyReset.Checked.ToString)

        ' salviamo se è abilitata o meno la password
        INI_SCRIVI(f, sezMain, KeyPasswordEnable, encodeCmb(comboBoxPasswordEnable))

        ' SALVATAGGIO dei parametri lingua
        INI_SCRIVI(f, sezMain, KeyLingua, encodeCmb(ComboBoxLingua))
        INI_SCRIVI(f, sezMain, KeyDisplayMode, encodeCmb(ComboBoxModalitaVisualizzazione))


        'SALVATAGGIO VALORE INIZIALE DEI CONTATORI DI ENERGIA ATTIVA E REATTIVA
        INI_SCRIVI(f, sezMain, KeyInitCntPosA, NumericUpDownInitContatore_Pos_Tot_A.Value)
        INI_SCRIVI(f, sezMain, KeyInitCntNegA, NumericUpDownInitContatore_Neg_A.Value)

        INI_SCRIVI(f, sezMain, KeyInitCntPosB, NumericUpDownInitContatore_Pos_Tot_B.Value)
        INI_SCRIVI(f, sezMain, KeyInitCntNegB, NumericUpDownInitContatore_Neg_B.Value)

        INI_SCRIVI(f, sezMain, KeyInitCntPosC, NumericUpDownInitContatore_Pos_Tot_C.Value)
        INI_SCRIVI(f, sezMain, KeyInitCntNegC, NumericUpDownInitContatore_Neg_C.Value)

        INI_SCRIVI(f, sezMain, KeyInitCntPosA_REACT, NumericUpDownInitContatore_Pos_Tot_A_REACT.Value)
        INI_SCRIVI(f, sezMain, KeyInitCntNegA_REACT, NumericUpDownInitContatore_Neg_A_REACT.Value)

        INI_SCRIVI(f, sezMain, KeyInitCntPosB_REACT, NumericUpDownInitContatore_Pos_Tot_B_REACT.Value)
        INI_SCRIVI(f, sezMain, KeyInitCntNegB_REACT, NumericUpDownInitContatore_Neg_B_REACT.Value)

        INI_SCRIVI(f, sezMain, KeyInitCntPosC_REACT, NumericUpDownInitContatore_Pos_Tot_C_REACT.Value)
        INI_SCRIVI(f, sezMain, KeyInitCntNegC_REACT, NumericUpDownInitContatore_Neg_C_REACT.Value)

        'SALVATAGGIO COEFFICIENTI correzione
        INI_SCRIVI(f, sezMain, KeyTaraturaUtenteTensioneFaseA, NumericUpDownTaraturaTensioneA.Value)
        INI_SCRIVI(f, sezMain, KeyTaraturaUtenteTensioneFaseB, NumericUpDownTaraturaTensioneB.Value)
        INI_SCRIVI(f, sezMain, KeyTaraturaUtenteTensioneFaseC, NumericUpDownTaraturaTensioneC.Value)
        INI_SCRIVI(f, sezMain, KeyTaraturaUtenteCorrenteFaseA, NumericUpDownTaraturaCorrenteA.Value)
        INI_SCRIVI(f, sezMain, KeyTaraturaUtenteCorrenteFaseB, NumericUpDownTaraturaCorrenteB.Value)
        INI_SCRIVI(f, sezMain, KeyTaraturaUtenteCorrenteFaseC, NumericUpDownTaraturaCorrenteC.Value)

        INI_SCRIVI(f, sezMain, KeyCutOffCurrent, NumericUpDownCutOffCurrent.Value)

        INI_SCRIVI(f, sezMain, KeyRogosky, encodeCmb(ComboBoxRogosky))

        INI_SCRIVI(f, sezMain, KeyFondoscalaRogo, encodeCmb(ComboBoxFondoscalaRogowski))

    End Sub


    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click

        ' stato is set before nuovaTab() is called, so the tab refresh runs with stato already at
        ' TEST_CFG.
        stato = Schermata.TEST_CFG

        nuovaTab()

        ' Forward is disabled while the test runs, and only Back stays available.
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        ' The timer is started last, after the state and buttons are set for the test screen.
        TimerTestCFG.Start()

    End Sub

    ''' <summary>
    ''' Sends the configuration to the device. When working offline, the device must be found first.
    ''' If it is not found, the wizard returns to the connection screen with the baud rate and
    ''' parity reset to their first entries, and nothing is sent.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click

        If offline Then
            ' ricercaOffline is called only when offline is True. In the online case the send goes
            ' ahead directly.
            If Not ricercaOffline() Then
                stato = Schermata.CONNESSIONE
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                btnIndietro.Enabled = False
                btnAvanti.Enabled = True
                cmbModbusParity.SelectedIndex = 0
                cmbModbusBaud.SelectedIndex = 0

                ' Leaving here skips the send and the progress bar handling entirely.
                Exit Sub
            End If
        End If

        ' Both buttons stay disabled for the whole sendModbus call, so a second send or a
        ' configuration change cannot start from these buttons meanwhile.
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False

        ' The bar is reset before it is shown, so a value left from an earlier send is never
        ' displayed.
        pBar3.Value = 0
        pBar3.Visible = True

        sendModbus(pBar3, True)

        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True

        ' The bar is reset and hidden again after the send, so it is visible only during
        ' sendModbus.
        pBar3.Value = 0
        pBar3.Visible = False

        ' nuovaTab() is called again after the send, with stato left unchanged by this handler.
        nuovaTab()

    End Sub

End Class
