<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFDMX
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpKnob1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpCursor1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblName = New System.Windows.Forms.Label
        Me.lblOut1 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblOut2 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.lblDecHex = New System.Windows.Forms.Label
        Me.mnuPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.smnuPopupHex = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPopup.SuspendLayout()
        Me.SuspendLayout()
        '
        'shpModule
        '
        Me.shpModule.BackColor = System.Drawing.Color.Green
        Me.shpModule.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule.BorderColor = System.Drawing.Color.Lime
        Me.shpModule.BorderWidth = 2
        Me.shpModule.Location = New System.Drawing.Point(0, 0)
        Me.shpModule.Name = "shpModule"
        Me.shpModule.Size = New System.Drawing.Size(120, 200)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpKnob1, Me.shpCursor1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpKnob1
        '
        Me.shpKnob1.BackColor = System.Drawing.Color.Lime
        Me.shpKnob1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKnob1.FillColor = System.Drawing.Color.Black
        Me.shpKnob1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpKnob1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpKnob1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKnob1.Location = New System.Drawing.Point(12, 126)
        Me.shpKnob1.Name = "shpKnob1"
        Me.shpKnob1.Size = New System.Drawing.Size(16, 16)
        Me.shpKnob1.Tag = "Low"
        '
        'shpCursor1
        '
        Me.shpCursor1.BackColor = System.Drawing.Color.Green
        Me.shpCursor1.FillColor = System.Drawing.Color.Green
        Me.shpCursor1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpCursor1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpCursor1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpCursor1.Location = New System.Drawing.Point(18, 74)
        Me.shpCursor1.Name = "shpCursor1"
        Me.shpCursor1.Size = New System.Drawing.Size(4, 77)
        Me.shpCursor1.Tag = "Low"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(112, 16)
        Me.lblName.TabIndex = 10
        Me.lblName.Text = "DFDMX"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut1
        '
        Me.lblOut1.AccessibleDescription = "1"
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(4, 28)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 49
        Me.lblOut1.Tag = "High"
        Me.lblOut1.Text = "0"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(40, 28)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 50
        Me.lblDesc1.Text = "High"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut2
        '
        Me.lblOut2.AccessibleDescription = "2"
        Me.lblOut2.BackColor = System.Drawing.Color.White
        Me.lblOut2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut2.ForeColor = System.Drawing.Color.Black
        Me.lblOut2.Location = New System.Drawing.Point(4, 48)
        Me.lblOut2.Name = "lblOut2"
        Me.lblOut2.Size = New System.Drawing.Size(32, 14)
        Me.lblOut2.TabIndex = 51
        Me.lblOut2.Tag = "Low"
        Me.lblOut2.Text = "0"
        Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(40, 48)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 52
        Me.lblDesc2.Text = "Low"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd.TabIndex = 54
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(66, 78)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 65
        Me.txtOut.Visible = False
        '
        'lblDecHex
        '
        Me.lblDecHex.ContextMenuStrip = Me.mnuPopup
        Me.lblDecHex.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDecHex.Location = New System.Drawing.Point(4, 164)
        Me.lblDecHex.Name = "lblDecHex"
        Me.lblDecHex.Size = New System.Drawing.Size(32, 14)
        Me.lblDecHex.TabIndex = 293
        Me.lblDecHex.Text = "DEC"
        Me.lblDecHex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuPopup
        '
        Me.mnuPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuPopupHex})
        Me.mnuPopup.Name = "ContextMenuStrip1"
        Me.mnuPopup.Size = New System.Drawing.Size(135, 26)
        '
        'smnuPopupHex
        '
        Me.smnuPopupHex.Name = "smnuPopupHex"
        Me.smnuPopupHex.Size = New System.Drawing.Size(134, 22)
        Me.smnuPopupHex.Text = "Hexadecimal"
        '
        'ucDFDMX
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDecHex)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblOut2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFDMX"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.mnuPopup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents shpKnob1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpCursor1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents lblDecHex As System.Windows.Forms.Label
    Friend WithEvents mnuPopup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents smnuPopupHex As System.Windows.Forms.ToolStripMenuItem

End Class
