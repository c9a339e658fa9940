Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.ComboBoxFondoscalaRogowski)
        Me.TabPage2.Controls.Add(Me.LabelFondoscalaRogowski)
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.NumericUpDownDemandTime)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBoxS203TAD)
        Me.TabPage2.Controls.Add(Me.ComboBoxRogosky)
        Me.TabPage2.Controls.Add(Me.cmbTipoAlimentazione)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label122)
        Me.TabPage2.Controls.Add(Me.Label128)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.ComboBoxPresenzaTV)
        Me.TabPage2.Controls.Add(Me.Label129)
        Me.TabPage2.Controls.Add(Me.NumericUpDownTVRatio)
        Me.TabPage2.Controls.Add(Me.LabelCoefficenteTV)
        Me.TabPage2.Controls.Add(Me.cmbFrequenzaRete)
        Me.TabPage2.Controls.Add(Me.Label114)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.ComboBoxFrequenzaRete)
        Me.TabPage2.Controls.Add(Me.Label130)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ComboBoxFondoscalaRogowski
        '
        Me.ComboBoxFondoscalaRogowski.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFondoscalaRogowski.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFondoscalaRogowski, "ComboBoxFondoscalaRogowski")
        Me.ComboBoxFondoscalaRogowski.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFondoscalaRogowski.FormattingEnabled = True
        Me.ComboBoxFondoscalaRogowski.Items.AddRange(New Object() {resources.GetString("ComboBoxFondoscalaRogowski.Items"), resources.GetString("ComboBoxFondoscalaRogowski.Items1"), resources.GetString("ComboBoxFondoscalaRogowski.Items2")})
        Me.ComboBoxFondoscalaRogowski.Name = "ComboBoxFondoscalaRogowski"
        '
        'LabelFondoscalaRogowski
        '
        resources.ApplyResources(Me.LabelFondoscalaRogowski, "LabelFondoscalaRogowski")
        Me.LabelFondoscalaRogowski.ForeColor = System.Drawing.Color.White
        Me.LabelFondoscalaRogowski.Name = "LabelFondoscalaRogowski"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'NumericUpDownDemandTime
        '
        Me.NumericUpDownDemandTime.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDemandTime, "NumericUpDownDemandTime")
        Me.NumericUpDownDemandTime.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDemandTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDownDemandTime.Name = "NumericUpDownDemandTime"
        Me.NumericUpDownDemandTime.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'DratefenGroupBoxS203TAD
        '
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.LabelCoefficenteTA)
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.NumericUpDownTARatio)
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.lblTA_corrente)
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.Label41)
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.Label56)
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.Label9)
        Me.DratefenGroupBoxS203TAD.Controls.Add(Me.ComboBoxPresenzaTA)
        Me.DratefenGroupBoxS203TAD.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxS203TAD, "DratefenGroupBoxS203TAD")
        Me.DratefenGroupBoxS203TAD.Name = "DratefenGroupBoxS203TAD"
        Me.DratefenGroupBoxS203TAD.TabStop = False
        '
        'LabelCoefficenteTA
        '
        resources.ApplyResources(Me.LabelCoefficenteTA, "LabelCoefficenteTA")
        Me.LabelCoefficenteTA.ForeColor = System.Drawing.Color.White
        Me.LabelCoefficenteTA.Name = "LabelCoefficenteTA"
        '
        'NumericUpDownTARatio
        '
        Me.NumericUpDownTARatio.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTARatio.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownTARatio, "NumericUpDownTARatio")
        Me.NumericUpDownTARatio.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTARatio.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTARatio.Name = "NumericUpDownTARatio"
        Me.NumericUpDownTARatio.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblTA_corrente
        '
        resources.ApplyResources(Me.lblTA_corrente, "lblTA_corrente")
        Me.lblTA_corrente.ForeColor = System.Drawing.Color.White
        Me.lblTA_corrente.Name = "lblTA_corrente"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Name = "Label41"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'ComboBoxPresenzaTA
        '
        Me.ComboBoxPresenzaTA.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxPresenzaTA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPresenzaTA, "ComboBoxPresenzaTA")
        Me.ComboBoxPresenzaTA.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxPresenzaTA.FormattingEnabled = True
        Me.ComboBoxPresenzaTA.Items.AddRange(New Object() {resources.GetString("ComboBoxPresenzaTA.Items"), resources.GetString("ComboBoxPresenzaTA.Items1")})
        Me.ComboBoxPresenzaTA.Name = "ComboBoxPresenzaTA"
        '
        'ComboBoxRogosky
        '
        Me.ComboBoxRogosky.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxRogosky.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxRogosky, "ComboBoxRogosky")
        Me.ComboBoxRogosky.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxRogosky.FormattingEnabled = True
        Me.ComboBoxRogosky.Items.AddRange(New Object() {resources.GetString("ComboBoxRogosky.Items"), resources.GetString("ComboBoxRogosky.Items1")})
        Me.ComboBoxRogosky.Name = "ComboBoxRogosky"
        '
        'cmbTipoAlimentazione
        '
        Me.cmbTipoAlimentazione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbTipoAlimentazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbTipoAlimentazione, "cmbTipoAlimentazione")
        Me.cmbTipoAlimentazione.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoAlimentazione.FormattingEnabled = True
        Me.cmbTipoAlimentazione.Items.AddRange(New Object() {resources.GetString("cmbTipoAlimentazione.Items"), resources.GetString("cmbTipoAlimentazione.Items1"), resources.GetString("cmbTipoAlimentazione.Items2")})
        Me.cmbTipoAlimentazione.Name = "cmbTipoAlimentazione"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Name = "Label122"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Name = "Label128"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        '
        'ComboBoxPresenzaTV
        '
        Me.ComboBoxPresenzaTV.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxPresenzaTV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPresenzaTV, "ComboBoxPresenzaTV")
        Me.ComboBoxPresenzaTV.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxPresenzaTV.FormattingEnabled = True
        Me.ComboBoxPresenzaTV.Items.AddRange(New Object() {resources.GetString("ComboBoxPresenzaTV.Items"), resources.GetString("ComboBoxPresenzaTV.Items1")})
        Me.ComboBoxPresenzaTV.Name = "ComboBoxPresenzaTV"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Name = "Label129"
        '
        'NumericUpDownTVRatio
        '
        Me.NumericUpDownTVRatio.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTVRatio.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownTVRatio, "NumericUpDownTVRatio")
        Me.NumericUpDownTVRatio.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTVRatio.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTVRatio.Name = "NumericUpDownTVRatio"
        Me.NumericUpDownTVRatio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelCoefficenteTV
        '
        resources.ApplyResources(Me.LabelCoefficenteTV, "LabelCoefficenteTV")
        Me.LabelCoefficenteTV.ForeColor = System.Drawing.Color.White
        Me.LabelCoefficenteTV.Name = "LabelCoefficenteTV"
        '
        'cmbFrequenzaRete
        '
        Me.cmbFrequenzaRete.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbFrequenzaRete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFrequenzaRete, "cmbFrequenzaRete")
        Me.cmbFrequenzaRete.ForeColor = System.Drawing.Color.Black
        Me.cmbFrequenzaRete.FormattingEnabled = True
        Me.cmbFrequenzaRete.Items.AddRange(New Object() {resources.GetString("cmbFrequenzaRete.Items"), resources.GetString("cmbFrequenzaRete.Items1")})
        Me.cmbFrequenzaRete.Name = "cmbFrequenzaRete"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'ComboBoxFrequenzaRete
        '
        Me.ComboBoxFrequenzaRete.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFrequenzaRete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFrequenzaRete, "ComboBoxFrequenzaRete")
        Me.ComboBoxFrequenzaRete.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFrequenzaRete.FormattingEnabled = True
        Me.ComboBoxFrequenzaRete.Items.AddRange(New Object() {resources.GetString("ComboBoxFrequenzaRete.Items"), resources.GetString("ComboBoxFrequenzaRete.Items1")})
        Me.ComboBoxFrequenzaRete.Name = "ComboBoxFrequenzaRete"
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Name = "Label130"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.DratefenGroupBox2)
        Me.TabPage3.Controls.Add(Me.ComboBoxTipoUscita)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.ComboBoxFaseRitrasmessa)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.ComboBoxRitrasmissione)
        Me.TabPage3.Controls.Add(Me.Label147)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'DratefenGroupBox2
        '
        Me.DratefenGroupBox2.Controls.Add(Me.DratefenGroupBox5)
        Me.DratefenGroupBox2.Controls.Add(Me.DratefenGroupBox3)
        Me.DratefenGroupBox2.Controls.Add(Me.Label69)
        Me.DratefenGroupBox2.Controls.Add(Me.Label70)
        Me.DratefenGroupBox2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox2, "DratefenGroupBox2")
        Me.DratefenGroupBox2.Name = "DratefenGroupBox2"
        Me.DratefenGroupBox2.TabStop = False
        '
        'DratefenGroupBox5
        '
        Me.DratefenGroupBox5.Controls.Add(Me.Label54)
        Me.DratefenGroupBox5.Controls.Add(Me.LabelUnitaMisuraUscitaMax)
        Me.DratefenGroupBox5.Controls.Add(Me.Label57)
        Me.DratefenGroupBox5.Controls.Add(Me.Label11)
        Me.DratefenGroupBox5.Controls.Add(Me.Label12)
        Me.DratefenGroupBox5.Controls.Add(Me.numMaxInput)
        Me.DratefenGroupBox5.Controls.Add(Me.LabelUnitaMisuraIngressoMax)
        Me.DratefenGroupBox5.Controls.Add(Me.numMaxOutput)
        Me.DratefenGroupBox5.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox5, "DratefenGroupBox5")
        Me.DratefenGroupBox5.Name = "DratefenGroupBox5"
        Me.DratefenGroupBox5.TabStop = False
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'LabelUnitaMisuraUscitaMax
        '
        resources.ApplyResources(Me.LabelUnitaMisuraUscitaMax, "LabelUnitaMisuraUscitaMax")
        Me.LabelUnitaMisuraUscitaMax.ForeColor = System.Drawing.Color.White
        Me.LabelUnitaMisuraUscitaMax.Name = "LabelUnitaMisuraUscitaMax"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        Me.Label11.Tag = ""
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'numMaxInput
        '
        Me.numMaxInput.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numMaxInput.DecimalPlaces = 2
        resources.ApplyResources(Me.numMaxInput, "numMaxInput")
        Me.numMaxInput.ForeColor = System.Drawing.Color.Black
        Me.numMaxInput.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.numMaxInput.Minimum = New Decimal(New Integer() {1410065408, 2, 0, Integer.MinValue})
        Me.numMaxInput.Name = "numMaxInput"
        '
        'LabelUnitaMisuraIngressoMax
        '
        resources.ApplyResources(Me.LabelUnitaMisuraIngressoMax, "LabelUnitaMisuraIngressoMax")
        Me.LabelUnitaMisuraIngressoMax.ForeColor = System.Drawing.Color.White
        Me.LabelUnitaMisuraIngressoMax.Name = "LabelUnitaMisuraIngressoMax"
        '
        'numMaxOutput
        '
        Me.numMaxOutput.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numMaxOutput.DecimalPlaces = 2
        resources.ApplyResources(Me.numMaxOutput, "numMaxOutput")
        Me.numMaxOutput.ForeColor = System.Drawing.Color.Black
        Me.numMaxOutput.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.numMaxOutput.Name = "numMaxOutput"
        '
        'DratefenGroupBox3
        '
        Me.DratefenGroupBox3.Controls.Add(Me.Label47)
        Me.DratefenGroupBox3.Controls.Add(Me.Label85)
        Me.DratefenGroupBox3.Controls.Add(Me.Label48)
        Me.DratefenGroupBox3.Controls.Add(Me.Label87)
        Me.DratefenGroupBox3.Controls.Add(Me.numMinInput)
        Me.DratefenGroupBox3.Controls.Add(Me.numMinOutput)
        Me.DratefenGroupBox3.Controls.Add(Me.LabelUnitaMisuraIngressoMin)
        Me.DratefenGroupBox3.Controls.Add(Me.LabelUnitaMisuraUscitaMin)
        Me.DratefenGroupBox3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox3, "DratefenGroupBox3")
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.TabStop = False
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        '
        'numMinInput
        '
        Me.numMinInput.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numMinInput.DecimalPlaces = 2
        resources.ApplyResources(Me.numMinInput, "numMinInput")
        Me.numMinInput.ForeColor = System.Drawing.Color.Black
        Me.numMinInput.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.numMinInput.Minimum = New Decimal(New Integer() {1410065408, 2, 0, Integer.MinValue})
        Me.numMinInput.Name = "numMinInput"
        '
        'numMinOutput
        '
        Me.numMinOutput.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numMinOutput.DecimalPlaces = 2
        resources.ApplyResources(Me.numMinOutput, "numMinOutput")
        Me.numMinOutput.ForeColor = System.Drawing.Color.Black
        Me.numMinOutput.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.numMinOutput.Name = "numMinOutput"
        '
        'LabelUnitaMisuraIngressoMin
        '
        resources.ApplyResources(Me.LabelUnitaMisuraIngressoMin, "LabelUnitaMisuraIngressoMin")
        Me.LabelUnitaMisuraIngressoMin.ForeColor = System.Drawing.Color.White
        Me.LabelUnitaMisuraIngressoMin.Name = "LabelUnitaMisuraIngressoMin"
        '
        'LabelUnitaMisuraUscitaMin
        '
        resources.ApplyResources(Me.LabelUnitaMisuraUscitaMin, "LabelUnitaMisuraUscitaMin")
        Me.LabelUnitaMisuraUscitaMin.ForeColor = System.Drawing.Color.White
        Me.LabelUnitaMisuraUscitaMin.Name = "LabelUnitaMisuraUscitaMin"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        '
        'ComboBoxTipoUscita
        '
        Me.ComboBoxTipoUscita.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoUscita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoUscita, "ComboBoxTipoUscita")
        Me.ComboBoxTipoUscita.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoUscita.FormattingEnabled = True
        Me.ComboBoxTipoUscita.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoUscita.Items"), resources.GetString("ComboBoxTipoUscita.Items1"), resources.GetString("ComboBoxTipoUscita.Items2"), resources.GetString("ComboBoxTipoUscita.Items3"), resources.GetString("ComboBoxTipoUscita.Items4"), resources.GetString("ComboBoxTipoUscita.Items5")})
        Me.ComboBoxTipoUscita.Name = "ComboBoxTipoUscita"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'ComboBoxFaseRitrasmessa
        '
        Me.ComboBoxFaseRitrasmessa.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFaseRitrasmessa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFaseRitrasmessa, "ComboBoxFaseRitrasmessa")
        Me.ComboBoxFaseRitrasmessa.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFaseRitrasmessa.FormattingEnabled = True
        Me.ComboBoxFaseRitrasmessa.Items.AddRange(New Object() {resources.GetString("ComboBoxFaseRitrasmessa.Items"), resources.GetString("ComboBoxFaseRitrasmessa.Items1"), resources.GetString("ComboBoxFaseRitrasmessa.Items2"), resources.GetString("ComboBoxFaseRitrasmessa.Items3")})
        Me.ComboBoxFaseRitrasmessa.Name = "ComboBoxFaseRitrasmessa"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'ComboBoxRitrasmissione
        '
        Me.ComboBoxRitrasmissione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxRitrasmissione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxRitrasmissione, "ComboBoxRitrasmissione")
        Me.ComboBoxRitrasmissione.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxRitrasmissione.FormattingEnabled = True
        Me.ComboBoxRitrasmissione.Items.AddRange(New Object() {resources.GetString("ComboBoxRitrasmissione.Items"), resources.GetString("ComboBoxRitrasmissione.Items1"), resources.GetString("ComboBoxRitrasmissione.Items2"), resources.GetString("ComboBoxRitrasmissione.Items3")})
        Me.ComboBoxRitrasmissione.Name = "ComboBoxRitrasmissione"
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.Label86)
        Me.TabPage4.Controls.Add(Me.TextBoxCutoffCurrent)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.NumericUpDownEnergyReactiveRatio)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.ComboBoxLogicaOutput)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label143)
        Me.TabPage4.Controls.Add(Me.Label142)
        Me.TabPage4.Controls.Add(Me.NumericUpDownCutOffCurrent)
        Me.TabPage4.Controls.Add(Me.ComboBoxFaseInDigOut)
        Me.TabPage4.Controls.Add(Me.LabelContatoreInDigOut)
        Me.TabPage4.Controls.Add(Me.ComboBoxContatoreInDigOut)
        Me.TabPage4.Controls.Add(Me.LabelDigOut2)
        Me.TabPage4.Controls.Add(Me.LabelDigOut1)
        Me.TabPage4.Controls.Add(Me.NumericUpDownDigitalOutputEnergyRatio)
        Me.TabPage4.Controls.Add(Me.ComboBoxEnableOutput)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.NumericUpDownEnergyRatio)
        Me.TabPage4.Controls.Add(Me.Label98)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        '
        'TextBoxCutoffCurrent
        '
        resources.ApplyResources(Me.TextBoxCutoffCurrent, "TextBoxCutoffCurrent")
        Me.TextBoxCutoffCurrent.Name = "TextBoxCutoffCurrent"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'NumericUpDownEnergyReactiveRatio
        '
        Me.NumericUpDownEnergyReactiveRatio.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownEnergyReactiveRatio.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownEnergyReactiveRatio, "NumericUpDownEnergyReactiveRatio")
        Me.NumericUpDownEnergyReactiveRatio.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownEnergyReactiveRatio.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDownEnergyReactiveRatio.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDownEnergyReactiveRatio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownEnergyReactiveRatio.Name = "NumericUpDownEnergyReactiveRatio"
        Me.NumericUpDownEnergyReactiveRatio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'ComboBoxLogicaOutput
        '
        Me.ComboBoxLogicaOutput.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxLogicaOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxLogicaOutput, "ComboBoxLogicaOutput")
        Me.ComboBoxLogicaOutput.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxLogicaOutput.FormattingEnabled = True
        Me.ComboBoxLogicaOutput.Items.AddRange(New Object() {resources.GetString("ComboBoxLogicaOutput.Items"), resources.GetString("ComboBoxLogicaOutput.Items1")})
        Me.ComboBoxLogicaOutput.Name = "ComboBoxLogicaOutput"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Name = "Label143"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        '
        'NumericUpDownCutOffCurrent
        '
        Me.NumericUpDownCutOffCurrent.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownCutOffCurrent, "NumericUpDownCutOffCurrent")
        Me.NumericUpDownCutOffCurrent.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownCutOffCurrent.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownCutOffCurrent.Name = "NumericUpDownCutOffCurrent"
        Me.NumericUpDownCutOffCurrent.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'ComboBoxFaseInDigOut
        '
        Me.ComboBoxFaseInDigOut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFaseInDigOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFaseInDigOut, "ComboBoxFaseInDigOut")
        Me.ComboBoxFaseInDigOut.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFaseInDigOut.FormattingEnabled = True
        Me.ComboBoxFaseInDigOut.Items.AddRange(New Object() {resources.GetString("ComboBoxFaseInDigOut.Items"), resources.GetString("ComboBoxFaseInDigOut.Items1"), resources.GetString("ComboBoxFaseInDigOut.Items2"), resources.GetString("ComboBoxFaseInDigOut.Items3"), resources.GetString("ComboBoxFaseInDigOut.Items4"), resources.GetString("ComboBoxFaseInDigOut.Items5"), resources.GetString("ComboBoxFaseInDigOut.Items6"), resources.GetString("ComboBoxFaseInDigOut.Items7")})
        Me.ComboBoxFaseInDigOut.Name = "ComboBoxFaseInDigOut"
        '
        'LabelContatoreInDigOut
        '
        resources.ApplyResources(Me.LabelContatoreInDigOut, "LabelContatoreInDigOut")
        Me.LabelContatoreInDigOut.ForeColor = System.Drawing.Color.White
        Me.LabelContatoreInDigOut.Name = "LabelContatoreInDigOut"
        '
        'ComboBoxContatoreInDigOut
        '
        Me.ComboBoxContatoreInDigOut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxContatoreInDigOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxContatoreInDigOut, "ComboBoxContatoreInDigOut")
        Me.ComboBoxContatoreInDigOut.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxContatoreInDigOut.FormattingEnabled = True
        Me.ComboBoxContatoreInDigOut.Items.AddRange(New Object() {resources.GetString("ComboBoxContatoreInDigOut.Items"), resources.GetString("ComboBoxContatoreInDigOut.Items1"), resources.GetString("ComboBoxContatoreInDigOut.Items2"), resources.GetString("ComboBoxContatoreInDigOut.Items3"), resources.GetString("ComboBoxContatoreInDigOut.Items4"), resources.GetString("ComboBoxContatoreInDigOut.Items5"), resources.GetString("ComboBoxContatoreInDigOut.Items6"), resources.GetString("ComboBoxContatoreInDigOut.Items7"), resources.GetString("ComboBoxContatoreInDigOut.Items8"), resources.GetString("ComboBoxContatoreInDigOut.Items9"), resources.GetString("ComboBoxContatoreInDigOut.Items10"), resources.GetString("ComboBoxContatoreInDigOut.Items11"), resources.GetString("ComboBoxContatoreInDigOut.Items12"), resources.GetString("ComboBoxContatoreInDigOut.Items13"), resources.GetString("ComboBoxContatoreInDigOut.Items14"), resources.GetString("ComboBoxContatoreInDigOut.Items15")})
        Me.ComboBoxContatoreInDigOut.Name = "ComboBoxContatoreInDigOut"
        '
        'LabelDigOut2
        '
        resources.ApplyResources(Me.LabelDigOut2, "LabelDigOut2")
        Me.LabelDigOut2.ForeColor = System.Drawing.Color.White
        Me.LabelDigOut2.Name = "LabelDigOut2"
        '
        'LabelDigOut1
        '
        resources.ApplyResources(Me.LabelDigOut1, "LabelDigOut1")
        Me.LabelDigOut1.ForeColor = System.Drawing.Color.White
        Me.LabelDigOut1.Name = "LabelDigOut1"
        '
        'NumericUpDownDigitalOutputEnergyRatio
        '
        Me.NumericUpDownDigitalOutputEnergyRatio.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDigitalOutputEnergyRatio, "NumericUpDownDigitalOutputEnergyRatio")
        Me.NumericUpDownDigitalOutputEnergyRatio.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDigitalOutputEnergyRatio.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.NumericUpDownDigitalOutputEnergyRatio.Name = "NumericUpDownDigitalOutputEnergyRatio"
        '
        'ComboBoxEnableOutput
        '
        Me.ComboBoxEnableOutput.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxEnableOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxEnableOutput, "ComboBoxEnableOutput")
        Me.ComboBoxEnableOutput.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxEnableOutput.FormattingEnabled = True
        Me.ComboBoxEnableOutput.Items.AddRange(New Object() {resources.GetString("ComboBoxEnableOutput.Items"), resources.GetString("ComboBoxEnableOutput.Items1")})
        Me.ComboBoxEnableOutput.Name = "ComboBoxEnableOutput"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        '
        'NumericUpDownEnergyRatio
        '
        Me.NumericUpDownEnergyRatio.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownEnergyRatio.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownEnergyRatio, "NumericUpDownEnergyRatio")
        Me.NumericUpDownEnergyRatio.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownEnergyRatio.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDownEnergyRatio.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDownEnergyRatio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownEnergyRatio.Name = "NumericUpDownEnergyRatio"
        Me.NumericUpDownEnergyRatio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'pBar1
        '
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label322)
        Me.TabPage27.Controls.Add(Me.btnBootLoader)
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label322
        '
        resources.ApplyResources(Me.Label322, "Label322")
        Me.Label322.BackColor = System.Drawing.Color.Transparent
        Me.Label322.ForeColor = System.Drawing.Color.White
        Me.Label322.Name = "Label322"
        '
        'btnBootLoader
        '
        Me.btnBootLoader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnBootLoader.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnBootLoader, "btnBootLoader")
        Me.btnBootLoader.Name = "btnBootLoader"
        Me.btnBootLoader.UseVisualStyleBackColor = False
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'btnTestCfg
        '
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        '
        'btnModCfg
        '
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage28
        '
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label168)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.btnSendMultipleStrum)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'btnSendMultipleStrum
        '
        Me.btnSendMultipleStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendMultipleStrum, "btnSendMultipleStrum")
        Me.btnSendMultipleStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendMultipleStrum.Image = My.Resources.Resources.invia_a_z_multipli_trasp
        Me.btnSendMultipleStrum.Name = "btnSendMultipleStrum"
        Me.btnSendMultipleStrum.UseVisualStyleBackColor = False
        '
        'pBar3
        '
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.Label63)
        Me.TabPage33.Controls.Add(Me.Label64)
        Me.TabPage33.Controls.Add(Me.Label53)
        Me.TabPage33.Controls.Add(Me.LabelTipoConnessione)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBoxTestCfgTrifase)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBoxTestCfgFaseC)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBoxTestCfgFaseB)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBoxTestCfgFaseA)
        Me.TabPage33.Controls.Add(Me.btnAzzeraEnergia)
        Me.TabPage33.Controls.Add(Me.picFlagFasiBeCinvertite)
        Me.TabPage33.Controls.Add(Me.LabelFaseInvertita)
        Me.TabPage33.Controls.Add(Me.Label83)
        Me.TabPage33.Controls.Add(Me.Label82)
        Me.TabPage33.Controls.Add(Me.TextBoxComplessivo2)
        Me.TabPage33.Controls.Add(Me.TextBoxComplessivo)
        Me.TabPage33.Controls.Add(Me.Label73)
        Me.TabPage33.Controls.Add(Me.Label60)
        Me.TabPage33.Controls.Add(Me.Label55)
        Me.TabPage33.Controls.Add(Me.Label78)
        Me.TabPage33.Controls.Add(Me.Label79)
        Me.TabPage33.Controls.Add(Me.Label76)
        Me.TabPage33.Controls.Add(Me.Label77)
        Me.TabPage33.Controls.Add(Me.Label2)
        Me.TabPage33.Controls.Add(Me.Label75)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'LabelTipoConnessione
        '
        resources.ApplyResources(Me.LabelTipoConnessione, "LabelTipoConnessione")
        Me.LabelTipoConnessione.BackColor = System.Drawing.Color.Transparent
        Me.LabelTipoConnessione.ForeColor = System.Drawing.Color.White
        Me.LabelTipoConnessione.Name = "LabelTipoConnessione"
        '
        'DratefenGroupBoxTestCfgTrifase
        '
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtENERGIAposTOT_REACT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtENERGIAnegTOT_REACT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtENERGIAnegTOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtVRMSTOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtIRMSTOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtWTOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtVARTOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtVATOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtCOSFITOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtENERGIAposTOT)
        Me.DratefenGroupBoxTestCfgTrifase.Controls.Add(Me.txtFREQTOT)
        resources.ApplyResources(Me.DratefenGroupBoxTestCfgTrifase, "DratefenGroupBoxTestCfgTrifase")
        Me.DratefenGroupBoxTestCfgTrifase.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxTestCfgTrifase.Name = "DratefenGroupBoxTestCfgTrifase"
        Me.DratefenGroupBoxTestCfgTrifase.TabStop = False
        '
        'txtENERGIAposTOT_REACT
        '
        resources.ApplyResources(Me.txtENERGIAposTOT_REACT, "txtENERGIAposTOT_REACT")
        Me.txtENERGIAposTOT_REACT.Name = "txtENERGIAposTOT_REACT"
        '
        'txtENERGIAnegTOT_REACT
        '
        resources.ApplyResources(Me.txtENERGIAnegTOT_REACT, "txtENERGIAnegTOT_REACT")
        Me.txtENERGIAnegTOT_REACT.Name = "txtENERGIAnegTOT_REACT"
        '
        'txtENERGIAnegTOT
        '
        resources.ApplyResources(Me.txtENERGIAnegTOT, "txtENERGIAnegTOT")
        Me.txtENERGIAnegTOT.Name = "txtENERGIAnegTOT"
        '
        'txtVRMSTOT
        '
        resources.ApplyResources(Me.txtVRMSTOT, "txtVRMSTOT")
        Me.txtVRMSTOT.Name = "txtVRMSTOT"
        '
        'txtIRMSTOT
        '
        resources.ApplyResources(Me.txtIRMSTOT, "txtIRMSTOT")
        Me.txtIRMSTOT.Name = "txtIRMSTOT"
        '
        'txtWTOT
        '
        resources.ApplyResources(Me.txtWTOT, "txtWTOT")
        Me.txtWTOT.Name = "txtWTOT"
        '
        'txtVARTOT
        '
        resources.ApplyResources(Me.txtVARTOT, "txtVARTOT")
        Me.txtVARTOT.Name = "txtVARTOT"
        '
        'txtVATOT
        '
        resources.ApplyResources(Me.txtVATOT, "txtVATOT")
        Me.txtVATOT.Name = "txtVATOT"
        '
        'txtCOSFITOT
        '
        resources.ApplyResources(Me.txtCOSFITOT, "txtCOSFITOT")
        Me.txtCOSFITOT.Name = "txtCOSFITOT"
        '
        'txtENERGIAposTOT
        '
        resources.ApplyResources(Me.txtENERGIAposTOT, "txtENERGIAposTOT")
        Me.txtENERGIAposTOT.Name = "txtENERGIAposTOT"
        '
        'txtFREQTOT
        '
        resources.ApplyResources(Me.txtFREQTOT, "txtFREQTOT")
        Me.txtFREQTOT.Name = "txtFREQTOT"
        '
        'DratefenGroupBoxTestCfgFaseC
        '
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtENERGIAposC_REACT)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtENERGIAnegC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtENERGIAnegC_REACT)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtVRMSC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtIRMSC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtWC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtVARC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtVAC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.picLedErroreFaseC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtCOSFIC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtENERGIAposC)
        Me.DratefenGroupBoxTestCfgFaseC.Controls.Add(Me.txtFREQC)
        resources.ApplyResources(Me.DratefenGroupBoxTestCfgFaseC, "DratefenGroupBoxTestCfgFaseC")
        Me.DratefenGroupBoxTestCfgFaseC.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxTestCfgFaseC.Name = "DratefenGroupBoxTestCfgFaseC"
        Me.DratefenGroupBoxTestCfgFaseC.TabStop = False
        '
        'txtENERGIAposC_REACT
        '
        resources.ApplyResources(Me.txtENERGIAposC_REACT, "txtENERGIAposC_REACT")
        Me.txtENERGIAposC_REACT.Name = "txtENERGIAposC_REACT"
        '
        'txtENERGIAnegC
        '
        resources.ApplyResources(Me.txtENERGIAnegC, "txtENERGIAnegC")
        Me.txtENERGIAnegC.Name = "txtENERGIAnegC"
        '
        'txtENERGIAnegC_REACT
        '
        resources.ApplyResources(Me.txtENERGIAnegC_REACT, "txtENERGIAnegC_REACT")
        Me.txtENERGIAnegC_REACT.Name = "txtENERGIAnegC_REACT"
        '
        'txtVRMSC
        '
        resources.ApplyResources(Me.txtVRMSC, "txtVRMSC")
        Me.txtVRMSC.Name = "txtVRMSC"
        '
        'txtIRMSC
        '
        resources.ApplyResources(Me.txtIRMSC, "txtIRMSC")
        Me.txtIRMSC.Name = "txtIRMSC"
        '
        'txtWC
        '
        resources.ApplyResources(Me.txtWC, "txtWC")
        Me.txtWC.Name = "txtWC"
        '
        'txtVARC
        '
        resources.ApplyResources(Me.txtVARC, "txtVARC")
        Me.txtVARC.Name = "txtVARC"
        '
        'txtVAC
        '
        resources.ApplyResources(Me.txtVAC, "txtVAC")
        Me.txtVAC.Name = "txtVAC"
        '
        'picLedErroreFaseC
        '
        Me.picLedErroreFaseC.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.picLedErroreFaseC, "picLedErroreFaseC")
        Me.picLedErroreFaseC.Name = "picLedErroreFaseC"
        Me.picLedErroreFaseC.TabStop = False
        '
        'txtCOSFIC
        '
        resources.ApplyResources(Me.txtCOSFIC, "txtCOSFIC")
        Me.txtCOSFIC.Name = "txtCOSFIC"
        '
        'txtENERGIAposC
        '
        resources.ApplyResources(Me.txtENERGIAposC, "txtENERGIAposC")
        Me.txtENERGIAposC.Name = "txtENERGIAposC"
        '
        'txtFREQC
        '
        resources.ApplyResources(Me.txtFREQC, "txtFREQC")
        Me.txtFREQC.Name = "txtFREQC"
        '
        'DratefenGroupBoxTestCfgFaseB
        '
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtENERGIAposB_REACT)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtENERGIAnegB_REACT)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtENERGIAnegB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtVRMSB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtIRMSB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtWB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtVARB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtVAB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.picLedErroreFaseB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtCOSFIB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtENERGIAposB)
        Me.DratefenGroupBoxTestCfgFaseB.Controls.Add(Me.txtFREQB)
        resources.ApplyResources(Me.DratefenGroupBoxTestCfgFaseB, "DratefenGroupBoxTestCfgFaseB")
        Me.DratefenGroupBoxTestCfgFaseB.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxTestCfgFaseB.Name = "DratefenGroupBoxTestCfgFaseB"
        Me.DratefenGroupBoxTestCfgFaseB.TabStop = False
        '
        'txtENERGIAposB_REACT
        '
        resources.ApplyResources(Me.txtENERGIAposB_REACT, "txtENERGIAposB_REACT")
        Me.txtENERGIAposB_REACT.Name = "txtENERGIAposB_REACT"
        '
        'txtENERGIAnegB_REACT
        '
        resources.ApplyResources(Me.txtENERGIAnegB_REACT, "txtENERGIAnegB_REACT")
        Me.txtENERGIAnegB_REACT.Name = "txtENERGIAnegB_REACT"
        '
        'txtENERGIAnegB
        '
        resources.ApplyResources(Me.txtENERGIAnegB, "txtENERGIAnegB")
        Me.txtENERGIAnegB.Name = "txtENERGIAnegB"
        '
        'txtVRMSB
        '
        resources.ApplyResources(Me.txtVRMSB, "txtVRMSB")
        Me.txtVRMSB.Name = "txtVRMSB"
        '
        'txtIRMSB
        '
        resources.ApplyResources(Me.txtIRMSB, "txtIRMSB")
        Me.txtIRMSB.Name = "txtIRMSB"
        '
        'txtWB
        '
        resources.ApplyResources(Me.txtWB, "txtWB")
        Me.txtWB.Name = "txtWB"
        '
        'txtVARB
        '
        resources.ApplyResources(Me.txtVARB, "txtVARB")
        Me.txtVARB.Name = "txtVARB"
        '
        'txtVAB
        '
        resources.ApplyResources(Me.txtVAB, "txtVAB")
        Me.txtVAB.Name = "txtVAB"
        '
        'picLedErroreFaseB
        '
        Me.picLedErroreFaseB.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.picLedErroreFaseB, "picLedErroreFaseB")
        Me.picLedErroreFaseB.Name = "picLedErroreFaseB"
        Me.picLedErroreFaseB.TabStop = False
        '
        'txtCOSFIB
        '
        resources.ApplyResources(Me.txtCOSFIB, "txtCOSFIB")
        Me.txtCOSFIB.Name = "txtCOSFIB"
        '
        'txtENERGIAposB
        '
        resources.ApplyResources(Me.txtENERGIAposB, "txtENERGIAposB")
        Me.txtENERGIAposB.Name = "txtENERGIAposB"
        '
        'txtFREQB
        '
        resources.ApplyResources(Me.txtFREQB, "txtFREQB")
        Me.txtFREQB.Name = "txtFREQB"
        '
        'DratefenGroupBoxTestCfgFaseA
        '
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtENERGIAposA_REACT)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtENERGIAnegA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtVARA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtENERGIAnegA_REACT)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtVRMSA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtIRMSA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtWA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtVAA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtCOSFIA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.picLedErroreFaseA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtENERGIAposA)
        Me.DratefenGroupBoxTestCfgFaseA.Controls.Add(Me.txtFREQA)
        resources.ApplyResources(Me.DratefenGroupBoxTestCfgFaseA, "DratefenGroupBoxTestCfgFaseA")
        Me.DratefenGroupBoxTestCfgFaseA.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxTestCfgFaseA.Name = "DratefenGroupBoxTestCfgFaseA"
        Me.DratefenGroupBoxTestCfgFaseA.TabStop = False
        '
        'txtENERGIAposA_REACT
        '
        resources.ApplyResources(Me.txtENERGIAposA_REACT, "txtENERGIAposA_REACT")
        Me.txtENERGIAposA_REACT.Name = "txtENERGIAposA_REACT"
        '
        'txtENERGIAnegA
        '
        resources.ApplyResources(Me.txtENERGIAnegA, "txtENERGIAnegA")
        Me.txtENERGIAnegA.Name = "txtENERGIAnegA"
        '
        'txtVARA
        '
        resources.ApplyResources(Me.txtVARA, "txtVARA")
        Me.txtVARA.Name = "txtVARA"
        '
        'txtENERGIAnegA_REACT
        '
        resources.ApplyResources(Me.txtENERGIAnegA_REACT, "txtENERGIAnegA_REACT")
        Me.txtENERGIAnegA_REACT.Name = "txtENERGIAnegA_REACT"
        '
        'txtVRMSA
        '
        resources.ApplyResources(Me.txtVRMSA, "txtVRMSA")
        Me.txtVRMSA.Name = "txtVRMSA"
        '
        'txtIRMSA
        '
        resources.ApplyResources(Me.txtIRMSA, "txtIRMSA")
        Me.txtIRMSA.Name = "txtIRMSA"
        '
        'txtWA
        '
        resources.ApplyResources(Me.txtWA, "txtWA")
        Me.txtWA.Name = "txtWA"
        '
        'txtVAA
        '
        resources.ApplyResources(Me.txtVAA, "txtVAA")
        Me.txtVAA.Name = "txtVAA"
        '
        'txtCOSFIA
        '
        resources.ApplyResources(Me.txtCOSFIA, "txtCOSFIA")
        Me.txtCOSFIA.Name = "txtCOSFIA"
        '
        'picLedErroreFaseA
        '
        Me.picLedErroreFaseA.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.picLedErroreFaseA, "picLedErroreFaseA")
        Me.picLedErroreFaseA.Name = "picLedErroreFaseA"
        Me.picLedErroreFaseA.TabStop = False
        '
        'txtENERGIAposA
        '
        resources.ApplyResources(Me.txtENERGIAposA, "txtENERGIAposA")
        Me.txtENERGIAposA.Name = "txtENERGIAposA"
        '
        'txtFREQA
        '
        resources.ApplyResources(Me.txtFREQA, "txtFREQA")
        Me.txtFREQA.Name = "txtFREQA"
        '
        'btnAzzeraEnergia
        '
        Me.btnAzzeraEnergia.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAzzeraEnergia.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnAzzeraEnergia, "btnAzzeraEnergia")
        Me.btnAzzeraEnergia.Name = "btnAzzeraEnergia"
        Me.btnAzzeraEnergia.UseVisualStyleBackColor = False
        '
        'picFlagFasiBeCinvertite
        '
        Me.picFlagFasiBeCinvertite.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.picFlagFasiBeCinvertite, "picFlagFasiBeCinvertite")
        Me.picFlagFasiBeCinvertite.Name = "picFlagFasiBeCinvertite"
        Me.picFlagFasiBeCinvertite.TabStop = False
        '
        'LabelFaseInvertita
        '
        resources.ApplyResources(Me.LabelFaseInvertita, "LabelFaseInvertita")
        Me.LabelFaseInvertita.BackColor = System.Drawing.Color.Transparent
        Me.LabelFaseInvertita.ForeColor = System.Drawing.Color.White
        Me.LabelFaseInvertita.Name = "LabelFaseInvertita"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
    End Sub

End Class
