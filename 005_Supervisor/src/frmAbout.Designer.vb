<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.pnlSplash = New System.Windows.Forms.Panel
        Me.lblSupervisorVersion = New System.Windows.Forms.Label
        Me.lblCompilerVersion = New System.Windows.Forms.Label
        Me.lblDriverVersion = New System.Windows.Forms.Label
        Me.lblSupervisor = New System.Windows.Forms.Label
        Me.lblCompiler = New System.Windows.Forms.Label
        Me.lblDriver = New System.Windows.Forms.Label
        Me.lblToolName = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblMail = New System.Windows.Forms.Label
        Me.lblWeb = New System.Windows.Forms.Label
        Me.lklEmail = New System.Windows.Forms.LinkLabel
        Me.lklWebsite = New System.Windows.Forms.LinkLabel
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.pnlScroll = New System.Windows.Forms.Panel
        Me.lblVigevano = New System.Windows.Forms.Label
        Me.lblElectronics = New System.Windows.Forms.Label
        Me.lblNorrabex = New System.Windows.Forms.Label
        Me.pctLogo = New System.Windows.Forms.PictureBox
        Me.pctFlight = New System.Windows.Forms.PictureBox
        Me.lblDesign = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.pctMain = New System.Windows.Forms.PictureBox
        Me.pnlSplash.SuspendLayout()
        Me.pnlScroll.SuspendLayout()
        CType(Me.pctLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctFlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrScroll
        '
        Me.tmrScroll.Enabled = True
        Me.tmrScroll.Interval = 20
        '
        'pnlSplash
        '
        Me.pnlSplash.BackgroundImage = CType(resources.GetObject("pnlSplash.BackgroundImage"), System.Drawing.Image)
        Me.pnlSplash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSplash.Controls.Add(Me.lblSupervisorVersion)
        Me.pnlSplash.Controls.Add(Me.lblCompilerVersion)
        Me.pnlSplash.Controls.Add(Me.lblDriverVersion)
        Me.pnlSplash.Controls.Add(Me.lblSupervisor)
        Me.pnlSplash.Controls.Add(Me.lblCompiler)
        Me.pnlSplash.Controls.Add(Me.lblDriver)
        Me.pnlSplash.Controls.Add(Me.lblToolName)
        Me.pnlSplash.Controls.Add(Me.lblVersion)
        Me.pnlSplash.Location = New System.Drawing.Point(12, 12)
        Me.pnlSplash.Name = "pnlSplash"
        Me.pnlSplash.Size = New System.Drawing.Size(480, 297)
        Me.pnlSplash.TabIndex = 0
        '
        'lblSupervisorVersion
        '
        Me.lblSupervisorVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblSupervisorVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupervisorVersion.ForeColor = System.Drawing.Color.White
        Me.lblSupervisorVersion.Location = New System.Drawing.Point(398, 183)
        Me.lblSupervisorVersion.Name = "lblSupervisorVersion"
        Me.lblSupervisorVersion.Size = New System.Drawing.Size(74, 19)
        Me.lblSupervisorVersion.TabIndex = 7
        Me.lblSupervisorVersion.Text = "Ver. *.*.*.*"
        Me.lblSupervisorVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompilerVersion
        '
        Me.lblCompilerVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblCompilerVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompilerVersion.ForeColor = System.Drawing.Color.White
        Me.lblCompilerVersion.Location = New System.Drawing.Point(398, 165)
        Me.lblCompilerVersion.Name = "lblCompilerVersion"
        Me.lblCompilerVersion.Size = New System.Drawing.Size(74, 19)
        Me.lblCompilerVersion.TabIndex = 5
        Me.lblCompilerVersion.Text = "Ver. *.*.*.*"
        Me.lblCompilerVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDriverVersion
        '
        Me.lblDriverVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblDriverVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriverVersion.ForeColor = System.Drawing.Color.White
        Me.lblDriverVersion.Location = New System.Drawing.Point(398, 147)
        Me.lblDriverVersion.Name = "lblDriverVersion"
        Me.lblDriverVersion.Size = New System.Drawing.Size(74, 19)
        Me.lblDriverVersion.TabIndex = 3
        Me.lblDriverVersion.Text = "Ver. *.*.*.*"
        Me.lblDriverVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSupervisor
        '
        Me.lblSupervisor.BackColor = System.Drawing.Color.Transparent
        Me.lblSupervisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupervisor.ForeColor = System.Drawing.Color.White
        Me.lblSupervisor.Location = New System.Drawing.Point(319, 183)
        Me.lblSupervisor.Name = "lblSupervisor"
        Me.lblSupervisor.Size = New System.Drawing.Size(74, 19)
        Me.lblSupervisor.TabIndex = 6
        Me.lblSupervisor.Text = "Supervisor.dll"
        Me.lblSupervisor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompiler
        '
        Me.lblCompiler.BackColor = System.Drawing.Color.Transparent
        Me.lblCompiler.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompiler.ForeColor = System.Drawing.Color.White
        Me.lblCompiler.Location = New System.Drawing.Point(319, 165)
        Me.lblCompiler.Name = "lblCompiler"
        Me.lblCompiler.Size = New System.Drawing.Size(75, 19)
        Me.lblCompiler.TabIndex = 4
        Me.lblCompiler.Text = "LorvoNia.dll"
        Me.lblCompiler.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDriver
        '
        Me.lblDriver.BackColor = System.Drawing.Color.Transparent
        Me.lblDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriver.ForeColor = System.Drawing.Color.White
        Me.lblDriver.Location = New System.Drawing.Point(319, 147)
        Me.lblDriver.Name = "lblDriver"
        Me.lblDriver.Size = New System.Drawing.Size(74, 19)
        Me.lblDriver.TabIndex = 2
        Me.lblDriver.Text = "DXPDriver.dll"
        Me.lblDriver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblToolName
        '
        Me.lblToolName.BackColor = System.Drawing.Color.Transparent
        Me.lblToolName.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolName.ForeColor = System.Drawing.Color.White
        Me.lblToolName.Location = New System.Drawing.Point(260, 82)
        Me.lblToolName.Name = "lblToolName"
        Me.lblToolName.Size = New System.Drawing.Size(200, 31)
        Me.lblToolName.TabIndex = 0
        Me.lblToolName.Text = "BDTools"
        Me.lblToolName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(325, 111)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(128, 29)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "Ver. *.*.*.*"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMail
        '
        Me.lblMail.AutoSize = True
        Me.lblMail.Location = New System.Drawing.Point(194, 448)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(39, 13)
        Me.lblMail.TabIndex = 38
        Me.lblMail.Text = "E-Mail:"
        '
        'lblWeb
        '
        Me.lblWeb.Location = New System.Drawing.Point(133, 461)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.Size = New System.Drawing.Size(101, 13)
        Me.lblWeb.TabIndex = 40
        Me.lblWeb.Text = "Website:"
        Me.lblWeb.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lklEmail
        '
        Me.lklEmail.AutoSize = True
        Me.lklEmail.Location = New System.Drawing.Point(239, 448)
        Me.lklEmail.Name = "lklEmail"
        Me.lklEmail.Size = New System.Drawing.Size(98, 13)
        Me.lklEmail.TabIndex = 39
        Me.lklEmail.TabStop = True
        Me.lklEmail.Text = "support@vendor.example"
        '
        'lklWebsite
        '
        Me.lklWebsite.AutoSize = True
        Me.lklWebsite.Location = New System.Drawing.Point(239, 461)
        Me.lklWebsite.Name = "lklWebsite"
        Me.lklWebsite.Size = New System.Drawing.Size(79, 13)
        Me.lklWebsite.TabIndex = 41
        Me.lklWebsite.TabStop = True
        Me.lklWebsite.Text = "www.vendor.example"
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(12, 397)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(480, 13)
        Me.lblContact.TabIndex = 35
        Me.lblContact.Text = "For technical support please contact NORRABEX at:"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(205, 435)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(102, 13)
        Me.lblFax.TabIndex = 37
        Me.lblFax.Text = "Fax: +00-000-00001"
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(207, 422)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(100, 13)
        Me.lblTel.TabIndex = 36
        Me.lblTel.Text = "Tel: +00-000-00000"
        '
        'pnlScroll
        '
        Me.pnlScroll.Controls.Add(Me.lblVigevano)
        Me.pnlScroll.Controls.Add(Me.lblElectronics)
        Me.pnlScroll.Controls.Add(Me.lblNorrabex)
        Me.pnlScroll.Controls.Add(Me.pctLogo)
        Me.pnlScroll.Controls.Add(Me.pctFlight)
        Me.pnlScroll.Location = New System.Drawing.Point(161, 339)
        Me.pnlScroll.Name = "pnlScroll"
        Me.pnlScroll.Size = New System.Drawing.Size(333, 50)
        Me.pnlScroll.TabIndex = 34
        '
        'lblVigevano
        '
        Me.lblVigevano.AutoSize = True
        Me.lblVigevano.Location = New System.Drawing.Point(232, 16)
        Me.lblVigevano.Name = "lblVigevano"
        Me.lblVigevano.Size = New System.Drawing.Size(80, 13)
        Me.lblVigevano.TabIndex = 2
        Me.lblVigevano.Text = "Sampletown - Country"
        '
        'lblElectronics
        '
        Me.lblElectronics.AutoSize = True
        Me.lblElectronics.ForeColor = System.Drawing.Color.Red
        Me.lblElectronics.Location = New System.Drawing.Point(132, 33)
        Me.lblElectronics.Name = "lblElectronics"
        Me.lblElectronics.Size = New System.Drawing.Size(89, 13)
        Me.lblElectronics.TabIndex = 1
        Me.lblElectronics.Text = "electronics    s.r.l."
        '
        'lblNorrabex
        '
        Me.lblNorrabex.AutoSize = True
        Me.lblNorrabex.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNorrabex.ForeColor = System.Drawing.Color.Blue
        Me.lblNorrabex.Location = New System.Drawing.Point(130, 4)
        Me.lblNorrabex.Name = "lblNorrabex"
        Me.lblNorrabex.Size = New System.Drawing.Size(98, 29)
        Me.lblNorrabex.TabIndex = 0
        Me.lblNorrabex.Text = "NORRABEX"
        '
        'pctLogo
        '
        Me.pctLogo.Image = CType(resources.GetObject("pctLogo.Image"), System.Drawing.Image)
        Me.pctLogo.Location = New System.Drawing.Point(76, 0)
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Size = New System.Drawing.Size(50, 50)
        Me.pctLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctLogo.TabIndex = 1
        Me.pctLogo.TabStop = False
        '
        'pctFlight
        '
        Me.pctFlight.Image = CType(resources.GetObject("pctFlight.Image"), System.Drawing.Image)
        Me.pctFlight.Location = New System.Drawing.Point(0, 0)
        Me.pctFlight.Name = "pctFlight"
        Me.pctFlight.Size = New System.Drawing.Size(78, 50)
        Me.pctFlight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctFlight.TabIndex = 0
        Me.pctFlight.TabStop = False
        '
        'lblDesign
        '
        Me.lblDesign.Location = New System.Drawing.Point(12, 318)
        Me.lblDesign.Name = "lblDesign"
        Me.lblDesign.Size = New System.Drawing.Size(480, 13)
        Me.lblDesign.TabIndex = 33
        Me.lblDesign.Text = "Designed and created By"
        Me.lblDesign.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.Location = New System.Drawing.Point(418, 446)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(76, 25)
        Me.btnOk.TabIndex = 42
        Me.btnOk.Text = "&OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'pctMain
        '
        Me.pctMain.Location = New System.Drawing.Point(12, 339)
        Me.pctMain.Name = "pctMain"
        Me.pctMain.Size = New System.Drawing.Size(480, 50)
        Me.pctMain.TabIndex = 43
        Me.pctMain.TabStop = False
        '
        'frmAbout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnOk
        Me.ClientSize = New System.Drawing.Size(502, 490)
        Me.Controls.Add(Me.lblMail)
        Me.Controls.Add(Me.lblWeb)
        Me.Controls.Add(Me.lklEmail)
        Me.Controls.Add(Me.lklWebsite)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lblTel)
        Me.Controls.Add(Me.pnlScroll)
        Me.Controls.Add(Me.lblDesign)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.pctMain)
        Me.Controls.Add(Me.pnlSplash)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ABOUT BDVISIO"
        Me.pnlSplash.ResumeLayout(False)
        Me.pnlScroll.ResumeLayout(False)
        Me.pnlScroll.PerformLayout()
        CType(Me.pctLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctFlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlSplash As System.Windows.Forms.Panel
    Friend WithEvents tmrScroll As System.Windows.Forms.Timer
    Friend WithEvents lblToolName As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCompiler As System.Windows.Forms.Label
    Friend WithEvents lblSupervisor As System.Windows.Forms.Label
    Friend WithEvents lblDriverVersion As System.Windows.Forms.Label
    Friend WithEvents lblCompilerVersion As System.Windows.Forms.Label
    Friend WithEvents lblSupervisorVersion As System.Windows.Forms.Label
    Friend WithEvents lblDriver As System.Windows.Forms.Label
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    Friend WithEvents lklEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lklWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents pnlScroll As System.Windows.Forms.Panel
    Friend WithEvents lblVigevano As System.Windows.Forms.Label
    Friend WithEvents lblElectronics As System.Windows.Forms.Label
    Friend WithEvents lblNorrabex As System.Windows.Forms.Label
    Friend WithEvents pctLogo As System.Windows.Forms.PictureBox
    Friend WithEvents pctFlight As System.Windows.Forms.PictureBox
    Friend WithEvents lblDesign As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents pctMain As System.Windows.Forms.PictureBox
End Class
