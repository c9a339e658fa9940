Imports EasyS203TAD
Imports R = EasyS203TAD.My.Resources.Resources
Imports S = EasyS203TAD.Procedura_guidata.Schermata

Public Class TestScreenTests

    ''' <summary>
    ''' Connects, opens the test page and waits for pBarReading to reach 100, the point these tests
    ''' treat as a finished reading; failures list the dialog messages.
    ''' </summary>
    Private Sub StartTest(w As Wizard)
        w.Connect()
        w.F.btnTestCfg.PerformClick()
        Assert.Equal(S.TEST_CFG, w.Screen)
        Assert.True(w.WaitFor(Function() w.F.pBarReading.Value = 100), String.Join("|", w.Messages))
    End Sub

    <Fact>
    Sub ATickShowsTheReadings()
        Using w As New Wizard()
            StartTest(w)
            Dim f = w.F
            ' MeterFloat joins registers 134 and 135, high word first, so the shown volts must
            ' match the meter's float at one decimal.
            Assert.Equal(String.Format("{0:0.0} V", w.MeterFloat(134)), f.txtVRMSA.Text)
            Assert.Equal(String.Format("{0:0.0} A", w.MeterFloat(957)), f.txtIRMSA.Text)
            Assert.EndsWith(" W", f.txtWA.Text)
            Assert.EndsWith(" VAR", f.txtVARA.Text)
            Assert.EndsWith(" VA", f.txtVAA.Text)
            Assert.Equal("50.0 Hz", f.txtFREQA.Text)
            Assert.Equal("0.900", f.txtCOSFIA.Text)
            Assert.Equal(String.Format("{0:0.0} KWh", w.MeterFloat(941)), f.txtENERGIAposA.Text)
            Assert.EndsWith(" mA", f.TextBoxComplessivo.Text)
            ' The LED is compared with led_spento by its top-left pixel.
            Assert.Equal(R.led_spento.GetPixel(0, 0), CType(f.picLedErroreFaseA.BackgroundImage, Bitmap).GetPixel(0, 0))
            Assert.True(f.DratefenGroupBoxTestCfgFaseB.Visible)
        End Using
    End Sub

    <Fact>
    Sub ResetEnergiesReachesTheMeter()
        Using w As New Wizard()
            StartTest(w)
            ' A non-zero value in register 38 shows whether the reset reached the meter.
            w.Meter.Registers(38) = 7
            w.F.btnAzzeraEnergia.PerformClick()
            ' Waits for the wizard to write 45082 to register 130.
            Assert.True(w.WaitFor(Function() w.Meter.Registers(130) = 45082))
            Assert.Equal(0, w.Meter.Registers(38))
            Assert.True(w.WaitFor(Function() w.F.txtENERGIAposA.Text = "0.0 KWh"))
        End Using
    End Sub

    <Fact>
    Sub AMeterThatStopsAnsweringSendsTheWizardBackToTheIntro()
        Using w As New Wizard()
            StartTest(w)
            ' Silent stops the meter from answering; the wizard is expected to warn, go back to
            ' the intro and stop TimerTestCFG.
            w.Meter.Silent = True
            Assert.True(w.WaitFor(Function() w.Screen = S.INTRO))
            Assert.Equal(R.PortaSerialeNonConnessa, w.Messages.Last())
            Assert.False(w.F.TimerTestCFG.Enabled)
        End Using
    End Sub

End Class
