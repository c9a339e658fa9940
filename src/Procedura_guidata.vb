' Declares the fields of a Windows Forms form. Most are controls: text boxes, picture boxes and
' group boxes grouped by the suffixes A, B and C, plus buttons, combo boxes, numeric inputs,
' progress bars and tab pages. A few are not controls: a serial object, two logging fields, a
' debug form reference and string and integer fields. Every control field and Comm are declared
' WithEvents, so a method in the class with a Handles clause naming one is attached when the field
' is assigned and detached when it is reassigned or set to Nothing.
Imports System
Imports System.Threading
Imports System.Convert

Imports Dratefen_64bit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The C group declared here has only txtCOSFIC, txtENERGIAposC and txtFREQC. The B and A
    ''' groups that follow add the VRMS, IRMS, W, VAR, VA, ENERGIAneg and _REACT boxes, a group box
    ''' and a picLedErroreFase picture box.
    ''' </summary>
    Friend WithEvents txtCOSFIC As System.Windows.Forms.TextBox
    Friend WithEvents txtENERGIAposC As System.Windows.Forms.TextBox
    Friend WithEvents txtFREQC As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DratefenGroupBox comes from the EasyS203TAD namespace, not System.Windows.Forms, as do
    ''' DratefenTabPage and DratefenTabControl. Their behavior is set by those types, not by the
    ''' standard GroupBox and tab classes.
    ''' </summary>
    Friend WithEvents DratefenGroupBoxTestCfgFaseB As EasyS203TAD.DratefenGroupBox
    Friend WithEvents txtENERGIAposB_REACT As System.Windows.Forms.TextBox
    Friend WithEvents txtENERGIAnegB_REACT As System.Windows.Forms.TextBox
    Friend WithEvents txtENERGIAnegB As System.Windows.Forms.TextBox
    Friend WithEvents txtVRMSB As System.Windows.Forms.TextBox
    Friend WithEvents txtIRMSB As System.Windows.Forms.TextBox
    Friend WithEvents txtWB As System.Windows.Forms.TextBox
    Friend WithEvents txtVARB As System.Windows.Forms.TextBox
    Friend WithEvents txtVAB As System.Windows.Forms.TextBox
    Friend WithEvents picLedErroreFaseB As System.Windows.Forms.PictureBox
    Friend WithEvents txtCOSFIB As System.Windows.Forms.TextBox
    Friend WithEvents txtENERGIAposB As System.Windows.Forms.TextBox
    Friend WithEvents txtFREQB As System.Windows.Forms.TextBox
    Friend WithEvents DratefenGroupBoxTestCfgFaseA As EasyS203TAD.DratefenGroupBox
    Friend WithEvents txtENERGIAposA_REACT As System.Windows.Forms.TextBox
    Friend WithEvents txtENERGIAnegA As System.Windows.Forms.TextBox
    Friend WithEvents txtVARA As System.Windows.Forms.TextBox
    Friend WithEvents txtENERGIAnegA_REACT As System.Windows.Forms.TextBox
    Friend WithEvents txtVRMSA As System.Windows.Forms.TextBox
    Friend WithEvents txtIRMSA As System.Windows.Forms.TextBox
    Friend WithEvents txtWA As System.Windows.Forms.TextBox
    Friend WithEvents txtVAA As System.Windows.Forms.TextBox
    Friend WithEvents txtCOSFIA As System.Windows.Forms.TextBox
    Friend WithEvents picLedErroreFaseA As System.Windows.Forms.PictureBox
    Friend WithEvents txtENERGIAposA As System.Windows.Forms.TextBox
    Friend WithEvents txtFREQA As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Because the field is WithEvents, its Click handler is reached through a Handles
    ''' btnAzzeraEnergia clause, not through AddHandler.
    ''' </summary>
    Friend WithEvents btnAzzeraEnergia As System.Windows.Forms.Button
    Friend WithEvents picFlagFasiBeCinvertite As System.Windows.Forms.PictureBox
    Friend WithEvents LabelFaseInvertita As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TextBoxComplessivo2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxComplessivo As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a ProgressBar Value outside Minimum to Maximum throws ArgumentOutOfRangeException.
    ''' With the default range of 0 to 100, a Value of 101 fails, so values derived from counts must
    ''' be scaled or clamped first.
    ''' </summary>
    Friend WithEvents pBarReading As System.Windows.Forms.ProgressBar
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents TabPage29 As EasyS203TAD.DratefenTabPage
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSendMultipleStrum As System.Windows.Forms.Button
    ''' <summary>
    ''' pBar3, pBar2 and pBarRicercaAut are under the same Minimum-to-Maximum rule as pBarReading.
    ''' </summary>
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendStrum As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage28 As EasyS203TAD.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadStrum As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage27 As EasyS203TAD.DratefenTabPage
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents btnBootLoader As System.Windows.Forms.Button
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and must stay within Minimum and Maximum. With the default
    ''' range of 0 to 100, assigning 150 throws ArgumentOutOfRangeException. Converting it to
    ''' Integer with CInt rounds halves to even, so 2.5 gives 2.
    ''' </summary>
    Friend WithEvents NumericUpDownTARatio As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTA_corrente As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox with no selection reports SelectedIndex -1 and SelectedItem Nothing. Code reading
    ''' this or the other combo boxes has to handle that case before using the item.
    ''' </summary>
    Friend WithEvents ComboBoxPresenzaTA As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRogosky As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTipoAlimentazione As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPresenzaTV As System.Windows.Forms.ComboBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDownTVRatio is under the same range and Decimal rules as NumericUpDownTARatio.
    ''' </summary>
    Friend WithEvents NumericUpDownTVRatio As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCoefficenteTV As System.Windows.Forms.Label
    ''' <summary>
    ''' cmbFrequenzaRete and ComboBoxFrequenzaRete are two separate ComboBox fields. Changing one
    ''' does not update the other.
    ''' </summary>
    Friend WithEvents cmbFrequenzaRete As System.Windows.Forms.ComboBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFrequenzaRete As System.Windows.Forms.ComboBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents TabPage31 As EasyS203TAD.DratefenTabPage
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage30 As EasyS203TAD.DratefenTabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents btnRicercaMan As System.Windows.Forms.Button
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents TabPage35 As EasyS203TAD.DratefenTabPage
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label_version As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    ''' <summary>
    ''' Typed as EasyS203TAD.DratefenTabControl, not the standard TabControl.
    ''' </summary>
    Friend WithEvents TabControl1 As EasyS203TAD.DratefenTabControl
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other NumericUpDown fields, NumericUpDownDemandTime holds a Decimal Value that must
    ''' stay within its Minimum and Maximum.
    ''' </summary>
    Friend WithEvents NumericUpDownDemandTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFondoscalaRogowski As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFondoscalaRogowski As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ButtonFWUpdateNoconnection As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCutoffCurrent As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes the field Private. It is Nothing until assigned.
    ''' </summary>
    Dim cult As String

    ''' <summary>
    ''' Private and starts at 0 until assigned.
    ''' </summary>
    Dim fw As Integer

    'Variabili per la gestione della pagina attiva

    '------------------------------------------------------------------------------------------------------
    '--------------------------------------- VARIABILI GLOBALI --------------------------------------------
    ''' <summary>
    ''' form di debug
    ''' </summary>
    ''' <remarks></remarks>
    Dim MyDebug As FormDebug

    ''' <summary>
    ''' Public, so code outside the form can replace it at any time. It is Nothing until assigned,
    ''' and calling through it while it is Nothing throws NullReferenceException.
    ''' </summary>
    Public DelegataLog As Log

    ''' <summary>
    ''' Same rules as DelegataLog: Public, Nothing until set, and replaceable from outside the form.
    ''' </summary>
    Public DelegataLogPorta As LogPorta

    ''' <summary>
    ''' WithEvents moves every Handles Comm handler to the new object on each assignment. Events
    ''' raised by an object no longer held in Comm are not received, and setting Comm to Nothing
    ''' detaches all of them.
    ''' </summary>
    Friend WithEvents Comm As ClassSeriale

    ''' <summary>
    ''' Public String that stays Nothing until assigned. Any use as a path needs a check for Nothing
    ''' first.
    ''' </summary>
    Public inifile As String

End Class
