<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessage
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
        Me.components = New System.ComponentModel.Container
        Me.RadioOption00 = New System.Windows.Forms.RadioButton
        Me.RadioOption10 = New System.Windows.Forms.RadioButton
        Me.RadioOption12 = New System.Windows.Forms.RadioButton
        Me.RadioOption13 = New System.Windows.Forms.RadioButton
        Me.RadioOption20 = New System.Windows.Forms.RadioButton
        Me.opt2E = New System.Windows.Forms.RadioButton
        Me.RadioOption23 = New System.Windows.Forms.RadioButton
        Me.opt2F = New System.Windows.Forms.RadioButton
        Me.RadioOption33 = New System.Windows.Forms.RadioButton
        Me.RadioOption30 = New System.Windows.Forms.RadioButton
        Me.RadioOption31 = New System.Windows.Forms.RadioButton
        Me.RadioOption47 = New System.Windows.Forms.RadioButton
        Me.RadioOption45 = New System.Windows.Forms.RadioButton
        Me.RadioOption46 = New System.Windows.Forms.RadioButton
        Me.opt4C = New System.Windows.Forms.RadioButton
        Me.RadioOption48 = New System.Windows.Forms.RadioButton
        Me.RadioOption49 = New System.Windows.Forms.RadioButton
        Me.RadioOption42 = New System.Windows.Forms.RadioButton
        Me.opt4D = New System.Windows.Forms.RadioButton
        Me.RadioOption50 = New System.Windows.Forms.RadioButton
        Me.RadioOption52 = New System.Windows.Forms.RadioButton
        Me.RadioOption56 = New System.Windows.Forms.RadioButton
        Me.RadioOption58 = New System.Windows.Forms.RadioButton
        Me.RadioOption59 = New System.Windows.Forms.RadioButton
        Me.opt5D = New System.Windows.Forms.RadioButton
        Me.opt5B = New System.Windows.Forms.RadioButton
        Me.opt5C = New System.Windows.Forms.RadioButton
        Me.RadioOption57 = New System.Windows.Forms.RadioButton
        Me.opt5F = New System.Windows.Forms.RadioButton
        Me.RadioOption53 = New System.Windows.Forms.RadioButton
        Me.RadioOption54 = New System.Windows.Forms.RadioButton
        Me.RadioOption51 = New System.Windows.Forms.RadioButton
        Me.opt5A = New System.Windows.Forms.RadioButton
        Me.opt5E = New System.Windows.Forms.RadioButton
        Me.RadioOption55 = New System.Windows.Forms.RadioButton
        Me.RadioOption60 = New System.Windows.Forms.RadioButton
        Me.RadioOption61 = New System.Windows.Forms.RadioButton
        Me.RadioOption62 = New System.Windows.Forms.RadioButton
        Me.RadioOption66 = New System.Windows.Forms.RadioButton
        Me.RadioOption68 = New System.Windows.Forms.RadioButton
        Me.RadioOption69 = New System.Windows.Forms.RadioButton
        Me.opt6A = New System.Windows.Forms.RadioButton
        Me.opt6D = New System.Windows.Forms.RadioButton
        Me.opt6E = New System.Windows.Forms.RadioButton
        Me.opt6B = New System.Windows.Forms.RadioButton
        Me.opt6C = New System.Windows.Forms.RadioButton
        Me.RadioOption67 = New System.Windows.Forms.RadioButton
        Me.opt6F = New System.Windows.Forms.RadioButton
        Me.RadioOption63 = New System.Windows.Forms.RadioButton
        Me.RadioOption64 = New System.Windows.Forms.RadioButton
        Me.opt65 = New System.Windows.Forms.RadioButton
        Me.opt70 = New System.Windows.Forms.RadioButton
        Me.opt71 = New System.Windows.Forms.RadioButton
        Me.opt72 = New System.Windows.Forms.RadioButton
        Me.opt73 = New System.Windows.Forms.RadioButton
        Me.opt74 = New System.Windows.Forms.RadioButton
        Me.opt75 = New System.Windows.Forms.RadioButton
        Me.optF0 = New System.Windows.Forms.RadioButton
        Me.optF3 = New System.Windows.Forms.RadioButton
        Me.optFE = New System.Windows.Forms.RadioButton
        Me.optFF = New System.Windows.Forms.RadioButton
        Me.grpMessage = New System.Windows.Forms.GroupBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblAck = New System.Windows.Forms.Label
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.txtAck = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblMemAddress = New System.Windows.Forms.Label
        Me.txtMemAddress = New System.Windows.Forms.TextBox
        Me.lblMemData = New System.Windows.Forms.Label
        Me.txtMemData = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSend = New System.Windows.Forms.Button
        Me.pnlData = New System.Windows.Forms.Panel
        Me.pnlMessage = New System.Windows.Forms.Panel
        Me.txtDD = New System.Windows.Forms.TextBox
        Me.txtMN = New System.Windows.Forms.TextBox
        Me.txtHH = New System.Windows.Forms.TextBox
        Me.txtYY = New System.Windows.Forms.TextBox
        Me.txtMM = New System.Windows.Forms.TextBox
        Me.lblHH = New System.Windows.Forms.Label
        Me.lblYY = New System.Windows.Forms.Label
        Me.lblDD = New System.Windows.Forms.Label
        Me.cmbDOW = New System.Windows.Forms.ComboBox
        Me.pnlTime = New System.Windows.Forms.Panel
        Me.lblTime = New System.Windows.Forms.Label
        Me.pnlDate = New System.Windows.Forms.Panel
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pnlCode = New System.Windows.Forms.Panel
        Me.optDXP85 = New System.Windows.Forms.RadioButton
        Me.optDXP84 = New System.Windows.Forms.RadioButton
        Me.optDXP83 = New System.Windows.Forms.RadioButton
        Me.optDXP82 = New System.Windows.Forms.RadioButton
        Me.optDXP81 = New System.Windows.Forms.RadioButton
        Me.optDXP80 = New System.Windows.Forms.RadioButton
        Me.tmrRepeat = New System.Windows.Forms.Timer(Me.components)
        Me.chkEnableRepeat = New System.Windows.Forms.CheckBox
        Me.grpMessage.SuspendLayout()
        Me.pnlData.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.pnlCode.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioOption00
        '
        Me.RadioOption00.AutoSize = True
        Me.RadioOption00.Location = New System.Drawing.Point(8, 12)
        Me.RadioOption00.Name = "opt00"
        Me.RadioOption00.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption00.TabIndex = 1
        Me.RadioOption00.TabStop = True
        Me.RadioOption00.Text = "00"
        Me.RadioOption00.UseVisualStyleBackColor = True
        '
        'RadioOption10
        '
        Me.RadioOption10.AutoSize = True
        Me.RadioOption10.Location = New System.Drawing.Point(8, 44)
        Me.RadioOption10.Name = "opt10"
        Me.RadioOption10.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption10.TabIndex = 2
        Me.RadioOption10.TabStop = True
        Me.RadioOption10.Text = "10"
        Me.RadioOption10.UseVisualStyleBackColor = True
        '
        'RadioOption12
        '
        Me.RadioOption12.AutoSize = True
        Me.RadioOption12.Location = New System.Drawing.Point(8, 60)
        Me.RadioOption12.Name = "opt12"
        Me.RadioOption12.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption12.TabIndex = 3
        Me.RadioOption12.TabStop = True
        Me.RadioOption12.Text = "12"
        Me.RadioOption12.UseVisualStyleBackColor = True
        '
        'RadioOption13
        '
        Me.RadioOption13.AutoSize = True
        Me.RadioOption13.Location = New System.Drawing.Point(8, 76)
        Me.RadioOption13.Name = "opt13"
        Me.RadioOption13.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption13.TabIndex = 4
        Me.RadioOption13.TabStop = True
        Me.RadioOption13.Text = "13"
        Me.RadioOption13.UseVisualStyleBackColor = True
        '
        'RadioOption20
        '
        Me.RadioOption20.AutoSize = True
        Me.RadioOption20.Location = New System.Drawing.Point(8, 109)
        Me.RadioOption20.Name = "opt20"
        Me.RadioOption20.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption20.TabIndex = 5
        Me.RadioOption20.TabStop = True
        Me.RadioOption20.Text = "20"
        Me.RadioOption20.UseVisualStyleBackColor = True
        '
        'opt2E
        '
        Me.opt2E.AutoSize = True
        Me.opt2E.Location = New System.Drawing.Point(8, 141)
        Me.opt2E.Name = "opt2E"
        Me.opt2E.Size = New System.Drawing.Size(38, 17)
        Me.opt2E.TabIndex = 7
        Me.opt2E.TabStop = True
        Me.opt2E.Text = "2E"
        Me.opt2E.UseVisualStyleBackColor = True
        '
        'RadioOption23
        '
        Me.RadioOption23.AutoSize = True
        Me.RadioOption23.Location = New System.Drawing.Point(8, 125)
        Me.RadioOption23.Name = "opt23"
        Me.RadioOption23.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption23.TabIndex = 6
        Me.RadioOption23.TabStop = True
        Me.RadioOption23.Text = "23"
        Me.RadioOption23.UseVisualStyleBackColor = True
        '
        'opt2F
        '
        Me.opt2F.AutoSize = True
        Me.opt2F.Location = New System.Drawing.Point(8, 157)
        Me.opt2F.Name = "opt2F"
        Me.opt2F.Size = New System.Drawing.Size(37, 17)
        Me.opt2F.TabIndex = 8
        Me.opt2F.TabStop = True
        Me.opt2F.Text = "2F"
        Me.opt2F.UseVisualStyleBackColor = True
        '
        'RadioOption33
        '
        Me.RadioOption33.AutoSize = True
        Me.RadioOption33.Location = New System.Drawing.Point(8, 221)
        Me.RadioOption33.Name = "opt33"
        Me.RadioOption33.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption33.TabIndex = 11
        Me.RadioOption33.TabStop = True
        Me.RadioOption33.Text = "33"
        Me.RadioOption33.UseVisualStyleBackColor = True
        '
        'RadioOption30
        '
        Me.RadioOption30.AutoSize = True
        Me.RadioOption30.Location = New System.Drawing.Point(8, 189)
        Me.RadioOption30.Name = "opt30"
        Me.RadioOption30.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption30.TabIndex = 9
        Me.RadioOption30.TabStop = True
        Me.RadioOption30.Text = "30"
        Me.RadioOption30.UseVisualStyleBackColor = True
        '
        'RadioOption31
        '
        Me.RadioOption31.AutoSize = True
        Me.RadioOption31.Location = New System.Drawing.Point(8, 205)
        Me.RadioOption31.Name = "opt31"
        Me.RadioOption31.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption31.TabIndex = 10
        Me.RadioOption31.TabStop = True
        Me.RadioOption31.Text = "31"
        Me.RadioOption31.UseVisualStyleBackColor = True
        '
        'RadioOption47
        '
        Me.RadioOption47.AutoSize = True
        Me.RadioOption47.Location = New System.Drawing.Point(8, 301)
        Me.RadioOption47.Name = "opt47"
        Me.RadioOption47.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption47.TabIndex = 15
        Me.RadioOption47.TabStop = True
        Me.RadioOption47.Text = "47"
        Me.RadioOption47.UseVisualStyleBackColor = True
        '
        'RadioOption45
        '
        Me.RadioOption45.AutoSize = True
        Me.RadioOption45.Location = New System.Drawing.Point(8, 269)
        Me.RadioOption45.Name = "opt45"
        Me.RadioOption45.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption45.TabIndex = 13
        Me.RadioOption45.TabStop = True
        Me.RadioOption45.Text = "45"
        Me.RadioOption45.UseVisualStyleBackColor = True
        '
        'RadioOption46
        '
        Me.RadioOption46.AutoSize = True
        Me.RadioOption46.Location = New System.Drawing.Point(8, 285)
        Me.RadioOption46.Name = "opt46"
        Me.RadioOption46.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption46.TabIndex = 14
        Me.RadioOption46.TabStop = True
        Me.RadioOption46.Text = "46"
        Me.RadioOption46.UseVisualStyleBackColor = True
        '
        'opt4C
        '
        Me.opt4C.AutoSize = True
        Me.opt4C.Location = New System.Drawing.Point(8, 349)
        Me.opt4C.Name = "opt4C"
        Me.opt4C.Size = New System.Drawing.Size(38, 17)
        Me.opt4C.TabIndex = 18
        Me.opt4C.TabStop = True
        Me.opt4C.Text = "4C"
        Me.opt4C.UseVisualStyleBackColor = True
        '
        'RadioOption48
        '
        Me.RadioOption48.AutoSize = True
        Me.RadioOption48.Location = New System.Drawing.Point(8, 317)
        Me.RadioOption48.Name = "opt48"
        Me.RadioOption48.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption48.TabIndex = 16
        Me.RadioOption48.TabStop = True
        Me.RadioOption48.Text = "48"
        Me.RadioOption48.UseVisualStyleBackColor = True
        '
        'RadioOption49
        '
        Me.RadioOption49.AutoSize = True
        Me.RadioOption49.Location = New System.Drawing.Point(8, 333)
        Me.RadioOption49.Name = "opt49"
        Me.RadioOption49.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption49.TabIndex = 17
        Me.RadioOption49.TabStop = True
        Me.RadioOption49.Text = "49"
        Me.RadioOption49.UseVisualStyleBackColor = True
        '
        'RadioOption42
        '
        Me.RadioOption42.AutoSize = True
        Me.RadioOption42.Location = New System.Drawing.Point(8, 253)
        Me.RadioOption42.Name = "opt42"
        Me.RadioOption42.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption42.TabIndex = 12
        Me.RadioOption42.TabStop = True
        Me.RadioOption42.Text = "42"
        Me.RadioOption42.UseVisualStyleBackColor = True
        '
        'opt4D
        '
        Me.opt4D.AutoSize = True
        Me.opt4D.Location = New System.Drawing.Point(8, 365)
        Me.opt4D.Name = "opt4D"
        Me.opt4D.Size = New System.Drawing.Size(39, 17)
        Me.opt4D.TabIndex = 19
        Me.opt4D.TabStop = True
        Me.opt4D.Text = "4D"
        Me.opt4D.UseVisualStyleBackColor = True
        '
        'RadioOption50
        '
        Me.RadioOption50.AutoSize = True
        Me.RadioOption50.Location = New System.Drawing.Point(208, 12)
        Me.RadioOption50.Name = "opt50"
        Me.RadioOption50.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption50.TabIndex = 20
        Me.RadioOption50.TabStop = True
        Me.RadioOption50.Text = "50"
        Me.RadioOption50.UseVisualStyleBackColor = True
        '
        'RadioOption52
        '
        Me.RadioOption52.AutoSize = True
        Me.RadioOption52.Location = New System.Drawing.Point(208, 44)
        Me.RadioOption52.Name = "opt52"
        Me.RadioOption52.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption52.TabIndex = 22
        Me.RadioOption52.TabStop = True
        Me.RadioOption52.Text = "52"
        Me.RadioOption52.UseVisualStyleBackColor = True
        '
        'RadioOption56
        '
        Me.RadioOption56.AutoSize = True
        Me.RadioOption56.Location = New System.Drawing.Point(208, 109)
        Me.RadioOption56.Name = "opt56"
        Me.RadioOption56.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption56.TabIndex = 27
        Me.RadioOption56.TabStop = True
        Me.RadioOption56.Text = "56"
        Me.RadioOption56.UseVisualStyleBackColor = True
        '
        'RadioOption58
        '
        Me.RadioOption58.AutoSize = True
        Me.RadioOption58.Location = New System.Drawing.Point(208, 141)
        Me.RadioOption58.Name = "opt58"
        Me.RadioOption58.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption58.TabIndex = 29
        Me.RadioOption58.TabStop = True
        Me.RadioOption58.Text = "58"
        Me.RadioOption58.UseVisualStyleBackColor = True
        '
        'RadioOption59
        '
        Me.RadioOption59.AutoSize = True
        Me.RadioOption59.Location = New System.Drawing.Point(208, 157)
        Me.RadioOption59.Name = "opt59"
        Me.RadioOption59.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption59.TabIndex = 30
        Me.RadioOption59.TabStop = True
        Me.RadioOption59.Text = "59"
        Me.RadioOption59.UseVisualStyleBackColor = True
        '
        'opt5D
        '
        Me.opt5D.AutoSize = True
        Me.opt5D.Location = New System.Drawing.Point(208, 221)
        Me.opt5D.Name = "opt5D"
        Me.opt5D.Size = New System.Drawing.Size(39, 17)
        Me.opt5D.TabIndex = 34
        Me.opt5D.TabStop = True
        Me.opt5D.Text = "5D"
        Me.opt5D.UseVisualStyleBackColor = True
        '
        'opt5B
        '
        Me.opt5B.AutoSize = True
        Me.opt5B.Location = New System.Drawing.Point(208, 189)
        Me.opt5B.Name = "opt5B"
        Me.opt5B.Size = New System.Drawing.Size(38, 17)
        Me.opt5B.TabIndex = 32
        Me.opt5B.TabStop = True
        Me.opt5B.Text = "5B"
        Me.opt5B.UseVisualStyleBackColor = True
        '
        'opt5C
        '
        Me.opt5C.AutoSize = True
        Me.opt5C.Location = New System.Drawing.Point(208, 205)
        Me.opt5C.Name = "opt5C"
        Me.opt5C.Size = New System.Drawing.Size(38, 17)
        Me.opt5C.TabIndex = 33
        Me.opt5C.TabStop = True
        Me.opt5C.Text = "5C"
        Me.opt5C.UseVisualStyleBackColor = True
        '
        'RadioOption57
        '
        Me.RadioOption57.AutoSize = True
        Me.RadioOption57.Location = New System.Drawing.Point(208, 125)
        Me.RadioOption57.Name = "opt57"
        Me.RadioOption57.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption57.TabIndex = 28
        Me.RadioOption57.TabStop = True
        Me.RadioOption57.Text = "57"
        Me.RadioOption57.UseVisualStyleBackColor = True
        '
        'opt5F
        '
        Me.opt5F.AutoSize = True
        Me.opt5F.Location = New System.Drawing.Point(208, 253)
        Me.opt5F.Name = "opt5F"
        Me.opt5F.Size = New System.Drawing.Size(37, 17)
        Me.opt5F.TabIndex = 36
        Me.opt5F.TabStop = True
        Me.opt5F.Text = "5F"
        Me.opt5F.UseVisualStyleBackColor = True
        '
        'RadioOption53
        '
        Me.RadioOption53.AutoSize = True
        Me.RadioOption53.Location = New System.Drawing.Point(208, 60)
        Me.RadioOption53.Name = "opt53"
        Me.RadioOption53.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption53.TabIndex = 23
        Me.RadioOption53.TabStop = True
        Me.RadioOption53.Text = "53"
        Me.RadioOption53.UseVisualStyleBackColor = True
        '
        'RadioOption54
        '
        Me.RadioOption54.AutoSize = True
        Me.RadioOption54.Location = New System.Drawing.Point(208, 76)
        Me.RadioOption54.Name = "opt54"
        Me.RadioOption54.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption54.TabIndex = 25
        Me.RadioOption54.TabStop = True
        Me.RadioOption54.Text = "54"
        Me.RadioOption54.UseVisualStyleBackColor = True
        '
        'RadioOption51
        '
        Me.RadioOption51.AutoSize = True
        Me.RadioOption51.Location = New System.Drawing.Point(208, 28)
        Me.RadioOption51.Name = "opt51"
        Me.RadioOption51.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption51.TabIndex = 21
        Me.RadioOption51.TabStop = True
        Me.RadioOption51.Text = "51"
        Me.RadioOption51.UseVisualStyleBackColor = True
        '
        'opt5A
        '
        Me.opt5A.AutoSize = True
        Me.opt5A.Location = New System.Drawing.Point(208, 173)
        Me.opt5A.Name = "opt5A"
        Me.opt5A.Size = New System.Drawing.Size(38, 17)
        Me.opt5A.TabIndex = 31
        Me.opt5A.TabStop = True
        Me.opt5A.Text = "5A"
        Me.opt5A.UseVisualStyleBackColor = True
        '
        'opt5E
        '
        Me.opt5E.AutoSize = True
        Me.opt5E.Location = New System.Drawing.Point(208, 237)
        Me.opt5E.Name = "opt5E"
        Me.opt5E.Size = New System.Drawing.Size(38, 17)
        Me.opt5E.TabIndex = 35
        Me.opt5E.TabStop = True
        Me.opt5E.Text = "5E"
        Me.opt5E.UseVisualStyleBackColor = True
        '
        'RadioOption55
        '
        Me.RadioOption55.AutoSize = True
        Me.RadioOption55.Location = New System.Drawing.Point(208, 92)
        Me.RadioOption55.Name = "opt55"
        Me.RadioOption55.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption55.TabIndex = 26
        Me.RadioOption55.TabStop = True
        Me.RadioOption55.Text = "55"
        Me.RadioOption55.UseVisualStyleBackColor = True
        '
        'RadioOption60
        '
        Me.RadioOption60.AutoSize = True
        Me.RadioOption60.Location = New System.Drawing.Point(408, 12)
        Me.RadioOption60.Name = "opt60"
        Me.RadioOption60.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption60.TabIndex = 43
        Me.RadioOption60.TabStop = True
        Me.RadioOption60.Text = "60"
        Me.RadioOption60.UseVisualStyleBackColor = True
        '
        'RadioOption61
        '
        Me.RadioOption61.AutoSize = True
        Me.RadioOption61.Location = New System.Drawing.Point(408, 28)
        Me.RadioOption61.Name = "opt61"
        Me.RadioOption61.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption61.TabIndex = 44
        Me.RadioOption61.TabStop = True
        Me.RadioOption61.Text = "61"
        Me.RadioOption61.UseVisualStyleBackColor = True
        '
        'RadioOption62
        '
        Me.RadioOption62.AutoSize = True
        Me.RadioOption62.Location = New System.Drawing.Point(408, 44)
        Me.RadioOption62.Name = "opt62"
        Me.RadioOption62.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption62.TabIndex = 45
        Me.RadioOption62.TabStop = True
        Me.RadioOption62.Text = "62"
        Me.RadioOption62.UseVisualStyleBackColor = True
        '
        'RadioOption66
        '
        Me.RadioOption66.AutoSize = True
        Me.RadioOption66.Location = New System.Drawing.Point(408, 109)
        Me.RadioOption66.Name = "opt66"
        Me.RadioOption66.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption66.TabIndex = 49
        Me.RadioOption66.TabStop = True
        Me.RadioOption66.Text = "66"
        Me.RadioOption66.UseVisualStyleBackColor = True
        '
        'RadioOption68
        '
        Me.RadioOption68.AutoSize = True
        Me.RadioOption68.Location = New System.Drawing.Point(408, 141)
        Me.RadioOption68.Name = "opt68"
        Me.RadioOption68.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption68.TabIndex = 51
        Me.RadioOption68.TabStop = True
        Me.RadioOption68.Text = "68"
        Me.RadioOption68.UseVisualStyleBackColor = True
        '
        'RadioOption69
        '
        Me.RadioOption69.AutoSize = True
        Me.RadioOption69.Location = New System.Drawing.Point(408, 157)
        Me.RadioOption69.Name = "opt69"
        Me.RadioOption69.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption69.TabIndex = 52
        Me.RadioOption69.TabStop = True
        Me.RadioOption69.Text = "69"
        Me.RadioOption69.UseVisualStyleBackColor = True
        '
        'opt6A
        '
        Me.opt6A.AutoSize = True
        Me.opt6A.Location = New System.Drawing.Point(408, 173)
        Me.opt6A.Name = "opt6A"
        Me.opt6A.Size = New System.Drawing.Size(38, 17)
        Me.opt6A.TabIndex = 53
        Me.opt6A.TabStop = True
        Me.opt6A.Text = "6A"
        Me.opt6A.UseVisualStyleBackColor = True
        '
        'opt6D
        '
        Me.opt6D.AutoSize = True
        Me.opt6D.Location = New System.Drawing.Point(408, 221)
        Me.opt6D.Name = "opt6D"
        Me.opt6D.Size = New System.Drawing.Size(39, 17)
        Me.opt6D.TabIndex = 56
        Me.opt6D.TabStop = True
        Me.opt6D.Text = "6D"
        Me.opt6D.UseVisualStyleBackColor = True
        '
        'opt6E
        '
        Me.opt6E.AutoSize = True
        Me.opt6E.Location = New System.Drawing.Point(408, 237)
        Me.opt6E.Name = "opt6E"
        Me.opt6E.Size = New System.Drawing.Size(38, 17)
        Me.opt6E.TabIndex = 57
        Me.opt6E.TabStop = True
        Me.opt6E.Text = "6E"
        Me.opt6E.UseVisualStyleBackColor = True
        '
        'opt6B
        '
        Me.opt6B.AutoSize = True
        Me.opt6B.Location = New System.Drawing.Point(408, 189)
        Me.opt6B.Name = "opt6B"
        Me.opt6B.Size = New System.Drawing.Size(38, 17)
        Me.opt6B.TabIndex = 54
        Me.opt6B.TabStop = True
        Me.opt6B.Text = "6B"
        Me.opt6B.UseVisualStyleBackColor = True
        '
        'opt6C
        '
        Me.opt6C.AutoSize = True
        Me.opt6C.Location = New System.Drawing.Point(408, 205)
        Me.opt6C.Name = "opt6C"
        Me.opt6C.Size = New System.Drawing.Size(38, 17)
        Me.opt6C.TabIndex = 55
        Me.opt6C.TabStop = True
        Me.opt6C.Text = "6C"
        Me.opt6C.UseVisualStyleBackColor = True
        '
        'RadioOption67
        '
        Me.RadioOption67.AutoSize = True
        Me.RadioOption67.Location = New System.Drawing.Point(408, 125)
        Me.RadioOption67.Name = "opt67"
        Me.RadioOption67.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption67.TabIndex = 50
        Me.RadioOption67.TabStop = True
        Me.RadioOption67.Text = "67"
        Me.RadioOption67.UseVisualStyleBackColor = True
        '
        'opt6F
        '
        Me.opt6F.AutoSize = True
        Me.opt6F.Location = New System.Drawing.Point(408, 253)
        Me.opt6F.Name = "opt6F"
        Me.opt6F.Size = New System.Drawing.Size(37, 17)
        Me.opt6F.TabIndex = 58
        Me.opt6F.TabStop = True
        Me.opt6F.Text = "6F"
        Me.opt6F.UseVisualStyleBackColor = True
        '
        'RadioOption63
        '
        Me.RadioOption63.AutoSize = True
        Me.RadioOption63.Location = New System.Drawing.Point(408, 60)
        Me.RadioOption63.Name = "opt63"
        Me.RadioOption63.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption63.TabIndex = 46
        Me.RadioOption63.TabStop = True
        Me.RadioOption63.Text = "63"
        Me.RadioOption63.UseVisualStyleBackColor = True
        '
        'RadioOption64
        '
        Me.RadioOption64.AutoSize = True
        Me.RadioOption64.Location = New System.Drawing.Point(408, 76)
        Me.RadioOption64.Name = "opt64"
        Me.RadioOption64.Size = New System.Drawing.Size(37, 17)
        Me.RadioOption64.TabIndex = 47
        Me.RadioOption64.TabStop = True
        Me.RadioOption64.Text = "64"
        Me.RadioOption64.UseVisualStyleBackColor = True
        '
        'opt65
        '
        Me.opt65.AutoSize = True
        Me.opt65.Location = New System.Drawing.Point(408, 92)
        Me.opt65.Name = "opt65"
        Me.opt65.Size = New System.Drawing.Size(37, 17)
        Me.opt65.TabIndex = 48
        Me.opt65.TabStop = True
        Me.opt65.Text = "65"
        Me.opt65.UseVisualStyleBackColor = True
        '
        'opt70
        '
        Me.opt70.AutoSize = True
        Me.opt70.Location = New System.Drawing.Point(208, 285)
        Me.opt70.Name = "opt70"
        Me.opt70.Size = New System.Drawing.Size(37, 17)
        Me.opt70.TabIndex = 37
        Me.opt70.TabStop = True
        Me.opt70.Text = "70"
        Me.opt70.UseVisualStyleBackColor = True
        '
        'opt71
        '
        Me.opt71.AutoSize = True
        Me.opt71.Location = New System.Drawing.Point(208, 301)
        Me.opt71.Name = "opt71"
        Me.opt71.Size = New System.Drawing.Size(37, 17)
        Me.opt71.TabIndex = 38
        Me.opt71.TabStop = True
        Me.opt71.Text = "71"
        Me.opt71.UseVisualStyleBackColor = True
        '
        'opt72
        '
        Me.opt72.AutoSize = True
        Me.opt72.Location = New System.Drawing.Point(208, 317)
        Me.opt72.Name = "opt72"
        Me.opt72.Size = New System.Drawing.Size(37, 17)
        Me.opt72.TabIndex = 39
        Me.opt72.TabStop = True
        Me.opt72.Text = "72"
        Me.opt72.UseVisualStyleBackColor = True
        '
        'opt73
        '
        Me.opt73.AutoSize = True
        Me.opt73.Location = New System.Drawing.Point(208, 333)
        Me.opt73.Name = "opt73"
        Me.opt73.Size = New System.Drawing.Size(37, 17)
        Me.opt73.TabIndex = 40
        Me.opt73.TabStop = True
        Me.opt73.Text = "73"
        Me.opt73.UseVisualStyleBackColor = True
        '
        'opt74
        '
        Me.opt74.AutoSize = True
        Me.opt74.Location = New System.Drawing.Point(208, 349)
        Me.opt74.Name = "opt74"
        Me.opt74.Size = New System.Drawing.Size(37, 17)
        Me.opt74.TabIndex = 41
        Me.opt74.TabStop = True
        Me.opt74.Text = "74"
        Me.opt74.UseVisualStyleBackColor = True
        '
        'opt75
        '
        Me.opt75.AutoSize = True
        Me.opt75.Location = New System.Drawing.Point(208, 365)
        Me.opt75.Name = "opt75"
        Me.opt75.Size = New System.Drawing.Size(37, 17)
        Me.opt75.TabIndex = 42
        Me.opt75.TabStop = True
        Me.opt75.Text = "75"
        Me.opt75.UseVisualStyleBackColor = True
        '
        'optF0
        '
        Me.optF0.AutoSize = True
        Me.optF0.Location = New System.Drawing.Point(408, 285)
        Me.optF0.Name = "optF0"
        Me.optF0.Size = New System.Drawing.Size(37, 17)
        Me.optF0.TabIndex = 59
        Me.optF0.TabStop = True
        Me.optF0.Text = "F0"
        Me.optF0.UseVisualStyleBackColor = True
        '
        'optF3
        '
        Me.optF3.AutoSize = True
        Me.optF3.Location = New System.Drawing.Point(408, 301)
        Me.optF3.Name = "optF3"
        Me.optF3.Size = New System.Drawing.Size(37, 17)
        Me.optF3.TabIndex = 60
        Me.optF3.TabStop = True
        Me.optF3.Text = "F3"
        Me.optF3.UseVisualStyleBackColor = True
        '
        'optFE
        '
        Me.optFE.AutoSize = True
        Me.optFE.Location = New System.Drawing.Point(408, 317)
        Me.optFE.Name = "optFE"
        Me.optFE.Size = New System.Drawing.Size(38, 17)
        Me.optFE.TabIndex = 61
        Me.optFE.TabStop = True
        Me.optFE.Text = "FE"
        Me.optFE.UseVisualStyleBackColor = True
        '
        'optFF
        '
        Me.optFF.AutoSize = True
        Me.optFF.Location = New System.Drawing.Point(408, 333)
        Me.optFF.Name = "optFF"
        Me.optFF.Size = New System.Drawing.Size(37, 17)
        Me.optFF.TabIndex = 62
        Me.optFF.TabStop = True
        Me.optFF.Text = "FF"
        Me.optFF.UseVisualStyleBackColor = True
        '
        'grpMessage
        '
        Me.grpMessage.Controls.Add(Me.RadioOption00)
        Me.grpMessage.Controls.Add(Me.opt65)
        Me.grpMessage.Controls.Add(Me.RadioOption10)
        Me.grpMessage.Controls.Add(Me.RadioOption55)
        Me.grpMessage.Controls.Add(Me.RadioOption50)
        Me.grpMessage.Controls.Add(Me.RadioOption64)
        Me.grpMessage.Controls.Add(Me.opt70)
        Me.grpMessage.Controls.Add(Me.opt75)
        Me.grpMessage.Controls.Add(Me.optF0)
        Me.grpMessage.Controls.Add(Me.opt74)
        Me.grpMessage.Controls.Add(Me.RadioOption51)
        Me.grpMessage.Controls.Add(Me.RadioOption54)
        Me.grpMessage.Controls.Add(Me.opt71)
        Me.grpMessage.Controls.Add(Me.RadioOption13)
        Me.grpMessage.Controls.Add(Me.optF3)
        Me.grpMessage.Controls.Add(Me.RadioOption63)
        Me.grpMessage.Controls.Add(Me.RadioOption60)
        Me.grpMessage.Controls.Add(Me.optFF)
        Me.grpMessage.Controls.Add(Me.RadioOption20)
        Me.grpMessage.Controls.Add(Me.opt73)
        Me.grpMessage.Controls.Add(Me.RadioOption61)
        Me.grpMessage.Controls.Add(Me.RadioOption53)
        Me.grpMessage.Controls.Add(Me.RadioOption52)
        Me.grpMessage.Controls.Add(Me.RadioOption12)
        Me.grpMessage.Controls.Add(Me.opt72)
        Me.grpMessage.Controls.Add(Me.opt6F)
        Me.grpMessage.Controls.Add(Me.optFE)
        Me.grpMessage.Controls.Add(Me.RadioOption67)
        Me.grpMessage.Controls.Add(Me.RadioOption47)
        Me.grpMessage.Controls.Add(Me.opt5F)
        Me.grpMessage.Controls.Add(Me.RadioOption62)
        Me.grpMessage.Controls.Add(Me.RadioOption57)
        Me.grpMessage.Controls.Add(Me.RadioOption56)
        Me.grpMessage.Controls.Add(Me.RadioOption42)
        Me.grpMessage.Controls.Add(Me.opt2E)
        Me.grpMessage.Controls.Add(Me.opt6C)
        Me.grpMessage.Controls.Add(Me.RadioOption66)
        Me.grpMessage.Controls.Add(Me.RadioOption23)
        Me.grpMessage.Controls.Add(Me.RadioOption45)
        Me.grpMessage.Controls.Add(Me.opt5C)
        Me.grpMessage.Controls.Add(Me.RadioOption58)
        Me.grpMessage.Controls.Add(Me.RadioOption49)
        Me.grpMessage.Controls.Add(Me.opt2F)
        Me.grpMessage.Controls.Add(Me.opt6B)
        Me.grpMessage.Controls.Add(Me.RadioOption68)
        Me.grpMessage.Controls.Add(Me.RadioOption31)
        Me.grpMessage.Controls.Add(Me.RadioOption46)
        Me.grpMessage.Controls.Add(Me.opt5B)
        Me.grpMessage.Controls.Add(Me.RadioOption59)
        Me.grpMessage.Controls.Add(Me.RadioOption48)
        Me.grpMessage.Controls.Add(Me.opt5A)
        Me.grpMessage.Controls.Add(Me.RadioOption30)
        Me.grpMessage.Controls.Add(Me.RadioOption69)
        Me.grpMessage.Controls.Add(Me.opt6E)
        Me.grpMessage.Controls.Add(Me.RadioOption33)
        Me.grpMessage.Controls.Add(Me.opt4D)
        Me.grpMessage.Controls.Add(Me.opt6A)
        Me.grpMessage.Controls.Add(Me.opt6D)
        Me.grpMessage.Controls.Add(Me.opt4C)
        Me.grpMessage.Controls.Add(Me.opt5E)
        Me.grpMessage.Controls.Add(Me.opt5D)
        Me.grpMessage.Location = New System.Drawing.Point(4, -3)
        Me.grpMessage.Name = "grpMessage"
        Me.grpMessage.Size = New System.Drawing.Size(627, 385)
        Me.grpMessage.TabIndex = 0
        Me.grpMessage.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(4, 4)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(62, 16)
        Me.lblMessage.TabIndex = 64
        Me.lblMessage.Text = "Message:"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAck
        '
        Me.lblAck.Location = New System.Drawing.Point(4, 23)
        Me.lblAck.Name = "lblAck"
        Me.lblAck.Size = New System.Drawing.Size(62, 15)
        Me.lblAck.TabIndex = 66
        Me.lblAck.Text = "Ack:"
        Me.lblAck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(64, 2)
        Me.txtMessage.MaxLength = 8
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(63, 20)
        Me.txtMessage.TabIndex = 65
        Me.txtMessage.Text = "00000000"
        Me.txtMessage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAck
        '
        Me.txtAck.Location = New System.Drawing.Point(64, 21)
        Me.txtAck.MaxLength = 8
        Me.txtAck.Name = "txtAck"
        Me.txtAck.Size = New System.Drawing.Size(63, 20)
        Me.txtAck.TabIndex = 67
        Me.txtAck.Text = "00000000"
        Me.txtAck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(1, 4)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(135, 16)
        Me.lblAddress.TabIndex = 69
        Me.lblAddress.Text = "Address (dec):"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(134, 2)
        Me.txtAddress.MaxLength = 3
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(31, 20)
        Me.txtAddress.TabIndex = 70
        Me.txtAddress.Text = "1"
        Me.txtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMemAddress
        '
        Me.lblMemAddress.Location = New System.Drawing.Point(1, 23)
        Me.lblMemAddress.Name = "lblMemAddress"
        Me.lblMemAddress.Size = New System.Drawing.Size(135, 16)
        Me.lblMemAddress.TabIndex = 71
        Me.lblMemAddress.Text = "Memory Address (dec):"
        Me.lblMemAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMemAddress
        '
        Me.txtMemAddress.Location = New System.Drawing.Point(134, 21)
        Me.txtMemAddress.MaxLength = 4
        Me.txtMemAddress.Name = "txtMemAddress"
        Me.txtMemAddress.Size = New System.Drawing.Size(31, 20)
        Me.txtMemAddress.TabIndex = 72
        Me.txtMemAddress.Text = "0"
        Me.txtMemAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMemData
        '
        Me.lblMemData.Location = New System.Drawing.Point(1, 41)
        Me.lblMemData.Name = "lblMemData"
        Me.lblMemData.Size = New System.Drawing.Size(135, 16)
        Me.lblMemData.TabIndex = 73
        Me.lblMemData.Text = "Data (hex):"
        Me.lblMemData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMemData
        '
        Me.txtMemData.Location = New System.Drawing.Point(134, 40)
        Me.txtMemData.MaxLength = 2
        Me.txtMemData.Name = "txtMemData"
        Me.txtMemData.Size = New System.Drawing.Size(31, 20)
        Me.txtMemData.TabIndex = 74
        Me.txtMemData.Text = "0"
        Me.txtMemData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(561, 426)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 21)
        Me.btnClose.TabIndex = 89
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(560, 404)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(70, 21)
        Me.btnSend.TabIndex = 88
        Me.btnSend.Text = "&Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'pnlData
        '
        Me.pnlData.Controls.Add(Me.txtMemData)
        Me.pnlData.Controls.Add(Me.txtMemAddress)
        Me.pnlData.Controls.Add(Me.txtAddress)
        Me.pnlData.Controls.Add(Me.lblMemData)
        Me.pnlData.Controls.Add(Me.lblMemAddress)
        Me.pnlData.Controls.Add(Me.lblAddress)
        Me.pnlData.Location = New System.Drawing.Point(133, 384)
        Me.pnlData.Name = "pnlData"
        Me.pnlData.Size = New System.Drawing.Size(168, 62)
        Me.pnlData.TabIndex = 68
        Me.pnlData.Visible = False
        '
        'pnlMessage
        '
        Me.pnlMessage.Controls.Add(Me.txtAck)
        Me.pnlMessage.Controls.Add(Me.txtMessage)
        Me.pnlMessage.Controls.Add(Me.lblAck)
        Me.pnlMessage.Controls.Add(Me.lblMessage)
        Me.pnlMessage.Location = New System.Drawing.Point(4, 384)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(129, 62)
        Me.pnlMessage.TabIndex = 63
        '
        'txtDD
        '
        Me.txtDD.Location = New System.Drawing.Point(138, 1)
        Me.txtDD.MaxLength = 2
        Me.txtDD.Name = "txtDD"
        Me.txtDD.Size = New System.Drawing.Size(20, 20)
        Me.txtDD.TabIndex = 77
        Me.txtDD.Text = "01"
        '
        'txtMN
        '
        Me.txtMN.Location = New System.Drawing.Point(165, 1)
        Me.txtMN.MaxLength = 2
        Me.txtMN.Name = "txtMN"
        Me.txtMN.Size = New System.Drawing.Size(20, 20)
        Me.txtMN.TabIndex = 79
        Me.txtMN.Text = "01"
        Me.txtMN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHH
        '
        Me.txtHH.Location = New System.Drawing.Point(150, 1)
        Me.txtHH.MaxLength = 2
        Me.txtHH.Name = "txtHH"
        Me.txtHH.Size = New System.Drawing.Size(20, 20)
        Me.txtHH.TabIndex = 85
        Me.txtHH.Text = "00"
        Me.txtHH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYY
        '
        Me.txtYY.Location = New System.Drawing.Point(192, 1)
        Me.txtYY.MaxLength = 2
        Me.txtYY.Name = "txtYY"
        Me.txtYY.Size = New System.Drawing.Size(20, 20)
        Me.txtYY.TabIndex = 81
        Me.txtYY.Text = "00"
        Me.txtYY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMM
        '
        Me.txtMM.Location = New System.Drawing.Point(177, 1)
        Me.txtMM.MaxLength = 2
        Me.txtMM.Name = "txtMM"
        Me.txtMM.Size = New System.Drawing.Size(20, 20)
        Me.txtMM.TabIndex = 87
        Me.txtMM.Text = "00"
        Me.txtMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHH
        '
        Me.lblHH.AutoSize = True
        Me.lblHH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHH.Location = New System.Drawing.Point(169, 7)
        Me.lblHH.Name = "lblHH"
        Me.lblHH.Size = New System.Drawing.Size(11, 13)
        Me.lblHH.TabIndex = 86
        Me.lblHH.Text = ":"
        Me.lblHH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYY
        '
        Me.lblYY.AutoSize = True
        Me.lblYY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYY.Location = New System.Drawing.Point(182, 4)
        Me.lblYY.Name = "lblYY"
        Me.lblYY.Size = New System.Drawing.Size(13, 13)
        Me.lblYY.TabIndex = 80
        Me.lblYY.Text = "/"
        Me.lblYY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDD
        '
        Me.lblDD.AutoSize = True
        Me.lblDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDD.Location = New System.Drawing.Point(155, 4)
        Me.lblDD.Name = "lblDD"
        Me.lblDD.Size = New System.Drawing.Size(13, 13)
        Me.lblDD.TabIndex = 78
        Me.lblDD.Text = "/"
        Me.lblDD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDOW
        '
        Me.cmbDOW.FormattingEnabled = True
        Me.cmbDOW.Location = New System.Drawing.Point(77, 1)
        Me.cmbDOW.Name = "cmbDOW"
        Me.cmbDOW.Size = New System.Drawing.Size(66, 21)
        Me.cmbDOW.TabIndex = 84
        '
        'pnlTime
        '
        Me.pnlTime.Controls.Add(Me.cmbDOW)
        Me.pnlTime.Controls.Add(Me.txtMM)
        Me.pnlTime.Controls.Add(Me.txtHH)
        Me.pnlTime.Controls.Add(Me.lblHH)
        Me.pnlTime.Controls.Add(Me.lblTime)
        Me.pnlTime.Location = New System.Drawing.Point(318, 393)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(206, 26)
        Me.pnlTime.TabIndex = 82
        Me.pnlTime.Visible = False
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(18, 3)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(62, 15)
        Me.lblTime.TabIndex = 83
        Me.lblTime.Text = "Time:"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.txtYY)
        Me.pnlDate.Controls.Add(Me.txtMN)
        Me.pnlDate.Controls.Add(Me.txtDD)
        Me.pnlDate.Controls.Add(Me.lblDD)
        Me.pnlDate.Controls.Add(Me.lblYY)
        Me.pnlDate.Controls.Add(Me.lblDate)
        Me.pnlDate.Location = New System.Drawing.Point(307, 393)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(217, 26)
        Me.pnlDate.TabIndex = 75
        Me.pnlDate.Visible = False
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(79, 4)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(62, 15)
        Me.lblDate.TabIndex = 76
        Me.lblDate.Text = "Date:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(304, 427)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(255, 17)
        Me.lblStatus.TabIndex = 90
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCode
        '
        Me.pnlCode.Controls.Add(Me.optDXP85)
        Me.pnlCode.Controls.Add(Me.optDXP84)
        Me.pnlCode.Controls.Add(Me.optDXP83)
        Me.pnlCode.Controls.Add(Me.optDXP82)
        Me.pnlCode.Controls.Add(Me.optDXP81)
        Me.pnlCode.Controls.Add(Me.optDXP80)
        Me.pnlCode.Location = New System.Drawing.Point(307, 384)
        Me.pnlCode.Name = "pnlCode"
        Me.pnlCode.Size = New System.Drawing.Size(193, 43)
        Me.pnlCode.TabIndex = 91
        Me.pnlCode.Visible = False
        '
        'optDXP85
        '
        Me.optDXP85.AutoSize = True
        Me.optDXP85.Location = New System.Drawing.Point(123, 22)
        Me.optDXP85.Name = "optDXP85"
        Me.optDXP85.Size = New System.Drawing.Size(48, 17)
        Me.optDXP85.TabIndex = 5
        Me.optDXP85.Text = "0x85"
        Me.optDXP85.UseVisualStyleBackColor = True
        '
        'optDXP84
        '
        Me.optDXP84.AutoSize = True
        Me.optDXP84.Location = New System.Drawing.Point(123, 6)
        Me.optDXP84.Name = "optDXP84"
        Me.optDXP84.Size = New System.Drawing.Size(48, 17)
        Me.optDXP84.TabIndex = 4
        Me.optDXP84.Text = "0x84"
        Me.optDXP84.UseVisualStyleBackColor = True
        '
        'optDXP83
        '
        Me.optDXP83.AutoSize = True
        Me.optDXP83.Location = New System.Drawing.Point(64, 20)
        Me.optDXP83.Name = "optDXP83"
        Me.optDXP83.Size = New System.Drawing.Size(48, 17)
        Me.optDXP83.TabIndex = 3
        Me.optDXP83.Text = "0x83"
        Me.optDXP83.UseVisualStyleBackColor = True
        '
        'optDXP82
        '
        Me.optDXP82.AutoSize = True
        Me.optDXP82.Checked = True
        Me.optDXP82.Location = New System.Drawing.Point(64, 4)
        Me.optDXP82.Name = "optDXP82"
        Me.optDXP82.Size = New System.Drawing.Size(48, 17)
        Me.optDXP82.TabIndex = 2
        Me.optDXP82.TabStop = True
        Me.optDXP82.Text = "0x82"
        Me.optDXP82.UseVisualStyleBackColor = True
        '
        'optDXP81
        '
        Me.optDXP81.AutoSize = True
        Me.optDXP81.Location = New System.Drawing.Point(6, 20)
        Me.optDXP81.Name = "optDXP81"
        Me.optDXP81.Size = New System.Drawing.Size(48, 17)
        Me.optDXP81.TabIndex = 1
        Me.optDXP81.Text = "0x81"
        Me.optDXP81.UseVisualStyleBackColor = True
        '
        'optDXP80
        '
        Me.optDXP80.AutoSize = True
        Me.optDXP80.Location = New System.Drawing.Point(6, 4)
        Me.optDXP80.Name = "optDXP80"
        Me.optDXP80.Size = New System.Drawing.Size(48, 17)
        Me.optDXP80.TabIndex = 0
        Me.optDXP80.Text = "0x80"
        Me.optDXP80.UseVisualStyleBackColor = True
        '
        'chkEnableRepeat
        '
        Me.chkEnableRepeat.AutoSize = True
        Me.chkEnableRepeat.Location = New System.Drawing.Point(561, 386)
        Me.chkEnableRepeat.Name = "chkEnableRepeat"
        Me.chkEnableRepeat.Size = New System.Drawing.Size(52, 17)
        Me.chkEnableRepeat.TabIndex = 92
        Me.chkEnableRepeat.Text = "Timer"
        Me.chkEnableRepeat.UseVisualStyleBackColor = True
        '
        'frmMessage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(634, 448)
        Me.Controls.Add(Me.chkEnableRepeat)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.pnlCode)
        Me.Controls.Add(Me.pnlDate)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.pnlData)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.grpMessage)
        Me.Controls.Add(Me.pnlTime)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SEND MESSAGE"
        Me.grpMessage.ResumeLayout(False)
        Me.grpMessage.PerformLayout()
        Me.pnlData.ResumeLayout(False)
        Me.pnlData.PerformLayout()
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlMessage.PerformLayout()
        Me.pnlTime.ResumeLayout(False)
        Me.pnlTime.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.pnlCode.ResumeLayout(False)
        Me.pnlCode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
