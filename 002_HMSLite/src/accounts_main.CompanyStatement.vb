' Backs the accounts form and shares one connection string, `connection`, across all of its
' queries. When the form is shown it fills three lookup combo boxes from a single batched MySQL
' query. Menu items and tiles switch tab pages or open dialogs. The expense statement lists
' daily-expense journal rows with one background colour per date and a total. The company
' statement is built in two steps: loadallvalues fills one grid row per patient per day, then
' loadamount_figures reads each row's date and registration number back to fill in the per-service
' sums.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data

Partial Public Class accounts_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Fills two colour palettes, clearing them first so that repeated calls do not append
    ''' duplicates. colorListlistview supplies the per-date row colours in process_statement, where
    ''' the index wraps after its eight entries.
    ''' </summary>
    Sub addcolors()
        colorList2.Clear()
        colorListlistview.Clear()
        colorList2.Add(Color.Gold)
        colorList2.Add(Color.LawnGreen)
        colorList2.Add(Color.OrangeRed)
        colorList2.Add(Color.DarkOrange)
        colorList2.Add(Color.Violet)
        colorList2.Add(Color.Pink)
        colorList2.Add(Color.Orange)
        colorList2.Add(Color.Bisque)
        colorList2.Add(Color.OrangeRed)
        colorList2.Add(Color.YellowGreen)
        colorList2.Add(Color.MediumTurquoise)
        colorList2.Add(Color.MistyRose)
        colorList2.Add(Color.DarkSeaGreen)
        colorList2.Add(Color.LightBlue)
        colorList2.Add(Color.PaleTurquoise)
        colorList2.Add(Color.LightPink)
        colorList2.Add(Color.LightSteelBlue)
        colorList2.Add(Color.Beige)

        colorListlistview.Add(Color.Beige)
        colorListlistview.Add(Color.LightSteelBlue)
        colorListlistview.Add(Color.LightPink)
        colorListlistview.Add(Color.PaleTurquoise)
        colorListlistview.Add(Color.LightBlue)
        colorListlistview.Add(Color.MistyRose)
        colorListlistview.Add(Color.MintCream)
        colorListlistview.Add(Color.Thistle)
    End Sub
    ''' <summary>
    ''' Reads four result sets from one batched command in a single round trip. Each NextResult call
    ''' moves to the next SELECT, so the reading order must match the statement order in the SQL
    ''' text. Only MySqlException is caught, so other failures propagate to the caller.
    ''' </summary>
    Public Sub populateclientlist()
        Dim clientnames As New AutoCompleteStringCollection()
        Dim description As New AutoCompleteStringCollection()
        Try


            ' Clears items and suggestion sources first, so reloading does not duplicate entries.
            Me.ComboBox1.AutoCompleteCustomSource.Clear()
            Me.ComboBox1.Items.Clear()
            Me.ComboBox2.AutoCompleteCustomSource.Clear()
            Me.ComboBox2.Items.Clear()

            Dim num As Integer = 0
            Dim conne As New MySqlConnection
            conne.ConnectionString = connection
            If conne.State = ConnectionState.Closed Then
                conne.Open()
            End If
            Dim rst As MySqlDataReader
            ' Each customer entry is built as surname, a space, othernames, an underscore, then
            ' reg_no; for example "A B_7". ComboBox2 collects both poster names and descriptions
            ' because process_statement matches its text against either column. ComboBox3's payee
            ' names become the company filter in loadallvalues.
            Dim yesql = "select concat(surname,' ',othernames,'_',reg_no) as Customer_Name from patient_reg;" & _
                "select distinct postedby from journalposting where accountname ='000011-DAILY EXPENSES';" & _
                "select distinct description from journalposting where accountname ='000011-DAILY EXPENSES';" & _
                "select distinct payeeinfo1 from patient_reg"

            Dim Mcmd As New MySqlCommand

            Mcmd.CommandText = yesql
            Mcmd.Connection = conne
            rst = Mcmd.ExecuteReader
            While rst.Read
                ComboBox1.Items.Add(rst.Item("Customer_Name"))
                clientnames.Add(rst.Item("Customer_Name"))
            End While
            rst.NextResult()
            While rst.Read

                Me.ComboBox2.Items.Add(rst.Item("postedby"))
                description.Add(rst.Item("postedby"))
            End While
            rst.NextResult()
            While rst.Read

                Me.ComboBox2.Items.Add(rst.Item("description"))
                description.Add(rst.Item("description"))
            End While
            rst.NextResult()
            While rst.Read

                Me.ComboBox3.Items.Add(rst.Item("payeeinfo1"))
            End While
            rst.Close()
            conne.Close()
            Mcmd.Dispose()
            ' The suggestion collections are assigned only after every result set has been read,
            ' so the suggestions hold the full lists.
            Me.ComboBox1.AutoCompleteSource = AutoCompleteSource.CustomSource
            Me.ComboBox1.AutoCompleteCustomSource = clientnames
            Me.ComboBox1.AutoCompleteMode = AutoCompleteMode.Suggest 'We want the combobox to filter the entered values on its list

            Me.ComboBox2.AutoCompleteSource = AutoCompleteSource.CustomSource
            Me.ComboBox2.AutoCompleteCustomSource = description
            Me.ComboBox2.AutoCompleteMode = AutoCompleteMode.Suggest 'We want the combobox to filter the entered values on its list
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        Finally

        End Try
    End Sub

    Private Sub accounts_main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        populateclientlist()
    End Sub

    Private Sub LogOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogOutToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        ' Setting Parent attaches the page to MetroTabControl1 before it is selected, so the page
        ' can be shown from this menu item.
        MetroTabPage1.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage1
    End Sub

    Private Sub ClinicalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClinicalsToolStripMenuItem.Click, MetroTile5.Click
        MetroTabControl1.Visible = True
        MetroTabPage2.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage2
    End Sub

    Private Sub RadiologyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RadiologyToolStripMenuItem.Click, MetroTile8.Click
        MetroTabControl1.Visible = True
        MetroTabPage3.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage3
    End Sub

    Private Sub MetroTile9_Click(sender As Object, e As EventArgs) Handles MetroTile9.Click
        MetroTabControl1.Visible = True
        MetroTabPage4.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage4
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click, MetroTile10.Click
        ' Closes any existing instance of the dialog before showing it modally.
        payment_settings.Close()
        payment_settings.ShowDialog()
    End Sub

    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles ITalk_Button_12.Click
        post_expense.Close()
        ' The dialog's title bar is set to the logged-in user before it opens.
        post_expense.Text = currentlyloggedIn
        post_expense.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' "Yes" turns on the text search and the date range; ITalk_Button_23 passes "No" to list
        ' every daily-expense row.
        process_statement(DateTimePicker1.Text, DateTimePicker2.Text, "Yes")
    End Sub
    ''' <summary>
    ''' Fills ListView6 with daily-expense journal rows and writes their debit total to Label7. It
    ''' assigns to the shared mysqlconn field, not a local, and has no exception handling, so a
    ''' failed query or conversion propagates to the caller.
    ''' </summary>
    Sub process_statement(ByVal fromdate As String, ByVal todate As String, ByVal filter As String)
        Dim reason As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()
        Dim checkdata As MySqlCommand
        Dim myReader2 As MySqlDataReader
        Dim i As Integer
        Dim ino As Integer = 1
        Dim check As String = Nothing
        Dim column As String
        i = 0
        ListView6.Items.Clear()
        ' Both the stored dateadded and the two date arguments are parsed as month/day/year text.
        ' A value in any other format becomes NULL in STR_TO_DATE and fails the BETWEEN test.
        If filter = "Yes" Then
            column = "select dateadded,referenceid,debit,description,postedby from journalposting where accountname = '000011-DAILY EXPENSES' and (postedby like @search" & _
                " or description like @search) and  cast(STR_TO_DATE(dateadded,'%m/%d/%Y') as DATE) between cast(STR_TO_DATE(" & _
                "@fromdate,'%m/%d/%Y') as DATE) and cast(STR_TO_DATE(@todate,'%m/%d/%Y') as DATE) order by cast(STR_TO_DATE(dateadded,'%m/%d/%Y') as DATE) desc;"
        Else
            ' Rows come back newest date first, so rows sharing a date are adjacent; the colour
            ' banding below relies on that.
            column = "select dateadded,referenceid,debit,description,postedby from journalposting where accountname = '000011-DAILY EXPENSES' order by cast(STR_TO_DATE(dateadded,'%m/%d/%Y') as DATE) desc;"
        End If

        checkdata = New MySqlCommand(column, mysqlconn)
        If filter = "Yes" Then
            ' The search text is wrapped in wildcards, so "fuel" becomes "%fuel%" and matches any
            ' poster or description containing it. An empty box gives "%%", which matches every
            ' non-null value.
            checkdata.Parameters.AddWithValue("@search", "%" & ComboBox2.Text & "%")
            checkdata.Parameters.AddWithValue("@fromdate", fromdate)
            checkdata.Parameters.AddWithValue("@todate", todate)
        End If
        myReader2 = checkdata.ExecuteReader

        For i2 As Integer = 1 To myReader2.FieldCount
            ListView6.BeginUpdate()
            While myReader2.Read
                Dim itemes As ListViewItem
                itemes = ListView6.Items.Add(myReader2.Item("dateadded"))
                itemes.SubItems.Add(myReader2.Item("referenceid"))
                itemes.SubItems.Add(myReader2.Item("debit"))
                itemes.SubItems.Add(myReader2.Item("description"))
                itemes.SubItems.Add(myReader2.Item("postedby"))
                ' check holds the previous row's date text. A repeated date reuses the current
                ' colour index, and a new date advances it.
                If check = myReader2.Item("dateadded") Then
                    If i >= colorListlistview.Count Then
                        i = 0
                        itemes.BackColor = colorListlistview.Item(i)
                    Else
                        itemes.BackColor = colorListlistview.Item(i)
                    End If
                Else
                    ' The first row always takes this branch because check starts as Nothing, so
                    ' the first date gets index 1 (LightSteelBlue), not 0. With eight colours, the
                    ' eighth distinct date pushes i to 8, which wraps to 0 (Beige); the ninth date
                    ' then gets index 1 again.
                    check = CStr(myReader2.Item("dateadded"))
                    i = i + 1
                    If i >= colorListlistview.Count Then
                        i = 0
                        itemes.BackColor = colorListlistview.Item(i)
                    Else
                        itemes.BackColor = colorListlistview.Item(i)
                    End If
                End If
            End While

            ListView6.EndUpdate()
        Next
        ' Sums subitem 2, the debit column, with each text converted implicitly to Decimal. For
        ' example, "150.5" and "49.5" give 200. Text that cannot convert raises an exception here.
        Dim overallstoresum As Decimal = 0
        For Each itemes As ListViewItem In ListView6.Items
            overallstoresum += itemes.SubItems(2).Text
        Next
        ' The label shows the total rounded to two decimals.
        Label7.Text = Math.Round(overallstoresum, 2)
        mysqlconn.Close()
        checkdata.Dispose()
        myReader2.Dispose()
    End Sub

    Private Sub ITalk_Button_23_Click(sender As Object, e As EventArgs) Handles ITalk_Button_23.Click
        process_statement(DateTimePicker1.Text, DateTimePicker2.Text, "No")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        loadallvalues(1)
    End Sub
    ''' <summary>
    ''' Builds the company statement for the payee chosen in ComboBox3 between the dates in
    ''' DateTimePicker3 and DateTimePicker4. It then calls loadamount_figures, which depends on grid
    ''' columns 1 and 2 filled here. loadallvalues2 runs after the Try block, so it is called even
    ''' when this load fails.
    ''' </summary>
    Sub loadallvalues(ByVal notnot As Integer)
        Dim sda As New MySqlDataAdapter
        Dim cmd As New MySqlCommand
        Dim sql As String
        Dim dt As New DataTable

        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        ' The wait form is opened before the Try block and closed on both the success and the
        ' error path.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)


        Try
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Me.DataGridView1.Rows.Clear()

            ' Joins payments to patients on reg_no and keeps patients whose payeeinfo1 equals the
            ' company. Dates are stored as long text (weekday, month name, day, year) and parsed
            ' with the matching pattern. Grouping by date and reg_no yields one row per patient
            ' per day, newest first.
            sql = "select a.visitid as visitid," & _
                "a.reg_no as reg_no," & _
                "a.dateadded as dateadded," & _
                "b.payeeinfo2 as payeeinfo2," & _
                "a.namee as namee " & _
                "from payments a,patient_reg b where b.payeeinfo1=@companyname and a.reg_no=b.reg_no " & _
                "and cast(STR_TO_DATE(a.dateadded,'%W, %M %d, %Y') as DATE) between cast(STR_TO_DATE(@fromdate,'%W, %M %d, %Y') as DATE) and cast(STR_TO_DATE(@todate,'%W, %M %d, %Y') as DATE) " & _
                "group by cast(STR_TO_DATE(a.dateadded,'%W, %M %d, %Y') as DATE),a.reg_no order by cast(STR_TO_DATE(a.dateadded,'%W, %M %d, %Y') as DATE) desc "
            With cmd
                .CommandText = sql
                .Parameters.AddWithValue("@fromdate", Me.DateTimePicker3.Text)
                .Parameters.AddWithValue("@todate", Me.DateTimePicker4.Text)
                .Parameters.AddWithValue("@companyname", Me.ComboBox3.Text)
                .Connection = mysqlconn
            End With
            With sda
                .SelectCommand = cmd
                .Fill(dt)
            End With

            ' i is the one-based serial number shown in column 0.
            Dim i As Integer = 1
            For x As Integer = 0 To dt.Rows.Count - 1
                DataGridView1.Rows.Add()
                With Me.DataGridView1
                    .Font = New Font("Tahoma", 12)
                    .Rows(x).Cells(0).Value = i
                    .Rows(x).Cells(1).Value = dt.Rows(x)("dateadded")
                    .Rows(x).Cells(2).Value = dt.Rows(x)("reg_no")
                    .Rows(x).Cells(3).Value = dt.Rows(x)("visitid")
                    .Rows(x).Cells(4).Value = dt.Rows(x)("payeeinfo2")
                    .Rows(x).Cells(5).Value = dt.Rows(x)("namee")
                    ' Columns 6 to 10 start as "N/A". loadamount_figures replaces a cell only when
                    ' its sum is not null, so services with no payment for that day keep "N/A".
                    .Rows(x).Cells(6).Value = "N/A" ' regamount
                    .Rows(x).Cells(7).Value = "N/A" 'drugsamount
                    .Rows(x).Cells(8).Value = "N/A" 'labscanamount
                    .Rows(x).Cells(9).Value = "N/A" 'opdamount
                    .Rows(x).Cells(10).Value = "N/A" 'miscamount
                    .AutoResizeRows()
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End With
                i = i + 1
            Next

            Me.DataGridView1.AutoResizeRows()
            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.Refresh()

            ' Runs only if the grid fill succeeds; an exception above skips it.
            loadamount_figures()
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
        loadallvalues2(1)
    End Sub

    ''' <summary>
    ''' Runs one batched query per grid row and fills the five service-sum columns. Cell 1 holds the
    ''' dateadded text exactly as returned by loadallvalues, and payments are matched by equality on
    ''' that text and on reg_no. The command object is reused, so Parameters.Clear stops parameters
    ''' from stacking up across rows.
    ''' </summary>
    Sub loadamount_figures()
        Dim myReader As MySqlDataReader
        Dim cmd As New MySqlCommand
        Dim sql As String
        Dim dt As New DataTable

        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        For x As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            Try
                ' CommandBehavior.CloseConnection closes the connection when the reader closes, so
                ' each row reopens it here.
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                ' SUM with no matching rows still returns one row holding NULL. The IsDBNull
                ' checks below skip that row, so the cell keeps "N/A".
                sql = "select sum(amount) as regamount " & _
                  "from payments where forservice='Registatration/Consultation' and dateadded=@dateadded and reg_no=@reg_no;" & _
                  "select sum(amount) as drugsamount " & _
                  "from payments where forservice='Drugs' and dateadded=@dateadded and reg_no=@reg_no;" & _
                  "select sum(amount) as labscanamount " & _
                  "from payments where forservice='Lab/Scan' and dateadded=@dateadded and reg_no=@reg_no;" & _
                  "select sum(amount) as opdamount " & _
                  "from payments where forservice='OPD Charges' and dateadded=@dateadded and reg_no=@reg_no;" & _
                  "select sum(amount) as miscamount " & _
                  "from payments where forservice='Misc' and dateadded=@dateadded and reg_no=@reg_no"
                With cmd
                    .CommandText = sql
                    .Connection = mysqlconn
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@dateadded", Me.DataGridView1.Rows(x).Cells(1).Value)
                    .Parameters.AddWithValue("@reg_no", Me.DataGridView1.Rows(x).Cells(2).Value)
                End With
                myReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                While myReader.Read()
                    If IsDBNull(myReader("regamount")) Then
                        Continue While
                    Else
                        DataGridView1.Rows(x).Cells(6).Value = myReader("regamount")
                    End If
                End While
                ' Result sets come back in statement order (registration, drugs, lab/scan, OPD,
                ' misc) and map to cells 6 to 10 in that order.
                myReader.NextResult()
                While myReader.Read()
                    If IsDBNull(myReader("drugsamount")) Then
                        Continue While
                    Else
                        DataGridView1.Rows(x).Cells(7).Value = myReader("drugsamount")
                    End If
                End While
                myReader.NextResult()
                While myReader.Read()
                    If IsDBNull(myReader("labscanamount")) Then
                        Continue While
                    Else
                        DataGridView1.Rows(x).Cells(8).Value = myReader("labscanamount")
                    End If
                End While
                myReader.NextResult()
                While myReader.Read()
                    If IsDBNull(myReader("opdamount")) Then
                        Continue While
                    Else
                        DataGridView1.Rows(x).Cells(9).Value = myReader("opdamount")
                    End If
                End While
                myReader.NextResult()
                While myReader.Read()
                    If IsDBNull(myReader("miscamount")) Then
                        Continue While
                    Else
                        DataGridView1.Rows(x).Cells(10).Value = myReader("miscamount")
                    End If
                End While
                myReader.Close()
                cmd.Dispose()
                DataGridView1.AutoResizeRows()
                DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                If mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If
                Me.Refresh()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next

    End Sub

End Class
