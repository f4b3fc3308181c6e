' Stand-in for the PowerPacks line shapes (not to be had on this machine): only the members that
' FCB.Designer.vb and FCB.vb use. A ShapeContainer fills its parent's client area, under the
' parent's other controls, and draws each LineShape in its BorderColor; a line whose ends or
' colour change is drawn again.

Public MustInherit Class Shape
    Public Property Name As String = ""
    Public Property Enabled As Boolean = True
    Friend Container As ShapeContainer

    Protected Sub Redraw()
        If Container IsNot Nothing Then Container.Invalidate()
    End Sub

    Friend MustOverride Sub Draw(ByVal g As Graphics)
End Class

Public Class LineShape
    Inherits Shape
    Private ends(3) As Integer
    Private line_color As Color = Color.Black

    Public Property X1 As Integer
        Get
            Return ends(0)
        End Get
        Set(ByVal value As Integer)
            ends(0) = value
            Redraw()
        End Set
    End Property

    Public Property Y1 As Integer
        Get
            Return ends(1)
        End Get
        Set(ByVal value As Integer)
            ends(1) = value
            Redraw()
        End Set
    End Property

    Public Property X2 As Integer
        Get
            Return ends(2)
        End Get
        Set(ByVal value As Integer)
            ends(2) = value
            Redraw()
        End Set
    End Property

    Public Property Y2 As Integer
        Get
            Return ends(3)
        End Get
        Set(ByVal value As Integer)
            ends(3) = value
            Redraw()
        End Set
    End Property

    Public Property BorderColor As Color
        Get
            Return line_color
        End Get
        Set(ByVal value As Color)
            line_color = value
            Redraw()
        End Set
    End Property

    ''' <summary>
    ''' Draws with a default one-pixel solid pen; the PowerPacks LineShape also has BorderWidth and
    ''' BorderStyle, which this stub lacks, so only the colour and the ends change the line.
    ''' </summary>
    Friend Overrides Sub Draw(ByVal g As Graphics)
        Using pen As New Pen(line_color)
            g.DrawLine(pen, X1, Y1, X2, Y2)
        End Using
    End Sub
End Class

Public Class ShapeCollection
    Private ReadOnly owner As ShapeContainer
    Friend ReadOnly Items As New List(Of Shape)

    Friend Sub New(ByVal container As ShapeContainer)
        owner = container
    End Sub

    Public Sub AddRange(ByVal shapes As Shape())
        For Each item As Shape In shapes
            item.Container = owner
            Items.Add(item)
        Next
        owner.Invalidate()
    End Sub
End Class

Public Class ShapeContainer
    Inherits Control
    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
        Shapes = New ShapeCollection(Me)
        Dock = DockStyle.Fill
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each item As Shape In Shapes.Items
            item.Draw(e.Graphics)
        Next
    End Sub
End Class
