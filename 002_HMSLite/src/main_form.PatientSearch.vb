' Records each sign-in in the userlogs table, then either opens one module screen as a modal
' dialog or sets up this form's own tabs and menus, based on MetroComboBox1 and the
' comma-separated list of granted modules. Patient searches query patient_reg with the text the
' user typed and rebuild a grid row by row, adding a photo when the stored image path exists.
' Reference data is loaded into shared tables: regions and districts into regiondisttable, and
' test ranges into one table per test type inside the testranges DataSet. For the test ranges,
' select_test_types must add each type's table before create_test_template fills it. Every method
' opens its own MySqlConnection from the shared connection string, and sign-in stores the user in
' currentlyloggedIn and currentlyloggedInusername.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraSplashScreen
Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Writes the sign-in to userlogs, then routes by MetroComboBox1. Only namee, username,
    ''' datetimee and the action are stored; role, grantedmodules and hasadmin only drive the routing.
    ''' </summary>
    Sub inserttologs(ByVal namee As String, ByVal username As String, ByVal datetimee As String, ByVal actiondescription As String, role As String, ByVal grantedmodules As String, ByVal hasadmin As String)
        ' Failures outside the inner database Try end up in this outer Catch, which closes the
        ' splash form and shows the full exception text.
        Try
            Dim conn As New MySqlConnection
            conn = New MySqlConnection
            conn.ConnectionString = connection
            Using cmd As New MySqlCommand
                With cmd
                    ' The datetime column receives datetimee as a string, so the stored format is
                    ' whatever the caller passed.
                    .CommandText = "insert into userlogs (namee,username,datetime,action) values (@namee,@username,@datetime,@action)"
                    .Connection = conn
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@namee", namee)
                    .Parameters.AddWithValue("@username", username)
                    .Parameters.AddWithValue("@datetime", datetimee)
                    .Parameters.AddWithValue("@action", actiondescription)

                End With
                ' The routing below runs only after the insert has succeeded, because a
                ' MySqlException from Open or ExecuteNonQuery jumps straight to the handler and
                ' skips it.
                Try
                    If conn.State = ConnectionState.Closed Then
                        conn.Open()
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                    conn.Close()
                    ' Passing False means no error is raised if no splash form is open. The wait
                    ' form is closed before any modal screen appears.
                    SplashScreenManager.CloseForm(False)
                    ' The split does no trimming. For example, "Registration, Nurses Station"
                    ' yields " Nurses Station", which fails the exact-match loop further down but
                    ' still passes the substring checks the module branches use.
                    arraylist1_login = grantedmodules.Split(",")
                    ' Each module branch looks for one granted name by substring. Array.Find
                    ' returns the first element that contains it, or Nothing, and
                    ' IsNullOrWhiteSpace treats Nothing as no access.
                    If MetroComboBox1.Text = "LAB/SCAN" Then
                        Dim lab = Array.Find(arraylist1_login, Function(elem) elem.Contains("Laboratary"))
                        If String.IsNullOrWhiteSpace(lab) Then
                            MsgBox("You currently don't have access to Labs")
                        Else
                            ' Any open lab_screen is closed first. ShowDialog then blocks this
                            ' method until the user closes the screen, so the lines after it run
                            ' only then.
                            lab_screen.Close()
                            ToolStripStatusLabel2.Text = username
                            currentlyloggedInusername = username
                            currentlyloggedIn = namee
                            MetroTextBox4.Text = ""
                            lab_screen.ShowDialog()
                        End If
                    ElseIf MetroComboBox1.Text = "ACCOUNTS" Then
                        Dim account = Array.Find(arraylist1_login, Function(elem) elem.Contains("Accounting"))
                        If String.IsNullOrWhiteSpace(account) Then
                            MsgBox("You currently don't have access to Accounts")
                        Else
                            accounts_main.Close()
                            ' The accounts screen's labels are filled before ShowDialog, so they
                            ' show this user while the screen is open.
                            accounts_main.MetroLabel50.Text = username
                            accounts_main.MetroLabel11.Text = namee
                            accounts_main.ToolStripStatusLabel2.Text = username
                            MetroTextBox4.Text = ""
                            ToolStripStatusLabel2.Text = username
                            currentlyloggedInusername = username
                            currentlyloggedIn = namee
                            accounts_main.ShowDialog()
                        End If
                    ElseIf MetroComboBox1.Text = "PHARMACY" Then
                        Dim pharm = Array.Find(arraylist1_login, Function(elem) elem.Contains("Drug Dispencing"))
                        If String.IsNullOrWhiteSpace(pharm) Then
                            MsgBox("You currently don't have access to Pharmacy")
                        Else
                            pharmacy_main.Close()
                            pharmacy_main.MetroLabel50.Text = username
                            pharmacy_main.MetroLabel11.Text = namee
                            pharmacy_main.ToolStripStatusLabel2.Text = username
                            ' The pharmacy screen's date picker is reset to the current time on
                            ' every sign-in through this branch.
                            pharmacy_main.DateTimePicker1.Value = DateTime.Now
                            MetroTextBox4.Text = ""
                            ToolStripStatusLabel2.Text = username

                            currentlyloggedInusername = username
                            currentlyloggedIn = namee
                            pharmacy_main.ShowDialog()
                        End If
                    ElseIf MetroComboBox1.Text = "PHARMACY USER" Then
                        ' This branch checks for "Pharmacy", while the PHARMACY branch checks for
                        ' "Drug Dispencing", so the two choices depend on different grants.
                        Dim pharmuser = Array.Find(arraylist1_login, Function(elem) elem.Contains("Pharmacy"))
                        If String.IsNullOrWhiteSpace(pharmuser) Then
                            MsgBox("You currently don't have access to Pharmacy")
                        Else
                            ' Errors while opening the counter-sales screen are caught and shown
                            ' here and do not reach the outer handlers.
                            Try
                                SplashScreenManager.CloseForm(False)
                                multi_new_countersales.Close()
                                arraylist1_login = grantedmodules.Split(",")
                                ' The counter-sales screen gets the user through its multi_name
                                ' and multi_username members instead of through labels.
                                multi_new_countersales.multi_name = namee
                                multi_new_countersales.multi_username = username
                                currentlyloggedInusername = username
                                currentlyloggedIn = namee
                                multi_new_countersales.ShowDialog()
                            Catch ex As Exception
                                MsgBox(ex.ToString)
                            End Try

                        End If


                    Else
                        ' Any combo text other than the four module screens signs in to this
                        ' form's own menus.
                        ' A user given admin privilege (hasadminaccess "Yes") gets the administrator's menus.
                        If role = "Administrator" Or hasadmin = "Yes" Then
                            showalltabcontrol()
                        Else
                            ' Non-admin users start with every menu hidden. The loop then turns on
                            ' one menu for each granted name, and the names must match exactly,
                            ' including case, so "registration" shows nothing.
                            dontshowalltabcontrol()
                            ' A grant of Laboratary, Reports or Accounting matches in the loop but
                            ' changes nothing here, because those modules are reached through the
                            ' combo choices.
                            For i = 0 To arraylist1_login.Length - 1
                                If arraylist1_login(i) = "Registration" Then
                                    HomeToolStripMenuItem.Visible = True
                                ElseIf arraylist1_login(i) = "Nurses Station" Then
                                    ClinicalsToolStripMenuItem.Visible = True
                                ElseIf arraylist1_login(i) = "Consultation" Then
                                    RadiologyToolStripMenuItem.Visible = True
                                ElseIf arraylist1_login(i) = "Visit History" Then
                                    VisitHistoryToolStripMenuItem.Visible = True
                                ElseIf arraylist1_login(i) = "Laboratary" Then
                                ElseIf arraylist1_login(i) = "Reports" Then
                                ElseIf arraylist1_login(i) = "Accounting" Then
                                End If
                            Next
                        End If
                        ToolStripStatusLabel2.Text = username

                        currentlyloggedInusername = username
                        currentlyloggedIn = namee
                        MetroTextBox4.Text = ""
                        ' Only this branch hides Panel11. The module-screen branches leave it as
                        ' it was.
                        Panel11.Hide()
                    End If
                Catch myerror As MySqlException
                    ' A database failure can happen before the CloseForm call above, so the wait
                    ' form is closed here as well.
                    SplashScreenManager.CloseForm(False)
                    MsgBox(myerror.Message.ToString)
                Finally
                    ' The connection may already be closed on the success path. Calling Close
                    ' again on a closed MySqlConnection does not throw.
                    conn.Close()

                End Try
            End Using

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Setting Parent to Nothing detaches each page from MetroTabControl1. ToList copies the pages
    ''' first, because detaching pages while enumerating TabPages directly would change the
    ''' collection during the loop.
    ''' </summary>
    Sub dontshowalltabcontrol()
        For Each tbp As TabPage In MetroTabControl1.TabPages.Cast(Of TabPage).ToList()
            tbp.Parent = Nothing
        Next
        ' With every page removed, the control and all five menus are hidden, and the sign-in loop
        ' turns menus back on one by one.
        MetroTabControl1.Visible = False
        HomeToolStripMenuItem.Visible = False
        ClinicalsToolStripMenuItem.Visible = False
        RadiologyToolStripMenuItem.Visible = False
        VisitHistoryToolStripMenuItem.Visible = False
        UserToolStripMenuItem.Visible = False

    End Sub
    ''' <summary>
    ''' Starts from the same empty tab control but reattaches only MetroTabPage1. It does not set
    ''' MetroTabControl1.Visible, so the control keeps whatever visibility it already had.
    ''' </summary>
    Sub showalltabcontrol()
        For Each tbp As TabPage In MetroTabControl1.TabPages.Cast(Of TabPage).ToList()
            tbp.Parent = Nothing
        Next
        MetroTabPage1.Parent = MetroTabControl1
        HomeToolStripMenuItem.Visible = True
        ClinicalsToolStripMenuItem.Visible = True
        RadiologyToolStripMenuItem.Visible = True
        VisitHistoryToolStripMenuItem.Visible = True
        UserToolStripMenuItem.Visible = True
    End Sub

    ''' <summary>
    ''' Clearing the rows first keeps a repeated call from appending a second copy of every region,
    ''' since Fill adds rows to the existing table.
    ''' </summary>
    Sub loadregions()
        Dim conn As New MySqlConnection(connection)
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If
        Try
            regiondisttable.Rows.Clear()
            ' The adapter is stored in the regiondistadapter field, so it stays reachable after
            ' this method returns.
            regiondistadapter = New MySqlDataAdapter("select region, district from regions_district", conn)
            regiondistadapter.Fill(regiondisttable)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        conn.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds MetroGrid1 from a search on MetroTextBox1, filling nine columns: a 1-based row
    ''' number, the photo, and seven patient_reg fields.
    ''' </summary>
    Sub loadallvalues(ByVal notnot As Integer)
        Dim cmd As New MySqlCommand
        Dim adapter As New MySqlDataAdapter
        Dim datatable As New DataTable
        Dim conn As New MySqlConnection
        conn.ConnectionString = connection
        Dim thequery As String
        ' Shows WaitForm1 over this form. Both the success path and the Catch close it again.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        MetroGrid1.Visible = True
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            ' The grid is cleared before the query, so a search with no matches leaves it empty.
            MetroGrid1.Rows.Clear()
            ' One parameter serves every LIKE clause. For example, "ann" becomes "%ann%" and
            ' matches anywhere in the full name, reg_no, either name part or barcode.
            thequery = "select imageloc,reg_no,concat(surname,' ',othernames) as namee,gender,age,dob,dateadded,h_fac_no from patient_reg where concat(surname,' ',othernames) like @search or reg_no like @search or othernames like @search or surname like @search or barcode like @search"
            With cmd
                .CommandText = thequery
                .Connection = conn
                ' Only the outer % signs are added, so any % or _ the user types also acts as a
                ' LIKE wildcard.
                .Parameters.AddWithValue("@search", "%" & MetroTextBox1.Text & "%")
            End With
            With adapter
                .SelectCommand = cmd
                .Fill(datatable)
            End With
            ' count numbers the rows from 1 in column 0, independent of reg_no.
            Dim count As Integer = 1
            For i = 0 To datatable.Rows.Count - 1
                ' Writing to Rows(i) right after Rows.Add relies on grid row i matching table row
                ' i. This holds because the grid was cleared and no other rows are added.
                MetroGrid1.Rows.Add()
                Dim ms As New MemoryStream
                Dim pic As Image = Nothing
                With MetroGrid1
                    ' When the file is missing, pic stays Nothing and the photo cell stays empty.
                    If File.Exists(datatable.Rows(i)("imageloc")) Then
                        ' The image is copied through a MemoryStream into a new Bitmap so the grid
                        ' holds a picture that does not depend on the file. Disposing img then
                        ' releases the lock that Image.FromFile keeps on the file.
                        Dim img As Image = Image.FromFile(datatable.Rows(i)("imageloc"))
                        img.Save(ms, img.RawFormat)
                        Using fromms As Image = Image.FromStream(ms)
                            pic = New Bitmap(fromms)
                        End Using
                        img.Dispose()
                        ms.Close()
                    End If
                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black

                    .Rows(i).Cells(0).Value = count
                    .Rows(i).Cells(1).Value = pic
                    .Rows(i).Cells(2).Value = datatable.Rows(i)("reg_no")
                    .Rows(i).Cells(3).Value = datatable.Rows(i)("namee")
                    .Rows(i).Cells(4).Value = datatable.Rows(i)("gender")
                    .Rows(i).Cells(5).Value = datatable.Rows(i)("age")
                    .Rows(i).Cells(6).Value = datatable.Rows(i)("dob")
                    .Rows(i).Cells(7).Value = datatable.Rows(i)("dateadded")
                    .Rows(i).Cells(8).Value = datatable.Rows(i)("h_fac_no")
                    .AutoResizeRows()
                    ' Columns are resized after every row, so their widths always fit the rows
                    ' added so far.
                    .AutoResizeColumns(Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells)

                End With


                count += 1
            Next


            MetroGrid1.AutoResizeRows()


            ' Closes the connection before the wait form closes. The Finally block closes it again
            ' on every path.
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as loadallvalues for MetroGrid2 and MetroTextBox2, but fills eight columns,
    ''' without h_fac_no.
    ''' </summary>
    Sub loadallvaluesvitals(ByVal notnot As Integer)
        Dim cmd As New MySqlCommand
        Dim adapter As New MySqlDataAdapter
        Dim datatable As New DataTable
        Dim conn As New MySqlConnection
        conn.ConnectionString = connection
        Dim thequery As String
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            MetroGrid2.Rows.Clear()
            ' Unlike the MetroGrid1 search, barcode is not searched here.
            thequery = "select imageloc,reg_no,concat(surname,' ',othernames) as namee,gender,age,dob,dateadded from patient_reg where concat(surname,' ',othernames) like @search or reg_no like @search or othernames like @search or surname like @search"
            With cmd
                .CommandText = thequery
                .Connection = conn
                .Parameters.AddWithValue("@search", "%" & MetroTextBox2.Text & "%")
            End With
            With adapter
                .SelectCommand = cmd
                .Fill(datatable)
            End With
            Dim count As Integer = 1
            For i = 0 To datatable.Rows.Count - 1
                MetroGrid2.Rows.Add()
                Dim ms As New MemoryStream
                Dim pic As Image = Nothing
                With MetroGrid2
                    If File.Exists(datatable.Rows(i)("imageloc")) Then
                        Dim img As Image = Image.FromFile(datatable.Rows(i)("imageloc"))
                        img.Save(ms, img.RawFormat)
                        Using fromms As Image = Image.FromStream(ms)
                            pic = New Bitmap(fromms)
                        End Using
                        img.Dispose()
                        ms.Close()
                    End If
                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black

                    .Rows(i).Cells(0).Value = count
                    .Rows(i).Cells(1).Value = pic
                    .Rows(i).Cells(2).Value = datatable.Rows(i)("reg_no")
                    .Rows(i).Cells(3).Value = datatable.Rows(i)("namee")
                    .Rows(i).Cells(4).Value = datatable.Rows(i)("gender")
                    .Rows(i).Cells(5).Value = datatable.Rows(i)("age")
                    .Rows(i).Cells(6).Value = datatable.Rows(i)("dob")
                    .Rows(i).Cells(7).Value = datatable.Rows(i)("dateadded")

                End With


                count += 1
            Next
            MetroGrid2.AutoResizeRows()
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The search runs only when the text is not blank, so empty or whitespace-only input does
    ''' nothing.
    ''' </summary>
    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        If String.IsNullOrWhiteSpace(MetroTextBox1.Text) Then
            Exit Sub
        Else
            loadallvalues(1)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter runs the same search as the button, and other keys are ignored here.
    ''' </summary>
    Private Sub MetroTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If String.IsNullOrWhiteSpace(MetroTextBox1.Text) Then

            Else
                loadallvalues(1)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Non-blank MetroTextBox2 text leads to visit_details(1), with the same blank-text rule as the
    ''' patient search.
    ''' </summary>
    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles ITalk_Button_12.Click
        If String.IsNullOrWhiteSpace(MetroTextBox2.Text) Then
            Exit Sub
        Else
            visit_details(1)
        End If
    End Sub

    Private Sub MetroTextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If String.IsNullOrWhiteSpace(MetroTextBox2.Text) Then

            Else
                visit_details(1)

            End If
        End If
    End Sub

    Sub select_test_types()
        Dim conn As New MySqlConnection
        conn = New MySqlConnection
        conn.ConnectionString = connection
        Try
            Dim theQuery As String = "select distinct type from testranges"

            Dim cmd As MySqlCommand

            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd = New MySqlCommand
            cmd.Connection = conn
            cmd.CommandText = theQuery
            ' CloseConnection makes closing the reader close conn too, so the success path needs
            ' no separate conn.Close.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While dr.Read
                ' The table is named after the type value, and DISTINCT keeps names unique within
                ' one read. A table that testranges already holds is reused, so a repeat call
                ' reloads each type.
                If Not testranges.Tables.Contains(dr("type").ToString) Then
                    testranges.Tables.Add(dr("type"))
                End If
                ' create_test_template opens its own connection, because conn is still held by the
                ' open reader while rows are being read.
                create_test_template(dr("type"), dr("type"))
            End While
            dr.Close()
            cmd.Dispose()
        Catch ex As Exception
            ' On an error the reader is closed if still open, and the connection is closed
            ' explicitly as well.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            conn.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The table named tablename must already exist in testranges. Otherwise Tables(tablename)
    ''' returns Nothing, Rows.Clear throws, and the Catch shows the error.
    ''' </summary>
    Sub create_test_template(ByVal testtype As String, ByVal tablename As String)
        Dim conn As New MySqlConnection(connection)
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If
        Try
            testranges.Tables(tablename).Rows.Clear()
            ' The type is passed as a parameter, so a type value that contains quotes cannot break
            ' the query.
            testrangesadapter = New MySqlDataAdapter("select testname,ranges,type from testranges where type = @type", conn)
            testrangesadapter.SelectCommand.Parameters.AddWithValue("@type", testtype)
            testrangesadapter.Fill(testranges.Tables(tablename))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' An empty Label24, or one that reads "X", means no patient is selected, so nothing opens.
    ''' </summary>
    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles ITalk_Button_22.Click
        If Label24.Text = "X" Or Label24.Text = "" Then
            Exit Sub
        Else
            consultation.Close()
            ' The title takes the form "Label18 (Label24) | Label19 |Label23", with no space after
            ' the last bar. For example, "A (R1) | B |V9".
            consultation.Text = Label18.Text + " (" + Label24.Text + ") | " + Label19.Text + " |" + Label23.Text
            ' reg_no and visitid are set before ShowDialog so the consultation screen has them
            ' when it opens.
            consultation.reg_no = Label24.Text
            consultation.visitid = Label23.Text
            consultation.ShowDialog()
        End If
    End Sub


End Class
