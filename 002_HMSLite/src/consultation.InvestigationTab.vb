' Lets the user add and remove requested investigations in seven category lists on the
' consultation form: Haematology, Immunology, Chemical Pathology, Endocrinology, Histology,
' Microbiology and Ultrasound. ComboBox3 to ComboBox9 feed ListView1 to ListView7 in that order,
' through either a button click or the Enter key, and both routes call savelabtest with 0 as the
' third argument. Removal starts from one shared context menu that the lists' mouse-up handler
' opens. The Remove item picks the list to act on and calls removefromlistview, which unticks any
' matching checkbox in the paired FlowLayoutPanel and calls savelabtest with 1 as the third
' argument. The tab control's first four tabs are also custom painted.
Partial Public Class consultation
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' One handler serves all seven lists, and it dispatches on the late-bound sender name. Any
    ''' button other than left, such as a right or middle click, over an item selects that item and
    ''' opens ContextMenuStrip1 at the cursor. Clicking blank space opens no menu.
    ''' </summary>
    Private Sub ListView1_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView1.MouseUp, ListView2.MouseUp, ListView3.MouseUp, ListView4.MouseUp, ListView5.MouseUp, ListView6.MouseUp, ListView7.MouseUp

        Select Case sender.name
            Case "ListView1"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView1.GetItemAt(e.X, e.Y)

                    If ListView1.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView1.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView1, New Point(e.X, e.Y))
                    End If
                End If
            Case "ListView2"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView2.GetItemAt(e.X, e.Y)

                    If ListView2.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView2.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView2, New Point(e.X, e.Y))
                    End If
                End If
            Case "ListView3"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView3.GetItemAt(e.X, e.Y)

                    If ListView3.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView3.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView3, New Point(e.X, e.Y))
                    End If
                End If
            Case "ListView4"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView4.GetItemAt(e.X, e.Y)

                    If ListView4.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView4.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView4, New Point(e.X, e.Y))
                    End If
                End If
            Case "ListView5"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView5.GetItemAt(e.X, e.Y)

                    If ListView5.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView5.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView5, New Point(e.X, e.Y))
                    End If
                End If
            Case "ListView6"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView6.GetItemAt(e.X, e.Y)

                    If ListView6.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView6.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView6, New Point(e.X, e.Y))
                    End If
                End If
            Case "ListView7"
                If (e.Button <> Windows.Forms.MouseButtons.Left) Then

                    Dim item As ListViewItem = ListView7.GetItemAt(e.X, e.Y)

                    If ListView7.GetItemAt(e.X, e.Y) IsNot Nothing Then
                        ListView7.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip1.Show(ListView7, New Point(e.X, e.Y))
                    End If
                End If
            Case Else
        End Select
    End Sub
    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click

        ' The branches are tried from ListView1 to ListView7, and the first list whose Focus call
        ' returns True is the one handled. The text of that list's FocusedItem's first column is
        ' the test name, and the string passed with it names the category.
        If ListView1.Focus = True Then
            removefromlistview(ListView1, FlowLayoutPanel1, ListView1.FocusedItem.SubItems.Item(0).Text, "Haematology")

        ElseIf ListView2.Focus = True Then
            removefromlistview(ListView2, FlowLayoutPanel2, ListView2.FocusedItem.SubItems.Item(0).Text, "Immunology")
        ElseIf ListView3.Focus = True Then
            removefromlistview(ListView3, FlowLayoutPanel3, ListView3.FocusedItem.SubItems.Item(0).Text, "Chemical Pathology")
        ElseIf ListView4.Focus = True Then
            removefromlistview(ListView4, FlowLayoutPanel4, ListView4.FocusedItem.SubItems.Item(0).Text, "Endocrinology")
        ElseIf ListView5.Focus = True Then
            removefromlistview(ListView5, FlowLayoutPanel5, ListView5.FocusedItem.SubItems.Item(0).Text, "Histology")
        ElseIf ListView6.Focus = True Then
            removefromlistview(ListView6, FlowLayoutPanel6, ListView6.FocusedItem.SubItems.Item(0).Text, "Microbiology")
        ElseIf ListView7.Focus = True Then
            removefromlistview(ListView7, FlowLayoutPanel7, ListView7.FocusedItem.SubItems.Item(0).Text, "Ultrasound")
        End If


    End Sub
    ''' <summary>
    ''' Both outcomes of the search reach savelabtest with 1 as the third argument. The only
    ''' difference is whether a matching checkbox is also unticked. ComboBox3 is passed for every
    ''' category.
    ''' </summary>
    Sub removefromlistview(listvview As ListView, flowchat As FlowLayoutPanel, texttoremove As String, typee As String)

        Dim foundit As Integer = 0


        ' The loop variable is typed CheckBox. The name check on the next line passes only for
        ' exactly System.Windows.Forms.CheckBox and never for a subclass.
        For Each found As Windows.Forms.CheckBox In flowchat.Controls
            Dim checkversion = found.GetType.ToString.Equals("System.Windows.Forms.CheckBox")
            If checkversion Then
                Dim presentcheckbox = DirectCast(found, CheckBox)
                ' The match is an equality test on the whole string. The loop exits at the first
                ' hit, so if two boxes share a name, only the first is unticked.
                If texttoremove = presentcheckbox.Text Then
                    savelabtest(texttoremove, typee, 1, listvview, texttoremove, ComboBox3)
                    ' The box is unticked only after savelabtest has run for it.
                    presentcheckbox.Checked = False

                    foundit = 1

                    Exit For
                End If

            End If
        Next

        ' foundit stays 0 when no checkbox text matches, for example for a test entered through
        ' the combo box. The removal call is still made in that case.
        If foundit = 0 Then

            savelabtest(texttoremove, typee, 1, listvview, texttoremove, ComboBox3)

        End If

    End Sub


    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        ' Only the Haematology button skips empty or whitespace-only text. The other six buttons
        ' pass the combo text as it is.
        If Not String.IsNullOrWhiteSpace(ComboBox3.Text) Then savelabtest(ComboBox3.Text, "Haematology", 0, ListView1, ComboBox3.Text, ComboBox3)

    End Sub

    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles ITalk_Button_22.Click
        savelabtest(ComboBox4.Text, "Immunology", 0, ListView2, ComboBox4.Text, ComboBox4)

    End Sub
    Private Sub ITalk_Button_23_Click(sender As Object, e As EventArgs) Handles ITalk_Button_23.Click
        savelabtest(ComboBox5.Text, "Chemical Pathology", 0, ListView3, ComboBox5.Text, ComboBox5)

    End Sub

    Private Sub ITalk_Button_24_Click(sender As Object, e As EventArgs) Handles ITalk_Button_24.Click
        savelabtest(ComboBox6.Text, "Endocrinology", 0, ListView4, ComboBox6.Text, ComboBox6)

    End Sub

    Private Sub ITalk_Button_25_Click(sender As Object, e As EventArgs) Handles ITalk_Button_25.Click
        savelabtest(ComboBox7.Text, "Histology", 0, ListView5, ComboBox7.Text, ComboBox7)

    End Sub

    Private Sub ITalk_Button_26_Click(sender As Object, e As EventArgs) Handles ITalk_Button_26.Click
        savelabtest(ComboBox8.Text, "Microbiology", 0, ListView6, ComboBox8.Text, ComboBox8)

    End Sub

    Private Sub ITalk_Button_27_Click(sender As Object, e As EventArgs) Handles ITalk_Button_27.Click
        savelabtest(ComboBox9.Text, "Ultrasound", 0, ListView7, ComboBox9.Text, ComboBox9)

    End Sub

    ''' <summary>
    ''' Pressing Enter in any of the seven combos does the same as that category's add button. Other
    ''' keys fall through and do nothing.
    ''' </summary>
    Private Sub ComboBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox3.KeyDown, ComboBox4.KeyDown, ComboBox5.KeyDown, ComboBox6.KeyDown, ComboBox7.KeyDown, ComboBox8.KeyDown, ComboBox9.KeyDown
        Select Case sender.name

            Case "ComboBox3"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox3.Text, "Haematology", 0, ListView1, ComboBox3.Text, ComboBox3)

            Case "ComboBox4"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox4.Text, "Immunology", 0, ListView2, ComboBox4.Text, ComboBox4)
            Case "ComboBox5"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox5.Text, "Chemical Pathology", 0, ListView3, ComboBox5.Text, ComboBox5)
            Case "ComboBox6"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox6.Text, "Endocrinology", 0, ListView4, ComboBox6.Text, ComboBox6)
            Case "ComboBox7"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox7.Text, "Histology", 0, ListView5, ComboBox7.Text, ComboBox7)
            Case "ComboBox8"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox8.Text, "Microbiology", 0, ListView6, ComboBox8.Text, ComboBox8)
            Case "ComboBox9"
                If e.KeyCode = Keys.Enter Then savelabtest(ComboBox9.Text, "Ultrasound", 0, ListView7, ComboBox9.Text, ComboBox9)
            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Paints each tab header when TabControl1 raises DrawItem. Tabs 0 to 3 get fixed fills of
    ''' Pink, Orange, Bisque and OrangeRed. Tabs from index 4 up get no fill here. The selected tab
    ''' is then overpainted white, so with SelectedIndex 2 the Bisque fill is replaced by white
    ''' before the text is drawn.
    ''' </summary>
    Private Sub TabControl_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim ctrl As TabControl = DirectCast(sender, TabControl)
        Dim sText As String = ctrl.TabPages(e.Index).Text
        Dim g As Graphics = e.Graphics
        Dim font As Font = ctrl.Font
        Dim fmt As StringFormat = New StringFormat

        fmt.Alignment = StringAlignment.Center
        fmt.LineAlignment = StringAlignment.Center

        Dim brush As SolidBrush = New SolidBrush(Color.Black)
        ' GetTabRect returns an integer Rectangle. It is widened to RectangleF so that DrawString
        ' can centre the text both ways inside the tab bounds through fmt.
        Dim rec = CType(ctrl.GetTabRect(e.Index), RectangleF)
        Select Case e.Index
            Case 0
                g.FillRectangle(System.Drawing.Brushes.Pink, rec)

            Case 1
                g.FillRectangle(System.Drawing.Brushes.Orange, rec)
            Case 2
                g.FillRectangle(System.Drawing.Brushes.Bisque, rec)
            Case 3
                g.FillRectangle(System.Drawing.Brushes.OrangeRed, rec)
        End Select

        If (ctrl.SelectedIndex = e.Index) Then
            ' A new Font is built from the control's font here, which is why the disposal at the
            ' end must tell it apart from ctrl.Font.
            font = New Font(font, FontStyle.Regular)
            ' The brush is replaced with another black one, so the text colour is the same whether
            ' or not the tab is selected.
            brush.Dispose()
            brush = New SolidBrush(Color.Black)
            g.FillRectangle(System.Drawing.Brushes.White, rec)

        End If

        g.DrawString(sText, font, brush, rec, fmt)
        fmt.Dispose()
        brush.Dispose()
        ' This is a reference comparison. Only a Font created above is disposed, never the
        ' control's own font, which the control still uses.
        If font IsNot ctrl.Font Then font.Dispose()


    End Sub
End Class
