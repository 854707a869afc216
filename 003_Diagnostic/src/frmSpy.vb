' Captures raw receive traffic from DXPDriver.clsDriver into SpyBuffer and shows it decoded in
' rtbSpy, with the filter group on view set by the chosen protocol option. Start enlarges the
' driver's receive buffer, flushes it and queues spy mode, then stays inside GetBytes until the
' capture stops. After that it copies the bytes, puts the old buffer size back and decodes. The
' SpyOn flag links the Start loop with the Stop click, the size limit and the closing handler.
Option Explicit On 
Option Strict On

Public Class frmSpy

    ''' <summary>
    ''' True while a capture runs; GetBytes loops on it, and the Stop click or the size limit clears
    ''' it.
    ''' </summary>
    Private SpyOn As Boolean

    Private Sub EnableButton(ByVal b As Boolean)
        btnRefresh.Enabled = b
        btnClose.Enabled = b
    End Sub

    Private Sub GetBytes()
        Dim lLen As Integer

        ' Application.DoEvents keeps the form responsive, so the Stop click can run inside this
        ' loop and clear SpyOn.
        Do While SpyOn
            Application.DoEvents()

            ' The Stop handler may have cleared SpyOn during DoEvents, so the loop ends before
            ' reading the length again.
            If SpyOn = False Then Exit Do

            lLen = DXPDriver.clsDriver.RxLength
            ' An empty format string shows the byte count as a plain number.
            lblStatus.Text = Format(lLen, "")

            ' Past 129024 bytes the capture stops by itself, as if Stop had been pressed.
            If lLen > 129024 Then
                SpyOn = False
                DXPDriver.clsDriver.QueueSpy(False)
            End If
        Loop

        ' lLen is read again after the stop, so bytes that arrived since the last loop read are
        ' copied too.
        lLen = DXPDriver.clsDriver.RxLength
        Array.Copy(DXPDriver.clsDriver.RxMessage, 0, SpyBuffer, 0, lLen)   'read the bytes
        ' Index marks where the captured data ends in SpyBuffer, which Start reset to 0.
        Index = lLen
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub frmSpy_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The window stays open while a capture runs, as the Close button does.
        If SpyOn Then e.Cancel = True
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Refresh re-decodes the last capture only when the VPWMTBE option is selected; with other
        ' options it does nothing.
        If optVPWMTBE.Checked = True Then
            SpyBufferDecoder.DecodeVPWMTBE(Me, rtbSpy)
        End If
    End Sub

    Private Sub btnDFRSStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDFRSStart.Click
        Dim size As Integer

        ' Refresh and Close stay disabled until the capture has been decoded.
        EnableButton(False)

        SpyOn = True
        Index = 0
        ' The buffer is sized to SpyBuffer's upper bound, and the size returned here is passed
        ' back at the end to restore the driver's buffer.
        size = DXPDriver.clsDriver.AllocRxBuffer(UBound(SpyBuffer))

        ' Flushing before spy mode starts means only traffic from this capture is copied.
        DXPDriver.clsDriver.FlushRxBuffer()
        DXPDriver.clsDriver.QueueSpy(True)

        btnDFRSStop.Focus()

        ' Returns only once SpyOn is false, so the steps below run after the capture ends.
        GetBytes()

        DXPDriver.clsDriver.AllocRxBuffer(size)
        SpyBufferDecoder.DecodeVPWMTBE(Me, rtbSpy)

        EnableButton(True)
    End Sub

    Private Sub btnDFRSStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDFRSStop.Click
        ' Clearing SpyOn ends the GetBytes loop still running under the Start handler.
        SpyOn = False
        DXPDriver.clsDriver.QueueSpy(False)
        btnDFRSStart.Focus()
    End Sub

    Private Sub btnEnableDFCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableDFCP.Click
        ' Only direct CheckBox children of the group are changed; check boxes nested deeper are
        ' left alone.
        For Each obj As Control In grpFilterDFCP.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = True
            End If
        Next
    End Sub

    Private Sub btnDisableDFCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableDFCP.Click
        For Each obj As Control In grpFilterDFCP.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = False
            End If
        Next
    End Sub

    Private Sub btnEnableMCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableMCP.Click
        ' The MCP filter spans two panels, so both are set.
        For Each obj As Control In pnlProtocol.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = True
            End If
        Next

        For Each obj As Control In pnlMessage.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = True
            End If
        Next
    End Sub

    Private Sub btnDisableMCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableMCP.Click
        For Each obj As Control In pnlProtocol.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = False
            End If
        Next

        For Each obj As Control In pnlMessage.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = False
            End If
        Next
    End Sub

    Private Sub btnEnableSPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableSPI.Click
        For Each obj As Control In grpFilterSPI.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = True
            End If
        Next
    End Sub

    Private Sub btnDisableSPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableSPI.Click
        For Each obj As Control In grpFilterSPI.Controls
            If TypeOf obj Is CheckBox Then
                CType(obj, CheckBox).Checked = False
            End If
        Next
    End Sub

    Private Sub frmSpy_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The form is kept at least twice the DFCP group's width and as tall as that group's top.
        If Me.Width < (2 * grpFilterDFCP.Width) Then Me.Width = 2 * grpFilterDFCP.Width
        If Me.Height < grpFilterDFCP.Top Then Me.Height = grpFilterDFCP.Top

        ' rtbSpy fills the client area, using its Top as the margin on the right and bottom.
        rtbSpy.Width = ClientSize.Width - rtbSpy.Left - rtbSpy.Top
        rtbSpy.Height = ClientSize.Height - (2 * rtbSpy.Top)
    End Sub

    Private Sub optVPWMTBE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optVPWMTBE.Click
        grpFilterDFCP.Visible = True
        grpFilterMCP.Visible = False
        grpFilterSPI.Visible = False
    End Sub

    Private Sub optVPWM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optVPWM.Click
        grpFilterDFCP.Visible = False
        grpFilterMCP.Visible = True
        grpFilterSPI.Visible = False
    End Sub

    ''' <summary>
    ''' Both optDFCP and optMCP show the SPI filter group.
    ''' </summary>
    Private Sub optSPI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDFCP.Click, optMCP.Click
        grpFilterDFCP.Visible = False
        grpFilterMCP.Visible = False
        grpFilterSPI.Visible = True
    End Sub

    ''' <summary>
    ''' The remaining protocol options hide all three filter groups.
    ''' </summary>
    Private Sub optGeneric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDali.Click, optDXP.Click, optFXP.Click, optGeneric.Click, optRTU.Click, optScript.Click, optWebs.Click, optDMX.Click
        grpFilterDFCP.Visible = False
        grpFilterMCP.Visible = False
        grpFilterSPI.Visible = False
    End Sub
End Class
