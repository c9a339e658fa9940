Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        resources.ApplyResources(Me.TextBoxComplessivo2, "TextBoxComplessivo2")
        Me.TextBoxComplessivo2.Name = "TextBoxComplessivo2"
        resources.ApplyResources(Me.TextBoxComplessivo, "TextBoxComplessivo")
        Me.TextBoxComplessivo.Name = "TextBoxComplessivo"
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        Me.pBarReading.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarReading, "pBarReading")
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Value = 35
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Controls.Add(Me.Label116)
        Me.TabPage1.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.Label109)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        Me.DratefenGroupBox18.Controls.Add(Me.Label112)
        Me.DratefenGroupBox18.Controls.Add(Me.Label111)
        Me.DratefenGroupBox18.Controls.Add(Me.Label110)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox18, "DratefenGroupBox18")
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.TabStop = False
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        Me.cmbModbusParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusParity, "cmbModbusParity")
        Me.cmbModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {resources.GetString("cmbModbusParity.Items"), resources.GetString("cmbModbusParity.Items1"), resources.GetString("cmbModbusParity.Items2")})
        Me.cmbModbusParity.Name = "cmbModbusParity"
        Me.cmbModbusBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusBaud, "cmbModbusBaud")
        Me.cmbModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbModbusBaud.Items"), resources.GetString("cmbModbusBaud.Items1"), resources.GetString("cmbModbusBaud.Items2"), resources.GetString("cmbModbusBaud.Items3"), resources.GetString("cmbModbusBaud.Items4"), resources.GetString("cmbModbusBaud.Items5"), resources.GetString("cmbModbusBaud.Items6")})
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        Me.numModbusAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numModbusAddr, "numModbusAddr")
        Me.numModbusAddr.ForeColor = System.Drawing.Color.Black
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cmbModbusCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusCom, "cmbModbusCom")
        Me.cmbModbusCom.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Name = "cmbModbusCom"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Controls.Add(Me.GroupBox43)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBoxProtocol)
        Me.TabPage7.Controls.Add(Me.Label133)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.GroupBox43.Controls.Add(Me.Label148)
        Me.GroupBox43.Controls.Add(Me.cmbMBon)
        Me.GroupBox43.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox43, "GroupBox43")
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.TabStop = False
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        Me.cmbMBon.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMBon, "cmbMBon")
        Me.cmbMBon.ForeColor = System.Drawing.Color.Black
        Me.cmbMBon.FormattingEnabled = True
        Me.cmbMBon.Items.AddRange(New Object() {resources.GetString("cmbMBon.Items"), resources.GetString("cmbMBon.Items1")})
        Me.cmbMBon.Name = "cmbMBon"
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label68)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxStopBits)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusDelayResponse)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label119)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label89)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewParity)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusNewAddr)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label139)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label138)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaud)
        Me.DratefenGroupBoxProtocol.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxProtocol, "DratefenGroupBoxProtocol")
        Me.DratefenGroupBoxProtocol.Name = "DratefenGroupBoxProtocol"
        Me.DratefenGroupBoxProtocol.TabStop = False
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        Me.ComboBoxStopBits.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxStopBits, "ComboBoxStopBits")
        Me.ComboBoxStopBits.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxStopBits.FormattingEnabled = True
        Me.ComboBoxStopBits.Items.AddRange(New Object() {resources.GetString("ComboBoxStopBits.Items"), resources.GetString("ComboBoxStopBits.Items1")})
        Me.ComboBoxStopBits.Name = "ComboBoxStopBits"
        Me.NumericUpDownModbusDelayResponse.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownModbusDelayResponse, "NumericUpDownModbusDelayResponse")
        Me.NumericUpDownModbusDelayResponse.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusDelayResponse.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownModbusDelayResponse.Name = "NumericUpDownModbusDelayResponse"
        Me.NumericUpDownModbusDelayResponse.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        Me.ComboBoxNewParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewParity, "ComboBoxNewParity")
        Me.ComboBoxNewParity.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewParity.FormattingEnabled = True
        Me.ComboBoxNewParity.Items.AddRange(New Object() {resources.GetString("ComboBoxNewParity.Items"), resources.GetString("ComboBoxNewParity.Items1"), resources.GetString("ComboBoxNewParity.Items2")})
        Me.ComboBoxNewParity.Name = "ComboBoxNewParity"
        Me.NumericUpDownModbusNewAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownModbusNewAddr, "NumericUpDownModbusNewAddr")
        Me.NumericUpDownModbusNewAddr.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusNewAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Name = "NumericUpDownModbusNewAddr"
        Me.NumericUpDownModbusNewAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        Me.ComboBoxNewBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewBaud, "ComboBoxNewBaud")
        Me.ComboBoxNewBaud.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewBaud.FormattingEnabled = True
        Me.ComboBoxNewBaud.Items.AddRange(New Object() {resources.GetString("ComboBoxNewBaud.Items"), resources.GetString("ComboBoxNewBaud.Items1"), resources.GetString("ComboBoxNewBaud.Items2"), resources.GetString("ComboBoxNewBaud.Items3"), resources.GetString("ComboBoxNewBaud.Items4"), resources.GetString("ComboBoxNewBaud.Items5"), resources.GetString("ComboBoxNewBaud.Items6")})
        Me.ComboBoxNewBaud.Name = "ComboBoxNewBaud"
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage5.Controls.Add(Me.CheckBoxBlockEnergyReset)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBoxInitContatori)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.Controls.Add(Me.ComboBoxReinitContatore)
        Me.TabPage5.Controls.Add(Me.Label96)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBoxBlockEnergyReset, "CheckBoxBlockEnergyReset")
        Me.CheckBoxBlockEnergyReset.ForeColor = System.Drawing.Color.White
        Me.CheckBoxBlockEnergyReset.Name = "CheckBoxBlockEnergyReset"
        Me.CheckBoxBlockEnergyReset.UseVisualStyleBackColor = True
        Me.DratefenGroupBoxInitContatori.Controls.Add(Me.DratefenGroupBoxEnergiaFaseC)
        Me.DratefenGroupBoxInitContatori.Controls.Add(Me.ComboBoxTipoInizializzazione)
        Me.DratefenGroupBoxInitContatori.Controls.Add(Me.LabelTipoInizializzazioneContatori)
        Me.DratefenGroupBoxInitContatori.Controls.Add(Me.DratefenGroupBoxEnergiaFaseB)
        Me.DratefenGroupBoxInitContatori.Controls.Add(Me.Label92)
        Me.DratefenGroupBoxInitContatori.Controls.Add(Me.DratefenGroupBoxEnergiaFaseA)
        Me.DratefenGroupBoxInitContatori.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxInitContatori, "DratefenGroupBoxInitContatori")
        Me.DratefenGroupBoxInitContatori.Name = "DratefenGroupBoxInitContatori"
        Me.DratefenGroupBoxInitContatori.TabStop = False
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValore_Tot_C_REACT)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValore_Tot_C)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.Label_Tot_C_3)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.NumericUpDownInitContatore_Neg_C)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.Label_Tot_C_2)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.NumericUpDownInitContatore_Pos_Tot_C)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValoreIniziale_Neg_C_3)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.Label126)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.NumericUpDownInitContatore_Neg_C_REACT)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.Label127)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValoreIniziale_Neg_C_2)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.NumericUpDownInitContatore_Pos_Tot_C_REACT)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_C_3)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_C)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValoreIniziale_Neg_C)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_C_2)
        Me.DratefenGroupBoxEnergiaFaseC.Controls.Add(Me.Label_Tot_C)
        Me.DratefenGroupBoxEnergiaFaseC.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxEnergiaFaseC, "DratefenGroupBoxEnergiaFaseC")
        Me.DratefenGroupBoxEnergiaFaseC.Name = "DratefenGroupBoxEnergiaFaseC"
        Me.DratefenGroupBoxEnergiaFaseC.TabStop = False
        resources.ApplyResources(Me.LabelValore_Tot_C_REACT, "LabelValore_Tot_C_REACT")
        Me.LabelValore_Tot_C_REACT.ForeColor = System.Drawing.Color.White
        Me.LabelValore_Tot_C_REACT.Name = "LabelValore_Tot_C_REACT"
        resources.ApplyResources(Me.LabelValore_Tot_C, "LabelValore_Tot_C")
        Me.LabelValore_Tot_C.ForeColor = System.Drawing.Color.White
        Me.LabelValore_Tot_C.Name = "LabelValore_Tot_C"
        resources.ApplyResources(Me.Label_Tot_C_3, "Label_Tot_C_3")
        Me.Label_Tot_C_3.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_C_3.Name = "Label_Tot_C_3"
        Me.NumericUpDownInitContatore_Neg_C.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Neg_C, "NumericUpDownInitContatore_Neg_C")
        Me.NumericUpDownInitContatore_Neg_C.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Neg_C.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Neg_C.Name = "NumericUpDownInitContatore_Neg_C"
        resources.ApplyResources(Me.Label_Tot_C_2, "Label_Tot_C_2")
        Me.Label_Tot_C_2.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_C_2.Name = "Label_Tot_C_2"
        Me.NumericUpDownInitContatore_Pos_Tot_C.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Pos_Tot_C, "NumericUpDownInitContatore_Pos_Tot_C")
        Me.NumericUpDownInitContatore_Pos_Tot_C.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Pos_Tot_C.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Pos_Tot_C.Name = "NumericUpDownInitContatore_Pos_Tot_C"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_C_3, "LabelValoreIniziale_Neg_C_3")
        Me.LabelValoreIniziale_Neg_C_3.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_C_3.Name = "LabelValoreIniziale_Neg_C_3"
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        Me.NumericUpDownInitContatore_Neg_C_REACT.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Neg_C_REACT, "NumericUpDownInitContatore_Neg_C_REACT")
        Me.NumericUpDownInitContatore_Neg_C_REACT.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Neg_C_REACT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Neg_C_REACT.Name = "NumericUpDownInitContatore_Neg_C_REACT"
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_C_2, "LabelValoreIniziale_Neg_C_2")
        Me.LabelValoreIniziale_Neg_C_2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_C_2.Name = "LabelValoreIniziale_Neg_C_2"
        Me.NumericUpDownInitContatore_Pos_Tot_C_REACT.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Pos_Tot_C_REACT, "NumericUpDownInitContatore_Pos_Tot_C_REACT")
        Me.NumericUpDownInitContatore_Pos_Tot_C_REACT.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Pos_Tot_C_REACT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Pos_Tot_C_REACT.Name = "NumericUpDownInitContatore_Pos_Tot_C_REACT"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_C_3, "LabelValoreIniziale_Pos_Tot_C_3")
        Me.LabelValoreIniziale_Pos_Tot_C_3.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_C_3.Name = "LabelValoreIniziale_Pos_Tot_C_3"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_C, "LabelValoreIniziale_Pos_Tot_C")
        Me.LabelValoreIniziale_Pos_Tot_C.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_C.Name = "LabelValoreIniziale_Pos_Tot_C"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_C, "LabelValoreIniziale_Neg_C")
        Me.LabelValoreIniziale_Neg_C.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_C.Name = "LabelValoreIniziale_Neg_C"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_C_2, "LabelValoreIniziale_Pos_Tot_C_2")
        Me.LabelValoreIniziale_Pos_Tot_C_2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_C_2.Name = "LabelValoreIniziale_Pos_Tot_C_2"
        resources.ApplyResources(Me.Label_Tot_C, "Label_Tot_C")
        Me.Label_Tot_C.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_C.Name = "Label_Tot_C"
        Me.ComboBoxTipoInizializzazione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoInizializzazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoInizializzazione, "ComboBoxTipoInizializzazione")
        Me.ComboBoxTipoInizializzazione.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoInizializzazione.FormattingEnabled = True
        Me.ComboBoxTipoInizializzazione.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoInizializzazione.Items"), resources.GetString("ComboBoxTipoInizializzazione.Items1")})
        Me.ComboBoxTipoInizializzazione.Name = "ComboBoxTipoInizializzazione"
        resources.ApplyResources(Me.LabelTipoInizializzazioneContatori, "LabelTipoInizializzazioneContatori")
        Me.LabelTipoInizializzazioneContatori.ForeColor = System.Drawing.Color.White
        Me.LabelTipoInizializzazioneContatori.Name = "LabelTipoInizializzazioneContatori"
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValore_Tot_B_REACT)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValore_Tot_B)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.Label_Tot_B_3)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.NumericUpDownInitContatore_Neg_B)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.Label_Tot_B_2)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.NumericUpDownInitContatore_Pos_Tot_B)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValoreIniziale_Neg_B_3)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.Label108)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.NumericUpDownInitContatore_Neg_B_REACT)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValoreIniziale_Neg_B_2)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_B)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_B_3)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValoreIniziale_Neg_B)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.NumericUpDownInitContatore_Pos_Tot_B_REACT)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.Label_Tot_B)
        Me.DratefenGroupBoxEnergiaFaseB.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_B_2)
        Me.DratefenGroupBoxEnergiaFaseB.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxEnergiaFaseB, "DratefenGroupBoxEnergiaFaseB")
        Me.DratefenGroupBoxEnergiaFaseB.Name = "DratefenGroupBoxEnergiaFaseB"
        Me.DratefenGroupBoxEnergiaFaseB.TabStop = False
        resources.ApplyResources(Me.LabelValore_Tot_B_REACT, "LabelValore_Tot_B_REACT")
        Me.LabelValore_Tot_B_REACT.ForeColor = System.Drawing.Color.White
        Me.LabelValore_Tot_B_REACT.Name = "LabelValore_Tot_B_REACT"
        resources.ApplyResources(Me.LabelValore_Tot_B, "LabelValore_Tot_B")
        Me.LabelValore_Tot_B.ForeColor = System.Drawing.Color.White
        Me.LabelValore_Tot_B.Name = "LabelValore_Tot_B"
        resources.ApplyResources(Me.Label_Tot_B_3, "Label_Tot_B_3")
        Me.Label_Tot_B_3.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_B_3.Name = "Label_Tot_B_3"
        Me.NumericUpDownInitContatore_Neg_B.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Neg_B, "NumericUpDownInitContatore_Neg_B")
        Me.NumericUpDownInitContatore_Neg_B.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Neg_B.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Neg_B.Name = "NumericUpDownInitContatore_Neg_B"
        resources.ApplyResources(Me.Label_Tot_B_2, "Label_Tot_B_2")
        Me.Label_Tot_B_2.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_B_2.Name = "Label_Tot_B_2"
        Me.NumericUpDownInitContatore_Pos_Tot_B.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Pos_Tot_B, "NumericUpDownInitContatore_Pos_Tot_B")
        Me.NumericUpDownInitContatore_Pos_Tot_B.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Pos_Tot_B.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Pos_Tot_B.Name = "NumericUpDownInitContatore_Pos_Tot_B"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_B_3, "LabelValoreIniziale_Neg_B_3")
        Me.LabelValoreIniziale_Neg_B_3.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_B_3.Name = "LabelValoreIniziale_Neg_B_3"
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        Me.NumericUpDownInitContatore_Neg_B_REACT.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Neg_B_REACT, "NumericUpDownInitContatore_Neg_B_REACT")
        Me.NumericUpDownInitContatore_Neg_B_REACT.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Neg_B_REACT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Neg_B_REACT.Name = "NumericUpDownInitContatore_Neg_B_REACT"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_B_2, "LabelValoreIniziale_Neg_B_2")
        Me.LabelValoreIniziale_Neg_B_2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_B_2.Name = "LabelValoreIniziale_Neg_B_2"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_B, "LabelValoreIniziale_Pos_Tot_B")
        Me.LabelValoreIniziale_Pos_Tot_B.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_B.Name = "LabelValoreIniziale_Pos_Tot_B"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_B_3, "LabelValoreIniziale_Pos_Tot_B_3")
        Me.LabelValoreIniziale_Pos_Tot_B_3.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_B_3.Name = "LabelValoreIniziale_Pos_Tot_B_3"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_B, "LabelValoreIniziale_Neg_B")
        Me.LabelValoreIniziale_Neg_B.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_B.Name = "LabelValoreIniziale_Neg_B"
        Me.NumericUpDownInitContatore_Pos_Tot_B_REACT.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Pos_Tot_B_REACT, "NumericUpDownInitContatore_Pos_Tot_B_REACT")
        Me.NumericUpDownInitContatore_Pos_Tot_B_REACT.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Pos_Tot_B_REACT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Pos_Tot_B_REACT.Name = "NumericUpDownInitContatore_Pos_Tot_B_REACT"
        resources.ApplyResources(Me.Label_Tot_B, "Label_Tot_B")
        Me.Label_Tot_B.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_B.Name = "Label_Tot_B"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_B_2, "LabelValoreIniziale_Pos_Tot_B_2")
        Me.LabelValoreIniziale_Pos_Tot_B_2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_B_2.Name = "LabelValoreIniziale_Pos_Tot_B_2"
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValore_Tot_A_REACT)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.Label_Tot_A_3)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.Label_Tot_A_2)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValoreIniziale_Neg_A_3)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.NumericUpDownInitContatore_Neg_A_REACT)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValoreIniziale_Neg_A_2)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_A_3)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.NumericUpDownInitContatore_Pos_Tot_A_REACT)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_A_2)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValore_Tot_A)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.Label_Tot_A)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValoreIniziale_Neg_A)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.NumericUpDownInitContatore_Neg_A)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.LabelValoreIniziale_Pos_Tot_A)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.NumericUpDownInitContatore_Pos_Tot_A)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.Label58)
        Me.DratefenGroupBoxEnergiaFaseA.Controls.Add(Me.Label71)
        Me.DratefenGroupBoxEnergiaFaseA.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxEnergiaFaseA, "DratefenGroupBoxEnergiaFaseA")
        Me.DratefenGroupBoxEnergiaFaseA.Name = "DratefenGroupBoxEnergiaFaseA"
        Me.DratefenGroupBoxEnergiaFaseA.TabStop = False
        resources.ApplyResources(Me.LabelValore_Tot_A_REACT, "LabelValore_Tot_A_REACT")
        Me.LabelValore_Tot_A_REACT.ForeColor = System.Drawing.Color.White
        Me.LabelValore_Tot_A_REACT.Name = "LabelValore_Tot_A_REACT"
        resources.ApplyResources(Me.Label_Tot_A_3, "Label_Tot_A_3")
        Me.Label_Tot_A_3.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_A_3.Name = "Label_Tot_A_3"
        resources.ApplyResources(Me.Label_Tot_A_2, "Label_Tot_A_2")
        Me.Label_Tot_A_2.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_A_2.Name = "Label_Tot_A_2"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_A_3, "LabelValoreIniziale_Neg_A_3")
        Me.LabelValoreIniziale_Neg_A_3.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_A_3.Name = "LabelValoreIniziale_Neg_A_3"
        Me.NumericUpDownInitContatore_Neg_A_REACT.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Neg_A_REACT, "NumericUpDownInitContatore_Neg_A_REACT")
        Me.NumericUpDownInitContatore_Neg_A_REACT.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Neg_A_REACT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Neg_A_REACT.Name = "NumericUpDownInitContatore_Neg_A_REACT"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_A_2, "LabelValoreIniziale_Neg_A_2")
        Me.LabelValoreIniziale_Neg_A_2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_A_2.Name = "LabelValoreIniziale_Neg_A_2"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_A_3, "LabelValoreIniziale_Pos_Tot_A_3")
        Me.LabelValoreIniziale_Pos_Tot_A_3.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_A_3.Name = "LabelValoreIniziale_Pos_Tot_A_3"
        Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Pos_Tot_A_REACT, "NumericUpDownInitContatore_Pos_Tot_A_REACT")
        Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Pos_Tot_A_REACT.Name = "NumericUpDownInitContatore_Pos_Tot_A_REACT"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_A_2, "LabelValoreIniziale_Pos_Tot_A_2")
        Me.LabelValoreIniziale_Pos_Tot_A_2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_A_2.Name = "LabelValoreIniziale_Pos_Tot_A_2"
        resources.ApplyResources(Me.LabelValore_Tot_A, "LabelValore_Tot_A")
        Me.LabelValore_Tot_A.ForeColor = System.Drawing.Color.White
        Me.LabelValore_Tot_A.Name = "LabelValore_Tot_A"
        resources.ApplyResources(Me.Label_Tot_A, "Label_Tot_A")
        Me.Label_Tot_A.ForeColor = System.Drawing.Color.White
        Me.Label_Tot_A.Name = "Label_Tot_A"
        resources.ApplyResources(Me.LabelValoreIniziale_Neg_A, "LabelValoreIniziale_Neg_A")
        Me.LabelValoreIniziale_Neg_A.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Neg_A.Name = "LabelValoreIniziale_Neg_A"
        Me.NumericUpDownInitContatore_Neg_A.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Neg_A, "NumericUpDownInitContatore_Neg_A")
        Me.NumericUpDownInitContatore_Neg_A.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Neg_A.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Neg_A.Name = "NumericUpDownInitContatore_Neg_A"
        resources.ApplyResources(Me.LabelValoreIniziale_Pos_Tot_A, "LabelValoreIniziale_Pos_Tot_A")
        Me.LabelValoreIniziale_Pos_Tot_A.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIniziale_Pos_Tot_A.Name = "LabelValoreIniziale_Pos_Tot_A"
        Me.NumericUpDownInitContatore_Pos_Tot_A.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownInitContatore_Pos_Tot_A, "NumericUpDownInitContatore_Pos_Tot_A")
        Me.NumericUpDownInitContatore_Pos_Tot_A.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownInitContatore_Pos_Tot_A.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.NumericUpDownInitContatore_Pos_Tot_A.Name = "NumericUpDownInitContatore_Pos_Tot_A"
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        Me.ComboBoxReinitContatore.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxReinitContatore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxReinitContatore, "ComboBoxReinitContatore")
        Me.ComboBoxReinitContatore.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxReinitContatore.FormattingEnabled = True
        Me.ComboBoxReinitContatore.Items.AddRange(New Object() {resources.GetString("ComboBoxReinitContatore.Items"), resources.GetString("ComboBoxReinitContatore.Items1")})
        Me.ComboBoxReinitContatore.Name = "ComboBoxReinitContatore"
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Controls.Add(Me.Button1)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Controls.Add(Me.Label40)
        Me.TabPage6.Controls.Add(Me.Label327)
        Me.TabPage6.Controls.Add(Me.txtFwCode)
        Me.TabPage6.Controls.Add(Me.txtFWVersion)
        Me.TabPage6.Controls.Add(Me.Label326)
        Me.TabPage6.Controls.Add(Me.Label325)
        Me.TabPage6.Controls.Add(Me.Label324)
        Me.TabPage6.Controls.Add(Me.Label323)
        Me.TabPage6.Controls.Add(Me.btnSendUpdateFw)
        Me.TabPage6.Controls.Add(Me.btnSelectFWUpdate)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.Button1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = My.Resources.Resources.home
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        resources.ApplyResources(Me.Label327, "Label327")
        Me.Label327.ForeColor = System.Drawing.Color.White
        Me.Label327.Name = "Label327"
        resources.ApplyResources(Me.txtFwCode, "txtFwCode")
        Me.txtFwCode.Name = "txtFwCode"
        Me.txtFwCode.ReadOnly = True
        resources.ApplyResources(Me.txtFWVersion, "txtFWVersion")
        Me.txtFWVersion.Name = "txtFWVersion"
        Me.txtFWVersion.ReadOnly = True
        resources.ApplyResources(Me.Label326, "Label326")
        Me.Label326.ForeColor = System.Drawing.Color.White
        Me.Label326.Name = "Label326"
        resources.ApplyResources(Me.Label325, "Label325")
        Me.Label325.ForeColor = System.Drawing.Color.White
        Me.Label325.Name = "Label325"
        resources.ApplyResources(Me.Label324, "Label324")
        Me.Label324.ForeColor = System.Drawing.Color.White
        Me.Label324.Name = "Label324"
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.ForeColor = System.Drawing.Color.White
        Me.Label323.Name = "Label323"
        Me.btnSendUpdateFw.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendUpdateFw, "btnSendUpdateFw")
        Me.btnSendUpdateFw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendUpdateFw.Name = "btnSendUpdateFw"
        Me.btnSendUpdateFw.UseVisualStyleBackColor = False
        Me.btnSelectFWUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSelectFWUpdate, "btnSelectFWUpdate")
        Me.btnSelectFWUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectFWUpdate.Name = "btnSelectFWUpdate"
        Me.btnSelectFWUpdate.UseVisualStyleBackColor = False
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage8.Controls.Add(Me.Label332)
        Me.TabPage8.Controls.Add(Me.Label328)
        Me.TabPage8.Controls.Add(Me.Label321)
        Me.TabPage8.Controls.Add(Me.Label329)
        Me.TabPage8.Controls.Add(Me.stopUpdate)
        Me.TabPage8.Controls.Add(Me.barUpdate)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label332, "Label332")
        Me.Label332.ForeColor = System.Drawing.Color.White
        Me.Label332.Name = "Label332"
        resources.ApplyResources(Me.Label328, "Label328")
        Me.Label328.ForeColor = System.Drawing.Color.White
        Me.Label328.Name = "Label328"
        resources.ApplyResources(Me.Label321, "Label321")
        Me.Label321.ForeColor = System.Drawing.Color.White
        Me.Label321.Name = "Label321"
        resources.ApplyResources(Me.Label329, "Label329")
        Me.Label329.ForeColor = System.Drawing.Color.White
        Me.Label329.Name = "Label329"
        Me.stopUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        Me.stopUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.stopUpdate, "stopUpdate")
        Me.stopUpdate.Name = "stopUpdate"
        Me.stopUpdate.UseVisualStyleBackColor = False
        Me.barUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.barUpdate, "barUpdate")
        Me.barUpdate.Name = "barUpdate"
        Me.TabPage9.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage9.Controls.Add(Me.ProgressBarDownload)
        Me.TabPage9.Controls.Add(Me.LabelMessaggioDownload)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.ProgressBarDownload.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ProgressBarDownload, "ProgressBarDownload")
        Me.ProgressBarDownload.Name = "ProgressBarDownload"
        Me.ProgressBarDownload.Value = 35
        resources.ApplyResources(Me.LabelMessaggioDownload, "LabelMessaggioDownload")
        Me.LabelMessaggioDownload.ForeColor = System.Drawing.Color.White
        Me.LabelMessaggioDownload.Name = "LabelMessaggioDownload"
        Me.TabPage10.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage10.Controls.Add(Me.Label170)
        Me.TabPage10.Controls.Add(Me.Label175)
        Me.TabPage10.Controls.Add(Me.Label176)
        Me.TabPage10.Controls.Add(Me.Label177)
        Me.TabPage10.Controls.Add(Me.Label178)
        Me.TabPage10.Controls.Add(Me.Label179)
        Me.TabPage10.Controls.Add(Me.Label180)
        Me.TabPage10.Controls.Add(Me.Label181)
        Me.TabPage10.Controls.Add(Me.btn_sendClone)
        Me.TabPage10.Controls.Add(Me.Label169)
        Me.TabPage10.Controls.Add(Me.pBarMult)
        Me.TabPage10.Controls.Add(Me.numAddrSendMult)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.ForeColor = System.Drawing.Color.White
        Me.Label175.Name = "Label175"
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.ForeColor = System.Drawing.Color.White
        Me.Label176.Name = "Label176"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Name = "Label177"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Name = "Label178"
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Name = "Label179"
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Name = "Label181"
        Me.btn_sendClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btn_sendClone, "btn_sendClone")
        Me.btn_sendClone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sendClone.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btn_sendClone.Name = "btn_sendClone"
        Me.btn_sendClone.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Name = "Label169"
        Me.pBarMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarMult, "pBarMult")
        Me.pBarMult.Name = "pBarMult"
        Me.pBarMult.Value = 35
        Me.numAddrSendMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAddrSendMult, "numAddrSendMult")
        Me.numAddrSendMult.ForeColor = System.Drawing.Color.Black
        Me.numAddrSendMult.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numAddrSendMult.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAddrSendMult.Name = "numAddrSendMult"
        Me.numAddrSendMult.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TabPage11.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage11.Controls.Add(Me.Label1)
        Me.TabPage11.Controls.Add(Me.comboBoxPasswordEnable)
        Me.TabPage11.Controls.Add(Me.Label121)
        Me.TabPage11.Controls.Add(Me.ComboBoxModalitaVisualizzazione)
        Me.TabPage11.Controls.Add(Me.Label118)
        Me.TabPage11.Controls.Add(Me.ComboBoxLingua)
        Me.TabPage11.Controls.Add(Me.Label117)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        Me.comboBoxPasswordEnable.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboBoxPasswordEnable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboBoxPasswordEnable, "comboBoxPasswordEnable")
        Me.comboBoxPasswordEnable.ForeColor = System.Drawing.Color.Black
        Me.comboBoxPasswordEnable.FormattingEnabled = True
        Me.comboBoxPasswordEnable.Items.AddRange(New Object() {resources.GetString("comboBoxPasswordEnable.Items"), resources.GetString("comboBoxPasswordEnable.Items1")})
        Me.comboBoxPasswordEnable.Name = "comboBoxPasswordEnable"
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Name = "Label121"
        Me.ComboBoxModalitaVisualizzazione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxModalitaVisualizzazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxModalitaVisualizzazione, "ComboBoxModalitaVisualizzazione")
        Me.ComboBoxModalitaVisualizzazione.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxModalitaVisualizzazione.FormattingEnabled = True
        Me.ComboBoxModalitaVisualizzazione.Items.AddRange(New Object() {resources.GetString("ComboBoxModalitaVisualizzazione.Items"), resources.GetString("ComboBoxModalitaVisualizzazione.Items1")})
        Me.ComboBoxModalitaVisualizzazione.Name = "ComboBoxModalitaVisualizzazione"
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        Me.ComboBoxLingua.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxLingua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxLingua, "ComboBoxLingua")
        Me.ComboBoxLingua.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxLingua.FormattingEnabled = True
        Me.ComboBoxLingua.Items.AddRange(New Object() {resources.GetString("ComboBoxLingua.Items"), resources.GetString("ComboBoxLingua.Items1")})
        Me.ComboBoxLingua.Name = "ComboBoxLingua"
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        Me.TabPage12.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage12.Controls.Add(Me.Label141)
        Me.TabPage12.Controls.Add(Me.DratefenGroupBox8)
        Me.TabPage12.Controls.Add(Me.DratefenGroupBox7)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Name = "Label141"
        Me.DratefenGroupBox8.Controls.Add(Me.Label135)
        Me.DratefenGroupBox8.Controls.Add(Me.NumericUpDownTaraturaCorrenteC)
        Me.DratefenGroupBox8.Controls.Add(Me.NumericUpDownTaraturaCorrenteB)
        Me.DratefenGroupBox8.Controls.Add(Me.NumericUpDownTaraturaCorrenteA)
        Me.DratefenGroupBox8.Controls.Add(Me.Label136)
        Me.DratefenGroupBox8.Controls.Add(Me.Label140)
        Me.DratefenGroupBox8.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox8, "DratefenGroupBox8")
        Me.DratefenGroupBox8.Name = "DratefenGroupBox8"
        Me.DratefenGroupBox8.TabStop = False
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Name = "Label135"
        Me.NumericUpDownTaraturaCorrenteC.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTaraturaCorrenteC.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownTaraturaCorrenteC, "NumericUpDownTaraturaCorrenteC")
        Me.NumericUpDownTaraturaCorrenteC.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTaraturaCorrenteC.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownTaraturaCorrenteC.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTaraturaCorrenteC.Name = "NumericUpDownTaraturaCorrenteC"
        Me.NumericUpDownTaraturaCorrenteC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTaraturaCorrenteB.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTaraturaCorrenteB.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownTaraturaCorrenteB, "NumericUpDownTaraturaCorrenteB")
        Me.NumericUpDownTaraturaCorrenteB.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTaraturaCorrenteB.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownTaraturaCorrenteB.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTaraturaCorrenteB.Name = "NumericUpDownTaraturaCorrenteB"
        Me.NumericUpDownTaraturaCorrenteB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTaraturaCorrenteA.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTaraturaCorrenteA.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownTaraturaCorrenteA, "NumericUpDownTaraturaCorrenteA")
        Me.NumericUpDownTaraturaCorrenteA.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTaraturaCorrenteA.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownTaraturaCorrenteA.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTaraturaCorrenteA.Name = "NumericUpDownTaraturaCorrenteA"
        Me.NumericUpDownTaraturaCorrenteA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Name = "Label136"
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        Me.DratefenGroupBox7.Controls.Add(Me.Label132)
        Me.DratefenGroupBox7.Controls.Add(Me.NumericUpDownTaraturaTensioneC)
        Me.DratefenGroupBox7.Controls.Add(Me.NumericUpDownTaraturaTensioneB)
        Me.DratefenGroupBox7.Controls.Add(Me.NumericUpDownTaraturaTensioneA)
        Me.DratefenGroupBox7.Controls.Add(Me.Label131)
        Me.DratefenGroupBox7.Controls.Add(Me.Label134)
        Me.DratefenGroupBox7.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox7, "DratefenGroupBox7")
        Me.DratefenGroupBox7.Name = "DratefenGroupBox7"
        Me.DratefenGroupBox7.TabStop = False
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Name = "Label132"
        Me.NumericUpDownTaraturaTensioneC.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTaraturaTensioneC.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownTaraturaTensioneC, "NumericUpDownTaraturaTensioneC")
        Me.NumericUpDownTaraturaTensioneC.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTaraturaTensioneC.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownTaraturaTensioneC.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTaraturaTensioneC.Name = "NumericUpDownTaraturaTensioneC"
        Me.NumericUpDownTaraturaTensioneC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTaraturaTensioneB.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTaraturaTensioneB.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownTaraturaTensioneB, "NumericUpDownTaraturaTensioneB")
        Me.NumericUpDownTaraturaTensioneB.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTaraturaTensioneB.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownTaraturaTensioneB.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.NumericUpDownTaraturaTensioneB.Name = "NumericUpDownTaraturaTensioneB"
        Me.NumericUpDownTaraturaTensioneB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTaraturaTensioneA.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTaraturaTensioneA.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDownTaraturaTensioneA, "NumericUpDownTaraturaTensioneA")
        Me.NumericUpDownTaraturaTensioneA.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTaraturaTensioneA.Increment = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.NumericUpDownTaraturaTensioneA.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDownTaraturaTensioneA.Name = "NumericUpDownTaraturaTensioneA"
        Me.NumericUpDownTaraturaTensioneA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Name = "Label134"
        Me.TabPage24.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage24, "TabPage24")
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.UseVisualStyleBackColor = True
        Me.TabPage13.BackColor = System.Drawing.Color.LightCyan
        Me.TabPage13.Controls.Add(Me.TextBox5)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.TextBox6)
        Me.TabPage13.Controls.Add(Me.Label18)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Button3)
        Me.TabPage13.Controls.Add(Me.Button4)
        Me.TabPage13.Controls.Add(Me.Button5)
        Me.TabPage13.Controls.Add(Me.TextBox7)
        Me.TabPage13.Controls.Add(Me.Button6)
        Me.TabPage13.Controls.Add(Me.Button7)
        Me.TabPage13.Controls.Add(Me.NumericUpDown5)
        Me.TabPage13.Controls.Add(Me.Label20)
    End Sub

End Class
