' Runs the main MDI window's menus and timers. Zoom and label commands apply to every frmGroup
' child. A polling timer walks a fixed address space through the DXP driver and refreshes the maps
' when a reply is accepted. A status timer writes the link state into the status bar, and test
' menu items open test groups and step them. PollAddress carries the scan position from one tick
' to the next. The driver's Locked value holds this form's handle while a tick is talking to the
' bus. The two modules ask whether to save a group and reset map entries.
Imports System.Environment
Imports Supervisor.modPublic
Imports DXPDriver.clsDriver
Imports LorvoNia.clsCompiler
Imports Supervisor.modCommon
Partial Public Class mdiMaps
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Address of the last accepted poll reply; each tick resumes scanning at PollAddress + 1, and it
  ''' returns to 0 once a pass reaches the end.
  ''' </summary>
  Public PollAddress As Integer
#Region "Zoom"
  ''' <summary>
  ''' Lowers the shared zoom level by one, zooms each group child out, then stacks Normal-state
  ''' children at the left edge. Each child's top is the sum of the heights of the Normal children
  ''' before it, so heights 200 and 150 give tops 0 and 200. Minimized and maximized children keep
  ''' their place and add no height.
  ''' </summary>
  Private Sub smnuZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuZoomOut.Click, tsbZoomOut.Click
    Dim v As Integer
    ' Keeps DFXXZoom from going below 0; at 0 nothing is changed.
    If DFXXZoom <= 0 Then Exit Sub
    DFXXZoom -= 1
    v = 0
    For Each f As Form In Me.MdiChildren
      If TypeOf f Is frmGroup Then
        CType(f, frmGroup).ZoomOut()
        If f.WindowState = FormWindowState.Normal Then
          f.Top = v
          f.Left = 0
          v += f.Height
        End If
      End If
    Next
  End Sub
  ''' <summary>
  ''' Applies to the group children open now; LabelVisible records the choice in shared state.
  ''' </summary>
  Private Sub smnuZoomShowLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuZoomShowLabels.Click, tsbShowLabels.Click
    For Each f As Form In Me.MdiChildren
      If TypeOf f Is frmGroup Then CType(f, frmGroup).ShowLabels()
    Next
    LabelVisible = True
  End Sub
  ''' <summary>
  ''' Mirror of the show handler: hides labels on the open groups and stores False in LabelVisible.
  ''' </summary>
  Private Sub smnuZoomHideLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuZoomHideLabels.Click, tsbHideLabels.Click
    For Each f As Form In Me.MdiChildren
      If TypeOf f Is frmGroup Then CType(f, frmGroup).HideLabels()
    Next
    LabelVisible = False
  End Sub
#End Region
#Region "Comm"
  ''' <summary>
  ''' Enabling only shows the driver's own window; any settings change is made there.
  ''' </summary>
  Private Sub smnuCommEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCommEnable.Click, tsbCommEnable.Click
    DXPDriver.clsDriver.ShowDriver()
  End Sub
  ''' <summary>
  ''' Clears the serial settings and turns remote IP off, so tmrStatus then shows the interface with
  ''' empty settings; the driver's Enabled flag is not changed here.
  ''' </summary>
  Private Sub smnuCommDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCommDisable.Click, tsbCommDisable.Click
    DXPDriver.clsDriver.ComSettings = ""
    DXPDriver.clsDriver.RemoteIPEnabled = False
  End Sub
#End Region
#Region "Help"
  Private Sub smnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuHelpAbout.Click
    Dim frm As Form = New frmAbout
    ShowDialogForm(frm, "")
  End Sub
#End Region
  ''' <summary>
  ''' Tries successive configured addresses until one reply is accepted, then stops until the next
  ''' tick. Addresses 1..255 poll input map entries, 257..511 poll output entries i - 256, 512..527
  ''' poll DFCK pairs, and 528..590 poll DFCC entries, each with seven sub-addresses.
  ''' </summary>
  Private Sub tmrPoll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrPoll.Tick
    Dim i As Integer
    Dim c, t As Byte

    ' Any of these conditions skips the whole tick, including another owner holding the driver
    ' lock, so ticks never overlap a foreign transaction.
    If Leaving Then Exit Sub
    If Not DXPDriver.clsDriver.Enabled Then Exit Sub
    If DXPDriver.clsDriver.Busy Then Exit Sub
    If DXPDriver.clsDriver.Locked <> Nothing Then Exit Sub
    If StopPolling Then Exit Sub
    ' Takes the driver lock with this form's handle; it is released at the end of the tick.
    DXPDriver.clsDriver.Locked = Me.Handle

    'Update maps
    If PollAddress = 255 Then PollAddress += 1
    ' Resuming after 255 starts at 257, and 256 is also skipped inside the loop, so the address
    ' that splits inputs from outputs is never sent.
    For i = PollAddress + 1 To 590
      If i = 256 Then Continue For

      If i < 256 Then 'DF1..DF7 in
        ' An entry with no ID is not configured and costs no transmission.
        If Map(i).Inp.ID = Nothing Then Continue For
        DXPDriver.clsDriver.Transmit(&H30, i, &H33, &H33)
      ElseIf i < 512 Then 'DF1..DF7 out
        If Map(i - 256).Out.ID = Nothing Then Continue For
        ' Output entries whose ID passes IsVType are skipped as well as unconfigured ones.
        If IsVType(Map(i - 256).Out.ID) Then Continue For
        DXPDriver.clsDriver.Transmit(&H31, i - 256, &H33, &H33)
      ElseIf i < 528 Then 'DF5..DF8 NA/NC
        ' Each pair of addresses maps to one DFCK entry: (i - 512) \ 2 + 1 gives 1..8. Even
        ' addresses send &H6A and odd ones &H68. Both halves compute the same k, so i = 514 and i
        ' = 515 both use DFCK(2) and second byte 16 * 1 + &H33 = &H43.
        If DFCK(((i - 512) \ 2) + 1).ID = Nothing Then Continue For
        If i Mod 2 = 0 Then
          DXPDriver.clsDriver.Transmit(&H6A, 16 * ((i - 512) \ 2) + &H33, &H33, &H33)
        Else
          DXPDriver.clsDriver.Transmit(&H68, 16 * ((i - 513) \ 2) + &H33, &H33, &H33)
        End If
      ElseIf i < 591 Then 'NAM
        ' Seven addresses per DFCC entry: i = 540 gives (540 - 528) \ 7 + 1 = 2, second byte 16 *
        ' 1 + &H53 = &H63, and sub-address 12 Mod 7 = 5 as the third byte.
        If DFCC((i - 528) \ 7 + 1).ID = Nothing Then Continue For
        DXPDriver.clsDriver.Transmit(&H33, 16 * ((i - 528) \ 7) + &H53, (i - 528) Mod 7, &H33)
      End If

      ' If something took the lock during Transmit, the timer interval is restarted and the scan
      ' stops. PollAddress is unchanged, so the next tick retries from the same point.
      If DXPDriver.clsDriver.Locked <> Me.Handle Then 'Screen transition occurs w/ message
        tmrPoll.Stop()
        tmrPoll.Start()
        Exit For
      End If

      ' When data has arrived and Ack(False) is True, the first reply byte must be the code
      ' expected for the range, or 0. For map addresses the second byte must also echo the polled
      ' address. A mismatch moves on to the next address without recording anything. When Ack is
      ' False these checks are skipped and the address is still recorded.
      If DXPDriver.clsDriver.DataAvailable Then

        DXPDriver.clsDriver.Process()
        If DXPDriver.clsDriver.Ack(False) = True Then
          c = DXPDriver.clsDriver.RxData(0)
          t = DXPDriver.clsDriver.RxData(1)
          If i < 256 Then 'DF1..DF7 in
            ' For input addresses the echo byte is compared with i itself.
            If (c = &HB0 And t = i) Or c = 0 Then
            Else
              Continue For
            End If
          ElseIf i < 512 Then 'DF1..DF7 out
            ' For output addresses the echo is compared with the map index i - 256, not with the
            ' poll address.
            If (c = &HB1 And t = i - 256) Or c = 0 Then
            Else
              Continue For
            End If
          ElseIf i < 528 Then
            If i Mod 2 = 0 Then
              If c = &HEA Or c = 0 Then
              Else
                Continue For
              End If
            Else
              If c = &HE8 Or c = 0 Then
              Else
                Continue For
              End If
            End If
          ElseIf i < 591 Then
            If c = &HB3 Or c = 0 Then
            Else
              Continue For
            End If
          End If
        End If
        ' Recording i makes the next tick continue after it; UpdateMaps refreshes the display from
        ' the reply just processed.
        PollAddress = i
        UpdateMaps()
        Exit For
      Else
        ' No reply yet: restarting the timer resets its interval while the loop goes on to the
        ' next address in the same tick.
        tmrPoll.Stop()
        tmrPoll.Start()
      End If
    Next
    ' The loop ran to the end without an answer, so i is 591. Restarting at 0 makes the next pass
    ' begin at address 1, so input 0 is never polled.
    If i > 590 Then PollAddress = 0 'Restart
    ' Reached after every loop exit, so the lock taken at the start is cleared before the handler
    ' returns.
    DXPDriver.clsDriver.Locked = Nothing

  End Sub
  ''' <summary>
  ''' Rebuilds the status text on every tick. Remote IP mode shows interface, IP:port and one of two
  ''' messages chosen by IPStatus. Serial mode shows interface and settings, and adds an online or
  ''' offline message only while the port is open.
  ''' </summary>
  Private Sub tmrStatus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrStatus.Tick
    If DXPDriver.clsDriver.RemoteIPEnabled Then
      sbCom.Text = DXPDriver.clsDriver.DFInterface & " - " & DXPDriver.clsDriver.RemoteIP & ":" & DXPDriver.clsDriver.RemotePort & " - "
      If DXPDriver.clsDriver.IPStatus Then sbCom.Text += LMsg(24) Else sbCom.Text += LMsg(26)
    Else
      sbCom.Text = DXPDriver.clsDriver.DFInterface & " - " & DXPDriver.clsDriver.ComSettings
      If DXPDriver.clsDriver.PortOpen Then
        If DXPDriver.clsDriver.ComOnLine Then sbCom.Text += " - " & LMsg(24) Else sbCom.Text += " - " & LMsg(60)
      End If
    End If
  End Sub
#Region "Test"
  Private Sub smnuCollaudoDF4I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4I.Click
    OpenTestGroup(&H41, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF8I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF8I.Click
    OpenTestGroup(&H91, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF2R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF2R.Click
    OpenTestGroup(&H22, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4R.Click
    OpenTestGroup(&H42, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4RP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4RP.Click
    OpenTestGroup(&H52, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4RPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4RPI.Click
    OpenTestGroup(&H82, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF8RIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF8RIT.Click
    OpenTestGroup(&HA, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF8IT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF8IT.Click
    OpenTestGroup(&HB5, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4RI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4RI.Click
    OpenTestGroup(&H4A, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFCKI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFCKI.Click
    OpenTestGroup(&HF, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFCKII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFCKII.Click
    OpenTestGroup(&HF, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFCKIII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFCKIII.Click
    OpenTestGroup(&H71, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4IL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4IL.Click
    OpenTestGroup(&H75, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4IV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4IV.Click
    OpenTestGroup(&H45, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF8IL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF8IL.Click
    OpenTestGroup(&H85, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFIGLASS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFIGLASS.Click
    OpenTestGroup(&HD9, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFIR.Click
    OpenTestGroup(&H15, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFTA.Click
    OpenTestGroup(&H18, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFTE.Click
    OpenTestGroup(&H28, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFAI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFAI.Click
    OpenTestGroup(&H88, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFAM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFAM2.Click
    OpenTestGroup(&H98, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFLUX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFLUX.Click
    OpenTestGroup(&HF8, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFLS.Click
    OpenTestGroup(&H19, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFTP.Click
    OpenTestGroup(&H24, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFTPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFTPI.Click
    OpenTestGroup(&H44, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFTR.Click
    OpenTestGroup(&H34, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDM.Click
    OpenTestGroup(&H13, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDIM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDIM.Click
    OpenTestGroup(&H63, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDT.Click
    OpenTestGroup(&H23, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDV.Click
    OpenTestGroup(&HF3, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDI.Click
    OpenTestGroup(&H33, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDI2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDI2.Click
    OpenTestGroup(&H43, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDI2B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDI2B.Click
    OpenTestGroup(&H53, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDF4DV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDF4DV.Click
    OpenTestGroup(&HE3, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFCT.Click
    OpenTestGroup(&H9F, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFMBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFMBC.Click
    OpenTestGroup(&H8A, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFIGLASSCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFIGLASSCT.Click
    OpenTestGroup(&H6A, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFTZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFTZ.Click
    OpenTestGroup(&H59, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFWRX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFWRX.Click
    OpenTestGroup(&HA1, CType(sender, ToolStripMenuItem).Text)
  End Sub
  ''' <summary>
  ''' Opens the test group, zooms in once through the zoom-in handler, then widens every child whose
  ''' first DFXX control is a ucTest. Each MDI child is cast to frmGroup, so all children must be
  ''' frmGroup instances here.
  ''' </summary>
  Private Sub smnuCollaudoDFPRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFPRO.Click
    Dim frm As frmGroup
    OpenTestGroup(&H8F, CType(sender, ToolStripMenuItem).Text)
    smnuZoomIn_Click(Nothing, Nothing)
    For Each f As Form In Me.MdiChildren
      frm = CType(f, frmGroup)
      If TypeOf frm.DFXX(0) Is ucTest Then
        frm.AdjustWidth(True)
      End If
    Next
  End Sub
  Private Sub smnuCollaudoDFAPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFAPP.Click
    OpenTestGroup(&HF0, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFART_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFART.Click
    OpenTestGroup(&H83, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDALI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDALI.Click
    OpenTestGroup(&HA3, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFDALI64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFDALI64.Click
    OpenTestGroup(&HB3, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFRHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFRHT.Click
    OpenTestGroup(&HE8, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFANA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFANA.Click
    OpenTestGroup(&H79, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFANAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFANAM.Click
    OpenTestGroup(&HE5, CType(sender, ToolStripMenuItem).Text)
  End Sub
  Private Sub smnuCollaudoDFCC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoDFCC2.Click
    OpenTestGroup(&HB9, CType(sender, ToolStripMenuItem).Text)
  End Sub
  ''' <summary>
  ''' Sends step 1 to every open group whose first DFXX control is a ucTest. Like the other step
  ''' handlers, it casts each MDI child to frmGroup.
  ''' </summary>
  Private Sub smnuCollaudoPasso1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoPasso1.Click
    Dim frm As frmGroup
    For Each f As Form In Me.MdiChildren
      frm = CType(f, frmGroup)
      If TypeOf frm.DFXX(0) Is ucTest Then CType(frm.DFXX(0), ucTest).Step1()
    Next
  End Sub
  ''' <summary>
  ''' Same pattern as step 1, calling Step2 on each test control.
  ''' </summary>
  Private Sub smnuCollaudoPasso2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoPasso2.Click
    Dim frm As frmGroup

    For Each f As Form In Me.MdiChildren
      frm = CType(f, frmGroup)
      If TypeOf frm.DFXX(0) Is ucTest Then CType(frm.DFXX(0), ucTest).Step2()
    Next

  End Sub
  Private Sub smnuCollaudoPasso3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoPasso3.Click
    Dim frm As frmGroup

    For Each f As Form In Me.MdiChildren
      frm = CType(f, frmGroup)
      If TypeOf frm.DFXX(0) Is ucTest Then CType(frm.DFXX(0), ucTest).Step3()
    Next
  End Sub
  Private Sub smnuCollaudoPasso4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoPasso4.Click
    Dim frm As frmGroup

    For Each f As Form In Me.MdiChildren
      frm = CType(f, frmGroup)
      If TypeOf frm.DFXX(0) Is ucTest Then CType(frm.DFXX(0), ucTest).Step4()
    Next

  End Sub
  ''' <summary>
  ''' Last step handler; Step5 reaches every open test group in MDI child order.
  ''' </summary>
  Private Sub smnuCollaudoPasso5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCollaudoPasso5.Click
    Dim frm As frmGroup

    For Each f As Form In Me.MdiChildren
      frm = CType(f, frmGroup)
      If TypeOf frm.DFXX(0) Is ucTest Then CType(frm.DFXX(0), ucTest).Step5()
    Next
  End Sub
#End Region
End Class
#Region "Module"
Module modFiles
  ''' <summary>
  ''' vbAbortRetryIgnore Or vbOKCancel is 2 Or 1 = 3, the Yes/No/Cancel button set. Cancel returns
  ''' False so the caller can stop. No returns True without saving, and Yes saves through
  ''' clsSupervisor.SaveGroup, then returns True.
  ''' </summary>
  Public Function AskForSaving(ByRef frm As frmGroup, ByVal Filename As String) As Boolean
    Select Case MsgBox(LMsg(16) & Filename & "?", vbSystemModal Or vbQuestion Or vbAbortRetryIgnore Or vbOKCancel, "BDTools")
      Case vbCancel
        Return False
      Case vbNo
        Return True
      Case vbYes
        clsSupervisor.SaveGroup(frm)
        Return True
    End Select
  End Function
End Module
Module modMap
  ''' <summary>
  ''' An untyped Const with the literal &amp;HFFFF is an Integer of value 65535.
  ''' </summary>
  Public Const DEF_FS16 = &HFFFF
  ''' <summary>
  ''' The t argument selects what is reset: 0 the input half of Map(i), 1 the output half, 2 both, 3
  ''' DFCK(i) and 4 DFCC(i); any other value does nothing. Clearing ID is what makes polling skip
  ''' the entry.
  ''' </summary>
  Public Sub ClearMap(ByVal i As Integer, ByVal t As Integer)
    Select Case t
      Case 0 'DF Input
        Map(i).Inp.ID = Nothing
        Map(i).Inp.Flags = Nothing
        Map(i).Inp.InSpace = Nothing
        Map(i).Inp.OutSpace = Nothing
        Map(i).Inp.VFail = Nothing
        Map(i).Inp.Status = Nothing
        Map(i).Inp.Fail = Nothing
      Case 1 'DF Output
        Map(i).Out.ID = Nothing
        Map(i).Out.Flags = Nothing
        Map(i).Out.InSpace = Nothing
        Map(i).Out.OutSpace = Nothing
        Map(i).Out.VFail = Nothing
        Map(i).Out.Status = Nothing
        Map(i).Out.Fail = Nothing
      Case 2 'Custom
        Map(i).Inp.ID = Nothing
        Map(i).Inp.Flags = Nothing
        Map(i).Inp.InSpace = Nothing
        Map(i).Inp.OutSpace = Nothing
        Map(i).Inp.VFail = Nothing
        Map(i).Inp.Status = Nothing
        Map(i).Inp.Fail = Nothing
        Map(i).Out.ID = Nothing
        Map(i).Out.Flags = Nothing
        Map(i).Out.InSpace = Nothing
        Map(i).Out.OutSpace = Nothing
        Map(i).Out.VFail = Nothing
        Map(i).Out.Status = Nothing
        Map(i).Out.Fail = Nothing
      Case 3 'DF-CK
        DFCK(i).ID = Nothing
      Case 4 'NAM
        DFCC(i).ID = Nothing
    End Select
  End Sub
  ''' <summary>
  ''' Resets every index from LBound to UBound of all three stores, whatever their sizes, using the
  ''' both-halves case for Map.
  ''' </summary>
  Public Sub ClearMaps()
    For i As Integer = LBound(Map) To UBound(Map)
      ClearMap(i, 2)
    Next
    For i As Integer = LBound(DFCK) To UBound(DFCK)
      ClearMap(i, 3)
    Next
    For i As Integer = LBound(DFCC) To UBound(DFCC)
      ClearMap(i, 4)
    Next
  End Sub
End Module
#End Region
