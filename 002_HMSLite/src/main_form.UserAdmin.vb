' Searches ended visits into MetroGrid11, opens visit_summary for a chosen visit from context
' menus, and manages the accounts in logintable through MetroListView4. Account rows go from the
' database into MetroListView4 in a fixed subitem order: name, username, role, date added,
' modules. The edit, delete, privilege and module handlers read these by index from the focused
' item. Module grants round-trip as a comma-separated string: clicking an account ticks ListView12
' items from it, and the save button rebuilds it for the username held in MetroLabel13. Menu
' handlers also re-attach and select tab pages, start sign-in on Enter and cover the form on
' logout.
Imports DevExpress.XtraSplashScreen
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Clears MetroGrid11 and refills it with every visit whose status is 'visit ended' and whose
    ''' patient matches the MetroTextBox6 text, newest visit first by b.id. Each grid row shows a
    ''' running number, a photo copy, reg_no, visitid, name, gender, age, dob, start, status and
    ''' end.
    ''' </summary>
    Sub loadallvisits(ByVal notnot As Integer)
        Dim cmdcurrentstock As New MySqlCommand
        Dim adapcurrentstock As New MySqlDataAdapter
        Dim dtcurrentstock As New DataTable
        Dim connection As New MySqlConnection

        connection.ConnectionString = connection_module.connection

        ' The wait form is closed on both the success path and the Catch path, so it does not stay
        ' open after a failed query.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

        Try
            If connection.State = ConnectionState.Closed Then connection.Open()

            ' The grid is cleared first so that grid row i lines up with table row i in the loop
            ' below.
            MetroGrid11.Rows.Clear()

            ' One pattern is tested against the joined full name, reg_no, othernames, surname and
            ' barcode, so any one of them can match.
            Dim selectQuery As String = "select a.imageloc as imageloc,a.reg_no as reg_no,concat(a.surname,' ',a.othernames) as namee,a.gender as gender,a.age as age,a.dob as dob,a.dateadded as dateadded,b.visitid as visitid,b.startvisit as startvisit,b.endvisit as endvisit,b.statuss as statuss from patient_reg a,visit_details b where b.statuss ='visit ended' and (concat(a.surname,' ',a.othernames) like @search or a.reg_no like  @search or a.othernames like @search or a.surname like @search or a.barcode like @search) and a.reg_no = b.reg_no order by b.id desc"

            With cmdcurrentstock
                .CommandText = selectQuery
                .Connection = connection
                ' The text is wrapped in % for a substring match, so "ann" finds "Joanna" and also
                ' any reg_no or barcode containing "ann".
                .Parameters.AddWithValue("@search", "%" & MetroTextBox6.Text & "%")
            End With

            With adapcurrentstock
                .SelectCommand = cmdcurrentstock
                .Fill(dtcurrentstock)
            End With

            ' One-based display number, so the first row shows 1 while i is 0.
            Dim counter As Integer = 1

            For i As Integer = 0 To dtcurrentstock.Rows.Count - 1

                MetroGrid11.Rows.Add()

                Dim pic1 As Image = Nothing
                Dim ms As New MemoryStream

                With MetroGrid11
                    ' A missing or moved file leaves pic1 as Nothing, and the photo cell is then
                    ' empty.
                    If File.Exists(dtcurrentstock.Rows(i).Item("imageloc")) Then


                        ' Image.FromFile keeps the file locked until the image is disposed. The
                        ' picture is therefore copied through a memory stream into a new Bitmap,
                        ' and the original is disposed so the file is freed.
                        Dim n As Image = Image.FromFile(dtcurrentstock.Rows(i).Item("imageloc"))
                        n.Save(ms, n.RawFormat)
                        Using copied As Image = Image.FromStream(ms)
                            pic1 = New Bitmap(copied)
                        End Using
                        n.Dispose()
                        ms.Close()


                    End If

                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black

                    ' Column layout read by position elsewhere: 1 is the photo, 2 is reg_no and 3
                    ' is visitid, which ViewVisitDetialsToolStripMenuItem_Click takes from the
                    ' selected row.
                    .Rows(i).Cells(0).Value = counter
                    .Rows(i).Cells(1).Value = pic1
                    .Rows(i).Cells(2).Value = dtcurrentstock.Rows(i).Item("reg_no")
                    .Rows(i).Cells(3).Value = dtcurrentstock.Rows(i).Item("visitid")
                    .Rows(i).Cells(4).Value = dtcurrentstock.Rows(i).Item("namee")
                    .Rows(i).Cells(5).Value = dtcurrentstock.Rows(i).Item("gender")
                    .Rows(i).Cells(6).Value = dtcurrentstock.Rows(i).Item("age")
                    .Rows(i).Cells(7).Value = dtcurrentstock.Rows(i).Item("dob")
                    .Rows(i).Cells(8).Value = dtcurrentstock.Rows(i).Item("startvisit")
                    .Rows(i).Cells(9).Value = dtcurrentstock.Rows(i).Item("statuss")
                    .Rows(i).Cells(10).Value = dtcurrentstock.Rows(i).Item("endvisit")

                    .AutoResizeRows()


                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End With

                counter += 1
            Next

            MetroGrid11.AutoResizeRows()

            If connection.State = ConnectionState.Open Then connection.Close()

            SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            If connection.State = ConnectionState.Open Then connection.Close()
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Blank or whitespace search text does nothing, so an empty search never lists every ended
    ''' visit.
    ''' </summary>
    Private Sub ITalk_Button_13_Click(sender As Object, e As EventArgs) Handles ITalk_Button_13.Click

        If String.IsNullOrWhiteSpace(MetroTextBox6.Text) Then Exit Sub

        loadallvisits(1)


    End Sub
    ''' <summary>
    ''' Pressing Enter runs the same search as the button, with the same blank-text check.
    ''' </summary>
    Private Sub MetroTextBox6_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox6.KeyDown


        If e.KeyCode = Keys.Enter Then
            If String.IsNullOrWhiteSpace(MetroTextBox6.Text) Then
            Else
                loadallvisits(1)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Enter with non-blank text in MetroTextBox3 runs loaddoctors_patient; blank text is ignored.
    ''' </summary>
    Private Sub MetroTextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If String.IsNullOrWhiteSpace(MetroTextBox3.Text) Then
            Else
                loaddoctors_patient()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both lists and tells them apart by control name. A non-left click on an
    ''' item selects it and opens ContextMenuStrip4 there; a click on empty space shows nothing.
    ''' </summary>
    Private Sub ListView2_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView2.MouseUp, ListView1.MouseUp
        Select Case sender.name
            Case "ListView1"
                If e.Button <> MouseButtons.Left Then
                    Dim itm2 As ListViewItem
                    itm2 = ListView1.GetItemAt(e.X, e.Y)

                    If Not ListView1.GetItemAt(e.X, e.Y) Is Nothing Then
                        ListView1.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip4.Show(ListView1, New Point(e.X, e.Y))
                    End If
                End If

            Case "ListView2"
                If e.Button <> MouseButtons.Left Then
                    Dim itm2 As ListViewItem
                    itm2 = ListView2.GetItemAt(e.X, e.Y)

                    If Not ListView2.GetItemAt(e.X, e.Y) Is Nothing Then
                        ListView2.GetItemAt(e.X, e.Y).Selected = True
                        ContextMenuStrip4.Show(ListView2, New Point(e.X, e.Y))
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' visit_summary is closed before its fields are set, because ShowDialog cannot be called on a
    ''' form that is already showing. The values come from the picture, reg_no and visitid columns
    ''' that loadallvisits filled.
    ''' </summary>
    Private Sub ViewVisitDetialsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewVisitDetialsToolStripMenuItem.Click
        visit_summary.Close()

        visit_summary.regreg = MetroGrid11.SelectedCells(2).Value
        visit_summary.visitvist = MetroGrid11.SelectedCells(3).Value
        visit_summary.PictureBox1.Image = MetroGrid11.SelectedCells(1).Value

        visit_summary.ShowDialog()
    End Sub

    ''' <summary>
    ''' A right click selects the whole row, so the menu handler's SelectedCells lookups refer to
    ''' that row. A header click gives RowIndex -1, the resulting exception is swallowed and no menu
    ''' appears.
    ''' </summary>
    Private Sub MetroGrid11_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MetroGrid11.CellMouseUp
        Try
            If e.Button = MouseButtons.Right Then
                MetroGrid11.Rows(e.RowIndex).Selected = True

                ' The clicked row index is kept in the form's rowIndex field.
                rowIndex = e.RowIndex
                MetroGrid11.CurrentCell = MetroGrid11.Rows(e.RowIndex).Cells(1)

                ContextMenuStrip3.Show(MetroGrid11, e.Location)
                ContextMenuStrip3.Show(Cursor.Position)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is still running, so a second click during a load is
    ''' ignored.
    ''' </summary>
    Private Sub ITalk_Button_15_Click(sender As Object, e As EventArgs) Handles ITalk_Button_15.Click


        If loaduserlogins.IsBusy Then Exit Sub
        loaduserlogins.RunWorkerAsync()


    End Sub

    ' Runs once the worker completes, on the UI thread that paints MetroListView4, so the list is
    ' never cleared or filled while it is being drawn.
    Private Sub loaduserlogins_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles loaduserlogins.RunWorkerCompleted
        Dim connection As New MySqlConnection
        connection.ConnectionString = connection_module.connection

        connection.Open()

        Dim reader As MySqlDataReader = Nothing
        Dim i As Double = 0
        Try
            ' The list is cleared and rebuilt in full from logintable on every load.
            MetroListView4.Items.Clear()

            Dim selectQuery As String = "SELECT * FROM logintable"
            Dim Command As New MySqlCommand(selectQuery, connection)
            Dim count As Integer = 0

            reader = Command.ExecuteReader
            For j As Integer = 1 To reader.FieldCount

                ' BeginUpdate and EndUpdate stop the list from repainting after every added item.
                Me.MetroListView4.BeginUpdate()
                Do While reader.Read

                    ' Item text is the name, followed by username, role, dateadded and
                    ' modulesgranted as SubItems 1 to 4. The click, edit, delete, privilege and
                    ' reset handlers all index into that order.
                    With MetroListView4.Items.Add(reader.Item("namee"))
                        .SubItems.Add(reader.Item("username"))
                        .SubItems.Add(reader.Item("role"))
                        .SubItems.Add(reader.Item("dateadded"))
                        .SubItems.Add(reader.Item("modulesgranted"))
                    End With
                Loop
                Me.MetroListView4.EndUpdate()


            Next

            Command.Dispose()
        Finally
            ' The reader and connection are released even if reading a row throws.
            If reader IsNot Nothing Then reader.Dispose()
            connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clicking an account unticks all of ListView12 and then ticks each module named in that
    ''' account's modulesgranted. The username goes into MetroLabel13, which the save button uses
    ''' later.
    ''' </summary>
    Private Sub MetroListView4_Click(sender As Object, e As EventArgs) Handles MetroListView4.Click
        Try


            For Each item As ListViewItem In ListView12.Items
                item.Checked = False
            Next
            MetroLabel13.Text = MetroListView4.FocusedItem.SubItems(1).Text

            If Not String.IsNullOrWhiteSpace(MetroListView4.FocusedItem.SubItems(4).Text) Then

                ' "A,B" splits into "A" and "B", and each must equal a ListView12 item's text
                ' exactly, so a value stored as "A, B" would not tick B.
                connection_module.arraylist1 = MetroListView4.FocusedItem.SubItems(4).Text.Split(",")

                For i As Integer = 0 To connection_module.arraylist1.Length - 1
                    For Each item2 As ListViewItem In ListView12.Items
                        If item2.SubItems(0).Text = connection_module.arraylist1(i) Then
                            item2.Checked = True
                        End If
                    Next

                Next

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the visit lists: a non-left click on an account selects it and opens
    ''' logintable_CMS.
    ''' </summary>
    Private Sub MetroListView4_MouseUp(sender As Object, e As MouseEventArgs) Handles MetroListView4.MouseUp
        If e.Button <> MouseButtons.Left Then
            Dim itm2 As ListViewItem
            itm2 = MetroListView4.GetItemAt(e.X, e.Y)

            If Not MetroListView4.GetItemAt(e.X, e.Y) Is Nothing Then
                MetroListView4.GetItemAt(e.X, e.Y).Selected = True
                logintable_CMS.Show(MetroListView4, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub ITalk_Button_25_Click(sender As Object, e As EventArgs) Handles ITalk_Button_25.Click
        add_login.Close()
        add_login.ShowDialog()

    End Sub
    ''' <summary>
    ''' Prefills add_login from the focused account, loads that user's modulesgranted into
    ''' connection_module.arraylist1 and opens the form in update mode.
    ''' </summary>
    Private Sub EditToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem1.Click
        Dim connection As MySqlConnection = Nothing
        Dim reader As MySqlDataReader = Nothing
        Try
            add_login.Close()

            Dim query As String
            Dim command As MySqlCommand

            ' SubItems 1, 0 and 2 are the username, name and role, as filled by the login list
            ' load.
            add_login.TextBox2.Text = MetroListView4.FocusedItem.SubItems(1).Text
            add_login.TextBox1.Text = MetroListView4.FocusedItem.SubItems(0).Text
            add_login.ComboBox1.Text = MetroListView4.FocusedItem.SubItems(2).Text

            connection = New MySqlConnection
            connection.ConnectionString = connection_module.connection
            connection.Open()

            If connection.State = ConnectionState.Closed Then connection.Open()

            query = "select password,modulesgranted from logintable where username = @username"
            command = New MySqlCommand

            command.CommandText = query
            command.Connection = connection
            command.Parameters.AddWithValue("@username", MetroListView4.FocusedItem.SubItems(1).Text)

            reader = command.ExecuteReader

            ' If no account matches, checkarraylist is emptied, so no earlier user's modules are
            ' split below.
            If reader.Read() Then
                connection_module.checkarraylist = reader.Item("modulesgranted")
            Else
                connection_module.checkarraylist = ""
            End If

            reader.Close()
            command.Dispose()
            connection.Close()


            ' A user with no modules gives "" here, and "".Split(",") yields a one-element array
            ' holding an empty string.
            connection_module.arraylist1 = connection_module.checkarraylist.Split(",")

            ' The username box is disabled because the username identifies the row being edited.
            add_login.ITalk_Button_11.Text = "Update"
            add_login.TextBox2.Enabled = False

            add_login.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' The reader and connection are closed here as well, so they are released if anything
            ' above throws.
            If reader IsNot Nothing Then reader.Close()
            If connection IsNot Nothing Then connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused account by username, logs the action and removes the item from the list
    ''' without reloading.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click


        Try
            Dim connection As New MySqlConnection

            connection = New MySqlConnection
            connection.ConnectionString = connection_module.connection
            Using cmd As New MySqlCommand

                With cmd
                    .CommandText = "delete from logintable where username=@username"
                    .Connection = connection
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@username", MetroListView4.FocusedItem.SubItems(1).Text)

                End With

                Try

                    If connection.State = ConnectionState.Closed Then connection.Open()
                    cmd.ExecuteNonQuery()


                    cmd.Dispose()
                    connection.Close()

                    ' The log time uses day/month/year with a 12-hour clock and AM/PM.
                    inserttologs2(currentlyloggedIn, ToolStripStatusLabel2.Text, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), "Deleted user account with username < " & MetroListView4.FocusedItem.SubItems(1).Text & " >")

                    MsgBox("Deleted Successfully", MsgBoxStyle.Information, "Success")
                    ' The item is removed only after the delete has run and been logged; a
                    ' MySqlException skips this and shows only its message.
                    MetroListView4.FocusedItem.Remove()
                Catch err As MySqlException
                    MsgBox(err.Message.ToString)
                Finally
                    If connection.State = ConnectionState.Open Then connection.Close()
                End Try
            End Using

        Catch ex As Exception
            ' Other failures, such as having no focused item, arrive here with the full exception
            ' text.
            MsgBox(ex.ToString)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Give and Take Admin Privilege set the focused row's hasadminaccess to "Yes" or "No" (read at
    ''' sign-in); Reset Password sets the password back to the username, as admin/admin has it.
    ''' </summary>
    Private Sub GiveAdminPrivilegeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GiveAdminPrivilegeToolStripMenuItem.Click
        updatelogin("update logintable set hasadminaccess='Yes' where username=@username", "Gave admin privilege to username < ", "Admin privilege given")
    End Sub

    Private Sub TakeAdminPrivilegeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TakeAdminPrivilegeToolStripMenuItem.Click
        updatelogin("update logintable set hasadminaccess='No' where username=@username", "Took admin privilege from username < ", "Admin privilege taken")
    End Sub

    Private Sub ResetPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetPasswordToolStripMenuItem.Click
        updatelogin("update logintable set password=@password where username=@username", "Reset password of username < ", "Password reset to the username")
    End Sub

    ''' <summary>
    ''' Runs one UPDATE against the focused account's username, then logs logtext followed by the
    ''' username and " &gt;" and shows message.
    ''' </summary>
    Sub updatelogin(ByVal query As String, ByVal logtext As String, ByVal message As String)
        Try
            Dim username As String = MetroListView4.FocusedItem.SubItems(1).Text
            Dim connection As New MySqlConnection(connection_module.connection)
            Using cmd As New MySqlCommand(query, connection)
                ' Both parameters are always bound; the privilege queries use only @username, and
                ' only the reset query also uses @password.
                cmd.Parameters.AddWithValue("@username", username)
                ' The reset stores getSHA1Hash of the username, so after a reset the user signs in
                ' with their username as password.
                cmd.Parameters.AddWithValue("@password", getSHA1Hash(username))
                connection.Open()
                cmd.ExecuteNonQuery()
                connection.Close()
            End Using
            inserttologs2(currentlyloggedIn, ToolStripStatusLabel2.Text, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), logtext & username & " >")
            MsgBox(message, MsgBoxStyle.Information, "Success")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the ticked ListView12 items as the modules of the account in MetroLabel13, so an
    ''' account must have been clicked first.
    ''' </summary>
    Private Sub ITalk_Button_26_Click(sender As Object, e As EventArgs) Handles ITalk_Button_26.Click
        Dim dfg As String = ""

        For n As Integer = 0 To ListView12.CheckedItems.Count - 1
            ' Texts are joined with commas and no spaces, so ticking A then B gives "A,B", which
            ' matches the split in MetroListView4_Click.
            If String.IsNullOrWhiteSpace(dfg) Then
                dfg = ListView12.CheckedItems(n).Text
            Else
                dfg = dfg & "," & ListView12.CheckedItems(n).Text
            End If
        Next

        ' Both values are escaped with MySqlHelper.EscapeString because they are concatenated into
        ' the SQL text.
        connection_module.generalquery("update logintable set modulesgranted='" & MySqlHelper.EscapeString(dfg) & "' where username = '" & MySqlHelper.EscapeString(MetroLabel13.Text) & "'")

        ' The list is reloaded afterwards so the modules column shows the saved value.
        If loaduserlogins.IsBusy Then Exit Sub
        loaduserlogins.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Enter opens the wait form with a sign-in message before calling loginmethod, and this
    ''' handler does not close it.
    ''' </summary>
    Private Sub MetroTextBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox4.KeyDown

        If e.KeyCode = Keys.Enter Then
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            SplashScreenManager.Default.SetWaitFormDescription("Logging In.....")
            loginmethod()
        End If
    End Sub

    ''' <summary>
    ''' Setting Parent puts the tab page back into MetroTabControl1 if it was taken out; it is then
    ''' selected. The other menu items below do the same for their own pages.
    ''' </summary>
    Private Sub ClinicalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClinicalsToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage2.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage2
    End Sub

    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage1.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage1
    End Sub

    Private Sub RadiologyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RadiologyToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage3.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage3
    End Sub

    Private Sub VisitHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisitHistoryToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage4.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage4
    End Sub

    Private Sub UserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage5.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage5
    End Sub

    Private Sub ITalk_Button_24_Click(sender As Object, e As EventArgs) Handles ITalk_Button_24.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens visit_summary for whichever visit list has focus, with reg_no from SubItems 2 and the
    ''' visit id from SubItems 1. The picture comes from the form's PictureBox1, not from the row.
    ''' If neither list has focus, nothing happens.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If ListView1.Focused Then
            visit_summary.Close()

            visit_summary.regreg = ListView1.FocusedItem.SubItems(2).Text
            visit_summary.visitvist = ListView1.FocusedItem.SubItems(1).Text
            visit_summary.PictureBox1.Image = PictureBox1.Image

            visit_summary.ShowDialog()
        ElseIf ListView2.Focused Then
            visit_summary.Close()

            visit_summary.regreg = ListView2.FocusedItem.SubItems(2).Text
            visit_summary.visitvist = ListView2.FocusedItem.SubItems(1).Text
            visit_summary.PictureBox1.Image = PictureBox1.Image

            visit_summary.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Same as the MetroGrid11 handler, but reads the picture, reg_no and visitid from MetroGrid2's
    ''' selected cells.
    ''' </summary>
    Private Sub ViewVisitDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewVisitDetailsToolStripMenuItem.Click
        visit_summary.Close()

        visit_summary.regreg = MetroGrid2.SelectedCells(2).Value
        visit_summary.visitvist = MetroGrid2.SelectedCells(3).Value
        visit_summary.PictureBox1.Image = MetroGrid2.SelectedCells(1).Value

        visit_summary.ShowDialog()

    End Sub

    ''' <summary>
    ''' Logout sizes Panel11 to the whole form and shows it, covering the form's contents.
    ''' </summary>
    Private Sub LOGOUTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOGOUTToolStripMenuItem.Click

        Panel11.Height = Me.Height
        Panel11.Width = Me.Width
        Panel11.Show()

    End Sub

End Class
