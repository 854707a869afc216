' Program numbers its messages by its own LMsgNum; the texts come from LorvoNia's language
' tables, section "Program" (Language\Program.<code>.txt).
Module modLanguage
    Public Property Language() As Byte
        Get
            Return LorvoNia.modLanguage.Language
        End Get
        Set(ByVal value As Byte)
            LorvoNia.modLanguage.Language = value
        End Set
    End Property

    Public Function LMsg(ByVal n As Integer) As String
        Return LorvoNia.modLanguage.SectionMsg("Program", "LMsg." & n)
    End Function
End Module
