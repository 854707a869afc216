' Provides a dialog that reads and writes two EEPROM values on a bus device chosen by the address
' box. Each button handler makes sure the port is open, waits for pending reception, sets Locked
' to this form's handle and sets MaxRetry. It then confirms the device with ReadID before any
' EEPROM access. Reads decode the reply byte at RxData(3). Programming writes cell 1, then cell 2,
' then resets the device. The text boxes pass only keys that InputDigit accepts and clamp their
' values when they lose focus.
Imports DXPDriver.clsDriver
Public Class frmDFIRCfg

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim m_Add As Byte

        ' If the port is closed, the driver dialog is shown once; if the port is still closed
        ' afterwards, the click is abandoned.
        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then
                Exit Sub
            End If
        End If

        m_Add = CByte(txtAdd.Text)

        WaitPendingRx()
        Locked = Me.Handle

        MaxRetry = SetRetry()

        If ReadID(m_Add, &H6E, &H15, lblStatus) Then
            ' The high nibble is printed as decimal and the low nibble as hex, so a reply byte of
            ' &H1A shows as "1.A".
            lblStatus.Text = "DFIR - Ver.: " & Format(RxData(3) \ 16, "") & "." & Hex(RxData(3) Mod 16)
        End If

        Locked = 0

    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim m_Add As Byte

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then
                Exit Sub
            End If
        End If

        txtNum.Text = ""
        txtCode.Text = ""

        m_Add = CByte(txtAdd.Text)

        WaitPendingRx()
        Locked = Me.Handle

        MaxRetry = SetRetry()

        If ReadID(m_Add, &H6E, &H15, lblStatus) Then
            If ReadDFINEEPROM(m_Add, 1, lblStatus) Then
                txtNum.Text = Format(RxData(3), "")

                If ReadDFINEEPROM(m_Add, 2, lblStatus) Then
                    ' Cell 2 holds the code as (1 - code) And &HFF, and applying the same formula
                    ' again recovers it; for example, stored 252 gives (1 - 252) And &HFF = 5.
                    txtCode.Text = Format(Format(((&H1 - RxData(3)) And &HFF), ""), "")
                    lblStatus.Text = ""
                End If
            End If
        End If

        Locked = 0
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim m_Add As Byte

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then
                Exit Sub
            End If
        End If

        lblStatus.Text = ""

        WaitPendingRx()
        Locked = Me.Handle
        Try

        MaxRetry = SetRetry()

        m_Add = CByte(Val(txtAdd.Text))

        If ReadID(m_Add, &H6E, &H15, lblStatus) Then
            If ProgramDFINEEPROM(m_Add, 1, CByte(txtNum.Text), lblStatus) Then
                ' Encodes the code for cell 2, so 5 becomes (1 - 5) And &HFF = 252; the reset runs
                ' only after both writes succeed.
                If ProgramDFINEEPROM(m_Add, 2, ((&H1 - CInt(txtCode.Text)) And &HFF), lblStatus) Then
                    If ResetDFIN(m_Add, lblStatus) Then
                        lblStatus.Text = LMsg(2)
                    End If
                End If
            End If
        End If

        Finally
            ' Clearing Locked in Finally releases it even if a conversion or driver call throws.
            Locked = 0
        End Try
    End Sub

    Private Sub frmDFIRCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            ' Cancelling a user close and hiding the form keeps the same instance alive so it can
            ' be shown again.
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtCode.Enter, txtNum.Enter
        Dim CBox As TextBox = sender
        CBox.SelectAll()
    End Sub

    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtCode.KeyPress, txtNum.KeyPress
        Dim CBox As TextBox = sender

        ' Keys that InputDigit accepts pass through and every other key is swallowed; Enter also
        ' moves focus from address to number to code to the Program button.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = vbKeyReturn Then
                Select Case CBox.Name
                    Case "txtAdd"
                        txtNum.Focus()
                    Case "txtNum"
                        txtCode.Focus()
                    Case "txtCode"
                        btnProgram.Focus()
                End Select
            End If

            e.Handled = True
        End If
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtCode.MouseDown, txtNum.MouseDown
        Dim CBox As TextBox = sender
        CBox.SelectAll()
    End Sub

    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus, txtCode.LostFocus
        Dim CBox As TextBox = sender

        ' Address and code are clamped to 1..255, which keeps them within byte range; Val returns
        ' 0 for empty or non-numeric text, so such text becomes "1".
        If Val(CBox.Text) < 1 Then
            CBox.Text = "1"
        End If

        If Val(CBox.Text) > 255 Then
            CBox.Text = "255"
        End If
    End Sub

    Private Sub txtNum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.LostFocus
        Dim CBox As TextBox = sender

        If Val(CBox.Text) < 1 Then
            CBox.Text = "1"
        End If

        ' The number box has a lower ceiling of 124; it is left out of the shared LostFocus
        ' handler, so only this limit applies to it.
        If Val(CBox.Text) > 124 Then
            CBox.Text = "124"
        End If
    End Sub

End Class
