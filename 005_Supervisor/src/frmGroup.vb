<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class frmGroup
    Inherits System.Windows.Forms.Form

    ' Group form functions, mostly like Visual Basic form functions

    Private NextPosition As Integer
    Public DFXX() As Object
    Public DFXXNum As Integer

    Sub New()
        MyBase.New()

        'Initialize
        NextPosition = 0
        ' Slots 0 to 255 give room for 256 modules. Only entries 0 to DFXXNum - 1 are in use.
        ReDim DFXX(255)
        DFXXNum = 0
        DFXXZoom = 1
        LabelVisible = True
        FileName = LMsg(1)
        Modified = False
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGroup))
        Me.pnlGroup = New System.Windows.Forms.Panel
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.scrGroup = New Supervisor.ucHScroll
        Me.pnlGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlGroup
        '
        Me.pnlGroup.Controls.Add(Me.txtGroup)
        Me.pnlGroup.Location = New System.Drawing.Point(0, 0)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(65535, 124)
        Me.pnlGroup.TabIndex = 0
        '
        'txtGroup
        '
        Me.txtGroup.BackColor = System.Drawing.Color.Yellow
        Me.txtGroup.Location = New System.Drawing.Point(20, 20)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(52, 20)
        Me.txtGroup.TabIndex = 0
        Me.txtGroup.Visible = False
        '
        'scrGroup
        '
        Me.scrGroup.BackColor = System.Drawing.Color.White
        Me.scrGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.scrGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.scrGroup.Location = New System.Drawing.Point(1, 127)
        Me.scrGroup.Maximum = 0
        Me.scrGroup.Minimum = 0
        Me.scrGroup.Name = "scrGroup"
        Me.scrGroup.Size = New System.Drawing.Size(256, 18)
        Me.scrGroup.TabIndex = 1
        Me.scrGroup.Value = 0
        '
        'frmGroup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(259, 146)
        Me.Controls.Add(Me.scrGroup)
        Me.Controls.Add(Me.pnlGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGroup"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Group"
        Me.pnlGroup.ResumeLayout(False)
        Me.pnlGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlGroup As System.Windows.Forms.Panel
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents scrGroup As Supervisor.ucHScroll

    ' Holds the description for the zoom function
    Private DFXXZoom As Integer
    ' Property for above
    Public Property ZoomLevel() As Integer
        Get
            ZoomLevel = DFXXZoom
        End Get
        Set(ByVal Value As Integer)
            DFXXZoom = Value
        End Set
    End Property

    ' Holds that indicator to display each modules label
    Public LabelVisible As Boolean
    Public Property SetLabelVisible() As Boolean
        Get
            SetLabelVisible = LabelVisible
        End Get
        Set(ByVal Value As Boolean)
            LabelVisible = Value
        End Set
    End Property

    ' Describes the Group File Name
    Private FileName As String
    Public Property Title() As String
        Get
            Title = FileName
        End Get
        Set(ByVal Value As String)
            FileName = Value
            ' The window caption follows the file name.
            Me.Text = FileName
        End Set
    End Property

    ' Builds a string the be stored in the group files describing the current group
    Public ReadOnly Property Description() As String
        Get
            Dim i, j, ModuleNum As Integer
            Dim Desc As String = ""

            'Group Position
            Desc = Desc & "Left=" & Format$(Me.Left, "") & vbCrLf
            Desc = Desc & "Top=" & Format$(Me.Top, "") & vbCrLf
            Desc = Desc & "Width=" & Format$(Me.Width, "") & vbCrLf
            Desc = Desc & "Height=" & Format$(Me.Height, "") & vbCrLf

            'Group Zoom Value
            Desc = Desc & "Zoom=" & Format$(DFXXZoom, "") & vbCrLf

            'Group Label Visibility
            Desc = Desc & "LabelVisible=" & Format$(CByte(LabelVisible), "") & vbCrLf

            For i = 0 To DFXXNum - 1
                'Modules
                Desc = Desc & "[" & GetModuleNameFromID(DFXX(i).ID) & "]" & vbCrLf
                'Address
                Desc = Desc & "Address=" & Format$(DFXX(i).Address) & vbCrLf
                'Group label
                Desc = Desc & "Name=" & DFXX(i).Label & vbCrLf
                'Module Description
                Desc = Desc & "LabelNumber=" & DFXX(i).DescriptionNum & vbCrLf
                ' A failure while reading one module's labels is swallowed, so the remaining
                ' modules are still written. Lines already added for that module stay in the text.
                Try
                    ModuleNum = DFXX(i).DescriptionNum
                    For j = 1 To ModuleNum
                        Desc = Desc & "Label" & Format$(j) & "=" & DFXX(i).Description(j) & vbCrLf
                    Next
                Catch
                End Try
            Next i
            Return Desc

        End Get
    End Property

    ' Parses out the Group.Build string, "s" may be deleted but should never be altered.
    Private Function ParseGrp(ByVal s As String, ByVal token As String) As String
        Dim p1, p2 As Integer

        p1 = InStr(s, token)
        If p1 <> 0 Then
            p2 = InStr(p1, s, Chr(13))
            ' False compares as 0, so this catches the case where InStr found no carriage return
            ' after the token.
            If p2 = False Then
                p2 = Len(s) + 1
            End If
            ' The length leaves out the token and stops before the carriage return. For "Left=10"
            ' & vbCrLf with token "Left=", p1 = 1 and p2 = 8, giving 8 - 1 - 5 = 2 characters.
            ParseGrp = MidStr(s, p1 + Len(token), p2 - p1 - Len(token))
        Else
            ParseGrp = ""
        End If

    End Function

    ' Builds and stores the necessary Modules, sent by GRP DPA files
    Public Sub Build(ByVal value As String)
        ' A value that fails to convert, such as an empty Zoom, skips only that assignment and
        ' keeps the previous value.
        On Error Resume Next
        Dim temp As String
        Dim start, val1, i As Integer
        Dim tempStr As String = value

        'Group Position
        value = ParseGrp(tempStr, "Left=")
        If value <> "" Then Me.Left = value
        value = ParseGrp(tempStr, "Top=")
        If value <> "" Then Me.Top = value
        value = ParseGrp(tempStr, "Width=")
        If value <> "" Then Me.Width = value
        value = ParseGrp(tempStr, "Height=")
        If value <> "" Then Me.Height = value

        'Group Zoom
        DFXXZoom = ParseGrp(tempStr, "Zoom=")

        'Group Label Visibility
        LabelVisible = ParseGrp(tempStr, "LabelVisible=")
        start = InStr(tempStr, "[")
        If start Then
            'Build the Modules
            Do
                ' Each module section runs from its "[" to the next "[", or to the end of the text
                ' for the last section.
                val1 = InStr(start + 1, tempStr, "[")
                If val1 = 0 Then val1 = Len(tempStr)
                value = MidStr(tempStr, start, val1 - start + 1)
                temp = ParseGrp(value, "[")
                'Module ID
                val1 = DFXXNum
                AddModule(ParseGrp(value, "Address="), GetModuleIDFromName(Replace(ParseGrp(value, "["), "]", "")))
                ' The new module's label and descriptions go into the last used slot, DFXXNum - 1,
                ' only when the module was added.
                If DFXXNum > val1 Then
                    'Label (name) of module
                    DFXX(DFXXNum - 1).Label = ParseGrp(value, "Name=")
                    'Module descriptions
                    val1 = ParseGrp(value, "LabelNumber=")
                    For i = 1 To val1
                        DFXX(DFXXNum - 1).Description(i) = ParseGrp(value, "Label" & Format$(i) & "=")
                    Next i
                End If
                ' The loop ends when InStr returns 0, because no further "[" exists.
                start = InStr(start + 1, tempStr, "[")
            Loop While start
        End If

    End Sub

    ' Sets the form height
    Public Sub SetHeight()
        'Set Maximum Height for Group Form
        Dim i As Integer
        ' The panel height doubles with each zoom step: 200 at zoom 1, 400 at zoom 2, 800 at zoom
        ' 3.
        i = SystemInformation.CaptionHeight + 2 * SystemInformation.HorizontalResizeBorderThickness + 200 * 2 ^ (DFXXZoom - 1) + scrGroup.Height
        Me.MaximumSize = New Size(MAXWIDTH, i)
        ' Minimum and maximum height are equal, so only the width can be resized.
        Me.MinimumSize = New Size(120, i)
        Me.Height = i

        pnlGroup.Height = 200 * 2 ^ (DFXXZoom - 1)
        pnlGroup.Width = NextPosition

        ' This runs after the height is set, so the scroll bar sits at the bottom of the new
        ' client area.
        scrGroup.Top = Me.ClientRectangle.Height - scrGroup.Height
    End Sub

    ' MAXWIDTH represents the Visual Basic forms maximum WIDTH property
    ' Sets the form width
    Public Sub AdjustWidth(Optional ByVal EndofLineTest As Boolean = False)
        Dim i As Integer
        If DFXXNum > 0 Then
            ' The width ends at the right edge of the last module. An empty group uses 120 * 2 ^
            ' (zoom - 1) instead.
            i = 2 * SystemInformation.VerticalResizeBorderThickness + DFXX(DFXXNum - 1).Position + DFXX(DFXXNum - 1).Width
        Else
            i = 2 * SystemInformation.VerticalResizeBorderThickness + 120 * 2 ^ (DFXXZoom - 1)
        End If
        'If the width is being determined for the first time
        If Not EndofLineTest Then
            '  Set a limit on maximum width (ie Desktop width)
            If i > Me.Parent.ClientRectangle.Width Then i = Me.Parent.ClientRectangle.Width
        End If
        Me.Width = i
    End Sub

    ' Poles the Modules in the Group, "True" occurs when a Module is in the specified group
    Default Public ReadOnly Property ModuleIsPresent(ByVal address As Byte, ByVal moduleType As Integer) As Boolean
        Get
            Dim i As Integer

            For i = 0 To DFXXNum - 1
                ' Returns on the first matching module. An empty group returns False.
                If DFXX(i).ValidAddress(address, moduleType) Then
                    Return True
                End If
            Next i

            Return False
        End Get
    End Property

    ' Property to indicate whether or not a module in a group has been modified
    Private Modified As Boolean
    Public Property IsModified() As Boolean
        Get
            IsModified = Modified
        End Get
        Set(ByVal Value As Boolean)
            Modified = Value
        End Set
    End Property


    ' DPA Database Management Code
    Public Sub SetDescription(ByVal i As Integer, ByVal j As Integer, ByVal s As String)
        DFXX(i).Description(j) = s
    End Sub

    Public Sub SetDutID(ByVal i As Integer, ByVal id As Byte)
        ' DUT_ID is stored only for modules whose id is 1.
        If DFXX(i).id = CByte(1) Then
            DFXX(i).DUT_ID = id
        End If
    End Sub

    Public Sub SetLabel(ByVal i As Integer, ByVal s As String)
        DFXX(i).Label = s
    End Sub

    Public Sub SetOption(ByVal i As Integer)
        DFXX(i).ShowOptionsPanel()
    End Sub

    Public Sub SetDescriptions()
        Dim i As Integer
        For i = 0 To DFXXNum - 1
            UpdateDescription(DFXX(i), DFXX(i).Address, DFXX(i).ID)
        Next
    End Sub

    Public Sub SetText(ByVal i As Integer)
        DFXX(i).ShowTextBox()
    End Sub

    Public Shared lblEdit As Label
    Public Shared ChangeHandle As IntPtr
    Public Shared ChangeAdd As Integer = 0

End Class
