' Stand-in for the Microsoft.VisualBasic.PowerPacks assembly, which is not to be had here:
' rectangle and oval shapes drawn by a ShapeContainer control, with the members the forms use.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    ''' <summary>A shape drawn by its ShapeContainer. Any property change repaints the container.</summary>
    Public MustInherit Class Shape
        Private m_oLocation As Point
        Private m_oSize As New Size(75, 23)
        Private m_oBorderColor As Color = Color.Black
        Private m_iBorderWidth As Integer = 1

        Public Property Name As String = ""
        Public Property SelectionColor As Color
        Public Property Parent As ShapeContainer

        Public Event Click As EventHandler
        Public Event Enter As EventHandler
        ''' <summary>
        ''' This stub never raises PreviewKeyDown, whereas the PowerPacks Shape raises it for a key
        ''' pressed while the shape has the focus.
        ''' </summary>
        Public Event PreviewKeyDown As PreviewKeyDownEventHandler

        Public Property Location As Point
            Get
                Return m_oLocation
            End Get
            Set(value As Point)
                m_oLocation = value : Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_oSize
            End Get
            Set(value As Size)
                m_oSize = value : Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return m_oBorderColor
            End Get
            Set(value As Color)
                m_oBorderColor = value : Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return m_iBorderWidth
            End Get
            Set(value As Integer)
                m_iBorderWidth = Math.Max(1, value) : Changed()
            End Set
        End Property

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(m_oLocation, m_oSize)
            End Get
        End Property

        Protected Sub Changed()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        ''' <summary>The bounds less half the border, so that the border lies inside the bounds.</summary>
        Protected Function BorderRect() As RectangleF
            Dim f As Single = m_iBorderWidth / 2.0F
            Return New RectangleF(m_oLocation.X + f, m_oLocation.Y + f, Math.Max(1, m_oSize.Width - m_iBorderWidth), Math.Max(1, m_oSize.Height - m_iBorderWidth))
        End Function

        Friend MustOverride Sub Draw(g As Graphics)

        Friend Overridable Function HitTest(pt As Point) As Boolean
            Return Bounds.Contains(pt)
        End Function

        Friend Sub RaiseEnter(e As EventArgs)
            RaiseEvent Enter(Me, e)
        End Sub

        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Private m_iCornerRadius As Integer

        Public Property CornerRadius As Integer
            Get
                Return m_iCornerRadius
            End Get
            Set(value As Integer)
                m_iCornerRadius = Math.Max(0, value) : Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Dim r = BorderRect()
            Using oPen As New Pen(BorderColor, BorderWidth)
                If m_iCornerRadius = 0 Then
                    g.DrawRectangle(oPen, r.X, r.Y, r.Width, r.Height)
                    Return
                End If
                Dim d As Single = Math.Min(2 * m_iCornerRadius, Math.Min(r.Width, r.Height))
                Using oPath As New GraphicsPath
                    oPath.AddArc(r.X, r.Y, d, d, 180, 90)
                    oPath.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    oPath.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    oPath.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    oPath.CloseFigure()
                    g.DrawPath(oPen, oPath)
                End Using
            End Using
        End Sub
    End Class

    Public Class OvalShape
        Inherits Shape
        Private m_oFillColor As Color = Color.Transparent
        Private m_eFillStyle As FillStyle = FillStyle.Transparent

        Public Property FillColor As Color
            Get
                Return m_oFillColor
            End Get
            Set(value As Color)
                m_oFillColor = value : Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return m_eFillStyle
            End Get
            Set(value As FillStyle)
                m_eFillStyle = value : Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Dim r = BorderRect()
            If m_eFillStyle = FillStyle.Solid Then
                Using oBrush As New SolidBrush(m_oFillColor)
                    g.FillEllipse(oBrush, r)
                End Using
            End If
            Using oPen As New Pen(BorderColor, BorderWidth)
                g.DrawEllipse(oPen, r)
            End Using
        End Sub

        Friend Overrides Function HitTest(pt As Point) As Boolean
            Dim b = Bounds
            If b.Width <= 0 OrElse b.Height <= 0 Then Return False
            Dim dx = (pt.X - b.X - b.Width / 2) / (b.Width / 2), dy = (pt.Y - b.Y - b.Height / 2) / (b.Height / 2)
            Return dx * dx + dy * dy <= 1
        End Function
    End Class

    ''' <summary>The shapes of a container; adding a shape sets its Parent.</summary>
    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly m_oOwner As ShapeContainer

        Friend Sub New(oOwner As ShapeContainer)
            m_oOwner = oOwner
        End Sub

        Public Sub AddRange(oShapes() As Shape)
            For Each o In oShapes
                Add(o)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = m_oOwner
            m_oOwner.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Shape)
            Me(index).Parent = Nothing
            MyBase.SetItem(index, item)
            item.Parent = m_oOwner
            m_oOwner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            m_oOwner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each o In Me
                o.Parent = Nothing
            Next
            MyBase.ClearItems()
            m_oOwner.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Control that paints its shapes over its background (the first shape in the list on top)
    ''' and passes a mouse click on to the top shape under the pointer as its Click, after its Enter
    ''' when that shape takes the focus from another shape or control.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control
        Private ReadOnly m_oShapes As ShapeCollection
        Private m_oFocusedShape As Shape

        Public Sub New()
            m_oShapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return m_oShapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            ' Painting runs from the last shape to the first, so the first shape in Shapes lands
            ' on top, and the click test in OnMouseClick picks it first.
            For i = m_oShapes.Count - 1 To 0 Step -1
                m_oShapes(i).Draw(e.Graphics)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim oShape = m_oShapes.FirstOrDefault(Function(o) o.HitTest(e.Location))
            If oShape Is Nothing Then Return
            ' Here a shape takes the focus only by a mouse click, so Enter comes just before the
            ' first Click on a shape, and again only after another shape was clicked or the
            ' container lost the focus.
            If oShape IsNot m_oFocusedShape Then
                m_oFocusedShape = oShape
                oShape.RaiseEnter(EventArgs.Empty)
            End If
            oShape.RaiseClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            m_oFocusedShape = Nothing
            MyBase.OnLeave(e)
        End Sub
    End Class
End Namespace
