Partial Public Class Procedura_guidata

    ''' <summary>
    ''' The screens of the wizard: each value is the index of its page in TabControl1.
    ''' </summary>
    Enum Schermata
        INTRO = 0
        CONNESSIONE = 1
        RICERCA_AUTOMATICA = 2
        CONFIGURAZIONE_LETTURA = 3
        CONFIGURAZIONE_USCITA_ANALOGICA = 4
        CONTABILIZZAZIONE_ENERGIA = 5
        CONFIGURAZIONE_COMPLETATA = 6
        MENU_CONFIGURAZIONE = 7
        LEGGI_CONFIGURAZIONE_ESISTENTE = 8
        CONFIGURAZIONE_CARICATA = 9
        TEST_CFG = 10
        RICERCA_MANUALE = 11
        CONFIGURAZIONE_MODBUS = 12
        INIZIALIZZAZIONE_CONTATORI = 13
        AGGIORNAMENTO_SW = 14
        CLONA_CONFIGURAZIONE = 17
        VISUALIZZAZIONE = 18
        TARATURE_UTENTE = 19
    End Enum

    ''' <summary>
    ''' Indexes of ComboBoxEnableOutput.
    ''' </summary>
    Enum AbilitaOutputEnergia
        StatoBistabile = 0
        StatiAttivi = 1
    End Enum

    ''' <summary>
    ''' Indexes of ComboBoxRogosky.
    ''' </summary>
    Enum AbilitaPresenzaTV
        NonAttiva = 0
        Attiva = 1
    End Enum

    Public Delegate Sub Log(ByRef str As String)
    Public Delegate Sub LogPorta(ByVal sender As String, ByVal statoporta As String)
    Public Delegate Function VerificaMachineID(ByVal valore As Integer) As Boolean
    Public Delegate Function VerificaFwCode(ByVal valore As Integer) As Boolean

End Class
