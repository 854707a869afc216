''' <summary>
''' What a group (frmGroup.DFXX) asks of every module control.
''' </summary>
Public Interface iModule
  Property Address() As Byte
  ''' <summary>
  ''' Because it is Default, a module can be tested as m(a) or m(a, t).
  ''' </summary>
  Default ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
  ReadOnly Property ID() As Byte
  Property Position() As Integer
  Property Label() As String
  Property Description(ByVal i As Integer) As String
  ReadOnly Property DescriptionNum() As Integer
  Sub Shrink(ByVal s As System.Drawing.SizeF)
  Sub ShowLabels(ByVal DFXXZoom As Integer)
  Sub HideLabels(ByVal DFXXZoom As Integer)
  Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
  ''' <summary>
  ''' d is the fail count or the caller's fault value, and t is the source code 0, 1, 3 or 4 from
  ''' frmGroup.UpdateDiagnostic.
  ''' </summary>
  Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
  Sub Delete()
End Interface
