''' <summary>
''' Tools > DFCC Monitor: the loads and powers of each energy meter (DFCC 1 to 9) as the maps
''' poll them (modPublic.DFCC). Meters with no ID are not polled and not listed.
''' </summary>
Public Class frmDFCC
  Inherits System.Windows.Forms.Form

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.lvDFCC = New System.Windows.Forms.ListView()
    Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
    Me.SuspendLayout()
    '
    'lvDFCC
    '
    Me.lvDFCC.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lvDFCC.FullRowSelect = True
    Me.lvDFCC.GridLines = True
    Me.lvDFCC.Name = "lvDFCC"
    Me.lvDFCC.View = System.Windows.Forms.View.Details
    Me.lvDFCC.Columns.Add("DFCC", 50)
    Me.lvDFCC.Columns.Add("Loads", 60)
    Me.lvDFCC.Columns.Add("P", 60)
    Me.lvDFCC.Columns.Add("Q", 60)
    Me.lvDFCC.Columns.Add("A", 60)
    Me.lvDFCC.Columns.Add("CosFI", 60)
    Me.lvDFCC.Columns.Add("Mean P", 60)
    Me.lvDFCC.Columns.Add("Mean Q", 60)
    '
    'tmrRefresh
    '
    Me.tmrRefresh.Interval = 500
    '
    'frmDFCC
    '
    Me.ClientSize = New System.Drawing.Size(520, 240)
    Me.Controls.Add(Me.lvDFCC)
    Me.Name = "frmDFCC"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "DFCC Monitor"
    Me.ResumeLayout(False)
  End Sub
  Private components As System.ComponentModel.IContainer
  Friend WithEvents lvDFCC As System.Windows.Forms.ListView
  Friend WithEvents tmrRefresh As System.Windows.Forms.Timer

  ''' <summary>
  ''' Rebuilds every row from DFCC on each call, so the list follows current values, and clearing
  ''' first drops any meter whose ID has since become 0.
  ''' </summary>
  Public Sub UpdateValues()
    ' BeginUpdate holds repainting until EndUpdate, so the clear and the re-adding show as one
    ' redraw instead of one per row.
    lvDFCC.BeginUpdate()
    lvDFCC.Items.Clear()
    For i As Integer = 1 To 9
      If DFCC(i).ID = 0 Then Continue For
      With DFCC(i)
        lvDFCC.Items.Add(New ListViewItem(New String() {Format(i), Format(.Loads), Format(.PPower), Format(.QPower), _
                                                         Format(.APower), Format(.CosFI), Format(.MeanPPower), Format(.MeanQPower)}))
      End With
    Next
    lvDFCC.EndUpdate()
  End Sub

  Private Sub frmDFCC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    UpdateValues()
    ' The timer starts only after the first fill, then repeats the refresh every 500 ms, as set in
    ' InitializeComponent.
    tmrRefresh.Enabled = True
  End Sub

  Private Sub tmrRefresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
    UpdateValues()
  End Sub
End Class
