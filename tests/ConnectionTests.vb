Imports EasyS203TAD
Imports R = EasyS203TAD.My.Resources.Resources
Imports S = EasyS203TAD.Procedura_guidata.Schermata

Public Class ConnectionTests

    <Fact>
    Sub AutomaticSearchFindsTheMeter()
        Using w As New Wizard()
            w.Connect()
            ' The meter is found on COM1 at address 1 and 38400 baud; the status then ends with
            ' the firmware code the meter keeps in register 900, 2650.
            Assert.StartsWith(R.ConnessoaS203TA & " : COM1 Addr : 1 Baud : 38400", w.Messages(0))
            Assert.Equal(R.StConnesso & "2650", w.F.txtStato.Text)
            Assert.True(w.F.btnTestCfg.Enabled And w.F.btnLoadStrum.Enabled And w.F.Btn_InviaCfg.Enabled)
            Assert.Contains("COMM", w.F.LabelBootCom.Text)
        End Using
    End Sub

    <Fact>
    Sub StopEndsTheSearchAsNotFound()
        Using w As New Wizard()
            ' A silent meter never answers, so only Stop can end the search, and its not-found
            ' message arrives later, hence the wait.
            w.Meter.Silent = True
            w.F.btnAvanti.PerformClick()
            w.F.btnRicercaAut.PerformClick()
            Assert.Equal(S.RICERCA_AUTOMATICA, w.Screen)
            w.F.btnStopRicAut.PerformClick()
            Assert.True(w.WaitFor(Function() w.Messages.Contains(R.NonTrovatoZ)))
            Assert.Equal(S.CONNESSIONE, w.Screen)
        End Using
    End Sub

    <Fact>
    Sub OldFirmwareIsReported()
        Using w As New Wizard(fwCode:=2500)
            w.Connect()
            ' With firmware 2500 instead of 2650, OldFirmware follows the connection message and
            ' the wizard can move neither on nor back.
            Assert.Equal(R.OldFirmware, w.Messages(1))
            Assert.False(w.F.btnAvanti.Enabled Or w.F.btnIndietro.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ManualSearchFindsTheMeterOnlyAtItsAddress()
        Using w As New Wizard()
            w.F.btnAvanti.PerformClick()
            w.F.btnRicercaMan.PerformClick()
            Assert.Equal(S.RICERCA_MANUALE, w.Screen)
            w.F.cmbModbusCom.SelectedIndex = w.F.cmbModbusCom.Items.IndexOf("COM1")
            ' The meter answers only its own address, 1, so frames to 7 get silence and the manual
            ' search ends as not found.
            w.F.numModbusAddr.Value = 7
            w.F.btnAvanti.PerformClick()
            Assert.True(w.WaitFor(Function() w.Messages.Contains(R.NonTrovatoZ)))
            Assert.Equal(S.CONNESSIONE, w.Screen)
            ' A device at that address with another machine ID is not the meter.
            w.Meter.Registers(0) = 1
            w.Messages.Clear()
            w.F.btnRicercaMan.PerformClick()
            w.F.numModbusAddr.Value = 1
            w.F.btnAvanti.PerformClick()
            Assert.True(w.WaitFor(Function() w.Messages.Contains(R.NonTrovatoZ)))
            Assert.Equal(S.CONNESSIONE, w.Screen)
            ' With the machine ID back at 20224, address 1 is accepted and the wizard reaches the
            ' configuration menu.
            w.Meter.Registers(0) = 20224
            w.F.btnRicercaMan.PerformClick()
            w.F.numModbusAddr.Value = 1
            w.F.btnAvanti.PerformClick()
            Assert.True(w.WaitFor(Function() w.Screen = S.MENU_CONFIGURAZIONE))
            Assert.Equal(R.StConnesso & "2650", w.F.txtStato.Text)
        End Using
    End Sub

End Class
