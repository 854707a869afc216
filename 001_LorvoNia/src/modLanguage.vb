Imports System.IO
Imports System.Text

' Message and control texts, one table per section and language.
' Table format: a plain UTF-8 text file Language\<Section>.<code>.txt beside the running program
' (code = ita, eng, chi, fra, ger, spa, in the order of Language 0..5). One entry a line,
' key=text, split at the first "="; "\n" in a text is a line break. Blank lines and lines that
' start with ";" are skipped. Keys: LMsg.<n>, Errors.<n>, Warnings.<n>, and <FormName>.<ControlName>
' for a control or menu item text (<FormName>.Text for the form's caption,
' <FormName>.<ControlName>.ToolTip for a tool tip). A key missing from a language's table is
' taken from the English table; a control no table names keeps its designer text.

Public Module modLanguage

    ''' <summary>0 = Italian, 1 = English, 2 = Chinese, 3 = French, 4 = German, 5 = Spanish.</summary>
    Public Language As Byte = 1

    Private ReadOnly Codes() As String = {"ita", "eng", "chi", "fra", "ger", "spa"}
    Private ReadOnly Tables As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

    Public Function LMsg(ByVal n As Integer) As String
        Return SectionMsg("LorvoNia", "LMsg." & n)
    End Function

    Public Function Errors(ByVal n As Integer) As String
        Return SectionMsg("LorvoNia", "Errors." & n)
    End Function

    Public Function Warnings(ByVal n As Integer) As String
        Return SectionMsg("LorvoNia", "Warnings." & n)
    End Function

    Private Function LanguageCode() As String
        If Language < Codes.Length Then Return Codes(Language)
        Return "eng"
    End Function

    ' The table of a section in a language, read once from its file (empty when there is none).
    Private Function Table(ByVal section As String, ByVal code As String) As Dictionary(Of String, String)
        Dim t As Dictionary(Of String, String) = Nothing
        If Tables.TryGetValue(section & "." & code, t) Then Return t
        t = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim f As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Language", section & "." & code & ".txt")
        If File.Exists(f) Then
            For Each l As String In File.ReadAllLines(f, Encoding.UTF8)
                Dim i As Integer = InStr(l, "=")
                If i > 1 And Not l.StartsWith(";") Then t(Trim(LeftStr(l, i - 1))) = Replace(MidStr(l, i + 1, Len(l)), "\n", vbCrLf)
            Next
        End If
        Tables(section & "." & code) = t
        Return t
    End Function

    ''' <summary>The text for a key in a section's table, in the current language or else in
    ''' English; "" when neither has it.</summary>
    Public Function SectionMsg(ByVal section As String, ByVal key As String) As String
        Dim s As String = Nothing
        If Table(section, LanguageCode()).TryGetValue(key, s) Then Return s
        If Table(section, "eng").TryGetValue(key, s) Then Return s
        Return ""
    End Function

    ''' <summary>Reloads the section's table in the current language and sets the texts it names
    ''' on the form, its controls, menus, strips and tool tips (any of them may be Nothing).</summary>
    Public Sub SetLanguage(ByVal section As String, ByVal frm As Form, ByVal mnu As MenuStrip, ByVal tsb As ToolStrip, _
                           ByVal cms As ContextMenuStrip, ByVal ssb As StatusStrip, ByVal ttp As ToolTip)
        Tables.Remove(section & "." & LanguageCode())
        Dim p As String = ""
        If frm IsNot Nothing Then
            p = frm.Name
            SetText(section, p & ".Text", frm)
            SetControls(section, p, frm.Controls, ttp)
        End If
        For Each s As ToolStrip In New ToolStrip() {mnu, tsb, cms, ssb}
            If s IsNot Nothing Then
                Dim q As String = p
                If q = "" AndAlso s.FindForm() IsNot Nothing Then q = s.FindForm().Name
                SetItems(section, q, s.Items)
            End If
        Next
    End Sub

    Private Sub SetText(ByVal section As String, ByVal key As String, ByVal c As Object)
        Dim s As String = SectionMsg(section, key)
        If s <> "" Then c.Text = s
    End Sub

    Private Sub SetControls(ByVal section As String, ByVal p As String, ByVal cc As Control.ControlCollection, ByVal ttp As ToolTip)
        For Each c As Control In cc
            If c.Name <> "" Then
                SetText(section, p & "." & c.Name, c)
                If ttp IsNot Nothing AndAlso SectionMsg(section, p & "." & c.Name & ".ToolTip") <> "" Then
                    ttp.SetToolTip(c, SectionMsg(section, p & "." & c.Name & ".ToolTip"))
                End If
            End If
            If TypeOf c Is ToolStrip Then SetItems(section, p, CType(c, ToolStrip).Items)
            SetControls(section, p, c.Controls, ttp)
        Next
    End Sub

    Private Sub SetItems(ByVal section As String, ByVal p As String, ByVal items As ToolStripItemCollection)
        For Each i As ToolStripItem In items
            If i.Name <> "" Then
                SetText(section, p & "." & i.Name, i)
                Dim s As String = SectionMsg(section, p & "." & i.Name & ".ToolTip")
                If s <> "" Then i.ToolTipText = s
            End If
            If TypeOf i Is ToolStripDropDownItem Then SetItems(section, p, CType(i, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

End Module
