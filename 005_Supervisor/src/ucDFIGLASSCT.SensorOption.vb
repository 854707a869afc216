' Toggles an optional sensor block that uses the five Map slots after DFXXAddress: the inputs at
' +2, +3 and +4 and the outputs at +5 and +6. Checking the box reserves these slots by setting
' them to Signals.ThisDefault and shows their labels and shapes. Unchecking releases them to
' Signals.NA and hides those controls. Checking is refused when another signal already occupies
' any of the slots.
Partial Public Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    Private Sub chkRHT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRHT.CheckedChanged
        ' The parent form's LabelVisible setting decides whether the description labels appear
        ' when the block is enabled.
        Dim Group As frmGroup = Me.ParentForm

        Address = DFXXAddress

        ' Because And binds tighter than Or, each slot is tested as its own pair: a slot counts as
        ' taken only when it is neither NA nor ThisDefault.
        If chkRHT.Checked = True Then
            'Check to see if the other available inputs and outputs are used
            If (Map(DFXXAddress + 2).Inp.ID <> Signals.NA) And (Map(DFXXAddress + 2).Inp.ID <> Signals.ThisDefault) Or _
                (Map(DFXXAddress + 3).Inp.ID <> Signals.NA) And (Map(DFXXAddress + 3).Inp.ID <> Signals.ThisDefault) Or _
                (Map(DFXXAddress + 4).Inp.ID <> Signals.NA) And (Map(DFXXAddress + 4).Inp.ID <> Signals.ThisDefault) Or _
                (Map(DFXXAddress + 5).Out.ID <> Signals.NA) And (Map(DFXXAddress + 5).Out.ID <> Signals.ThisDefault) Or _
                (Map(DFXXAddress + 6).Out.ID <> Signals.NA) And (Map(DFXXAddress + 6).Out.ID <> Signals.ThisDefault) Then
                ' Clearing the box raises this handler again, and that call takes the Else branch.
                ' There, slot +2 is not ThisDefault, so the call exits early and leaves the other
                ' signals' slots alone.
                chkRHT.Checked = False
                Exit Sub
            End If

            lblIn2.Visible = True
            lblIn3.Visible = True
            shpIN17.Visible = True
            shpIN18.Visible = True
            lblOut5.Visible = True
            lblOut6.Visible = True
            ' Only the show path checks LabelVisible; the hide path clears all six description
            ' labels unconditionally.
            If Group.LabelVisible = True Then
                lblDesc18.Visible = True
                lblDesc19.Visible = True
                lblDesc20.Visible = True
                lblDesc21.Visible = True
                lblDesc26.Visible = True
                lblDesc27.Visible = True
            End If

            shpModule4.Visible = True
            shpModule5.Visible = True
            shpModule6.Visible = True
            shpModule11.Visible = True
            shpModule12.Visible = True
            shpModule5.Visible = True

            ' ThisDefault marks each slot as owned by this block, and the test above treats that
            ' value as free.
            Map(DFXXAddress + 2).Inp.ID = Signals.ThisDefault
            Map(DFXXAddress + 3).Inp.ID = Signals.ThisDefault
            Map(DFXXAddress + 4).Inp.ID = Signals.ThisDefault
            Map(DFXXAddress + 5).Out.ID = Signals.ThisDefault
            Map(DFXXAddress + 6).Out.ID = Signals.ThisDefault
        Else
            ' Slots are released only if slot +2 is still owned by this block.
            If Map(DFXXAddress + 2).Inp.ID <> Signals.ThisDefault Then Exit Sub

            lblIn2.Visible = False
            lblIn3.Visible = False
            shpIN17.Visible = False
            shpIN18.Visible = False
            lblOut5.Visible = False
            lblOut6.Visible = False
            lblDesc18.Visible = False
            lblDesc19.Visible = False
            lblDesc20.Visible = False
            lblDesc21.Visible = False
            lblDesc26.Visible = False
            lblDesc27.Visible = False

            shpModule4.Visible = False
            shpModule5.Visible = False
            shpModule6.Visible = False
            shpModule11.Visible = False
            shpModule12.Visible = False

            ' Setting the slots back to NA makes them free for other signals.
            Map(DFXXAddress + 2).Inp.ID = Signals.NA
            Map(DFXXAddress + 3).Inp.ID = Signals.NA
            Map(DFXXAddress + 4).Inp.ID = Signals.NA
            Map(DFXXAddress + 5).Out.ID = Signals.NA
            Map(DFXXAddress + 6).Out.ID = Signals.NA
        End If
    End Sub
End Class
