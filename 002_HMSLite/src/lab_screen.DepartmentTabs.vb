' Handles two parts of the lab form: a button that starts the background worker, and the custom
' painting of the tab headers. Clicks while the worker is already busy are ignored. Each tab is
' filled with a fixed color chosen by its position, and the selected tab is painted white. The
' title is then drawn centred in black.
Imports System.Data.SqlClient
Imports Syncfusion.WinForms.DataGrid
Partial Public Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' RunWorkerAsync throws if the worker is already running, so a repeated click is simply
        ' dropped.
        If loadtables.IsBusy = True Then
            Return
        End If
        loadtables.RunWorkerAsync()
    End Sub
    Public Delegate Sub FunctionCall4(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    Public Delegate Sub FunctionCallauto(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object)
    Private Sub TabControl_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        ' Raised once per tab header while the control is owner-drawn; e.Index picks the tab and
        ' its bounds.
        Dim tc As System.Windows.Forms.TabControl = CType(sender, System.Windows.Forms.TabControl)
        Dim title As String = tc.TabPages(e.Index).Text
        Dim g As System.Drawing.Graphics = e.Graphics
        Dim f As System.Drawing.Font = tc.Font
        Dim sf2 As System.Drawing.StringFormat = New System.Drawing.StringFormat
        sf2.Alignment = System.Drawing.StringAlignment.Center
        sf2.LineAlignment = System.Drawing.StringAlignment.Center
        ' sf is the same object as sf2, so the single Dispose at the end releases the format only
        ' after DrawString has used it.
        Dim sf As System.Drawing.StringFormat = sf2
        Dim sb As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        Dim r As System.Drawing.RectangleF = tc.GetTabRect(e.Index)
        ' Only indices 0 to 12 have colors, e.g. tab 3 gets OrangeRed; a tab at index 13 or later
        ' gets no fill here.
        Select Case (e.Index)
            Case 0
                g.FillRectangle(System.Drawing.Brushes.Pink, r)
            Case 1
                g.FillRectangle(System.Drawing.Brushes.Orange, r)
            Case 2
                g.FillRectangle(System.Drawing.Brushes.Bisque, r)
            Case 3
                g.FillRectangle(System.Drawing.Brushes.OrangeRed, r)
            Case 4
                g.FillRectangle(System.Drawing.Brushes.YellowGreen, r)
            Case 5
                g.FillRectangle(System.Drawing.Brushes.MediumTurquoise, r)
            Case 6
                g.FillRectangle(System.Drawing.Brushes.MistyRose, r)
            Case 7
                g.FillRectangle(System.Drawing.Brushes.DarkSeaGreen, r)
            Case 8
                g.FillRectangle(System.Drawing.Brushes.LightBlue, r)
            Case 9
                g.FillRectangle(System.Drawing.Brushes.PaleTurquoise, r)
            Case 10
                g.FillRectangle(System.Drawing.Brushes.LightPink, r)
            Case 11
                g.FillRectangle(System.Drawing.Brushes.LightSteelBlue, r)
            Case 12
                g.FillRectangle(System.Drawing.Brushes.Beige, r)
        End Select


        ' The selected tab's color is painted over with white, and a new Regular font is created
        ' for it.
        If (tc.SelectedIndex = e.Index) Then
            f = New System.Drawing.Font(f, System.Drawing.FontStyle.Regular)
            sb.Dispose()
            sb = New System.Drawing.SolidBrush(System.Drawing.Color.Black)
            g.FillRectangle(System.Drawing.Brushes.White, r)
        End If
        g.DrawString(title, f, sb, r, sf)
        sb.Dispose()
        sf2.Dispose()
        ' Disposes only the font created above; tc.Font belongs to the control and is still needed
        ' for later paints.
        If f IsNot tc.Font Then f.Dispose()
    End Sub

End Class
