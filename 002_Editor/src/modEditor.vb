Imports System.Runtime.InteropServices

Module modEditor
    Public Function FindNext(ByRef rtb As RichTextBox, ByVal text As String, ByVal match As Boolean) As Integer
        Dim r As Integer
        Dim i As RichTextBox

        ' An empty search returns -1 and leaves the selection as it is.
        If text = "" Then Return -1
        i = rtb
        r = i.SelectionStart
        If r > i.TextLength Then r = 0
        If match = True Then
            r = i.Find(text, r, RichTextBoxFinds.MatchCase)
            ' No match from the caret, so wrap and search again from the start. A negative result
            ' means no match anywhere, and the selection is kept.
            If r < 0 Then
                r = 0
                r = i.Find(text, r, RichTextBoxFinds.MatchCase)
            End If
        Else
            r = i.Find(text, r, RichTextBoxFinds.None)
            If r < 0 Then
                r = 0
                r = i.Find(text, r, RichTextBoxFinds.None)
            End If
        End If
        If r >= 0 Then
            i.SelectionStart = r
            i.SelectionLength = Len(text)
        End If
        Return r
    End Function

    Public Sub Undo(ByRef rtb As RichTextBox)
        Dim r As Integer
        Dim h As New HandleRef(rtb, rtb.Handle)

        r = Math.Max(0, Array.IndexOf(New String() {"Unknown", "Typing", "Delete", "DragDrop", "Cut", "Paste"}, rtb.UndoActionName))
        Select Case r
            Case 0
                ' Result 0 means undo step by step until CanUndo turns True or nothing
                ' is left, then once more, so a group of edits goes back together. Any result
                ' other than 0 to 5 does nothing.
                Do While r = 0 And rtb.CanUndo
                    rtb.Undo()
                    r = CInt(rtb.CanUndo)
                Loop
                If rtb.CanUndo = True Then rtb.Undo()
            Case 1, 2, 3, 4, 5
                rtb.Undo()
        End Select
        ' Mono's RichTextBox does not repaint after Undo.
        rtb.Invalidate()
    End Sub

    Public Sub Redo(ByRef rtb As RichTextBox)
        Dim r As Integer
        Dim h As New HandleRef(rtb, rtb.Handle)

        r = Math.Max(0, Array.IndexOf(New String() {"Unknown", "Typing", "Delete", "DragDrop", "Cut", "Paste"}, rtb.RedoActionName))
        Select Case r
            Case 0
                ' Mirrors Undo: result 0 redoes repeatedly as one group, 1 to 5 redo once.
                Do While r = 0 And rtb.CanRedo
                    rtb.Redo()
                    r = CInt(rtb.CanRedo)
                Loop
                If rtb.CanRedo = True Then rtb.Redo()
            Case 1, 2, 3, 4, 5
                rtb.Redo()
        End Select
        ' Mono's RichTextBox does not repaint after Redo.
        rtb.Invalidate()
    End Sub

    Public Function GetEquationFromEdit(ByRef rtb As RichTextBox) As String
        Dim sout As String
        Dim index As Integer
        Dim startin As Integer
        Dim StartFind As Integer
        Dim doit As Boolean
        Dim i As RichTextBox

        i = rtb
        If i.TextLength = 0 Then Return ""
        sout = ""
        index = i.GetFirstCharIndexOfCurrentLine
        StartFind = index
        index = i.GetFirstCharIndexFromLine(i.GetLineFromCharIndex(index - 1))
        If index = 0 Then index = 1
        startin = (InStr(index + 1, i.Text, vbLf) - 1)
        sout = MidStr(rtb.Text, index, startin - index + 1)
        ' Walk back while the line holds a backslash or is empty. StartFind ends on the first line
        ' of the statement.
        Do While ((InStr(sout, "\") <> 0 Or sout = ""))
            StartFind = index
            index = i.GetFirstCharIndexFromLine(i.GetLineFromCharIndex(index - 1))
            If index = 0 Then index = 1
            startin = (InStr(index + 1, i.Text, vbLf) - 1)
            sout = MidStr(rtb.Text, index, startin - index + 1)
        Loop
        index = i.GetFirstCharIndexOfCurrentLine
        If index = 0 Then index = 1
        startin = (InStr(index + 1, i.Text, vbLf) - 1)
        ' Extend forward over backslash or empty lines, so startin ends at the line break that
        ' closes the statement.
        Do
            sout = MidStr(rtb.Text, index, startin - index + 1)
            If ((InStr(sout, "\") <> 0 Or sout = "")) Then
                index = startin + 1
                startin = (InStr(startin + 2, i.Text, vbLf) - 1)
            Else
                Exit Do
            End If
            doit = True
        Loop Until doit = False
        i.SelectionStart = StartFind
        i.SelectionLength = startin - StartFind
        If StartFind = 0 Then StartFind = 1
        Return MidStr(rtb.Text, StartFind, startin - StartFind + 1)
    End Function
End Module
