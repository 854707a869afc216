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
        Me.opt00 = New System.Windows.Forms.RadioButton
        Me.opt10 = New System.Windows.Forms.RadioButton
        Me.opt12 = New System.Windows.Forms.RadioButton
        Me.opt13 = New System.Windows.Forms.RadioButton
        Me.opt20 = New System.Windows.Forms.RadioButton
        Me.opt2E = New System.Windows.Forms.RadioButton
        Me.opt23 = New System.Windows.Forms.RadioButton
        Me.opt2F = New System.Windows.Forms.RadioButton
        Me.opt33 = New System.Windows.Forms.RadioButton
        Me.opt30 = New System.Windows.Forms.RadioButton
        Me.opt31 = New System.Windows.Forms.RadioButton
        Me.opt47 = New System.Windows.Forms.RadioButton
        Me.opt45 = New System.Windows.Forms.RadioButton
        Me.opt46 = New System.Windows.Forms.RadioButton
        Me.opt4C = New System.Windows.Forms.RadioButton
        Me.opt48 = New System.Windows.Forms.RadioButton
        Me.opt49 = New System.Windows.Forms.RadioButton
        Me.opt42 = New System.Windows.Forms.RadioButton
        Me.opt4D = New System.Windows.Forms.RadioButton
        Me.opt50 = New System.Windows.Forms.RadioButton
        Me.opt52 = New System.Windows.Forms.RadioButton
        Me.opt56 = New System.Windows.Forms.RadioButton
        Me.opt58 = New System.Windows.Forms.RadioButton
        Me.opt59 = New System.Windows.Forms.RadioButton
        Me.opt5D = New System.Windows.Forms.RadioButton
        Me.opt5B = New System.Windows.Forms.RadioButton
        Me.opt5C = New System.Windows.Forms.RadioButton
        Me.opt57 = New System.Windows.Forms.RadioButton
        Me.opt5F = New System.Windows.Forms.RadioButton
        Me.opt53 = New System.Windows.Forms.RadioButton
        Me.opt54 = New System.Windows.Forms.RadioButton
        Me.opt51 = New System.Windows.Forms.RadioButton
        Me.opt5A = New System.Windows.Forms.RadioButton
        Me.opt5E = New System.Windows.Forms.RadioButton
        Me.opt55 = New System.Windows.Forms.RadioButton
        Me.opt60 = New System.Windows.Forms.RadioButton
        Me.opt61 = New System.Windows.Forms.RadioButton
        Me.opt62 = New System.Windows.Forms.RadioButton
        Me.opt66 = New System.Windows.Forms.RadioButton
        Me.opt68 = New System.Windows.Forms.RadioButton
        Me.opt69 = New System.Windows.Forms.RadioButton
        Me.opt6A = New System.Windows.Forms.RadioButton
        Me.opt6D = New System.Windows.Forms.RadioButton
        Me.opt6E = New System.Windows.Forms.RadioButton
        Me.opt6B = New System.Windows.Forms.RadioButton
        Me.opt6C = New System.Windows.Forms.RadioButton
        Me.opt67 = New System.Windows.Forms.RadioButton
        Me.opt6F = New System.Windows.Forms.RadioButton
        Me.opt63 = New System.Windows.Forms.RadioButton
        Me.opt64 = New System.Windows.Forms.RadioButton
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
        'opt00
        '
        Me.opt00.AutoSize = True
        Me.opt00.Location = New System.Drawing.Point(8, 12)
        Me.opt00.Name = "opt00"
        Me.opt00.Size = New System.Drawing.Size(37, 17)
        Me.opt00.TabIndex = 1
        Me.opt00.TabStop = True
        Me.opt00.Text = "00"
        Me.opt00.UseVisualStyleBackColor = True
        '
        'opt10
        '
        Me.opt10.AutoSize = True
        Me.opt10.Location = New System.Drawing.Point(8, 44)
        Me.opt10.Name = "opt10"
        Me.opt10.Size = New System.Drawing.Size(37, 17)
        Me.opt10.TabIndex = 2
        Me.opt10.TabStop = True
        Me.opt10.Text = "10"
        Me.opt10.UseVisualStyleBackColor = True
        '
        'opt12
        '
        Me.opt12.AutoSize = True
        Me.opt12.Location = New System.Drawing.Point(8, 60)
        Me.opt12.Name = "opt12"
        Me.opt12.Size = New System.Drawing.Size(37, 17)
        Me.opt12.TabIndex = 3
        Me.opt12.TabStop = True
        Me.opt12.Text = "12"
        Me.opt12.UseVisualStyleBackColor = True
        '
        'opt13
        '
        Me.opt13.AutoSize = True
        Me.opt13.Location = New System.Drawing.Point(8, 76)
        Me.opt13.Name = "opt13"
        Me.opt13.Size = New System.Drawing.Size(37, 17)
        Me.opt13.TabIndex = 4
        Me.opt13.TabStop = True
        Me.opt13.Text = "13"
        Me.opt13.UseVisualStyleBackColor = True
        '
        'opt20
        '
        Me.opt20.AutoSize = True
        Me.opt20.Location = New System.Drawing.Point(8, 109)
        Me.opt20.Name = "opt20"
        Me.opt20.Size = New System.Drawing.Size(37, 17)
        Me.opt20.TabIndex = 5
        Me.opt20.TabStop = True
        Me.opt20.Text = "20"
        Me.opt20.UseVisualStyleBackColor = True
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
        'opt23
        '
        Me.opt23.AutoSize = True
        Me.opt23.Location = New System.Drawing.Point(8, 125)
        Me.opt23.Name = "opt23"
        Me.opt23.Size = New System.Drawing.Size(37, 17)
        Me.opt23.TabIndex = 6
        Me.opt23.TabStop = True
        Me.opt23.Text = "23"
        Me.opt23.UseVisualStyleBackColor = True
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
        'opt33
        '
        Me.opt33.AutoSize = True
        Me.opt33.Location = New System.Drawing.Point(8, 221)
        Me.opt33.Name = "opt33"
        Me.opt33.Size = New System.Drawing.Size(37, 17)
        Me.opt33.TabIndex = 11
        Me.opt33.TabStop = True
        Me.opt33.Text = "33"
        Me.opt33.UseVisualStyleBackColor = True
        '
        'opt30
        '
        Me.opt30.AutoSize = True
        Me.opt30.Location = New System.Drawing.Point(8, 189)
        Me.opt30.Name = "opt30"
        Me.opt30.Size = New System.Drawing.Size(37, 17)
        Me.opt30.TabIndex = 9
        Me.opt30.TabStop = True
        Me.opt30.Text = "30"
        Me.opt30.UseVisualStyleBackColor = True
        '
        'opt31
        '
        Me.opt31.AutoSize = True
        Me.opt31.Location = New System.Drawing.Point(8, 205)
        Me.opt31.Name = "opt31"
        Me.opt31.Size = New System.Drawing.Size(37, 17)
        Me.opt31.TabIndex = 10
        Me.opt31.TabStop = True
        Me.opt31.Text = "31"
        Me.opt31.UseVisualStyleBackColor = True
        '
        'opt47
        '
        Me.opt47.AutoSize = True
        Me.opt47.Location = New System.Drawing.Point(8, 301)
        Me.opt47.Name = "opt47"
        Me.opt47.Size = New System.Drawing.Size(37, 17)
        Me.opt47.TabIndex = 15
        Me.opt47.TabStop = True
        Me.opt47.Text = "47"
        Me.opt47.UseVisualStyleBackColor = True
        '
        'opt45
        '
        Me.opt45.AutoSize = True
        Me.opt45.Location = New System.Drawing.Point(8, 269)
        Me.opt45.Name = "opt45"
        Me.opt45.Size = New System.Drawing.Size(37, 17)
        Me.opt45.TabIndex = 13
        Me.opt45.TabStop = True
        Me.opt45.Text = "45"
        Me.opt45.UseVisualStyleBackColor = True
        '
        'opt46
        '
        Me.opt46.AutoSize = True
        Me.opt46.Location = New System.Drawing.Point(8, 285)
        Me.opt46.Name = "opt46"
        Me.opt46.Size = New System.Drawing.Size(37, 17)
        Me.opt46.TabIndex = 14
        Me.opt46.TabStop = True
        Me.opt46.Text = "46"
        Me.opt46.UseVisualStyleBackColor = True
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
        'opt48
        '
        Me.opt48.AutoSize = True
        Me.opt48.Location = New System.Drawing.Point(8, 317)
        Me.opt48.Name = "opt48"
        Me.opt48.Size = New System.Drawing.Size(37, 17)
        Me.opt48.TabIndex = 16
        Me.opt48.TabStop = True
        Me.opt48.Text = "48"
        Me.opt48.UseVisualStyleBackColor = True
        '
        'opt49
        '
        Me.opt49.AutoSize = True
        Me.opt49.Location = New System.Drawing.Point(8, 333)
        Me.opt49.Name = "opt49"
        Me.opt49.Size = New System.Drawing.Size(37, 17)
        Me.opt49.TabIndex = 17
        Me.opt49.TabStop = True
        Me.opt49.Text = "49"
        Me.opt49.UseVisualStyleBackColor = True
        '
        'opt42
        '
        Me.opt42.AutoSize = True
        Me.opt42.Location = New System.Drawing.Point(8, 253)
        Me.opt42.Name = "opt42"
        Me.opt42.Size = New System.Drawing.Size(37, 17)
        Me.opt42.TabIndex = 12
        Me.opt42.TabStop = True
        Me.opt42.Text = "42"
        Me.opt42.UseVisualStyleBackColor = True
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
        'opt50
        '
        Me.opt50.AutoSize = True
        Me.opt50.Location = New System.Drawing.Point(208, 12)
        Me.opt50.Name = "opt50"
        Me.opt50.Size = New System.Drawing.Size(37, 17)
        Me.opt50.TabIndex = 20
        Me.opt50.TabStop = True
        Me.opt50.Text = "50"
        Me.opt50.UseVisualStyleBackColor = True
        '
        'opt52
        '
        Me.opt52.AutoSize = True
        Me.opt52.Location = New System.Drawing.Point(208, 44)
        Me.opt52.Name = "opt52"
        Me.opt52.Size = New System.Drawing.Size(37, 17)
        Me.opt52.TabIndex = 22
        Me.opt52.TabStop = True
        Me.opt52.Text = "52"
        Me.opt52.UseVisualStyleBackColor = True
        '
        'opt56
        '
        Me.opt56.AutoSize = True
        Me.opt56.Location = New System.Drawing.Point(208, 109)
        Me.opt56.Name = "opt56"
        Me.opt56.Size = New System.Drawing.Size(37, 17)
        Me.opt56.TabIndex = 27
        Me.opt56.TabStop = True
        Me.opt56.Text = "56"
        Me.opt56.UseVisualStyleBackColor = True
        '
        'opt58
        '
        Me.opt58.AutoSize = True
        Me.opt58.Location = New System.Drawing.Point(208, 141)
        Me.opt58.Name = "opt58"
        Me.opt58.Size = New System.Drawing.Size(37, 17)
        Me.opt58.TabIndex = 29
        Me.opt58.TabStop = True
        Me.opt58.Text = "58"
        Me.opt58.UseVisualStyleBackColor = True
        '
        'opt59
        '
        Me.opt59.AutoSize = True
        Me.opt59.Location = New System.Drawing.Point(208, 157)
        Me.opt59.Name = "opt59"
        Me.opt59.Size = New System.Drawing.Size(37, 17)
        Me.opt59.TabIndex = 30
        Me.opt59.TabStop = True
        Me.opt59.Text = "59"
        Me.opt59.UseVisualStyleBackColor = True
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
        'opt57
        '
        Me.opt57.AutoSize = True
        Me.opt57.Location = New System.Drawing.Point(208, 125)
        Me.opt57.Name = "opt57"
        Me.opt57.Size = New System.Drawing.Size(37, 17)
        Me.opt57.TabIndex = 28
        Me.opt57.TabStop = True
        Me.opt57.Text = "57"
        Me.opt57.UseVisualStyleBackColor = True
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
        'opt53
        '
        Me.opt53.AutoSize = True
        Me.opt53.Location = New System.Drawing.Point(208, 60)
        Me.opt53.Name = "opt53"
        Me.opt53.Size = New System.Drawing.Size(37, 17)
        Me.opt53.TabIndex = 23
        Me.opt53.TabStop = True
        Me.opt53.Text = "53"
        Me.opt53.UseVisualStyleBackColor = True
        '
        'opt54
        '
        Me.opt54.AutoSize = True
        Me.opt54.Location = New System.Drawing.Point(208, 76)
        Me.opt54.Name = "opt54"
        Me.opt54.Size = New System.Drawing.Size(37, 17)
        Me.opt54.TabIndex = 25
        Me.opt54.TabStop = True
        Me.opt54.Text = "54"
        Me.opt54.UseVisualStyleBackColor = True
        '
        'opt51
        '
        Me.opt51.AutoSize = True
        Me.opt51.Location = New System.Drawing.Point(208, 28)
        Me.opt51.Name = "opt51"
        Me.opt51.Size = New System.Drawing.Size(37, 17)
        Me.opt51.TabIndex = 21
        Me.opt51.TabStop = True
        Me.opt51.Text = "51"
        Me.opt51.UseVisualStyleBackColor = True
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
        'opt55
        '
        Me.opt55.AutoSize = True
        Me.opt55.Location = New System.Drawing.Point(208, 92)
        Me.opt55.Name = "opt55"
        Me.opt55.Size = New System.Drawing.Size(37, 17)
        Me.opt55.TabIndex = 26
        Me.opt55.TabStop = True
        Me.opt55.Text = "55"
        Me.opt55.UseVisualStyleBackColor = True
        '
        'opt60
        '
        Me.opt60.AutoSize = True
        Me.opt60.Location = New System.Drawing.Point(408, 12)
        Me.opt60.Name = "opt60"
        Me.opt60.Size = New System.Drawing.Size(37, 17)
        Me.opt60.TabIndex = 43
        Me.opt60.TabStop = True
        Me.opt60.Text = "60"
        Me.opt60.UseVisualStyleBackColor = True
        '
        'opt61
        '
        Me.opt61.AutoSize = True
        Me.opt61.Location = New System.Drawing.Point(408, 28)
        Me.opt61.Name = "opt61"
        Me.opt61.Size = New System.Drawing.Size(37, 17)
        Me.opt61.TabIndex = 44
        Me.opt61.TabStop = True
        Me.opt61.Text = "61"
        Me.opt61.UseVisualStyleBackColor = True
        '
        'opt62
        '
        Me.opt62.AutoSize = True
        Me.opt62.Location = New System.Drawing.Point(408, 44)
        Me.opt62.Name = "opt62"
        Me.opt62.Size = New System.Drawing.Size(37, 17)
        Me.opt62.TabIndex = 45
        Me.opt62.TabStop = True
        Me.opt62.Text = "62"
        Me.opt62.UseVisualStyleBackColor = True
        '
        'opt66
        '
        Me.opt66.AutoSize = True
        Me.opt66.Location = New System.Drawing.Point(408, 109)
        Me.opt66.Name = "opt66"
        Me.opt66.Size = New System.Drawing.Size(37, 17)
        Me.opt66.TabIndex = 49
        Me.opt66.TabStop = True
        Me.opt66.Text = "66"
        Me.opt66.UseVisualStyleBackColor = True
        '
        'opt68
        '
        Me.opt68.AutoSize = True
        Me.opt68.Location = New System.Drawing.Point(408, 141)
        Me.opt68.Name = "opt68"
        Me.opt68.Size = New System.Drawing.Size(37, 17)
        Me.opt68.TabIndex = 51
        Me.opt68.TabStop = True
        Me.opt68.Text = "68"
        Me.opt68.UseVisualStyleBackColor = True
        '
        'opt69
        '
        Me.opt69.AutoSize = True
        Me.opt69.Location = New System.Drawing.Point(408, 157)
        Me.opt69.Name = "opt69"
        Me.opt69.Size = New System.Drawing.Size(37, 17)
        Me.opt69.TabIndex = 52
        Me.opt69.TabStop = True
        Me.opt69.Text = "69"
        Me.opt69.UseVisualStyleBackColor = True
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
        'opt67
        '
        Me.opt67.AutoSize = True
        Me.opt67.Location = New System.Drawing.Point(408, 125)
        Me.opt67.Name = "opt67"
        Me.opt67.Size = New System.Drawing.Size(37, 17)
        Me.opt67.TabIndex = 50
        Me.opt67.TabStop = True
        Me.opt67.Text = "67"
        Me.opt67.UseVisualStyleBackColor = True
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
        'opt63
        '
        Me.opt63.AutoSize = True
        Me.opt63.Location = New System.Drawing.Point(408, 60)
        Me.opt63.Name = "opt63"
        Me.opt63.Size = New System.Drawing.Size(37, 17)
        Me.opt63.TabIndex = 46
        Me.opt63.TabStop = True
        Me.opt63.Text = "63"
        Me.opt63.UseVisualStyleBackColor = True
        '
        'opt64
        '
        Me.opt64.AutoSize = True
        Me.opt64.Location = New System.Drawing.Point(408, 76)
        Me.opt64.Name = "opt64"
        Me.opt64.Size = New System.Drawing.Size(37, 17)
        Me.opt64.TabIndex = 47
        Me.opt64.TabStop = True
        Me.opt64.Text = "64"
        Me.opt64.UseVisualStyleBackColor = True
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
        Me.grpMessage.Controls.Add(Me.opt00)
        Me.grpMessage.Controls.Add(Me.opt65)
        Me.grpMessage.Controls.Add(Me.opt10)
        Me.grpMessage.Controls.Add(Me.opt55)
        Me.grpMessage.Controls.Add(Me.opt50)
        Me.grpMessage.Controls.Add(Me.opt64)
        Me.grpMessage.Controls.Add(Me.opt70)
        Me.grpMessage.Controls.Add(Me.opt75)
        Me.grpMessage.Controls.Add(Me.optF0)
        Me.grpMessage.Controls.Add(Me.opt74)
        Me.grpMessage.Controls.Add(Me.opt51)
        Me.grpMessage.Controls.Add(Me.opt54)
        Me.grpMessage.Controls.Add(Me.opt71)
        Me.grpMessage.Controls.Add(Me.opt13)
        Me.grpMessage.Controls.Add(Me.optF3)
        Me.grpMessage.Controls.Add(Me.opt63)
        Me.grpMessage.Controls.Add(Me.opt60)
        Me.grpMessage.Controls.Add(Me.optFF)
        Me.grpMessage.Controls.Add(Me.opt20)
        Me.grpMessage.Controls.Add(Me.opt73)
        Me.grpMessage.Controls.Add(Me.opt61)
        Me.grpMessage.Controls.Add(Me.opt53)
        Me.grpMessage.Controls.Add(Me.opt52)
        Me.grpMessage.Controls.Add(Me.opt12)
        Me.grpMessage.Controls.Add(Me.opt72)
        Me.grpMessage.Controls.Add(Me.opt6F)
        Me.grpMessage.Controls.Add(Me.optFE)
        Me.grpMessage.Controls.Add(Me.opt67)
        Me.grpMessage.Controls.Add(Me.opt47)
        Me.grpMessage.Controls.Add(Me.opt5F)
        Me.grpMessage.Controls.Add(Me.opt62)
        Me.grpMessage.Controls.Add(Me.opt57)
        Me.grpMessage.Controls.Add(Me.opt56)
        Me.grpMessage.Controls.Add(Me.opt42)
        Me.grpMessage.Controls.Add(Me.opt2E)
        Me.grpMessage.Controls.Add(Me.opt6C)
        Me.grpMessage.Controls.Add(Me.opt66)
        Me.grpMessage.Controls.Add(Me.opt23)
        Me.grpMessage.Controls.Add(Me.opt45)
        Me.grpMessage.Controls.Add(Me.opt5C)
        Me.grpMessage.Controls.Add(Me.opt58)
        Me.grpMessage.Controls.Add(Me.opt49)
        Me.grpMessage.Controls.Add(Me.opt2F)
        Me.grpMessage.Controls.Add(Me.opt6B)
        Me.grpMessage.Controls.Add(Me.opt68)
        Me.grpMessage.Controls.Add(Me.opt31)
        Me.grpMessage.Controls.Add(Me.opt46)
        Me.grpMessage.Controls.Add(Me.opt5B)
        Me.grpMessage.Controls.Add(Me.opt59)
        Me.grpMessage.Controls.Add(Me.opt48)
        Me.grpMessage.Controls.Add(Me.opt5A)
        Me.grpMessage.Controls.Add(Me.opt30)
        Me.grpMessage.Controls.Add(Me.opt69)
        Me.grpMessage.Controls.Add(Me.opt6E)
        Me.grpMessage.Controls.Add(Me.opt33)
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
