' Lays out the control for a zoom level and hides its description labels. The frame and four
' equal-width modules are sized by doubling per zoom step. Address labels, the name label and the
' input markers are then placed from shpModule1's width, so that width must be set before any
' position is computed. The input markers shift right by half a module for each group of eight,
' and each group is placed relative to the group before it.
Partial Public Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each zoom step doubles every size. With DFXXZoom = 1 the factor 2 ^ 0 is 1, giving a
    ''' 320-wide frame and 80-wide modules. With DFXXZoom = 2 these become 640 and 160, and with
    ''' DFXXZoom = 0 they are 160 and 40.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Me.shpFrame.Width = 2 ^ (DFXXZoom - 1) * 8 * 40
        Me.shpModule1.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        Me.shpModule2.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        Me.shpModule3.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        Me.shpModule4.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        ' The modules sit edge to edge, so each Left is a multiple of the shared module width. At
        ' zoom 1 they start at 0, 80, 160 and 240.
        Me.shpModule2.Left = Me.shpModule1.Width
        Me.shpModule3.Left = 2 * Me.shpModule1.Width
        Me.shpModule4.Left = 3 * Me.shpModule1.Width
        ' Each address label keeps an equal margin on both sides of its module, taken from
        ' lblAdd1.Left.
        Me.lblAdd1.Width = Me.shpModule1.Width - (2 * Me.lblAdd1.Left)
        Me.lblAdd2.Width = Me.shpModule1.Width - (2 * Me.lblAdd1.Left)
        Me.lblAdd3.Width = Me.shpModule1.Width - (2 * Me.lblAdd1.Left)
        Me.lblAdd4.Width = Me.shpModule1.Width - (2 * Me.lblAdd1.Left)
        ' Each label sits one module width to the right of the previous one, so these assignments
        ' must stay in order. At zoom 1, with lblAdd1.Left = 4, the widths are 72 and the lefts
        ' are 4, 84, 164 and 244.
        Me.lblAdd2.Left = Me.shpModule1.Width + Me.lblAdd1.Left
        Me.lblAdd3.Left = Me.shpModule1.Width + Me.lblAdd2.Left
        Me.lblAdd4.Left = Me.shpModule1.Width + Me.lblAdd3.Left
        ' The name label spans all four modules and keeps its own current Left as the margin on
        ' each side.
        Me.lblName.Width = 4 * Me.shpModule1.Width - (2 * Me.lblName.Left)

        ' Only direct children of the control are scanned. Any label whose name starts with
        ' lblDesc is hidden and is not made visible again here.
        For Each ctlLabel As Object In Me.Controls
            If TypeOf ctlLabel Is System.Windows.Forms.Label Then
                If LeftStr(CType(ctlLabel, System.Windows.Forms.Label).Name, 7) = "lblDesc" Then
                    CType(ctlLabel, System.Windows.Forms.Label).Visible = False
                End If
            End If
        Next ctlLabel

        ' Inputs 9 to 16 share one column, half a module to the right of shpIN1, whose own
        ' position is left unchanged. At zoom 1 that offset is 40.
        Me.shpIN9.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN10.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN11.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN12.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN13.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN14.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN15.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        Me.shpIN16.Left = Me.shpModule1.Width / 2 + Me.shpIN1.Left
        ' Each later group of eight is offset from the first marker of the previous group. These
        ' lines must therefore run after that marker is placed.
        Me.shpIN17.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN18.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN19.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN20.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN21.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN22.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN23.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN24.Left = Me.shpModule1.Width / 2 + Me.shpIN9.Left
        Me.shpIN25.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN26.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN27.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN28.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN29.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN30.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN31.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        Me.shpIN32.Left = Me.shpModule1.Width / 2 + Me.shpIN17.Left
        ' The offsets accumulate across the groups. At zoom 1, inputs 33 to 40 sit 160 to the
        ' right of shpIN1, and inputs 57 to 64 sit 280 to the right of it.
        Me.shpIN33.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN34.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN35.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN36.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN37.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN38.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN39.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN40.Left = Me.shpModule1.Width / 2 + Me.shpIN25.Left
        Me.shpIN41.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN42.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN43.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN44.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN45.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN46.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN47.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN48.Left = Me.shpModule1.Width / 2 + Me.shpIN33.Left
        Me.shpIN49.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN50.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN51.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN52.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN53.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN54.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN55.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN56.Left = Me.shpModule1.Width / 2 + Me.shpIN41.Left
        Me.shpIN57.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN58.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN59.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN60.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN61.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN62.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN63.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left
        Me.shpIN64.Left = Me.shpModule1.Width / 2 + Me.shpIN49.Left

        ' The control's width matches the frame width so that the four modules exactly fill it.
        Me.Width = 2 ^ (DFXXZoom - 1) * 8 * 40

    End Sub

End Class
