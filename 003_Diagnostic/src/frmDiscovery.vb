''' <summary>
''' Asks every bus address for the ID of an input module (&amp;H6E) and of an output module
''' (&amp;H6F) and lists each module that answers with its address, type and version.
''' </summary>
Public Class frmDiscovery

    Private Scanning As Boolean

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        lstModules.Items.Clear()
        btnStart.Enabled = False
        btnClose.Enabled = False
        Scanning = True

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()

        For a As Integer = 1 To 255
            For Each c As Byte In New Byte() {&H6E, &H6F}
                ' DoEvents lets Stop run; its click clears Scanning.
                Application.DoEvents()
                If Scanning = False Then Exit For
                lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a, "")
                ' No answer from the interface ends the scan, leaving its text in lblStatus.
                If SendToModule(c, CByte(a), &H33, &H33, lblStatus) = False Then
                    Scanning = False
                    Exit For
                End If
                ' A module answers EE/EF, address, type, version; a silent address 00 .. .. F0.
                If DXPDriver.clsDriver.RxData(0) = (c Or &H80) Then
                    lstModules.Items.Add(GetModuleInfoFromID(CByte(a), DXPDriver.clsDriver.RxData(2), DXPDriver.clsDriver.RxData(3)))
                    lstModules.Refresh()
                End If
            Next
            If Scanning = False Then Exit For
        Next
        If Scanning Then lblStatus.Text = ""

        DXPDriver.clsDriver.Locked = Nothing
        Scanning = False
        btnStart.Enabled = True
        btnClose.Enabled = True
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Scanning = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
