' Runs a step-by-step setup wizard for a measuring instrument on a single form that shows one tab
' page at a time. The `stato` field holds the current screen. Every button handler sets `stato`,
' sets the Back, Next and Home buttons, and then calls nuovaTab. The Load handler detaches every
' designer tab page into `tabs`, whose indexes must match the Schermata values. It also builds the
' `Comm` serial object and wires its search events, so it must run before any search or send
' handler. The constructor sets the thread culture from the settings file before
' InitializeComponent, so localized resources are loaded in that language.
Imports System.IO
Imports System.IO.Ports
Imports System.Xml

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ' Dichiarazioni delle Costanti
    Dim MACHINE_ID As Integer = 20224
    ''' <summary>
    ''' These are declared with Dim rather than Const, so despite the heading above they are
    ''' per-instance fields that code can reassign at run time.
    ''' </summary>
    Dim FW_CODE As Int32 = 2639
    Dim FORZA_DOWNLOAD As Boolean = False
    Dim TEST_CFG_SEMPRE_CONNESSO As Boolean = True


    Dim CFG_FLG_ENERGYPROTECT As Integer = 1

    'variabili per generazione tabs
    Dim tabs(-1) As TabPage
    ''' <summary>
    ''' Start folder for the save dialog. The Load handler reads it from the settings file, and it
    ''' stays empty when the key is missing.
    ''' </summary>
    Dim wkdir As String = ""
    ''' <summary>
    ''' When True, btn_sendClone_Click first runs ricercaOffline and aborts the send if no
    ''' instrument answers.
    ''' </summary>
    Dim offline As Boolean = False

    'variabili per stato generale generazione tabs e pagine
    Dim stato As Schermata = Schermata.INTRO

    'stringhe codice sezioni INI
    Dim sezMain As String = "CONFIGURATION"

    'stringhe chiavi INI
    Dim KeyTAonOff As String = "TA ENABLED"
    ''' <summary>
    ''' Each string is used as it stands as a key name in the configuration section, so editing one
    ''' changes which entry is matched.
    ''' </summary>
    Dim KeyTARatio As String = "TA RATIO"
    Dim KeyTVonOff As String = "TV ENABLED"
    Dim KeyTVRatio As String = "TV RATIO"
    Dim KeyFrequenza As String = "FREQUENCY COMP ENABLED"
    Dim KeyNumericUpDownDemandTime As String = "DEMAND TIME"
    Dim KeyGrandezzaRitrasmessa As String = "RETRANSMITTED"
    Dim KeyFaseRitrasmessa As String = "PHASE RETRANSMITTED"
    Dim KeyMinOut As String = "OUTPUT MIN"
    Dim KeyMaxOut As String = "OUTPUT MAX"
    Dim KeyMinIn As String = "INPUT MIN"
    Dim KeyMaxIn As String = "INPUT MAX"
    Dim KeyTipoUscita As String = "OUTPUT TYPE"
    Dim KeyTipoAlimentazione As String = "POWER TYPE"
    Dim KeyLineaFrequenza As String = "NETWORK FREQUENCY"

    'stringhe chiavi INI per MODBUS
    Dim keyModConfiguration As String = "MODBUS CONFIGURATION"
    Dim keyModAddr As String = "MODBUS ADDRESS"
    Dim keyModBaud As String = "MODBUS BAUD"
    Dim keyModParity As String = "MODBUS PARITY"
    Dim keyModResponse As String = "MODBUS RESPONSE"
    Dim keyModStopBits As String = "MODBUS STOP BITS"

    Dim KeyEnergyRatio As String = "ENERGY RATIO"
    Dim KeyEnergyReactiveRatio As String = "REACTIVE ENERGY RATIO"
    Dim KeyReinitContatore As String = "REINIT COUNTER"
    Dim KeyTipoInizializzazioneContatori As String = "INIT COUNTER TYPE"


    ''' <summary>
    ''' Twelve counter keys, one for each combination of positive or negative, active or reactive,
    ''' and phase A, B or C.
    ''' </summary>
    Dim KeyInitCntPosA As String = "POSITIVE COUNTER PHASE A"
    Dim KeyInitCntPosB As String = "POSITIVE COUNTER PHASE B"
    Dim KeyInitCntPosC As String = "POSITIVE COUNTER PHASE C"
    Dim KeyInitCntNegA As String = "NEGATIVE COUNTER PHASE A"
    Dim KeyInitCntNegB As String = "NEGATIVE COUNTER PHASE B"
    Dim KeyInitCntNegC As String = "NEGATIVE COUNTER PHASE C"
    Dim KeyInitCntPosA_REACT As String = "POSITIVE REACTIVE COUNTER PHASE A"
    Dim KeyInitCntPosB_REACT As String = "POSITIVE REACTIVE COUNTER PHASE B"
    Dim KeyInitCntPosC_REACT As String = "POSITIVE REACTIVE COUNTER PHASE C"
    Dim KeyInitCntNegA_REACT As String = "NEGATIVE REACTIVE COUNTER PHASE A"
    Dim KeyInitCntNegB_REACT As String = "NEGATIVE REACTIVE COUNTER PHASE B"
    Dim KeyInitCntNegC_REACT As String = "NEGATIVE REACTIVE COUNTER PHASE C"

    ' Dichiarazione delle costanti per il config file delle uscite digitali del S204TAD
    Dim KeyDigitalOutputFunction As String = "DIGITAL OUTPUT FUNCTION"
    Dim KeyDigitalOutputEnergyRatio As String = "DIGITAL OUTPUT ENERGY RATIO"
    Dim KeyDigitalOutputCounter As String = "DIGITAL OUTPUT COUNTER"
    Dim KeyDigitalOutputPhase As String = "DIGITAL OUTPUT PHASE"
    Dim KeyDigitalOutputLogica As String = "DIGITAL OUTPUT LOGIC"

    Dim KeyPasswordEnable As String = "PASSWORD ENABLED"
    Dim KeyLingua As String = "LANGUAGE"
    Dim KeyDisplayMode As String = "DISPLAY MODE"

    Dim KeyTaraturaUtenteTensioneFaseA As String = "USER TARATURE V PHASE A"
    Dim KeyTaraturaUtenteTensioneFaseB As String = "USER TARATURE V PHASE B"
    Dim KeyTaraturaUtenteTensioneFaseC As String = "USER TARATURE V PHASE C"
    Dim KeyTaraturaUtenteCorrenteFaseA As String = "USER TARATURE A PHASE A"
    Dim KeyTaraturaUtenteCorrenteFaseB As String = "USER TARATURE A PHASE B"
    Dim KeyTaraturaUtenteCorrenteFaseC As String = "USER TARATURE A PHASE C"
    Dim KeyCutOffCurrent As String = "CUT OFF CURRENT"
    Dim KeyRogosky As String = "S203 MODEL"

    Dim KeyFondoscalaRogo As String = "ROGOWSKI PROBE"
    Dim KeyBlockEnergy As String = "BLOCK ENERGY"
    Dim azzeraEnergia As Boolean = False
    Dim statoFasiBeC As Boolean = False
    Dim statoFaseA As Boolean = False
    Dim statoFaseB As Boolean = False
    Dim statoFaseC As Boolean = False



    ' Configurazione STD default
    Dim default_ini As String = System.IO.Path.Combine(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "default.s203tad")

    ' variabili per INI Files

    ' variabili globali

    ' variabili per debug/log

    ' variabili di tipo modbus

    ' variabili per oggetto comunicazione

    Public Sub New()
        ' Builds the settings file path inside the user's Documents folder. It must be set before
        ' the culture lookup below reads from it.
        inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "Easy S203TAD")
        inifile = Path.Combine(inifile, "Easy S203TAD.ini")

        'carica localizzazione
        Try
            ' If the stored language code is missing, the default "en" is used. Any exception,
            ' such as an unknown culture name, is caught, and both cultures fall back to "en".
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        InitializeComponent()
        ' UserPaint with AllPaintingInWmPaint and OptimizedDoubleBuffer makes the form paint
        ' through a back buffer. UpdateStyles applies the new flags right away.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.EnableNotifyMessage Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.UpdateStyles()
    End Sub

    ''' <summary>
    ''' Passed to ClassSeriale as DelegataLogPorta. Only the exact sender "BOOT" updates the boot
    ''' text; any other sender updates the COMM text. The label always shows both last values, so
    ''' with strComm still empty, ("BOOT", "OPEN") gives "BOOT OPEN - ".
    ''' </summary>
    Public Sub Boot_Comm_StatoPorta(ByVal sender As String, ByVal statoporta As String)

        If sender = "BOOT" Then
            strBoot = "BOOT" + " " + statoporta
        Else
            strComm = "COMM" + " " + statoporta
        End If

        LabelBootCom.Text = strBoot + " - " + strComm

    End Sub

#Region "Procedura_guidata Form Load"

    ''' <summary>
    ''' A FormDebug instance is created on every load, before the log delegates that feed it are
    ''' bound.
    ''' </summary>
    Private Sub Procedura_guidata_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyDebug = New FormDebug
        Dim n As Integer

        ' riempimento stringhe
        DelegataLog = AddressOf LogMe
        DelegataLogPorta = AddressOf Boot_Comm_StatoPorta

        ' Removing page 0 on each pass stores each page at its original designer position. For
        ' example, three pages end up in tabs(0), tabs(1) and tabs(2), and the control is left
        ' empty. The code later indexes tabs with stato, so the Schermata values must follow this
        ' page order.
        ReDim tabs(TabControl1.TabCount - 1)
        For n = 0 To TabControl1.TabCount - 1
            tabs(n) = TabControl1.TabPages.Item(0)
            TabControl1.TabPages.RemoveAt(0)
        Next n

        stato = Schermata.INTRO
        ' Only the intro page is put back, and its caption is blanked so no tab label is shown.
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages.Item(0).Text = ""
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = False
        ' Both combo boxes must already hold items, or setting SelectedIndex to 0 throws.
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0
        txtStato.Text = My.Resources.StNonConnesso

        Dim ver As Version
        ver = Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' There is no dot between Minor and Build, so assembly version 1.2.3 is shown as "VER
        ' 1.23".
        Label_version.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)

        ' The third argument is the default, so a missing key yields an empty working folder.
        wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

        ' inizializza oggetto comunicazione
        Comm = New ClassSeriale(mCom, mRtu, AddressOf Check_MachineID, AddressOf Check_FwCode, 40001, 40901, DelegataLog, DelegataLogPorta)
        ' Registers three parameter sets on Comm, at 38400, 2400 and 115200 baud, all with no
        ' parity and the same remaining values.
        Comm.AddRange(ClassSeriale.Baudrates.BAUD_38400, Parity.None, 1, 15)
        Comm.AddRange(ClassSeriale.Baudrates.BAUD_2400, Parity.None, 1, 15)
        Comm.AddRange(ClassSeriale.Baudrates.BAUD_115200, Parity.None, 1, 15)


        ''' eventi definiti
        AddHandler Comm.Evento_DispositivoNonTrovato, AddressOf RicercaAutomatica_Fallita
        ' Handlers are attached after Comm is created. The search results reach the wizard only
        ' through these events, not through return values.
        AddHandler Comm.Evento_DispositivoTrovato, AddressOf RicercaAutomatica_Trovato
        AddHandler Comm.Evento_NuovoTentativo, AddressOf RicercaAutomatica_NuovoTentativo
        AddHandler Comm.Evento_MancataRisposta, AddressOf RicercaAutomatica_MancataRisposta
        AddHandler Comm.Evento_SetupManualePorta, AddressOf RicercaManualeSetupPortaEseguito
        AddHandler Comm.Evento_PortaComNonPresente, AddressOf PortaComNonPresente

    End Sub
#End Region

#Region "Procedura_guidata - Gestione Tasti"

    'tasto avanti
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        ' Exactly one branch runs per click. The forward flow is CONFIGURAZIONE_LETTURA,
        ' TARATURE_UTENTE, CONFIGURAZIONE_USCITA_ANALOGICA, CONTABILIZZAZIONE_ENERGIA,
        ' INIZIALIZZAZIONE_CONTATORI, VISUALIZZAZIONE, CONFIGURAZIONE_MODBUS, then
        ' CONFIGURAZIONE_COMPLETATA. The branches are not written in that order.
        If stato = Schermata.INTRO Then
            stato = Schermata.CONNESSIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
            ' gestione tabs
            ButtonHome.Enabled = True

        ElseIf stato = Schermata.RICERCA_AUTOMATICA Then
            stato = Schermata.CONFIGURAZIONE_LETTURA
            ' visualizzazione o nascondi bottoni
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = Schermata.CONFIGURAZIONE_LETTURA Then
            stato = Schermata.TARATURE_UTENTE
            ' visualizzazione o nascondi bottoni
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = Schermata.TARATURE_UTENTE Then
            stato = Schermata.CONFIGURAZIONE_USCITA_ANALOGICA
            ' visualizzazione o nascondi bottoni
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = Schermata.CONFIGURAZIONE_USCITA_ANALOGICA Then
            stato = Schermata.CONTABILIZZAZIONE_ENERGIA
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.CONTABILIZZAZIONE_ENERGIA Then
            stato = Schermata.INIZIALIZZAZIONE_CONTATORI
            'schermata gestione visibilita
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.CONFIGURAZIONE_MODBUS Then
            stato = Schermata.CONFIGURAZIONE_COMPLETATA
            ' visualizzazione o nascondi bottoni
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = Schermata.INIZIALIZZAZIONE_CONTATORI Then
            stato = Schermata.VISUALIZZAZIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.VISUALIZZAZIONE Then
            stato = Schermata.CONFIGURAZIONE_MODBUS
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.AGGIORNAMENTO_SW Then
            stato = Schermata.CONFIGURAZIONE_MODBUS
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = Schermata.RICERCA_MANUALE Then
            ' This branch leaves stato unchanged, so the nuovaTab call below redraws the manual
            ' search page. Parity comes from Comm.Parita, not from cmbModbusParity, and the COM
            ' port and baud rate are passed as list indexes.
            Comm.Setup(Convert.ToUInt32(numModbusAddr.Value),
                       cmbModbusCom.SelectedIndex,
                       cmbModbusBaud.SelectedIndex,
                       8, Comm.Parita, IO.Ports.StopBits.One, 100, IO.Ports.Handshake.None
            )

        End If

        ' Runs even when no branch matched, for example on a screen with no forward transition.
        nuovaTab()
    End Sub

    'tasto indietro
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        ' Mirror of the forward flow. Screens without a branch here, such as RICERCA_AUTOMATICA,
        ' keep their state, and the handler only redraws the tab.
        If stato = Schermata.INTRO Then
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.CONNESSIONE Then
            stato = Schermata.INTRO
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
            ' gestione tabs
            ButtonHome.Enabled = False
        ElseIf stato = Schermata.CONFIGURAZIONE_LETTURA Then
            ' ricollega la strumentazione
            stato = Schermata.CONNESSIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = Schermata.TARATURE_UTENTE Then
            ' ripristina le informazioni dello STM originali
            stato = Schermata.CONFIGURAZIONE_LETTURA
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            ' Refreshes the configuration page after stato is set but before nuovaTab shows it.
            aggiornaPaginaConfigurazione()
        ElseIf stato = Schermata.CONFIGURAZIONE_USCITA_ANALOGICA Then
            stato = Schermata.TARATURE_UTENTE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.CONFIGURAZIONE_COMPLETATA Then
            stato = Schermata.CONFIGURAZIONE_MODBUS
            ' visualizzazione o nascondi bottoni
            If cmbMBon.SelectedIndex = 0 Then
                DratefenGroupBoxProtocol.Enabled = False
            Else
                DratefenGroupBoxProtocol.Enabled = True
            End If
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf stato = Schermata.MENU_CONFIGURAZIONE Then
            stato = Schermata.CONNESSIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = Schermata.LEGGI_CONFIGURAZIONE_ESISTENTE Then
            ' tasto indietro -> torna menu cfg
            stato = Schermata.MENU_CONFIGURAZIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = Schermata.CONFIGURAZIONE_CARICATA Then
            ' torna a leggi configurazione
            stato = Schermata.LEGGI_CONFIGURAZIONE_ESISTENTE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = Schermata.TEST_CFG Then
            ' tasto indietro -> torna menu cfg
            stato = Schermata.MENU_CONFIGURAZIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' The test timer must be stopped when leaving the test screen, or it would keep firing
            ' on the menu.
            TimerTestCFG.Stop()
        ElseIf stato = Schermata.RICERCA_MANUALE Then
            stato = Schermata.CONNESSIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Stops the timer that btnRicercaMan_Click started for the port scan.
            TimerCom.Stop()
        ElseIf stato = Schermata.CONFIGURAZIONE_MODBUS Then
            stato = Schermata.VISUALIZZAZIONE
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.VISUALIZZAZIONE Then
            stato = Schermata.INIZIALIZZAZIONE_CONTATORI
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            aggiornaPaginaConfigurazione()
        ElseIf stato = Schermata.INIZIALIZZAZIONE_CONTATORI Then
            stato = Schermata.CONTABILIZZAZIONE_ENERGIA
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.CONTABILIZZAZIONE_ENERGIA Then
            stato = Schermata.CONFIGURAZIONE_USCITA_ANALOGICA
            ' visualizzazione o nascondi bottoni
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = Schermata.AGGIORNAMENTO_SW Then
            stato = Schermata.MENU_CONFIGURAZIONE
            ' Leaving the update screen disables both Back and Next, so from the menu the user
            ' moves on only through the menu buttons.
            btnIndietro.Enabled = False
            btnAvanti.Enabled = False
        ElseIf stato = Schermata.CLONA_CONFIGURAZIONE Then
            stato = Schermata.CONFIGURAZIONE_CARICATA
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            aggiornaPaginaConfigurazione()
        End If

        nuovaTab()
    End Sub

#End Region

#Region "Procedura Guidata - Gestione main menu"
    ''' <summary>
    ''' The default configuration is loaded from file before the page is refreshed, so a new
    ''' configuration starts from those values.
    ''' </summary>
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        stato = Schermata.CONFIGURAZIONE_LETTURA
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        loadCfgDefFromFile()
        nuovaTab()
        aggiornaPaginaConfigurazione()
    End Sub

    ''' <summary>
    ''' Any failure in the dialog, the delete, the create or the save shows a single error message.
    ''' Cancelling the dialog does nothing.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim openFile As New SaveFileDialog
            openFile.Title = My.Resources.SelSaveFile
            openFile.InitialDirectory = wkdir
            openFile.Filter = "(*.s203tad) | *.s203tad"
            Dim nomefile As String
            If openFile.ShowDialog() = DialogResult.OK Then
                nomefile = openFile.FileName
                If File.Exists(nomefile) Then
                    File.Delete(nomefile)
                End If
                ' The existing file is deleted and an empty one is created, then Close releases
                ' the handle so saveCfgS203 can open the same path.
                File.Create(nomefile).Close()
                saveCfgS203(nomefile, 1)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both load buttons are disabled and the progress bar is shown while receiveModbus runs
    ''' synchronously. Afterwards the buttons are re-enabled and the bar hidden, whichever way the
    ''' read ends.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click

        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True

        ' On success the wizard shows the loaded configuration with Next off. On failure it
        ' returns to the connection screen.
        If receiveModbus(True) Then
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

    ''' <summary>
    ''' Same path as btnNuovaCfg_Click but without loading defaults, so the page is refreshed from
    ''' the values already held. Here nuovaTab runs before the refresh.
    ''' </summary>
    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        stato = Schermata.CONFIGURAZIONE_LETTURA
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        aggiornaPaginaConfigurazione()
    End Sub

#End Region

#Region "Procedura_guidata - Gestione HOME"

    ''' <summary>
    ''' Both timers are stopped first so neither fires after the screen changes to CONNESSIONE.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        Try

            TimerTestCFG.Stop()
            TimerCom.Stop()
            stato = Schermata.CONNESSIONE

            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ButtonHome.Enabled = True

            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
        Catch ex As Exception
            ' On any exception the serial port is closed and goHome repeats the same reset steps.
            Comm.SerialClose()
            goHome()
        End Try
    End Sub

    ''' <summary>
    ''' Like ButtonHome_Click but leaves ButtonHome's enabled state as it is.
    ''' </summary>
    Private Sub goHome()
        TimerTestCFG.Stop()
        TimerCom.Stop()
        stato = Schermata.CONNESSIONE
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

#End Region

#Region "Procedura_guidata - Gestione HELP"

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        showHelp()
    End Sub

#End Region

    ''' <summary>
    ''' Serves both the update button and the update button on the no-connection screen. It starts
    ''' SerialBootloader.exe from the application folder with no arguments.
    ''' </summary>
    Private Sub btnBootLoader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBootLoader.Click, ButtonFWUpdateNoconnection.Click
        Try

            Dim fullName As String = Application.StartupPath + "\" + "SerialBootloader.exe"
            Dim strArguments As String = ""
            Dim processStarter As Diagnostics.Process

            ' An exception while starting the tool, such as a missing file, goes to the empty
            ' Catch, so nothing is reported.
            processStarter = Process.Start(New ProcessStartInfo(fullName, strArguments))

            ' Checks HasExited every 400 ms on the form's thread, so the click handler does not
            ' return until the bootloader exits.
            While True
                If processStarter.HasExited Then
                    Exit While
                End If
                Threading.Thread.Sleep(400)
            End While

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the screen for reading an existing configuration. Next is off because that screen
    ''' moves on through its own buttons.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        ' tasto apri cfg file
        stato = Schermata.LEGGI_CONFIGURAZIONE_ESISTENTE
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Returns to the configuration menu from any screen that has this button.
    ''' </summary>
    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = Schermata.MENU_CONFIGURAZIONE
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Last status text for the boot and comm channels. Boot_Comm_StatoPorta updates one of them
    ''' and always shows both.
    ''' </summary>
    Dim strBoot As String = ""
    Dim strComm As String = ""

    ''' <summary>
    ''' Returns False at once, without touching the combo box, when no serial ports are found.
    ''' Either way the status text ends as not connected.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Dim nome_porte_com(-1) As String
        Dim n As Integer
        nome_porte_com = mCom.Get_Serial
        ' Sorting and then reversing gives descending string order. For example, COM1, COM10 and
        ' COM3 become COM3, COM10, COM1, and index 0 (COM3) is selected.
        Array.Sort(nome_porte_com)
        Array.Reverse(nome_porte_com)
        If nome_porte_com.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(nome_porte_com)
            cmbModbusCom.SelectedIndex = 0
            For n = 0 To nome_porte_com.Length - 1
                ' Returns True as soon as checkConnected succeeds. That call leaves the port open.
                If checkConnected() Then
                    txtStato.Text = My.Resources.StNonConnesso
                    Return True
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

#Region "Procedura auto_find - Inizio"

    ' tasto per ricerca automatica
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click

        ' The port is closed first so the search can open it itself.
        If Comm.IsOpen Then Comm.SerialClose()

        ' The wizard moves to the search screen only if the search starts. It disables Back and
        ' Next there, and the result arrives through the events wired in the Load handler.
        If Comm.RicercaDevice_Start() Then
            pBarRicercaAut.Value = 0

            ' stato generale uguale a ricerca automatica
            ' ==> abilita polling porta e analisi pacchetti
            stato = Schermata.RICERCA_AUTOMATICA
            nuovaTab()
            setOffline(False)
            btnIndietro.Enabled = False
            btnAvanti.Enabled = False

        End If

    End Sub

    ' verifica se strumentazione collegata
    Private Function checkConnected() As Boolean
        ' Reads holding register 0 and accepts the device only if Check_MachineID approves the
        ' value. On success the port stays open. On any exception it is closed and False is
        ' returned.
        Try
            Comm.SerialOpen()

            Dim read_register(1) As Integer
            read_register = mRtu.Read_Holding_Registers(0, 1)

            ' A register that is read but rejected returns False without closing the port.
            If Check_MachineID(read_register(0)) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Comm.SerialClose()
            Return False
        End Try
    End Function

#End Region

#Region "Ricerca Offline porta seriale"
    ' funzione di ricerca della strumentazione connessa via Modbus
    ' ricerca effettata solo su porta check_fw_rel... per check rapido con pochi parametri (addr,baud,parity,delay)
    ' per identificazione velocizzazione controllo
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        ' Any open port is closed first, so each probe starts from a fresh open with the given COM
        ' name, baud rate and address.
        Try

            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Dim mbparity As Parity
            ' Parity code 0 maps to None and 2 to Even. Every other value, including 1, maps to
            ' Odd.
            If p = 0 Then
                mbparity = Parity.None
            ElseIf p = 2 Then
                mbparity = Parity.Even
            Else
                mbparity = Parity.Odd
            End If
            mCom.Serial_Open(com, baud, mbparity, 8, IO.Ports.StopBits.One, 100, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            ' Two retries with an 800 timeout, with the value passed straight to mRtu.Timeout, are
            ' used for this probe.
            mRtu.nRetry = 2
            mRtu.Timeout = 800
            mRtu.Address = addr
            'identify device code
            Dim read_register() As Integer
            read_register = New Integer(-1) {}
            read_register = mRtu.Read_Holding_Registers(0, 1)
            ' Success means exactly one register came back, whatever its value. The port is left
            ' open in that case.
            If read_register.Length = 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Goes straight to the configuration menu without searching for a device and marks the session
    ''' as offline.
    ''' </summary>
    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        stato = Schermata.MENU_CONFIGURAZIONE
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub

    ''' <summary>
    ''' Only closes the serial port if it is open. Nothing else is reset.
    ''' </summary>
    Private Sub resetScheda()
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub

#Region "Check versione firmware"

    ''' <summary>
    ''' Takes the characters at positions 1, 2 and 3 as single digits for major, minor and build,
    ''' and ignores position 0. For example, "V214" becomes 2.1.4.0. A shorter or non-numeric string
    ''' throws, and checkVersione's Catch reports it.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As System.Version
        Return New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
    End Function

    ''' <summary>
    ''' Both the update address and the expected root element name come from the settings file.
    ''' </summary>
    Private Sub checkVersione()
        ' Notifica aggiornamento di versione
        Dim nuovaVersione As Version = Nothing
        Dim nuovaURL As String = ""
        Try
            Dim updateUrl = INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Dim update As New XmlTextReader(updateUrl)
            ' Setting XmlResolver to Nothing stops the reader from fetching any external resource
            ' referenced by the document.
            update.XmlResolver = Nothing
            update.MoveToContent()

            Dim campo As String = ""

            ' If the root name does not match, nothing is read and nuovaVersione stays Nothing. In
            ' that case CompareTo returns a positive value, so the "up to date" message is shown.
            If update.NodeType = XmlNodeType.Element And update.Name = INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                While (update.Read())
                    If update.NodeType = XmlNodeType.Element Then
                        campo = update.Name
                    Else
                        If update.NodeType = XmlNodeType.Text And update.HasValue Then
                            If campo = "version" Then
                                nuovaVersione = convertVersionDratefen(update.Value)
                            ElseIf campo = "url" Then
                                nuovaURL = update.Value
                            End If
                        End If
                    End If
                End While
            End If

            update.Close()

            ' The full assembly version is compared, including its revision, against the parsed
            ' version, whose revision is always 0.
            If Reflection.Assembly.GetExecutingAssembly().GetName().Version.CompareTo(nuovaVersione) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    ' aggiornamento
                    Dim indirizzo As Uri = Nothing
                    ' The address is opened only when it is an absolute http or https URI. Any
                    ' other value is ignored without a message.
                    If Uri.TryCreate(nuovaURL, UriKind.Absolute, indirizzo) AndAlso
                       (indirizzo.Scheme = Uri.UriSchemeHttp OrElse indirizzo.Scheme = Uri.UriSchemeHttps) Then
                        System.Diagnostics.Process.Start(indirizzo.AbsoluteUri)
                    End If
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub

#End Region

#Region "Procedura auto_find - Ricerca Manualeaa"
    ''' <summary>
    ''' Any open port is closed, then the manual search page is shown with the first parity and the
    ''' fifth baud entry selected.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        If Comm.IsOpen Then Comm.SerialClose()
        ' stato generale uguale a ricerca manuale
        stato = Schermata.RICERCA_MANUALE
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        setOffline(False)
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 4
        ' The timer action runs once right away, so the port list is handled before the first
        ' tick. The port scan and the timer start after it.
        TimerCom_action()
        Comm.StartRicercaPorte()
        TimerCom.Start()
        setOffline(False)
    End Sub
#End Region


#Region "Procedura_guidata - Funzioni Modbus Multiple"
    ''' <summary>
    ''' In offline mode a device must first be found with ricercaOffline. Otherwise a message is
    ''' shown and nothing is sent.
    ''' </summary>
    Private Sub btn_sendClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendClone.Click


        If offline Then
            If Not ricercaOffline() Then
                visualizzaMsg(My.Resources.impostaAddrModbus1)
                Exit Sub
            End If
        End If

        ' Selecting index 1 raises cmbMBon_SelectedIndexChanged if the index changes, which
        ' enables the protocol group. The new address is copied from the clone field before
        ' sending.
        cmbMBon.SelectedIndex = 1
        NumericUpDownModbusNewAddr.Value = numAddrSendMult.Value
        pBarMult.Value = 0
        pBarMult.Visible = True

        ' sendModbus runs synchronously with this screen's progress bar, which is hidden again
        ' whatever the result.
        Dim inviato As Boolean = sendModbus(pBarMult, True)

        pBarMult.Value = 0
        pBarMult.Visible = False

        ' On failure the wizard switches to the automatic search screen, selecting parity index 0
        ' and baud index 5.
        If Not inviato Then
            stato = Schermata.RICERCA_AUTOMATICA
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = 5
        End If

    End Sub

    ''' <summary>
    ''' Opens the clone screen and then sets its switches from the current configuration, after
    ''' nuovaTab has shown it.
    ''' </summary>
    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMultipleStrum.Click
        stato = Schermata.CLONA_CONFIGURAZIONE
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        aggiornaSwitch_da_Configurazione_attuale()
    End Sub

    ''' <summary>
    ''' Index 0 disables the protocol settings group and any other index enables it.
    ''' btnIndietro_Click repeats this rule when it returns to the Modbus screen.
    ''' </summary>
    Private Sub cmbMBon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMBon.SelectedIndexChanged
        If cmbMBon.SelectedIndex = 0 Then
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If
    End Sub


#End Region

End Class
