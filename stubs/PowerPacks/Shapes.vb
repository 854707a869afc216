' Stand-in for Microsoft.VisualBasic.PowerPacks: the line and shape components (Shape, SimpleShape,
' RectangleShape, OvalShape, LineShape) and their enums, with the members the suite uses. A shape
' is drawn and hit-tested by the ShapeContainer that holds it (ShapeContainer.vb).
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Each shape keeps its settings in fields whose setters ask the ShapeContainer holding it to
    ''' repaint, while Parent, BringToFront, SendToBack and Dispose all act through that container's
    ''' Shapes collection. SimpleShape builds its outline from GetPath, a possibly rounded rectangle
    ''' or an ellipse within its bounds. It paints the back colour, then the fill, then the border
    ''' along that outline, and hit-tests against the same outline. LineShape draws and hit-tests
    ''' one segment. A hollow shape or a line counts as hit within a band two pixels wider, on each
    ''' side, than half its border width, so thin outlines can still be clicked.
    ''' </summary>
    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public Enum FillStyle
        Transparent = 0
        Solid = 1
        Percent75 = 2
    End Enum

    Public Enum FillGradientStyle
        None = 0
        Horizontal = 1
        Vertical = 2
        ForwardDiagonal = 3
        BackwardDiagonal = 4
        Central = 5
    End Enum

    ''' <summary>A shape: the members every shape has, as a control's.</summary>
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private mParent As ShapeContainer
        Private mVisible As Boolean = True
        Private mBorderColor As Color = SystemColors.WindowText
        Private mBorderWidth As Integer = 1
        Private mBorderStyle As DashStyle = DashStyle.Solid

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property Enabled As Boolean = True
        Public Property Cursor As Cursor = Cursors.Default

        Public Event MouseEnter As EventHandler
        Public Event MouseLeave As EventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event DoubleClick As EventHandler

        ''' <summary>Setting the parent moves the shape into that container's Shapes.</summary>
        Public Property Parent As ShapeContainer
            Get
                Return mParent
            End Get
            Set(value As ShapeContainer)
                If value Is mParent Then Return
                If mParent IsNot Nothing Then mParent.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

        Friend Sub SetParent(value As ShapeContainer)
            mParent = value
        End Sub

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value : Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value : Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return mBorderWidth
            End Get
            Set(value As Integer)
                mBorderWidth = value : Invalidate()
            End Set
        End Property

        Public Property BorderStyle As DashStyle
            Get
                Return mBorderStyle
            End Get
            Set(value As DashStyle)
                mBorderStyle = value : Invalidate()
            End Set
        End Property

        Public Sub BringToFront()
            If mParent IsNot Nothing Then mParent.Shapes.Move(Me, True)
        End Sub

        Public Sub SendToBack()
            If mParent IsNot Nothing Then mParent.Shapes.Move(Me, False)
        End Sub

        Public MustOverride Sub Scale(factor As SizeF)

        Public Sub Invalidate()
            If mParent IsNot Nothing Then mParent.Invalidate()
        End Sub

        Protected Function BorderPen() As Pen
            Dim p As New Pen(mBorderColor, Math.Max(mBorderWidth, 1))
            If mBorderStyle <> DashStyle.Custom Then p.DashStyle = mBorderStyle
            Return p
        End Function

        Friend MustOverride Sub Paint(g As Graphics)
        Friend MustOverride Function HitTest(pt As Point) As Boolean

        Friend Sub RaiseMouseEnter(e As EventArgs)
            RaiseEvent MouseEnter(Me, e)
        End Sub
        Friend Sub RaiseMouseLeave(e As EventArgs)
            RaiseEvent MouseLeave(Me, e)
        End Sub
        Friend Sub RaiseMouseMove(e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub
        Friend Sub RaiseMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub
        Friend Sub RaiseMouseUp(e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub
        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Parent = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A shape with a bounding rectangle, a back colour and a fill.</summary>
    Public MustInherit Class SimpleShape
        Inherits Shape

        Private mBounds As New Rectangle(0, 0, 75, 23)
        Private mBackColor As Color = SystemColors.Control
        Private mBackStyle As BackStyle = BackStyle.Transparent
        Private mFillColor As Color = Color.Black
        Private mFillGradientColor As Color = Color.White
        Private mFillStyle As FillStyle = FillStyle.Transparent
        Private mFillGradientStyle As FillGradientStyle = FillGradientStyle.None

        Public Property BackgroundImageLayout As ImageLayout = ImageLayout.Tile

        Private Sub SetBounds(r As Rectangle)
            mBounds = r : Invalidate()
        End Sub

        Public Property Left As Integer
            Get
                Return mBounds.X
            End Get
            Set(value As Integer)
                SetBounds(New Rectangle(value, mBounds.Y, mBounds.Width, mBounds.Height))
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return mBounds.Y
            End Get
            Set(value As Integer)
                SetBounds(New Rectangle(mBounds.X, value, mBounds.Width, mBounds.Height))
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mBounds.Width
            End Get
            Set(value As Integer)
                SetBounds(New Rectangle(mBounds.X, mBounds.Y, value, mBounds.Height))
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return mBounds.Height
            End Get
            Set(value As Integer)
                SetBounds(New Rectangle(mBounds.X, mBounds.Y, mBounds.Width, value))
            End Set
        End Property

        Public Property Location As Point
            Get
                Return mBounds.Location
            End Get
            Set(value As Point)
                SetBounds(New Rectangle(value, mBounds.Size))
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mBounds.Size
            End Get
            Set(value As Size)
                SetBounds(New Rectangle(mBounds.Location, value))
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value : Invalidate()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return mBackStyle
            End Get
            Set(value As BackStyle)
                mBackStyle = value : Invalidate()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return mFillColor
            End Get
            Set(value As Color)
                mFillColor = value : Invalidate()
            End Set
        End Property

        Public Property FillGradientColor As Color
            Get
                Return mFillGradientColor
            End Get
            Set(value As Color)
                mFillGradientColor = value : Invalidate()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return mFillStyle
            End Get
            Set(value As FillStyle)
                mFillStyle = value : Invalidate()
            End Set
        End Property

        Public Property FillGradientStyle As FillGradientStyle
            Get
                Return mFillGradientStyle
            End Get
            Set(value As FillGradientStyle)
                mFillGradientStyle = value : Invalidate()
            End Set
        End Property

        ''' <summary>Scales location and size, as Control.Scale does for a child control.</summary>
        Public Overrides Sub Scale(factor As SizeF)
            SetBounds(New Rectangle(CInt(mBounds.X * factor.Width), CInt(mBounds.Y * factor.Height),
                                    CInt(mBounds.Width * factor.Width), CInt(mBounds.Height * factor.Height)))
        End Sub

        ''' <summary>The outline of the shape within its bounds.</summary>
        Protected MustOverride Function GetPath(r As Rectangle) As GraphicsPath

        Friend Overrides Sub Paint(g As Graphics)
            If mBounds.Width <= 0 OrElse mBounds.Height <= 0 Then Return
            ' The border is drawn inside the bounds.
            Dim r As New Rectangle(mBounds.X, mBounds.Y, mBounds.Width - 1, mBounds.Height - 1)
            Using path As GraphicsPath = GetPath(r)
                If mBackStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(mBackColor)
                        g.FillPath(b, path)
                    End Using
                End If
                If mFillStyle <> FillStyle.Transparent Then
                    Using b As Brush = FillBrush(path)
                        g.FillPath(b, path)
                    End Using
                End If
                If BorderWidth > 0 Then
                    Using p As Pen = BorderPen()
                        g.DrawPath(p, path)
                    End Using
                End If
            End Using
        End Sub

        Private Function FillBrush(path As GraphicsPath) As Brush
            If mFillStyle = FillStyle.Percent75 Then
                Return New HatchBrush(HatchStyle.Percent75, mFillColor, If(mBackStyle = BackStyle.Opaque, mBackColor, Color.Transparent))
            End If
            Select Case mFillGradientStyle
                Case FillGradientStyle.Horizontal
                    Return New LinearGradientBrush(mBounds, mFillColor, mFillGradientColor, LinearGradientMode.Horizontal)
                Case FillGradientStyle.Vertical
                    Return New LinearGradientBrush(mBounds, mFillColor, mFillGradientColor, LinearGradientMode.Vertical)
                Case FillGradientStyle.ForwardDiagonal
                    Return New LinearGradientBrush(mBounds, mFillColor, mFillGradientColor, LinearGradientMode.ForwardDiagonal)
                Case FillGradientStyle.BackwardDiagonal
                    Return New LinearGradientBrush(mBounds, mFillColor, mFillGradientColor, LinearGradientMode.BackwardDiagonal)
                Case FillGradientStyle.Central
                    ' FillColor at the centre, shading to FillGradientColor at the edge.
                    Dim pb As New PathGradientBrush(path)
                    pb.CenterColor = mFillColor
                    pb.SurroundColors = New Color() {mFillGradientColor}
                    Return pb
                Case Else
                    Return New SolidBrush(mFillColor)
            End Select
        End Function

        ''' <summary>Inside counts where the shape is filled; a hollow shape is hit on its outline.</summary>
        Friend Overrides Function HitTest(pt As Point) As Boolean
            If mBounds.Width <= 0 OrElse mBounds.Height <= 0 Then Return False
            Using path As GraphicsPath = GetPath(mBounds)
                If mBackStyle = BackStyle.Opaque OrElse mFillStyle <> FillStyle.Transparent Then
                    Return path.IsVisible(pt)
                End If
                Using p As New Pen(Color.Black, Math.Max(BorderWidth, 1) + 4)
                    Return path.IsOutlineVisible(pt, p)
                End Using
            End Using
        End Function
    End Class

    Public Class RectangleShape
        Inherits SimpleShape

        Private mCornerRadius As Integer

        Public Property CornerRadius As Integer
            Get
                Return mCornerRadius
            End Get
            Set(value As Integer)
                mCornerRadius = value : Invalidate()
            End Set
        End Property

        Protected Overrides Function GetPath(r As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath
            Dim d As Integer = Math.Min(mCornerRadius * 2, Math.Min(r.Width, r.Height))
            If d <= 0 Then
                path.AddRectangle(r)
            Else
                path.AddArc(r.X, r.Y, d, d, 180, 90)
                path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            Return path
        End Function
    End Class

    Public Class OvalShape
        Inherits SimpleShape

        Protected Overrides Function GetPath(r As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath
            path.AddEllipse(r)
            Return path
        End Function
    End Class

    Public Class LineShape
        Inherits Shape

        Private mX1, mY1, mX2, mY2 As Integer

        Public Property X1 As Integer
            Get
                Return mX1
            End Get
            Set(value As Integer)
                mX1 = value : Invalidate()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return mY1
            End Get
            Set(value As Integer)
                mY1 = value : Invalidate()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return mX2
            End Get
            Set(value As Integer)
                mX2 = value : Invalidate()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return mY2
            End Get
            Set(value As Integer)
                mY2 = value : Invalidate()
            End Set
        End Property

        Public Overrides Sub Scale(factor As SizeF)
            mX1 = CInt(mX1 * factor.Width) : mX2 = CInt(mX2 * factor.Width)
            mY1 = CInt(mY1 * factor.Height) : mY2 = CInt(mY2 * factor.Height)
            Invalidate()
        End Sub

        Friend Overrides Sub Paint(g As Graphics)
            If BorderWidth <= 0 Then Return
            Using p As Pen = BorderPen()
                g.DrawLine(p, mX1, mY1, mX2, mY2)
            End Using
        End Sub

        Friend Overrides Function HitTest(pt As Point) As Boolean
            Using path As New GraphicsPath
                path.AddLine(mX1, mY1, mX2, mY2)
                Using p As New Pen(Color.Black, Math.Max(BorderWidth, 1) + 4)
                    Return path.IsOutlineVisible(pt, p)
                End Using
            End Using
        End Function
    End Class

End Namespace
