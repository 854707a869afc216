''' <summary>
''' Tools > Data Monitor: the polled state of every module in the maps (modPublic.Map): type,
''' status word and failed polls of its input and output side, and the DFCK clocks.
''' </summary>
Public Class frmMonitor
  Inherits System.Windows.Forms.Form

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.lvMonitor = New System.Windows.Forms.ListView()
    Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
    Me.SuspendLayout()
    '
    'lvMonitor
    '
    Me.lvMonitor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lvMonitor.FullRowSelect = True
    Me.lvMonitor.GridLines = True
    Me.lvMonitor.Name = "lvMonitor"
    Me.lvMonitor.View = System.Windows.Forms.View.Details
    Me.lvMonitor.Columns.Add("Address", 60)
    Me.lvMonitor.Columns.Add("IN", 80)
    Me.lvMonitor.Columns.Add("IN status", 70)
    Me.lvMonitor.Columns.Add("IN fail", 50)
    Me.lvMonitor.Columns.Add("OUT", 80)
    Me.lvMonitor.Columns.Add("OUT status", 70)
    Me.lvMonitor.Columns.Add("OUT fail", 50)
    '
    'tmrRefresh
    '
    Me.tmrRefresh.Interval = 500
    '
    'frmMonitor
    '
    Me.ClientSize = New System.Drawing.Size(480, 360)
    Me.Controls.Add(Me.lvMonitor)
    Me.Name = "frmMonitor"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Data Monitor"
    Me.ResumeLayout(False)
  End Sub
  Private components As System.ComponentModel.IContainer
  Friend WithEvents lvMonitor As System.Windows.Forms.ListView
  Friend WithEvents tmrRefresh As System.Windows.Forms.Timer

  ''' <summary>
  ''' Rebuilds the list on each call: a row per address 1 to 255 with an input or output ID, blank
  ''' cells for an absent side, then a row per DFCK 1 to 8 with a nonzero ID.
  ''' </summary>
  Public Sub UpdateValues()
    lvMonitor.BeginUpdate()
    lvMonitor.Items.Clear()
    For a As Integer = 1 To 255
      With Map(a)
        If .Inp.ID = 0 And .Out.ID = 0 Then Continue For
        lvMonitor.Items.Add(New ListViewItem(New String() {Format(a), _
          If(.Inp.ID = 0, "", GetModuleNameFromID(.Inp.ID)), If(.Inp.ID = 0, "", Hex(.Inp.Status)), If(.Inp.ID = 0, "", Format(.Inp.Fail)), _
          If(.Out.ID = 0, "", GetModuleNameFromID(.Out.ID)), If(.Out.ID = 0, "", Hex(.Out.Status)), If(.Out.ID = 0, "", Format(.Out.Fail))}))
      End With
    Next
    For i As Integer = 1 To 8
      If DFCK(i).ID = 0 Then Continue For
      ' Clock rows reuse the IN and IN status columns for minute of the week and day of the
      ' century.
      lvMonitor.Items.Add(New ListViewItem(New String() {"DFCK " & Format(i), Format(DFCK(i).MinuteOfTheWeek), Format(DFCK(i).DayOfTheCentury)}))
    Next
    lvMonitor.EndUpdate()
  End Sub

  Private Sub frmMonitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Filled once before the timer starts, so the list is not empty for the first 500 ms.
    UpdateValues()
    tmrRefresh.Enabled = True
  End Sub

  Private Sub tmrRefresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
    UpdateValues()
  End Sub
End Class
