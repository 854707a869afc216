' Lays out and refreshes a control that draws one module as three side-by-side blocks, with
' indicator shapes, value labels and description labels. ShowLabels and HideLabels build the same
' geometry from a zoom level and differ only in the base unit (120 or 40) and in whether
' description labels are shown. UpdateStatus takes a 16-bit status word and an address, and either
' colours the indicator shapes bit by bit or writes byte values into the labels. Both paths read
' shared form state: the chkIn1/chkIn2 checkboxes, smnuPopupHex, DFXXAddress and the ZVal/FSVal
' scale.
Partial Public Class ucDFDALI64
    Inherits UserControl

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Each width is the base unit times 2^(zoom-1), so zoom 1 gives 120/120/240 and zoom 3
        ' gives 480/480/960; module3 is always as wide as the other two together.
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 2 * 120

        ' The modules sit edge to edge from left to right, so each Left is the sum of the widths
        ' before it.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = shpModule1.Width + shpModule2.Width


        ' lblAdd1 spans the first two modules and uses its own Left as an equal margin on both
        ' sides; lblAdd2 gets the same margin inside module3.
        lblAdd1.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd1.Left)
        lblAdd2.Left = shpModule1.Width + shpModule2.Width + lblAdd1.Left
        lblAdd2.Width = shpModule3.Width - 2 * lblAdd1.Left


        ' Every lblDesc label is made visible first, so that the checkbox tests below can hide
        ' whole groups; doing this after those tests would show the disabled groups again.
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then CType(ctl, Label).Visible = True
            End If
        Next
        ' With the first input group disabled, its value label, its seven indicators and their
        ' descriptions are hidden.
        If Not chkIn1.Checked Then
            lblIn1.Visible = False
            shpIN1.Visible = False
            shpIN2.Visible = False
            shpIN3.Visible = False
            shpIN4.Visible = False
            shpIN5.Visible = False
            shpIN6.Visible = False
            shpIN7.Visible = False
            lblDesc1.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
            lblDesc6.Visible = False
            lblDesc7.Visible = False
        End If

        ' With the second group disabled, indicators 17–32 and their descriptions are hidden.
        If Not chkIn2.Checked Then
            shpIN17.Visible = False
            shpIN18.Visible = False
            shpIN19.Visible = False
            shpIN20.Visible = False
            shpIN21.Visible = False
            shpIN22.Visible = False
            shpIN23.Visible = False
            shpIN24.Visible = False
            shpIN25.Visible = False
            shpIN26.Visible = False
            shpIN27.Visible = False
            shpIN28.Visible = False
            shpIN29.Visible = False
            shpIN30.Visible = False
            shpIN31.Visible = False
            shpIN32.Visible = False
            lblDesc17.Visible = False
            lblDesc18.Visible = False
            lblDesc19.Visible = False
            lblDesc20.Visible = False
            lblDesc21.Visible = False
            lblDesc22.Visible = False
            lblDesc23.Visible = False
            lblDesc24.Visible = False
            lblDesc25.Visible = False
            lblDesc26.Visible = False
            lblDesc27.Visible = False
            lblDesc28.Visible = False
            lblDesc29.Visible = False
            lblDesc30.Visible = False
            lblDesc31.Visible = False
            lblDesc32.Visible = False
        End If

        ' The name label spans all three modules, using its own Left as the margin on each side.
        lblName.Width = shpModule1.Width + shpModule2.Width + shpModule3.Width - 2 * lblName.Left

        ' The output labels and lblDecHex line up inside module2 with the same margin as lblAdd1.
        lblOut1.Left = shpModule2.Left + lblAdd1.Left
        lblOut2.Left = shpModule2.Left + lblAdd1.Left
        lblDecHex.Left = shpModule2.Left + lblAdd1.Left

        ' Indicators 17–24 form the first column in module3, at the same offset from the module
        ' edge as shpIN1 has in module1; at zoom 1 that is 240 plus shpIN1.Left.
        shpIN17.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN18.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN19.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN20.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN21.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN22.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN23.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN24.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        ' Indicators 25–32 form a second column half of module3's width further right; at zoom 1
        ' that is 120 past shpIN17.
        shpIN25.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN26.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN27.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN28.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN29.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN30.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN31.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN32.Left = shpModule3.Width / 2 + shpIN17.Left

        ' The frame and the control are four units wide, the sum of the three modules; at zoom 1
        ' this is 480.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
    End Sub

    ''' <summary>
    ''' Builds the same layout as ShowLabels with a 40 unit, so the control is 160 wide at zoom 1.
    ''' Description labels are hidden, and the checkbox-driven visibility is left unchanged.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 2 * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = shpModule1.Width + shpModule2.Width

        lblAdd1.Width = shpModule1.Width + shpModule2.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + shpModule2.Width + lblAdd1.Left
        lblAdd2.Width = shpModule3.Width - 2 * lblAdd1.Left

        lblName.Width = shpModule1.Width + shpModule2.Width + shpModule3.Width - 2 * lblName.Left

        ' All lblDesc labels are hidden here, whatever the checkboxes say.
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then CType(ctl, Label).Visible = False
            End If
        Next

        lblOut1.Left = shpModule2.Left + lblAdd1.Left
        lblOut2.Left = shpModule2.Left + lblAdd1.Left
        lblDecHex.Left = shpModule2.Left + lblAdd1.Left

        shpIN17.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN18.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN19.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN20.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN21.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN22.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN23.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN24.Left = shpModule1.Width + shpModule2.Width + shpIN1.Left
        shpIN25.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN26.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN27.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN28.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN29.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN30.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN31.Left = shpModule3.Width / 2 + shpIN17.Left
        shpIN32.Left = shpModule3.Width / 2 + shpIN17.Left

        ' Four 40 units, matching the total width of the modules.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub

    ''' <summary>
    ''' The offset of a from DFXXAddress selects the part: 0 is digital in and 1 is digital out, and
    ''' any other offset is ignored. t matters only for offset 0, where 0 means a sense word and 1 a
    ''' measure word.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Integer, ByVal t As Integer)
        Dim ff As Single
        Dim sTmp As String
        Dim ua As Integer

        Select Case a - DFXXAddress
            Case 0 'Digital In
                Select Case t 'Sense / Measure
                    Case 0 'Sense
                        ' Sense words update nothing while the first input group is disabled.
                        If chkIn1.Checked Then
                            ' Bit 9 drives shpIN7 and bits 10–15 drive shpIN1–shpIN6, red when set
                            ' and lime when clear; for example s = &H0600 turns shpIN7 and shpIN1
                            ' red.
                            If (s And 512) <> 0 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                            If (s And 1024) <> 0 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                            If (s And 2048) <> 0 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                            If (s And 4096) <> 0 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                            If (s And 8192) <> 0 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                            If (s And 16384) <> 0 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                            If (s And 32768) <> 0 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime

                            ' Only the low byte is kept as the analogue reading; the parameter is
                            ' ByVal, so the caller's value is untouched.
                            s = s And &HFF
                            ' A linear scale: a byte of 0 gives ZVal and a byte equal to DEF_FS8
                            ' gives FSVal.
                            ff = ZVal + s * (FSVal - ZVal) / DEF_FS8
                            ' The formatted value is cut to five characters, so "12.3456" shows as
                            ' "12.34".
                            sTmp = LeftStr(Format(ff), 5)
                            lblIn1.Text = sTmp
                        End If
                    Case 1 'Measure
                        ' The high byte goes to lblOut1 and the low byte to lblOut2; s = &H1234
                        ' shows "12"/"34" in hex and "18"/"52" in decimal.
                        If smnuPopupHex.Checked Then
                            lblOut1.Text = Hex(s \ 256)
                            lblOut2.Text = Hex(s And &HFF)
                        Else
                            lblOut1.Text = CStr(s \ 256)
                            lblOut2.Text = CStr(s And &HFF)
                        End If
                End Select
            ' Bits 0–15 map in order to shpIN17–shpIN32; s = 5 turns shpIN17 and shpIN19 red. This
            ' path does not check chkIn2.
            Case 1 'Digital Out
                If (s And 1) <> 0 Then shpIN17.FillGradientColor = Color.Red Else shpIN17.FillGradientColor = Color.Lime
                If (s And 2) <> 0 Then shpIN18.FillGradientColor = Color.Red Else shpIN18.FillGradientColor = Color.Lime
                If (s And 4) <> 0 Then shpIN19.FillGradientColor = Color.Red Else shpIN19.FillGradientColor = Color.Lime
                If (s And 8) <> 0 Then shpIN20.FillGradientColor = Color.Red Else shpIN20.FillGradientColor = Color.Lime
                If (s And 16) <> 0 Then shpIN21.FillGradientColor = Color.Red Else shpIN21.FillGradientColor = Color.Lime
                If (s And 32) <> 0 Then shpIN22.FillGradientColor = Color.Red Else shpIN22.FillGradientColor = Color.Lime
                If (s And 64) <> 0 Then shpIN23.FillGradientColor = Color.Red Else shpIN23.FillGradientColor = Color.Lime
                If (s And 128) <> 0 Then shpIN24.FillGradientColor = Color.Red Else shpIN24.FillGradientColor = Color.Lime
                If (s And 256) <> 0 Then shpIN25.FillGradientColor = Color.Red Else shpIN25.FillGradientColor = Color.Lime
                If (s And 512) <> 0 Then shpIN26.FillGradientColor = Color.Red Else shpIN26.FillGradientColor = Color.Lime
                If (s And 1024) <> 0 Then shpIN27.FillGradientColor = Color.Red Else shpIN27.FillGradientColor = Color.Lime
                If (s And 2048) <> 0 Then shpIN28.FillGradientColor = Color.Red Else shpIN28.FillGradientColor = Color.Lime
                If (s And 4096) <> 0 Then shpIN29.FillGradientColor = Color.Red Else shpIN29.FillGradientColor = Color.Lime
                If (s And 8192) <> 0 Then shpIN30.FillGradientColor = Color.Red Else shpIN30.FillGradientColor = Color.Lime
                If (s And 16384) <> 0 Then shpIN31.FillGradientColor = Color.Red Else shpIN31.FillGradientColor = Color.Lime
                If (s And 32768) <> 0 Then shpIN32.FillGradientColor = Color.Red Else shpIN32.FillGradientColor = Color.Lime

        End Select

    End Sub


End Class
