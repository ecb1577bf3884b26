' Stand-in for the Visual Basic PowerPacks line shapes, written from its callers
' (Adressbuch5/src/Detail.Designer.vb): a container control that holds line shapes and
' draws them. Only what those callers use is here.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(ForeColor)
                For Each s As Shape In Shapes
                    Dim l As LineShape = TryCast(s, LineShape)
                    If l IsNot Nothing Then e.Graphics.DrawLine(p, l.X1, l.Y1, l.X2, l.Y2)
                Next
            End Using
        End Sub

        ' The container covers its form, so a click on it counts as a click on the form.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If Parent IsNot Nothing Then InvokeOnClick(Parent, e)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly owner As ShapeContainer

        Public Sub New(ByVal owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            item.Parent = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Cursor As Cursor
        Public Property Parent As ShapeContainer
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

End Namespace
