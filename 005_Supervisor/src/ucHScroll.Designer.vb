<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucHScroll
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucHScroll))
        Me.pctLeft = New System.Windows.Forms.PictureBox()
        Me.pctRight = New System.Windows.Forms.PictureBox()
        Me.pctCursor = New System.Windows.Forms.PictureBox()
        CType(Me.pctLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctLeft
        '
        Me.pctLeft.ErrorImage = CType(resources.GetObject("pctLeft.ErrorImage"), System.Drawing.Image)
        Me.pctLeft.Image = CType(resources.GetObject("pctLeft.Image"), System.Drawing.Image)
        Me.pctLeft.InitialImage = CType(resources.GetObject("pctLeft.InitialImage"), System.Drawing.Image)
        Me.pctLeft.Location = New System.Drawing.Point(0, 1)
        Me.pctLeft.Name = "pctLeft"
        Me.pctLeft.Size = New System.Drawing.Size(14, 16)
        Me.pctLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctLeft.TabIndex = 1
        Me.pctLeft.TabStop = False
        '
        'pctRight
        '
        Me.pctRight.ErrorImage = CType(resources.GetObject("pctRight.ErrorImage"), System.Drawing.Image)
        Me.pctRight.Image = CType(resources.GetObject("pctRight.Image"), System.Drawing.Image)
        Me.pctRight.InitialImage = CType(resources.GetObject("pctRight.InitialImage"), System.Drawing.Image)
        Me.pctRight.Location = New System.Drawing.Point(184, 1)
        Me.pctRight.Name = "pctRight"
        Me.pctRight.Size = New System.Drawing.Size(14, 16)
        Me.pctRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctRight.TabIndex = 2
        Me.pctRight.TabStop = False
        '
        'pctCursor
        '
        Me.pctCursor.Image = CType(resources.GetObject("pctCursor.Image"), System.Drawing.Image)
        Me.pctCursor.Location = New System.Drawing.Point(15, 1)
        Me.pctCursor.Name = "pctCursor"
        Me.pctCursor.Size = New System.Drawing.Size(35, 16)
        Me.pctCursor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctCursor.TabIndex = 3
        Me.pctCursor.TabStop = False
        '
        'ucHScroll
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pctCursor)
        Me.Controls.Add(Me.pctRight)
        Me.Controls.Add(Me.pctLeft)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "ucHScroll"
        Me.Size = New System.Drawing.Size(200, 18)
        CType(Me.pctLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCursor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pctLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pctRight As System.Windows.Forms.PictureBox
    Friend WithEvents pctCursor As System.Windows.Forms.PictureBox

End Class
