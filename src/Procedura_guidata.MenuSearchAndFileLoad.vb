' Handles the wizard form's menu actions (working folder, context help, language, update check,
' exit) and the callbacks that the automatic device search uses to drive the screen flow. It also
' holds helpers that keep NumericUpDown values inside their ranges, converts between 16-bit
' register words and floats or longs, and fills the configuration controls from a saved .s203tad
' file. Screens change by setting the shared field stato and then calling nuovaTab(). The working
' folder wkdir is read from and saved to the settings file inifile, and it is reused as the start
' folder when loading a configuration.
Imports Easy_S203_TAD.clsCONTROLLI
Imports System.IO


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes every top-level menu entry except FileToolStripMenuItem1, so only the file menu
    ''' stays visible.
    ''' </summary>
    Sub EasySetupInit()
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem1})
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The folder is reloaded from the settings file first, so the dialog opens at the last
        ' saved folder rather than a value changed elsewhere in memory.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

        Dim browse As New FolderBrowserDialog
        browse.Description = My.Resources.WorkDir
        browse.SelectedPath = wkdir
        ' The new folder is written back to the settings file only on OK; cancelling keeps the
        ' value just read.
        If browse.ShowDialog = DialogResult.OK Then
            wkdir = browse.SelectedPath
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub

#Region "putHelp"
    Private Sub showHelp()
        Dim helpString As String
        ' The help file is looked up next to the running executable, not in the current directory.
        Dim fullPath As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Try
            ' The help keyword depends on the current screen: the section is sezHelp with the
            ' culture suffix cult, and the key is stato formatted as a number (for example the key
            ' "3" when stato is 3).
            helpString = clsINI.INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, fullPath, HelpNavigator.KeywordIndex, helpString)
        Catch ex As Exception
            ' If reading the keyword or opening the help at that keyword throws, the help file is
            ' opened at its default page instead.
            Help.ShowHelp(Me, fullPath)
        End Try
    End Sub
#End Region

    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub


#Region "Limiti"

    ''' <summary>
    ''' Clamps the requested value into the control's range before assigning it, because
    ''' NumericUpDown.Value throws ArgumentOutOfRangeException outside Minimum..Maximum. For
    ''' example, with Maximum 100, a NewValue of 150 is stored as 100.
    ''' </summary>
    Private Sub UpdateValueInLimite(ByRef nud As NumericUpDown, ByVal NewValue As Single)
        If NewValue > nud.Maximum Then
            nud.Value = nud.Maximum
        ElseIf NewValue < nud.Minimum Then
            nud.Value = nud.Minimum
        Else
            nud.Value = NewValue
        End If
    End Sub

    ''' <summary>
    ''' Applies a new maximum first and then a new minimum, moving Value along at each step so it
    ''' never lies outside the range being set. Widening a limit only changes that limit, while
    ''' narrowing one pulls Value inside first.
    ''' </summary>
    Private Sub UpdateLimite(ByRef nud As NumericUpDown, ByRef newLimiteMin As Single, ByRef newLimiteMax As Single)
        Dim originalValue As Single = nud.Value
        If newLimiteMax > nud.Maximum Then
            nud.Maximum = newLimiteMax
        ElseIf newLimiteMax < nud.Minimum Then
            nud.Minimum = newLimiteMax - 1
            nud.Value = nud.Minimum
            nud.Maximum = newLimiteMax
        Else
            If nud.Value > newLimiteMax Then
                nud.Value = newLimiteMax
            End If
            nud.Maximum = newLimiteMax

        End If
        ' The minimum is handled after the maximum, so it is compared against the maximum just
        ' set.
        If newLimiteMin < nud.Minimum Then
            nud.Minimum = newLimiteMin
        ElseIf newLimiteMin > nud.Maximum Then
            nud.Maximum = newLimiteMin + 1
            nud.Value = nud.Maximum
            nud.Minimum = newLimiteMin
        Else
            If nud.Value < newLimiteMin Then
                nud.Value = newLimiteMin
            End If
            nud.Minimum = newLimiteMin
        End If


    End Sub

    ''' <summary>
    ''' Only narrows the range: Minimum is raised to DisplayMin if it is lower, and Maximum is
    ''' lowered to DisplayMax if it is higher, so a range already inside the bounds stays unchanged.
    ''' For example, a range of ±5,000,000 with bounds ±2,000,000 becomes ±2,000,000. With AlsoValue
    ''' set, Value is then pulled inside the new range.
    ''' </summary>
    Private Sub ResizeRangeToDisplay(ByRef nud As NumericUpDown, ByVal DisplayMin As Single, ByVal DisplayMax As Single _
                                     , Optional ByVal AlsoValue As Boolean = True)
        nud.Minimum = IIf(nud.Minimum < DisplayMin, DisplayMin, nud.Minimum)
        nud.Maximum = IIf(nud.Maximum > DisplayMax, DisplayMax, nud.Maximum)
        If AlsoValue Then
            If nud.Value < nud.Minimum Then
                nud.Value = nud.Minimum
            ElseIf nud.Value > nud.Maximum Then
                nud.Value = nud.Maximum
            End If
        End If
    End Sub

#End Region

#Region "convert"
    Private Function toValueStr(ByRef v As Decimal) As String
        Return v.ToString
    End Function
    ''' <summary>
    ''' Turns every comma and every dot into the current UI culture's currency decimal separator, so
    ''' "1,5" and "1.5" both convert as one and a half under the local culture. A string with two
    ''' marks, such as "1.234,5", ends up with two separators.
    ''' </summary>
    Private Function fromValueStr(ByRef str As String) As String
        Dim res As String
        res = str
        If res.Contains(",") Then
            res = res.Replace(",", ".")
        End If
        res = res.Replace(".", Globalization.CultureInfo.CurrentUICulture.NumberFormat.CurrencyDecimalSeparator)
        Return res
    End Function

    ''' <summary>
    ''' Rebuilds an IEEE single from two 16-bit words. The word at ind supplies bytes 2–3 (the high
    ''' half) and the word at ind+1 supplies bytes 0–1, in the little-endian order BitConverter
    ''' reads on a little-endian machine. For example, words &amp;H3F80 and 0 give bytes 00 00 80
    ''' 3F, which is 1.0. An empty array gives 0.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Int32, ByVal ind As Integer) As Single
        Dim fb(3) As Byte
        Dim res As Single

        If reply.Length Then
            fb(1) = reply(ind + 1) \ 256
            fb(0) = reply(ind + 1) Mod 256
            fb(3) = reply(ind + 0) \ 256
            fb(2) = reply(ind + 0) Mod 256
            res = BitConverter.ToSingle(fb, 0)
        Else
            res = 0
        End If

        Return res

    End Function
    ''' <summary>
    ''' Inverse of getFloat: the high half goes to reply(ind) and the low half to reply(ind+1). For
    ''' example, 1.0 is stored as 16256 (&amp;H3F80) followed by 0.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Int32, ByVal ind As Integer, ByVal s As Single)
        Dim bytes() As Byte = BitConverter.GetBytes(s)
        reply(ind + 1) = bytes(1) * 256 + bytes(0)
        reply(ind) = bytes(3) * 256 + bytes(2)
    End Sub

    ''' <summary>
    ''' The high word comes first, so words 1 and 2 give 1*65536+2 = 65538.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply() As Int32, ByVal ind As Integer) As ULong
        Return reply(ind) * 65536L + reply(ind + 1)
    End Function
    ''' <summary>
    ''' Reads a 16-bit word as a signed value: if bit 15 is set, 65536 is subtracted. So 65535 gives
    ''' -1 and 32768 gives -32768, while 32767 stays unchanged.
    ''' </summary>
    Private Function getint(ByVal val As Int32) As Int32
        Dim res As Int32
        If (val And 1 << 15) Then 'MSB=1 --> negativo
            res = val - (1 << 16)
        Else
            res = val
        End If
        Return res
    End Function
    ''' <summary>
    ''' Splits the value into a high word at ind and a low word at ind+1, the same order
    ''' getUnsignedLong reads. For example, 65538 is stored as 1 and 2.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Int32, ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = v \ 65536
        reply(ind + 1) = CInt(v Mod 65536)
    End Sub
    ''' <summary>
    ''' Maps a negative value to its 16-bit two's-complement form, so -1 becomes 65535 and -32768
    ''' becomes 32768. Non-negative values pass through unchanged.
    ''' </summary>
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Int32
        Dim res As Int32
        If val < 0 Then
            res = UInt16.MaxValue + 1 + val
        Else
            res = val
        End If

        Return res
    End Function

#End Region
#Region "pagina connessione"

#Region "RICERCA AUTOMATICA"
    ''' <summary>
    ''' Called when the automatic search finds the device. It copies the serial settings that Comm
    ''' found into the connection controls, records the firmware value and moves to the
    ''' configuration menu.
    ''' </summary>
    Public Sub RicercaAutomatica_Trovato(ByRef val_reg As Integer)
        btnIndietro.Enabled = True

        btnAvanti.Enabled = True

        cmbModbusCom.Items.Clear()
        cmbModbusCom.Items.AddRange(Comm.ComPorts)
        cmbModbusCom.SelectedIndex = Comm.ComIndex
        cmbModbusBaud.SelectedIndex = Comm.BaudIndex
        ' The parity combo order is None, Even, Odd: None maps to index 0, Odd to index 2, and any
        ' other parity to index 1.
        If Comm.Parita = Ports.Parity.None Then
            cmbModbusParity.SelectedIndex = 0
        ElseIf Comm.Parita = Ports.Parity.Odd Then
            cmbModbusParity.SelectedIndex = 2
        Else
            cmbModbusParity.SelectedIndex = 1
        End If
        numModbusAddr.Value = Comm.DeviceAddress
        visualizzaMsg(My.Resources.ConnessoaS203TA + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " +
                      Comm.Baudrate.ToString + " Parity : " + cmbModbusParity.SelectedItem)
        showStatoConnesso()
        fw = val_reg
        ' Polling stops and the form goes online before the screen changes, so no further search
        ' ticks run while on the menu.
        TimerCom.Stop()
        setOffline(False)
        ' With firmware older than FW_CODE, the menu is still shown after the warning, but both
        ' navigation buttons stay disabled. With newer firmware, only the back button is enabled.
        If val_reg < FW_CODE Then
            visualizzaMsg(My.Resources.OldFirmware)

            btnIndietro.Enabled = False
            btnAvanti.Enabled = False
            stato = Schermata.MENU_CONFIGURAZIONE
            nuovaTab()
        Else
            txtStato.Text = My.Resources.StConnesso & fw.ToString
            txtFWVersion.Text = String.Format("{0}", fw)
            btnIndietro.Enabled = True


            btnAvanti.Enabled = False
            stato = Schermata.MENU_CONFIGURAZIONE
            nuovaTab()
        End If
    End Sub

    ''' <summary>
    ''' Sends the wizard back to the connection screen with only the back button usable.
    ''' </summary>
    Public Sub RicercaAutomatica_Fallita()

        visualizzaMsg(My.Resources.NonTrovatoZ)

        txtStato.Text = My.Resources.StNonConnesso
        stato = Schermata.CONNESSIONE
        nuovaTab()
        btnIndietro.Enabled = True

        btnAvanti.Enabled = False

    End Sub

    Public Sub RicercaAutomatica_NuovoTentativo(ByRef tentativo_percentuale As Byte)
        ' The percentage is assigned directly, so it must lie within the progress bar's
        ' Minimum..Maximum, otherwise ProgressBar.Value throws.
        pBarRicercaAut.Value = tentativo_percentuale
    End Sub
    Public Sub RicercaAutomatica_MancataRisposta(ByRef addrMb As Byte, ByRef regMb As Integer, ByRef baud As Integer, ByRef parita As System.IO.Ports.Parity, ByRef stopbit As System.IO.Ports.StopBits)
        Dim errStr As String
        ' Only a missed reply from address 1 at 38400 baud is logged; every other combination is
        ' ignored here.
        If addrMb = 1 And baud = 38400 Then
            errStr = "L'indirizzo " & addrMb.ToString & " con baud " & baud.ToString & " con parità " & _
                parita.ToString & " bit di stop " & stopbit.ToString & " non ha risposto, però potrebbe essere " & _
                "semplicemente un dispositivo senza applicativo collegato correttamente: tento di inviare i byte per entrare in boot"
            LogMe(errStr)
        End If
    End Sub
    Private Function Check_MachineID(ByVal valore_registro As Integer) As Boolean
        If valore_registro = MACHINE_ID Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns False when FORZA_DOWNLOAD is set or the value is below 2400, so 2399 gives False and
    ''' 2400 gives True.
    ''' </summary>
    Private Function Check_FwCode(ByVal valore_registro As Integer) As Boolean
        If FORZA_DOWNLOAD Then Return False
        If valore_registro < 2400 Then Return False
        Return True
    End Function
#End Region

    Private Sub RicercaManualeSetupPortaEseguito(ByVal success As Boolean)

        ' Only a failure is reported; success shows nothing.
        If Not success Then
            visualizzaMsgErrore(My.Resources.NonTrovatoZ, Nothing)
        End If
    End Sub
    Private Sub PortaComNonPresente()
        visualizzaMsg(My.Resources.PortaSerialeNonConnessa)
    End Sub
#End Region

#Region "Carica Configurazione da file"
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            OpenFileDialog1.CheckFileExists = True
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.Title = My.Resources.SelLoadFile
            OpenFileDialog1.InitialDirectory = wkdir
            ' The filter lets the user pick only .s203tad files, and the dialog starts in the
            ' saved working folder.
            OpenFileDialog1.Filter = "(*.s203tad) | *.s203tad"

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim filename As String = OpenFileDialog1.FileName
                loadFileS203(filename, 1)
                stato = Schermata.CONFIGURAZIONE_CARICATA
                Me.nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False

                aggiornaPaginaConfigurazione()
            End If

        Catch ex As Exception
            ' loadFileS203 sets the controls one at a time, so an exception partway through leaves
            ' the controls set before it already changed, and the screen switch after the load is
            ' skipped.
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the default configuration file default_ini; any error is shown with its own message
    ''' instead of being passed on.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            loadFileS203(default_ini, 1)
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads every key from section sezMain and pushes each value into its control in the order
    ''' listed. Assigning a string to .Value relies on VB's implicit culture-aware conversion to
    ''' Decimal, so an empty or non-numeric entry, or a value outside the control's range, throws
    ''' and stops the load.
    ''' </summary>
    Private Sub loadFileS203(ByVal f As String, ByVal type As Integer)


        cmbMBon.SelectedIndex = 1 'sempre connesso
        'Modbus

        NumericUpDownModbusNewAddr.Value = clsINI.INI_LEGGI(f, sezMain, keyModAddr, "")
        decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(f, sezMain, keyModBaud, ""), 0)
        decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(f, sezMain, keyModParity, ""), 0)
        NumericUpDownModbusDelayResponse.Value = clsINI.INI_LEGGI(f, sezMain, keyModResponse, "")
        decodeCmb(ComboBoxStopBits, clsINI.INI_LEGGI(f, sezMain, keyModStopBits, ""), 0)


        'TA
        decodeCmb(ComboBoxPresenzaTA, clsINI.INI_LEGGI(f, sezMain, KeyTAonOff, ""), 0)
        ' The ratio is stored multiplied by 1000, so "12500" loads as 12.5. fromValueStr adapts
        ' the decimal mark so the string converts under the current culture.
        NumericUpDownTARatio.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, KeyTARatio, "")) / 1000
        ' Index 0 hides the ratio and its labels; any other index shows them with one decimal
        ' place.
        If ComboBoxPresenzaTA.SelectedIndex = 0 Then
            NumericUpDownTARatio.Visible = False
            LabelCoefficenteTA.Visible = False
            lblTA_corrente.Visible = False
        Else
            NumericUpDownTARatio.Visible = True
            NumericUpDownTARatio.DecimalPlaces = 1
            LabelCoefficenteTA.Visible = True
            lblTA_corrente.Visible = True
            LabelCoefficenteTA.Text = My.Resources.nomeParametroTAs203TA
        End If



        'TV
        decodeCmb(ComboBoxPresenzaTV, clsINI.INI_LEGGI(f, sezMain, KeyTVonOff, ""), 0)
        ' Same ×1000 scaling as the TA ratio.
        NumericUpDownTVRatio.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, KeyTVRatio, "")) / 1000

        If ComboBoxPresenzaTV.SelectedIndex = 0 Then
            NumericUpDownTVRatio.Visible = False
            LabelCoefficenteTV.Visible = False
            Label122.Visible = False
        Else
            NumericUpDownTVRatio.Visible = True
            NumericUpDownTVRatio.DecimalPlaces = 1
            LabelCoefficenteTV.Visible = True
            Label122.Visible = True
            LabelCoefficenteTV.Text = My.Resources.nomeParametroTAs203TV
        End If

        decodeNum(NumericUpDownDemandTime, clsINI.INI_LEGGI(f, sezMain, KeyNumericUpDownDemandTime, ""))
        decodeCmb(ComboBoxFrequenzaRete, clsINI.INI_LEGGI(f, sezMain, KeyFrequenza, ""), 0)
        decodeCmb(ComboBoxRitrasmissione, clsINI.INI_LEGGI(f, sezMain, KeyGrandezzaRitrasmessa, ""), 0)
        decodeCmb(ComboBoxTipoUscita, clsINI.INI_LEGGI(f, sezMain, KeyTipoUscita, ""), 0)
        AggiornaStringheRiassuntive()
        decodeCmb(cmbTipoAlimentazione, clsINI.INI_LEGGI(f, sezMain, KeyTipoAlimentazione, ""), 0)
        ' With supply type index 2, the retransmitted phase is forced to index 0 and locked, and
        ' the file's phase key is not read.
        If cmbTipoAlimentazione.SelectedIndex = 2 Then
            ComboBoxFaseRitrasmessa.Enabled = False
            ComboBoxFaseRitrasmessa.SelectedIndex = 0

        Else
            ComboBoxFaseRitrasmessa.Enabled = True
            decodeCmb(ComboBoxFaseRitrasmessa, clsINI.INI_LEGGI(f, sezMain, KeyFaseRitrasmessa, ""), 0)
        End If
        decodeCmb(cmbFrequenzaRete, clsINI.INI_LEGGI(f, sezMain, KeyLineaFrequenza, ""), 0)
        ' The energy ratio is stored multiplied by 100000 and parsed with CDbl under the current
        ' culture, so "150000" loads as 1.5.
        NumericUpDownEnergyRatio.Value = CDbl(clsINI.INI_LEGGI(f, sezMain, KeyEnergyRatio, "")) / 100000     'passaggio da float a decimal
        decodeNum(NumericUpDownEnergyReactiveRatio, clsINI.INI_LEGGI(f, sezMain, KeyEnergyReactiveRatio, ""))
        ' The raw stored number is placed in the control first and then scaled down in place, for
        ' example 250000 becomes 2.5.
        NumericUpDownEnergyReactiveRatio.Value = NumericUpDownEnergyReactiveRatio.Value / 100000     'scala 100000
        decodeCmb(ComboBoxReinitContatore, clsINI.INI_LEGGI(f, sezMain, KeyReinitContatore, ""), 0)

        '2.4.2
        decodeCmb(ComboBoxTipoInizializzazione, clsINI.INI_LEGGI(f, sezMain, KeyTipoInizializzazioneContatori, ""), 0)
        decodeCmb(ComboBoxEnableOutput, clsINI.INI_LEGGI(f, sezMain, KeyDigitalOutputFunction, ""), 0)
        ' Stored multiplied by 1000, so "2000" loads as 2.
        NumericUpDownDigitalOutputEnergyRatio.Value = CDbl(clsINI.INI_LEGGI(f, sezMain, KeyDigitalOutputEnergyRatio, "")) / 1000
        decodeCmb(ComboBoxContatoreInDigOut, clsINI.INI_LEGGI(f, sezMain, KeyDigitalOutputCounter, ""), 0)
        decodeCmb(ComboBoxFaseInDigOut, clsINI.INI_LEGGI(f, sezMain, KeyDigitalOutputPhase, ""), 0)
        decodeCmb(ComboBoxLogicaOutput, clsINI.INI_LEGGI(f, sezMain, KeyDigitalOutputLogica, ""), 0)

        ' Convert.ToBoolean accepts only "True" or "False" (case-insensitive); any other text
        ' throws FormatException.
        CheckBoxBlockEnergyReset.Checked = Convert.ToBoolean(clsINI.INI_LEGGI(f, sezMain, KeyBlockEnergy, ""))

        decodeCmb(comboBoxPasswordEnable, clsINI.INI_LEGGI(f, sezMain, KeyPasswordEnable, ""), 0)
        decodeCmb(ComboBoxLingua, clsINI.INI_LEGGI(f, sezMain, KeyLingua, ""), 0)
        decodeCmb(ComboBoxModalitaVisualizzazione, clsINI.INI_LEGGI(f, sezMain, KeyDisplayMode, ""), 0)

        'inizializzazione contatori
        NumericUpDownInitContatore_Pos_Tot_A.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntPosA, "")
        ' Counter start values are assigned unscaled, unlike the ratios above.
        NumericUpDownInitContatore_Neg_A.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntNegA, "")
        NumericUpDownInitContatore_Pos_Tot_B.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntPosB, "")
        NumericUpDownInitContatore_Neg_B.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntNegB, "")
        NumericUpDownInitContatore_Pos_Tot_C.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntPosC, "")
        NumericUpDownInitContatore_Neg_C.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntNegC, "")

        NumericUpDownInitContatore_Pos_Tot_A_REACT.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntPosA_REACT, "")
        NumericUpDownInitContatore_Neg_A_REACT.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntNegA_REACT, "")
        NumericUpDownInitContatore_Pos_Tot_B_REACT.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntPosB_REACT, "")
        NumericUpDownInitContatore_Neg_B_REACT.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntNegB_REACT, "")
        NumericUpDownInitContatore_Pos_Tot_C_REACT.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntPosC_REACT, "")
        NumericUpDownInitContatore_Neg_C_REACT.Value = clsINI.INI_LEGGI(f, sezMain, KeyInitCntNegC_REACT, "")

        'Taratura utente
        NumericUpDownTaraturaTensioneA.Value = clsINI.INI_LEGGI(f, sezMain, KeyTaraturaUtenteTensioneFaseA, "")
        NumericUpDownTaraturaTensioneB.Value = clsINI.INI_LEGGI(f, sezMain, KeyTaraturaUtenteTensioneFaseB, "")
        NumericUpDownTaraturaTensioneC.Value = clsINI.INI_LEGGI(f, sezMain, KeyTaraturaUtenteTensioneFaseC, "")
        NumericUpDownTaraturaCorrenteA.Value = clsINI.INI_LEGGI(f, sezMain, KeyTaraturaUtenteCorrenteFaseA, "")
        NumericUpDownTaraturaCorrenteB.Value = clsINI.INI_LEGGI(f, sezMain, KeyTaraturaUtenteCorrenteFaseB, "")
        NumericUpDownTaraturaCorrenteC.Value = clsINI.INI_LEGGI(f, sezMain, KeyTaraturaUtenteCorrenteFaseC, "")


        NumericUpDownCutOffCurrent.Value = clsINI.INI_LEGGI(f, sezMain, KeyCutOffCurrent, "")

        decodeCmb(ComboBoxRogosky, clsINI.INI_LEGGI(f, sezMain, KeyRogosky, ""), 0)
        decodeCmb(ComboBoxFondoscalaRogowski, clsINI.INI_LEGGI(f, sezMain, KeyFondoscalaRogo, ""), 1)

        'estremi ingresso e uscita lineare
        UpdateValueInLimite(numMinInput, fromValueStr(clsINI.INI_LEGGI(f, sezMain, KeyMinIn, "")) / 1000)
        ' The input/output bounds are stored multiplied by 1000 and go through
        ' UpdateValueInLimite, so a value outside the control's range is clamped instead of
        ' throwing. For example, "5000" loads as 5.
        UpdateValueInLimite(numMaxInput, fromValueStr(clsINI.INI_LEGGI(f, sezMain, KeyMaxIn, "")) / 1000)
        UpdateValueInLimite(numMinOutput, fromValueStr(clsINI.INI_LEGGI(f, sezMain, KeyMinOut, "")) / 1000)
        UpdateValueInLimite(numMaxOutput, fromValueStr(clsINI.INI_LEGGI(f, sezMain, KeyMaxOut, "")) / 1000)

        ' After the values are placed, the input controls' ranges are narrowed to ±2,000,000 and
        ' their values pulled inside.
        ResizeRangeToDisplay(numMinInput, -2000000, 2000000)
        ResizeRangeToDisplay(numMaxInput, -2000000, 2000000)


        ' Refreshes the configuration page once every control holds the loaded values.
        aggiornaPaginaConfigurazione()
    End Sub
#End Region
End Class
