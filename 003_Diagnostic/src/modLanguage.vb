''' <summary>
''' Diagnostic's messages, numbered by LMsgNum, come from its own table
''' (Language\Diagnostic.&lt;code&gt;.txt); loading and the current language are LorvoNia's.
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
        Return LorvoNia.modLanguage.SectionMsg("Diagnostic", "LMsg." & n)
    End Function
End Module
