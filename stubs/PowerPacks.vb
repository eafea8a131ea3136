' Stand-in for the Visual Basic Power Packs line shapes (not served by any registry here): a
' ShapeContainer holding LineShapes, which draws each line.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1
    End Class

    ''' <summary>
    ''' Holds the shapes of the control it is placed in and draws them on that control's surface,
    ''' behind its other child controls, at the places they would have inside the container. The
    ''' container itself stays hidden, so it never covers or takes the clicks of the controls it
    ''' spans.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Private _drawnOn As Control

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Shapes As New List(Of Shape)

        Public Sub New()
            Visible = False
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _drawnOn IsNot Nothing Then
                RemoveHandler _drawnOn.Paint, AddressOf Parent_Paint
            End If
            _drawnOn = Parent
            If _drawnOn IsNot Nothing Then
                AddHandler _drawnOn.Paint, AddressOf Parent_Paint
                _drawnOn.Invalidate()
            End If
        End Sub

        Private Sub Parent_Paint(sender As Object, e As PaintEventArgs)
            For Each s As Shape In Shapes
                Dim line As LineShape = TryCast(s, LineShape)
                If line IsNot Nothing Then
                    Using p As New Pen(line.BorderColor, line.BorderWidth)
                        e.Graphics.DrawLine(p, Left + line.X1, Top + line.Y1, Left + line.X2, Top + line.Y2)
                    End Using
                End If
            Next
        End Sub
    End Class

End Namespace
