' Partial class of a Windows Forms user control that exposes its settings as properties. Setting
' Address claims a window of four consecutive addresses starting at the given value, then
' refreshes the four address labels and the accessible description. ValidAddress tests a value
' against that same window. The fixed ID feeds the module name in the description. Position, Label
' and the 64 indexed Description slots read and write the control's placement and label text.
Partial Public Class ucDFGSM3
  Inherits System.Windows.Forms.UserControl

#Region "Properties"

  Public Property Address As Byte
    Get
      Return DFXXAddress
    End Get
    Set(value As Byte)
      ' Values above 252 are ignored without error, leaving the old address and labels as they
      ' were; 252 is the highest value whose fourth address, 252 + 3 = 255, still fits in a Byte.
      If value > 252 Then
        Exit Property
      End If
      DFXXAddress = value
      lblAdd1.Text = Format(DFXXAddress, GridAddressFormat)
      lblAdd2.Text = Format(DFXXAddress + 1, GridAddressFormat)
      lblAdd3.Text = Format(DFXXAddress + 2, GridAddressFormat)
      lblAdd4.Text = Format(DFXXAddress + 3, GridAddressFormat)
      ' Combines the module name looked up from ID with the base address, so the description names
      ' only the first address of the window, not all four.
      Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, GridAddressFormat)
    End Set
  End Property

  Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
    Get
      ' With the address set to 10, values 10 through 13 pass this range check and 14 does not.
      If a >= DFXXAddress And a <= DFXXAddress + 3 Then
        ' Only the default t of 0 can return True; any other t gives False even for an address
        ' inside the window.
        If t = 0 Then Return True
      End If

      Return False
    End Get
  End Property

  Public ReadOnly Property ID As Byte
    Get
      ' The same constant is passed to GetModuleNameFromID when Address is set.
      Return 165
    End Get
  End Property

  Public Property Position As Integer
    Get
      ' Maps only to the horizontal offset, so vertical placement is left to other code.
      Return Me.Left
    End Get
    Set(value As Integer)
      Me.Left = value
    End Set
  End Property

  Public Property Label As String
    Get
      Return lblName.Text
    End Get
    Set(value As String)
      lblName.Text = value
    End Set
  End Property

  Public Property Description(i As Integer) As String
    Get
      ' Indexes 1 to 64 map to the matching lblDesc label; any other index returns Nothing instead
      ' of raising an error.
      Select Case i
        Case 1
          Return lblDesc1.Text
        Case 2
          Return lblDesc2.Text
        Case 3
          Return lblDesc3.Text
        Case 4
          Return lblDesc4.Text
        Case 5
          Return lblDesc5.Text
        Case 6
          Return lblDesc6.Text
        Case 7
          Return lblDesc7.Text
        Case 8
          Return lblDesc8.Text
        Case 9
          Return lblDesc9.Text
        Case 10
          Return lblDesc10.Text
        Case 11
          Return lblDesc11.Text
        Case 12
          Return lblDesc12.Text
        Case 13
          Return lblDesc13.Text
        Case 14
          Return lblDesc14.Text
        Case 15
          Return lblDesc15.Text
        Case 16
          Return lblDesc16.Text
        Case 17
          Return lblDesc17.Text
        Case 18
          Return lblDesc18.Text
        Case 19
          Return lblDesc19.Text
        Case 20
          Return lblDesc20.Text
        Case 21
          Return lblDesc21.Text
        Case 22
          Return lblDesc22.Text
        Case 23
          Return lblDesc23.Text
        Case 24
          Return lblDesc24.Text
        Case 25
          Return lblDesc25.Text
        Case 26
          Return lblDesc26.Text
        Case 27
          Return lblDesc27.Text
        Case 28
          Return lblDesc28.Text
        Case 29
          Return lblDesc29.Text
        Case 30
          Return lblDesc30.Text
        Case 31
          Return lblDesc31.Text
        Case 32
          Return lblDesc32.Text
        Case 33
          Return lblDesc33.Text
        Case 34
          Return lblDesc34.Text
        Case 35
          Return lblDesc35.Text
        Case 36
          Return lblDesc36.Text
        Case 37
          Return lblDesc37.Text
        Case 38
          Return lblDesc38.Text
        Case 39
          Return lblDesc39.Text
        Case 40
          Return lblDesc40.Text
        Case 41
          Return lblDesc41.Text
        Case 42
          Return lblDesc42.Text
        Case 43
          Return lblDesc43.Text
        Case 44
          Return lblDesc44.Text
        Case 45
          Return lblDesc45.Text
        Case 46
          Return lblDesc46.Text
        Case 47
          Return lblDesc47.Text
        Case 48
          Return lblDesc48.Text
        Case 49
          Return lblDesc49.Text
        Case 50
          Return lblDesc50.Text
        Case 51
          Return lblDesc51.Text
        Case 52
          Return lblDesc52.Text
        Case 53
          Return lblDesc53.Text
        Case 54
          Return lblDesc54.Text
        Case 55
          Return lblDesc55.Text
        Case 56
          Return lblDesc56.Text
        Case 57
          Return lblDesc57.Text
        Case 58
          Return lblDesc58.Text
        Case 59
          Return lblDesc59.Text
        Case 60
          Return lblDesc60.Text
        Case 61
          Return lblDesc61.Text
        Case 62
          Return lblDesc62.Text
        Case 63
          Return lblDesc63.Text
        Case 64
          Return lblDesc64.Text
        Case Else
          Return Nothing
      End Select
    End Get
    Set(value As String)
      ' Writes go through SetDescription with the same index, unlike reads, which go straight to
      ' the labels above.
      SetDescription(i, value)
    End Set
  End Property

#End Region

End Class
