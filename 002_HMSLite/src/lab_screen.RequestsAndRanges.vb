' Drives the lab screen: it loads lab clients, autocomplete lists and test-range types when the
' form is shown, lists visits awaiting labs, and manages test ranges grouped by type. The Shown
' handler starts two background workers, but each DoWork re-invokes itself on the UI thread, so
' their queries and control updates run there one after the other. The visits grid MetroGrid3
' feeds the result-entry and mark-as-done actions through its current row. The test-range list
' ListView18 is filled for the type chosen in ComboBox3 and feeds the edit and delete actions
' through its focused item. Each database action builds its own MySqlConnection from the shared
' connection string.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports Emgu.CV
Imports Emgu.CV.Structure
Imports Emgu.Util
Imports System.IO
Partial Public Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Connection used only by BackgroundWorker2, so the autocomplete load does not replace the
    ''' mysqlconn field that the other methods here reassign.
    ''' </summary>
    Dim mysqlconn2 As MySqlConnection

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' DoWork starts on a pool thread, where InvokeRequired is True; the Invoke reruns this
        ' method on the UI thread, where it is False, so the whole body touches ListView1 and the
        ' labels from the thread that owns them.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Sub() BackgroundWorker1_DoWork(sender, e)))
            Return
        End If
        Try
            Dim counter As Integer = 1

            Dim connstring As String = ""
            Dim totalamount As Decimal
            ListView1.Items.Clear()
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Dim reader As MySqlDataReader


            Dim query As String
            ' Newest clients come first (id descending), and realname joins first name and surname
            ' with one space for the name column.
            query = "select * ,concat (namee,' ',surname) as realname from lab_client order by id desc"

            Dim command_G As MySqlCommand = New MySqlCommand(query, mysqlconn)
            reader = command_G.ExecuteReader

            ListView1.BeginUpdate()
            While reader.Read

                ' The item text is the running row number, so SubItems(0) is that number and the
                ' read columns follow from index 1: recordid at 1, up to check2 at 15 and clientid
                ' at 16.
                Dim item As ListViewItem = ListView1.Items.Add(counter)


                item.SubItems.Add(reader("recordid"))
                item.SubItems.Add(reader("realname"))
                item.SubItems.Add(reader("age"))
                item.SubItems.Add(reader("sex"))
                item.SubItems.Add(reader("datee"))
                item.SubItems.Add(reader("testcat"))
                item.SubItems.Add(reader("amountpaid"))
                item.SubItems.Add(reader("systemdate"))
                item.SubItems.Add(reader("insurance_status"))
                item.SubItems.Add(reader("insurance_no"))
                item.SubItems.Add(reader("sms"))
                item.SubItems.Add(reader("email"))
                item.SubItems.Add(reader("referralfac"))
                item.SubItems.Add(reader("folderno"))
                item.SubItems.Add(reader("check2"))
                item.SubItems.Add(reader("clientid"))

                ' Counter starts at 1, so rows 3, 6, 9 and so on are shaded pink.
                If counter Mod 3 = 0 Then
                    item.BackColor = Color.Pink
                End If
                counter = counter + 1
                ' Only numeric amounts are summed; for amountpaid values "150", "abc" and "50" the
                ' total is 200 and "abc" is skipped.
                If IsNumeric(reader("amountpaid")) Then

                    totalamount = totalamount + reader("amountpaid")
                End If


            End While
            ListView1.EndUpdate()

            mysqlconn.Close()

            command_G.Dispose()

            reader.Dispose()


            Label3.Text = ListView1.Items.Count
            Label4.Text = totalamount

            Dim pending As Integer = 0
            Dim completed As Integer = 0
            Dim released As Integer = 0
            Dim z As Integer = 0
            Dim i As Integer
            ' Classifies each client by the check2 column (SubItems(15)): blank or "Pending" gets
            ' image 2 and counts as pending, "Completed" gets image 1, "Finished" gets image 3 and
            ' counts as released. Any other text gets no image and is not counted, so the three
            ' counts can add up to less than Label3.
            For i = z To ListView1.Items.Count - 1


                If String.IsNullOrWhiteSpace(ListView1.Items.Item(i).SubItems(15).Text) Or ListView1.Items.Item(i).SubItems(15).Text = "Pending" Then

                    ListView1.Items.Item(i).ImageIndex = 2

                    pending = pending + 1
                ElseIf ListView1.Items.Item(i).SubItems(15).Text = "Completed" Then
                    ListView1.Items.Item(i).ImageIndex = 1
                    completed = completed + 1

                ElseIf ListView1.Items.Item(i).SubItems(15).Text = "Finished" Then
                    ListView1.Items.Item(i).ImageIndex = 3
                    released = released + 1


                End If


            Next

            Label114.Text = pending
            Label115.Text = completed
            Label116.Text = released

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

    End Sub
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Sub() BackgroundWorker2_DoWork(sender, e)))
            Return
        End If

        Dim mytable As New DataTable
        Dim dataset As New DataSet
        mysqlconn2 = New MySqlConnection
        mysqlconn2.ConnectionString = connection
        Try
            mysqlconn2.Open()
            ' Three statements give three result sets, filled as tables 0, 1 and 2 and read below
            ' by index. Because of the UNION, record ids arrive under the column name namee, so
            ' the name suggestions include both first names and record ids.
            Dim query As String = "select DISTINCT namee from lab_client UNION select distinct recordid from lab_client;select distinct testname from testranges;select distinct ranges from testranges"
            Dim command As New MySqlCommand(query, mysqlconn2)
            Dim dta As New MySqlDataAdapter(command)
            dta.Fill(dataset, "Autofill")
            Dim autonamelist As New AutoCompleteStringCollection()
            Dim autotestname As New AutoCompleteStringCollection()
            Dim autoranges As New AutoCompleteStringCollection()

            TextBox79.AutoCompleteCustomSource.Clear()
            TextBox80.AutoCompleteCustomSource.Clear()
            MetroTextBox1.AutoCompleteCustomSource.Clear()
            Dim a As Integer
            For a = 0 To dataset.Tables(0).Rows.Count - 1
                autonamelist.Add(dataset.Tables(0).Rows(a).Item("namee").ToString)
            Next


            For a = 0 To dataset.Tables(1).Rows.Count - 1
                autotestname.Add(dataset.Tables(1).Rows(a).Item("testname").ToString)
            Next
            For a = 0 To dataset.Tables(2).Rows.Count - 1
                autoranges.Add(dataset.Tables(2).Rows(a).Item("ranges").ToString)
            Next
            ' Argument order matches Autokls(vb, vb2, vb3): test names go to TextBox79, ranges to
            ' TextBox80, and names plus record ids to MetroTextBox1.
            Invoke(New FunctionCallauto(AddressOf Autokls), autotestname, autoranges, autonamelist)
            mysqlconn2.Close()
            Dim mysqlconn10 As New MySqlConnection(connection)


            If mysqlconn10.State = ConnectionState.Closed Then
                mysqlconn10.Open()
            End If
            ' Errors from the type query are swallowed here, so the combo box is filled from
            ' whatever rows the table holds and the outer handler never sees them.
            Try
                testrangetable.Rows.Clear()

                testrangeadapter = New MySqlDataAdapter("select distinct type from testranges", mysqlconn10)
                testrangeadapter.Fill(testrangetable)
            Catch ex As Exception

            End Try
            mysqlconn10.Close()


            Dim b As Integer
            ' Fills the type choices; selecting one fires ComboBox3_SelectedIndexChanged, which
            ' loads that type's ranges into ListView18.
            For b = 0 To testrangetable.Rows.Count - 1
                ComboBox3.Items.Add(testrangetable.Rows(b).Item("type").ToString)
            Next

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub lab_screen_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Both workers marshal their work onto the UI thread, so the client list and the
        ' autocomplete and type data are loaded in turn while the form waits.
        BackgroundWorker1.RunWorkerAsync()
        BackgroundWorker2.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs on the UI thread and swaps in the finished collections, with Suggest mode showing
    ''' matches in a drop-down without completing the text.
    ''' </summary>
    Public Sub Autokls(vb As AutoCompleteStringCollection, vb2 As AutoCompleteStringCollection, vb3 As AutoCompleteStringCollection)
        TextBox79.AutoCompleteSource = AutoCompleteSource.CustomSource
        TextBox79.AutoCompleteCustomSource = vb
        TextBox79.AutoCompleteMode = AutoCompleteMode.Suggest

        TextBox80.AutoCompleteSource = AutoCompleteSource.CustomSource
        TextBox80.AutoCompleteCustomSource = vb2
        TextBox80.AutoCompleteMode = AutoCompleteMode.Suggest
        MetroTextBox1.AutoCompleteSource = AutoCompleteSource.CustomSource
        MetroTextBox1.AutoCompleteCustomSource = vb3
        MetroTextBox1.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Call loadlabs_patient()
    End Sub

    Sub loadlabs_patient()
        Dim reg_img As System.Drawing.Image
        Dim command As New MySqlCommand
        Dim ms As IO.MemoryStream
        Dim sqlconnection As MySqlConnection
        Dim sqlAdapter As New MySqlDataAdapter()
        Dim sqlTable As New DataTable()
        sqlconnection = New MySqlConnection
        sqlconnection.ConnectionString = connection
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try

            If sqlconnection.State = ConnectionState.Closed Then
                sqlconnection.Open()
            End If

            MetroGrid3.Rows.Clear()
            Dim query As String
            ' One row per visit whose status is 'awaiting labs'. The search text is wrapped in %
            ' and matched against the full name, reg_no, othernames or surname, so an empty box
            ' matches every such visit. group_concat joins the visit's requested lab test names
            ' with commas.
            query = "select a.reg_no as reg_no,a.imageloc as imageloc,b.visitid as visitid,b.timestamp as timestamp,concat(a.surname,' ',a.othernames) as namee,a.dateadded as reg_date,group_concat(c.labtestname) as labsrequested from patient_reg a,visit_details b,lab_request c where (concat(a.surname,' ',a.othernames) like @search or a.reg_no like  @search or a.othernames like @search or a.surname like @search) and a.reg_no = b.reg_no and b.statuss = 'awaiting labs' and b.visitid = c.visitid GROUP BY c.visitid order by a.id desc"


            With command
                .CommandText = query
                .Connection = sqlconnection
                .Parameters.AddWithValue("@search", "%" & MetroTextBox3.Text & "%")
            End With

            With sqlAdapter
                .SelectCommand = command
                .Fill(sqlTable)
            End With


            Dim rowcount As Integer
            rowcount = 1
            ' Grid columns are filled as 0 row number, 1 photo, 2 visitid, 3 reg_no, 4 name, 5
            ' timestamp and 6 requested labs; enterrequestedresults and the mark-as-done action
            ' read columns 1, 2 and 4 by these positions.
            For Counter = 0 To sqlTable.Rows.Count - 1
                MetroGrid3.Rows.Add()


                ms = New MemoryStream
                ' Reset for each row, so a patient whose image path does not exist gets an empty
                ' photo cell instead of the previous row's picture.
                reg_img = Nothing
                With MetroGrid3
                    If System.IO.File.Exists(sqlTable.Rows(Counter).Item("imageloc")) Then
                        ' Image.FromFile keeps the file locked while the image lives. Copying
                        ' through the memory stream into a new Bitmap and disposing the original
                        ' leaves the grid holding an in-memory copy, not a handle on the file.
                        Dim theImage As Image = Image.FromFile(sqlTable.Rows(Counter).Item("imageloc"))
                        theImage.Save(ms, theImage.RawFormat)
                        Using fromms As Image = Image.FromStream(ms)
                            reg_img = New Bitmap(fromms)
                        End Using
                        theImage.Dispose()
                        ms.Close()
                    End If
                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)

                    .GridColor = Color.Black

                    .Rows(Counter).Cells(0).Value = rowcount
                    .Rows(Counter).Cells(1).Value = reg_img
                    .Rows(Counter).Cells(2).Value = sqlTable.Rows(Counter).Item("visitid")
                    .Rows(Counter).Cells(3).Value = sqlTable.Rows(Counter).Item("reg_no")
                    .Rows(Counter).Cells(4).Value = sqlTable.Rows(Counter).Item("namee")
                    .Rows(Counter).Cells(5).Value = sqlTable.Rows(Counter).Item("timestamp")
                    .Rows(Counter).Cells(6).Value = sqlTable.Rows(Counter).Item("labsrequested")


                    .AutoResizeRows()
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

                End With
                rowcount = rowcount + 1


            Next
            MetroGrid3.AutoResizeRows()

            If sqlconnection.State = ConnectionState.Open Then
                sqlconnection.Close()


            End If
            ' The wait form is closed on both the success and the error path, so a failed load
            ' does not leave it covering the screen.
            SplashScreenManager.CloseForm(False)
            Me.Refresh()

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)

        End Try

    End Sub
    Public Sub loadtestanges()
        Dim search As String = ""

        ' Fills ListView18 with the ranges of the type shown in ComboBox3: SubItems 0 testname, 1
        ' ranges, 2 amount and 3 id. The edit and delete actions read those indexes.
        ListView18.Items.Clear()
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If


        Dim reader As MySqlDataReader
        Dim query As String
        query = "select testname,ranges,id,amount from testranges where type = @type"

        Dim command As MySqlCommand = New MySqlCommand(query, mysqlconn)
        command.Parameters.AddWithValue("@type", ComboBox3.Text)
        reader = command.ExecuteReader

        Dim count As Integer
        For count = 1 To reader.FieldCount

            ListView18.BeginUpdate()
            While reader.Read

                Dim item As ListViewItem = ListView18.Items.Add(reader("testname"))

                item.SubItems.Add(reader("ranges"))
                item.SubItems.Add(reader("amount"))
                item.SubItems.Add(reader("id"))


            End While
            ListView18.EndUpdate()
        Next

        If ListView18.Items.Count >= 1 Then

        End If
        mysqlconn.Close()

        command.Dispose()

        reader.Dispose()
        Dim i As Integer
        For i = 0 To ListView18.Items.Count - 1

            ' Zero-based here, so the first, fourth, seventh and following rows are shaded pink.
            If i Mod 3 = 0 Then

                ListView18.Items.Item(i).BackColor = Color.Pink
            ElseIf i Mod 6 = 0 Then

            End If

        Next


    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Call loadtestanges()
    End Sub
    ''' <summary>
    ''' Requires a focused item in ListView18; its values are copied into edit_testrange, whose
    ''' Label1 carries the row id.
    ''' </summary>
    Sub edittestrange()


        ' Closing the default instance first means the next access gets a fresh edit form, so no
        ' values from an earlier edit carry over.
        edit_testrange.Close()
        edit_testrange.TextBox1.Text = ComboBox3.Text
        edit_testrange.TextBox79.Text = ListView18.FocusedItem.SubItems(0).Text
        edit_testrange.TextBox80.Text = ListView18.FocusedItem.SubItems(1).Text
        ' A blank amount leaves NumericUpDown1 at its default; otherwise the text is converted to
        ' the control's decimal value.
        If String.IsNullOrWhiteSpace(ListView18.FocusedItem.SubItems(2).Text) Then

        Else
            edit_testrange.NumericUpDown1.Value = ListView18.FocusedItem.SubItems(2).Text
        End If

        edit_testrange.Label1.Text = ListView18.FocusedItem.SubItems(3).Text
        edit_testrange.Label18.Text = "Test"
        edit_testrange.ShowDialog()


    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Call edittestrange()
    End Sub

    Private Sub ListView18_DoubleClick(sender As Object, e As System.EventArgs) Handles ListView18.DoubleClick
        Call edittestrange()
    End Sub

    Private Sub ListView18_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView18.MouseUp

        ' A right or middle click on an item selects it and opens ContextMenuStrip3 at the
        ' pointer; a click on empty space does nothing.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Dim selectedItem As ListViewItem
            selectedItem = ListView18.GetItemAt(e.X, e.Y)
            If ListView18.GetItemAt(e.X, e.Y) Is Nothing Then
            Else
                ListView18.GetItemAt(e.X, e.Y).Selected = True


                ContextMenuStrip3.Show(ListView18, New Point(e.X, e.Y))

            End If


        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim mysqlcmd As New MySqlCommand
        Dim date2 As Date
        date2 = Now
        Dim mydate As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        Dim mysqlcmd10 As New MySqlCommand

        Using mysqlcmd10

            With mysqlcmd10
                .CommandText = "delete from testranges where id = @id "
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                ' The id comes from SubItems(3) of the focused item, which loadtestanges fills
                ' from testranges.id.
                .Parameters.AddWithValue("@id", ListView18.FocusedItem.SubItems(3).Text)
            End With
            Try
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                mysqlcmd10.ExecuteNonQuery()
                mysqlconn.Close()
                ' The list item is removed only after the delete succeeds; on a MySqlException the
                ' row stays in the list and the error is shown.
                ListView18.FocusedItem.Remove()
            Catch myerror As MySql.Data.MySqlClient.MySqlException
                MsgBox(myerror.ToString)
            Finally

            End Try

        End Using
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' DoWork shows database errors itself; any other error ends up here.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
        End If
    End Sub

    Private Sub MetroGrid3_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MetroGrid3.CellMouseUp
        ' A button other than the left one, on a request row, selects it and opens the request menu.
        If e.Button <> Windows.Forms.MouseButtons.Left And e.RowIndex >= 0 Then
            ' Making the clicked row current matters because the request menu actions read
            ' MetroGrid3.CurrentRow; RowIndex is -1 on the header, which the condition excludes.
            MetroGrid3.CurrentCell = MetroGrid3.Rows(e.RowIndex).Cells(0)
            requestedStrip2.Show(Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' requested_test for the request row in focus: its visit id (column 2), name (4) and photo (1).
    ''' </summary>
    Sub enterrequestedresults()
        If MetroGrid3.CurrentRow Is Nothing Then
            MsgBox("Select a record first")
            Exit Sub
        End If
        ' Closing the default instance first gives a fresh form, so fields from an earlier request
        ' are not left over.
        requested_test.Close()
        requested_test.TextBox1.Text = MetroGrid3.CurrentRow.Cells(2).Value
        requested_test.TextBox2.Text = MetroGrid3.CurrentRow.Cells(4).Value
        ' The photo cell holds Nothing when the patient's image file was not found, so only a real
        ' image is passed on.
        If TypeOf MetroGrid3.CurrentRow.Cells(1).Value Is Image Then
            requested_test.PictureBox1.Image = MetroGrid3.CurrentRow.Cells(1).Value
        End If
        requested_test.ShowDialog()
    End Sub

    Private Sub MetroGrid3_DoubleClick(sender As Object, e As EventArgs) Handles MetroGrid3.DoubleClick
        Call enterrequestedresults()
    End Sub

    Private Sub EnterResultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnterResultsToolStripMenuItem.Click
        Call enterrequestedresults()
    End Sub

    ''' <summary>
    ''' The labs of the visit in focus are done: the visit goes back to the doctor ('awaiting
    ''' consultation') and leaves this list.
    ''' </summary>
    Private Sub MarkAsDoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsDoneToolStripMenuItem.Click
        If MetroGrid3.CurrentRow Is Nothing Then
            MsgBox("Select a record first")
            Exit Sub
        End If
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        Dim cmd As New MySqlCommand("update visit_details set statuss = 'awaiting consultation' where visitid = @visitid", mysqlconn)
        ' Column 2 of the current row holds the visit id, as filled by loadlabs_patient.
        cmd.Parameters.AddWithValue("@visitid", MetroGrid3.CurrentRow.Cells(2).Value)
        Try
            mysqlconn.Open()
            cmd.ExecuteNonQuery()
            mysqlconn.Close()
            cmd.Dispose()
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        End Try
        ' The grid is reloaded even when the update failed. After a successful update the visit no
        ' longer matches 'awaiting labs', so it drops out of the list.
        Call loadlabs_patient()
    End Sub
End Class
