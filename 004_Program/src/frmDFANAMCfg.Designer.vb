<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFANAMCfg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDFANAMCfg))
        Me.chkAddress = New System.Windows.Forms.CheckBox()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnID = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnResEn = New System.Windows.Forms.Button()
        Me.btnResH = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.grpAddress0 = New System.Windows.Forms.GroupBox()
        Me.txtMemorize3 = New System.Windows.Forms.TextBox()
        Me.txtMemorize2 = New System.Windows.Forms.TextBox()
        Me.txtMemorize1 = New System.Windows.Forms.TextBox()
        Me.txtMemorize0 = New System.Windows.Forms.TextBox()
        Me.grpAddress1 = New System.Windows.Forms.GroupBox()
        Me.txtMemorize7 = New System.Windows.Forms.TextBox()
        Me.txtMemorize6 = New System.Windows.Forms.TextBox()
        Me.txtMemorize5 = New System.Windows.Forms.TextBox()
        Me.txtMemorize4 = New System.Windows.Forms.TextBox()
        Me.grpAddress2 = New System.Windows.Forms.GroupBox()
        Me.txtMemorize11 = New System.Windows.Forms.TextBox()
        Me.txtMemorize10 = New System.Windows.Forms.TextBox()
        Me.txtMemorize9 = New System.Windows.Forms.TextBox()
        Me.txtMemorize8 = New System.Windows.Forms.TextBox()
        Me.grpAddress3 = New System.Windows.Forms.GroupBox()
        Me.txtMemorize15 = New System.Windows.Forms.TextBox()
        Me.txtMemorize14 = New System.Windows.Forms.TextBox()
        Me.txtMemorize13 = New System.Windows.Forms.TextBox()
        Me.txtMemorize12 = New System.Windows.Forms.TextBox()
        Me.grpAddress4 = New System.Windows.Forms.GroupBox()
        Me.txtMemorize19 = New System.Windows.Forms.TextBox()
        Me.txtMemorize18 = New System.Windows.Forms.TextBox()
        Me.txtMemorize17 = New System.Windows.Forms.TextBox()
        Me.txtMemorize16 = New System.Windows.Forms.TextBox()
        Me.lstDefault = New System.Windows.Forms.ListBox()
        Me.btnAdd0 = New System.Windows.Forms.Button()
        Me.btnAdd2 = New System.Windows.Forms.Button()
        Me.btnAdd3 = New System.Windows.Forms.Button()
        Me.btnAdd4 = New System.Windows.Forms.Button()
        Me.btnAdd5 = New System.Windows.Forms.Button()
        Me.btnAdd6 = New System.Windows.Forms.Button()
        Me.btnAdd7 = New System.Windows.Forms.Button()
        Me.btnAdd8 = New System.Windows.Forms.Button()
        Me.btnAdd9 = New System.Windows.Forms.Button()
        Me.btnAdd10 = New System.Windows.Forms.Button()
        Me.btnAdd11 = New System.Windows.Forms.Button()
        Me.btnAdd12 = New System.Windows.Forms.Button()
        Me.btnAdd13 = New System.Windows.Forms.Button()
        Me.btnAdd14 = New System.Windows.Forms.Button()
        Me.btnAdd15 = New System.Windows.Forms.Button()
        Me.btnAdd16 = New System.Windows.Forms.Button()
        Me.btnAdd17 = New System.Windows.Forms.Button()
        Me.btnAdd18 = New System.Windows.Forms.Button()
        Me.btnAdd19 = New System.Windows.Forms.Button()
        Me.btnAdd1 = New System.Windows.Forms.Button()
        Me.btnRemove0 = New System.Windows.Forms.Button()
        Me.btnRemove1 = New System.Windows.Forms.Button()
        Me.btnRemove4 = New System.Windows.Forms.Button()
        Me.btnRemove5 = New System.Windows.Forms.Button()
        Me.btnRemove8 = New System.Windows.Forms.Button()
        Me.btnRemove9 = New System.Windows.Forms.Button()
        Me.btnRemove12 = New System.Windows.Forms.Button()
        Me.btnRemove13 = New System.Windows.Forms.Button()
        Me.btnRemove16 = New System.Windows.Forms.Button()
        Me.btnRemove17 = New System.Windows.Forms.Button()
        Me.btnRemove2 = New System.Windows.Forms.Button()
        Me.btnRemove6 = New System.Windows.Forms.Button()
        Me.btnRemove10 = New System.Windows.Forms.Button()
        Me.btnRemove14 = New System.Windows.Forms.Button()
        Me.btnRemove18 = New System.Windows.Forms.Button()
        Me.btnRemove3 = New System.Windows.Forms.Button()
        Me.btnRemove7 = New System.Windows.Forms.Button()
        Me.btnRemove11 = New System.Windows.Forms.Button()
        Me.btnRemove15 = New System.Windows.Forms.Button()
        Me.btnRemove19 = New System.Windows.Forms.Button()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.btnDFCC2 = New System.Windows.Forms.Button()
        Me.grpAddress0.SuspendLayout()
        Me.grpAddress1.SuspendLayout()
        Me.grpAddress2.SuspendLayout()
        Me.grpAddress3.SuspendLayout()
        Me.grpAddress4.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkAddress
        '
        Me.chkAddress.AutoSize = True
        Me.chkAddress.Checked = True
        Me.chkAddress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddress.Location = New System.Drawing.Point(166, 8)
        Me.chkAddress.Name = "chkAddress"
        Me.chkAddress.Size = New System.Drawing.Size(99, 17)
        Me.chkAddress.TabIndex = 2
        Me.chkAddress.Text = "&Output Address"
        Me.chkAddress.UseVisualStyleBackColor = True
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(122, 7)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(30, 20)
        Me.txtAdd.TabIndex = 1
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.Location = New System.Drawing.Point(12, 7)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(104, 20)
        Me.lblAdd.TabIndex = 0
        Me.lblAdd.Text = "Module Address:"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(12, 30)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(567, 20)
        Me.lblStatus.TabIndex = 58
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(612, 332)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(80, 25)
        Me.btnDefault.TabIndex = 9
        Me.btnDefault.Text = "&Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(612, 619)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(612, 441)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(80, 25)
        Me.btnID.TabIndex = 10
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(612, 30)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(80, 25)
        Me.btnRead.TabIndex = 5
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(612, 61)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(80, 25)
        Me.btnProgram.TabIndex = 6
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnResEn
        '
        Me.btnResEn.Location = New System.Drawing.Point(373, 3)
        Me.btnResEn.Name = "btnResEn"
        Me.btnResEn.Size = New System.Drawing.Size(100, 25)
        Me.btnResEn.TabIndex = 3
        Me.btnResEn.Text = "Reset &Energy"
        Me.btnResEn.UseVisualStyleBackColor = True
        '
        'btnResH
        '
        Me.btnResH.Location = New System.Drawing.Point(479, 3)
        Me.btnResH.Name = "btnResH"
        Me.btnResH.Size = New System.Drawing.Size(100, 25)
        Me.btnResH.TabIndex = 4
        Me.btnResH.Text = "Reset &Hour-meter"
        Me.btnResH.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(612, 193)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&To File"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(612, 162)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(80, 25)
        Me.btnLoad.TabIndex = 7
        Me.btnLoad.Text = "&From File"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'grpAddress0
        '
        Me.grpAddress0.Controls.Add(Me.txtMemorize3)
        Me.grpAddress0.Controls.Add(Me.txtMemorize2)
        Me.grpAddress0.Controls.Add(Me.txtMemorize1)
        Me.grpAddress0.Controls.Add(Me.txtMemorize0)
        Me.grpAddress0.Location = New System.Drawing.Point(296, 54)
        Me.grpAddress0.Name = "grpAddress0"
        Me.grpAddress0.Size = New System.Drawing.Size(279, 114)
        Me.grpAddress0.TabIndex = 12
        Me.grpAddress0.TabStop = False
        Me.grpAddress0.Tag = "0"
        Me.grpAddress0.Text = "GroupBox1"
        '
        'txtMemorize3
        '
        Me.txtMemorize3.Location = New System.Drawing.Point(6, 83)
        Me.txtMemorize3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize3.Name = "txtMemorize3"
        Me.txtMemorize3.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize3.TabIndex = 3
        Me.txtMemorize3.TabStop = False
        Me.txtMemorize3.Tag = "3"
        '
        'txtMemorize2
        '
        Me.txtMemorize2.Location = New System.Drawing.Point(6, 61)
        Me.txtMemorize2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize2.Name = "txtMemorize2"
        Me.txtMemorize2.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize2.TabIndex = 2
        Me.txtMemorize2.TabStop = False
        Me.txtMemorize2.Tag = "2"
        '
        'txtMemorize1
        '
        Me.txtMemorize1.Location = New System.Drawing.Point(6, 39)
        Me.txtMemorize1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize1.Name = "txtMemorize1"
        Me.txtMemorize1.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize1.TabIndex = 1
        Me.txtMemorize1.TabStop = False
        Me.txtMemorize1.Tag = "1"
        '
        'txtMemorize0
        '
        Me.txtMemorize0.Location = New System.Drawing.Point(6, 17)
        Me.txtMemorize0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize0.Name = "txtMemorize0"
        Me.txtMemorize0.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize0.TabIndex = 0
        Me.txtMemorize0.TabStop = False
        Me.txtMemorize0.Tag = "0"
        '
        'grpAddress1
        '
        Me.grpAddress1.Controls.Add(Me.txtMemorize7)
        Me.grpAddress1.Controls.Add(Me.txtMemorize6)
        Me.grpAddress1.Controls.Add(Me.txtMemorize5)
        Me.grpAddress1.Controls.Add(Me.txtMemorize4)
        Me.grpAddress1.Location = New System.Drawing.Point(296, 174)
        Me.grpAddress1.Name = "grpAddress1"
        Me.grpAddress1.Size = New System.Drawing.Size(279, 114)
        Me.grpAddress1.TabIndex = 21
        Me.grpAddress1.TabStop = False
        Me.grpAddress1.Tag = "4"
        Me.grpAddress1.Text = "GroupBox1"
        '
        'txtMemorize7
        '
        Me.txtMemorize7.Location = New System.Drawing.Point(6, 85)
        Me.txtMemorize7.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize7.Name = "txtMemorize7"
        Me.txtMemorize7.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize7.TabIndex = 3
        Me.txtMemorize7.TabStop = False
        Me.txtMemorize7.Tag = "7"
        '
        'txtMemorize6
        '
        Me.txtMemorize6.Location = New System.Drawing.Point(6, 63)
        Me.txtMemorize6.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize6.Name = "txtMemorize6"
        Me.txtMemorize6.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize6.TabIndex = 2
        Me.txtMemorize6.TabStop = False
        Me.txtMemorize6.Tag = "6"
        '
        'txtMemorize5
        '
        Me.txtMemorize5.Location = New System.Drawing.Point(6, 41)
        Me.txtMemorize5.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize5.Name = "txtMemorize5"
        Me.txtMemorize5.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize5.TabIndex = 1
        Me.txtMemorize5.TabStop = False
        Me.txtMemorize5.Tag = "5"
        '
        'txtMemorize4
        '
        Me.txtMemorize4.Location = New System.Drawing.Point(6, 19)
        Me.txtMemorize4.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize4.Name = "txtMemorize4"
        Me.txtMemorize4.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize4.TabIndex = 0
        Me.txtMemorize4.TabStop = False
        Me.txtMemorize4.Tag = "4"
        '
        'grpAddress2
        '
        Me.grpAddress2.Controls.Add(Me.txtMemorize11)
        Me.grpAddress2.Controls.Add(Me.txtMemorize10)
        Me.grpAddress2.Controls.Add(Me.txtMemorize9)
        Me.grpAddress2.Controls.Add(Me.txtMemorize8)
        Me.grpAddress2.Location = New System.Drawing.Point(296, 294)
        Me.grpAddress2.Name = "grpAddress2"
        Me.grpAddress2.Size = New System.Drawing.Size(279, 114)
        Me.grpAddress2.TabIndex = 30
        Me.grpAddress2.TabStop = False
        Me.grpAddress2.Tag = "8"
        Me.grpAddress2.Text = "GroupBox1"
        '
        'txtMemorize11
        '
        Me.txtMemorize11.Location = New System.Drawing.Point(6, 85)
        Me.txtMemorize11.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize11.Name = "txtMemorize11"
        Me.txtMemorize11.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize11.TabIndex = 3
        Me.txtMemorize11.TabStop = False
        Me.txtMemorize11.Tag = "11"
        '
        'txtMemorize10
        '
        Me.txtMemorize10.Location = New System.Drawing.Point(6, 63)
        Me.txtMemorize10.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize10.Name = "txtMemorize10"
        Me.txtMemorize10.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize10.TabIndex = 2
        Me.txtMemorize10.TabStop = False
        Me.txtMemorize10.Tag = "10"
        '
        'txtMemorize9
        '
        Me.txtMemorize9.Location = New System.Drawing.Point(6, 41)
        Me.txtMemorize9.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize9.Name = "txtMemorize9"
        Me.txtMemorize9.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize9.TabIndex = 1
        Me.txtMemorize9.TabStop = False
        Me.txtMemorize9.Tag = "9"
        '
        'txtMemorize8
        '
        Me.txtMemorize8.Location = New System.Drawing.Point(6, 19)
        Me.txtMemorize8.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize8.Name = "txtMemorize8"
        Me.txtMemorize8.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize8.TabIndex = 0
        Me.txtMemorize8.TabStop = False
        Me.txtMemorize8.Tag = "8"
        '
        'grpAddress3
        '
        Me.grpAddress3.Controls.Add(Me.txtMemorize15)
        Me.grpAddress3.Controls.Add(Me.txtMemorize14)
        Me.grpAddress3.Controls.Add(Me.txtMemorize13)
        Me.grpAddress3.Controls.Add(Me.txtMemorize12)
        Me.grpAddress3.Location = New System.Drawing.Point(296, 414)
        Me.grpAddress3.Name = "grpAddress3"
        Me.grpAddress3.Size = New System.Drawing.Size(279, 114)
        Me.grpAddress3.TabIndex = 39
        Me.grpAddress3.TabStop = False
        Me.grpAddress3.Tag = "12"
        Me.grpAddress3.Text = "GroupBox1"
        '
        'txtMemorize15
        '
        Me.txtMemorize15.Location = New System.Drawing.Point(6, 85)
        Me.txtMemorize15.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize15.Name = "txtMemorize15"
        Me.txtMemorize15.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize15.TabIndex = 3
        Me.txtMemorize15.TabStop = False
        Me.txtMemorize15.Tag = "15"
        '
        'txtMemorize14
        '
        Me.txtMemorize14.Location = New System.Drawing.Point(6, 63)
        Me.txtMemorize14.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize14.Name = "txtMemorize14"
        Me.txtMemorize14.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize14.TabIndex = 2
        Me.txtMemorize14.TabStop = False
        Me.txtMemorize14.Tag = "14"
        '
        'txtMemorize13
        '
        Me.txtMemorize13.Location = New System.Drawing.Point(6, 41)
        Me.txtMemorize13.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize13.Name = "txtMemorize13"
        Me.txtMemorize13.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize13.TabIndex = 1
        Me.txtMemorize13.TabStop = False
        Me.txtMemorize13.Tag = "13"
        '
        'txtMemorize12
        '
        Me.txtMemorize12.Location = New System.Drawing.Point(6, 19)
        Me.txtMemorize12.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize12.Name = "txtMemorize12"
        Me.txtMemorize12.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize12.TabIndex = 0
        Me.txtMemorize12.TabStop = False
        Me.txtMemorize12.Tag = "12"
        '
        'grpAddress4
        '
        Me.grpAddress4.Controls.Add(Me.txtMemorize19)
        Me.grpAddress4.Controls.Add(Me.txtMemorize18)
        Me.grpAddress4.Controls.Add(Me.txtMemorize17)
        Me.grpAddress4.Controls.Add(Me.txtMemorize16)
        Me.grpAddress4.Location = New System.Drawing.Point(296, 531)
        Me.grpAddress4.Name = "grpAddress4"
        Me.grpAddress4.Size = New System.Drawing.Size(279, 114)
        Me.grpAddress4.TabIndex = 48
        Me.grpAddress4.TabStop = False
        Me.grpAddress4.Tag = "16"
        Me.grpAddress4.Text = "GroupBox1"
        '
        'txtMemorize19
        '
        Me.txtMemorize19.Location = New System.Drawing.Point(6, 85)
        Me.txtMemorize19.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize19.Name = "txtMemorize19"
        Me.txtMemorize19.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize19.TabIndex = 3
        Me.txtMemorize19.TabStop = False
        Me.txtMemorize19.Tag = "19"
        '
        'txtMemorize18
        '
        Me.txtMemorize18.Location = New System.Drawing.Point(6, 63)
        Me.txtMemorize18.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize18.Name = "txtMemorize18"
        Me.txtMemorize18.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize18.TabIndex = 2
        Me.txtMemorize18.TabStop = False
        Me.txtMemorize18.Tag = "18"
        '
        'txtMemorize17
        '
        Me.txtMemorize17.Location = New System.Drawing.Point(6, 41)
        Me.txtMemorize17.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize17.Name = "txtMemorize17"
        Me.txtMemorize17.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize17.TabIndex = 1
        Me.txtMemorize17.TabStop = False
        Me.txtMemorize17.Tag = "17"
        '
        'txtMemorize16
        '
        Me.txtMemorize16.Location = New System.Drawing.Point(6, 19)
        Me.txtMemorize16.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize16.Name = "txtMemorize16"
        Me.txtMemorize16.Size = New System.Drawing.Size(267, 20)
        Me.txtMemorize16.TabIndex = 0
        Me.txtMemorize16.TabStop = False
        Me.txtMemorize16.Tag = "16"
        '
        'lstDefault
        '
        Me.lstDefault.FormattingEnabled = True
        Me.lstDefault.Location = New System.Drawing.Point(12, 55)
        Me.lstDefault.Name = "lstDefault"
        Me.lstDefault.Size = New System.Drawing.Size(249, 589)
        Me.lstDefault.TabIndex = 57
        Me.lstDefault.TabStop = False
        '
        'btnAdd0
        '
        Me.btnAdd0.Image = CType(resources.GetObject("btnAdd0.Image"), System.Drawing.Image)
        Me.btnAdd0.Location = New System.Drawing.Point(267, 68)
        Me.btnAdd0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd0.Name = "btnAdd0"
        Me.btnAdd0.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd0.TabIndex = 13
        Me.btnAdd0.TabStop = False
        Me.btnAdd0.Tag = "0"
        Me.btnAdd0.UseVisualStyleBackColor = True
        '
        'btnAdd2
        '
        Me.btnAdd2.Image = CType(resources.GetObject("btnAdd2.Image"), System.Drawing.Image)
        Me.btnAdd2.Location = New System.Drawing.Point(267, 114)
        Me.btnAdd2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd2.TabIndex = 17
        Me.btnAdd2.TabStop = False
        Me.btnAdd2.Tag = "2"
        Me.btnAdd2.UseVisualStyleBackColor = True
        '
        'btnAdd3
        '
        Me.btnAdd3.Image = CType(resources.GetObject("btnAdd3.Image"), System.Drawing.Image)
        Me.btnAdd3.Location = New System.Drawing.Point(267, 137)
        Me.btnAdd3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd3.Name = "btnAdd3"
        Me.btnAdd3.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd3.TabIndex = 19
        Me.btnAdd3.TabStop = False
        Me.btnAdd3.Tag = "3"
        Me.btnAdd3.UseVisualStyleBackColor = True
        '
        'btnAdd4
        '
        Me.btnAdd4.Image = CType(resources.GetObject("btnAdd4.Image"), System.Drawing.Image)
        Me.btnAdd4.Location = New System.Drawing.Point(267, 190)
        Me.btnAdd4.Name = "btnAdd4"
        Me.btnAdd4.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd4.TabIndex = 22
        Me.btnAdd4.TabStop = False
        Me.btnAdd4.Tag = "4"
        Me.btnAdd4.UseVisualStyleBackColor = True
        '
        'btnAdd5
        '
        Me.btnAdd5.Image = CType(resources.GetObject("btnAdd5.Image"), System.Drawing.Image)
        Me.btnAdd5.Location = New System.Drawing.Point(267, 213)
        Me.btnAdd5.Name = "btnAdd5"
        Me.btnAdd5.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd5.TabIndex = 24
        Me.btnAdd5.TabStop = False
        Me.btnAdd5.Tag = "5"
        Me.btnAdd5.UseVisualStyleBackColor = True
        '
        'btnAdd6
        '
        Me.btnAdd6.Image = CType(resources.GetObject("btnAdd6.Image"), System.Drawing.Image)
        Me.btnAdd6.Location = New System.Drawing.Point(267, 236)
        Me.btnAdd6.Name = "btnAdd6"
        Me.btnAdd6.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd6.TabIndex = 26
        Me.btnAdd6.TabStop = False
        Me.btnAdd6.Tag = "6"
        Me.btnAdd6.UseVisualStyleBackColor = True
        '
        'btnAdd7
        '
        Me.btnAdd7.Image = CType(resources.GetObject("btnAdd7.Image"), System.Drawing.Image)
        Me.btnAdd7.Location = New System.Drawing.Point(267, 259)
        Me.btnAdd7.Name = "btnAdd7"
        Me.btnAdd7.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd7.TabIndex = 28
        Me.btnAdd7.TabStop = False
        Me.btnAdd7.Tag = "7"
        Me.btnAdd7.UseVisualStyleBackColor = True
        '
        'btnAdd8
        '
        Me.btnAdd8.Image = CType(resources.GetObject("btnAdd8.Image"), System.Drawing.Image)
        Me.btnAdd8.Location = New System.Drawing.Point(267, 310)
        Me.btnAdd8.Name = "btnAdd8"
        Me.btnAdd8.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd8.TabIndex = 31
        Me.btnAdd8.TabStop = False
        Me.btnAdd8.Tag = "8"
        Me.btnAdd8.UseVisualStyleBackColor = True
        '
        'btnAdd9
        '
        Me.btnAdd9.Image = CType(resources.GetObject("btnAdd9.Image"), System.Drawing.Image)
        Me.btnAdd9.Location = New System.Drawing.Point(267, 333)
        Me.btnAdd9.Name = "btnAdd9"
        Me.btnAdd9.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd9.TabIndex = 33
        Me.btnAdd9.TabStop = False
        Me.btnAdd9.Tag = "9"
        Me.btnAdd9.UseVisualStyleBackColor = True
        '
        'btnAdd10
        '
        Me.btnAdd10.Image = CType(resources.GetObject("btnAdd10.Image"), System.Drawing.Image)
        Me.btnAdd10.Location = New System.Drawing.Point(267, 356)
        Me.btnAdd10.Name = "btnAdd10"
        Me.btnAdd10.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd10.TabIndex = 35
        Me.btnAdd10.TabStop = False
        Me.btnAdd10.Tag = "10"
        Me.btnAdd10.UseVisualStyleBackColor = True
        '
        'btnAdd11
        '
        Me.btnAdd11.Image = CType(resources.GetObject("btnAdd11.Image"), System.Drawing.Image)
        Me.btnAdd11.Location = New System.Drawing.Point(267, 379)
        Me.btnAdd11.Name = "btnAdd11"
        Me.btnAdd11.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd11.TabIndex = 37
        Me.btnAdd11.TabStop = False
        Me.btnAdd11.Tag = "11"
        Me.btnAdd11.UseVisualStyleBackColor = True
        '
        'btnAdd12
        '
        Me.btnAdd12.Image = CType(resources.GetObject("btnAdd12.Image"), System.Drawing.Image)
        Me.btnAdd12.Location = New System.Drawing.Point(267, 430)
        Me.btnAdd12.Name = "btnAdd12"
        Me.btnAdd12.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd12.TabIndex = 40
        Me.btnAdd12.TabStop = False
        Me.btnAdd12.Tag = "12"
        Me.btnAdd12.UseVisualStyleBackColor = True
        '
        'btnAdd13
        '
        Me.btnAdd13.Image = CType(resources.GetObject("btnAdd13.Image"), System.Drawing.Image)
        Me.btnAdd13.Location = New System.Drawing.Point(267, 453)
        Me.btnAdd13.Name = "btnAdd13"
        Me.btnAdd13.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd13.TabIndex = 42
        Me.btnAdd13.TabStop = False
        Me.btnAdd13.Tag = "13"
        Me.btnAdd13.UseVisualStyleBackColor = True
        '
        'btnAdd14
        '
        Me.btnAdd14.Image = CType(resources.GetObject("btnAdd14.Image"), System.Drawing.Image)
        Me.btnAdd14.Location = New System.Drawing.Point(267, 476)
        Me.btnAdd14.Name = "btnAdd14"
        Me.btnAdd14.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd14.TabIndex = 44
        Me.btnAdd14.TabStop = False
        Me.btnAdd14.Tag = "14"
        Me.btnAdd14.UseVisualStyleBackColor = True
        '
        'btnAdd15
        '
        Me.btnAdd15.Image = CType(resources.GetObject("btnAdd15.Image"), System.Drawing.Image)
        Me.btnAdd15.Location = New System.Drawing.Point(267, 499)
        Me.btnAdd15.Name = "btnAdd15"
        Me.btnAdd15.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd15.TabIndex = 46
        Me.btnAdd15.TabStop = False
        Me.btnAdd15.Tag = "15"
        Me.btnAdd15.UseVisualStyleBackColor = True
        '
        'btnAdd16
        '
        Me.btnAdd16.Image = CType(resources.GetObject("btnAdd16.Image"), System.Drawing.Image)
        Me.btnAdd16.Location = New System.Drawing.Point(267, 547)
        Me.btnAdd16.Name = "btnAdd16"
        Me.btnAdd16.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd16.TabIndex = 49
        Me.btnAdd16.TabStop = False
        Me.btnAdd16.Tag = "16"
        Me.btnAdd16.UseVisualStyleBackColor = True
        '
        'btnAdd17
        '
        Me.btnAdd17.Image = CType(resources.GetObject("btnAdd17.Image"), System.Drawing.Image)
        Me.btnAdd17.Location = New System.Drawing.Point(267, 570)
        Me.btnAdd17.Name = "btnAdd17"
        Me.btnAdd17.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd17.TabIndex = 51
        Me.btnAdd17.TabStop = False
        Me.btnAdd17.Tag = "17"
        Me.btnAdd17.UseVisualStyleBackColor = True
        '
        'btnAdd18
        '
        Me.btnAdd18.Image = CType(resources.GetObject("btnAdd18.Image"), System.Drawing.Image)
        Me.btnAdd18.Location = New System.Drawing.Point(267, 593)
        Me.btnAdd18.Name = "btnAdd18"
        Me.btnAdd18.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd18.TabIndex = 53
        Me.btnAdd18.TabStop = False
        Me.btnAdd18.Tag = "18"
        Me.btnAdd18.UseVisualStyleBackColor = True
        '
        'btnAdd19
        '
        Me.btnAdd19.Image = CType(resources.GetObject("btnAdd19.Image"), System.Drawing.Image)
        Me.btnAdd19.Location = New System.Drawing.Point(267, 616)
        Me.btnAdd19.Name = "btnAdd19"
        Me.btnAdd19.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd19.TabIndex = 55
        Me.btnAdd19.TabStop = False
        Me.btnAdd19.Tag = "19"
        Me.btnAdd19.UseVisualStyleBackColor = True
        '
        'btnAdd1
        '
        Me.btnAdd1.Image = CType(resources.GetObject("btnAdd1.Image"), System.Drawing.Image)
        Me.btnAdd1.Location = New System.Drawing.Point(267, 91)
        Me.btnAdd1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd1.Name = "btnAdd1"
        Me.btnAdd1.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd1.TabIndex = 15
        Me.btnAdd1.TabStop = False
        Me.btnAdd1.Tag = "1"
        Me.btnAdd1.UseVisualStyleBackColor = True
        '
        'btnRemove0
        '
        Me.btnRemove0.Image = CType(resources.GetObject("btnRemove0.Image"), System.Drawing.Image)
        Me.btnRemove0.Location = New System.Drawing.Point(581, 68)
        Me.btnRemove0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove0.Name = "btnRemove0"
        Me.btnRemove0.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove0.TabIndex = 14
        Me.btnRemove0.TabStop = False
        Me.btnRemove0.Tag = "0"
        Me.btnRemove0.UseVisualStyleBackColor = True
        '
        'btnRemove1
        '
        Me.btnRemove1.Image = CType(resources.GetObject("btnRemove1.Image"), System.Drawing.Image)
        Me.btnRemove1.Location = New System.Drawing.Point(581, 91)
        Me.btnRemove1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove1.Name = "btnRemove1"
        Me.btnRemove1.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove1.TabIndex = 16
        Me.btnRemove1.TabStop = False
        Me.btnRemove1.Tag = "1"
        Me.btnRemove1.UseVisualStyleBackColor = True
        '
        'btnRemove4
        '
        Me.btnRemove4.Image = CType(resources.GetObject("btnRemove4.Image"), System.Drawing.Image)
        Me.btnRemove4.Location = New System.Drawing.Point(581, 190)
        Me.btnRemove4.Name = "btnRemove4"
        Me.btnRemove4.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove4.TabIndex = 23
        Me.btnRemove4.TabStop = False
        Me.btnRemove4.Tag = "4"
        Me.btnRemove4.UseVisualStyleBackColor = True
        '
        'btnRemove5
        '
        Me.btnRemove5.Image = CType(resources.GetObject("btnRemove5.Image"), System.Drawing.Image)
        Me.btnRemove5.Location = New System.Drawing.Point(581, 213)
        Me.btnRemove5.Name = "btnRemove5"
        Me.btnRemove5.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove5.TabIndex = 25
        Me.btnRemove5.TabStop = False
        Me.btnRemove5.Tag = "5"
        Me.btnRemove5.UseVisualStyleBackColor = True
        '
        'btnRemove8
        '
        Me.btnRemove8.Image = CType(resources.GetObject("btnRemove8.Image"), System.Drawing.Image)
        Me.btnRemove8.Location = New System.Drawing.Point(581, 310)
        Me.btnRemove8.Name = "btnRemove8"
        Me.btnRemove8.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove8.TabIndex = 32
        Me.btnRemove8.TabStop = False
        Me.btnRemove8.Tag = "8"
        Me.btnRemove8.UseVisualStyleBackColor = True
        '
        'btnRemove9
        '
        Me.btnRemove9.Image = CType(resources.GetObject("btnRemove9.Image"), System.Drawing.Image)
        Me.btnRemove9.Location = New System.Drawing.Point(581, 333)
        Me.btnRemove9.Name = "btnRemove9"
        Me.btnRemove9.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove9.TabIndex = 34
        Me.btnRemove9.TabStop = False
        Me.btnRemove9.Tag = "9"
        Me.btnRemove9.UseVisualStyleBackColor = True
        '
        'btnRemove12
        '
        Me.btnRemove12.Image = CType(resources.GetObject("btnRemove12.Image"), System.Drawing.Image)
        Me.btnRemove12.Location = New System.Drawing.Point(581, 430)
        Me.btnRemove12.Name = "btnRemove12"
        Me.btnRemove12.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove12.TabIndex = 41
        Me.btnRemove12.TabStop = False
        Me.btnRemove12.Tag = "12"
        Me.btnRemove12.UseVisualStyleBackColor = True
        '
        'btnRemove13
        '
        Me.btnRemove13.Image = CType(resources.GetObject("btnRemove13.Image"), System.Drawing.Image)
        Me.btnRemove13.Location = New System.Drawing.Point(581, 453)
        Me.btnRemove13.Name = "btnRemove13"
        Me.btnRemove13.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove13.TabIndex = 43
        Me.btnRemove13.TabStop = False
        Me.btnRemove13.Tag = "13"
        Me.btnRemove13.UseVisualStyleBackColor = True
        '
        'btnRemove16
        '
        Me.btnRemove16.Image = CType(resources.GetObject("btnRemove16.Image"), System.Drawing.Image)
        Me.btnRemove16.Location = New System.Drawing.Point(581, 547)
        Me.btnRemove16.Name = "btnRemove16"
        Me.btnRemove16.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove16.TabIndex = 50
        Me.btnRemove16.TabStop = False
        Me.btnRemove16.Tag = "16"
        Me.btnRemove16.UseVisualStyleBackColor = True
        '
        'btnRemove17
        '
        Me.btnRemove17.Image = CType(resources.GetObject("btnRemove17.Image"), System.Drawing.Image)
        Me.btnRemove17.Location = New System.Drawing.Point(581, 570)
        Me.btnRemove17.Name = "btnRemove17"
        Me.btnRemove17.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove17.TabIndex = 52
        Me.btnRemove17.TabStop = False
        Me.btnRemove17.Tag = "17"
        Me.btnRemove17.UseVisualStyleBackColor = True
        '
        'btnRemove2
        '
        Me.btnRemove2.Image = CType(resources.GetObject("btnRemove2.Image"), System.Drawing.Image)
        Me.btnRemove2.Location = New System.Drawing.Point(581, 114)
        Me.btnRemove2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove2.Name = "btnRemove2"
        Me.btnRemove2.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove2.TabIndex = 18
        Me.btnRemove2.TabStop = False
        Me.btnRemove2.Tag = "2"
        Me.btnRemove2.UseVisualStyleBackColor = True
        '
        'btnRemove6
        '
        Me.btnRemove6.Image = CType(resources.GetObject("btnRemove6.Image"), System.Drawing.Image)
        Me.btnRemove6.Location = New System.Drawing.Point(581, 236)
        Me.btnRemove6.Name = "btnRemove6"
        Me.btnRemove6.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove6.TabIndex = 27
        Me.btnRemove6.TabStop = False
        Me.btnRemove6.Tag = "6"
        Me.btnRemove6.UseVisualStyleBackColor = True
        '
        'btnRemove10
        '
        Me.btnRemove10.Image = CType(resources.GetObject("btnRemove10.Image"), System.Drawing.Image)
        Me.btnRemove10.Location = New System.Drawing.Point(581, 356)
        Me.btnRemove10.Name = "btnRemove10"
        Me.btnRemove10.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove10.TabIndex = 36
        Me.btnRemove10.TabStop = False
        Me.btnRemove10.Tag = "10"
        Me.btnRemove10.UseVisualStyleBackColor = True
        '
        'btnRemove14
        '
        Me.btnRemove14.Image = CType(resources.GetObject("btnRemove14.Image"), System.Drawing.Image)
        Me.btnRemove14.Location = New System.Drawing.Point(581, 476)
        Me.btnRemove14.Name = "btnRemove14"
        Me.btnRemove14.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove14.TabIndex = 45
        Me.btnRemove14.TabStop = False
        Me.btnRemove14.Tag = "14"
        Me.btnRemove14.UseVisualStyleBackColor = True
        '
        'btnRemove18
        '
        Me.btnRemove18.Image = CType(resources.GetObject("btnRemove18.Image"), System.Drawing.Image)
        Me.btnRemove18.Location = New System.Drawing.Point(581, 593)
        Me.btnRemove18.Name = "btnRemove18"
        Me.btnRemove18.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove18.TabIndex = 54
        Me.btnRemove18.TabStop = False
        Me.btnRemove18.Tag = "18"
        Me.btnRemove18.UseVisualStyleBackColor = True
        '
        'btnRemove3
        '
        Me.btnRemove3.Image = CType(resources.GetObject("btnRemove3.Image"), System.Drawing.Image)
        Me.btnRemove3.Location = New System.Drawing.Point(581, 137)
        Me.btnRemove3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove3.Name = "btnRemove3"
        Me.btnRemove3.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove3.TabIndex = 20
        Me.btnRemove3.TabStop = False
        Me.btnRemove3.Tag = "3"
        Me.btnRemove3.UseVisualStyleBackColor = True
        '
        'btnRemove7
        '
        Me.btnRemove7.Image = CType(resources.GetObject("btnRemove7.Image"), System.Drawing.Image)
        Me.btnRemove7.Location = New System.Drawing.Point(581, 259)
        Me.btnRemove7.Name = "btnRemove7"
        Me.btnRemove7.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove7.TabIndex = 29
        Me.btnRemove7.TabStop = False
        Me.btnRemove7.Tag = "7"
        Me.btnRemove7.UseVisualStyleBackColor = True
        '
        'btnRemove11
        '
        Me.btnRemove11.Image = CType(resources.GetObject("btnRemove11.Image"), System.Drawing.Image)
        Me.btnRemove11.Location = New System.Drawing.Point(581, 379)
        Me.btnRemove11.Name = "btnRemove11"
        Me.btnRemove11.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove11.TabIndex = 38
        Me.btnRemove11.TabStop = False
        Me.btnRemove11.Tag = "11"
        Me.btnRemove11.UseVisualStyleBackColor = True
        '
        'btnRemove15
        '
        Me.btnRemove15.Image = CType(resources.GetObject("btnRemove15.Image"), System.Drawing.Image)
        Me.btnRemove15.Location = New System.Drawing.Point(581, 499)
        Me.btnRemove15.Name = "btnRemove15"
        Me.btnRemove15.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove15.TabIndex = 47
        Me.btnRemove15.TabStop = False
        Me.btnRemove15.Tag = "15"
        Me.btnRemove15.UseVisualStyleBackColor = True
        '
        'btnRemove19
        '
        Me.btnRemove19.Image = CType(resources.GetObject("btnRemove19.Image"), System.Drawing.Image)
        Me.btnRemove19.Location = New System.Drawing.Point(581, 616)
        Me.btnRemove19.Name = "btnRemove19"
        Me.btnRemove19.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove19.TabIndex = 56
        Me.btnRemove19.TabStop = False
        Me.btnRemove19.Tag = "19"
        Me.btnRemove19.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'btnDFCC2
        '
        Me.btnDFCC2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDFCC2.Location = New System.Drawing.Point(612, 363)
        Me.btnDFCC2.Name = "btnDFCC2"
        Me.btnDFCC2.Size = New System.Drawing.Size(80, 25)
        Me.btnDFCC2.TabIndex = 9
        Me.btnDFCC2.Text = "= DFCC&2"
        Me.btnDFCC2.UseVisualStyleBackColor = True
        '
        'frmDFANAMCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(694, 651)
        Me.Controls.Add(Me.btnRemove19)
        Me.Controls.Add(Me.btnAdd19)
        Me.Controls.Add(Me.btnRemove15)
        Me.Controls.Add(Me.btnAdd15)
        Me.Controls.Add(Me.btnRemove11)
        Me.Controls.Add(Me.btnAdd11)
        Me.Controls.Add(Me.btnRemove7)
        Me.Controls.Add(Me.btnAdd7)
        Me.Controls.Add(Me.btnRemove3)
        Me.Controls.Add(Me.btnAdd3)
        Me.Controls.Add(Me.btnRemove18)
        Me.Controls.Add(Me.btnAdd18)
        Me.Controls.Add(Me.btnRemove14)
        Me.Controls.Add(Me.btnAdd14)
        Me.Controls.Add(Me.btnRemove10)
        Me.Controls.Add(Me.btnAdd10)
        Me.Controls.Add(Me.btnRemove6)
        Me.Controls.Add(Me.btnAdd6)
        Me.Controls.Add(Me.btnRemove2)
        Me.Controls.Add(Me.btnAdd2)
        Me.Controls.Add(Me.btnRemove17)
        Me.Controls.Add(Me.btnAdd17)
        Me.Controls.Add(Me.btnRemove16)
        Me.Controls.Add(Me.btnRemove13)
        Me.Controls.Add(Me.btnAdd16)
        Me.Controls.Add(Me.btnRemove12)
        Me.Controls.Add(Me.btnAdd13)
        Me.Controls.Add(Me.btnRemove9)
        Me.Controls.Add(Me.btnAdd12)
        Me.Controls.Add(Me.btnRemove8)
        Me.Controls.Add(Me.btnAdd9)
        Me.Controls.Add(Me.btnRemove5)
        Me.Controls.Add(Me.btnAdd8)
        Me.Controls.Add(Me.btnRemove4)
        Me.Controls.Add(Me.btnAdd5)
        Me.Controls.Add(Me.btnRemove1)
        Me.Controls.Add(Me.btnAdd4)
        Me.Controls.Add(Me.btnRemove0)
        Me.Controls.Add(Me.btnAdd1)
        Me.Controls.Add(Me.btnAdd0)
        Me.Controls.Add(Me.lstDefault)
        Me.Controls.Add(Me.grpAddress4)
        Me.Controls.Add(Me.grpAddress3)
        Me.Controls.Add(Me.grpAddress2)
        Me.Controls.Add(Me.grpAddress1)
        Me.Controls.Add(Me.grpAddress0)
        Me.Controls.Add(Me.btnResH)
        Me.Controls.Add(Me.btnResEn)
        Me.Controls.Add(Me.btnDFCC2)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.chkAddress)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFANAMCfg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFANA-M Configuration"
        Me.TopMost = True
        Me.grpAddress0.ResumeLayout(False)
        Me.grpAddress0.PerformLayout()
        Me.grpAddress1.ResumeLayout(False)
        Me.grpAddress1.PerformLayout()
        Me.grpAddress2.ResumeLayout(False)
        Me.grpAddress2.PerformLayout()
        Me.grpAddress3.ResumeLayout(False)
        Me.grpAddress3.PerformLayout()
        Me.grpAddress4.ResumeLayout(False)
        Me.grpAddress4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents chkAddress As System.Windows.Forms.CheckBox
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnResEn As System.Windows.Forms.Button
    Friend WithEvents btnResH As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents grpAddress0 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemorize0 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize1 As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemorize7 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize6 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize4 As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemorize11 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize10 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize9 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize8 As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemorize15 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize14 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize13 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize12 As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMemorize19 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize18 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize17 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemorize16 As System.Windows.Forms.TextBox
    Friend WithEvents lstDefault As System.Windows.Forms.ListBox
    Friend WithEvents btnAdd0 As System.Windows.Forms.Button
    Friend WithEvents btnAdd2 As System.Windows.Forms.Button
    Friend WithEvents btnAdd3 As System.Windows.Forms.Button
    Friend WithEvents btnAdd4 As System.Windows.Forms.Button
    Friend WithEvents btnAdd5 As System.Windows.Forms.Button
    Friend WithEvents btnAdd6 As System.Windows.Forms.Button
    Friend WithEvents btnAdd7 As System.Windows.Forms.Button
    Friend WithEvents btnAdd8 As System.Windows.Forms.Button
    Friend WithEvents btnAdd9 As System.Windows.Forms.Button
    Friend WithEvents btnAdd10 As System.Windows.Forms.Button
    Friend WithEvents btnAdd11 As System.Windows.Forms.Button
    Friend WithEvents btnAdd12 As System.Windows.Forms.Button
    Friend WithEvents btnAdd13 As System.Windows.Forms.Button
    Friend WithEvents btnAdd14 As System.Windows.Forms.Button
    Friend WithEvents btnAdd15 As System.Windows.Forms.Button
    Friend WithEvents btnAdd16 As System.Windows.Forms.Button
    Friend WithEvents btnAdd17 As System.Windows.Forms.Button
    Friend WithEvents btnAdd18 As System.Windows.Forms.Button
    Friend WithEvents btnAdd19 As System.Windows.Forms.Button
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents btnRemove0 As System.Windows.Forms.Button
    Friend WithEvents btnRemove1 As System.Windows.Forms.Button
    Friend WithEvents btnRemove4 As System.Windows.Forms.Button
    Friend WithEvents btnRemove5 As System.Windows.Forms.Button
    Friend WithEvents btnRemove8 As System.Windows.Forms.Button
    Friend WithEvents btnRemove9 As System.Windows.Forms.Button
    Friend WithEvents btnRemove12 As System.Windows.Forms.Button
    Friend WithEvents btnRemove13 As System.Windows.Forms.Button
    Friend WithEvents btnRemove16 As System.Windows.Forms.Button
    Friend WithEvents btnRemove17 As System.Windows.Forms.Button
    Friend WithEvents btnRemove2 As System.Windows.Forms.Button
    Friend WithEvents btnRemove6 As System.Windows.Forms.Button
    Friend WithEvents btnRemove10 As System.Windows.Forms.Button
    Friend WithEvents btnRemove14 As System.Windows.Forms.Button
    Friend WithEvents btnRemove18 As System.Windows.Forms.Button
    Friend WithEvents btnRemove3 As System.Windows.Forms.Button
    Friend WithEvents btnRemove7 As System.Windows.Forms.Button
    Friend WithEvents btnRemove11 As System.Windows.Forms.Button
    Friend WithEvents btnRemove15 As System.Windows.Forms.Button
    Friend WithEvents btnRemove19 As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnDFCC2 As System.Windows.Forms.Button
End Class
