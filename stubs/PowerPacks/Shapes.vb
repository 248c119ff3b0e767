' Stands in for Microsoft.VisualBasic.PowerPacks (Shape, OvalShape, ShapeContainer, BackStyle), which Mono and NuGet lack.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent
        Opaque
    End Enum

    ''' <summary>
    ''' A shape drawn by the ShapeContainer that holds it. Changing how it looks redraws the container.
    ''' </summary>
    Public MustInherit Class Shape
        Friend container As ShapeContainer
        Private _location As Point
        Private _size As Size
        Private _backColor As Color = SystemColors.Control
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _fillColor As Color = Color.Transparent
        Private _borderWidth As Integer = 1

        Public Property Name As String
        ''' <summary>
        ''' Stored only, since nothing in this stub reads it; a disabled PowerPacks shape stops
        ''' taking mouse input.
        ''' </summary>
        Public Property Enabled As Boolean = True

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value
                Redraw()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value
                Redraw()
            End Set
        End Property

        ''' <summary>Painted inside the shape only when BackStyle is Opaque.</summary>
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Redraw()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value
                Redraw()
            End Set
        End Property

        ''' <summary>Painted over the back colour; transparent until set.</summary>
        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                Redraw()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value
                Redraw()
            End Set
        End Property

        Private Sub Redraw()
            If container IsNot Nothing Then container.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class OvalShape
        Inherits Shape

        Friend Overrides Sub Draw(g As Graphics)
            ' The border is centred on the bounds, as PowerPacks draws it.
            Dim r As New Rectangle(Location, Size)
            If BackStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(BackColor)
                    g.FillEllipse(b, r)
                End Using
            End If
            Using b As New SolidBrush(FillColor)
                g.FillEllipse(b, r)
            End Using
            If BorderWidth > 0 Then
                ' The border is always drawn in SystemColors.WindowText here. PowerPacks draws it
                ' in the shape's BorderColor, whose default is that colour.
                Using p As New Pen(SystemColors.WindowText, BorderWidth)
                    g.DrawEllipse(p, r)
                End Using
            End If
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            MyBase.InsertItem(index, item)
            item.container = owner
            ' Only adding repaints here: removing or replacing a shape neither repaints the
            ' container nor clears the shape's container, whereas PowerPacks repaints on removal.
            owner.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Fills its parent and draws its shapes in order.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            Dock = DockStyle.Fill
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
