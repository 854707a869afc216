' Stand-in for the AutocompleteMenu control (AutocompleteMenuNS.AutocompleteMenu): a component that,
' once attached to a text box, shows the items that start with the word being typed in a small
' drop-down list, and inserts the one chosen (Enter, Tab or a click), raising Selected.
Imports System.ComponentModel

Namespace AutocompleteMenuNS

    Public Class AutocompleteMenu
        Inherits Component

        ' Which menu each text box is attached to.
        Private Shared ReadOnly Attached As New Dictionary(Of Control, AutocompleteMenu)

        Private mItems As String() = New String() {}
        Private mList As ListBox
        Private mTarget As TextBoxBase
        Private mStart As Integer    ' where the word being completed starts
        Private mInserting As Boolean

        ' The fewest letters typed before the list shows.
        Private Const MinFragmentLength As Integer = 2

        Public Event Selected As EventHandler

        Public Sub SetAutocompleteItems(items As IEnumerable(Of String))
            mItems = If(items Is Nothing, New String() {}, items.ToArray())
        End Sub

        ''' <summary>Attaches menu to control, or detaches the control's menu when menu is Nothing.</summary>
        Public Sub SetAutocompleteMenu(control As Control, menu As AutocompleteMenu)
            Dim tb As TextBoxBase = TryCast(control, TextBoxBase)
            If tb Is Nothing Then Return
            Dim old As AutocompleteMenu = Nothing
            If Attached.TryGetValue(tb, old) Then
                If old Is menu Then Return
                old.Detach(tb)
            End If
            If menu IsNot Nothing Then menu.Attach(tb)
        End Sub

        Private Sub Attach(tb As TextBoxBase)
            Attached(tb) = Me
            AddHandler tb.KeyDown, AddressOf Target_KeyDown
            AddHandler tb.KeyUp, AddressOf Target_KeyUp
            AddHandler tb.MouseDown, AddressOf Target_Hide
            AddHandler tb.Leave, AddressOf Target_Leave
        End Sub

        Private Sub Detach(tb As TextBoxBase)
            Attached.Remove(tb)
            RemoveHandler tb.KeyDown, AddressOf Target_KeyDown
            RemoveHandler tb.KeyUp, AddressOf Target_KeyUp
            RemoveHandler tb.MouseDown, AddressOf Target_Hide
            RemoveHandler tb.Leave, AddressOf Target_Leave
            HideList()
        End Sub

        Private Shared Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "-"c OrElse c = "#"c
        End Function

        Private ReadOnly Property Visible As Boolean
            Get
                Return mList IsNot Nothing AndAlso mList.Visible
            End Get
        End Property

        Private Sub Target_KeyDown(sender As Object, e As KeyEventArgs)
            If Not Visible Then Return
            Select Case e.KeyCode
                Case Keys.Down
                    If mList.SelectedIndex < mList.Items.Count - 1 Then mList.SelectedIndex += 1
                Case Keys.Up
                    If mList.SelectedIndex > 0 Then mList.SelectedIndex -= 1
                Case Keys.Return, Keys.Tab
                    InsertSelected()
                Case Keys.Escape
                    HideList()
                Case Else
                    Return
            End Select
            e.Handled = True
            e.SuppressKeyPress = True
        End Sub

        Private Sub Target_KeyUp(sender As Object, e As KeyEventArgs)
            If mInserting Then Return
            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Return, Keys.Tab, Keys.Escape, Keys.ShiftKey, Keys.ControlKey, Keys.Menu
                Case Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    HideList()
                Case Else
                    UpdateList(DirectCast(sender, TextBoxBase))
            End Select
        End Sub

        Private Sub Target_Hide(sender As Object, e As EventArgs)
            HideList()
        End Sub

        ' A click on the list takes the focus first, so the list is hidden only once the focus has
        ' gone elsewhere.
        Private Sub Target_Leave(sender As Object, e As EventArgs)
            If Not Visible Then Return
            mList.BeginInvoke(New MethodInvoker(Sub()
                                                    If Not mList.Focused AndAlso (mTarget Is Nothing OrElse Not mTarget.Focused) Then HideList()
                                                End Sub))
        End Sub

        ''' <summary>Shows the items that start with the word before the caret, or hides the list.</summary>
        Friend Sub UpdateList(tb As TextBoxBase)
            Dim text As String = tb.Text
            Dim caret As Integer = Math.Min(tb.SelectionStart, text.Length)
            Dim start As Integer = caret
            While start > 0 AndAlso IsWordChar(text(start - 1))
                start -= 1
            End While
            Dim fragment As String = text.Substring(start, caret - start)
            Dim matches As New List(Of String)
            ' The threshold is a fixed constant in this stub, whereas the AutocompleteMenu library
            ' exposes it as the settable MinFragmentLength property, which defaults to 2.
            If fragment.Length >= MinFragmentLength Then
                For Each s As String In mItems
                    If s IsNot Nothing AndAlso s.Length > fragment.Length AndAlso
                       s.StartsWith(fragment, StringComparison.OrdinalIgnoreCase) AndAlso Not matches.Contains(s) Then matches.Add(s)
                Next
            End If
            Dim host As Form = tb.FindForm()
            If matches.Count = 0 OrElse host Is Nothing Then
                HideList()
                Return
            End If
            mTarget = tb
            mStart = start
            If mList Is Nothing OrElse mList.IsDisposed Then
                mList = New ListBox With {.IntegralHeight = True, .TabStop = False}
                AddHandler mList.MouseClick, Sub(o As Object, me2 As MouseEventArgs)
                                                 Dim i As Integer = mList.IndexFromPoint(me2.Location)
                                                 If i >= 0 Then mList.SelectedIndex = i : InsertSelected()
                                             End Sub
                AddHandler mList.LostFocus, Sub() If mTarget Is Nothing OrElse Not mTarget.Focused Then HideList()
            End If
            If mList.Parent IsNot host Then host.Controls.Add(mList)
            mList.Font = tb.Font
            mList.Items.Clear()
            mList.Items.AddRange(matches.ToArray())
            mList.SelectedIndex = 0
            mList.Height = mList.ItemHeight * Math.Min(matches.Count, 8) + 4
            mList.Width = 160
            ' Just below the word, in the form's coordinates.
            Dim pt As Point = tb.GetPositionFromCharIndex(start)
            pt.Y += tb.Font.Height + 2
            mList.Location = host.PointToClient(tb.PointToScreen(pt))
            mList.Visible = True
            mList.BringToFront()
        End Sub

        Private Sub HideList()
            If mList IsNot Nothing AndAlso Not mList.IsDisposed Then mList.Visible = False
        End Sub

        ''' <summary>Replaces the word being typed with the chosen item and raises Selected.</summary>
        Friend Sub InsertSelected()
            If Not Visible OrElse mList.SelectedItem Is Nothing OrElse mTarget Is Nothing Then Return
            Dim item As String = CStr(mList.SelectedItem)
            Dim tb As TextBoxBase = mTarget
            HideList()
            mInserting = True
            Try
                tb.Focus()
                tb.Select(mStart, WordEnd(tb.Text, mStart) - mStart)
                tb.SelectedText = item
            Finally
                mInserting = False
            End Try
            RaiseEvent Selected(Me, EventArgs.Empty)
        End Sub

        Private Shared Function WordEnd(text As String, start As Integer) As Integer
            Dim i As Integer = start
            While i < text.Length AndAlso IsWordChar(text(i))
                i += 1
            End While
            Return i
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each tb As Control In Attached.Where(Function(p) p.Value Is Me).Select(Function(p) p.Key).ToList()
                    Detach(DirectCast(tb, TextBoxBase))
                Next
                If mList IsNot Nothing Then mList.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
