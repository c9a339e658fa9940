Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>Typed access to the program's strings and images (manifest resource EasyS203TAD.Resources).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("EasyS203TAD.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>Culture used for every lookup; Nothing means the current UI culture.</summary>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Private Function GetStr(ByVal name As String) As String
            Return ResourceManager.GetString(name, resourceCulture)
        End Function

        Private Function GetImg(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name, resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property annulla_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("annulla_trasp")
            End Get
        End Property

        Friend ReadOnly Property apri_conf_trasp_z() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("apri_conf_trasp_z")
            End Get
        End Property

        Friend ReadOnly Property apri_da_file_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("apri_da_file_trasp")
            End Get
        End Property

        Friend ReadOnly Property apri_da_z_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("apri_da_z_trasp")
            End Get
        End Property

        Friend ReadOnly Property avanti3_trasp_ok() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("avanti3_trasp_ok")
            End Get
        End Property

        Friend ReadOnly Property help_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("help_trasp")
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("home")
            End Get
        End Property

        Friend ReadOnly Property indietro3_trasp_ok() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("indietro3_trasp_ok")
            End Get
        End Property

        Friend ReadOnly Property invia_a_z_multipli_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("invia_a_z_multipli_trasp")
            End Get
        End Property

        Friend ReadOnly Property invia_a_Z_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("invia_a_Z_trasp")
            End Get
        End Property

        Friend ReadOnly Property led_acceso() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("led_acceso")
            End Get
        End Property

        Friend ReadOnly Property led_spento() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("led_spento")
            End Get
        End Property

        Friend ReadOnly Property modifica_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("modifica_trasp")
            End Get
        End Property

        Friend ReadOnly Property new_conf_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("new_conf_trasp")
            End Get
        End Property

        Friend ReadOnly Property offline_trasp_Z() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("offline_trasp_Z")
            End Get
        End Property

        Friend ReadOnly Property ok_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("ok_trasp")
            End Get
        End Property

        Friend ReadOnly Property prova_conf_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("prova_conf_trasp")
            End Get
        End Property

        Friend ReadOnly Property ricerca_auto_trasp_ok() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("ricerca_auto_trasp_ok")
            End Get
        End Property

        Friend ReadOnly Property ricerca_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("ricerca_trasp")
            End Get
        End Property

        Friend ReadOnly Property salva_su_file_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("salva_su_file_trasp")
            End Get
        End Property

        Friend ReadOnly Property Sfondo_Easy_New2() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("Sfondo_Easy_New2")
            End Get
        End Property

        Friend ReadOnly Property stop_trasp() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("stop_trasp")
            End Get
        End Property

        Friend ReadOnly Property torna_menu() As Global.System.Drawing.Bitmap
            Get
                Return GetImg("torna_menu")
            End Get
        End Property

        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return GetStr("Aggiornamento")
            End Get
        End Property

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return GetStr("avvertimentoRestart")
            End Get
        End Property

        Friend ReadOnly Property CambioParModbus() As String
            Get
                Return GetStr("CambioParModbus")
            End Get
        End Property

        Friend ReadOnly Property CONNESSIONE_4_FILI() As String
            Get
                Return GetStr("CONNESSIONE_4_FILI")
            End Get
        End Property

        Friend ReadOnly Property CONNESSIONE_ARON() As String
            Get
                Return GetStr("CONNESSIONE_ARON")
            End Get
        End Property

        Friend ReadOnly Property CONNESSIONE_MONOFASE() As String
            Get
                Return GetStr("CONNESSIONE_MONOFASE")
            End Get
        End Property

        Friend ReadOnly Property ConnessoaS203TA() As String
            Get
                Return GetStr("ConnessoaS203TA")
            End Get
        End Property

        Friend ReadOnly Property ContatoreInDigOut() As String
            Get
                Return GetStr("ContatoreInDigOut")
            End Get
        End Property

        Friend ReadOnly Property CorrenteRMS() As String
            Get
                Return GetStr("CorrenteRMS")
            End Get
        End Property

        Friend ReadOnly Property CosFi() As String
            Get
                Return GetStr("CosFi")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_IinvA() As String
            Get
                Return GetStr("Diagnostica_IinvA")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_IinvB() As String
            Get
                Return GetStr("Diagnostica_IinvB")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_IinvC() As String
            Get
                Return GetStr("Diagnostica_IinvC")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_OK() As String
            Get
                Return GetStr("Diagnostica_OK")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VbassaA() As String
            Get
                Return GetStr("Diagnostica_VbassaA")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VbassaB() As String
            Get
                Return GetStr("Diagnostica_VbassaB")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VbassaC() As String
            Get
                Return GetStr("Diagnostica_VbassaC")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VinvA() As String
            Get
                Return GetStr("Diagnostica_VinvA")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VinvB() As String
            Get
                Return GetStr("Diagnostica_VinvB")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VinvBC() As String
            Get
                Return GetStr("Diagnostica_VinvBC")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_VinvC() As String
            Get
                Return GetStr("Diagnostica_VinvC")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_WinvA() As String
            Get
                Return GetStr("Diagnostica_WinvA")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_WinvB() As String
            Get
                Return GetStr("Diagnostica_WinvB")
            End Get
        End Property

        Friend ReadOnly Property Diagnostica_WinvC() As String
            Get
                Return GetStr("Diagnostica_WinvC")
            End Get
        End Property

        Friend ReadOnly Property EnergiaPositivaNegativa() As String
            Get
                Return GetStr("EnergiaPositivaNegativa")
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return GetStr("ErrLoadFile")
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return GetStr("ErrLoadFileDef")
            End Get
        End Property

        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return GetStr("ErrSaveFile")
            End Get
        End Property

        Friend ReadOnly Property FaseInDigOut() As String
            Get
                Return GetStr("FaseInDigOut")
            End Get
        End Property

        Friend ReadOnly Property FinePrg() As String
            Get
                Return GetStr("FinePrg")
            End Get
        End Property

        Friend ReadOnly Property HelpFile() As String
            Get
                Return GetStr("HelpFile")
            End Get
        End Property

        Friend ReadOnly Property impostaAddrModbus1() As String
            Get
                Return GetStr("impostaAddrModbus1")
            End Get
        End Property

        Friend ReadOnly Property nomeParametroTAs203TA() As String
            Get
                Return GetStr("nomeParametroTAs203TA")
            End Get
        End Property

        Friend ReadOnly Property nomeParametroTAs203TV() As String
            Get
                Return GetStr("nomeParametroTAs203TV")
            End Get
        End Property

        Friend ReadOnly Property NonTrovatoZ() As String
            Get
                Return GetStr("NonTrovatoZ")
            End Get
        End Property

        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return GetStr("nuovaVersione")
            End Get
        End Property

        Friend ReadOnly Property OldFirmware() As String
            Get
                Return GetStr("OldFirmware")
            End Get
        End Property

        Friend ReadOnly Property PortaSerialeNonConnessa() As String
            Get
                Return GetStr("PortaSerialeNonConnessa")
            End Get
        End Property

        Friend ReadOnly Property PotenzaAttiva() As String
            Get
                Return GetStr("PotenzaAttiva")
            End Get
        End Property

        Friend ReadOnly Property ReadErr() As String
            Get
                Return GetStr("ReadErr")
            End Get
        End Property

        Friend ReadOnly Property ReadOk() As String
            Get
                Return GetStr("ReadOk")
            End Get
        End Property

        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return GetStr("SelLoadFile")
            End Get
        End Property

        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return GetStr("SelSaveFile")
            End Get
        End Property

        Friend ReadOnly Property SendErr() As String
            Get
                Return GetStr("SendErr")
            End Get
        End Property

        Friend ReadOnly Property SendOk() As String
            Get
                Return GetStr("SendOk")
            End Get
        End Property

        Friend ReadOnly Property SoloEnergiaTotale() As String
            Get
                Return GetStr("SoloEnergiaTotale")
            End Get
        End Property

        Friend ReadOnly Property StConnesso() As String
            Get
                Return GetStr("StConnesso")
            End Get
        End Property

        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return GetStr("StNonConnesso")
            End Get
        End Property

        Friend ReadOnly Property TensioneRMS() As String
            Get
                Return GetStr("TensioneRMS")
            End Get
        End Property

        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return GetStr("versioneAggiornata")
            End Get
        End Property

        Friend ReadOnly Property WorkDir() As String
            Get
                Return GetStr("WorkDir")
            End Get
        End Property

    End Module

End Namespace
