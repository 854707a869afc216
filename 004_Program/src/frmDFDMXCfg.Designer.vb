<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFDMXCfg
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
        Me.sld1 = New Program.ucSlider
        Me.sld2 = New Program.ucSlider
        Me.sld3 = New Program.ucSlider
        Me.sld4 = New Program.ucSlider
        Me.sld5 = New Program.ucSlider
        Me.sld6 = New Program.ucSlider
        Me.sld7 = New Program.ucSlider
        Me.sld8 = New Program.ucSlider
        Me.sld9 = New Program.ucSlider
        Me.sld10 = New Program.ucSlider
        Me.sld11 = New Program.ucSlider
        Me.sld12 = New Program.ucSlider
        Me.sld13 = New Program.ucSlider
        Me.sld14 = New Program.ucSlider
        Me.sld15 = New Program.ucSlider
        Me.sld16 = New Program.ucSlider
        Me.sld17 = New Program.ucSlider
        Me.sld18 = New Program.ucSlider
        Me.sld19 = New Program.ucSlider
        Me.sld20 = New Program.ucSlider
        Me.sld21 = New Program.ucSlider
        Me.sld22 = New Program.ucSlider
        Me.sld23 = New Program.ucSlider
        Me.sld24 = New Program.ucSlider
        Me.sld25 = New Program.ucSlider
        Me.sld26 = New Program.ucSlider
        Me.sld27 = New Program.ucSlider
        Me.sld28 = New Program.ucSlider
        Me.sld29 = New Program.ucSlider
        Me.sld30 = New Program.ucSlider
        Me.sld31 = New Program.ucSlider
        Me.sld32 = New Program.ucSlider
        Me.sld33 = New Program.ucSlider
        Me.sld34 = New Program.ucSlider
        Me.sld35 = New Program.ucSlider
        Me.sld36 = New Program.ucSlider
        Me.sld37 = New Program.ucSlider
        Me.sld38 = New Program.ucSlider
        Me.sld39 = New Program.ucSlider
        Me.sld40 = New Program.ucSlider
        Me.sld41 = New Program.ucSlider
        Me.sld42 = New Program.ucSlider
        Me.sld43 = New Program.ucSlider
        Me.sld44 = New Program.ucSlider
        Me.sld45 = New Program.ucSlider
        Me.sld46 = New Program.ucSlider
        Me.sld47 = New Program.ucSlider
        Me.sld48 = New Program.ucSlider
        Me.sld49 = New Program.ucSlider
        Me.sld50 = New Program.ucSlider
        Me.sld51 = New Program.ucSlider
        Me.sld52 = New Program.ucSlider
        Me.sld53 = New Program.ucSlider
        Me.sld54 = New Program.ucSlider
        Me.sld55 = New Program.ucSlider
        Me.sld56 = New Program.ucSlider
        Me.sld57 = New Program.ucSlider
        Me.sld58 = New Program.ucSlider
        Me.sld59 = New Program.ucSlider
        Me.sld60 = New Program.ucSlider
        Me.sld61 = New Program.ucSlider
        Me.sld62 = New Program.ucSlider
        Me.sld63 = New Program.ucSlider
        Me.sld64 = New Program.ucSlider
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.btnID = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'sld1
        '
        Me.sld1.Location = New System.Drawing.Point(5, 5)
        Me.sld1.Name = "sld1"
        Me.sld1.Size = New System.Drawing.Size(30, 72)
        Me.sld1.TabIndex = 0
        '
        'sld2
        '
        Me.sld2.Location = New System.Drawing.Point(36, 5)
        Me.sld2.Name = "sld2"
        Me.sld2.Size = New System.Drawing.Size(30, 72)
        Me.sld2.TabIndex = 1
        '
        'sld3
        '
        Me.sld3.Location = New System.Drawing.Point(67, 5)
        Me.sld3.Name = "sld3"
        Me.sld3.Size = New System.Drawing.Size(30, 72)
        Me.sld3.TabIndex = 2
        '
        'sld4
        '
        Me.sld4.Location = New System.Drawing.Point(98, 5)
        Me.sld4.Name = "sld4"
        Me.sld4.Size = New System.Drawing.Size(30, 72)
        Me.sld4.TabIndex = 3
        '
        'sld5
        '
        Me.sld5.Location = New System.Drawing.Point(129, 5)
        Me.sld5.Name = "sld5"
        Me.sld5.Size = New System.Drawing.Size(30, 72)
        Me.sld5.TabIndex = 4
        '
        'sld6
        '
        Me.sld6.Location = New System.Drawing.Point(160, 5)
        Me.sld6.Name = "sld6"
        Me.sld6.Size = New System.Drawing.Size(30, 72)
        Me.sld6.TabIndex = 5
        '
        'sld7
        '
        Me.sld7.Location = New System.Drawing.Point(191, 5)
        Me.sld7.Name = "sld7"
        Me.sld7.Size = New System.Drawing.Size(30, 72)
        Me.sld7.TabIndex = 6
        '
        'sld8
        '
        Me.sld8.Location = New System.Drawing.Point(222, 5)
        Me.sld8.Name = "sld8"
        Me.sld8.Size = New System.Drawing.Size(30, 72)
        Me.sld8.TabIndex = 7
        '
        'sld9
        '
        Me.sld9.Location = New System.Drawing.Point(253, 5)
        Me.sld9.Name = "sld9"
        Me.sld9.Size = New System.Drawing.Size(30, 72)
        Me.sld9.TabIndex = 8
        '
        'sld10
        '
        Me.sld10.Location = New System.Drawing.Point(284, 5)
        Me.sld10.Name = "sld10"
        Me.sld10.Size = New System.Drawing.Size(30, 72)
        Me.sld10.TabIndex = 9
        '
        'sld11
        '
        Me.sld11.Location = New System.Drawing.Point(315, 5)
        Me.sld11.Name = "sld11"
        Me.sld11.Size = New System.Drawing.Size(30, 72)
        Me.sld11.TabIndex = 10
        '
        'sld12
        '
        Me.sld12.Location = New System.Drawing.Point(346, 5)
        Me.sld12.Name = "sld12"
        Me.sld12.Size = New System.Drawing.Size(30, 72)
        Me.sld12.TabIndex = 11
        '
        'sld13
        '
        Me.sld13.Location = New System.Drawing.Point(377, 5)
        Me.sld13.Name = "sld13"
        Me.sld13.Size = New System.Drawing.Size(30, 72)
        Me.sld13.TabIndex = 12
        '
        'sld14
        '
        Me.sld14.Location = New System.Drawing.Point(408, 5)
        Me.sld14.Name = "sld14"
        Me.sld14.Size = New System.Drawing.Size(30, 72)
        Me.sld14.TabIndex = 13
        '
        'sld15
        '
        Me.sld15.Location = New System.Drawing.Point(439, 5)
        Me.sld15.Name = "sld15"
        Me.sld15.Size = New System.Drawing.Size(30, 72)
        Me.sld15.TabIndex = 14
        '
        'sld16
        '
        Me.sld16.Location = New System.Drawing.Point(470, 5)
        Me.sld16.Name = "sld16"
        Me.sld16.Size = New System.Drawing.Size(30, 72)
        Me.sld16.TabIndex = 15
        '
        'sld17
        '
        Me.sld17.Location = New System.Drawing.Point(5, 81)
        Me.sld17.Name = "sld17"
        Me.sld17.Size = New System.Drawing.Size(30, 72)
        Me.sld17.TabIndex = 16
        '
        'sld18
        '
        Me.sld18.Location = New System.Drawing.Point(36, 81)
        Me.sld18.Name = "sld18"
        Me.sld18.Size = New System.Drawing.Size(30, 72)
        Me.sld18.TabIndex = 17
        '
        'sld19
        '
        Me.sld19.Location = New System.Drawing.Point(67, 81)
        Me.sld19.Name = "sld19"
        Me.sld19.Size = New System.Drawing.Size(30, 72)
        Me.sld19.TabIndex = 18
        '
        'sld20
        '
        Me.sld20.Location = New System.Drawing.Point(98, 81)
        Me.sld20.Name = "sld20"
        Me.sld20.Size = New System.Drawing.Size(30, 72)
        Me.sld20.TabIndex = 19
        '
        'sld21
        '
        Me.sld21.Location = New System.Drawing.Point(129, 81)
        Me.sld21.Name = "sld21"
        Me.sld21.Size = New System.Drawing.Size(30, 72)
        Me.sld21.TabIndex = 20
        '
        'sld22
        '
        Me.sld22.Location = New System.Drawing.Point(160, 81)
        Me.sld22.Name = "sld22"
        Me.sld22.Size = New System.Drawing.Size(30, 72)
        Me.sld22.TabIndex = 21
        '
        'sld23
        '
        Me.sld23.Location = New System.Drawing.Point(191, 81)
        Me.sld23.Name = "sld23"
        Me.sld23.Size = New System.Drawing.Size(30, 72)
        Me.sld23.TabIndex = 22
        '
        'sld24
        '
        Me.sld24.Location = New System.Drawing.Point(222, 81)
        Me.sld24.Name = "sld24"
        Me.sld24.Size = New System.Drawing.Size(30, 72)
        Me.sld24.TabIndex = 23
        '
        'sld25
        '
        Me.sld25.Location = New System.Drawing.Point(253, 81)
        Me.sld25.Name = "sld25"
        Me.sld25.Size = New System.Drawing.Size(30, 72)
        Me.sld25.TabIndex = 24
        '
        'sld26
        '
        Me.sld26.Location = New System.Drawing.Point(284, 81)
        Me.sld26.Name = "sld26"
        Me.sld26.Size = New System.Drawing.Size(30, 72)
        Me.sld26.TabIndex = 25
        '
        'sld27
        '
        Me.sld27.Location = New System.Drawing.Point(315, 81)
        Me.sld27.Name = "sld27"
        Me.sld27.Size = New System.Drawing.Size(30, 72)
        Me.sld27.TabIndex = 26
        '
        'sld28
        '
        Me.sld28.Location = New System.Drawing.Point(346, 81)
        Me.sld28.Name = "sld28"
        Me.sld28.Size = New System.Drawing.Size(30, 72)
        Me.sld28.TabIndex = 27
        '
        'sld29
        '
        Me.sld29.Location = New System.Drawing.Point(377, 81)
        Me.sld29.Name = "sld29"
        Me.sld29.Size = New System.Drawing.Size(30, 72)
        Me.sld29.TabIndex = 28
        '
        'sld30
        '
        Me.sld30.Location = New System.Drawing.Point(408, 81)
        Me.sld30.Name = "sld30"
        Me.sld30.Size = New System.Drawing.Size(30, 72)
        Me.sld30.TabIndex = 29
        '
        'sld31
        '
        Me.sld31.Location = New System.Drawing.Point(439, 81)
        Me.sld31.Name = "sld31"
        Me.sld31.Size = New System.Drawing.Size(30, 72)
        Me.sld31.TabIndex = 30
        '
        'sld32
        '
        Me.sld32.Location = New System.Drawing.Point(470, 81)
        Me.sld32.Name = "sld32"
        Me.sld32.Size = New System.Drawing.Size(30, 72)
        Me.sld32.TabIndex = 31
        '
        'sld33
        '
        Me.sld33.Location = New System.Drawing.Point(5, 157)
        Me.sld33.Name = "sld33"
        Me.sld33.Size = New System.Drawing.Size(30, 72)
        Me.sld33.TabIndex = 32
        '
        'sld34
        '
        Me.sld34.Location = New System.Drawing.Point(36, 157)
        Me.sld34.Name = "sld34"
        Me.sld34.Size = New System.Drawing.Size(30, 72)
        Me.sld34.TabIndex = 33
        '
        'sld35
        '
        Me.sld35.Location = New System.Drawing.Point(67, 157)
        Me.sld35.Name = "sld35"
        Me.sld35.Size = New System.Drawing.Size(30, 72)
        Me.sld35.TabIndex = 34
        '
        'sld36
        '
        Me.sld36.Location = New System.Drawing.Point(98, 157)
        Me.sld36.Name = "sld36"
        Me.sld36.Size = New System.Drawing.Size(30, 72)
        Me.sld36.TabIndex = 35
        '
        'sld37
        '
        Me.sld37.Location = New System.Drawing.Point(129, 157)
        Me.sld37.Name = "sld37"
        Me.sld37.Size = New System.Drawing.Size(30, 72)
        Me.sld37.TabIndex = 36
        '
        'sld38
        '
        Me.sld38.Location = New System.Drawing.Point(160, 157)
        Me.sld38.Name = "sld38"
        Me.sld38.Size = New System.Drawing.Size(30, 72)
        Me.sld38.TabIndex = 37
        '
        'sld39
        '
        Me.sld39.Location = New System.Drawing.Point(191, 157)
        Me.sld39.Name = "sld39"
        Me.sld39.Size = New System.Drawing.Size(30, 72)
        Me.sld39.TabIndex = 38
        '
        'sld40
        '
        Me.sld40.Location = New System.Drawing.Point(222, 157)
        Me.sld40.Name = "sld40"
        Me.sld40.Size = New System.Drawing.Size(30, 72)
        Me.sld40.TabIndex = 39
        '
        'sld41
        '
        Me.sld41.Location = New System.Drawing.Point(253, 157)
        Me.sld41.Name = "sld41"
        Me.sld41.Size = New System.Drawing.Size(30, 72)
        Me.sld41.TabIndex = 40
        '
        'sld42
        '
        Me.sld42.Location = New System.Drawing.Point(284, 157)
        Me.sld42.Name = "sld42"
        Me.sld42.Size = New System.Drawing.Size(30, 72)
        Me.sld42.TabIndex = 41
        '
        'sld43
        '
        Me.sld43.Location = New System.Drawing.Point(315, 157)
        Me.sld43.Name = "sld43"
        Me.sld43.Size = New System.Drawing.Size(30, 72)
        Me.sld43.TabIndex = 42
        '
        'sld44
        '
        Me.sld44.Location = New System.Drawing.Point(346, 157)
        Me.sld44.Name = "sld44"
        Me.sld44.Size = New System.Drawing.Size(30, 72)
        Me.sld44.TabIndex = 43
        '
        'sld45
        '
        Me.sld45.Location = New System.Drawing.Point(377, 157)
        Me.sld45.Name = "sld45"
        Me.sld45.Size = New System.Drawing.Size(30, 72)
        Me.sld45.TabIndex = 44
        '
        'sld46
        '
        Me.sld46.Location = New System.Drawing.Point(408, 157)
        Me.sld46.Name = "sld46"
        Me.sld46.Size = New System.Drawing.Size(30, 72)
        Me.sld46.TabIndex = 45
        '
        'sld47
        '
        Me.sld47.Location = New System.Drawing.Point(439, 157)
        Me.sld47.Name = "sld47"
        Me.sld47.Size = New System.Drawing.Size(30, 72)
        Me.sld47.TabIndex = 46
        '
        'sld48
        '
        Me.sld48.Location = New System.Drawing.Point(470, 157)
        Me.sld48.Name = "sld48"
        Me.sld48.Size = New System.Drawing.Size(30, 72)
        Me.sld48.TabIndex = 47
        '
        'sld49
        '
        Me.sld49.Location = New System.Drawing.Point(5, 233)
        Me.sld49.Name = "sld49"
        Me.sld49.Size = New System.Drawing.Size(30, 72)
        Me.sld49.TabIndex = 48
        '
        'sld50
        '
        Me.sld50.Location = New System.Drawing.Point(36, 233)
        Me.sld50.Name = "sld50"
        Me.sld50.Size = New System.Drawing.Size(30, 72)
        Me.sld50.TabIndex = 49
        '
        'sld51
        '
        Me.sld51.Location = New System.Drawing.Point(67, 233)
        Me.sld51.Name = "sld51"
        Me.sld51.Size = New System.Drawing.Size(30, 72)
        Me.sld51.TabIndex = 50
        '
        'sld52
        '
        Me.sld52.Location = New System.Drawing.Point(98, 233)
        Me.sld52.Name = "sld52"
        Me.sld52.Size = New System.Drawing.Size(30, 72)
        Me.sld52.TabIndex = 51
        '
        'sld53
        '
        Me.sld53.Location = New System.Drawing.Point(129, 233)
        Me.sld53.Name = "sld53"
        Me.sld53.Size = New System.Drawing.Size(30, 72)
        Me.sld53.TabIndex = 52
        '
        'sld54
        '
        Me.sld54.Location = New System.Drawing.Point(160, 233)
        Me.sld54.Name = "sld54"
        Me.sld54.Size = New System.Drawing.Size(30, 72)
        Me.sld54.TabIndex = 53
        '
        'sld55
        '
        Me.sld55.Location = New System.Drawing.Point(191, 233)
        Me.sld55.Name = "sld55"
        Me.sld55.Size = New System.Drawing.Size(30, 72)
        Me.sld55.TabIndex = 54
        '
        'sld56
        '
        Me.sld56.Location = New System.Drawing.Point(222, 233)
        Me.sld56.Name = "sld56"
        Me.sld56.Size = New System.Drawing.Size(30, 72)
        Me.sld56.TabIndex = 55
        '
        'sld57
        '
        Me.sld57.Location = New System.Drawing.Point(253, 233)
        Me.sld57.Name = "sld57"
        Me.sld57.Size = New System.Drawing.Size(30, 72)
        Me.sld57.TabIndex = 56
        '
        'sld58
        '
        Me.sld58.Location = New System.Drawing.Point(284, 233)
        Me.sld58.Name = "sld58"
        Me.sld58.Size = New System.Drawing.Size(30, 72)
        Me.sld58.TabIndex = 57
        '
        'sld59
        '
        Me.sld59.Location = New System.Drawing.Point(315, 233)
        Me.sld59.Name = "sld59"
        Me.sld59.Size = New System.Drawing.Size(30, 72)
        Me.sld59.TabIndex = 58
        '
        'sld60
        '
        Me.sld60.Location = New System.Drawing.Point(346, 233)
        Me.sld60.Name = "sld60"
        Me.sld60.Size = New System.Drawing.Size(30, 72)
        Me.sld60.TabIndex = 59
        '
        'sld61
        '
        Me.sld61.Location = New System.Drawing.Point(377, 233)
        Me.sld61.Name = "sld61"
        Me.sld61.Size = New System.Drawing.Size(30, 72)
        Me.sld61.TabIndex = 60
        '
        'sld62
        '
        Me.sld62.Location = New System.Drawing.Point(408, 233)
        Me.sld62.Name = "sld62"
        Me.sld62.Size = New System.Drawing.Size(30, 72)
        Me.sld62.TabIndex = 61
        '
        'sld63
        '
        Me.sld63.Location = New System.Drawing.Point(439, 233)
        Me.sld63.Name = "sld63"
        Me.sld63.Size = New System.Drawing.Size(30, 72)
        Me.sld63.TabIndex = 62
        '
        'sld64
        '
        Me.sld64.Location = New System.Drawing.Point(470, 233)
        Me.sld64.Name = "sld64"
        Me.sld64.Size = New System.Drawing.Size(30, 72)
        Me.sld64.TabIndex = 63
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(505, 8)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(50, 13)
        Me.lblAdd.TabIndex = 64
        Me.lblAdd.Text = "Address"
        '
        'txtAdd
        '
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Location = New System.Drawing.Point(560, 5)
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(30, 20)
        Me.txtAdd.TabIndex = 65
        Me.txtAdd.Text = "1"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(515, 35)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 66
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(515, 60)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 67
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(515, 85)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 68
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(515, 280)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 69
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatus.Location = New System.Drawing.Point(5, 310)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(585, 19)
        Me.lblStatus.TabIndex = 70
        '
        'frmDFDMXCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(595, 334)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.sld64)
        Me.Controls.Add(Me.sld63)
        Me.Controls.Add(Me.sld62)
        Me.Controls.Add(Me.sld61)
        Me.Controls.Add(Me.sld60)
        Me.Controls.Add(Me.sld59)
        Me.Controls.Add(Me.sld58)
        Me.Controls.Add(Me.sld57)
        Me.Controls.Add(Me.sld56)
        Me.Controls.Add(Me.sld55)
        Me.Controls.Add(Me.sld54)
        Me.Controls.Add(Me.sld53)
        Me.Controls.Add(Me.sld52)
        Me.Controls.Add(Me.sld51)
        Me.Controls.Add(Me.sld50)
        Me.Controls.Add(Me.sld49)
        Me.Controls.Add(Me.sld48)
        Me.Controls.Add(Me.sld47)
        Me.Controls.Add(Me.sld46)
        Me.Controls.Add(Me.sld45)
        Me.Controls.Add(Me.sld44)
        Me.Controls.Add(Me.sld43)
        Me.Controls.Add(Me.sld42)
        Me.Controls.Add(Me.sld41)
        Me.Controls.Add(Me.sld40)
        Me.Controls.Add(Me.sld39)
        Me.Controls.Add(Me.sld38)
        Me.Controls.Add(Me.sld37)
        Me.Controls.Add(Me.sld36)
        Me.Controls.Add(Me.sld35)
        Me.Controls.Add(Me.sld34)
        Me.Controls.Add(Me.sld33)
        Me.Controls.Add(Me.sld32)
        Me.Controls.Add(Me.sld31)
        Me.Controls.Add(Me.sld30)
        Me.Controls.Add(Me.sld29)
        Me.Controls.Add(Me.sld28)
        Me.Controls.Add(Me.sld27)
        Me.Controls.Add(Me.sld26)
        Me.Controls.Add(Me.sld25)
        Me.Controls.Add(Me.sld24)
        Me.Controls.Add(Me.sld23)
        Me.Controls.Add(Me.sld22)
        Me.Controls.Add(Me.sld21)
        Me.Controls.Add(Me.sld20)
        Me.Controls.Add(Me.sld19)
        Me.Controls.Add(Me.sld18)
        Me.Controls.Add(Me.sld17)
        Me.Controls.Add(Me.sld16)
        Me.Controls.Add(Me.sld15)
        Me.Controls.Add(Me.sld14)
        Me.Controls.Add(Me.sld13)
        Me.Controls.Add(Me.sld12)
        Me.Controls.Add(Me.sld11)
        Me.Controls.Add(Me.sld10)
        Me.Controls.Add(Me.sld9)
        Me.Controls.Add(Me.sld8)
        Me.Controls.Add(Me.sld7)
        Me.Controls.Add(Me.sld6)
        Me.Controls.Add(Me.sld5)
        Me.Controls.Add(Me.sld4)
        Me.Controls.Add(Me.sld3)
        Me.Controls.Add(Me.sld2)
        Me.Controls.Add(Me.sld1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFDMXCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFDMX"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sld1 As Program.ucSlider
    Friend WithEvents sld2 As Program.ucSlider
    Friend WithEvents sld3 As Program.ucSlider
    Friend WithEvents sld4 As Program.ucSlider
    Friend WithEvents sld5 As Program.ucSlider
    Friend WithEvents sld6 As Program.ucSlider
    Friend WithEvents sld7 As Program.ucSlider
    Friend WithEvents sld8 As Program.ucSlider
    Friend WithEvents sld9 As Program.ucSlider
    Friend WithEvents sld10 As Program.ucSlider
    Friend WithEvents sld11 As Program.ucSlider
    Friend WithEvents sld12 As Program.ucSlider
    Friend WithEvents sld13 As Program.ucSlider
    Friend WithEvents sld14 As Program.ucSlider
    Friend WithEvents sld15 As Program.ucSlider
    Friend WithEvents sld16 As Program.ucSlider
    Friend WithEvents sld17 As Program.ucSlider
    Friend WithEvents sld18 As Program.ucSlider
    Friend WithEvents sld19 As Program.ucSlider
    Friend WithEvents sld20 As Program.ucSlider
    Friend WithEvents sld21 As Program.ucSlider
    Friend WithEvents sld22 As Program.ucSlider
    Friend WithEvents sld23 As Program.ucSlider
    Friend WithEvents sld24 As Program.ucSlider
    Friend WithEvents sld25 As Program.ucSlider
    Friend WithEvents sld26 As Program.ucSlider
    Friend WithEvents sld27 As Program.ucSlider
    Friend WithEvents sld28 As Program.ucSlider
    Friend WithEvents sld29 As Program.ucSlider
    Friend WithEvents sld30 As Program.ucSlider
    Friend WithEvents sld31 As Program.ucSlider
    Friend WithEvents sld32 As Program.ucSlider
    Friend WithEvents sld33 As Program.ucSlider
    Friend WithEvents sld34 As Program.ucSlider
    Friend WithEvents sld35 As Program.ucSlider
    Friend WithEvents sld36 As Program.ucSlider
    Friend WithEvents sld37 As Program.ucSlider
    Friend WithEvents sld38 As Program.ucSlider
    Friend WithEvents sld39 As Program.ucSlider
    Friend WithEvents sld40 As Program.ucSlider
    Friend WithEvents sld41 As Program.ucSlider
    Friend WithEvents sld42 As Program.ucSlider
    Friend WithEvents sld43 As Program.ucSlider
    Friend WithEvents sld44 As Program.ucSlider
    Friend WithEvents sld45 As Program.ucSlider
    Friend WithEvents sld46 As Program.ucSlider
    Friend WithEvents sld47 As Program.ucSlider
    Friend WithEvents sld48 As Program.ucSlider
    Friend WithEvents sld49 As Program.ucSlider
    Friend WithEvents sld50 As Program.ucSlider
    Friend WithEvents sld51 As Program.ucSlider
    Friend WithEvents sld52 As Program.ucSlider
    Friend WithEvents sld53 As Program.ucSlider
    Friend WithEvents sld54 As Program.ucSlider
    Friend WithEvents sld55 As Program.ucSlider
    Friend WithEvents sld56 As Program.ucSlider
    Friend WithEvents sld57 As Program.ucSlider
    Friend WithEvents sld58 As Program.ucSlider
    Friend WithEvents sld59 As Program.ucSlider
    Friend WithEvents sld60 As Program.ucSlider
    Friend WithEvents sld61 As Program.ucSlider
    Friend WithEvents sld62 As Program.ucSlider
    Friend WithEvents sld63 As Program.ucSlider
    Friend WithEvents sld64 As Program.ucSlider
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
