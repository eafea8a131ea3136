Namespace iTalk


''' <summary>
''' Builds rounded-rectangle paths from four corner arcs. The caller owns the returned GraphicsPath
''' and should dispose it.
''' </summary>
Module RoundRectangle

    ''' <summary>
    ''' Returns a round rectangle.
    ''' </summary>
    ''' <param name="Rectangle">Determines the Size of the Area.</param>
    ''' <param name="Curve">Curve Angle.</param>
    Public Function RoundRect(ByVal Rectangle As Rectangle, ByVal Curve As Integer) As System.Drawing.Drawing2D.GraphicsPath
        ' Arcs added to one figure are joined by straight lines, so the four AddArc calls also
        ' produce the top, right and bottom edges.
        Dim Path As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath
        ' Curve acts as the corner radius in pixels. For Rectangle(10, 20, 100, 50) and Curve 8,
        ' Diameter is 16, the right-hand arc boxes sit at x = 100 - 16 + 10 = 94 and the bottom
        ' ones at y = 50 - 16 + 20 = 54.
        Dim Diameter As Integer = (Curve * 2)
        ' Top Left Corner
        Path.AddArc(New Rectangle(Rectangle.X, Rectangle.Y, Diameter, Diameter), -180, 90)
        ' Top Right Corner
        Path.AddArc(New Rectangle(((Rectangle.Width - Diameter) _
                        + Rectangle.X), Rectangle.Y, Diameter, Diameter), -90, 90)
        ' Bottom Right Corner
        Path.AddArc(New Rectangle(((Rectangle.Width - Diameter) _
                        + Rectangle.X), ((Rectangle.Height - Diameter) _
                        + Rectangle.Y), Diameter, Diameter), 0, 90)
        ' Bottom Left Corner
        Path.AddArc(New Rectangle(Rectangle.X, ((Rectangle.Height - Diameter) _
                        + Rectangle.Y), Diameter, Diameter), 90, 90)
        ' To close it 
        Path.AddLine(New Point(Rectangle.X, ((Rectangle.Height - Diameter) _
                        + Rectangle.Y)), New Point(Rectangle.X, (Curve + Rectangle.Y)))

        ' The last line runs up the left edge from (X, Y + Height - Diameter) to (X, Y + Curve),
        ' which is (10, 54) to (10, 28) in the example. Curve should stay at most half the smaller
        ' side, otherwise opposite corner boxes overlap and the outline folds over itself.
        Return Path
    End Function
    ''' <summary>
    ''' Returns a round rectangle.
    ''' </summary>
    ''' <param name="X">X Value of Area</param>
    ''' <param name="Y">Y Value of Area</param>
    ''' <param name="Width">Width Value of Area</param>
    ''' <param name="Height">Height Value of Area</param>
    ''' <param name="Curve">Curve Angle.</param>
    Public Function RoundRect(ByVal X As Integer, ByVal Y As Integer, ByVal Width As Integer, ByVal Height As Integer, ByVal Curve As Integer) As System.Drawing.Drawing2D.GraphicsPath
        ' Same geometry as the Rectangle overload, built from separate coordinates, so changes to
        ' the corner maths must be made in both.
        Dim Rectangle As New System.Drawing.Rectangle(X, Y, Width, Height)
        Dim Path As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath
        Dim Diameter As Integer = (Curve * 2)
        ' Top Left Corner
        Path.AddArc(New Rectangle(Rectangle.X, Rectangle.Y, Diameter, Diameter), -180, 90)
        ' Top Right Corner
        Path.AddArc(New Rectangle(((Rectangle.Width - Diameter) _
                        + Rectangle.X), Rectangle.Y, Diameter, Diameter), -90, 90)
        ' Bottom Right Corner
        Path.AddArc(New Rectangle(((Rectangle.Width - Diameter) _
                        + Rectangle.X), ((Rectangle.Height - Diameter) _
                        + Rectangle.Y), Diameter, Diameter), 0, 90)
        ' Bottom Left Corner
        Path.AddArc(New Rectangle(Rectangle.X, ((Rectangle.Height - Diameter) _
                        + Rectangle.Y), Diameter, Diameter), 90, 90)
        ' To close it 
        Path.AddLine(New Point(Rectangle.X, ((Rectangle.Height - Diameter) _
                        + Rectangle.Y)), New Point(Rectangle.X, (Curve + Rectangle.Y)))

        Return Path
    End Function

End Module
''' <summary>
''' Item-level colours; ColorTable exposes one instance through CommonColorTable next to its own
''' strip and dropdown colours.
''' </summary>
Public MustInherit Class xColorTable
    Public MustOverride ReadOnly Property TextColor() As Color
    Public MustOverride ReadOnly Property Background() As Color
    Public MustOverride ReadOnly Property SelectionBorder() As Color
    Public MustOverride ReadOnly Property SelectionTopGradient() As Color
    Public MustOverride ReadOnly Property SelectionMidGradient() As Color
    Public MustOverride ReadOnly Property SelectionBottomGradient() As Color
    Public MustOverride ReadOnly Property PressedBackground() As Color
    Public MustOverride ReadOnly Property CheckedBackground() As Color
    Public MustOverride ReadOnly Property CheckedSelectedBackground() As Color
    Public MustOverride ReadOnly Property DropdownBorder() As Color
    Public MustOverride ReadOnly Property Arrow() As Color
    Public MustOverride ReadOnly Property OverflowBackground() As Color

End Class

Public MustInherit Class ColorTable

    Public MustOverride ReadOnly Property CommonColorTable() As xColorTable

    Public MustOverride ReadOnly Property BackgroundTopGradient() As Color

    Public MustOverride ReadOnly Property BackgroundBottomGradient() As Color

    Public MustOverride ReadOnly Property DroppedDownItemBackground() As Color

    Public MustOverride ReadOnly Property DropdownTopGradient() As Color

    Public MustOverride ReadOnly Property DropdownBottomGradient() As Color

    Public MustOverride ReadOnly Property Separator() As Color

    Public MustOverride ReadOnly Property ImageMargin() As Color

End Class
Public Class MSColorTable
    Inherits ColorTable
    ''' <summary>
    ''' Each MSColorTable creates its own DefaultCColorTable once, and CommonColorTable returns that
    ''' same instance on every read.
    ''' </summary>
    Dim _CommonColorTable As xColorTable = New DefaultCColorTable
    Public Sub New()

    End Sub
    Public Overrides ReadOnly Property CommonColorTable() As xColorTable
        Get
            Return _CommonColorTable
        End Get
    End Property
    ''' <summary>
    ''' The strip background fades from grey 246 at the top to 226 at the bottom.
    ''' </summary>
    Public Overrides ReadOnly Property BackgroundTopGradient() As Color
        Get
            Return Color.FromArgb(246, 246, 246)
        End Get
    End Property
    Public Overrides ReadOnly Property BackgroundBottomGradient() As Color
        Get
            Return Color.FromArgb(226, 226, 226)
        End Get
    End Property
    Public Overrides ReadOnly Property DropdownTopGradient() As Color
        Get
            Return Color.FromArgb(246, 246, 246)
        End Get
    End Property
    ''' <summary>
    ''' Top and bottom dropdown colours are equal, so the dropdown gradient renders as a flat fill.
    ''' </summary>
    Public Overrides ReadOnly Property DropdownBottomGradient() As Color
        Get
            Return Color.FromArgb(246, 246, 246)
        End Get
    End Property
    Public Overrides ReadOnly Property DroppedDownItemBackground() As Color
        Get
            Return Color.FromArgb(240, 240, 240)
        End Get
    End Property

    Public Overrides ReadOnly Property Separator() As Color
        Get
            Return Color.FromArgb(190, 195, 203)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMargin() As Color
        Get
            Return Color.FromArgb(240, 240, 240)
        End Get
    End Property
End Class
Public Class DefaultCColorTable
    Inherits xColorTable

    Public Overrides ReadOnly Property CheckedBackground() As Color
        Get
            Return Color.FromArgb(230, 230, 230)
        End Get
    End Property
    Public Overrides ReadOnly Property CheckedSelectedBackground() As Color
        Get
            Return Color.FromArgb(230, 230, 230)
        End Get
    End Property

    Public Overrides ReadOnly Property SelectionBorder() As Color
        Get
            Return Color.FromArgb(180, 180, 180)
        End Get
    End Property

    ''' <summary>
    ''' The selection gradient steps down 240, 235, 230 from top to bottom, and its bottom colour
    ''' equals CheckedBackground.
    ''' </summary>
    Public Overrides ReadOnly Property SelectionTopGradient() As Color
        Get
            Return Color.FromArgb(240, 240, 240)
        End Get
    End Property

    Public Overrides ReadOnly Property SelectionMidGradient() As Color
        Get
            Return Color.FromArgb(235, 235, 235)
        End Get
    End Property

    Public Overrides ReadOnly Property SelectionBottomGradient() As Color
        Get
            Return Color.FromArgb(230, 230, 230)
        End Get
    End Property

    Public Overrides ReadOnly Property PressedBackground() As Color
        Get
            Return Color.FromArgb(232, 232, 232)
        End Get
    End Property

    Public Overrides ReadOnly Property TextColor() As Color
        Get
            Return Color.FromArgb(80, 80, 80)
        End Get
    End Property

    Public Overrides ReadOnly Property Background() As Color
        Get
            Return Color.FromArgb(188, 199, 216)
        End Get
    End Property

    Public Overrides ReadOnly Property DropdownBorder() As Color
        Get
            Return Color.LightGray
        End Get
    End Property

    Public Overrides ReadOnly Property Arrow() As Color
        Get
            Return Color.Black
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowBackground() As Color
        Get
            Return Color.FromArgb(213, 220, 232)
        End Get
    End Property

End Class
End Namespace
