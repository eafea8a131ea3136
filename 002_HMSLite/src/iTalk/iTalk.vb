' Supplies the colours and shapes used to paint a set of WinForms controls. RoundRect turns bounds
' and a corner radius into a rounded path, which the tool strip renderer, the button and the panel
' fill or outline. ColorTable and xColorTable declare abstract colour slots, and MSColorTable and
' DefaultCColorTable return fixed greys for them. ControlRenderer reads all its colours through
' its ColorTable property. The iTalk controls either paint with new instances of those tables or
' only subclass a standard control.
Namespace iTalk


''' <summary>
''' Members of a module can be called without qualification anywhere in the namespace, which is why
''' the renderer and the controls call RoundRect directly.
''' </summary>
Module RoundRectangle

    ''' <summary>
    ''' Returns a round rectangle.
    ''' </summary>
    ''' <param name="Rectangle">Determines the Size of the Area.</param>
    ''' <param name="Curve">Curve Angle.</param>
    Public Function RoundRect(ByVal Rectangle As Rectangle, ByVal Curve As Integer) As System.Drawing.Drawing2D.GraphicsPath
        ' The path is four quarter arcs, each drawn in a square of side 2*Curve in one corner.
        ' GraphicsPath joins each arc to the previous one with a straight edge. For bounds
        ' (0,0,100,40) and Curve 3, the squares are 6 wide, the right ones start at x=94 and the
        ' bottom ones at y=34, and the last line runs up the left edge from y=34 to y=3.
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

        ' The caller owns the returned path, and each caller in this file disposes it with Using.
        ' Each caller also checks a minimum size first, so the corner squares do not overlap.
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
        ' Builds a Rectangle from the four integers and then repeats the steps of the other
        ' overload, so both overloads give the same path for the same bounds.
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
''' Item-level colour slots, such as selection, pressed, checked, text, border and arrow. An
''' implementation is reached through ColorTable.CommonColorTable.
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

''' <summary>
''' Strip-level colours plus the item-level table. ControlRenderer reads every colour through one
''' instance of this class, so a different subclass restyles every strip that the renderer draws.
''' </summary>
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
    ''' Each MSColorTable creates its own DefaultCColorTable. Both classes keep no state, so any two
    ''' instances return the same colours.
    ''' </summary>
    Dim _CommonColorTable As xColorTable = New DefaultCColorTable
    Public Sub New()

    End Sub
    Public Overrides ReadOnly Property CommonColorTable() As xColorTable
        Get
            Return _CommonColorTable
        End Get
    End Property
    Public Overrides ReadOnly Property BackgroundTopGradient() As Color
        Get
            ' The strip background runs from this grey at the top to the 226 grey below.
            ' iTalk_Button_1 uses the same pair as its default fill, and iTalk_TabControl uses
            ' this one for the selected tab.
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
            ' The top and bottom dropdown colours are equal, so the 90-degree gradient in
            ' OnRenderToolStripBackground paints dropdowns in one flat grey.
            Return Color.FromArgb(246, 246, 246)
        End Get
    End Property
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
''' <summary>
''' Fixed item colours. SelectionBorder also outlines the button and the panel, and TextColor also
''' colours tab captions and fills iTalk_Button_2.
''' </summary>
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
''' <summary>
''' Paints menu and status strips from ColorTable: a vertical gradient behind the strip, the
''' selection colours behind the item under the mouse (with round corners when RoundedEdges is
''' set) and flat dropdowns with an image margin, separators and a border.
''' </summary>
Public Class ControlRenderer
    Inherits ToolStripRenderer

    ''' <summary>
    ''' Read on every paint call, so a table assigned here takes effect the next time a strip is
    ''' rendered.
    ''' </summary>
    Public Property ColorTable As ColorTable = New MSColorTable
    ''' <summary>
    ''' When True, highlighted menu items are drawn as rounded paths with a corner radius of 3; when
    ''' False, they are drawn as plain rectangles.
    ''' </summary>
    Public Property RoundedEdges As Boolean = True

    Protected Overrides Sub OnRenderToolStripBackground(ByVal e As ToolStripRenderEventArgs)
        Dim r As Rectangle = e.AffectedBounds
        ' LinearGradientBrush throws for a rectangle with zero width or height, so empty bounds
        ' are skipped before the brush is built.
        If r.Width < 1 OrElse r.Height < 1 Then Return
        ' Dropdown lists use the dropdown colour pair and other strips use the background pair. An
        ' angle of 90 makes the gradient run from top to bottom.
        Dim dropdown As Boolean = TypeOf e.ToolStrip Is ToolStripDropDown
        Using b As New System.Drawing.Drawing2D.LinearGradientBrush(r, If(dropdown, ColorTable.DropdownTopGradient, ColorTable.BackgroundTopGradient), If(dropdown, ColorTable.DropdownBottomGradient, ColorTable.BackgroundBottomGradient), 90.0F)
            e.Graphics.FillRectangle(b, r)
        End Using
    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
        Dim c As xColorTable = ColorTable.CommonColorTable
        ' The rectangle is inset 2 pixels on each side and ends 1 pixel short of the bottom, so
        ' the border pen stays inside the item. An item 80 by 22 gives (2,0,76,21).
        Dim r As New Rectangle(2, 0, e.Item.Width - 4, e.Item.Height - 1)
        ' Items that are neither selected nor pressed are not drawn here, so the strip background
        ' shows through them.
        If r.Width < 1 OrElse r.Height < 1 OrElse Not (e.Item.Selected OrElse e.Item.Pressed) Then Return
        ' A top-level item whose dropdown is open gets the flat dropped-down colour; a selected one
        ' gets the selection gradient.
        Dim b As Brush
        If e.Item.Pressed AndAlso Not e.Item.IsOnDropDown Then
            b = New SolidBrush(ColorTable.DroppedDownItemBackground)
        Else
            b = New System.Drawing.Drawing2D.LinearGradientBrush(r, c.SelectionTopGradient, c.SelectionBottomGradient, 90.0F)
        End If
        ' The Using block disposes whichever brush the branch above created.
        Using b
            Using pen As New Pen(c.SelectionBorder)
                If RoundedEdges Then
                    ' The smoothing mode is set on the shared Graphics and is not reset, so later
                    ' drawing with the same Graphics in this pass is also antialiased.
                    e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
                    Using path As System.Drawing.Drawing2D.GraphicsPath = RoundRect(r, 3)
                        e.Graphics.FillPath(b, path)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                Else
                    e.Graphics.FillRectangle(b, r)
                    e.Graphics.DrawRectangle(pen, r)
                End If
            End Using
        End Using
    End Sub

    Protected Overrides Sub OnRenderImageMargin(ByVal e As ToolStripRenderEventArgs)
        ' Fills the whole image column of a dropdown in one flat colour.
        Using b As New SolidBrush(ColorTable.ImageMargin)
            e.Graphics.FillRectangle(b, e.AffectedBounds)
        End Using
    End Sub

    Protected Overrides Sub OnRenderSeparator(ByVal e As ToolStripSeparatorRenderEventArgs)
        ' The line sits halfway down the item, at y=11 for an item 22 high. It starts at x=28 and
        ' stops 2 pixels short of the right edge.
        Dim y As Integer = e.Item.Height \ 2
        Using pen As New Pen(ColorTable.Separator)
            e.Graphics.DrawLine(pen, 28, y, e.Item.Width - 2, y)
        End Using
    End Sub

    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
        ' Only dropdowns get a border; menu and status strips are drawn without one. Width-1 and
        ' Height-1 keep the rectangle's right and bottom lines inside the strip.
        If Not TypeOf e.ToolStrip Is ToolStripDropDown Then Return
        Using pen As New Pen(ColorTable.CommonColorTable.DropdownBorder)
            e.Graphics.DrawRectangle(pen, 0, 0, e.ToolStrip.Width - 1, e.ToolStrip.Height - 1)
        End Using
    End Sub

    Protected Overrides Sub OnRenderArrow(ByVal e As ToolStripArrowRenderEventArgs)
        ' Sets only the colour; the base renderer still draws the arrow's shape and position.
        e.ArrowColor = ColorTable.CommonColorTable.Arrow
        MyBase.OnRenderArrow(e)
    End Sub

End Class

''' <summary>
''' Adds nothing to MenuStrip. The same holds for the four classes below, which behave exactly like
''' their base controls.
''' </summary>
Public Class iTalk_MenuStrip
    Inherits MenuStrip
End Class

Public Class iTalk_StatusStrip
    Inherits StatusStrip
End Class

Public Class iTalk_Label
    Inherits Label
End Class

Public Class iTalk_Listview
    Inherits ListView
End Class

Public Class iTalk_GroupBox
    Inherits GroupBox
End Class

''' <summary>
''' A button drawn as a rounded box filled top to bottom with FillTop to FillBottom (the strip
''' background colours), its image at the left (or centred for MiddleCenter) and its text placed
''' by TextAlignment in the space beside the image.
''' </summary>
Public Class iTalk_Button_1
    Inherits Button

    ''' <summary>
    ''' Horizontal placement of the caption within the text area that OnPaint works out.
    ''' </summary>
    Public Property TextAlignment As StringAlignment = StringAlignment.Center
    ''' <summary>
    ''' These fields are protected so a subclass can replace them in its constructor. Field
    ''' initialisers run before a derived constructor's body, so the subclass's values win.
    ''' </summary>
    Protected FillTop As Color = New MSColorTable().BackgroundTopGradient
    Protected FillBottom As Color = New MSColorTable().BackgroundBottomGradient

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' The box is one pixel smaller than the control so the outline's right and bottom lines
        ' stay visible. Below 8 pixels, two corner squares of side 8 would not fit.
        Dim box As New Rectangle(0, 0, Width - 1, Height - 1)
        If box.Width < 8 OrElse box.Height < 8 Then Return
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Using path As System.Drawing.Drawing2D.GraphicsPath = RoundRect(box, 4), b As New System.Drawing.Drawing2D.LinearGradientBrush(box, FillTop, FillBottom, 90.0F), pen As New Pen(New DefaultCColorTable().SelectionBorder)
            g.FillPath(b, path)
            g.DrawPath(pen, path)
        End Using
        ' By default the text has a 6-pixel margin on each side, so a button 100 wide gives x from
        ' 6 to 94.
        Dim area As New Rectangle(6, 0, Width - 12, Height)
        If Image IsNot Nothing Then
            ' For Width 100 and an image 16 wide aligned left, x=6 and the text area starts at 26
            ' with width 68, keeping the 6-pixel right margin. With MiddleCenter, x=42 and the
            ' text keeps the full area and is drawn over the image.
            Dim x As Integer = If(ImageAlign = ContentAlignment.MiddleCenter, (Width - Image.Width) \ 2, 6)
            g.DrawImage(Image, x, (Height - Image.Height) \ 2, Image.Width, Image.Height)
            If ImageAlign <> ContentAlignment.MiddleCenter Then area = New Rectangle(x + Image.Width + 4, 0, Width - x - Image.Width - 10, Height)
        End If
        ' The text is drawn gray when the button is disabled, whatever ForeColor is set to.
        Using sf As New StringFormat With {.Alignment = TextAlignment, .LineAlignment = StringAlignment.Center}, tb As New SolidBrush(If(Enabled, ForeColor, Color.Gray))
            g.DrawString(Text, Font, tb, area, sf)
        End Using
    End Sub

End Class

''' <summary>
''' The dark variant of iTalk_Button_1: filled with the colour table's text colour, for white text.
''' </summary>
Public Class iTalk_Button_2
    Inherits iTalk_Button_1

    Public Sub New()
        ' Runs after the base field initialisers and overwrites them. With equal top and bottom
        ' colours, the gradient becomes a flat fill.
        FillTop = New DefaultCColorTable().TextColor
        FillBottom = FillTop
    End Sub

End Class

''' <summary>
''' A rounded outline in the selection border colour around the panel's contents.
''' </summary>
Public Class iTalk_Panel
    Inherits Panel

    Public Sub New()
        ' Repaints the whole panel on resize, so the outline is redrawn at the new size and not
        ' only over the newly exposed strip.
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Below 16 pixels, the two 12-pixel corner squares of a radius-6 outline would not fit, so
        ' only the base painting happens.
        If Width < 16 OrElse Height < 16 Then Return
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Using path As System.Drawing.Drawing2D.GraphicsPath = RoundRect(New Rectangle(0, 0, Width - 1, Height - 1), 6), pen As New Pen(New DefaultCColorTable().SelectionBorder)
            e.Graphics.DrawPath(pen, path)
        End Using
    End Sub

End Class

''' <summary>
''' Draws its own tabs when DrawMode is OwnerDrawFixed: the selected tab in the strip's top
''' colour (the tab pages' colour), the others in its bottom colour, captions centred.
''' </summary>
Public Class iTalk_TabControl
    Inherits TabControl

    ''' <summary>
    ''' Called only when DrawMode is owner-drawn. Colours come from a new MSColorTable on each call,
    ''' so this control is not affected by any renderer's ColorTable.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        Dim t As New MSColorTable
        Dim r As Rectangle = GetTabRect(e.Index)
        Using b As New SolidBrush(If(e.Index = SelectedIndex, t.BackgroundTopGradient, t.BackgroundBottomGradient)), tb As New SolidBrush(t.CommonColorTable.TextColor), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            e.Graphics.FillRectangle(b, r)
            e.Graphics.DrawString(TabPages(e.Index).Text, Font, tb, r, sf)
        End Using
        ' The base call comes last and raises DrawItem, so handlers attached to the event draw
        ' over this tab.
        MyBase.OnDrawItem(e)
    End Sub

End Class

''' <summary>
''' A text box with TextAlignment; a transparent BackColor leaves its own colour.
''' </summary>
Public Class iTalk_TextBox_Small
    Inherits TextBox

    ''' <summary>
    ''' Any colour with alpha below 255 is ignored, not only Transparent, so the previous colour
    ''' stays in effect.
    ''' </summary>
    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As Color)
            ' A text box cannot show the Transparent the designer sets; it keeps its own colour.
            If value.A = 255 Then MyBase.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Another name for TextAlign; reading or writing either one affects the same setting.
    ''' </summary>
    Public Property TextAlignment As HorizontalAlignment
        Get
            Return TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            TextAlign = value
        End Set
    End Property

End Class

''' <summary>
''' As iTalk_TextBox_Small, with an Image the designer can set (kept, not drawn).
''' </summary>
Public Class iTalk_TextBox_Big
    Inherits iTalk_TextBox_Small

    Public Property Image As Image

End Class
End Namespace
