' Sets a new address over the port through clsDriver, in one of two ways. In plain mode it sends
' one command carrying the new address and its complement. In modify mode it first sends a
' type-specific command to the old address, then, after a pause, a second command to the new
' address. Each exchange runs Transmit, then DataAvailable, Process and Ack, and any failure
' writes lblStatus and stops. clsDriver.Locked holds this form's handle from before the first
' command until the end of the click.
Option Strict Off
Option Explicit On
Imports DXPDriver

Public Class frmAddress

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmAddress_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ProgramActive = False
    End Sub

    Private Sub frmAddress_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ProgramActive = True

    End Sub
    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnProgram.Click
        Dim Addr As Byte 'Old addre
        Dim naddr As Byte 'New address
        Dim NoLock As IntPtr

        ' If the port is closed, the driver dialog is shown once; if it is still closed, nothing
        ' is sent and the lock is never taken.
        If clsDriver.PortOpen = False Then 'is port connected?
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If
        clsDriver.WaitPendingRx()

        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry
        ' Val returns a Double that Option Strict Off narrows to Byte; the LostFocus clamp keeps
        ' the typed text within 1 to 255.
        naddr = Val(txtNew.Text)

        If chkModify.Checked Then
            'Old Address
            Addr = Val(txtOld.Text)

            If optDFIN.Checked Then
                clsDriver.Transmit(102, Addr, 0, naddr)

            ElseIf optDFOUT.Checked Then
                clsDriver.Transmit(103, Addr, 0, naddr)

            ElseIf optDFCL.Checked Then
                ' The old address's low four bits go in the upper nibble with 3 below, e.g. Addr 5
                ' gives 5*16+3 = 83; the reply to this command decides which change command
                ' follows.
                clsDriver.Transmit(108, ((Addr And 15) * 16) + 3, 13, 51)
                If clsDriver.DataAvailable = False Then
                    lblStatus.Text = LMsg(1)

                    GoTo ReleaseLock
                Else
                    clsDriver.Process()
                    If clsDriver.Ack(False) = True Then
                        ' A fourth received byte below 64 selects 0 as the third argument,
                        ' otherwise 28 is sent.
                        If clsDriver.RxData(3) < 64 Then 'ONLY NEEDS If first 4 digit is less than 003
                            clsDriver.Transmit(109, ((Addr And 15) * 16) + 3, 0, naddr)
                        Else 'Else we need to change the two spaces
                            clsDriver.Transmit(109, ((Addr And 15) * 16) + 3, 28, naddr)
                        End If
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                        GoTo ReleaseLock
                    End If
                End If
                'CHECKSUM - STORE KEY
            ElseIf optDFCK.Checked Then
                ' Addr 1 gives ((0 And 7)+3)*16+3 = 51; the And 7 wraps, so Addr 9 also gives 51.
                clsDriver.Transmit(101, (((Addr - 1) And 7) + 3) * 16 + 3, 0, naddr - 1)

            ElseIf optDFCC.Checked Then
                ' Addr 2 gives 83 + 1*16 = 99.
                clsDriver.Transmit(100, 83 + (((Addr - 1) And 15) * 16), 255, naddr)

            End If
        Else
            If optDFCC.Checked Then
                ' The new address travels with its bitwise complement, e.g. 10 and 245.
                clsDriver.Transmit(243, 255, naddr, naddr Xor 255)
            Else
                clsDriver.Transmit(240, 51, naddr, naddr Xor 255)
            End If
        End If

        ' This check serves whichever first command was sent; in plain mode an acknowledgement is
        ' already success, while modify mode goes on to a second command.
        If clsDriver.DataAvailable = False Then
            lblStatus.Text = LMsg(1)

        Else
            clsDriver.Process()

            If clsDriver.Ack(True) = True Then
                If chkModify.Checked Then
                    ' The pause separates the change command from the command sent to the new
                    ' address.
                    WaitFor(100)

                    If optDFIN.Checked Then
                        clsDriver.Transmit(254, naddr, 255, 255)

                    ElseIf optDFOUT.Checked Then
                        clsDriver.Transmit(255, naddr, 255, 255)

                    ElseIf optDFCL.Checked Then
                        clsDriver.Transmit(109, (naddr * 16) Or 3, 15, 165)

                    ElseIf optDFCK.Checked Then
                        clsDriver.Transmit(101, (((naddr + 2) * 16) Or 3), 15, 165)

                    ElseIf optDFCC.Checked Then
                        clsDriver.Transmit(100, 83 + ((naddr - 1) * 16), 15, 165)

                    End If

                    If clsDriver.DataAvailable = False Then
                        lblStatus.Text = LMsg(1)

                    Else
                        clsDriver.Process()

                        If clsDriver.Ack(True) = True Then
                            lblStatus.Text = LMsg(2)

                        Else
                            lblStatus.Text = clsDriver.AckErrorDescription

                        End If
                    End If
                Else
                    lblStatus.Text = LMsg(2)

                End If
            Else
                lblStatus.Text = clsDriver.AckErrorDescription

            End If
        End If

' Every path after the lock is taken reaches here, including both GoTo exits; NoLock is never
' assigned, so it holds IntPtr.Zero.
ReleaseLock:
        clsDriver.Locked = NoLock
    End Sub

    Private Sub txtBoxes_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOld.Enter, txtNew.Enter
        Dim txt As TextBox

        txt = eventSender
        txt.SelectAll()

    End Sub
    Private Sub txtBoxes_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtOld.KeyPress, txtNew.KeyPress
        ' Keys that InputDigit rejects are dropped by marking the event handled.
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        Else
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtBoxes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtOld.MouseDown, txtNew.MouseDown
        Dim txt As TextBox

        txt = eventSender
        txt.SelectAll()

    End Sub
    Private Sub txtBoxes_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOld.LostFocus, txtNew.LostFocus
        Dim txt As TextBox

        txt = eventSender
        ' Empty text has Val 0 and becomes "1"; anything above 255 becomes "255", so both boxes
        ' stay within Byte range.
        If Val(txt.Text) < 1 Then
            txt.Text = "1"
        End If
        If Val(txt.Text) > 255 Then
            txt.Text = "255"
        End If
    End Sub

    Private Sub chkModify_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkModify.CheckedChanged
        If chkModify.Checked Then
            lblOld.Enabled = True
            txtOld.Enabled = True

            optDFIN.Enabled = True
            optDFOUT.Enabled = True
            optDFCL.Enabled = True
            optDFCK.Enabled = True
            optDFCC.Enabled = True
        Else
            lblOld.Enabled = False
            txtOld.Enabled = False

            optDFIN.Checked = True
            optDFIN.Enabled = False
            optDFOUT.Enabled = False
            optDFCL.Enabled = False
            optDFCK.Enabled = False
            optDFCC.Enabled = True

        End If

    End Sub

End Class
