''' <summary>
''' The Editor's messages, numbered by LMsgNum, come from its own table
''' (Language\BDTools.&lt;code&gt;.txt); loading and the current language are LorvoNia's.
''' </summary>
Module modLanguage
    Public Property Language() As Byte
        Get
            Return Global.LorvoNia.modLanguage.Language
        End Get
        Set(ByVal value As Byte)
            Global.LorvoNia.modLanguage.Language = value
        End Set
    End Property

    Public Function LMsg(ByVal n As Integer) As String
        Return Global.LorvoNia.modLanguage.SectionMsg("BDTools", "LMsg." & n)
    End Function

    Public Sub SetLanguage(ByVal section As String, ByVal frm As Form, ByVal mnu As MenuStrip, ByVal tsb As ToolStrip, _
                           ByVal cms As ContextMenuStrip, ByVal ssb As StatusStrip, ByVal ttp As ToolTip)
        Global.LorvoNia.modLanguage.SetLanguage(section, frm, mnu, tsb, cms, ssb, ttp)
    End Sub
End Module
