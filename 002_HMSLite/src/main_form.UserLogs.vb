' Fills the user-log screens from the userlogs table and resets the doctor screen. Two
' BackgroundWorker handlers, each started by its button, load a list of users plus either the
' sign-in rows or every other (audit) row. Clicking a user in the left list then reloads the
' matching right list with only that user's rows, or with all of them for the "All" entry, newest
' id first. The sign-in side keys users as "username>namee" and the audit side by username alone,
' so each click handler filters on the same key its list was built with.
Imports MySql.Data.MySqlClient
Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Puts the doctor screen back to its empty state: labels show the X placeholder, text boxes
    ''' and Label25 become empty, each listed list and grid loses its items or rows, and the photo
    ''' reverts to the Avatar_1 resource.
    ''' </summary>
    Sub cleardoctorscreen()
        Label34.Text = "X"
        Label24.Text = "X"

        Label18.Text = "X"
        Label19.Text = "X"
        Label20.Text = "X"
        Label21.Text = "X"
        Label22.Text = "X"
        Label23.Text = "X"
        ListView2.Items.Clear()
        MetroLabel7.Text = "X"
        MetroLabel8.Text = "X"
        MetroLabel9.Text = "X"
        MetroLabel10.Text = "X"
        MetroLabel11.Text = "X"
        MetroLabel12.Text = "X"
        DataGridView2.Rows.Clear()
        MetroGrid4.Rows.Clear()
        MetroGrid5.Rows.Clear()
        MetroGrid6.Rows.Clear()
        MetroGrid7.Rows.Clear()
        MetroGrid8.Rows.Clear()
        MetroGrid9.Rows.Clear()
        MetroGrid10.Rows.Clear()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox14.Text = ""
        ListView3.Items.Clear()
        DataGridView3.Rows.Clear()
        ListView1.Items.Clear()
        DataGridView1.Rows.Clear()
        Label25.Text = ""
        PictureBox1.Image = My.Resources.Avatar_1
    End Sub

    Private Sub userlogs_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles userlogs.DoWork
        ' DoWork runs on a worker thread, so this branch re-enters the handler on the UI thread
        ' through Invoke and returns; the query and the list filling therefore run on the UI
        ' thread while the worker waits, which is what lets the code below touch controls
        ' directly.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(Sub() userlogs_DoWork(sender, e)))
            Exit Sub
        End If
        ' Both lists are emptied first so a repeated load does not append the same rows again.
        MetroListView1.Items.Clear()
        ListView5.Items.Clear()
        Dim mysqlconn As MySqlConnection = Nothing
        Dim reader As MySqlDataReader = Nothing
        Try


            ' A new connection is made per load from the shared connection string; Finally
            ' disposes it even if Open or the query throws.
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            mysqlconn.Open()
            Dim size As Double = 0


            Dim query As String
            ' The two statements run as one batch: the first gives each distinct user as
            ' "username>namee" (username u1 and namee N1 show as "u1>N1"), the second gives the
            ' sign-ins, whose action is "User Logged In to <area>".
            query = "select distinct concat(username , '>' , namee) as concatnamee from userlogs;select * from userlogs where action like 'User Logged In%'"

            Dim command As MySqlCommand
            command = New MySqlCommand(query, mysqlconn)
            Dim count As Int32 = 0
            reader = command.ExecuteReader
            Dim ii As ListViewItem
            Dim iv As ListViewItem
            ' The All entry is item 0 and uses image 4 like the user entries; ListView5_Click
            ' treats it as a request for every sign-in.
            ListView5.Items.Add("All")
            ListView5.Items(0).ImageIndex = 4
            ' The first result set has one column, so this loop makes a single pass; the While
            ' loop reads every distinct user, e.g. rows u1>N1 and u2>N2 give items All, u1>N1,
            ' u2>N2.
            For rows = 1 To reader.FieldCount
                ListView5.BeginUpdate()
                While reader.Read

                    ii = ListView5.Items.Add(reader("concatnamee"))
                    ii.ImageIndex = 4
                End While
                ListView5.EndUpdate()
            Next

            ' Moves to the sign-in rows. Their FieldCount is the column count of userlogs, so the
            ' outer loop repeats, but only its first pass adds items because Read stays False once
            ' the set is used up.
            reader.NextResult()
            For rowss = 1 To reader.FieldCount
                MetroListView1.BeginUpdate()
                While reader.Read
                    ' Columns are name, username and time, in the order the server returns them;
                    ' no sort is applied here, unlike the click handler's order by id desc.
                    iv = MetroListView1.Items.Add(reader("namee"))
                    iv.SubItems.Add(reader("username"))

                    iv.SubItems.Add(reader("datetime"))

                End While
                MetroListView1.EndUpdate()
            Next



            ' Normal-path cleanup; Finally repeats the disposal so the failing path releases the
            ' reader and connection too.
            reader.Dispose()
            command.Dispose()
            mysqlconn.Close()
        Catch ex As Exception
                ' Any failure, from Open to a missing column, is shown in full, and the lists keep
                ' whatever was added before the error.
                MsgBox(ex.ToString)
        Finally
            If reader IsNot Nothing Then reader.Dispose()
            If mysqlconn IsNot Nothing Then mysqlconn.Dispose()
        End Try
    End Sub

    Private Sub ITalk_Button_16_Click(sender As Object, e As EventArgs) Handles ITalk_Button_16.Click
        ' RunWorkerAsync throws InvalidOperationException while the worker is running, so a click
        ' during a load is ignored.
        If userlogs.IsBusy Then Exit Sub
        userlogs.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Audit counterpart of userlogs_DoWork with the same UI-thread re-entry, connection lifetime
    ''' and error handling; it differs in the rows chosen and the columns shown.
    ''' </summary>
    Private Sub loadaudit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles loadaudit.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(Sub() loadaudit_DoWork(sender, e)))
            Exit Sub
        End If
        ListView11.Items.Clear()
        ListView4.Items.Clear()

        Dim mysqlconn As MySqlConnection = Nothing
        Dim reader As MySqlDataReader = Nothing
        Try


            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            mysqlconn.Open()
            Dim size As Double = 0


            Dim query As String
            ' Usernames are aliased as concatnamee so the same column name is read below, but
            ' these entries are bare usernames, which ListView4_Click compares against username
            ' alone. The second statement takes every action that is not a sign-in.
            query = "select distinct username as concatnamee from userlogs;select * from userlogs where action not like 'User Logged In%'"

            Dim command As MySqlCommand
            command = New MySqlCommand(query, mysqlconn)
            Dim count As Int32 = 0
            reader = command.ExecuteReader
            Dim ii As ListViewItem
            Dim iv As ListViewItem
            ' As in the sign-in list, item 0 is All and ListView4_Click treats it as a request for
            ' every audit row.
            ListView4.Items.Add("All")
            ListView4.Items(0).ImageIndex = 4
            For rows = 1 To reader.FieldCount
                ListView4.BeginUpdate()
                While reader.Read

                    ii = ListView4.Items.Add(reader("concatnamee"))
                    ii.ImageIndex = 4
                End While
                ListView4.EndUpdate()
            Next

            reader.NextResult()
            ' Same pattern as the sign-in load: the outer loop repeats once per column, but only
            ' its first pass reads rows.
            For rowss = 1 To reader.FieldCount
                ListView11.BeginUpdate()
                While reader.Read
                    iv = ListView11.Items.Add(reader("username"))

                    iv.SubItems.Add(reader("action"))

                    iv.SubItems.Add(reader("datetime"))
                    ' Shades each row whose index is a multiple of three, e.g. with seven rows,
                    ' indices 0, 3 and 6 turn light green; the click handler shades the same rows
                    ' light gray instead.
                    If iv.Index Mod 3 = 0 Then
                        iv.BackColor = Color.LightGreen
                    End If
                End While
                ListView11.EndUpdate()
            Next



            reader.Dispose()
            command.Dispose()
            mysqlconn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            If reader IsNot Nothing Then reader.Dispose()
            If mysqlconn IsNot Nothing Then mysqlconn.Dispose()
        End Try
    End Sub

    Private Sub ITalk_Button_17_Click(sender As Object, e As EventArgs) Handles ITalk_Button_17.Click
        ' Same guard as the sign-in button: a click while the audit load is running is ignored.
        If loadaudit.IsBusy Then Exit Sub
        loadaudit.RunWorkerAsync()
    End Sub

    Private Sub ListView5_Click(sender As Object, e As EventArgs) Handles ListView5.Click

        Try

            Dim x As Integer
            ' Keeps the index of the last selected item; with nothing selected x stays 0, which is
            ' the All entry.
            For Each i As ListViewItem In ListView5.SelectedItems
                x = i.Index
            Next

            Dim s As Integer = 0
            ' p is the username>namee text built by userlogs_DoWork and is the filter key for the
            ' second branch.
            Dim p As String = ListView5.Items(x).SubItems(0).Text

            ' The branch is chosen from FocusedItem, not from the selection read above; if
            ' FocusedItem is Nothing the resulting exception ends in the Catch.
            If ListView5.FocusedItem.SubItems(0).Text = "All" Then
                MetroListView1.Items.Clear()

                ' mysqlconn is not a local here; each click assigns it a fresh connection, which
                ' starts Closed, so Open runs every time.
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                Dim query As String

                ' The "All" view shows the sign-ins ("User Logged In to <area>"), newest id first.
                query = "select * from userlogs where action like 'User Logged In%' order by id desc"
                Dim command As MySqlCommand
                Dim reader As MySqlDataReader
                command = New MySqlCommand(query, mysqlconn)
                reader = command.ExecuteReader

                Dim itm As ListViewItem
                For rowss = 1 To reader.FieldCount
                    MetroListView1.BeginUpdate()
                    While reader.Read
                        itm = MetroListView1.Items.Add(reader("namee"))
                        itm.SubItems.Add(reader("username"))
                        itm.SubItems.Add(reader("datetime"))

                    End While
                    MetroListView1.EndUpdate()
                Next

                mysqlconn.Close()

                command.Dispose()

                reader.Dispose()
            Else



                MetroListView1.Items.Clear()

                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                Dim query As String

                ' Rebuilds the same username>namee key in SQL, so the entry u1>N1 matches only
                ' rows with username u1 and namee N1; passing it as a parameter keeps quotes in
                ' names from breaking the statement.
                query = "select * from userlogs where action like 'User Logged In%' and concat(username , '>' , namee) = @name order by id desc"
                Dim command As MySqlCommand
                Dim reader As MySqlDataReader
                command = New MySqlCommand(query, mysqlconn)
                command.Parameters.AddWithValue("@name", p)
                reader = command.ExecuteReader

                Dim itm As ListViewItem
                For rowss = 1 To reader.FieldCount
                    MetroListView1.BeginUpdate()
                    While reader.Read
                        itm = MetroListView1.Items.Add(reader("namee"))
                        itm.SubItems.Add(reader("username"))
                        itm.SubItems.Add(reader("datetime"))

                    End While
                    MetroListView1.EndUpdate()
                Next
                mysqlconn.Close()

                command.Dispose()

                reader.Dispose()
            End If
            Exit Sub

        Catch ex As Exception
            ' Errors close the connection and end without a message, leaving MetroListView1 with
            ' whatever was added before the failure.
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try
    End Sub

    Private Sub ListView4_Click(sender As Object, e As EventArgs) Handles ListView4.Click

        Try

            Dim x As Integer
            ' Same selection handling as ListView5_Click: the last selected index wins and an
            ' empty selection falls back to item 0, All.
            For Each i As ListViewItem In ListView4.SelectedItems
                x = i.Index
            Next

            Dim s As Integer = 0
            Dim p As String = ListView4.Items(x).SubItems(0).Text

            If ListView4.FocusedItem.SubItems(0).Text = "All" Then
                ListView11.Items.Clear()

                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                Dim query As String

                ' Everything except sign-ins counts as audit, as in the background load.
                query = "select * from userlogs where action not like 'User Logged In%' order by id desc"
                Dim command As MySqlCommand
                Dim reader As MySqlDataReader
                command = New MySqlCommand(query, mysqlconn)
                reader = command.ExecuteReader

                Dim itm As ListViewItem
                For rowss = 1 To reader.FieldCount
                    ListView11.BeginUpdate()
                    While reader.Read
                        itm = ListView11.Items.Add(reader("username"))
                        itm.SubItems.Add(reader("action"))
                        itm.SubItems.Add(reader("datetime"))
                        ' Same every-third-row shading as the background load, but in light gray.
                        If itm.Index Mod 3 = 0 Then
                            itm.BackColor = Color.LightGray
                        End If
                    End While
                    ListView11.EndUpdate()
                Next
                mysqlconn.Close()

                command.Dispose()

                reader.Dispose()
            Else

                ListView11.Items.Clear()

                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                Dim query As String

                ' p is a bare username here, matching how loadaudit_DoWork fills ListView4, so one
                ' entry shows every non-sign-in action of that user.
                query = "select * from userlogs where action not like 'User Logged In%' and username = @username order by id desc"
                Dim command As MySqlCommand
                Dim reader As MySqlDataReader
                command = New MySqlCommand(query, mysqlconn)
                command.Parameters.AddWithValue("@username", p)
                reader = command.ExecuteReader

                Dim itm As ListViewItem
                For rowss = 1 To reader.FieldCount
                    ListView11.BeginUpdate()
                    While reader.Read
                        itm = ListView11.Items.Add(reader("username"))
                        itm.SubItems.Add(reader("action"))
                        itm.SubItems.Add(reader("datetime"))
                        If itm.Index Mod 3 = 0 Then
                            itm.BackColor = Color.LightGray
                        End If
                    End While
                    ListView11.EndUpdate()
                Next
                mysqlconn.Close()

                command.Dispose()

                reader.Dispose()
            End If
            Exit Sub

        Catch ex As Exception
            ' As in ListView5_Click, a failure only closes the connection, and ListView11 keeps
            ' the rows added before it.
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try
    End Sub
End Class
