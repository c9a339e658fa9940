Imports EasyS203TAD

''' <summary>The rules of the wizard pages, on a new configuration made offline.</summary>
Public Class PageRuleTests

    ''' <summary>
    ''' Walks offline from the intro to the menu and starts a new configuration, so the pages are
    ''' tested with no meter; the caller must dispose the Wizard.
    ''' </summary>
    Private Function NewConfiguration() As Wizard
        Dim w As New Wizard()
        w.Offline()
        w.F.btnNuovaCfg.PerformClick()
        Return w
    End Function

    <Fact>
    Sub InputLimitsFollowTheRetransmittedQuantity()
        Using w = NewConfiguration()
            Dim f = w.F
            ' A new configuration starts with a TA ratio of 100 and a TV ratio of 1.
            Assert.Equal(100D, f.NumericUpDownTARatio.Value)
            Assert.Equal(1D, f.NumericUpDownTVRatio.Value)
            ' Each retransmitted quantity sets its own input limits and unit; index 1 allows up to
            ' 100000 in mA RMS.
            f.ComboBoxRitrasmissione.SelectedIndex = 1
            Assert.Equal(100000D, f.numMaxInput.Maximum)
            Assert.Equal("mA RMS", f.LabelUnitaMisuraIngressoMax.Text)
            f.ComboBoxRitrasmissione.SelectedIndex = 2
            Assert.Equal(180000D, f.numMaxInput.Maximum)
            Assert.Equal(-180000D, f.numMinInput.Minimum)
            ' With supply type 2 and phase index 1, the limit drops from 180000 to 60000, a third.
            f.cmbTipoAlimentazione.SelectedIndex = 2
            f.ComboBoxFaseRitrasmessa.SelectedIndex = 1
            Assert.Equal(60000D, f.numMaxInput.Maximum)
            ' Index 3 narrows the input to the range -1 through 1.
            f.ComboBoxRitrasmissione.SelectedIndex = 3
            Assert.Equal(-1D, f.numMinInput.Minimum)
            Assert.Equal(1D, f.numMaxInput.Maximum)
            f.ComboBoxRitrasmissione.SelectedIndex = 0
            Assert.Equal(600D, f.numMaxInput.Maximum)
            ' ComboBoxRogosky index 1 lifts the index-1 limit from 100000 to 2000000, twenty times
            ' higher.
            f.ComboBoxRogosky.SelectedIndex = 1
            f.ComboBoxRitrasmissione.SelectedIndex = 1
            Assert.Equal(2000000D, f.numMaxInput.Maximum)
            ' The output range follows the output type.
            f.ComboBoxTipoUscita.SelectedIndex = 3
            ' Output type 3 fixes the minimum at 4 and locks it; type 5 sets the maximum to 20 and
            ' frees the minimum.
            Assert.Equal(4D, f.numMinOutput.Value)
            Assert.False(f.numMinOutput.Enabled)
            f.ComboBoxTipoUscita.SelectedIndex = 5
            Assert.Equal(20D, f.numMaxOutput.Value)
            Assert.True(f.numMinOutput.Enabled)
        End Using
    End Sub

    <Fact>
    Sub PageSwitchesAndTotals()
        Using w = NewConfiguration()
            Dim f = w.F
            ' Supply type 2 disables the phase choice and forces index 0; type 0 moves it to 3,
            ' and type 1 enables it again.
            f.cmbTipoAlimentazione.SelectedIndex = 2
            Assert.False(f.ComboBoxFaseRitrasmessa.Enabled)
            Assert.Equal(0, f.ComboBoxFaseRitrasmessa.SelectedIndex)
            f.cmbTipoAlimentazione.SelectedIndex = 0
            Assert.Equal(3, f.ComboBoxFaseRitrasmessa.SelectedIndex)
            f.cmbTipoAlimentazione.SelectedIndex = 1
            Assert.True(f.ComboBoxFaseRitrasmessa.Enabled)

            f.NumericUpDownCutOffCurrent.Value = 100
            ' At the default ratios, a cut-off of 100 is expected to show as 2000.
            Assert.Equal("2000", f.TextBoxCutoffCurrent.Text)

            f.ComboBoxReinitContatore.SelectedIndex = 1
            Assert.True(f.DratefenGroupBoxInitContatori.Enabled)
            f.ComboBoxTipoInizializzazione.SelectedIndex = 1
            f.NumericUpDownInitContatore_Pos_Tot_A.Value = 120
            f.NumericUpDownInitContatore_Neg_A.Value = 20
            ' Total A is positive minus negative: 120 - 20 = 100.
            Assert.Equal("100", f.LabelValore_Tot_A.Text)
            f.ComboBoxReinitContatore.SelectedIndex = 0
            Assert.False(f.DratefenGroupBoxInitContatori.Enabled)
            ' Turning reinitialisation off disables the group and zeroes its counters.
            Assert.Equal(0D, f.NumericUpDownInitContatore_Pos_Tot_A.Value)

            f.ComboBoxEnableOutput.SelectedIndex = 0
            ' The energy ratio is 0 while the output is off and 1 once it is on.
            Assert.Equal(0D, f.NumericUpDownDigitalOutputEnergyRatio.Value)
            f.ComboBoxEnableOutput.SelectedIndex = 1
            Assert.Equal(1D, f.NumericUpDownDigitalOutputEnergyRatio.Value)

            f.cmbMBon.SelectedIndex = 0
            Assert.False(f.DratefenGroupBoxProtocol.Enabled)
            f.cmbMBon.SelectedIndex = 1
            Assert.True(f.DratefenGroupBoxProtocol.Enabled)
        End Using
    End Sub

End Class
