Imports System.Globalization

''' <summary>
''' Helpers shared by every part: string cuts that never throw, number parsing, module names,
''' key filters for the text boxes, waits and form display.
''' </summary>
Public Module modCommon

    ' Module type code and name. A code may have more than one name: the first one listed is the
    ' name GetModuleNameFromID gives, every one is found by GetModuleIDFromName. Group files store
    ' the names, so a name must lead back to its code.
    Private ReadOnly ModuleNames(,) As Object = { _
        {16, "DFDIN16"}, {48, "DFAIN16"}, {32, "DFDOUT16"}, {64, "DFAOUT16"}, _
        {65, "DF4I"}, {97, "DF16I"}, {69, "DF4I/V"}, {21, "DFIR"}, {161, "DFWRX"}, _
        {133, "DF8IL"}, {145, "DF8I"}, {149, "DFBR88"}, {129, "ARCS-D"}, {24, "DFTA"}, _
        {56, "DFIGLASS/T"}, {40, "DFTE"}, {136, "DFAI"}, {248, "DFLUX"}, {25, "DFLS"}, {41, "DFLS"}, _
        {85, "DFGSM"}, {165, "DFGSM3"}, {34, "DF2R"}, {66, "DF4R"}, {82, "DF4RP"}, {130, "DF4RP/I"}, _
        {117, "DF4IL"}, {68, "DFTP/I"}, {36, "DFTP"}, {52, "DFTR"}, {19, "DFDM"}, {35, "DFDT"}, _
        {51, "DFDI"}, {67, "DFDI2"}, {83, "DFDI2B"}, {99, "DFDIM"}, {227, "DF4DV"}, {211, "DF4DV"}, _
        {243, "DFDV"}, {131, "DFART"}, {127, "DFCP"}, {159, "DFCT"}, {153, "DFCT"}, {89, "DFTZ"}, _
        {105, "DFTZ"}, {63, "DFCL"}, {232, "DFRHT"}, {191, "DFMETEO"}, {147, "DFDMX"}, {113, "DFCK3"}, _
        {185, "DFCC2"}, {185, "DFCC2/I"}, {73, "DFCC2/O"}, {163, "DFDALI"}, {179, "DFDALI64"}, _
        {121, "DFANA"}, {121, "DFANA/I"}, {137, "DFANA/O"}, {217, "DFIGLASS"}, {106, "DFIGLASS/CT"}, _
        {122, "DFIGLASS/CT"}, {57, "DFCAP6"}, {57, "DFSUN"}, {10, "DF8RIT"}, {26, "DF8RITS"}, {42, "DF8RITT"}, _
        {58, "DF8RITA"}, {181, "DF8IT"}, {197, "DF8ITT"}, {213, "DF8ITA"}, {74, "DF4RI"}, {90, "DF4RIS"}, {195, "DFDALI64I"}, _
        {15, "DFCK"}, {95, "DFCC"}, {152, "DFAM2"}, {138, "DFMB-C"}, {229, "DFANA-M"}, {245, "DFANA-M/I"}, {143, "DFPRO"}}

#Region " Strings "
    ''' <summary>Mid that gives "" instead of an error for a start below 1, a length of 0 or
    ''' less, a start past the end or Nothing.</summary>
    Public Function MidStr(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
        If s Is Nothing OrElse start < 1 OrElse length <= 0 OrElse start > s.Length Then Return ""
        Return Mid(s, start, length)
    End Function

    Public Function LeftStr(ByVal s As String, ByVal length As Integer) As String
        If s Is Nothing OrElse length <= 0 Then Return ""
        Return Left(s, length)
    End Function

    Public Function RightStr(ByVal s As String, ByVal length As Integer) As String
        If s Is Nothing OrElse length <= 0 Then Return ""
        Return Right(s, length)
    End Function

    ''' <summary>The number at the start of s (spaces skipped, sign, digits, "." decimals); 0 when
    ''' there is none. Stops at the first other character and never throws.</summary>
    Public Function Val_(ByVal s As String) As Double
        Dim i As Integer = 0
        Dim t As String = ""
        If s Is Nothing Then Return 0
        s = s.TrimStart()
        If i < s.Length AndAlso (s(i) = "-"c OrElse s(i) = "+"c) Then t &= s(i) : i += 1
        Do While i < s.Length AndAlso Char.IsDigit(s(i))
            t &= s(i) : i += 1
        Loop
        If i < s.Length AndAlso s(i) = "."c Then
            t &= s(i) : i += 1
            Do While i < s.Length AndAlso Char.IsDigit(s(i))
                t &= s(i) : i += 1
            Loop
        End If
        Dim d As Double
        If Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return 0
    End Function

    Public Function ReplaceTabs(ByVal s As String) As String
        Return Replace(s, vbTab, " ")
    End Function

    ''' <summary>Value of a number typed with "." or "," as decimal separator.</summary>
    Public Function CPoint(ByVal s As String) As Double
        Return Val_(Replace(s, ",", "."))
    End Function

    ''' <summary>A number written with "." as decimal separator, whatever the culture.</summary>
    Public Function FormatPoint(ByVal d As Double) As String
        Return d.ToString(CultureInfo.InvariantCulture)
    End Function
#End Region

#Region " Modules "
    Public Function GetModuleNameFromID(ByVal ID As Integer) As String
        For i As Integer = 0 To ModuleNames.GetUpperBound(0)
            If ModuleNames(i, 0) = ID Then Return ModuleNames(i, 1)
        Next
        Return ""
    End Function

    Public Function GetModuleIDFromName(ByVal Name As String) As Byte
        For i As Integer = 0 To ModuleNames.GetUpperBound(0)
            If ModuleNames(i, 1) = UCase(Trim(Name)) Then Return ModuleNames(i, 0)
        Next
        Return 0
    End Function

    ''' <summary>Address, caption and version of a module, as shown while it is read.</summary>
    Public Function GetModuleInfoFromID(ByVal Address As Byte, ByVal Code As Byte, ByVal Version As Byte) As String
        Return Format(Address, "") & " - " & modDecompiler.id(Code, Version)
    End Function
#End Region

#Region " Key filters "
    ' Each filter gets the key's character code and returns True when the key may reach the box
    ' (Backspace always may). The point filters also get the text and the caret position.
    Public Const vbKeyReturn As Integer = 13
    Public Const vbKeyEscape As Integer = 27

    Public Function InputDigit(ByVal KeyAscii As Integer) As Boolean
        Return (KeyAscii >= Asc("0") And KeyAscii <= Asc("9")) Or KeyAscii = 8
    End Function

    Public Function InputHexDigit(ByVal KeyAscii As Integer) As Boolean
        Return InputDigit(KeyAscii) Or InStr("ABCDEFabcdef", ChrW(KeyAscii)) > 0
    End Function

    Public Function InputDecimal(ByVal KeyAscii As Integer) As Boolean
        Return InputDigit(KeyAscii) Or KeyAscii = Asc(".") Or KeyAscii = Asc(",")
    End Function

    ''' <summary>Address.point, e.g. "12.3": digits and one ".".</summary>
    Public Function InputAddressPoint(ByVal KeyAscii As Integer, ByVal Text As String, ByVal Pos As Integer) As Boolean
        If InputDigit(KeyAscii) Then Return True
        Return KeyAscii = Asc(".") And InStr(Text, ".") = 0 And Pos > 0
    End Function

    ' A field point: a letter from Letters first, then address.point.
    Private Function InputFieldPoint(ByVal Letters As String, ByVal KeyAscii As Integer, ByVal Text As String, ByVal Pos As Integer) As Boolean
        If KeyAscii = 8 Then Return True
        If Pos = 0 Then Return InStr(Letters, UCase(ChrW(KeyAscii))) > 0
        Return InputAddressPoint(KeyAscii, MidStr(Text, 2, Len(Text)), Pos - 1)
    End Function

    ''' <summary>An input or virtual point: "I12.3" or "V5.1".</summary>
    Public Function InputIVFieldPoint(ByVal KeyAscii As Integer, ByVal Text As String, ByVal Pos As Integer) As Boolean
        Return InputFieldPoint("IV", KeyAscii, Text, Pos)
    End Function

    ''' <summary>An output or virtual point: "O12.3" or "V5.1".</summary>
    Public Function InputOVFieldPoint(ByVal KeyAscii As Integer, ByVal Text As String, ByVal Pos As Integer) As Boolean
        Return InputFieldPoint("OV", KeyAscii, Text, Pos)
    End Function

    ''' <summary>An input or virtual point that may be negated: "I12.3" or "!V5.1".</summary>
    Public Function InputNotIVFieldPoint(ByVal KeyAscii As Integer, ByVal Text As String, ByVal Pos As Integer) As Boolean
        If KeyAscii = Asc("!") Then Return Pos = 0
        If LeftStr(Text, 1) = "!" And Pos > 0 Then Return InputFieldPoint("IV", KeyAscii, MidStr(Text, 2, Len(Text)), Pos - 1)
        Return InputFieldPoint("IV", KeyAscii, Text, Pos)
    End Function

    Public Sub HighLight(ByVal t As TextBox)
        t.SelectionStart = 0
        t.SelectionLength = Len(t.Text)
    End Sub
#End Region

#Region " Time "
    Public Function TickCount() As Integer
        Return Environment.TickCount
    End Function

    ''' <summary>Waits ms milliseconds, keeping the forms alive.</summary>
    Public Sub WaitFor(ByVal ms As Integer)
        Dim t As Integer = Environment.TickCount
        Do While Environment.TickCount - t < ms
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub
#End Region

#Region " Forms "
    ''' <summary>Sets the texts of the section's table on the form, then shows it (modeless).</summary>
    Public Sub ShowForm(ByVal frm As Form, ByVal section As String)
        If section <> "" Then SetLanguage(section, frm, Nothing, Nothing, Nothing, Nothing, Nothing)
        If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
        frm.Show()
        frm.BringToFront()
    End Sub

    ''' <summary>Sets the texts of the section's table on the form, then shows it modally.</summary>
    Public Function ShowDialogForm(ByVal frm As Form, ByVal section As String) As DialogResult
        If section <> "" Then SetLanguage(section, frm, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' Mono enables the forms ShowDialog disabled only when the form really closes, so a form that
        ' hides itself on closing would leave them disabled: they are enabled again as it hides,
        ' before ShowDialog hands the focus back to its owner.
        Dim enabled As New List(Of Form)
        For Each f As Form In Application.OpenForms
            If f.Enabled Then enabled.Add(f)
        Next
        Dim hidden As EventHandler = Sub()
                                         If Not frm.Visible Then enabled.ForEach(Sub(f) f.Enabled = True)
                                     End Sub
        AddHandler frm.VisibleChanged, hidden
        ShowDialogForm = frm.ShowDialog()
        RemoveHandler frm.VisibleChanged, hidden
    End Function
#End Region

End Module
