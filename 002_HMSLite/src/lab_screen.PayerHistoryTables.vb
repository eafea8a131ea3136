' Fills six department list views with one client's lab records dated within a chosen range, and
' totals their amounts. A single MySQL command holds six SELECTs, one per department table, and
' each takes the same client id and date parameters. The adapter turns these into six result
' tables in query order. Each table fills its own list view and ticks its own checkbox. A running
' Decimal sum over every row of all six tables ends up in Label91.
Imports MySql.Data.MySqlClient
Imports MetroFramework
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms
Imports System.Web
Imports System.Web.Mail.MailMessage
Imports Syncfusion.Windows.Forms

Partial Public Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Runs as the loadtables worker's DoWork handler, but it reads text boxes and pickers and
    ''' writes list views, so it must run on the form's UI thread.
    ''' </summary>
    Private Sub loadtables_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles loadtables.DoWork
        ' On a worker thread this call blocks while the same handler re-runs on the UI thread
        ' through Invoke. It then returns, so the body below only ever runs on the thread that
        ' owns the controls.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Sub() loadtables_DoWork(sender, e)))
            Return
        End If
        ' Clearing all six views first means each run shows only the current query's rows, even
        ' when a department now returns nothing.
        ListView3.Items.Clear()
        ListView4.Items.Clear()
        ListView5.Items.Clear()
        ListView6.Items.Clear()
        ListView7.Items.Clear()
        ListView8.Items.Clear()

        ' Accumulates the amount of every row from all six departments, not per department, and is
        ' shown only after all six tables are processed.
        Dim sum As Decimal = 0
        Dim dt As New DataTable
        Dim ds As New DataSet
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        Try
            mysqlconn.Open()
            Dim mycart As MySqlCommand = New MySqlCommand
            Try
                With mycart
                    ' Each SELECT compares dates after parsing text with the same '%W, %M %d, %Y'
                    ' pattern: weekday name, month name, day, four-digit year. A stored datee or
                    ' picker text that does not fit that pattern gives NULL, which BETWEEN never
                    ' matches, so the row is left out. BETWEEN includes both end days.
                    .CommandText = "select * from haematology where clientid=@clientid and ((STR_TO_DATE(datee,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y')) AND (STR_TO_DATE(@date2,'%W, %M %d, %Y')));select * from clinical_pathology where clientid=@clientid and ((STR_TO_DATE(datee,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y')) AND (STR_TO_DATE(@date2,'%W, %M %d, %Y')));select * from endocrinology where clientid=@clientid and ((STR_TO_DATE(datee,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y')) AND (STR_TO_DATE(@date2,'%W, %M %d, %Y')));select * from histology where clientid=@clientid and ((STR_TO_DATE(datee,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y')) AND (STR_TO_DATE(@date2,'%W, %M %d, %Y')));select * from immunology where clientid=@clientid and ((STR_TO_DATE(datee,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y')) AND (STR_TO_DATE(@date2,'%W, %M %d, %Y')));select * from microbiology where clientid=@clientid and ((STR_TO_DATE(datee,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y')) AND (STR_TO_DATE(@date2,'%W, %M %d, %Y')))"
                    .Connection = mysqlconn
                    .CommandType = CommandType.Text
                    ' Department rows carry the client id lab_new_form stores for a registered
                    ' patient, "surname othernames_reg_no": TextBox2 holds the name and TextBox1
                    ' the reg_no.
                    .Parameters.AddWithValue("@clientid", TextBox2.Text & "_" & TextBox1.Text)
                    ' DateTimePicker2 supplies the start of the range and DateTimePicker3 the end.
                    ' If the start is later than the end, BETWEEN matches nothing and every view
                    ' stays empty.
                    .Parameters.AddWithValue("@date1", DateTimePicker2.Text)
                    .Parameters.AddWithValue("@date2", DateTimePicker3.Text)
                    Try
                        If mysqlconn.State = ConnectionState.Closed Then
                            mysqlconn.Open()
                        End If
                        ' One Fill call reads all six result sets in a single round trip.
                        Dim da As New MySqlDataAdapter(mycart)
                        ' The adapter names the tables Autofill, Autofill1 and so on, up to
                        ' Autofill5. The code below uses indexes 0 to 5, so reordering the SELECTs
                        ' changes which list view and checkbox each department lands in.
                        da.Fill(ds, "Autofill")

                        ' Table 0 comes from the haematology SELECT. A non-empty result ticks
                        ' CheckBox2, while an empty one leaves the checkbox as it was.
                        If ds.Tables(0).Rows.Count > 0 Then
                            CheckBox2.Checked = True
                            With ds
                                ' Every row becomes one list item. The first column holds the
                                ' record id, and testtaken, results, amount and datee follow as
                                ' sub-items in that order.
                                For i = 0 To ds.Tables(0).Rows.Count - 1
                                    Dim itm = New ListViewItem
                                    ' Items.Add returns the item it created, so the New
                                    ' ListViewItem made on the previous line is replaced at once.
                                    itm = ListView3.Items.Add(ds.Tables(0).Rows(i)("recordid"))
                                    itm.SubItems.Add(ds.Tables(0).Rows(i)("testtaken"))
                                    itm.SubItems.Add(ds.Tables(0).Rows(i)("results"))
                                    itm.SubItems.Add(ds.Tables(0).Rows(i)("amount"))
                                    itm.SubItems.Add(ds.Tables(0).Rows(i)("datee"))
                                    ' The Integer result is treated as a Boolean, so any non-zero
                                    ' remainder counts as True. Items at index 0, 3 and 6 keep the
                                    ' default colour, while those at 1, 2, 4 and 5 turn AliceBlue.
                                    If itm.Index Mod 3 Then
                                        itm.BackColor = Color.AliceBlue
                                    End If

                                    ' The amount arrives as an Object and is converted at run time
                                    ' before it is added. A value that cannot become a Decimal
                                    ' throws, and the outer Catch reports it. When that happens
                                    ' the views are left part-filled and Label91 is not updated.
                                    sum += ds.Tables(0).Rows(i)("amount")

                                Next
                            End With
                        Else
                        End If

                        ' Tables 1 to 5 repeat the same pattern for clinical pathology,
                        ' endocrinology, histology, immunology and microbiology, in that order.
                        ' Each department has its own list view and checkbox.
                        If ds.Tables(1).Rows.Count > 0 Then
                            CheckBox7.Checked = True
                            With ds
                                For i = 0 To ds.Tables(1).Rows.Count - 1
                                    Dim itm = New ListViewItem
                                    itm = ListView4.Items.Add(ds.Tables(1).Rows(i)("recordid"))
                                    itm.SubItems.Add(ds.Tables(1).Rows(i)("testtaken"))
                                    itm.SubItems.Add(ds.Tables(1).Rows(i)("results"))
                                    itm.SubItems.Add(ds.Tables(1).Rows(i)("amount"))
                                    itm.SubItems.Add(ds.Tables(1).Rows(i)("datee"))
                                    If itm.Index Mod 3 Then
                                        itm.BackColor = Color.AliceBlue
                                    End If

                                    sum += ds.Tables(1).Rows(i)("amount")

                                Next
                            End With
                        Else
                        End If

                        If ds.Tables(2).Rows.Count > 0 Then
                            CheckBox8.Checked = True
                            With ds
                                For i = 0 To ds.Tables(2).Rows.Count - 1
                                    Dim itm = New ListViewItem
                                    itm = ListView5.Items.Add(ds.Tables(2).Rows(i)("recordid"))
                                    itm.SubItems.Add(ds.Tables(2).Rows(i)("testtaken"))
                                    itm.SubItems.Add(ds.Tables(2).Rows(i)("results"))
                                    itm.SubItems.Add(ds.Tables(2).Rows(i)("amount"))
                                    itm.SubItems.Add(ds.Tables(2).Rows(i)("datee"))
                                    If itm.Index Mod 3 Then
                                        itm.BackColor = Color.AliceBlue
                                    End If

                                    sum += ds.Tables(2).Rows(i)("amount")

                                Next
                            End With
                        Else
                        End If

                        If ds.Tables(3).Rows.Count > 0 Then
                            CheckBox27.Checked = True
                            With ds
                                For i = 0 To ds.Tables(3).Rows.Count - 1
                                    Dim itm = New ListViewItem
                                    itm = ListView6.Items.Add(ds.Tables(3).Rows(i)("recordid"))
                                    itm.SubItems.Add(ds.Tables(3).Rows(i)("testtaken"))
                                    itm.SubItems.Add(ds.Tables(3).Rows(i)("results"))
                                    itm.SubItems.Add(ds.Tables(3).Rows(i)("amount"))
                                    itm.SubItems.Add(ds.Tables(3).Rows(i)("datee"))
                                    If itm.Index Mod 3 Then
                                        itm.BackColor = Color.AliceBlue
                                    End If

                                    sum += ds.Tables(3).Rows(i)("amount")

                                Next
                            End With
                        Else
                        End If

                        If ds.Tables(4).Rows.Count > 0 Then
                            CheckBox9.Checked = True
                            With ds
                                For i = 0 To ds.Tables(4).Rows.Count - 1
                                    Dim itm = New ListViewItem
                                    itm = ListView7.Items.Add(ds.Tables(4).Rows(i)("recordid"))
                                    itm.SubItems.Add(ds.Tables(4).Rows(i)("testtaken"))
                                    itm.SubItems.Add(ds.Tables(4).Rows(i)("results"))
                                    itm.SubItems.Add(ds.Tables(4).Rows(i)("amount"))
                                    itm.SubItems.Add(ds.Tables(4).Rows(i)("datee"))
                                    If itm.Index Mod 3 Then
                                        itm.BackColor = Color.AliceBlue
                                    End If

                                    sum += ds.Tables(4).Rows(i)("amount")

                                Next
                            End With
                        Else
                        End If

                        ' Microbiology is the last result set. Once it is processed, sum covers
                        ' every row listed in all six views.
                        If ds.Tables(5).Rows.Count > 0 Then
                            CheckBox10.Checked = True
                            With ds
                                For i = 0 To ds.Tables(5).Rows.Count - 1
                                    Dim itm = New ListViewItem
                                    itm = ListView8.Items.Add(ds.Tables(5).Rows(i)("recordid"))
                                    itm.SubItems.Add(ds.Tables(5).Rows(i)("testtaken"))
                                    itm.SubItems.Add(ds.Tables(5).Rows(i)("results"))
                                    itm.SubItems.Add(ds.Tables(5).Rows(i)("amount"))
                                    itm.SubItems.Add(ds.Tables(5).Rows(i)("datee"))
                                    If itm.Index Mod 3 Then
                                        itm.BackColor = Color.AliceBlue
                                    End If

                                    sum += ds.Tables(5).Rows(i)("amount")

                                Next
                            End With
                        Else
                        End If
                        ' The Decimal total is converted to text for the label. With no matching
                        ' rows in any table it shows zero.
                        Label91.Text = sum

                    Catch ex As MySql.Data.MySqlClient.MySqlException
                        ' Only MySqlException stops here. Any other error, such as a failed cast
                        ' of a column value, passes out to the outer Catch instead.
                        MsgBox(ex.ToString)
                    Finally
                    End Try

                End With

            Finally
                ' The command is disposed whether or not the query or filling succeeded. The
                ' connection is a separate object, and this block does not touch it.
                If mycart IsNot Nothing Then
                    CType(mycart, IDisposable).Dispose()
                End If
            End Try
        Catch ex As Exception
            ' Catches failures from opening the connection and from building the command. It also
            ' catches non-MySQL errors raised while the rows are being read, and shows the full
            ' exception text.
            MsgBox(ex.ToString)
        End Try

    End Sub


End Class
