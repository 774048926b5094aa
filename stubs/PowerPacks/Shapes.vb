' Stand-in for Visual Basic PowerPacks (Microsoft.VisualBasic.PowerPacks.Vs.dll: ShapeContainer,
' LineShape, RectangleShape, OvalShape), which cannot be had here. Only the members the program's
' windows use; the container draws its shapes itself.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Public Enum BackStyle
    Transparent = 0
    Opaque = 1
End Enum

''' <summary>
''' Only None and Vertical are defined, with the numbers PowerPacks gives them; PowerPacks also has
''' Horizontal, Central and diagonal gradient styles, which this stub cannot draw.
''' </summary>
Public Enum FillGradientStyle
    None = 0
    Vertical = 2
End Enum

''' <summary>A control behind the others of its parent that draws the shapes it holds.</summary>
Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
        Shapes = New ShapeCollection(Me)
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        BackColor = Color.Transparent
    End Sub

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        SendToBack()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' The first shape of the collection is the top one, so it is drawn last.
        For i As Integer = Shapes.Count - 1 To 0 Step -1
            If Shapes(i).Visible Then Shapes(i).Draw(e.Graphics)
        Next
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        For Each s As Shape In Shapes
            If s.Visible AndAlso s.Contains(e.Location) Then
                s.RaiseClick()
                Exit For
            End If
        Next
    End Sub
End Class

Public Class ShapeCollection
    Inherits Collection(Of Shape)

    Private ReadOnly _owner As ShapeContainer

    Friend Sub New(owner As ShapeContainer)
        _owner = owner
    End Sub

    Public Sub AddRange(shapes As Shape())
        For Each s As Shape In shapes
            Add(s)
        Next
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As Shape)
        MyBase.InsertItem(index, item)
        item.Host = _owner
        _owner.Invalidate()
    End Sub
End Class

Public MustInherit Class Shape
    Inherits System.ComponentModel.Component

    Private _visible As Boolean = True
    Private _borderColor As Color = SystemColors.WindowText
    Private _borderWidth As Integer = 1

    Friend Host As ShapeContainer

    Public Property Name As String

    ''' <summary>
    ''' Click is the only event a shape has here, raised by the container for the first visible
    ''' shape under the pointer; PowerPacks shapes also raise mouse, key and focus events.
    ''' </summary>
    Public Event Click As EventHandler

    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(value As Boolean)
            _visible = value
            Changed()
        End Set
    End Property

    Public Property BorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Changed()
        End Set
    End Property

    Public Property BorderWidth As Integer
        Get
            Return _borderWidth
        End Get
        Set(value As Integer)
            _borderWidth = value
            Changed()
        End Set
    End Property

    Protected Sub Changed()
        If Host IsNot Nothing Then Host.Invalidate()
    End Sub

    Friend Sub RaiseClick()
        RaiseEvent Click(Me, EventArgs.Empty)
    End Sub

    Friend MustOverride Sub Draw(g As Graphics)

    ''' <summary>
    ''' A shape takes no clicks unless it overrides this, so a LineShape never raises Click in this
    ''' stub, unlike PowerPacks, where clicking the line raises it.
    ''' </summary>
    Friend Overridable Function Contains(p As Point) As Boolean
        Return False
    End Function
End Class

Public Class LineShape
    Inherits Shape

    Private _x1, _y1, _x2, _y2 As Integer

    Public Property X1 As Integer
        Get
            Return _x1
        End Get
        Set(value As Integer)
            _x1 = value
            Changed()
        End Set
    End Property

    Public Property Y1 As Integer
        Get
            Return _y1
        End Get
        Set(value As Integer)
            _y1 = value
            Changed()
        End Set
    End Property

    Public Property X2 As Integer
        Get
            Return _x2
        End Get
        Set(value As Integer)
            _x2 = value
            Changed()
        End Set
    End Property

    Public Property Y2 As Integer
        Get
            Return _y2
        End Get
        Set(value As Integer)
            _y2 = value
            Changed()
        End Set
    End Property

    Friend Overrides Sub Draw(g As Graphics)
        Using p As New Pen(BorderColor, BorderWidth)
            g.DrawLine(p, X1, Y1, X2, Y2)
        End Using
    End Sub
End Class

''' <summary>A shape with a box: Location and Size, a back colour and a fill.</summary>
Public MustInherit Class SimpleShape
    Inherits Shape

    Private _location As Point
    Private _size As Size = New Size(75, 23)
    Private _backColor As Color = SystemColors.Control
    Private _backStyle As BackStyle = BackStyle.Transparent
    Private _fillColor As Color = Color.Black
    Private _fillGradientColor As Color = Color.LightGray
    Private _fillGradientStyle As FillGradientStyle = FillGradientStyle.None

    Public Property Location As Point
        Get
            Return _location
        End Get
        Set(value As Point)
            _location = value
            Changed()
        End Set
    End Property

    Public Property Size As Size
        Get
            Return _size
        End Get
        Set(value As Size)
            _size = value
            Changed()
        End Set
    End Property

    Public Property BackColor As Color
        Get
            Return _backColor
        End Get
        Set(value As Color)
            _backColor = value
            Changed()
        End Set
    End Property

    Public Property BackStyle As BackStyle
        Get
            Return _backStyle
        End Get
        Set(value As BackStyle)
            _backStyle = value
            Changed()
        End Set
    End Property

    Public Property FillColor As Color
        Get
            Return _fillColor
        End Get
        Set(value As Color)
            _fillColor = value
            Changed()
        End Set
    End Property

    Public Property FillGradientColor As Color
        Get
            Return _fillGradientColor
        End Get
        Set(value As Color)
            _fillGradientColor = value
            Changed()
        End Set
    End Property

    Public Property FillGradientStyle As FillGradientStyle
        Get
            Return _fillGradientStyle
        End Get
        Set(value As FillGradientStyle)
            _fillGradientStyle = value
            Changed()
        End Set
    End Property

    Protected ReadOnly Property Bounds As Rectangle
        Get
            Return New Rectangle(_location, _size)
        End Get
    End Property

    Protected MustOverride Function Outline() As GraphicsPath

    Friend Overrides Sub Draw(g As Graphics)
        Using path As GraphicsPath = Outline()
            If BackStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(BackColor)
                    g.FillPath(b, path)
                End Using
            End If
            If FillGradientStyle = FillGradientStyle.Vertical AndAlso Bounds.Height > 0 AndAlso Bounds.Width > 0 Then
                Using b As New LinearGradientBrush(Bounds, FillColor, FillGradientColor, LinearGradientMode.Vertical)
                    g.FillPath(b, path)
                End Using
            End If
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawPath(p, path)
            End Using
        End Using
    End Sub

    Friend Overrides Function Contains(p As Point) As Boolean
        Using path As GraphicsPath = Outline()
            Return path.IsVisible(p)
        End Using
    End Function
End Class

Public Class RectangleShape
    Inherits SimpleShape

    Private _cornerRadius As Integer

    Public Property CornerRadius As Integer
        Get
            Return _cornerRadius
        End Get
        Set(value As Integer)
            _cornerRadius = value
            Changed()
        End Set
    End Property

    Protected Overrides Function Outline() As GraphicsPath
        Dim path As New GraphicsPath()
        Dim r As Rectangle = Bounds
        Dim d As Integer = Math.Min(2 * _cornerRadius, Math.Min(r.Width, r.Height))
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

    Protected Overrides Function Outline() As GraphicsPath
        Dim path As New GraphicsPath()
        path.AddEllipse(Bounds)
        Return path
    End Function
End Class
