' Handles the editor form's context-menu commands, the define list's insert actions, and the USB
' device-change messages. The two convert commands write the editor to a temporary file beside the
' executable, build the define list from that file, and compile the equation taken from the
' editor. They insert the converted, reformatted text only when the compiler reports no error.
' Double-click, Enter and the Insert menu item all insert a define-list item through one shared
' path. WndProc watches device arrival and removal and calls UpdatePorts, using the user's USB
' toggle to choose its argument on arrival.
Imports LorvoNia.clsCompiler
Imports DXPDriver.clsDriver
Partial Public Class frmIDE
    Inherits System.Windows.Forms.Form

    ' USB Messages

    Public Enum WM_DEVICECHANGE_WPPARAMS

        ''' <summary>
        ''' These values match the Windows DBT codes carried in the WParam of WM_DEVICECHANGE;
        ''' WndProc tests the same numbers as offsets from 32768.
        ''' </summary>
        DBT_DEVICEARRIVAL = 32768 'A device or piece of media has been inserted, now avaialable   
        DBT_DEVICEQUERYREMOVE = 32769 'request permission to remove a device 
        DBT_DEVICEQUERYREMOVEFAILED = 32770 'request to remove denied 
        DBT_DEVICEREMOVECOMPLETE = 32772 'A device or piece of media has been removed 
        DBT_DEVICEREMOVEPENDING = 32771 'Can not be removed, resources currently using 
        DBT_DEVICETYPESPECIFIC = 32773 'Reserved 
        DBT_CONFIGCHANGECANCELED = 25 'A request to change the current configuration (dock or undock) has been canceled.
        DBT_CONFIGCHANGED = 24 'The current configuration has changed. 
        DBT_CUSTOMEVENT = 32774 'User defined event 
        DBT_QUERYCHANGECONFIG = 23 'Permission is requested to change the current configuration (dock or undock).
        DBT_DEVNODES_CHANGED = 7 'A device has been added or removed. 
        DBT_USERDEFINED = 65535

    End Enum

#Region " Listbox Popup Menu"

    Private Sub smnuListPopupInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuListPopupInsert.Click
        ' The double-click handler ignores its arguments, so passing Nothing is enough to reuse
        ' its insert path.
        lstDefine_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub smnuListPopupUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuListPopupUp.Click
        If Not lstDefine.SelectedItem Is Nothing Then
            ' The index > 0 guard leaves the first item selected instead of moving to -1, which
            ' would clear the selection.
            If lstDefine.SelectedIndex > 0 Then lstDefine.SelectedIndex -= 1
        End If
    End Sub

    Private Sub smnuListPopupDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuListPopupDown.Click
        ' With no selection the index is -1, so Down selects the first item; on an empty list -1 <
        ' -1 fails and nothing happens.
        If lstDefine.SelectedIndex < lstDefine.Items.Count - 1 Then lstDefine.SelectedIndex += 1
    End Sub

    Private Sub smnuListPopupFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuListPopupFind.Click
        If Not lstDefine.SelectedItem Is Nothing Then
            frmFind.txtFind.Text = lstDefine.SelectedItem.ToString
            frmFind.Show()
        End If
    End Sub

    Private Sub smnuListPopupCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuListPopupCopy.Click
        If Not lstDefine.SelectedItem Is Nothing Then My.Computer.Clipboard.SetText(lstDefine.SelectedItem.ToString)
    End Sub

#End Region

#Region " Editor Popup Menu "

    Private Sub smnuPopupConvertFromDEFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuPopupConvertFromDEFINE.Click

        Dim szEqu As String
        Dim szError As String

        ' The editor is saved first so that BuildDefineList and CompileEquation read its current
        ' text, including unsaved edits.
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")
        Call BuildDefineList(My.Application.Info.DirectoryPath & "\BDTools.Tmp")
        szEqu = GetEquationFromEdit(rtbEditor)
        szEqu = Trim$(szEqu)
        If szEqu = "" Then Exit Sub
        szError = CompileEquation(szEqu, My.Application.Info.DirectoryPath & "\BDTools.Tmp")
        ' The text returned by CompileEquation is shown only when CompilerError reports a nonzero
        ' code.
        If Not CompilerError() = 0 Then
            MsgBox(szError, MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical, "BDTools")
        Else
            szEqu = ConvertFromDefine(szEqu)
            szEqu = FormatEquation(szEqu, "//")
            If szEqu = "" Then Exit Sub
            ' Moving the caret past the selection and collapsing it makes the insert land after
            ' the selected equation rather than replace it.
            rtbEditor.SelectionStart += rtbEditor.SelectionLength
            rtbEditor.SelectionLength = 0
            ' The surrounding line breaks put the converted equation on lines of its own.
            InsertEqu(vbCrLf & szEqu & vbCrLf)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the convert-from handler step for step, differing only in calling ConvertToDefine.
    ''' </summary>
    Private Sub smnuPopupConvertToDEFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuPopupConvertToDEFINE.Click

        Dim szEqu As String
        Dim szError As String

        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")
        Call BuildDefineList(My.Application.Info.DirectoryPath & "\BDTools.Tmp")
        szEqu = GetEquationFromEdit(rtbEditor)
        szEqu = Trim$(szEqu)
        If szEqu = "" Then Exit Sub
        szError = CompileEquation(szEqu, My.Application.Info.DirectoryPath & "\BDTools.Tmp")
        If Not CompilerError() = 0 Then
            MsgBox(szError, MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical, "BDTools")
        Else
            szEqu = ConvertToDefine(szEqu)
            szEqu = FormatEquation(szEqu, "//")
            If szEqu = "" Then Exit Sub
            rtbEditor.SelectionStart += rtbEditor.SelectionLength
            rtbEditor.SelectionLength = 0
            InsertEqu(vbCrLf & szEqu & vbCrLf)
        End If

    End Sub

#End Region

#Region " Define List "

    Private Sub lstDefine_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDefine.DoubleClick
        If Not lstDefine.SelectedItem Is Nothing Then
            rtbColor.Text = lstDefine.SelectedItem.ToString
            Colorize(rtbColor)
            rtbColor.SelectionStart = 0
            ' Selecting all of rtbColor makes the whole colorized item the selection handed to
            ' PutColored.
            rtbColor.SelectionLength = rtbColor.TextLength
            PutColored(rtbEditor, rtbColor)
            rtbEditor.Focus()
        End If
    End Sub

    Private Sub lstDefine_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lstDefine.KeyPress
        ' Character 13 is Enter, so pressing Enter in the list acts like a double-click.
        If Asc(e.KeyChar) = 13 Then lstDefine_DoubleClick(sender, Nothing)
    End Sub

#End Region

#Region " Driver Functions "

    Private Sub sbUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbUSB.Click
        ' Only flips the flag; WndProc reads it on the next device arrival.
        UserUSBEnabled = Not UserUSBEnabled
    End Sub

#End Region

#Region " USB Functions "

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Dim ptrEvent As IntPtr

        If m.Msg = WM_DEVICECHANGE Then

            ptrEvent = m.WParam
            ' Subtracting 32768 maps DBT_DEVICEARRIVAL to 0 and DBT_DEVICEREMOVECOMPLETE to 4.
            ' Every other device event falls through unhandled.
            Select Case ptrEvent.ToInt32 - 32768
                Case 0
                    tslUSB.Text = "USB Inserted"
                    ' Or evaluates both sides, and UpdatePorts runs when either the port is closed
                    ' or the link is offline.
                    If Not PortOpen Or Not ComOnLine Then
                        If UserUSBEnabled Then
                            Call UpdatePorts(True)
                        Else
                            Call UpdatePorts(False)
                        End If
                    End If
                Case 4
                    tslUSB.Text = "USB Removed"
                    Call UpdatePorts(False)
            End Select

        End If
        ' The base call runs for every message, including device changes, so default window
        ' processing is never skipped.
        MyBase.WndProc(m)

    End Sub

#End Region

End Class
