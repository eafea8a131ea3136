' Loads one visit's prescribed treatments and lab results from MySQL into the form's grids, and
' handles tab, list view and menu events on the main form. loadtreatment runs eight queries
' through one adapter into one DataSet, all keyed by the same visit id. It then copies each result
' table into its own grid by table position, so the order of the Fill calls decides which grid
' shows which lab section. A wait form covers the load and is closed on both success and failure.
' The other handlers owner-draw the tab strip and the list view headers, and forward double-clicks
' and a menu item to other forms or menu items.
Imports MySql.Data.MySqlClient
Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Values are written by cell position, not by column name. DataGridView2 therefore needs at
    ''' least five columns, and each lab grid needs at least four.
    ''' </summary>
    Sub loadtreatment(visitid As String)
        Dim cmd1 As New MySqlCommand()
        Dim da As New MySqlDataAdapter
        Dim ds As New DataSet
        Dim con1 As New MySqlConnection
        Dim query, haematology, immunology, cp, endocrinology, histology, microbiology, ultrasound As String
        con1.ConnectionString = connection

        ' The wait form is shown before any database work and must be closed on every exit path.
        ' Both the success path and the Catch close it.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            ' Opening here keeps one connection open across all eight Fill calls, because an
            ' adapter leaves an already open connection open instead of opening and closing it per
            ' call.
            If con1.State = ConnectionState.Closed Then
                con1.Open()
            End If

            ' The treatment grid is always emptied, so a visit with no treatments shows an empty
            ' grid rather than the previous visit's rows.
            DataGridView2.Rows.Clear()


            ' MySQL CONCAT returns NULL when any argument is NULL, so one missing piece blanks the
            ' whole treatment text. Example: dose 5, unit mg, route oral, frequency bd, duration
            ' 7, unit2 days gives '5 mg, oral (bd)  for 7 days', with two spaces before 'for' from
            ' the literal pieces.
            query = "select concat(dose, ' ' , unit , ', ' , route , ' (' , frequency , ') ' , ' for ' , duration , ' ' , unit2) as treatment,drugname,additionalinstruct,instructions,dateadded from treatment where visitid =@visitid;"
            ' Each lab query inner-joins lab_request to testranges on the test name. A requested
            ' test with no matching testranges row is not returned at all, and a name with several
            ' range rows comes back once per row. The seven queries differ only in the typee
            ' value.
            haematology = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Haematology' and a.visitid=@visitid"
            immunology = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Immunology' and a.visitid=@visitid"
            cp = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Chemical Pathology' and a.visitid=@visitid"
            endocrinology = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Endocrinology' and a.visitid=@visitid"
            histology = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Histology' and a.visitid=@visitid"
            microbiology = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Microbiology' and a.visitid=@visitid"
            ultrasound = "select a.labtestname as labtestname,a.results as results,a.comment as comment,b.ranges as ranges from lab_request a,testranges b where b.testname=a.labtestname and a.typee='Ultrasound' and a.visitid=@visitid"


            ' The single @visitid parameter stays on the command, so each later query only swaps
            ' CommandText and reuses it.
            With cmd1
                .CommandText = query
                .Connection = con1
                .Parameters.AddWithValue("@visitid", visitid)
            End With
            With da
                .SelectCommand = cmd1
                .Fill(ds, "table1")
            End With
            ' Tables land in ds in Fill order: 0 treatments, 1 Haematology, 2 Immunology, 3
            ' Chemical Pathology, 4 Endocrinology, 5 Histology, 6 Microbiology, 7 Ultrasound. The
            ' loops below read them by index, not by name, so reordering these calls moves results
            ' into other grids.
            da.SelectCommand.CommandText = haematology
            da.Fill(ds, "haematology")
            da.SelectCommand.CommandText = immunology
            da.Fill(ds, "Immunology")
            da.SelectCommand.CommandText = cp
            da.Fill(ds, "Chemical_Pathology")
            da.SelectCommand.CommandText = endocrinology
            da.Fill(ds, "Endocrinology")
            da.SelectCommand.CommandText = histology
            da.Fill(ds, "Histology")
            da.SelectCommand.CommandText = microbiology
            da.Fill(ds, "Microbiology")
            da.SelectCommand.CommandText = ultrasound
            da.Fill(ds, "Ultrasound")
            ' c numbers the treatment rows for display starting at 1, so it always equals i + 1.
            Dim c As Integer = 1
            If ds.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                    DataGridView1.AllowUserToAddRows = True


                    ' Writing to Rows.Item(i) right after Rows.Add relies on the grid being empty
                    ' after the Clear above, which puts the added row at index i.
                    DataGridView2.Rows.Add()


                    With DataGridView2

                        .Font = New Font("tahoma", 12)


                        .GridColor = Color.Black

                        .Rows.Item(i).Cells(0).Value = c
                        .Rows.Item(i).Cells(1).Value = ds.Tables(0).Rows(i).Item("drugname")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(0).Rows(i).Item("treatment")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(0).Rows(i).Item("instructions")
                        .Rows.Item(i).Cells(4).Value = ds.Tables(0).Rows(i).Item("dateadded")


                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)


                    End With

                    ' Rows whose index is not a multiple of 3 are tinted. Indexes 0, 3 and 6 keep
                    ' the default colour, while 1, 2, 4 and 5 become AliceBlue. Every lab grid
                    ' below uses the same pattern.
                    If DataGridView2.Rows(i).Index Mod 3 <> 0 Then DataGridView2.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                    c += 1

                Next
                DataGridView2.Refresh()
            End If

            If ds.Tables(1).Rows.Count > 0 Then
                ' This grid is cleared only inside the check; showsummarydetails_patient has
                ' already emptied every grid before this load.
                MetroGrid5.Rows.Clear()
                For i As Integer = 0 To ds.Tables(1).Rows.Count - 1

                    MetroGrid5.Rows.Add()
                    With MetroGrid5

                        .Font = New Font("Tahoma", 12)

                        ' Columns 0 to 3 take test name, result, reference range and comment. The
                        ' range comes from testranges and the rest from lab_request.
                        .Rows.Item(i).Cells(0).Value = ds.Tables(1).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(1).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(1).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(1).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid5.Rows(i).Index Mod 3 <> 0 Then MetroGrid5.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If


            ' Immunology results in table 2 go to MetroGrid4, ahead of MetroGrid6, so grid numbers
            ' do not follow table order.
            If ds.Tables(2).Rows.Count > 0 Then
                MetroGrid4.Rows.Clear()
                For i As Integer = 0 To ds.Tables(2).Rows.Count - 1

                    MetroGrid4.Rows.Add()
                    With MetroGrid4

                        .Font = New Font("Tahoma", 12)

                        .Rows.Item(i).Cells(0).Value = ds.Tables(2).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(2).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(2).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(2).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid4.Rows(i).Index Mod 3 <> 0 Then MetroGrid4.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If

            ' Tables 3 to 7 are copied the same way into MetroGrid6 through MetroGrid10, in that
            ' order.
            If ds.Tables(3).Rows.Count > 0 Then
                MetroGrid6.Rows.Clear()
                For i As Integer = 0 To ds.Tables(3).Rows.Count - 1

                    MetroGrid6.Rows.Add()
                    With MetroGrid6

                        .Font = New Font("Tahoma", 12)

                        .Rows.Item(i).Cells(0).Value = ds.Tables(3).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(3).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(3).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(3).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid6.Rows(i).Index Mod 3 <> 0 Then MetroGrid6.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If

            If ds.Tables(4).Rows.Count > 0 Then
                MetroGrid7.Rows.Clear()
                For i As Integer = 0 To ds.Tables(4).Rows.Count - 1

                    MetroGrid7.Rows.Add()
                    With MetroGrid7

                        .Font = New Font("Tahoma", 12)

                        .Rows.Item(i).Cells(0).Value = ds.Tables(4).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(4).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(4).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(4).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid7.Rows(i).Index Mod 3 <> 0 Then MetroGrid7.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If

            If ds.Tables(5).Rows.Count > 0 Then
                MetroGrid8.Rows.Clear()
                For i As Integer = 0 To ds.Tables(5).Rows.Count - 1

                    MetroGrid8.Rows.Add()
                    With MetroGrid8

                        .Font = New Font("Tahoma", 12)

                        .Rows.Item(i).Cells(0).Value = ds.Tables(5).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(5).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(5).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(5).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid8.Rows(i).Index Mod 3 <> 0 Then MetroGrid8.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If

            If ds.Tables(6).Rows.Count > 0 Then
                MetroGrid9.Rows.Clear()
                For i As Integer = 0 To ds.Tables(6).Rows.Count - 1

                    MetroGrid9.Rows.Add()
                    With MetroGrid9

                        .Font = New Font("Tahoma", 12)

                        .Rows.Item(i).Cells(0).Value = ds.Tables(6).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(6).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(6).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(6).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid9.Rows(i).Index Mod 3 <> 0 Then MetroGrid9.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If

            If ds.Tables(7).Rows.Count > 0 Then
                MetroGrid10.Rows.Clear()
                For i As Integer = 0 To ds.Tables(7).Rows.Count - 1

                    MetroGrid10.Rows.Add()
                    With MetroGrid10

                        .Font = New Font("Tahoma", 12)
                        .Rows.Item(i).Cells(0).Value = ds.Tables(7).Rows(i).Item("labtestname")
                        .Rows.Item(i).Cells(1).Value = ds.Tables(7).Rows(i).Item("results")
                        .Rows.Item(i).Cells(2).Value = ds.Tables(7).Rows(i).Item("ranges")
                        .Rows.Item(i).Cells(3).Value = ds.Tables(7).Rows(i).Item("comment")
                        .AutoResizeRows()
                        .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                    End With

                    If MetroGrid10.Rows(i).Index Mod 3 <> 0 Then MetroGrid10.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next
            End If


            ' This point is reached only when every query and grid copy succeeded.
            If con1.State = ConnectionState.Open Then
                con1.Close()
            End If

            da.Dispose()
            cmd1.Dispose()

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            ' On any failure the wait form is still closed, so the form is not left covered. The
            ' full exception text, including the stack trace, is shown to the user.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try


    End Sub


    Private Sub ITalk_Button_14_Click(sender As Object, e As EventArgs) Handles ITalk_Button_14.Click
        ' Passes the labels and picture shown for the current patient to viewregpatient, with an
        ' empty string as the first argument and 0 as the sixth.
        viewregpatient("", Label24.Text, PictureBox1.Image, Label18.Text, Label19.Text, 0, Label20.Text, Label34.Text)

    End Sub


    ''' <summary>
    ''' Runs once per tab while the tab control is owner-drawn. Each tab gets a fixed colour by
    ''' position, but only tabs 0 to 6 have one, so any later tab gets no fill here before its text
    ''' is drawn.
    ''' </summary>
    Private Sub TabControl_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim tc As TabControl = CType(sender, TabControl)
        Dim title As String = tc.TabPages(e.Index).Text
        Dim g As Graphics = e.Graphics
        Dim fnt As Font = tc.Font
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        Dim btext As New SolidBrush(Color.Black)
        Dim r As RectangleF = tc.GetTabRect(e.Index)
        Select Case e.Index
            Case 0
                g.FillRectangle(Brushes.GreenYellow, r)
            Case 1
                g.FillRectangle(Brushes.DarkGray, r)
            Case 2
                g.FillRectangle(Brushes.MediumTurquoise, r)
            Case 3
                g.FillRectangle(Brushes.DeepSkyBlue, r)
            Case 4
                g.FillRectangle(Brushes.DarkOrange, r)
            Case 5
                g.FillRectangle(Brushes.Firebrick, r)
            Case 6
                g.FillRectangle(Brushes.BlueViolet, r)
        End Select
        ' The selected tab is overpainted white in place of its colour and gets dark grey text. A
        ' new font and brush are created for it.
        If tc.SelectedIndex = e.Index Then
            fnt = New Font(fnt, FontStyle.Regular)
            btext.Dispose()
            btext = New SolidBrush(Color.FromArgb(50, 50, 50))
            g.FillRectangle(Brushes.White, r)
        End If
        g.DrawString(title, fnt, btext, r, sf)
        sf.Dispose()
        btext.Dispose()
        ' Only the font created for the selected tab is disposed, because tc.Font belongs to the
        ' control and must stay alive.
        If fnt IsNot tc.Font Then fnt.Dispose()
    End Sub

    Private Sub CloseVisitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CloseVisitToolStripMenuItem1.Click
        ' closevisit is closed first so it can be shown again as a modal dialog with the fresh
        ' values set below.
        closevisit.Close()

        ' Cells are read by their position in SelectedCells, so at least five cells must be
        ' selected or this throws. Item 1 must hold an Image, and items 2 to 4 hold text.
        closevisit.PictureBox1.Image = MetroGrid2.SelectedCells.Item(1).Value
        closevisit.TextBox2.Text = MetroGrid2.SelectedCells.Item(2).Value
        closevisit.TextBox3.Text = MetroGrid2.SelectedCells.Item(3).Value
        closevisit.TextBox4.Text = MetroGrid2.SelectedCells.Item(4).Value

        ' Passes the current row index of MetroGrid2 to the dialog before it opens.
        closevisit.currentcell = MetroGrid2.CurrentRow.Index
        closevisit.ShowDialog()

    End Sub

    ''' <summary>
    ''' A double-click on either list view runs the same action as ToolStripMenuItem2, but only when
    ''' an item is selected, so a double-click on empty space does nothing.
    ''' </summary>
    Private Sub ListView2_DoubleClick(sender As Object, e As EventArgs) Handles ListView2.DoubleClick
        If ListView2.SelectedItems.Count > 0 Then

            ToolStripMenuItem2.PerformClick()
        End If
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count > 0 Then

            ToolStripMenuItem2.PerformClick()
        End If
    End Sub

    Private Sub listView2_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles ListView2.DrawColumnHeader

        Dim sf As New StringFormat()
        ' Left-aligned headers keep the StringFormat default, Near.
        If e.Header.TextAlign = HorizontalAlignment.Center Then
            sf.Alignment = StringAlignment.Center
        ElseIf e.Header.TextAlign = HorizontalAlignment.Right Then
            sf.Alignment = StringAlignment.Far
        End If


        ' The default background is drawn first and then covered with DimGray, which keeps the
        ' white header text readable.
        e.DrawBackground()

        ' Draw Background
        If (sender.name = "ListView2") Then


            e.Graphics.FillRectangle(Brushes.DimGray, e.Bounds)


        End If


        ' font
        Dim drawFont As New Font("Segoe UI", 11, FontStyle.Regular)
        ' Draw Text
        e.Graphics.DrawString(e.Header.Text, drawFont, Brushes.White, e.Bounds, sf)
    End Sub

    Private Sub ListView2_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles ListView2.DrawItem
        ' The system draws the items, and only the column headers are custom drawn.
        e.DrawDefault = True
    End Sub
End Class
