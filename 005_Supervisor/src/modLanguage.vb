''' <summary>
''' The Supervisor's messages, numbered 1 to 120, come from its own table
''' (Language\Supervisor.&lt;code&gt;.txt); loading and the current language are LorvoNia's.
''' </summary>
Public Module modLanguage
  Public Property Language() As Byte
    Get
      Return LorvoNia.modLanguage.Language
    End Get
    Set(ByVal value As Byte)
      LorvoNia.modLanguage.Language = value
    End Set
  End Property

  Public Function LMsg(ByVal n As Integer) As String
    Return LorvoNia.modLanguage.SectionMsg("Supervisor", "LMsg." & n)
  End Function

  Public Sub SetLanguage(ByVal section As String, ByVal frm As Form, ByVal mnu As MenuStrip, ByVal tsb As ToolStrip, ByVal cms As ContextMenuStrip, ByVal ssb As StatusStrip, ByVal ttp As ToolTip)
    LorvoNia.modLanguage.SetLanguage(section, frm, mnu, tsb, cms, ssb, ttp)
  End Sub
End Module
