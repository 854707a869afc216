<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpy
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtbSpy = New System.Windows.Forms.RichTextBox
        Me.grpGeneric = New System.Windows.Forms.GroupBox
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnStart = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.grpDFCP = New System.Windows.Forms.GroupBox
        Me.lblStop = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.btnPICStop = New System.Windows.Forms.Button
        Me.btnWEBSStop = New System.Windows.Forms.Button
        Me.btnCOMStop = New System.Windows.Forms.Button
        Me.btnBusStop = New System.Windows.Forms.Button
        Me.btnPICStart = New System.Windows.Forms.Button
        Me.btnWEBSStart = New System.Windows.Forms.Button
        Me.btnCOMStart = New System.Windows.Forms.Button
        Me.btnBusStart = New System.Windows.Forms.Button
        Me.grpDFRS = New System.Windows.Forms.GroupBox
        Me.btnDFRSStop = New System.Windows.Forms.Button
        Me.btnDFRSStart = New System.Windows.Forms.Button
        Me.grpProtocol = New System.Windows.Forms.GroupBox
        Me.optGeneric = New System.Windows.Forms.RadioButton
        Me.optScript = New System.Windows.Forms.RadioButton
        Me.optWebs = New System.Windows.Forms.RadioButton
        Me.optDFCP = New System.Windows.Forms.RadioButton
        Me.optMCP = New System.Windows.Forms.RadioButton
        Me.optDMX = New System.Windows.Forms.RadioButton
        Me.optDali = New System.Windows.Forms.RadioButton
        Me.optRTU = New System.Windows.Forms.RadioButton
        Me.optDXP = New System.Windows.Forms.RadioButton
        Me.optFXP = New System.Windows.Forms.RadioButton
        Me.optVPWMTBE = New System.Windows.Forms.RadioButton
        Me.optVPWM = New System.Windows.Forms.RadioButton
        Me.grpFilterDFCP = New System.Windows.Forms.GroupBox
        Me.chkDFCPRetry = New System.Windows.Forms.CheckBox
        Me.chkDFCPNone = New System.Windows.Forms.CheckBox
        Me.btnDisableDFCP = New System.Windows.Forms.Button
        Me.chkDFCPAcknowledge = New System.Windows.Forms.CheckBox
        Me.chkDFCPCommand = New System.Windows.Forms.CheckBox
        Me.chkDFCPReset = New System.Windows.Forms.CheckBox
        Me.chkDFCPTX3 = New System.Windows.Forms.CheckBox
        Me.chkDFCPProgram = New System.Windows.Forms.CheckBox
        Me.btnEnableDFCP = New System.Windows.Forms.Button
        Me.chkDFCPPolling = New System.Windows.Forms.CheckBox
        Me.chkDFCPBoot = New System.Windows.Forms.CheckBox
        Me.chkDFCPSelfPolling = New System.Windows.Forms.CheckBox
        Me.chkDFCPID = New System.Windows.Forms.CheckBox
        Me.chkDFCPClock = New System.Windows.Forms.CheckBox
        Me.chkDFCPMemory = New System.Windows.Forms.CheckBox
        Me.grpFilterMCP = New System.Windows.Forms.GroupBox
        Me.pnlMessage = New System.Windows.Forms.Panel
        Me.chkMCPRetry = New System.Windows.Forms.CheckBox
        Me.chkMCPAckRx = New System.Windows.Forms.CheckBox
        Me.chkMCPAckTx = New System.Windows.Forms.CheckBox
        Me.chkMCPPolling = New System.Windows.Forms.CheckBox
        Me.chkMCPTX3 = New System.Windows.Forms.CheckBox
        Me.chkMCPCommand = New System.Windows.Forms.CheckBox
        Me.chkMCPSync = New System.Windows.Forms.CheckBox
        Me.pnlProtocol = New System.Windows.Forms.Panel
        Me.chkVPWMXRx = New System.Windows.Forms.CheckBox
        Me.chkVPWMXTx = New System.Windows.Forms.CheckBox
        Me.chkVPWM16Rx = New System.Windows.Forms.CheckBox
        Me.chkVPWM16Tx = New System.Windows.Forms.CheckBox
        Me.chkVPWM8Rx = New System.Windows.Forms.CheckBox
        Me.chkVPWM8Tx = New System.Windows.Forms.CheckBox
        Me.btnDisableMCP = New System.Windows.Forms.Button
        Me.btnEnableMCP = New System.Windows.Forms.Button
        Me.chkSPI90 = New System.Windows.Forms.CheckBox
        Me.chkSPI59 = New System.Windows.Forms.CheckBox
        Me.chkSPI58 = New System.Windows.Forms.CheckBox
        Me.chkSPI51 = New System.Windows.Forms.CheckBox
        Me.chkSPI48 = New System.Windows.Forms.CheckBox
        Me.chkSPI50 = New System.Windows.Forms.CheckBox
        Me.grpFilterSPI = New System.Windows.Forms.GroupBox
        Me.chkSPI91 = New System.Windows.Forms.CheckBox
        Me.chkSPI81 = New System.Windows.Forms.CheckBox
        Me.btnDisableSPI = New System.Windows.Forms.Button
        Me.chkSPI10 = New System.Windows.Forms.CheckBox
        Me.chkSPIC0 = New System.Windows.Forms.CheckBox
        Me.chkSPIB0 = New System.Windows.Forms.CheckBox
        Me.chkSPIA0 = New System.Windows.Forms.CheckBox
        Me.btnEnableSPI = New System.Windows.Forms.Button
        Me.chkSPID0 = New System.Windows.Forms.CheckBox
        Me.chkSPI11 = New System.Windows.Forms.CheckBox
        Me.chkSPI12 = New System.Windows.Forms.CheckBox
        Me.chkSPI89 = New System.Windows.Forms.CheckBox
        Me.chkSPI79 = New System.Windows.Forms.CheckBox
        Me.chkSPI69 = New System.Windows.Forms.CheckBox
        Me.chkSPI14 = New System.Windows.Forms.CheckBox
        Me.chkSPI88 = New System.Windows.Forms.CheckBox
        Me.chkSPI78 = New System.Windows.Forms.CheckBox
        Me.chkSPI68 = New System.Windows.Forms.CheckBox
        Me.chkSPI13 = New System.Windows.Forms.CheckBox
        Me.chkSPI71 = New System.Windows.Forms.CheckBox
        Me.chkSPI61 = New System.Windows.Forms.CheckBox
        Me.chkSPI80 = New System.Windows.Forms.CheckBox
        Me.chkSPI70 = New System.Windows.Forms.CheckBox
        Me.chkSPI60 = New System.Windows.Forms.CheckBox
        Me.grpGeneric.SuspendLayout()
        Me.grpDFCP.SuspendLayout()
        Me.grpDFRS.SuspendLayout()
        Me.grpProtocol.SuspendLayout()
        Me.grpFilterDFCP.SuspendLayout()
        Me.grpFilterMCP.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.pnlProtocol.SuspendLayout()
        Me.grpFilterSPI.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbSpy
        '
        Me.rtbSpy.BackColor = System.Drawing.SystemColors.Window
        Me.rtbSpy.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSpy.Location = New System.Drawing.Point(197, 7)
        Me.rtbSpy.Name = "rtbSpy"
        Me.rtbSpy.ReadOnly = True
        Me.rtbSpy.Size = New System.Drawing.Size(636, 618)
        Me.rtbSpy.TabIndex = 0
        Me.rtbSpy.Text = ""
        Me.rtbSpy.WordWrap = False
        '
        'grpGeneric
        '
        Me.grpGeneric.Controls.Add(Me.btnStop)
        Me.grpGeneric.Controls.Add(Me.btnStart)
        Me.grpGeneric.Location = New System.Drawing.Point(6, 76)
        Me.grpGeneric.Name = "grpGeneric"
        Me.grpGeneric.Size = New System.Drawing.Size(86, 72)
        Me.grpGeneric.TabIndex = 4
        Me.grpGeneric.TabStop = False
        Me.grpGeneric.Text = "Generic Spy"
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(8, 44)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(70, 21)
        Me.btnStop.TabIndex = 6
        Me.btnStop.Text = "Sto&p"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.Location = New System.Drawing.Point(8, 22)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(70, 21)
        Me.btnStart.TabIndex = 5
        Me.btnStart.Text = "&Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(15, 152)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(68, 15)
        Me.lblStatus.TabIndex = 7
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(14, 192)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 21)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(14, 170)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(70, 21)
        Me.btnRefresh.TabIndex = 8
        Me.btnRefresh.Text = "&Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'grpDFCP
        '
        Me.grpDFCP.Controls.Add(Me.lblStop)
        Me.grpDFCP.Controls.Add(Me.lblStart)
        Me.grpDFCP.Controls.Add(Me.btnPICStop)
        Me.grpDFCP.Controls.Add(Me.btnWEBSStop)
        Me.grpDFCP.Controls.Add(Me.btnCOMStop)
        Me.grpDFCP.Controls.Add(Me.btnBusStop)
        Me.grpDFCP.Controls.Add(Me.btnPICStart)
        Me.grpDFCP.Controls.Add(Me.btnWEBSStart)
        Me.grpDFCP.Controls.Add(Me.btnCOMStart)
        Me.grpDFCP.Controls.Add(Me.btnBusStart)
        Me.grpDFCP.Location = New System.Drawing.Point(4, 216)
        Me.grpDFCP.Name = "grpDFCP"
        Me.grpDFCP.Size = New System.Drawing.Size(188, 130)
        Me.grpDFCP.TabIndex = 23
        Me.grpDFCP.TabStop = False
        Me.grpDFCP.Text = "DFCP / MCP"
        '
        'lblStop
        '
        Me.lblStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStop.Location = New System.Drawing.Point(111, 17)
        Me.lblStop.Name = "lblStop"
        Me.lblStop.Size = New System.Drawing.Size(63, 13)
        Me.lblStop.TabIndex = 29
        Me.lblStop.Text = "Stop"
        Me.lblStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStart
        '
        Me.lblStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.Location = New System.Drawing.Point(12, 17)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(63, 13)
        Me.lblStart.TabIndex = 24
        Me.lblStart.Text = "Start"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPICStop
        '
        Me.btnPICStop.Location = New System.Drawing.Point(107, 100)
        Me.btnPICStop.Name = "btnPICStop"
        Me.btnPICStop.Size = New System.Drawing.Size(70, 21)
        Me.btnPICStop.TabIndex = 33
        Me.btnPICStop.Text = "PIC SPI"
        Me.btnPICStop.UseVisualStyleBackColor = True
        '
        'btnWEBSStop
        '
        Me.btnWEBSStop.Location = New System.Drawing.Point(107, 78)
        Me.btnWEBSStop.Name = "btnWEBSStop"
        Me.btnWEBSStop.Size = New System.Drawing.Size(70, 21)
        Me.btnWEBSStop.TabIndex = 32
        Me.btnWEBSStop.Text = "WEBS SPI"
        Me.btnWEBSStop.UseVisualStyleBackColor = True
        '
        'btnCOMStop
        '
        Me.btnCOMStop.Location = New System.Drawing.Point(107, 56)
        Me.btnCOMStop.Name = "btnCOMStop"
        Me.btnCOMStop.Size = New System.Drawing.Size(70, 21)
        Me.btnCOMStop.TabIndex = 31
        Me.btnCOMStop.Text = "Other COM"
        Me.btnCOMStop.UseVisualStyleBackColor = True
        '
        'btnBusStop
        '
        Me.btnBusStop.Location = New System.Drawing.Point(107, 34)
        Me.btnBusStop.Name = "btnBusStop"
        Me.btnBusStop.Size = New System.Drawing.Size(70, 21)
        Me.btnBusStop.TabIndex = 30
        Me.btnBusStop.Text = "PIC Bus"
        Me.btnBusStop.UseVisualStyleBackColor = True
        '
        'btnPICStart
        '
        Me.btnPICStart.Location = New System.Drawing.Point(8, 100)
        Me.btnPICStart.Name = "btnPICStart"
        Me.btnPICStart.Size = New System.Drawing.Size(70, 21)
        Me.btnPICStart.TabIndex = 28
        Me.btnPICStart.Text = "PIC SPI"
        Me.btnPICStart.UseVisualStyleBackColor = True
        '
        'btnWEBSStart
        '
        Me.btnWEBSStart.Location = New System.Drawing.Point(8, 78)
        Me.btnWEBSStart.Name = "btnWEBSStart"
        Me.btnWEBSStart.Size = New System.Drawing.Size(70, 21)
        Me.btnWEBSStart.TabIndex = 27
        Me.btnWEBSStart.Text = "WEBS SPI"
        Me.btnWEBSStart.UseVisualStyleBackColor = True
        '
        'btnCOMStart
        '
        Me.btnCOMStart.Location = New System.Drawing.Point(8, 56)
        Me.btnCOMStart.Name = "btnCOMStart"
        Me.btnCOMStart.Size = New System.Drawing.Size(70, 21)
        Me.btnCOMStart.TabIndex = 26
        Me.btnCOMStart.Text = "Other COM"
        Me.btnCOMStart.UseVisualStyleBackColor = True
        '
        'btnBusStart
        '
        Me.btnBusStart.Location = New System.Drawing.Point(8, 34)
        Me.btnBusStart.Name = "btnBusStart"
        Me.btnBusStart.Size = New System.Drawing.Size(70, 21)
        Me.btnBusStart.TabIndex = 25
        Me.btnBusStart.Text = "PIC Bus"
        Me.btnBusStart.UseVisualStyleBackColor = True
        '
        'grpDFRS
        '
        Me.grpDFRS.Controls.Add(Me.btnDFRSStop)
        Me.grpDFRS.Controls.Add(Me.btnDFRSStart)
        Me.grpDFRS.Location = New System.Drawing.Point(6, 3)
        Me.grpDFRS.Name = "grpDFRS"
        Me.grpDFRS.Size = New System.Drawing.Size(86, 72)
        Me.grpDFRS.TabIndex = 1
        Me.grpDFRS.TabStop = False
        Me.grpDFRS.Text = "DFRS/DFTS"
        '
        'btnDFRSStop
        '
        Me.btnDFRSStop.Location = New System.Drawing.Point(8, 42)
        Me.btnDFRSStop.Name = "btnDFRSStop"
        Me.btnDFRSStop.Size = New System.Drawing.Size(70, 21)
        Me.btnDFRSStop.TabIndex = 3
        Me.btnDFRSStop.Text = "Stop"
        Me.btnDFRSStop.UseVisualStyleBackColor = True
        '
        'btnDFRSStart
        '
        Me.btnDFRSStart.Location = New System.Drawing.Point(8, 20)
        Me.btnDFRSStart.Name = "btnDFRSStart"
        Me.btnDFRSStart.Size = New System.Drawing.Size(70, 21)
        Me.btnDFRSStart.TabIndex = 2
        Me.btnDFRSStart.Text = "Start"
        Me.btnDFRSStart.UseVisualStyleBackColor = True
        '
        'grpProtocol
        '
        Me.grpProtocol.Controls.Add(Me.optGeneric)
        Me.grpProtocol.Controls.Add(Me.optScript)
        Me.grpProtocol.Controls.Add(Me.optWebs)
        Me.grpProtocol.Controls.Add(Me.optDFCP)
        Me.grpProtocol.Controls.Add(Me.optMCP)
        Me.grpProtocol.Controls.Add(Me.optDMX)
        Me.grpProtocol.Controls.Add(Me.optDali)
        Me.grpProtocol.Controls.Add(Me.optRTU)
        Me.grpProtocol.Controls.Add(Me.optDXP)
        Me.grpProtocol.Controls.Add(Me.optFXP)
        Me.grpProtocol.Controls.Add(Me.optVPWMTBE)
        Me.grpProtocol.Controls.Add(Me.optVPWM)
        Me.grpProtocol.Location = New System.Drawing.Point(96, 2)
        Me.grpProtocol.Name = "grpProtocol"
        Me.grpProtocol.Size = New System.Drawing.Size(96, 213)
        Me.grpProtocol.TabIndex = 10
        Me.grpProtocol.TabStop = False
        Me.grpProtocol.Text = "Protocol"
        '
        'optGeneric
        '
        Me.optGeneric.AutoSize = True
        Me.optGeneric.Location = New System.Drawing.Point(10, 190)
        Me.optGeneric.Name = "optGeneric"
        Me.optGeneric.Size = New System.Drawing.Size(62, 17)
        Me.optGeneric.TabIndex = 22
        Me.optGeneric.Text = "Generic"
        Me.optGeneric.UseVisualStyleBackColor = True
        '
        'optScript
        '
        Me.optScript.AutoSize = True
        Me.optScript.Location = New System.Drawing.Point(10, 174)
        Me.optScript.Name = "optScript"
        Me.optScript.Size = New System.Drawing.Size(52, 17)
        Me.optScript.TabIndex = 21
        Me.optScript.Text = "Script"
        Me.optScript.UseVisualStyleBackColor = True
        '
        'optWebs
        '
        Me.optWebs.AutoSize = True
        Me.optWebs.Location = New System.Drawing.Point(10, 158)
        Me.optWebs.Name = "optWebs"
        Me.optWebs.Size = New System.Drawing.Size(73, 17)
        Me.optWebs.TabIndex = 20
        Me.optWebs.Text = "Webs SPI"
        Me.optWebs.UseVisualStyleBackColor = True
        '
        'optDFCP
        '
        Me.optDFCP.AutoSize = True
        Me.optDFCP.Location = New System.Drawing.Point(10, 142)
        Me.optDFCP.Name = "optDFCP"
        Me.optDFCP.Size = New System.Drawing.Size(73, 17)
        Me.optDFCP.TabIndex = 19
        Me.optDFCP.Text = "DFCP SPI"
        Me.optDFCP.UseVisualStyleBackColor = True
        '
        'optMCP
        '
        Me.optMCP.AutoSize = True
        Me.optMCP.Location = New System.Drawing.Point(10, 126)
        Me.optMCP.Name = "optMCP"
        Me.optMCP.Size = New System.Drawing.Size(68, 17)
        Me.optMCP.TabIndex = 18
        Me.optMCP.Text = "MCP SPI"
        Me.optMCP.UseVisualStyleBackColor = True
        '
        'optDMX
        '
        Me.optDMX.AutoSize = True
        Me.optDMX.Location = New System.Drawing.Point(10, 110)
        Me.optDMX.Name = "optDMX"
        Me.optDMX.Size = New System.Drawing.Size(49, 17)
        Me.optDMX.TabIndex = 17
        Me.optDMX.Text = "DMX"
        Me.optDMX.UseVisualStyleBackColor = True
        '
        'optDali
        '
        Me.optDali.AutoSize = True
        Me.optDali.Location = New System.Drawing.Point(10, 94)
        Me.optDali.Name = "optDali"
        Me.optDali.Size = New System.Drawing.Size(49, 17)
        Me.optDali.TabIndex = 16
        Me.optDali.Text = "DALI"
        Me.optDali.UseVisualStyleBackColor = True
        '
        'optRTU
        '
        Me.optRTU.AutoSize = True
        Me.optRTU.Location = New System.Drawing.Point(10, 78)
        Me.optRTU.Name = "optRTU"
        Me.optRTU.Size = New System.Drawing.Size(63, 17)
        Me.optRTU.TabIndex = 15
        Me.optRTU.Text = "Modbus"
        Me.optRTU.UseVisualStyleBackColor = True
        '
        'optDXP
        '
        Me.optDXP.AutoSize = True
        Me.optDXP.Location = New System.Drawing.Point(10, 62)
        Me.optDXP.Name = "optDXP"
        Me.optDXP.Size = New System.Drawing.Size(80, 17)
        Me.optDXP.TabIndex = 14
        Me.optDXP.Text = "DXP/DXP+"
        Me.optDXP.UseVisualStyleBackColor = True
        '
        'optFXP
        '
        Me.optFXP.AutoSize = True
        Me.optFXP.Location = New System.Drawing.Point(10, 46)
        Me.optFXP.Name = "optFXP"
        Me.optFXP.Size = New System.Drawing.Size(51, 17)
        Me.optFXP.TabIndex = 13
        Me.optFXP.Text = "FXP+"
        Me.optFXP.UseVisualStyleBackColor = True
        '
        'optVPWMTBE
        '
        Me.optVPWMTBE.AutoSize = True
        Me.optVPWMTBE.Checked = True
        Me.optVPWMTBE.Location = New System.Drawing.Point(10, 30)
        Me.optVPWMTBE.Name = "optVPWMTBE"
        Me.optVPWMTBE.Size = New System.Drawing.Size(61, 17)
        Me.optVPWMTBE.TabIndex = 12
        Me.optVPWMTBE.TabStop = True
        Me.optVPWMTBE.Text = "Domino"
        Me.optVPWMTBE.UseVisualStyleBackColor = True
        '
        'optVPWM
        '
        Me.optVPWM.AutoSize = True
        Me.optVPWM.Location = New System.Drawing.Point(10, 14)
        Me.optVPWM.Name = "optVPWM"
        Me.optVPWM.Size = New System.Drawing.Size(65, 17)
        Me.optVPWM.TabIndex = 11
        Me.optVPWM.Text = "Contatto"
        Me.optVPWM.UseVisualStyleBackColor = True
        '
        'grpFilterDFCP
        '
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPRetry)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPNone)
        Me.grpFilterDFCP.Controls.Add(Me.btnDisableDFCP)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPAcknowledge)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPCommand)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPReset)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPTX3)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPProgram)
        Me.grpFilterDFCP.Controls.Add(Me.btnEnableDFCP)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPPolling)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPBoot)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPSelfPolling)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPID)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPClock)
        Me.grpFilterDFCP.Controls.Add(Me.chkDFCPMemory)
        Me.grpFilterDFCP.Location = New System.Drawing.Point(4, 346)
        Me.grpFilterDFCP.Name = "grpFilterDFCP"
        Me.grpFilterDFCP.Size = New System.Drawing.Size(188, 280)
        Me.grpFilterDFCP.TabIndex = 34
        Me.grpFilterDFCP.TabStop = False
        Me.grpFilterDFCP.Text = "FILTERS"
        '
        'chkDFCPRetry
        '
        Me.chkDFCPRetry.AutoSize = True
        Me.chkDFCPRetry.Checked = True
        Me.chkDFCPRetry.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPRetry.Location = New System.Drawing.Point(10, 212)
        Me.chkDFCPRetry.Name = "chkDFCPRetry"
        Me.chkDFCPRetry.Size = New System.Drawing.Size(51, 17)
        Me.chkDFCPRetry.TabIndex = 47
        Me.chkDFCPRetry.Text = "Retry"
        Me.chkDFCPRetry.UseVisualStyleBackColor = True
        '
        'chkDFCPNone
        '
        Me.chkDFCPNone.AutoSize = True
        Me.chkDFCPNone.Checked = True
        Me.chkDFCPNone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPNone.Location = New System.Drawing.Point(10, 20)
        Me.chkDFCPNone.Name = "chkDFCPNone"
        Me.chkDFCPNone.Size = New System.Drawing.Size(55, 17)
        Me.chkDFCPNone.TabIndex = 35
        Me.chkDFCPNone.Text = "Empty"
        Me.chkDFCPNone.UseVisualStyleBackColor = True
        '
        'btnDisableDFCP
        '
        Me.btnDisableDFCP.Location = New System.Drawing.Point(108, 250)
        Me.btnDisableDFCP.Name = "btnDisableDFCP"
        Me.btnDisableDFCP.Size = New System.Drawing.Size(70, 21)
        Me.btnDisableDFCP.TabIndex = 49
        Me.btnDisableDFCP.Text = "Disable All"
        Me.btnDisableDFCP.UseVisualStyleBackColor = True
        '
        'chkDFCPAcknowledge
        '
        Me.chkDFCPAcknowledge.AutoSize = True
        Me.chkDFCPAcknowledge.Checked = True
        Me.chkDFCPAcknowledge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPAcknowledge.Location = New System.Drawing.Point(10, 196)
        Me.chkDFCPAcknowledge.Name = "chkDFCPAcknowledge"
        Me.chkDFCPAcknowledge.Size = New System.Drawing.Size(91, 17)
        Me.chkDFCPAcknowledge.TabIndex = 46
        Me.chkDFCPAcknowledge.Text = "Acknowledge"
        Me.chkDFCPAcknowledge.UseVisualStyleBackColor = True
        '
        'chkDFCPCommand
        '
        Me.chkDFCPCommand.AutoSize = True
        Me.chkDFCPCommand.Checked = True
        Me.chkDFCPCommand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPCommand.Location = New System.Drawing.Point(10, 36)
        Me.chkDFCPCommand.Name = "chkDFCPCommand"
        Me.chkDFCPCommand.Size = New System.Drawing.Size(73, 17)
        Me.chkDFCPCommand.TabIndex = 36
        Me.chkDFCPCommand.Text = "Command"
        Me.chkDFCPCommand.UseVisualStyleBackColor = True
        '
        'chkDFCPReset
        '
        Me.chkDFCPReset.AutoSize = True
        Me.chkDFCPReset.Checked = True
        Me.chkDFCPReset.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPReset.Location = New System.Drawing.Point(10, 180)
        Me.chkDFCPReset.Name = "chkDFCPReset"
        Me.chkDFCPReset.Size = New System.Drawing.Size(54, 17)
        Me.chkDFCPReset.TabIndex = 45
        Me.chkDFCPReset.Text = "Reset"
        Me.chkDFCPReset.UseVisualStyleBackColor = True
        '
        'chkDFCPTX3
        '
        Me.chkDFCPTX3.AutoSize = True
        Me.chkDFCPTX3.Checked = True
        Me.chkDFCPTX3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPTX3.Location = New System.Drawing.Point(10, 52)
        Me.chkDFCPTX3.Name = "chkDFCPTX3"
        Me.chkDFCPTX3.Size = New System.Drawing.Size(99, 17)
        Me.chkDFCPTX3.TabIndex = 37
        Me.chkDFCPTX3.Text = "Input Variations"
        Me.chkDFCPTX3.UseVisualStyleBackColor = True
        '
        'chkDFCPProgram
        '
        Me.chkDFCPProgram.AutoSize = True
        Me.chkDFCPProgram.Checked = True
        Me.chkDFCPProgram.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPProgram.Location = New System.Drawing.Point(10, 164)
        Me.chkDFCPProgram.Name = "chkDFCPProgram"
        Me.chkDFCPProgram.Size = New System.Drawing.Size(106, 17)
        Me.chkDFCPProgram.TabIndex = 44
        Me.chkDFCPProgram.Text = "Program Address"
        Me.chkDFCPProgram.UseVisualStyleBackColor = True
        '
        'btnEnableDFCP
        '
        Me.btnEnableDFCP.Location = New System.Drawing.Point(9, 250)
        Me.btnEnableDFCP.Name = "btnEnableDFCP"
        Me.btnEnableDFCP.Size = New System.Drawing.Size(70, 21)
        Me.btnEnableDFCP.TabIndex = 48
        Me.btnEnableDFCP.Text = "Enable All"
        Me.btnEnableDFCP.UseVisualStyleBackColor = True
        '
        'chkDFCPPolling
        '
        Me.chkDFCPPolling.AutoSize = True
        Me.chkDFCPPolling.Checked = True
        Me.chkDFCPPolling.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPPolling.Location = New System.Drawing.Point(10, 84)
        Me.chkDFCPPolling.Name = "chkDFCPPolling"
        Me.chkDFCPPolling.Size = New System.Drawing.Size(57, 17)
        Me.chkDFCPPolling.TabIndex = 39
        Me.chkDFCPPolling.Text = "Polling"
        Me.chkDFCPPolling.UseVisualStyleBackColor = True
        '
        'chkDFCPBoot
        '
        Me.chkDFCPBoot.AutoSize = True
        Me.chkDFCPBoot.Checked = True
        Me.chkDFCPBoot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPBoot.Location = New System.Drawing.Point(10, 148)
        Me.chkDFCPBoot.Name = "chkDFCPBoot"
        Me.chkDFCPBoot.Size = New System.Drawing.Size(48, 17)
        Me.chkDFCPBoot.TabIndex = 43
        Me.chkDFCPBoot.Text = "Boot"
        Me.chkDFCPBoot.UseVisualStyleBackColor = True
        '
        'chkDFCPSelfPolling
        '
        Me.chkDFCPSelfPolling.AutoSize = True
        Me.chkDFCPSelfPolling.Checked = True
        Me.chkDFCPSelfPolling.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPSelfPolling.Location = New System.Drawing.Point(10, 68)
        Me.chkDFCPSelfPolling.Name = "chkDFCPSelfPolling"
        Me.chkDFCPSelfPolling.Size = New System.Drawing.Size(78, 17)
        Me.chkDFCPSelfPolling.TabIndex = 38
        Me.chkDFCPSelfPolling.Text = "Self-Polling"
        Me.chkDFCPSelfPolling.UseVisualStyleBackColor = True
        '
        'chkDFCPID
        '
        Me.chkDFCPID.AutoSize = True
        Me.chkDFCPID.Checked = True
        Me.chkDFCPID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPID.Location = New System.Drawing.Point(10, 132)
        Me.chkDFCPID.Name = "chkDFCPID"
        Me.chkDFCPID.Size = New System.Drawing.Size(37, 17)
        Me.chkDFCPID.TabIndex = 42
        Me.chkDFCPID.Text = "ID"
        Me.chkDFCPID.UseVisualStyleBackColor = True
        '
        'chkDFCPClock
        '
        Me.chkDFCPClock.AutoSize = True
        Me.chkDFCPClock.Checked = True
        Me.chkDFCPClock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPClock.Location = New System.Drawing.Point(10, 100)
        Me.chkDFCPClock.Name = "chkDFCPClock"
        Me.chkDFCPClock.Size = New System.Drawing.Size(53, 17)
        Me.chkDFCPClock.TabIndex = 40
        Me.chkDFCPClock.Text = "Clock"
        Me.chkDFCPClock.UseVisualStyleBackColor = True
        '
        'chkDFCPMemory
        '
        Me.chkDFCPMemory.AutoSize = True
        Me.chkDFCPMemory.Checked = True
        Me.chkDFCPMemory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDFCPMemory.Location = New System.Drawing.Point(10, 116)
        Me.chkDFCPMemory.Name = "chkDFCPMemory"
        Me.chkDFCPMemory.Size = New System.Drawing.Size(63, 17)
        Me.chkDFCPMemory.TabIndex = 41
        Me.chkDFCPMemory.Text = "Memory"
        Me.chkDFCPMemory.UseVisualStyleBackColor = True
        '
        'grpFilterMCP
        '
        Me.grpFilterMCP.Controls.Add(Me.pnlMessage)
        Me.grpFilterMCP.Controls.Add(Me.pnlProtocol)
        Me.grpFilterMCP.Controls.Add(Me.btnDisableMCP)
        Me.grpFilterMCP.Controls.Add(Me.btnEnableMCP)
        Me.grpFilterMCP.Location = New System.Drawing.Point(4, 346)
        Me.grpFilterMCP.Name = "grpFilterMCP"
        Me.grpFilterMCP.Size = New System.Drawing.Size(188, 280)
        Me.grpFilterMCP.TabIndex = 81
        Me.grpFilterMCP.TabStop = False
        Me.grpFilterMCP.Text = "FILTERS"
        Me.grpFilterMCP.Visible = False
        '
        'pnlMessage
        '
        Me.pnlMessage.Controls.Add(Me.chkMCPRetry)
        Me.pnlMessage.Controls.Add(Me.chkMCPAckRx)
        Me.pnlMessage.Controls.Add(Me.chkMCPAckTx)
        Me.pnlMessage.Controls.Add(Me.chkMCPPolling)
        Me.pnlMessage.Controls.Add(Me.chkMCPTX3)
        Me.pnlMessage.Controls.Add(Me.chkMCPCommand)
        Me.pnlMessage.Controls.Add(Me.chkMCPSync)
        Me.pnlMessage.Location = New System.Drawing.Point(4, 122)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(174, 120)
        Me.pnlMessage.TabIndex = 89
        '
        'chkMCPRetry
        '
        Me.chkMCPRetry.AutoSize = True
        Me.chkMCPRetry.Checked = True
        Me.chkMCPRetry.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPRetry.Location = New System.Drawing.Point(6, 102)
        Me.chkMCPRetry.Name = "chkMCPRetry"
        Me.chkMCPRetry.Size = New System.Drawing.Size(51, 17)
        Me.chkMCPRetry.TabIndex = 96
        Me.chkMCPRetry.Text = "Retry"
        Me.chkMCPRetry.UseVisualStyleBackColor = True
        '
        'chkMCPAckRx
        '
        Me.chkMCPAckRx.AutoSize = True
        Me.chkMCPAckRx.Checked = True
        Me.chkMCPAckRx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPAckRx.Location = New System.Drawing.Point(6, 86)
        Me.chkMCPAckRx.Name = "chkMCPAckRx"
        Me.chkMCPAckRx.Size = New System.Drawing.Size(107, 17)
        Me.chkMCPAckRx.TabIndex = 95
        Me.chkMCPAckRx.Text = "Acknowledge Rx"
        Me.chkMCPAckRx.UseVisualStyleBackColor = True
        '
        'chkMCPAckTx
        '
        Me.chkMCPAckTx.AutoSize = True
        Me.chkMCPAckTx.Checked = True
        Me.chkMCPAckTx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPAckTx.Location = New System.Drawing.Point(6, 70)
        Me.chkMCPAckTx.Name = "chkMCPAckTx"
        Me.chkMCPAckTx.Size = New System.Drawing.Size(106, 17)
        Me.chkMCPAckTx.TabIndex = 94
        Me.chkMCPAckTx.Text = "Acknowledge Tx"
        Me.chkMCPAckTx.UseVisualStyleBackColor = True
        '
        'chkMCPPolling
        '
        Me.chkMCPPolling.AutoSize = True
        Me.chkMCPPolling.Checked = True
        Me.chkMCPPolling.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPPolling.Location = New System.Drawing.Point(6, 54)
        Me.chkMCPPolling.Name = "chkMCPPolling"
        Me.chkMCPPolling.Size = New System.Drawing.Size(57, 17)
        Me.chkMCPPolling.TabIndex = 93
        Me.chkMCPPolling.Text = "Polling"
        Me.chkMCPPolling.UseVisualStyleBackColor = True
        '
        'chkMCPTX3
        '
        Me.chkMCPTX3.AutoSize = True
        Me.chkMCPTX3.Checked = True
        Me.chkMCPTX3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPTX3.Location = New System.Drawing.Point(6, 38)
        Me.chkMCPTX3.Name = "chkMCPTX3"
        Me.chkMCPTX3.Size = New System.Drawing.Size(99, 17)
        Me.chkMCPTX3.TabIndex = 92
        Me.chkMCPTX3.Text = "Input Variations"
        Me.chkMCPTX3.UseVisualStyleBackColor = True
        '
        'chkMCPCommand
        '
        Me.chkMCPCommand.AutoSize = True
        Me.chkMCPCommand.Checked = True
        Me.chkMCPCommand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPCommand.Location = New System.Drawing.Point(6, 22)
        Me.chkMCPCommand.Name = "chkMCPCommand"
        Me.chkMCPCommand.Size = New System.Drawing.Size(73, 17)
        Me.chkMCPCommand.TabIndex = 91
        Me.chkMCPCommand.Text = "Command"
        Me.chkMCPCommand.UseVisualStyleBackColor = True
        '
        'chkMCPSync
        '
        Me.chkMCPSync.AutoSize = True
        Me.chkMCPSync.Checked = True
        Me.chkMCPSync.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMCPSync.Location = New System.Drawing.Point(6, 6)
        Me.chkMCPSync.Name = "chkMCPSync"
        Me.chkMCPSync.Size = New System.Drawing.Size(50, 17)
        Me.chkMCPSync.TabIndex = 90
        Me.chkMCPSync.Text = "Sync"
        Me.chkMCPSync.UseVisualStyleBackColor = True
        '
        'pnlProtocol
        '
        Me.pnlProtocol.Controls.Add(Me.chkVPWMXRx)
        Me.pnlProtocol.Controls.Add(Me.chkVPWMXTx)
        Me.pnlProtocol.Controls.Add(Me.chkVPWM16Rx)
        Me.pnlProtocol.Controls.Add(Me.chkVPWM16Tx)
        Me.pnlProtocol.Controls.Add(Me.chkVPWM8Rx)
        Me.pnlProtocol.Controls.Add(Me.chkVPWM8Tx)
        Me.pnlProtocol.Location = New System.Drawing.Point(4, 13)
        Me.pnlProtocol.Name = "pnlProtocol"
        Me.pnlProtocol.Size = New System.Drawing.Size(174, 108)
        Me.pnlProtocol.TabIndex = 82
        '
        'chkVPWMXRx
        '
        Me.chkVPWMXRx.AutoSize = True
        Me.chkVPWMXRx.Checked = True
        Me.chkVPWMXRx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVPWMXRx.Location = New System.Drawing.Point(6, 86)
        Me.chkVPWMXRx.Name = "chkVPWMXRx"
        Me.chkVPWMXRx.Size = New System.Drawing.Size(88, 17)
        Me.chkVPWMXRx.TabIndex = 88
        Me.chkVPWMXRx.Text = "VPWM X RX"
        Me.chkVPWMXRx.UseVisualStyleBackColor = True
        '
        'chkVPWMXTx
        '
        Me.chkVPWMXTx.AutoSize = True
        Me.chkVPWMXTx.Checked = True
        Me.chkVPWMXTx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVPWMXTx.Location = New System.Drawing.Point(6, 70)
        Me.chkVPWMXTx.Name = "chkVPWMXTx"
        Me.chkVPWMXTx.Size = New System.Drawing.Size(87, 17)
        Me.chkVPWMXTx.TabIndex = 87
        Me.chkVPWMXTx.Text = "VPWM X TX"
        Me.chkVPWMXTx.UseVisualStyleBackColor = True
        '
        'chkVPWM16Rx
        '
        Me.chkVPWM16Rx.AutoSize = True
        Me.chkVPWM16Rx.Checked = True
        Me.chkVPWM16Rx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVPWM16Rx.Location = New System.Drawing.Point(6, 54)
        Me.chkVPWM16Rx.Name = "chkVPWM16Rx"
        Me.chkVPWM16Rx.Size = New System.Drawing.Size(93, 17)
        Me.chkVPWM16Rx.TabIndex = 86
        Me.chkVPWM16Rx.Text = "VPWM 16 RX"
        Me.chkVPWM16Rx.UseVisualStyleBackColor = True
        '
        'chkVPWM16Tx
        '
        Me.chkVPWM16Tx.AutoSize = True
        Me.chkVPWM16Tx.Checked = True
        Me.chkVPWM16Tx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVPWM16Tx.Location = New System.Drawing.Point(6, 38)
        Me.chkVPWM16Tx.Name = "chkVPWM16Tx"
        Me.chkVPWM16Tx.Size = New System.Drawing.Size(92, 17)
        Me.chkVPWM16Tx.TabIndex = 85
        Me.chkVPWM16Tx.Text = "VPWM 16 TX"
        Me.chkVPWM16Tx.UseVisualStyleBackColor = True
        '
        'chkVPWM8Rx
        '
        Me.chkVPWM8Rx.AutoSize = True
        Me.chkVPWM8Rx.Checked = True
        Me.chkVPWM8Rx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVPWM8Rx.Location = New System.Drawing.Point(6, 22)
        Me.chkVPWM8Rx.Name = "chkVPWM8Rx"
        Me.chkVPWM8Rx.Size = New System.Drawing.Size(87, 17)
        Me.chkVPWM8Rx.TabIndex = 84
        Me.chkVPWM8Rx.Text = "VPWM 8 RX"
        Me.chkVPWM8Rx.UseVisualStyleBackColor = True
        '
        'chkVPWM8Tx
        '
        Me.chkVPWM8Tx.AutoSize = True
        Me.chkVPWM8Tx.Checked = True
        Me.chkVPWM8Tx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVPWM8Tx.Location = New System.Drawing.Point(6, 6)
        Me.chkVPWM8Tx.Name = "chkVPWM8Tx"
        Me.chkVPWM8Tx.Size = New System.Drawing.Size(86, 17)
        Me.chkVPWM8Tx.TabIndex = 83
        Me.chkVPWM8Tx.Text = "VPWM 8 TX"
        Me.chkVPWM8Tx.UseVisualStyleBackColor = True
        '
        'btnDisableMCP
        '
        Me.btnDisableMCP.Location = New System.Drawing.Point(106, 250)
        Me.btnDisableMCP.Name = "btnDisableMCP"
        Me.btnDisableMCP.Size = New System.Drawing.Size(70, 21)
        Me.btnDisableMCP.TabIndex = 98
        Me.btnDisableMCP.Text = "Disable All"
        Me.btnDisableMCP.UseVisualStyleBackColor = True
        '
        'btnEnableMCP
        '
        Me.btnEnableMCP.Location = New System.Drawing.Point(7, 250)
        Me.btnEnableMCP.Name = "btnEnableMCP"
        Me.btnEnableMCP.Size = New System.Drawing.Size(70, 21)
        Me.btnEnableMCP.TabIndex = 97
        Me.btnEnableMCP.Text = "Enable All"
        Me.btnEnableMCP.UseVisualStyleBackColor = True
        '
        'chkSPI90
        '
        Me.chkSPI90.AutoSize = True
        Me.chkSPI90.Checked = True
        Me.chkSPI90.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI90.Location = New System.Drawing.Point(93, 144)
        Me.chkSPI90.Name = "chkSPI90"
        Me.chkSPI90.Size = New System.Drawing.Size(63, 17)
        Me.chkSPI90.TabIndex = 73
        Me.chkSPI90.Text = "90 Diag"
        Me.chkSPI90.UseVisualStyleBackColor = True
        '
        'chkSPI59
        '
        Me.chkSPI59.AutoSize = True
        Me.chkSPI59.Checked = True
        Me.chkSPI59.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI59.Location = New System.Drawing.Point(7, 160)
        Me.chkSPI59.Name = "chkSPI59"
        Me.chkSPI59.Size = New System.Drawing.Size(89, 17)
        Me.chkSPI59.TabIndex = 60
        Me.chkSPI59.Text = "59 VpwmTbe"
        Me.chkSPI59.UseVisualStyleBackColor = True
        '
        'chkSPI58
        '
        Me.chkSPI58.AutoSize = True
        Me.chkSPI58.Checked = True
        Me.chkSPI58.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI58.Location = New System.Drawing.Point(7, 144)
        Me.chkSPI58.Name = "chkSPI58"
        Me.chkSPI58.Size = New System.Drawing.Size(89, 17)
        Me.chkSPI58.TabIndex = 59
        Me.chkSPI58.Text = "58 VpwmTbe"
        Me.chkSPI58.UseVisualStyleBackColor = True
        '
        'chkSPI51
        '
        Me.chkSPI51.AutoSize = True
        Me.chkSPI51.Checked = True
        Me.chkSPI51.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI51.Location = New System.Drawing.Point(7, 128)
        Me.chkSPI51.Name = "chkSPI51"
        Me.chkSPI51.Size = New System.Drawing.Size(89, 17)
        Me.chkSPI51.TabIndex = 58
        Me.chkSPI51.Text = "51 VpwmTbe"
        Me.chkSPI51.UseVisualStyleBackColor = True
        '
        'chkSPI48
        '
        Me.chkSPI48.AutoSize = True
        Me.chkSPI48.Checked = True
        Me.chkSPI48.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI48.Location = New System.Drawing.Point(7, 96)
        Me.chkSPI48.Name = "chkSPI48"
        Me.chkSPI48.Size = New System.Drawing.Size(89, 17)
        Me.chkSPI48.TabIndex = 56
        Me.chkSPI48.Text = "48 VpwmTbe"
        Me.chkSPI48.UseVisualStyleBackColor = True
        '
        'chkSPI50
        '
        Me.chkSPI50.AutoSize = True
        Me.chkSPI50.Checked = True
        Me.chkSPI50.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI50.Location = New System.Drawing.Point(7, 112)
        Me.chkSPI50.Name = "chkSPI50"
        Me.chkSPI50.Size = New System.Drawing.Size(89, 17)
        Me.chkSPI50.TabIndex = 57
        Me.chkSPI50.Text = "50 VpwmTbe"
        Me.chkSPI50.UseVisualStyleBackColor = True
        '
        'grpFilterSPI
        '
        Me.grpFilterSPI.Controls.Add(Me.chkSPI91)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI81)
        Me.grpFilterSPI.Controls.Add(Me.btnDisableSPI)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI10)
        Me.grpFilterSPI.Controls.Add(Me.chkSPIC0)
        Me.grpFilterSPI.Controls.Add(Me.chkSPIB0)
        Me.grpFilterSPI.Controls.Add(Me.chkSPIA0)
        Me.grpFilterSPI.Controls.Add(Me.btnEnableSPI)
        Me.grpFilterSPI.Controls.Add(Me.chkSPID0)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI11)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI90)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI59)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI12)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI58)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI89)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI79)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI69)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI14)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI51)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI88)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI78)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI68)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI48)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI50)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI13)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI71)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI61)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI80)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI70)
        Me.grpFilterSPI.Controls.Add(Me.chkSPI60)
        Me.grpFilterSPI.Location = New System.Drawing.Point(4, 346)
        Me.grpFilterSPI.Name = "grpFilterSPI"
        Me.grpFilterSPI.Size = New System.Drawing.Size(188, 280)
        Me.grpFilterSPI.TabIndex = 50
        Me.grpFilterSPI.TabStop = False
        Me.grpFilterSPI.Text = "FILTERS"
        Me.grpFilterSPI.Visible = False
        '
        'chkSPI91
        '
        Me.chkSPI91.AutoSize = True
        Me.chkSPI91.Checked = True
        Me.chkSPI91.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI91.Location = New System.Drawing.Point(93, 160)
        Me.chkSPI91.Name = "chkSPI91"
        Me.chkSPI91.Size = New System.Drawing.Size(63, 17)
        Me.chkSPI91.TabIndex = 74
        Me.chkSPI91.Text = "91 Diag"
        Me.chkSPI91.UseVisualStyleBackColor = True
        '
        'chkSPI81
        '
        Me.chkSPI81.AutoSize = True
        Me.chkSPI81.Checked = True
        Me.chkSPI81.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI81.Location = New System.Drawing.Point(93, 96)
        Me.chkSPI81.Name = "chkSPI81"
        Me.chkSPI81.Size = New System.Drawing.Size(80, 17)
        Me.chkSPI81.TabIndex = 70
        Me.chkSPI81.Text = "81 Vpwm X"
        Me.chkSPI81.UseVisualStyleBackColor = True
        '
        'btnDisableSPI
        '
        Me.btnDisableSPI.Location = New System.Drawing.Point(104, 250)
        Me.btnDisableSPI.Name = "btnDisableSPI"
        Me.btnDisableSPI.Size = New System.Drawing.Size(70, 21)
        Me.btnDisableSPI.TabIndex = 80
        Me.btnDisableSPI.Text = "Disable All"
        Me.btnDisableSPI.UseVisualStyleBackColor = True
        '
        'chkSPI10
        '
        Me.chkSPI10.AutoSize = True
        Me.chkSPI10.Checked = True
        Me.chkSPI10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI10.Location = New System.Drawing.Point(7, 16)
        Me.chkSPI10.Name = "chkSPI10"
        Me.chkSPI10.Size = New System.Drawing.Size(63, 17)
        Me.chkSPI10.TabIndex = 51
        Me.chkSPI10.Text = "10 Boot"
        Me.chkSPI10.UseVisualStyleBackColor = True
        '
        'chkSPIC0
        '
        Me.chkSPIC0.AutoSize = True
        Me.chkSPIC0.Checked = True
        Me.chkSPIC0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPIC0.Location = New System.Drawing.Point(93, 208)
        Me.chkSPIC0.Name = "chkSPIC0"
        Me.chkSPIC0.Size = New System.Drawing.Size(81, 17)
        Me.chkSPIC0.TabIndex = 77
        Me.chkSPIC0.Text = "C0 Vpwm X"
        Me.chkSPIC0.UseVisualStyleBackColor = True
        '
        'chkSPIB0
        '
        Me.chkSPIB0.AutoSize = True
        Me.chkSPIB0.Checked = True
        Me.chkSPIB0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPIB0.Location = New System.Drawing.Point(93, 192)
        Me.chkSPIB0.Name = "chkSPIB0"
        Me.chkSPIB0.Size = New System.Drawing.Size(86, 17)
        Me.chkSPIB0.TabIndex = 76
        Me.chkSPIB0.Text = "B0 Vpwm 16"
        Me.chkSPIB0.UseVisualStyleBackColor = True
        '
        'chkSPIA0
        '
        Me.chkSPIA0.AutoSize = True
        Me.chkSPIA0.Checked = True
        Me.chkSPIA0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPIA0.Location = New System.Drawing.Point(93, 176)
        Me.chkSPIA0.Name = "chkSPIA0"
        Me.chkSPIA0.Size = New System.Drawing.Size(80, 17)
        Me.chkSPIA0.TabIndex = 75
        Me.chkSPIA0.Text = "A0 Vpwm 8"
        Me.chkSPIA0.UseVisualStyleBackColor = True
        '
        'btnEnableSPI
        '
        Me.btnEnableSPI.Location = New System.Drawing.Point(5, 250)
        Me.btnEnableSPI.Name = "btnEnableSPI"
        Me.btnEnableSPI.Size = New System.Drawing.Size(70, 21)
        Me.btnEnableSPI.TabIndex = 79
        Me.btnEnableSPI.Text = "Enable All"
        Me.btnEnableSPI.UseVisualStyleBackColor = True
        '
        'chkSPID0
        '
        Me.chkSPID0.AutoSize = True
        Me.chkSPID0.Checked = True
        Me.chkSPID0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPID0.Location = New System.Drawing.Point(93, 224)
        Me.chkSPID0.Name = "chkSPID0"
        Me.chkSPID0.Size = New System.Drawing.Size(91, 17)
        Me.chkSPID0.TabIndex = 78
        Me.chkSPID0.Text = "D0 VpwmTbe"
        Me.chkSPID0.UseVisualStyleBackColor = True
        '
        'chkSPI11
        '
        Me.chkSPI11.AutoSize = True
        Me.chkSPI11.Checked = True
        Me.chkSPI11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI11.Location = New System.Drawing.Point(7, 32)
        Me.chkSPI11.Name = "chkSPI11"
        Me.chkSPI11.Size = New System.Drawing.Size(63, 17)
        Me.chkSPI11.TabIndex = 52
        Me.chkSPI11.Text = "11 Boot"
        Me.chkSPI11.UseVisualStyleBackColor = True
        '
        'chkSPI12
        '
        Me.chkSPI12.AutoSize = True
        Me.chkSPI12.Checked = True
        Me.chkSPI12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI12.Location = New System.Drawing.Point(7, 48)
        Me.chkSPI12.Name = "chkSPI12"
        Me.chkSPI12.Size = New System.Drawing.Size(63, 17)
        Me.chkSPI12.TabIndex = 53
        Me.chkSPI12.Text = "12 Boot"
        Me.chkSPI12.UseVisualStyleBackColor = True
        '
        'chkSPI89
        '
        Me.chkSPI89.AutoSize = True
        Me.chkSPI89.Checked = True
        Me.chkSPI89.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI89.Location = New System.Drawing.Point(93, 128)
        Me.chkSPI89.Name = "chkSPI89"
        Me.chkSPI89.Size = New System.Drawing.Size(80, 17)
        Me.chkSPI89.TabIndex = 72
        Me.chkSPI89.Text = "89 Vpwm X"
        Me.chkSPI89.UseVisualStyleBackColor = True
        '
        'chkSPI79
        '
        Me.chkSPI79.AutoSize = True
        Me.chkSPI79.Checked = True
        Me.chkSPI79.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI79.Location = New System.Drawing.Point(93, 64)
        Me.chkSPI79.Name = "chkSPI79"
        Me.chkSPI79.Size = New System.Drawing.Size(85, 17)
        Me.chkSPI79.TabIndex = 68
        Me.chkSPI79.Text = "79 Vpwm 16"
        Me.chkSPI79.UseVisualStyleBackColor = True
        '
        'chkSPI69
        '
        Me.chkSPI69.AutoSize = True
        Me.chkSPI69.Checked = True
        Me.chkSPI69.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI69.Location = New System.Drawing.Point(7, 224)
        Me.chkSPI69.Name = "chkSPI69"
        Me.chkSPI69.Size = New System.Drawing.Size(79, 17)
        Me.chkSPI69.TabIndex = 64
        Me.chkSPI69.Text = "69 Vpwm 8"
        Me.chkSPI69.UseVisualStyleBackColor = True
        '
        'chkSPI14
        '
        Me.chkSPI14.AutoSize = True
        Me.chkSPI14.Checked = True
        Me.chkSPI14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI14.Location = New System.Drawing.Point(7, 80)
        Me.chkSPI14.Name = "chkSPI14"
        Me.chkSPI14.Size = New System.Drawing.Size(64, 17)
        Me.chkSPI14.TabIndex = 55
        Me.chkSPI14.Text = "14 NRZ"
        Me.chkSPI14.UseVisualStyleBackColor = True
        '
        'chkSPI88
        '
        Me.chkSPI88.AutoSize = True
        Me.chkSPI88.Checked = True
        Me.chkSPI88.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI88.Location = New System.Drawing.Point(93, 112)
        Me.chkSPI88.Name = "chkSPI88"
        Me.chkSPI88.Size = New System.Drawing.Size(80, 17)
        Me.chkSPI88.TabIndex = 71
        Me.chkSPI88.Text = "88 Vpwm X"
        Me.chkSPI88.UseVisualStyleBackColor = True
        '
        'chkSPI78
        '
        Me.chkSPI78.AutoSize = True
        Me.chkSPI78.Checked = True
        Me.chkSPI78.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI78.Location = New System.Drawing.Point(93, 48)
        Me.chkSPI78.Name = "chkSPI78"
        Me.chkSPI78.Size = New System.Drawing.Size(85, 17)
        Me.chkSPI78.TabIndex = 67
        Me.chkSPI78.Text = "78 Vpwm 16"
        Me.chkSPI78.UseVisualStyleBackColor = True
        '
        'chkSPI68
        '
        Me.chkSPI68.AutoSize = True
        Me.chkSPI68.Checked = True
        Me.chkSPI68.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI68.Location = New System.Drawing.Point(7, 208)
        Me.chkSPI68.Name = "chkSPI68"
        Me.chkSPI68.Size = New System.Drawing.Size(79, 17)
        Me.chkSPI68.TabIndex = 63
        Me.chkSPI68.Text = "68 Vpwm 8"
        Me.chkSPI68.UseVisualStyleBackColor = True
        '
        'chkSPI13
        '
        Me.chkSPI13.AutoSize = True
        Me.chkSPI13.Checked = True
        Me.chkSPI13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI13.Location = New System.Drawing.Point(7, 64)
        Me.chkSPI13.Name = "chkSPI13"
        Me.chkSPI13.Size = New System.Drawing.Size(63, 17)
        Me.chkSPI13.TabIndex = 54
        Me.chkSPI13.Text = "13 Boot"
        Me.chkSPI13.UseVisualStyleBackColor = True
        '
        'chkSPI71
        '
        Me.chkSPI71.AutoSize = True
        Me.chkSPI71.Checked = True
        Me.chkSPI71.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI71.Location = New System.Drawing.Point(93, 32)
        Me.chkSPI71.Name = "chkSPI71"
        Me.chkSPI71.Size = New System.Drawing.Size(85, 17)
        Me.chkSPI71.TabIndex = 66
        Me.chkSPI71.Text = "71 Vpwm 16"
        Me.chkSPI71.UseVisualStyleBackColor = True
        '
        'chkSPI61
        '
        Me.chkSPI61.AutoSize = True
        Me.chkSPI61.Checked = True
        Me.chkSPI61.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI61.Location = New System.Drawing.Point(7, 192)
        Me.chkSPI61.Name = "chkSPI61"
        Me.chkSPI61.Size = New System.Drawing.Size(79, 17)
        Me.chkSPI61.TabIndex = 62
        Me.chkSPI61.Text = "61 Vpwm 8"
        Me.chkSPI61.UseVisualStyleBackColor = True
        '
        'chkSPI80
        '
        Me.chkSPI80.AutoSize = True
        Me.chkSPI80.Checked = True
        Me.chkSPI80.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI80.Location = New System.Drawing.Point(93, 80)
        Me.chkSPI80.Name = "chkSPI80"
        Me.chkSPI80.Size = New System.Drawing.Size(80, 17)
        Me.chkSPI80.TabIndex = 69
        Me.chkSPI80.Text = "80 Vpwm X"
        Me.chkSPI80.UseVisualStyleBackColor = True
        '
        'chkSPI70
        '
        Me.chkSPI70.AutoSize = True
        Me.chkSPI70.Checked = True
        Me.chkSPI70.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI70.Location = New System.Drawing.Point(93, 16)
        Me.chkSPI70.Name = "chkSPI70"
        Me.chkSPI70.Size = New System.Drawing.Size(85, 17)
        Me.chkSPI70.TabIndex = 65
        Me.chkSPI70.Text = "70 Vpwm 16"
        Me.chkSPI70.UseVisualStyleBackColor = True
        '
        'chkSPI60
        '
        Me.chkSPI60.AutoSize = True
        Me.chkSPI60.Checked = True
        Me.chkSPI60.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPI60.Location = New System.Drawing.Point(7, 176)
        Me.chkSPI60.Name = "chkSPI60"
        Me.chkSPI60.Size = New System.Drawing.Size(79, 17)
        Me.chkSPI60.TabIndex = 61
        Me.chkSPI60.Text = "60 Vpwm 8"
        Me.chkSPI60.UseVisualStyleBackColor = True
        '
        'frmSpy
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(839, 631)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.grpFilterDFCP)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpFilterSPI)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grpProtocol)
        Me.Controls.Add(Me.grpDFRS)
        Me.Controls.Add(Me.grpDFCP)
        Me.Controls.Add(Me.grpGeneric)
        Me.Controls.Add(Me.rtbSpy)
        Me.Controls.Add(Me.grpFilterMCP)
        Me.Name = "frmSpy"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SPY"
        Me.grpGeneric.ResumeLayout(False)
        Me.grpDFCP.ResumeLayout(False)
        Me.grpDFRS.ResumeLayout(False)
        Me.grpProtocol.ResumeLayout(False)
        Me.grpProtocol.PerformLayout()
        Me.grpFilterDFCP.ResumeLayout(False)
        Me.grpFilterDFCP.PerformLayout()
        Me.grpFilterMCP.ResumeLayout(False)
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlMessage.PerformLayout()
        Me.pnlProtocol.ResumeLayout(False)
        Me.pnlProtocol.PerformLayout()
        Me.grpFilterSPI.ResumeLayout(False)
        Me.grpFilterSPI.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbSpy As System.Windows.Forms.RichTextBox
    Friend WithEvents grpGeneric As System.Windows.Forms.GroupBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents grpDFCP As System.Windows.Forms.GroupBox
    Friend WithEvents btnPICStart As System.Windows.Forms.Button
    Friend WithEvents btnWEBSStart As System.Windows.Forms.Button
    Friend WithEvents btnCOMStart As System.Windows.Forms.Button
    Friend WithEvents btnBusStart As System.Windows.Forms.Button
    Friend WithEvents btnPICStop As System.Windows.Forms.Button
    Friend WithEvents btnWEBSStop As System.Windows.Forms.Button
    Friend WithEvents btnCOMStop As System.Windows.Forms.Button
    Friend WithEvents btnBusStop As System.Windows.Forms.Button
    Friend WithEvents lblStop As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents grpDFRS As System.Windows.Forms.GroupBox
    Friend WithEvents btnDFRSStop As System.Windows.Forms.Button
    Friend WithEvents btnDFRSStart As System.Windows.Forms.Button
    Friend WithEvents grpProtocol As System.Windows.Forms.GroupBox
    Friend WithEvents optRTU As System.Windows.Forms.RadioButton
    Friend WithEvents optDXP As System.Windows.Forms.RadioButton
    Friend WithEvents optFXP As System.Windows.Forms.RadioButton
    Friend WithEvents optVPWMTBE As System.Windows.Forms.RadioButton
    Friend WithEvents optVPWM As System.Windows.Forms.RadioButton
    Friend WithEvents optGeneric As System.Windows.Forms.RadioButton
    Friend WithEvents optScript As System.Windows.Forms.RadioButton
    Friend WithEvents optWebs As System.Windows.Forms.RadioButton
    Friend WithEvents optDFCP As System.Windows.Forms.RadioButton
    Friend WithEvents optMCP As System.Windows.Forms.RadioButton
    Friend WithEvents optDMX As System.Windows.Forms.RadioButton
    Friend WithEvents optDali As System.Windows.Forms.RadioButton
    Friend WithEvents grpFilterDFCP As System.Windows.Forms.GroupBox
    Friend WithEvents grpFilterMCP As System.Windows.Forms.GroupBox
    Friend WithEvents chkDFCPRetry As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPAcknowledge As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPReset As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPProgram As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPBoot As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPID As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPMemory As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPClock As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPSelfPolling As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPPolling As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPTX3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPCommand As System.Windows.Forms.CheckBox
    Friend WithEvents chkDFCPNone As System.Windows.Forms.CheckBox
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    Friend WithEvents chkMCPAckRx As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCPAckTx As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCPPolling As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCPTX3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCPCommand As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCPSync As System.Windows.Forms.CheckBox
    Friend WithEvents pnlProtocol As System.Windows.Forms.Panel
    Friend WithEvents chkVPWMXRx As System.Windows.Forms.CheckBox
    Friend WithEvents chkVPWMXTx As System.Windows.Forms.CheckBox
    Friend WithEvents chkVPWM16Rx As System.Windows.Forms.CheckBox
    Friend WithEvents chkVPWM16Tx As System.Windows.Forms.CheckBox
    Friend WithEvents chkVPWM8Rx As System.Windows.Forms.CheckBox
    Friend WithEvents chkVPWM8Tx As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI90 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI59 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI58 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI51 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI48 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI50 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCPRetry As System.Windows.Forms.CheckBox
    Friend WithEvents grpFilterSPI As System.Windows.Forms.GroupBox
    Friend WithEvents chkSPI10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPID0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI91 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI69 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI68 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI61 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI89 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI79 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI88 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI78 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI81 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI71 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI80 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPI70 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPIC0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPIB0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPIA0 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDisableDFCP As System.Windows.Forms.Button
    Friend WithEvents btnEnableDFCP As System.Windows.Forms.Button
    Friend WithEvents btnDisableMCP As System.Windows.Forms.Button
    Friend WithEvents btnEnableMCP As System.Windows.Forms.Button
    Friend WithEvents btnDisableSPI As System.Windows.Forms.Button
    Friend WithEvents btnEnableSPI As System.Windows.Forms.Button
    Friend WithEvents chkSPI60 As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
