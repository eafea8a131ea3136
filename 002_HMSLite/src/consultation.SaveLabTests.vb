' Records and removes lab test requests for the current visit in the lab_request table, shows
' request names in a ListView, custom-paints the column headers of four list views, and runs a
' type-ahead product search from ComboBox10 into ListBox2. The shared reg_no and visitid identify
' the patient and visit; savelabtest reads both, so they must be set before it is called. In
' savelabtest a count query decides the branch, then an insert or delete runs, and the ListView is
' updated to match. In the search, ComboBox10 keystrokes fill ListBox2, and picking an entry
' copies it back into the combo box.
Imports MySql.Data.MySqlClient
Partial Public Class consultation
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Shared, so every consultation instance reads and writes the same patient and visit values.
    ''' </summary>
    Public Shared reg_no As String
    Public Shared visitid As String
    ''' <summary>
    ''' Held at class level and reused by savelabtest for its count query.
    ''' </summary>
    Private dr As MySqlDataReader

    Private Sub ListView8_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView8.MouseUp
        Dim itm As ListViewItem

        ' Any button except the left one selects the row under the pointer and opens the treatment
        ' context menu at that spot; a click on empty space does nothing.
        If (e.Button <> Windows.Forms.MouseButtons.Left) Then
            itm = ListView8.GetItemAt(e.X, e.Y)

            If (ListView8.GetItemAt(e.X, e.Y) IsNot Nothing) Then
                ListView8.GetItemAt(e.X, e.Y).Selected = True
                ContextMenutreatment.Show(ListView8, New Point(e.X, e.Y))

            End If

        End If


    End Sub

    Private Sub RemoveToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem1.Click
        inserttreatment((ListView8.FocusedItem.SubItems(0).Text), "", "", "", "", "", "", "", "", 1)
    End Sub


    ''' <summary>
    ''' code 0 adds a request and code 1 removes one. For example, with no matching row and code 0,
    ''' a row is inserted and valuee is appended to liiisview. With matching rows and code 0,
    ''' nothing is written and the list stays unchanged. With code 1, matching rows are deleted and
    ''' the first list item whose text equals labtestname is removed.
    ''' </summary>
    Public Sub savelabtest(ByVal labtestname As String, typee As String, ByVal code As Integer, ByVal liiisview As ListView, ByVal valuee As String, control As ComboBox)

        Try
            ' If the count query fails, the error is shown and the method stops.
            Dim count As Integer
            Dim myconn As MySqlConnection = New MySqlConnection
            myconn = New MySqlConnection
            myconn.ConnectionString = connection
            Try
                Dim sqlquery As String = "select count(*) as existt from lab_request where visitid = @visitid and labtestname=@labtestname and typee=@typee"
                If myconn.State = ConnectionState.Closed Then
                    myconn.Open()

                End If

                Dim cmd As New MySqlCommand()
                cmd.Connection = myconn
                cmd.Parameters.AddWithValue("@visitid", visitid)
                cmd.Parameters.AddWithValue("@labtestname", labtestname)
                cmd.Parameters.AddWithValue("@typee", typee)
                cmd.CommandText = sqlquery
                ' CloseConnection makes dr.Close close myconn as well, which is why each later
                ' block checks State and reopens the connection.
                dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read() Then
                    ' If no row is read, count keeps its default of 0 and the no-match branch
                    ' runs.
                    count = CInt(dr("existt"))
                End If
                dr.Close()
                cmd.Dispose()
            Catch ex As Exception
                myconn.Close()
                MsgBox(ex.ToString)
                Return
            End Try

            Dim sqlQuery1 = ""
            If count > 0 Then
                ' When matching rows exist, only code 1 acts, so a repeated add is ignored both in
                ' the table and in the list.
                If code = 1 Then
                    Dim sql1 As String = "delete from lab_request where visitid= @visitid and labtestname=@labtestname and typee=@typee"
                    Using cmd1 As New MySqlCommand
                        With cmd1
                            .CommandText = sql1
                            .Connection = myconn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@visitid", visitid)
                            .Parameters.AddWithValue("@labtestname", labtestname)
                            .Parameters.AddWithValue("@typee", typee)

                        End With
                        Try

                            If myconn.State = ConnectionState.Closed Then
                                myconn.Open()

                            End If
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                            myconn.Close()

                        Catch myerror As MySqlException
                            myconn.Close()
                            MsgBox(myerror.ToString)

                        End Try
                    End Using

                End If

            Else


                If code = 0 Then
                    sqlQuery1 = "insert into lab_request (reg_no,visitid,labtestname,typee,dateadded,addedby) values (@reg_no,@visitid,@labtestname,@typee,@dateadded,@addedby)"
                ElseIf code = 1 Then
                    sqlQuery1 = "delete from lab_request where visitid= @visitid and labtestname=@labtestname and typee=@typee"
                End If
                Using cmd1 As New MySqlCommand
                    With cmd1
                        .CommandText = sqlQuery1
                        .Connection = myconn
                        .CommandType = CommandType.Text
                        ' The same six parameters are bound for either statement; the delete text
                        ' uses only three of them.
                        .Parameters.AddWithValue("@reg_no", reg_no)
                        ' The date is stored as text in month/day/four-digit-year form.
                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@addedby", connection_module.currentlyloggedIn)
                        .Parameters.AddWithValue("@visitid", visitid)
                        .Parameters.AddWithValue("@labtestname", labtestname)
                        .Parameters.AddWithValue("@typee", typee)
                    End With
                    Try

                        If myconn.State = ConnectionState.Closed Then
                            myconn.Open()

                        End If
                        cmd1.ExecuteNonQuery()
                        cmd1.Dispose()
                        myconn.Close()
                        ' The list is only changed after ExecuteNonQuery succeeds, so a
                        ' MySqlException leaves liiisview and the combo box text as they were.
                        Dim itm As New ListViewItem
                        itm = liiisview.Items.Add(valuee)
                        itm.ImageIndex = 0
                        control.Text = Nothing
                        Dim itmcollection = liiisview.Items
                        ' RemoveListViewDuplicates is given the whole collection and column 0
                        ' after the new item is appended.
                        Dim _itm As System.Windows.Forms.ListView.ListViewItemCollection = RemoveListViewDuplicates(itmcollection, 0)
                    Catch myerror As MySqlException
                        myconn.Close()
                        MsgBox(myerror.ToString)
                    End Try

                End Using
            End If

        Catch ex As Exception
            ' This outer catch does not return, so the code 1 list removal below still runs after
            ' an error here.
            MsgBox(ex.ToString)
        End Try


        ' This matches on labtestname, not valuee. Exit For is needed because removing an item
        ' while enumerating the collection would make the next iteration throw.
        If code = 1 Then
            For Each item In liiisview.Items
                If item.Text = labtestname Then
                    liiisview.Items.Remove(item)
                    Exit For
                End If
            Next
        End If

    End Sub
    Public Sub savevitals()



    End Sub

    Private Sub listView9_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles ListView8.DrawColumnHeader, ListView10.DrawColumnHeader, ListView9.DrawColumnHeader, ListView11.DrawColumnHeader
        Dim sf As StringFormat = New StringFormat()
        ' Left-aligned headers keep the default Near alignment.
        If e.Header.TextAlign = HorizontalAlignment.Center Then
            sf.Alignment = StringAlignment.Center
        ElseIf e.Header.TextAlign = HorizontalAlignment.Right Then
            sf.Alignment = StringAlignment.Far
        End If

        e.DrawBackground()
        ' The background colour depends on the sending control's name; any other name gets only
        ' the default background from DrawBackground.
        Select Case sender.name
            Case "ListView9"
                e.Graphics.FillRectangle(System.Drawing.Brushes.OrangeRed, e.Bounds)
            Case "ListView10"
                e.Graphics.FillRectangle(System.Drawing.Brushes.DimGray, e.Bounds)
            Case "ListView11"
                e.Graphics.FillRectangle(System.Drawing.Brushes.DimGray, e.Bounds)
            Case "ListView8"
                e.Graphics.FillRectangle(System.Drawing.Brushes.DarkSlateBlue, e.Bounds)
        End Select

        Dim font As New Font("Segoe UI", 11.0F, FontStyle.Regular)
        e.Graphics.DrawString(e.Header.Text, font, Brushes.White, e.Bounds, sf)
    End Sub


    Private Sub ListView1_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles ListView8.DrawItem, ListView10.DrawItem, ListView9.DrawItem, ListView11.DrawItem
        ' Rows and subitems use the standard rendering, so only the headers are custom-painted.
        e.DrawDefault = True
    End Sub

    Private Sub ComboBox10_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox10.KeyDown
        ' Down moves into the suggestion list and selects its first entry. On an empty list,
        ' setting SelectedIndex to 0 throws, and the empty Catch leaves focus in ListBox2.
        If e.KeyCode = Windows.Forms.Keys.Down Then
            Try
                ListBox2.Focus()
                ListBox2.SelectedIndex = 0


            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub ComboBox10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox10.KeyPress
        Try
            ' KeyPress fires before the character reaches the box, so the pressed key is appended
            ' to the current text to get the full search string.
            Dim sval As String = String.Format("{0}{1}", New Object() {ComboBox10.Text, e.KeyChar.ToString()})
            Dim escaped As New System.Text.StringBuilder()
            ' The wildcard and bracket characters are wrapped in brackets and quotes are doubled
            ' for the DataTable filter. For example, typing "a" after "5%" gives "5[%]a", so the
            ' filter becomes productname LIKE '%5[%]a%'.
            For Each ch As Char In sval
                Select Case ch
                    Case "*"c, "%"c, "["c, "]"c
                        escaped.Append("[").Append(ch).Append("]")
                    Case "'"c
                        escaped.Append("''")
                    Case Else
                        escaped.Append(ch)
                End Select
            Next
            Dim drr() As System.Data.DataRow = connection_module.stocklistdt.Select(String.Format("productname LIKE '%{0}%'", escaped.ToString()))

            ListBox2.Items.Clear()
            ' Each matching row's first column becomes a suggestion; any error is swallowed and
            ' leaves the list as it was.
            For Each row As DataRow In drr
                ListBox2.Items.Add(row.Item(0))
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the chosen suggestion into the combo box, empties the list, and returns focus so
    ''' typing can continue.
    ''' </summary>
    Public Sub secondwithorwithourbarcode()
        ComboBox10.Text = ListBox2.GetItemText(ListBox2.SelectedItem)
        ListBox2.Items.Clear()
        ComboBox10.Focus()
    End Sub

    Private Sub listbox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        secondwithorwithourbarcode()
    End Sub
    Private Sub listbox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox2.KeyDown
        ' Enter in the list has the same effect as a double-click.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            secondwithorwithourbarcode()
        End If
    End Sub

    Private Sub TextBox5_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox5.KeyDown
        ' Enter in TextBox5 passes control to addtodruglist.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            addtodruglist()
        End If
    End Sub

End Class
