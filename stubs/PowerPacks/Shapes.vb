' Stand-in for the Visual Basic PowerPacks shapes (not to be had here): only what Form1.Designer.vb
' calls. The container draws its visible opaque ovals as filled ellipses in their BackColor.

Public Enum BackStyle
    Transparent = 0
    Opaque = 1
End Enum

Public MustInherit Class Shape
    Private shown As Boolean = True
    Friend Container As ShapeContainer
    Public Property BackColor As Color
    Public Property BackStyle As BackStyle
    Public Property Location As Point
    Public Property Name As String
    Public Property Size As Size

    Public Property Visible As Boolean
        Get
            Return shown
        End Get
        Set(ByVal value As Boolean)
            shown = value
            If Container IsNot Nothing Then Container.Invalidate()
        End Set
    End Property

    Friend MustOverride Sub Draw(ByVal g As Graphics)
End Class

Public Class OvalShape
    Inherits Shape

    Friend Overrides Sub Draw(ByVal g As Graphics)
        ' Only an opaque fill is drawn here; PowerPacks shapes also draw their outline in
        ' BorderColor, which this stub never does, even for a transparent shape.
        If BackStyle = BackStyle.Opaque Then
            Using brush As New SolidBrush(BackColor)
                g.FillEllipse(brush, New Rectangle(Location, Size))
            End Using
        End If
    End Sub
End Class

Public Class ShapeCollection
    Inherits System.Collections.ObjectModel.Collection(Of Shape)
    Private ReadOnly owner As ShapeContainer

    Friend Sub New(ByVal owner As ShapeContainer)
        Me.owner = owner
    End Sub

    Public Sub AddRange(ByVal shapes() As Shape)
        For Each s As Shape In shapes
            Add(s)
        Next
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
        item.Container = owner
        MyBase.InsertItem(index, item)
        owner.Invalidate()
    End Sub
End Class

Public Class ShapeContainer
    Inherits Control
    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
        Shapes = New ShapeCollection(Me)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each s As Shape In Shapes
            If s.Visible Then s.Draw(e.Graphics)
        Next
    End Sub
End Class
