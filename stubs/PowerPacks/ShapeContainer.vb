' Stand-in for Microsoft.VisualBasic.PowerPacks: the ShapeContainer control and its ShapeCollection.
' The container paints its shapes (the first in Shapes on top) and hands the mouse to the shape
' under it, with the shape as sender.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly mShapes As ShapeCollection
        Private mHover As Shape      ' the shape the mouse is over
        Private mPressed As Shape    ' the shape that took the mouse down, which keeps the mouse until it is up

        Public Sub New()
            mShapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return mShapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' The last shape is at the back, so it is drawn first.
            For i As Integer = mShapes.Count - 1 To 0 Step -1
                If mShapes(i).Visible Then mShapes(i).Paint(e.Graphics)
            Next
        End Sub

        ''' <summary>The topmost visible and enabled shape at a point, or Nothing.</summary>
        Private Function ShapeAt(pt As Point) As Shape
            For i As Integer = 0 To mShapes.Count - 1
                Dim s As Shape = mShapes(i)
                If s.Visible AndAlso s.Enabled AndAlso s.HitTest(pt) Then Return s
            Next
            Return Nothing
        End Function

        Private Sub SetHover(s As Shape)
            If s Is mHover Then Return
            Dim old As Shape = mHover
            mHover = s
            If old IsNot Nothing Then old.RaiseMouseLeave(EventArgs.Empty)
            MyBase.Cursor = If(s Is Nothing OrElse s.Cursor Is Nothing, Cursors.Default, s.Cursor)
            If s IsNot Nothing Then s.RaiseMouseEnter(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If mPressed IsNot Nothing Then
                mPressed.RaiseMouseMove(e)
                Return
            End If
            SetHover(ShapeAt(e.Location))
            If mHover IsNot Nothing Then mHover.RaiseMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If mPressed Is Nothing Then SetHover(Nothing)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim s As Shape = ShapeAt(e.Location)
            SetHover(s)
            mPressed = s
            If s IsNot Nothing Then s.RaiseMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim s As Shape = mPressed
            mPressed = Nothing
            If s IsNot Nothing AndAlso s.Parent Is Me Then s.RaiseMouseUp(e)
            SetHover(ShapeAt(e.Location))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s As Shape = ShapeAt(e.Location)
            If s IsNot Nothing Then s.RaiseDoubleClick(e)
        End Sub

        Friend Sub ShapeRemoved(s As Shape)
            If s Is mHover Then mHover = Nothing
            If s Is mPressed Then mPressed = Nothing
        End Sub
    End Class

    ''' <summary>The shapes of a container; index 0 is the front.</summary>
    Public Class ShapeCollection
        Implements IEnumerable

        Private ReadOnly mOwner As ShapeContainer
        Private ReadOnly mList As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Shape
            Get
                Return mList(index)
            End Get
        End Property

        Public Sub Add(value As Shape)
            If value.Parent Is mOwner Then Return
            If value.Parent IsNot Nothing Then value.Parent.Shapes.Remove(value)
            mList.Add(value)
            value.SetParent(mOwner)
            mOwner.Invalidate()
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Public Sub Remove(value As Shape)
            If mList.Remove(value) Then
                value.SetParent(Nothing)
                mOwner.ShapeRemoved(value)
                mOwner.Invalidate()
            End If
        End Sub

        Public Function Contains(value As Shape) As Boolean
            Return mList.Contains(value)
        End Function

        Public Function IndexOf(value As Shape) As Integer
            Return mList.IndexOf(value)
        End Function

        ''' <summary>Moves a shape to the front (index 0) or the back (the end).</summary>
        Friend Sub Move(value As Shape, toFront As Boolean)
            If Not mList.Remove(value) Then Return
            If toFront Then mList.Insert(0, value) Else mList.Add(value)
            mOwner.Invalidate()
        End Sub

        ' A copy, so that a loop may move or remove shapes as it goes.
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function
    End Class

End Namespace
