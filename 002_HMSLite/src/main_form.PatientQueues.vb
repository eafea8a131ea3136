' Runs the patient queue grids on the main form. visit_details fills MetroGrid2 with visits that
' have not ended, and loaddoctors_patient fills MetroGrid3 with visits awaiting consultation; both
' take their search text from a text box. Double-clicks and context-menu items read the selected
' row's cells by position and pass them to the client_reg_info or capture_vitals dialogs, or to
' showsummarydetails_patient. Each loader opens its own MySQL connection, shows the wait form,
' fills a DataTable and copies it row by row into the grid. The cell positions the handlers read
' must stay in step with the column order the loaders write.
Imports MySql.Data.MySqlClient
Imports System.Linq
Imports System.IO
Imports Syncfusion.WinForms.Controls
Imports DevExpress.XtraSplashScreen

Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    Private Sub MetroGrid1_DoubleClick(sender As Object, e As EventArgs) Handles MetroGrid1.DoubleClick
        ' The count check makes sure index 8 exists before it is read. Cells 8, 2, 1, 3, 4, 5, 6
        ' and 7 become facility id, registration number, picture, name, gender, age, date of birth
        ' and registration date, in the order of viewregpatient's parameters.
        If MetroGrid1.SelectedCells.Count > 8 Then viewregpatient(MetroGrid1.SelectedCells.Item(8).Value, MetroGrid1.SelectedCells.Item(2).Value, MetroGrid1.SelectedCells.Item(1).Value, MetroGrid1.SelectedCells.Item(3).Value, MetroGrid1.SelectedCells.Item(4).Value, MetroGrid1.SelectedCells.Item(5).Value, MetroGrid1.SelectedCells.Item(6).Value, MetroGrid1.SelectedCells.Item(7).Value)
    End Sub

    ''' <summary>
    ''' Right-clicking a data row selects it and makes a cell in it current, so the menu items act
    ''' on that row. Header clicks have RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub MetroGrid1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MetroGrid1.CellMouseUp
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            MetroGrid1.Rows(e.RowIndex).Selected = True
            ' rowIndex is a form field that both grids' right-click handlers write to, so it holds
            ' whichever row was right-clicked last.
            rowIndex = e.RowIndex
            MetroGrid1.CurrentCell = MetroGrid1.Rows(e.RowIndex).Cells(1)
            ContextMenuStrip1.Show(MetroGrid1, e.Location)
            ' The second Show call places the menu at the screen cursor position.
            ContextMenuStrip1.Show(Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' Does the same as the MetroGrid1 handler for the open-visits grid and its own menu.
    ''' </summary>
    Private Sub MetroGrid2_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MetroGrid2.CellMouseUp
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            MetroGrid2.Rows(e.RowIndex).Selected = True
            rowIndex = e.RowIndex
            MetroGrid2.CurrentCell = MetroGrid2.Rows(e.RowIndex).Cells(1)
            ContextMenuStrip2.Show(MetroGrid2, e.Location)
            ContextMenuStrip2.Show(Cursor.Position)
        End If
    End Sub
    ''' <summary>
    ''' Lists open visits whose status is anything but 'visit ended', joining patients to visits on
    ''' reg_no. The text in MetroTextBox2 is matched as a substring of the full name, registration
    ''' number, either name part or barcode. An empty box becomes '%%', which matches every non-null
    ''' value.
    ''' </summary>
    Sub visit_details(ByVal notnot As Integer)

        Dim cmd As MySqlCommand = New MySqlCommand
        Dim adp As MySqlDataAdapter = New MySqlDataAdapter
        Dim dt As DataTable = New DataTable
        Dim cnn As MySqlConnection = New MySqlConnection
        cnn.ConnectionString = connection
        ' The wait form is shown before the Try, so both the success path and the Catch close it.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try

            If cnn.State = ConnectionState.Closed Then
                cnn.Open()
            End If
            ' Clearing first means a reload replaces the rows instead of adding to them, and row
            ' index rws is then the row just added.
            MetroGrid2.Rows.Clear()

            ' Sorting by a.id descending puts the most recently registered patients first.
            Dim selStr As String = "select a.imageloc as imageloc,a.reg_no as reg_no,concat(a.surname,' ',a.othernames) as namee,a.gender as gender,a.age as age,a.dob as dob,a.dateadded as dateadded,b.visitid as visitid,b.startvisit as startvisit,b.endvisit as endvisit,b.statuss as statuss from patient_reg a,visit_details b where b.statuss<>'visit ended' and (concat(a.surname,' ',a.othernames) like concat('%',@search,'%') or a.reg_no like  concat('%',@search,'%') or a.othernames like concat('%',@search,'%') or a.surname like concat('%',@search,'%') or a.barcode like concat('%',@search,'%')) and a.reg_no = b.reg_no order by a.id desc"
            With cmd
                .CommandText = selStr
                .Connection = cnn
                .Parameters.AddWithValue("@search", MetroTextBox2.Text)
            End With
            With adp
                .SelectCommand = cmd
                .Fill(dt)
            End With

            ' i is the one-based number shown in column 0; the third result row shows 3.
            Dim i As Integer = 1

            For rws As Integer = 0 To dt.Rows.Count - 1
                MetroGrid2.Rows.Add()

                Dim contentImg As Image = Nothing
                Dim ms As New MemoryStream
                With MetroGrid2
                    ' If the stored image path does not exist, contentImg stays Nothing and the
                    ' photo cell is left empty.
                    If File.Exists(dt.Rows(rws).Item("imageloc")) Then
                        ' The file is copied through a memory stream into a new Bitmap, and img100
                        ' is then disposed. This releases the lock Image.FromFile holds on the
                        ' file, and the grid's image no longer depends on the stream.
                        Dim img100 As Image = Image.FromFile(dt.Rows(rws).Item("imageloc"))
                        img100.Save(ms, img100.RawFormat)
                        Using tmpImg As Image = Image.FromStream(ms)
                            contentImg = New Bitmap(tmpImg)
                        End Using
                        img100.Dispose()
                        ms.Close()
                    End If
                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black
                    ' Column layout: 0 number, 1 photo, 2 reg_no, 3 visitid, 4 name, 5 gender, 6
                    ' age, 7 dob, 8 startvisit, 9 status, 10 endvisit. capturevitals reads these
                    ' positions.
                    .Rows(rws).Cells(0).Value = i
                    .Rows(rws).Cells(1).Value = contentImg
                    .Rows(rws).Cells(2).Value = dt.Rows(rws).Item("reg_no")
                    .Rows(rws).Cells(3).Value = dt.Rows(rws).Item("visitid")
                    .Rows(rws).Cells(4).Value = dt.Rows(rws).Item("namee")
                    .Rows(rws).Cells(5).Value = dt.Rows(rws).Item("gender")
                    .Rows(rws).Cells(6).Value = dt.Rows(rws).Item("age")
                    .Rows(rws).Cells(7).Value = dt.Rows(rws).Item("dob")
                    .Rows(rws).Cells(8).Value = dt.Rows(rws).Item("startvisit")
                    .Rows(rws).Cells(9).Value = dt.Rows(rws).Item("statuss")
                    .Rows(rws).Cells(10).Value = dt.Rows(rws).Item("endvisit")
                    .AutoResizeRows()
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End With
                i = i + 1
            Next
            MetroGrid2.AutoResizeRows()
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            cnn.Close()
            ' The full exception text is shown. Rows added before the failure stay in the grid.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub ViewAndEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewAndEditToolStripMenuItem.Click
        ' Reads the same cell positions as the double-click handler, for the row the right-click
        ' selected.
        viewregpatient(MetroGrid1.SelectedCells.Item(8).Value, MetroGrid1.SelectedCells.Item(2).Value, MetroGrid1.SelectedCells.Item(1).Value, MetroGrid1.SelectedCells.Item(3).Value, MetroGrid1.SelectedCells.Item(4).Value, MetroGrid1.SelectedCells.Item(5).Value, MetroGrid1.SelectedCells.Item(6).Value, MetroGrid1.SelectedCells.Item(7).Value)
    End Sub
    ''' <summary>
    ''' Fills the client_reg_info form for one patient and shows it modally, so the call returns
    ''' only when that form closes. The registration number goes into a read-only text box, and it
    ''' and the registration date are also stored in fields on that form.
    ''' </summary>
    Sub viewregpatient(ByVal facilityid As String, ByVal reg_nov As String, ByVal pic As Image, ByVal nnamee As String, ByVal gender As String, ByVal age As Integer, ByVal dob As String, ByVal reg_date As String)
        client_reg_info.Close()
        client_reg_info.MetroComboBox1.Text = facilityid
        client_reg_info.reg_noo_temp = reg_nov
        client_reg_info.MetroTextBox3.Text = reg_nov
        client_reg_info.MetroTextBox3.ReadOnly = True
        client_reg_info.PictureBox1.Image = pic
        ' The title joins name, gender, age and dob; an age of 30 reads "30 year(s) (dob)",
        ' followed by the registration date.
        client_reg_info.Text = nnamee & "   " & gender & "   " & age & " year(s) (" & dob & ")  Registration Date: " & reg_date
        ' NumericUpDown throws if age falls outside its Minimum and Maximum.
        client_reg_info.NumericUpDown1.Value = age
        client_reg_info.MetroComboBox2.Text = gender
        client_reg_info.DateTimePicker1.Text = dob
        client_reg_info.reg_date_date = reg_date
        client_reg_info.ShowDialog()

    End Sub

    ''' <summary>
    ''' Both a double-click on the open-visits grid and the menu item open vitals capture for the
    ''' selected visit.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MetroGrid2.DoubleClick, ToolStripMenuItem1.Click
        If MetroGrid2.SelectedCells.Count > 7 Then capturevitals()
    End Sub

    ''' <summary>
    ''' Fills capture_vitals from the selected MetroGrid2 row and shows it modally. Cell 3 (visitid)
    ''' goes into both the visitid field and TextBox2, and cells 4 and 7 supply the name and date of
    ''' birth.
    ''' </summary>
    Sub capturevitals()
        capture_vitals.Close()
        capture_vitals.Text = MetroGrid2.SelectedCells.Item(2).Value & "   " & MetroGrid2.SelectedCells.Item(4).Value & "   " & MetroGrid2.SelectedCells.Item(6).Value & " year(s) (" & MetroGrid2.SelectedCells.Item(7).Value & ")  Registration Date: " & MetroGrid2.SelectedCells.Item(8).Value

        ' Cell 1 holds the Bitmap copy made when the grid was loaded, or Nothing if no photo file
        ' was found.
        capture_vitals.PictureBox1.Image = MetroGrid2.SelectedCells.Item(1).Value
        capture_vitals.visitid = MetroGrid2.SelectedCells.Item(3).Value
        capture_vitals.TextBox2.Text = MetroGrid2.SelectedCells.Item(3).Value
        capture_vitals.TextBox3.Text = MetroGrid2.SelectedCells.Item(4).Value
        capture_vitals.TextBox4.Text = MetroGrid2.SelectedCells.Item(7).Value
        capture_vitals.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Reloads the consultation queue using the current text in MetroTextBox3.
        loaddoctors_patient()

    End Sub

    ''' <summary>
    ''' Lists visits with status 'awaiting consultation' that have rows in patient_vitals, using the
    ''' same substring search as visit_details. Because of the inner join, a visit with several
    ''' vitals rows appears once per row.
    ''' </summary>
    Sub loaddoctors_patient()
        Dim cmd As MySqlCommand = New MySqlCommand
        Dim adp As MySqlDataAdapter = New MySqlDataAdapter
        Dim dt As DataTable = New DataTable
        Dim cnn As MySqlConnection = New MySqlConnection
        cnn.ConnectionString = connection
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try

            If cnn.State = ConnectionState.Closed Then
                cnn.Open()
            End If
            MetroGrid3.Rows.Clear()
            Dim selStr As String = "select a.reg_no as reg_no,a.imageloc as imageloc,b.visitid as visitid,concat(a.surname,' ',a.othernames) as namee,a.dateadded as reg_date from patient_reg a,visit_details b,patient_vitals c where (concat(a.surname,' ',a.othernames) like concat('%',@search,'%') or a.reg_no like  concat('%',@search,'%') or a.othernames like concat('%',@search,'%') or a.surname like concat('%',@search,'%') or a.barcode like concat('%',@search,'%')) and a.reg_no = b.reg_no and b.statuss = 'awaiting consultation' and b.visitid = c.visitid order by a.id desc"
            With cmd
                .CommandText = selStr
                .Connection = cnn
                .Parameters.AddWithValue("@search", MetroTextBox3.Text)
            End With
            With adp
                .SelectCommand = cmd
                .Fill(dt)
            End With

            Dim i As Integer = 1

            For rws As Integer = 0 To dt.Rows.Count - 1
                MetroGrid3.Rows.Add()

                Dim contentImg As Image = Nothing
                Dim ms As New MemoryStream
                With MetroGrid3
                    If File.Exists(dt.Rows(rws).Item("imageloc")) Then
                        Dim img100 As Image = Image.FromFile(dt.Rows(rws).Item("imageloc"))
                        img100.Save(ms, img100.RawFormat)
                        Using tmpImg As Image = Image.FromStream(ms)
                            contentImg = New Bitmap(tmpImg)
                        End Using
                        img100.Dispose()
                        ms.Close()
                    End If
                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black
                    ' Column layout: 0 number, 1 photo, 2 visitid, 3 reg_no, 4 name, 5 reg_date.
                    ' Here visitid and reg_no are swapped compared with MetroGrid2.
                    .Rows(rws).Cells(0).Value = i
                    .Rows(rws).Cells(1).Value = contentImg
                    .Rows(rws).Cells(2).Value = dt.Rows(rws).Item("visitid")
                    .Rows(rws).Cells(3).Value = dt.Rows(rws).Item("reg_no")
                    .Rows(rws).Cells(4).Value = dt.Rows(rws).Item("namee")
                    .Rows(rws).Cells(5).Value = dt.Rows(rws).Item("reg_date")
                    .AutoResizeRows()
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End With
                i = i + 1
            Next
            MetroGrid3.AutoResizeRows()
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            cnn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub MetroGrid3_DoubleClick(sender As Object, e As EventArgs) Handles MetroGrid3.DoubleClick
        ' The guard ensures index 3 exists. The call passes reg_no from cell 3 first and visitid
        ' from cell 2 second, matching this grid's column order.
        If MetroGrid3.SelectedCells.Count > 3 Then showsummarydetails_patient(MetroGrid3.SelectedCells.Item(3).Value, MetroGrid3.SelectedCells.Item(2).Value)
    End Sub


End Class
