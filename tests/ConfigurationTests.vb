Imports System.IO
Imports EasyS203TAD
Imports R = EasyS203TAD.My.Resources.Resources
Imports S = EasyS203TAD.Procedura_guidata.Schermata

''' <summary>
''' Each test drives the wizard form by clicking its buttons, then checks the screen shown, the
''' messages raised, the form's fields and the meter's registers.
''' </summary>
Public Class ConfigurationTests

    ''' <summary>From the menu: new configuration, then Next through every page to "completed".</summary>
    Private Sub NewConfiguration(w As Wizard, Optional ta As Decimal = 0)
        ' Starts at CONFIGURAZIONE_LETTURA, and each Next must land on the next listed page in
        ' order; a ta of 0 keeps the TA ratio the default file gave, 100.
        w.F.btnNuovaCfg.PerformClick()
        Assert.Equal(S.CONFIGURAZIONE_LETTURA, w.Screen)
        If ta <> 0 Then w.F.NumericUpDownTARatio.Value = ta
        For Each page In {S.TARATURE_UTENTE, S.CONFIGURAZIONE_USCITA_ANALOGICA, S.CONTABILIZZAZIONE_ENERGIA, S.INIZIALIZZAZIONE_CONTATORI, S.VISUALIZZAZIONE, S.CONFIGURAZIONE_MODBUS, S.CONFIGURAZIONE_COMPLETATA}
            w.F.btnAvanti.PerformClick()
            Assert.Equal(page, w.Screen)
        Next
    End Sub

    ''' <summary>From the menu: existing configuration, read from the meter.</summary>
    Private Sub ReadFromMeter(w As Wizard)
        ' Loading from the meter needs a connection, since offline mode disables this button.
        w.F.btnModCfg.PerformClick()
        w.F.btnLoadStrum.PerformClick()
        Assert.Equal(S.CONFIGURAZIONE_CARICATA, w.Screen)
    End Sub

    <Fact>
    Sub NewConfigurationStartsFromTheDefaultFile()
        Using w As New Wizard()
            w.Offline()
            w.F.btnNuovaCfg.PerformClick()
            ' TA ratio 100, power type index 1 and output type index 3 all come from
            ' default.s203tad, and no message means it loaded without error.
            Assert.Equal(100D, w.F.NumericUpDownTARatio.Value)
            Assert.Equal(1, w.F.cmbTipoAlimentazione.SelectedIndex)
            Assert.Equal(3, w.F.ComboBoxTipoUscita.SelectedIndex)
            Assert.Empty(w.Messages)
        End Using
    End Sub

    <Fact>
    Sub MissingDefaultFileIsReported()
        Using w As New Wizard()
            ' With the default file deleted, the next new configuration cannot load it, and that
            ' error is the first message.
            File.Delete(Path.Combine(Application.StartupPath, "default.s203tad"))
            w.Offline()
            w.F.btnNuovaCfg.PerformClick()
            Assert.Equal(R.ErrLoadFileDef, w.Messages(0))
        End Using
    End Sub

    <Fact>
    Sub NewConfigurationIsSentToTheMeter()
        Using w As New Wizard()
            w.Connect()
            NewConfiguration(w, 250)
            w.F.Btn_InviaCfg.PerformClick()
            Assert.Equal(R.SendOk, w.Messages.Last())
            ' Registers 17-18 hold the TA ratio as a float, high word first, so 250 typed on the
            ' form reads back as 250.0.
            Assert.Equal(250.0F, w.MeterFloat(17))
            Assert.Equal(1, w.Meter.Registers(26))
        End Using
    End Sub

    <Fact>
    Sub ConfigurationIsReadFromTheMeterAndSentBack()
        Using w As New Wizard()
            w.Connect()
            ReadFromMeter(w)
            Assert.Equal(R.ReadOk, w.Messages.Last())
            Assert.Equal(50D, w.F.NumericUpDownTARatio.Value)
            ' The TA ratio 50.0 is 4248h then 0000h; zeroing the high word makes it 0.0, so
            ' reading 50 after the send proves it was written again.
            w.Meter.Registers(17) = 0
            w.F.btnSendStrum.PerformClick()
            Assert.Equal(R.SendOk, w.Messages.Last())
            Assert.Equal(50.0F, w.MeterFloat(17))

            ' A voltage output of 0-5 V reads back as that type.
            w.Meter.Registers(920) = 0
            ' Register 920 at 0 replaces the current output (1, 4-20 mA); 30-31 become 0.0 and
            ' 32-33 become 40A0h then 0000h, the float 5.0, so the range reads 0-5.
            w.Meter.Registers(30) = 0
            w.Meter.Registers(32) = &H40A0
            w.F.btnIndietro.PerformClick()
            w.F.btnLoadStrum.PerformClick()
            Assert.Equal(1, w.F.ComboBoxTipoUscita.SelectedIndex)
            Assert.Equal(5D, w.F.numMaxOutput.Value)
        End Using
    End Sub

    <Fact>
    Sub SendToASilentMeterReportsSendErr()
        Using w As New Wizard()
            w.Connect()
            ReadFromMeter(w)
            ' A silent meter drops every frame, so no write is answered and the send ends in
            ' SendErr.
            w.Meter.Silent = True
            w.F.btnSendStrum.PerformClick()
            Assert.Equal(R.SendErr, w.Messages.Last())

            ' A meter that does not answer one write in the middle of the send.
            w.Meter.Silent = False
            ' Register 47 is the high word of the reactive ratio 1000.0; zeroed here, it still
            ' reads 0 after the send, so no value reached it.
            w.Meter.Registers(47) = 0
            w.Messages.Clear()
            Using line As New LossyLine(w.Meter.Port, 34)
                ' Pointing COM1 at the line's port routes every frame through LossyLine instead of
                ' straight to the meter.
                Environment.SetEnvironmentVariable("CONTROLLI_PORTS", "COM1=127.0.0.1:" & line.Port)
                w.F.btnSendStrum.PerformClick()
            End Using
            Assert.Equal({R.SendErr}, w.Messages)
            Assert.Equal(0, w.Meter.Registers(47))
        End Using
    End Sub

    <Fact>
    Sub CloneSendsTheConfigurationWithANewAddress()
        Using w As New Wizard()
            w.Connect()
            ReadFromMeter(w)
            w.F.btnSendMultipleStrum.PerformClick()
            Assert.Equal(S.CLONA_CONFIGURAZIONE, w.Screen)
            w.F.numAddrSendMult.Value = 5
            w.F.btn_sendClone.PerformClick()
            Assert.Equal(R.SendOk, w.Messages.Last())
            ' Register 24 holds the address in its high byte and the parity index in its low one,
            ' so shifting right by 8 gives the new address, 5.
            Assert.Equal(5, w.Meter.Registers(24) >> 8)
        End Using
    End Sub

    <Fact>
    Sub SavedFileScalesRatiosAndLoadsBack()
        Using w As New Wizard()
            w.Offline()
            NewConfiguration(w, 250)
            w.F.NumericUpDownEnergyRatio.Value = 1.23456D
            w.F.cmbTipoAlimentazione.SelectedIndex = 2
            w.FileName = Path.Combine(w.Folder, "saved.s203tad")
            w.F.btnSaveCfgFile.PerformClick()
            Dim lines = File.ReadAllLines(w.FileName)
            ' Ratios are saved as integers: TA 250 becomes 250000 (times 1000) and the energy
            ' ratio 1.23456 becomes 123456 (times 100000), keeping five decimals.
            Assert.Contains("TA RATIO=250000", lines)
            Assert.Contains("TV RATIO=1000", lines)
            Assert.Contains("ENERGY RATIO=123456", lines)
            ' A choice is saved as its item text and its index, separated by a comma.
            Assert.Contains("POWER TYPE=" & CStr(w.F.cmbTipoAlimentazione.Items(2)) & ",2", lines)

            ' After saving, a new configuration still starts from the default file's 100, not from
            ' the saved values.
            w.F.ButtonTornaMenuCfg.PerformClick()
            w.F.btnNuovaCfg.PerformClick()
            Assert.Equal(100D, w.F.NumericUpDownTARatio.Value)
            w.F.ButtonTornaMenuCfg.PerformClick()
            w.F.btnModCfg.PerformClick()
            w.F.btnLoadFile.PerformClick()
            Assert.Equal(S.CONFIGURAZIONE_CARICATA, w.Screen)
            Assert.Equal(250D, w.F.NumericUpDownTARatio.Value)
            Assert.Equal(2, w.F.cmbTipoAlimentazione.SelectedIndex)
            Assert.Equal(1.23456D, w.F.NumericUpDownEnergyRatio.Value)

            ' A choice index outside its list falls back to the first item.
            File.WriteAllLines(w.FileName, lines.Select(Function(l) If(l.StartsWith("POWER TYPE="), "POWER TYPE=x,9", l)))
            w.F.btnIndietro.PerformClick()
            w.F.btnLoadFile.PerformClick()
            Assert.Equal(0, w.F.cmbTipoAlimentazione.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Sub OfflineSendFindsTheMeterFirst()
        Using w As New Wizard()
            w.Connect()
            w.F.ButtonHome.PerformClick()
            w.F.btnOffline.PerformClick()
            Assert.False(w.F.btnLoadStrum.Enabled)
            w.F.btnModCfg.PerformClick()
            w.FileName = Path.Combine(Application.StartupPath, "default.s203tad")
            w.F.btnLoadFile.PerformClick()
            ' The default file's TA ratio, 100, replaces the meter's 50, so the send reaches the
            ' meter even though the wizard was offline.
            w.F.btnSendStrum.PerformClick()
            Assert.Equal(R.SendOk, w.Messages.Last())
            Assert.Equal(100.0F, w.MeterFloat(17))
        End Using
    End Sub

End Class
