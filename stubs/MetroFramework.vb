' Stand-in for the MetroFramework control library (not served by any registry here).
' Each control derives from the nearest WinForms control and behaves as it does; the Metro styling
' properties are kept so the designers can set them, and only the tile paints anything of its own
' (its count and image).
Imports System.ComponentModel

Namespace MetroFramework

    Public Enum MetroColorStyle
        [Default]
        Black
        White
        Silver
        Blue
        Green
        Lime
        Teal
        Orange
        Brown
        Pink
        Magenta
        Purple
        Red
        Yellow
    End Enum

    Public Enum MetroThemeStyle
        [Default]
        Light
        Dark
    End Enum

    Public Enum MetroTextBoxSize
        Small
        Medium
        Tall
    End Enum

    Public Enum MetroTextBoxWeight
        Light
        Regular
        Bold
    End Enum

    Public Enum MetroLabelSize
        Small
        Medium
        Tall
    End Enum

    Public Enum MetroLabelWeight
        Light
        Regular
        Bold
    End Enum

End Namespace

Namespace MetroFramework.Controls

    Public Class MetroTile
        Inherits Button
        Public Property ActiveControl As Control
        Public Property Style As MetroColorStyle
        Public Property TileImage As Image
        Public Property TileImageAlign As ContentAlignment = ContentAlignment.TopLeft
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
        Public Property UseSelectable As Boolean
        Public Property UseStyleColors As Boolean
        Public Property UseTileImage As Boolean

        Private _tileCount As Integer
        Public Property TileCount As Integer
            Get
                Return _tileCount
            End Get
            Set(value As Integer)
                _tileCount = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If UseTileImage AndAlso TileImage IsNot Nothing Then
                ' The image always starts at the top-left, stretched to no more than the tile's
                ' size less a 2-pixel margin, and TileImageAlign is ignored; the MetroFramework
                ' tile places the image by TileImageAlign.
                pevent.Graphics.DrawImage(TileImage, 2, 2, Math.Min(TileImage.Width, Width - 4), Math.Min(TileImage.Height, Height - 4))
            End If
            If _tileCount <> 0 Then
                Dim s = _tileCount.ToString()
                Dim sz = pevent.Graphics.MeasureString(s, Font)
                pevent.Graphics.DrawString(s, Font, New SolidBrush(ForeColor), Width - sz.Width - 4, 4)
            End If
        End Sub
    End Class

    Public Class MetroTextBox
        Inherits TextBox

        Public Class MetroTextButton
            Inherits Button
            Public Property Style As MetroColorStyle
            Public Property Theme As MetroThemeStyle
            Public Property UseSelectable As Boolean
            Public Property UseStyleColors As Boolean
        End Class

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CustomButton As New MetroTextButton With {.Visible = False}
        Public Property DisplayIcon As Boolean
        Public Property FontSize As MetroTextBoxSize = MetroTextBoxSize.Small
        Public Property FontWeight As MetroTextBoxWeight = MetroTextBoxWeight.Regular
        ''' <summary>
        ''' PromptText and WaterMark are only stored here and never drawn, so an empty box stays
        ''' blank, whereas the MetroFramework text box shows this hint text while it is empty.
        ''' </summary>
        Public Property PromptText As String = ""
        Public Property ShowButton As Boolean
        Public Property Style As MetroColorStyle
        Public Property UseSelectable As Boolean
        Public Property WaterMark As String = ""
        Public Property WaterMarkColor As Color
        Public Property WaterMarkFont As Font
    End Class

    Public Class MetroGrid
        Inherits DataGridView
        Public Property Style As MetroColorStyle
        Public Property Theme As MetroThemeStyle
    End Class

    Public Class MetroLabel
        Inherits Label
        ''' <summary>
        ''' FontSize and FontWeight are only stored here and the label draws with its ordinary Font,
        ''' whereas the MetroFramework label picks its font from these two and not from Font.
        ''' </summary>
        Public Property FontSize As MetroLabelSize = MetroLabelSize.Medium
        Public Property FontWeight As MetroLabelWeight = MetroLabelWeight.Light
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
    End Class

    Public Class MetroListView
        Inherits ListView
        Public Property Style As MetroColorStyle
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
        Public Property UseSelectable As Boolean
        Public Property UseStyleColors As Boolean

        ' MetroListView draws its own rows when OwnerDraw is on; the stand-in draws them as ListView does.
        Protected Overrides Sub OnDrawColumnHeader(e As DrawListViewColumnHeaderEventArgs)
            e.DrawDefault = True
            MyBase.OnDrawColumnHeader(e)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawListViewItemEventArgs)
            e.DrawDefault = True
            MyBase.OnDrawItem(e)
        End Sub

        Protected Overrides Sub OnDrawSubItem(e As DrawListViewSubItemEventArgs)
            e.DrawDefault = True
            MyBase.OnDrawSubItem(e)
        End Sub
    End Class

    Public Class MetroPanel
        Inherits Panel
        Public Property HorizontalScrollbarBarColor As Boolean
        Public Property HorizontalScrollbarHighlightOnWheel As Boolean
        Public Property HorizontalScrollbarSize As Integer
        Public Property VerticalScrollbarBarColor As Boolean
        Public Property VerticalScrollbarHighlightOnWheel As Boolean
        Public Property VerticalScrollbarSize As Integer
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
        Public Property UseStyleColors As Boolean
    End Class

    Public Class MetroTabPage
        Inherits TabPage
        Public Property HorizontalScrollbarBarColor As Boolean
        Public Property HorizontalScrollbarHighlightOnWheel As Boolean
        Public Property HorizontalScrollbarSize As Integer
        Public Property VerticalScrollbarBarColor As Boolean
        Public Property VerticalScrollbarHighlightOnWheel As Boolean
        Public Property VerticalScrollbarSize As Integer
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
    End Class

    Public Class MetroTabControl
        Inherits TabControl
        Public Property Style As MetroColorStyle
        Public Property UseSelectable As Boolean
    End Class

    Public Class MetroCheckBox
        Inherits CheckBox
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
        Public Property UseSelectable As Boolean
    End Class

    Public Class MetroRadioButton
        Inherits RadioButton
        Public Property UseCustomBackColor As Boolean
        Public Property UseCustomForeColor As Boolean
        Public Property UseSelectable As Boolean
    End Class

    Public Class MetroComboBox
        Inherits ComboBox
        Public Property UseSelectable As Boolean
    End Class

    Public Class MetroContextMenu
        Inherits ContextMenuStrip
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class MetroProgressBar
        Inherits ProgressBar
    End Class

End Namespace

Namespace MetroFramework.Forms

    Public Enum MetroFormBorderStyle
        None
        FixedSingle
    End Enum

    Public Class MetroForm
        Inherits Form
        Public Property Style As MetroColorStyle
        Public Shadows Property BorderStyle As MetroFormBorderStyle
    End Class

End Namespace

Namespace MetroFramework.Drawing.Html

    Public Class HtmlToolTip
        Inherits ToolTip
    End Class

End Namespace
