Imports System.Runtime.InteropServices

Module modEditor
    Public Function FindNext(ByRef rtb As RichTextBox, ByVal text As String, ByVal matchCase As Boolean) As Integer
        Dim r As Integer

        ' An empty search returns -1 and leaves the selection as it is.
        If text = "" Then Return -1
        r = rtb.SelectionStart
        If r > rtb.TextLength Then r = 0
        If matchCase = True Then
            r = rtb.Find(text, r, RichTextBoxFinds.MatchCase)
            ' No match from the caret, so wrap and search again from the start. A negative result
            ' means no match anywhere, and the selection is kept.
            If r < 0 Then
                r = 0
                r = rtb.Find(text, r, RichTextBoxFinds.MatchCase)
            End If
        Else
            r = rtb.Find(text, r, RichTextBoxFinds.None)
            If r < 0 Then
                r = 0
                r = rtb.Find(text, r, RichTextBoxFinds.None)
            End If
        End If
        If r >= 0 Then
            rtb.SelectionStart = r
            rtb.SelectionLength = Len(text)
        End If
        Return r
    End Function

    ' The Editor's own undo list: Mono's RichTextBox undo loses text for any change that is not at
    ' the end of the text. Each entry is a text and caret that PutColored met or left in the editor.
    Private UndoList As New List(Of Tuple(Of String, Integer))
    Private UndoIndex As Integer = -1

    ''' <summary>
    ''' Keeps the editor's text and caret after the current entry, unless it is that entry's text.
    ''' NewList starts the list again (New, Open, a read-back program).
    ''' </summary>
    Public Sub KeepUndo(ByVal rtb As RichTextBox, Optional ByVal NewList As Boolean = False)
        ' Mono builds the Text string anew on each read; it runs at every recolouring, so once.
        Dim sText As String = rtb.Text

        If NewList Then UndoList.Clear() : UndoIndex = -1
        If UndoIndex >= 0 AndAlso UndoList(UndoIndex).Item1 = sText Then Return
        UndoIndex += 1
        UndoList.RemoveRange(UndoIndex, UndoList.Count - UndoIndex)
        UndoList.Add(Tuple.Create(sText, rtb.SelectionStart))
    End Sub

    Public Sub Undo(ByRef rtb As RichTextBox)
        ' Typing not yet kept is kept first, so that Redo can give it back.
        KeepUndo(rtb)
        If UndoIndex <= 0 Then Return
        UndoIndex -= 1
        PutUndo(rtb)
    End Sub

    Public Sub Redo(ByRef rtb As RichTextBox)
        KeepUndo(rtb)
        If UndoIndex + 1 >= UndoList.Count Then Return
        UndoIndex += 1
        PutUndo(rtb)
    End Sub

    ''' <summary>
    ''' Puts the current entry's text back, coloured as loading a file colours it, and its caret.
    ''' </summary>
    Private Sub PutUndo(ByVal rtb As RichTextBox)
        frmIDE.rtbColor.Text = UndoList(UndoIndex).Item1
        Colorize(frmIDE.rtbColor)
        PutColored(rtb, frmIDE.rtbColor, True)
        rtb.Select(UndoList(UndoIndex).Item2, 0)
    End Sub

    Public Function GetEquationFromEdit(ByRef rtb As RichTextBox) As String
        Dim sout As String
        Dim index As Integer
        Dim lineEnd As Integer
        Dim StartFind As Integer
        Dim doit As Boolean

        If rtb.TextLength = 0 Then Return ""
        sout = ""
        index = rtb.GetFirstCharIndexOfCurrentLine
        StartFind = index
        index = rtb.GetFirstCharIndexFromLine(rtb.GetLineFromCharIndex(index - 1))
        If index = 0 Then index = 1
        lineEnd = (InStr(index + 1, rtb.Text, vbLf) - 1)
        sout = MidStr(rtb.Text, index, lineEnd - index + 1)
        ' Walk back while the line holds a backslash or is empty. StartFind ends on the first line
        ' of the statement.
        Do While ((InStr(sout, "\") <> 0 Or sout = ""))
            StartFind = index
            index = rtb.GetFirstCharIndexFromLine(rtb.GetLineFromCharIndex(index - 1))
            If index = 0 Then index = 1
            lineEnd = (InStr(index + 1, rtb.Text, vbLf) - 1)
            sout = MidStr(rtb.Text, index, lineEnd - index + 1)
        Loop
        index = rtb.GetFirstCharIndexOfCurrentLine
        If index = 0 Then index = 1
        lineEnd = (InStr(index + 1, rtb.Text, vbLf) - 1)
        ' Extend forward over backslash or empty lines, so lineEnd ends at the line break that
        ' closes the statement.
        Do
            sout = MidStr(rtb.Text, index, lineEnd - index + 1)
            If ((InStr(sout, "\") <> 0 Or sout = "")) Then
                index = lineEnd + 1
                lineEnd = (InStr(lineEnd + 2, rtb.Text, vbLf) - 1)
            Else
                Exit Do
            End If
            doit = True
        Loop Until doit = False
        rtb.SelectionStart = StartFind
        rtb.SelectionLength = lineEnd - StartFind
        If StartFind = 0 Then StartFind = 1
        Return MidStr(rtb.Text, StartFind, lineEnd - StartFind + 1)
    End Function
End Module
