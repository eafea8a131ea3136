' Stand-in for the Syncfusion WinForms controls (not served by any registry here): the SfForm base
' form with its MDI-child icon style, and the SplitButton with its drop-down items. Each behaves as
' the nearest WinForms control does.

Namespace Syncfusion.WinForms.Controls

    Public Class SfForm
        Inherits Form

        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Style As New Styles.FormStyleInfo
    End Class

End Namespace

Namespace Syncfusion.WinForms.Controls.Styles

    Public Class FormStyleInfo
        Public ReadOnly Property MdiChild As New MdiChildStyleInfo
    End Class

    Public Class MdiChildStyleInfo
        Public Property IconHorizontalAlignment As HorizontalAlignment = HorizontalAlignment.Left
        Public Property IconVerticalAlignment As VisualStyles.VerticalAlignment = VisualStyles.VerticalAlignment.Center
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Tools

    ''' <summary>
    ''' An item of a SplitButton's drop-down.
    ''' </summary>
    Public Class toolstripitem
        Inherits ToolStripMenuItem
    End Class

    ''' <summary>
    ''' A button whose right-hand arrow opens a drop-down of items. A click on the rest of the
    ''' button raises Click; a click on an item raises DropDowItemClicked with that item.
    ''' </summary>
    Public Class SplitButton
        Inherits Button

        Private Const ArrowWidth As Integer = 18
        Private ReadOnly _dropDown As New ContextMenuStrip

        Public Event DropDowItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

        Public Sub New()
            AddHandler _dropDown.ItemAdded, AddressOf DropDown_ItemAdded
            AddHandler _dropDown.ItemRemoved, AddressOf DropDown_ItemRemoved
        End Sub

        ''' <summary>
        ''' The items the arrow shows (Add or AddRange toolstripitem objects).
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DropDownItems As ToolStripItemCollection
            Get
                Return _dropDown.Items
            End Get
        End Property

        Private Sub DropDown_ItemAdded(sender As Object, e As ToolStripItemEventArgs)
            AddHandler e.Item.Click, AddressOf Item_Click
        End Sub

        Private Sub DropDown_ItemRemoved(sender As Object, e As ToolStripItemEventArgs)
            RemoveHandler e.Item.Click, AddressOf Item_Click
        End Sub

        Private Sub Item_Click(sender As Object, e As EventArgs)
            RaiseEvent DropDowItemClicked(Me, New ToolStripItemClickedEventArgs(CType(sender, System.Windows.Forms.ToolStripItem)))
        End Sub

        Protected Overrides Sub OnMouseDown(mevent As MouseEventArgs)
            ' A press on the arrow opens the drop-down instead of pressing the button, so no Click
            ' follows it.
            If mevent.Button = MouseButtons.Left AndAlso mevent.X >= Width - ArrowWidth Then
                _dropDown.Show(Me, New Point(0, Height))
                Return
            End If
            MyBase.OnMouseDown(mevent)
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim x As Integer = Width - ArrowWidth
            pevent.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            Dim cx As Integer = x + ArrowWidth \ 2
            Dim cy As Integer = Height \ 2
            pevent.Graphics.FillPolygon(New SolidBrush(ForeColor), New Point() {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                _dropDown.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
