<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFIGLASSCTCfg
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optBuzzerON = New System.Windows.Forms.RadioButton()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.btnID = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpBuzzer = New System.Windows.Forms.GroupBox()
        Me.optBuzzerOFF = New System.Windows.Forms.RadioButton()
        Me.optBacklightOFF = New System.Windows.Forms.RadioButton()
        Me.optBacklightON = New System.Windows.Forms.RadioButton()
        Me.grpBacklight = New System.Windows.Forms.GroupBox()
        Me.optTinStandBy = New System.Windows.Forms.RadioButton()
        Me.lblProximity = New System.Windows.Forms.Label()
        Me.txtProximity = New System.Windows.Forms.TextBox()
        Me.lblPWM1 = New System.Windows.Forms.Label()
        Me.lblPWM0 = New System.Windows.Forms.Label()
        Me.sldPWM1 = New System.Windows.Forms.TrackBar()
        Me.sldPWM0 = New System.Windows.Forms.TrackBar()
        Me.lblOffsetC = New System.Windows.Forms.Label()
        Me.txtOffset = New System.Windows.Forms.TextBox()
        Me.grpHumidity = New System.Windows.Forms.GroupBox()
        Me.lblH2C = New System.Windows.Forms.Label()
        Me.lblH1C = New System.Windows.Forms.Label()
        Me.lblTh2C = New System.Windows.Forms.Label()
        Me.lblTh1C = New System.Windows.Forms.Label()
        Me.txtHysteresis2 = New System.Windows.Forms.TextBox()
        Me.optHumidityOFF = New System.Windows.Forms.RadioButton()
        Me.lblHysteresis2 = New System.Windows.Forms.Label()
        Me.optHumidityON = New System.Windows.Forms.RadioButton()
        Me.txtThreshold2 = New System.Windows.Forms.TextBox()
        Me.lblThreshold2 = New System.Windows.Forms.Label()
        Me.txtHysteresis1 = New System.Windows.Forms.TextBox()
        Me.lblThreshold1 = New System.Windows.Forms.Label()
        Me.txtThreshold1 = New System.Windows.Forms.TextBox()
        Me.lblHysteresis1 = New System.Windows.Forms.Label()
        Me.grpOffset = New System.Windows.Forms.GroupBox()
        Me.chkPWMLow = New System.Windows.Forms.CheckBox()
        Me.chkFan = New System.Windows.Forms.CheckBox()
        Me.grpBuzzer.SuspendLayout()
        Me.grpBacklight.SuspendLayout()
        CType(Me.sldPWM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldPWM0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHumidity.SuspendLayout()
        Me.grpOffset.SuspendLayout()
        Me.SuspendLayout()
        '
        'optBuzzerON
        '
        Me.optBuzzerON.AutoSize = True
        Me.optBuzzerON.Location = New System.Drawing.Point(10, 38)
        Me.optBuzzerON.Name = "optBuzzerON"
        Me.optBuzzerON.Size = New System.Drawing.Size(64, 17)
        Me.optBuzzerON.TabIndex = 1
        Me.optBuzzerON.Text = "Enabled"
        Me.optBuzzerON.UseVisualStyleBackColor = True
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(16, 56)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(129, 53)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(44, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(373, 58)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 9
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(351, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(373, 6)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 7
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(373, 32)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 8
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(373, 87)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grpBuzzer
        '
        Me.grpBuzzer.Controls.Add(Me.optBuzzerOFF)
        Me.grpBuzzer.Controls.Add(Me.optBuzzerON)
        Me.grpBuzzer.Location = New System.Drawing.Point(180, 36)
        Me.grpBuzzer.Name = "grpBuzzer"
        Me.grpBuzzer.Size = New System.Drawing.Size(87, 67)
        Me.grpBuzzer.TabIndex = 3
        Me.grpBuzzer.TabStop = False
        Me.grpBuzzer.Text = "Buzzer"
        '
        'optBuzzerOFF
        '
        Me.optBuzzerOFF.AutoSize = True
        Me.optBuzzerOFF.Checked = True
        Me.optBuzzerOFF.Location = New System.Drawing.Point(10, 20)
        Me.optBuzzerOFF.Name = "optBuzzerOFF"
        Me.optBuzzerOFF.Size = New System.Drawing.Size(66, 17)
        Me.optBuzzerOFF.TabIndex = 0
        Me.optBuzzerOFF.TabStop = True
        Me.optBuzzerOFF.Text = "Disabled"
        Me.optBuzzerOFF.UseVisualStyleBackColor = True
        '
        'optBacklightOFF
        '
        Me.optBacklightOFF.AutoSize = True
        Me.optBacklightOFF.Checked = True
        Me.optBacklightOFF.Location = New System.Drawing.Point(10, 20)
        Me.optBacklightOFF.Name = "optBacklightOFF"
        Me.optBacklightOFF.Size = New System.Drawing.Size(66, 17)
        Me.optBacklightOFF.TabIndex = 0
        Me.optBacklightOFF.TabStop = True
        Me.optBacklightOFF.Text = "Disabled"
        Me.optBacklightOFF.UseVisualStyleBackColor = True
        '
        'optBacklightON
        '
        Me.optBacklightON.AutoSize = True
        Me.optBacklightON.Location = New System.Drawing.Point(10, 38)
        Me.optBacklightON.Name = "optBacklightON"
        Me.optBacklightON.Size = New System.Drawing.Size(64, 17)
        Me.optBacklightON.TabIndex = 1
        Me.optBacklightON.Text = "Enabled"
        Me.optBacklightON.UseVisualStyleBackColor = True
        '
        'grpBacklight
        '
        Me.grpBacklight.Controls.Add(Me.chkPWMLow)
        Me.grpBacklight.Controls.Add(Me.optTinStandBy)
        Me.grpBacklight.Controls.Add(Me.lblProximity)
        Me.grpBacklight.Controls.Add(Me.txtProximity)
        Me.grpBacklight.Controls.Add(Me.optBacklightOFF)
        Me.grpBacklight.Controls.Add(Me.optBacklightON)
        Me.grpBacklight.Controls.Add(Me.lblPWM1)
        Me.grpBacklight.Controls.Add(Me.lblPWM0)
        Me.grpBacklight.Controls.Add(Me.sldPWM1)
        Me.grpBacklight.Controls.Add(Me.sldPWM0)
        Me.grpBacklight.Location = New System.Drawing.Point(8, 112)
        Me.grpBacklight.Name = "grpBacklight"
        Me.grpBacklight.Size = New System.Drawing.Size(264, 185)
        Me.grpBacklight.TabIndex = 6
        Me.grpBacklight.TabStop = False
        Me.grpBacklight.Text = "Backlight"
        '
        'optTinStandBy
        '
        Me.optTinStandBy.AutoSize = True
        Me.optTinStandBy.Location = New System.Drawing.Point(10, 56)
        Me.optTinStandBy.Name = "optTinStandBy"
        Me.optTinStandBy.Size = New System.Drawing.Size(84, 17)
        Me.optTinStandBy.TabIndex = 8
        Me.optTinStandBy.Text = "Show only T"
        Me.optTinStandBy.UseVisualStyleBackColor = True
        '
        'lblProximity
        '
        Me.lblProximity.Location = New System.Drawing.Point(91, 34)
        Me.lblProximity.Name = "lblProximity"
        Me.lblProximity.Size = New System.Drawing.Size(116, 18)
        Me.lblProximity.TabIndex = 2
        Me.lblProximity.Text = "Proximity Time (sec):"
        Me.lblProximity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProximity
        '
        Me.txtProximity.Location = New System.Drawing.Point(213, 33)
        Me.txtProximity.MaxLength = 5
        Me.txtProximity.Name = "txtProximity"
        Me.txtProximity.Size = New System.Drawing.Size(44, 20)
        Me.txtProximity.TabIndex = 3
        Me.txtProximity.Text = "0"
        '
        'lblPWM1
        '
        Me.lblPWM1.Location = New System.Drawing.Point(10, 130)
        Me.lblPWM1.Name = "lblPWM1"
        Me.lblPWM1.Size = New System.Drawing.Size(43, 13)
        Me.lblPWM1.TabIndex = 6
        Me.lblPWM1.Text = "Notte:"
        Me.lblPWM1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPWM0
        '
        Me.lblPWM0.Location = New System.Drawing.Point(10, 89)
        Me.lblPWM0.Name = "lblPWM0"
        Me.lblPWM0.Size = New System.Drawing.Size(43, 13)
        Me.lblPWM0.TabIndex = 4
        Me.lblPWM0.Text = "Giorno:"
        Me.lblPWM0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sldPWM1
        '
        Me.sldPWM1.LargeChange = 10
        Me.sldPWM1.Location = New System.Drawing.Point(54, 115)
        Me.sldPWM1.Maximum = 200
        Me.sldPWM1.Name = "sldPWM1"
        Me.sldPWM1.Size = New System.Drawing.Size(200, 45)
        Me.sldPWM1.TabIndex = 7
        Me.sldPWM1.TickFrequency = 50
        Me.sldPWM1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sldPWM1.Value = 50
        '
        'sldPWM0
        '
        Me.sldPWM0.LargeChange = 10
        Me.sldPWM0.Location = New System.Drawing.Point(54, 76)
        Me.sldPWM0.Maximum = 200
        Me.sldPWM0.Name = "sldPWM0"
        Me.sldPWM0.Size = New System.Drawing.Size(200, 45)
        Me.sldPWM0.TabIndex = 5
        Me.sldPWM0.TickFrequency = 50
        Me.sldPWM0.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sldPWM0.Value = 200
        '
        'lblOffsetC
        '
        Me.lblOffsetC.Location = New System.Drawing.Point(57, 27)
        Me.lblOffsetC.Name = "lblOffsetC"
        Me.lblOffsetC.Size = New System.Drawing.Size(24, 14)
        Me.lblOffsetC.TabIndex = 1
        Me.lblOffsetC.Text = "°C"
        Me.lblOffsetC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOffset
        '
        Me.txtOffset.Location = New System.Drawing.Point(14, 26)
        Me.txtOffset.MaxLength = 5
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.Size = New System.Drawing.Size(44, 20)
        Me.txtOffset.TabIndex = 0
        Me.txtOffset.Text = "0"
        '
        'grpHumidity
        '
        Me.grpHumidity.Controls.Add(Me.lblH2C)
        Me.grpHumidity.Controls.Add(Me.lblH1C)
        Me.grpHumidity.Controls.Add(Me.lblTh2C)
        Me.grpHumidity.Controls.Add(Me.lblTh1C)
        Me.grpHumidity.Controls.Add(Me.txtHysteresis2)
        Me.grpHumidity.Controls.Add(Me.optHumidityOFF)
        Me.grpHumidity.Controls.Add(Me.lblHysteresis2)
        Me.grpHumidity.Controls.Add(Me.optHumidityON)
        Me.grpHumidity.Controls.Add(Me.txtThreshold2)
        Me.grpHumidity.Controls.Add(Me.lblThreshold2)
        Me.grpHumidity.Controls.Add(Me.txtHysteresis1)
        Me.grpHumidity.Controls.Add(Me.lblThreshold1)
        Me.grpHumidity.Controls.Add(Me.txtThreshold1)
        Me.grpHumidity.Controls.Add(Me.lblHysteresis1)
        Me.grpHumidity.Location = New System.Drawing.Point(276, 112)
        Me.grpHumidity.Name = "grpHumidity"
        Me.grpHumidity.Size = New System.Drawing.Size(172, 185)
        Me.grpHumidity.TabIndex = 4
        Me.grpHumidity.TabStop = False
        Me.grpHumidity.Text = "Humidity"
        '
        'lblH2C
        '
        Me.lblH2C.Location = New System.Drawing.Point(138, 140)
        Me.lblH2C.Name = "lblH2C"
        Me.lblH2C.Size = New System.Drawing.Size(24, 14)
        Me.lblH2C.TabIndex = 11
        Me.lblH2C.Text = "°C"
        Me.lblH2C.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblH1C
        '
        Me.lblH1C.Location = New System.Drawing.Point(138, 118)
        Me.lblH1C.Name = "lblH1C"
        Me.lblH1C.Size = New System.Drawing.Size(24, 14)
        Me.lblH1C.TabIndex = 10
        Me.lblH1C.Text = "°C"
        Me.lblH1C.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTh2C
        '
        Me.lblTh2C.Location = New System.Drawing.Point(138, 96)
        Me.lblTh2C.Name = "lblTh2C"
        Me.lblTh2C.Size = New System.Drawing.Size(24, 14)
        Me.lblTh2C.TabIndex = 9
        Me.lblTh2C.Text = "°C"
        Me.lblTh2C.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTh1C
        '
        Me.lblTh1C.Location = New System.Drawing.Point(138, 74)
        Me.lblTh1C.Name = "lblTh1C"
        Me.lblTh1C.Size = New System.Drawing.Size(24, 14)
        Me.lblTh1C.TabIndex = 8
        Me.lblTh1C.Text = "°C"
        Me.lblTh1C.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHysteresis2
        '
        Me.txtHysteresis2.Location = New System.Drawing.Point(92, 138)
        Me.txtHysteresis2.MaxLength = 4
        Me.txtHysteresis2.Name = "txtHysteresis2"
        Me.txtHysteresis2.Size = New System.Drawing.Size(44, 20)
        Me.txtHysteresis2.TabIndex = 7
        Me.txtHysteresis2.Text = "1,0"
        '
        'optHumidityOFF
        '
        Me.optHumidityOFF.AutoSize = True
        Me.optHumidityOFF.Checked = True
        Me.optHumidityOFF.Location = New System.Drawing.Point(10, 20)
        Me.optHumidityOFF.Name = "optHumidityOFF"
        Me.optHumidityOFF.Size = New System.Drawing.Size(66, 17)
        Me.optHumidityOFF.TabIndex = 0
        Me.optHumidityOFF.TabStop = True
        Me.optHumidityOFF.Text = "Disabled"
        Me.optHumidityOFF.UseVisualStyleBackColor = True
        '
        'lblHysteresis2
        '
        Me.lblHysteresis2.AutoSize = True
        Me.lblHysteresis2.Location = New System.Drawing.Point(18, 140)
        Me.lblHysteresis2.Name = "lblHysteresis2"
        Me.lblHysteresis2.Size = New System.Drawing.Size(67, 13)
        Me.lblHysteresis2.TabIndex = 6
        Me.lblHysteresis2.Text = "Hysteresis 2:"
        '
        'optHumidityON
        '
        Me.optHumidityON.AutoSize = True
        Me.optHumidityON.Location = New System.Drawing.Point(10, 38)
        Me.optHumidityON.Name = "optHumidityON"
        Me.optHumidityON.Size = New System.Drawing.Size(64, 17)
        Me.optHumidityON.TabIndex = 1
        Me.optHumidityON.Text = "Enabled"
        Me.optHumidityON.UseVisualStyleBackColor = True
        '
        'txtThreshold2
        '
        Me.txtThreshold2.Location = New System.Drawing.Point(92, 116)
        Me.txtThreshold2.MaxLength = 4
        Me.txtThreshold2.Name = "txtThreshold2"
        Me.txtThreshold2.Size = New System.Drawing.Size(44, 20)
        Me.txtThreshold2.TabIndex = 5
        Me.txtThreshold2.Text = "18,0"
        '
        'lblThreshold2
        '
        Me.lblThreshold2.AutoSize = True
        Me.lblThreshold2.Location = New System.Drawing.Point(18, 118)
        Me.lblThreshold2.Name = "lblThreshold2"
        Me.lblThreshold2.Size = New System.Drawing.Size(66, 13)
        Me.lblThreshold2.TabIndex = 4
        Me.lblThreshold2.Text = "Threshold 2:"
        '
        'txtHysteresis1
        '
        Me.txtHysteresis1.Location = New System.Drawing.Point(92, 94)
        Me.txtHysteresis1.MaxLength = 4
        Me.txtHysteresis1.Name = "txtHysteresis1"
        Me.txtHysteresis1.Size = New System.Drawing.Size(44, 20)
        Me.txtHysteresis1.TabIndex = 3
        Me.txtHysteresis1.Text = "1,0"
        '
        'lblThreshold1
        '
        Me.lblThreshold1.AutoSize = True
        Me.lblThreshold1.Location = New System.Drawing.Point(18, 74)
        Me.lblThreshold1.Name = "lblThreshold1"
        Me.lblThreshold1.Size = New System.Drawing.Size(66, 13)
        Me.lblThreshold1.TabIndex = 0
        Me.lblThreshold1.Text = "Threshold 1:"
        '
        'txtThreshold1
        '
        Me.txtThreshold1.Location = New System.Drawing.Point(92, 72)
        Me.txtThreshold1.MaxLength = 4
        Me.txtThreshold1.Name = "txtThreshold1"
        Me.txtThreshold1.Size = New System.Drawing.Size(44, 20)
        Me.txtThreshold1.TabIndex = 1
        Me.txtThreshold1.Text = "14,0"
        '
        'lblHysteresis1
        '
        Me.lblHysteresis1.AutoSize = True
        Me.lblHysteresis1.Location = New System.Drawing.Point(18, 96)
        Me.lblHysteresis1.Name = "lblHysteresis1"
        Me.lblHysteresis1.Size = New System.Drawing.Size(67, 13)
        Me.lblHysteresis1.TabIndex = 2
        Me.lblHysteresis1.Text = "Hysteresis 1:"
        '
        'grpOffset
        '
        Me.grpOffset.Controls.Add(Me.txtOffset)
        Me.grpOffset.Controls.Add(Me.lblOffsetC)
        Me.grpOffset.Location = New System.Drawing.Point(272, 36)
        Me.grpOffset.Name = "grpOffset"
        Me.grpOffset.Size = New System.Drawing.Size(87, 67)
        Me.grpOffset.TabIndex = 5
        Me.grpOffset.TabStop = False
        Me.grpOffset.Text = "Offset"
        '
        'chkPWMLow
        '
        Me.chkPWMLow.AutoSize = True
        Me.chkPWMLow.Location = New System.Drawing.Point(10, 160)
        Me.chkPWMLow.Name = "chkPWMLow"
        Me.chkPWMLow.Size = New System.Drawing.Size(140, 17)
        Me.chkPWMLow.TabIndex = 9
        Me.chkPWMLow.Text = "Night Setting in Standby"
        Me.chkPWMLow.UseVisualStyleBackColor = True
        '
        'chkFan
        '
        Me.chkFan.AutoSize = True
        Me.chkFan.Location = New System.Drawing.Point(19, 85)
        Me.chkFan.Name = "chkFan"
        Me.chkFan.Size = New System.Drawing.Size(94, 17)
        Me.chkFan.TabIndex = 11
        Me.chkFan.Text = "Show Fan Coil"
        Me.chkFan.UseVisualStyleBackColor = True
        '
        'frmDFIGLASSCTCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(451, 301)
        Me.Controls.Add(Me.chkFan)
        Me.Controls.Add(Me.grpOffset)
        Me.Controls.Add(Me.grpHumidity)
        Me.Controls.Add(Me.grpBacklight)
        Me.Controls.Add(Me.grpBuzzer)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFIGLASSCTCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFIGLASS/CT CONFIGURATION"
        Me.TopMost = True
        Me.grpBuzzer.ResumeLayout(False)
        Me.grpBuzzer.PerformLayout()
        Me.grpBacklight.ResumeLayout(False)
        Me.grpBacklight.PerformLayout()
        CType(Me.sldPWM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldPWM0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHumidity.ResumeLayout(False)
        Me.grpHumidity.PerformLayout()
        Me.grpOffset.ResumeLayout(False)
        Me.grpOffset.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optBuzzerON As System.Windows.Forms.RadioButton
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpBuzzer As System.Windows.Forms.GroupBox
    Friend WithEvents optBuzzerOFF As System.Windows.Forms.RadioButton
    Friend WithEvents optBacklightOFF As System.Windows.Forms.RadioButton
    Friend WithEvents optBacklightON As System.Windows.Forms.RadioButton
    Friend WithEvents grpBacklight As System.Windows.Forms.GroupBox
    Friend WithEvents txtOffset As System.Windows.Forms.TextBox
    Friend WithEvents sldPWM0 As System.Windows.Forms.TrackBar
    Friend WithEvents lblOffsetC As System.Windows.Forms.Label
    Friend WithEvents lblPWM1 As System.Windows.Forms.Label
    Friend WithEvents lblPWM0 As System.Windows.Forms.Label
    Friend WithEvents sldPWM1 As System.Windows.Forms.TrackBar
    Friend WithEvents grpHumidity As System.Windows.Forms.GroupBox
    Friend WithEvents optHumidityOFF As System.Windows.Forms.RadioButton
    Friend WithEvents optHumidityON As System.Windows.Forms.RadioButton
    Friend WithEvents lblProximity As System.Windows.Forms.Label
    Friend WithEvents txtProximity As System.Windows.Forms.TextBox
    Friend WithEvents grpOffset As System.Windows.Forms.GroupBox
    Friend WithEvents optTinStandBy As System.Windows.Forms.RadioButton
    Friend WithEvents txtHysteresis2 As System.Windows.Forms.TextBox
    Friend WithEvents lblHysteresis2 As System.Windows.Forms.Label
    Friend WithEvents txtThreshold2 As System.Windows.Forms.TextBox
    Friend WithEvents lblThreshold2 As System.Windows.Forms.Label
    Friend WithEvents txtHysteresis1 As System.Windows.Forms.TextBox
    Friend WithEvents lblThreshold1 As System.Windows.Forms.Label
    Friend WithEvents txtThreshold1 As System.Windows.Forms.TextBox
    Friend WithEvents lblHysteresis1 As System.Windows.Forms.Label
    Friend WithEvents lblH2C As System.Windows.Forms.Label
    Friend WithEvents lblH1C As System.Windows.Forms.Label
    Friend WithEvents lblTh2C As System.Windows.Forms.Label
    Friend WithEvents lblTh1C As System.Windows.Forms.Label
    Friend WithEvents chkPWMLow As System.Windows.Forms.CheckBox
    Friend WithEvents chkFan As System.Windows.Forms.CheckBox
End Class
