' Runs a WinForms entry form for lab client records in the MySQL table lab_client. It generates a
' record ID, fills patient details from patient_reg or from an existing lab record, collects a
' list of tests, and then inserts or updates one row. Button2's caption sets the mode: "Save
' Record" and "New Record" insert through save_close, and any other caption updates through
' update_close, keyed by TextBox1's record ID. On Shown, BackgroundWorker1 loads autocomplete
' lists and test types while an ID generator picks an unused LABS- number. Writing TextBox1 in
' "New Record" or "Update Record" mode starts BackgroundWorker2, which loads that record back
' through Invoke. The test list is stored as one comma-joined testcat string and is split again on
' load.
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.Windows.Forms
Imports MySql.Data.MySqlClient
Imports System
Imports System.Text
Imports System.Math
Imports System.Windows
Imports System.Globalization

Public Class lab_new_form
    ''' <summary>
    ''' Shared by several methods, and each of them replaces it with a new connection before use:
    ''' both ID generators, save_close, update_close and searchreg_no. A call nested inside another
    ''' therefore swaps the instance the outer method later closes.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader

    Private Sub lab_new_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turns off the cross-thread check, so the BackgroundWorker handlers can read TextBox1 and
        ' change ComboBox2.Items and the autocomplete sources directly from the worker thread
        ' without an InvalidOperationException.
        CheckForIllegalCrossThreadCalls = False

    End Sub



    ''' <summary>
    ''' Reacts to any button except the left one. The point is hit-tested, and only a click that
    ''' lands on a row selects that row and opens ContextMenuStrip1 at the cursor; a click on empty
    ''' space does nothing.
    ''' </summary>
    Private Sub ListView1_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView1.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Dim mI As ListViewItem = ListView1.GetItemAt(e.X, e.Y)
            ' Ensure an item was right-clicked.
            If Not ListView1.GetItemAt(e.X, e.Y) Is Nothing Then
                ' Show the context menu.
                ListView1.GetItemAt(e.X, e.Y).Selected = True
                ContextMenuStrip1.Show(ListView1, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click
        ListView1.FocusedItem.Remove()

    End Sub

    ''' <summary>
    ''' Groups rows by the text of the given subitem and keeps only groups of two or more. It
    ''' flattens them in order, and Skip(1) then spares the first row of that combined sequence
    ''' while every later row is removed. Example: rows FBC, Malaria, FBC form one group [FBC#1,
    ''' FBC#2], so FBC#2 is removed and the original stays in place. The same collection instance is
    ''' returned.
    ''' </summary>
    Private Function RemoveListViewDuplicates(Items As ListView.ListViewItemCollection, ByVal SubitemCompare As Integer) As ListView.ListViewItemCollection
        ' Code to remove duplicate
        For Each DupLVI As ListViewItem In (From LVI As ListViewItem In Items.Cast(Of ListViewItem)()
                                         Group LVI By LVI.SubItems.Item(SubitemCompare).Text
                        Into GroupedLVI = Group
                                         Where GroupedLVI.Count <> 1
                                         From LVI As ListViewItem In GroupedLVI
                                         Select LVI).Skip(1).ToArray()
            ' Removing inside the loop is allowed because ToArray has already copied the rows to
            ' remove, so the enumeration is not over the changing collection.
            Items.Remove(DupLVI)
        Next
        Return Items
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Blank or whitespace-only test names are ignored, so no empty row can enter the testcat
        ' string.
        If String.IsNullOrWhiteSpace(ComboBox2.Text) Then

            Return

        End If

        ' The new row is appended first and the dedupe then drops it if the same text was already
        ' listed. Adding FBC to FBC, Malaria leaves FBC, Malaria.
        ListView1.Items.Add(ComboBox2.Text)
        ' This is ListView1's own collection, so removing from it removes rows from the visible
        ' list.
        Dim CollectionWithDuplicates As ListView.ListViewItemCollection = ListView1.Items
        Dim CollectionWihtoutDuplicates = RemoveListViewDuplicates(CollectionWithDuplicates, 0)


    End Sub
    ''' <summary>
    ''' Draws four digits and counts lab_client rows already holding LABS-&lt;digits&gt; as
    ''' recordid, drawing again while that count is above zero. Unlike genereateid it leaves
    ''' ComboBox6 untouched, so the selected client stays. If the query raises MySqlException, the
    ''' message is shown and the loop still goes on to accept that candidate.
    ''' </summary>
    Public Sub genereateidonlyrecord()
        While True
            Dim randlengthstring = GenerateRandomString(4, False)
            Dim ranstri As String = randlengthstring
            ''check field present
            Try
                Dim count_lab As Integer = 0
                Dim count_visit As Integer = 0
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    Me.mysqlconn.Open()
                End If
                Dim qry_lab As String
                Dim qry_visit As String
                qry_lab = "SELECT count(*) as ridexist FROM lab_client where recordid = @recordid"
                cmd = New MySqlCommand()
                With cmd
                    .CommandText = qry_lab
                    .Parameters.AddWithValue("@recordid", "LABS-" & ranstri)
                    .Connection = mysqlconn
                End With
                ' With CloseConnection, closing the reader also closes the connection, so the
                ' explicit Close that follows finds it already closed.
                Dim dr As MySqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read() Then
                    count_lab = dr("ridexist")
                End If
                dr.Close()
                Me.mysqlconn.Close()
                If count_lab > 0 Then
                    Continue While
                End If
            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            End Try


            ' Assigning TextBox1.Text raises TextChanged. In the "Update Record" and "New Record"
            ' modes that starts BackgroundWorker2, which loads any lab_client row with this record
            ' ID into the form, so only the accepted candidate is written.
            TextBox1.Text = "LABS-" & ranstri
            Exit While
        End While
    End Sub
    ''' <summary>
    ''' Writes each candidate to TextBox1 and ComboBox6 before checking it. Shown calls this only in
    ''' "Save Record" mode, where TextChanged loads nothing, so rejected candidates just pass
    ''' through the controls. The loop exits only when both counts are zero or the query throws.
    ''' </summary>
    Public Sub genereateid()
        While True
            Dim randlengthstring = GenerateRandomString(4, False)
            Dim ranstri As String = randlengthstring
            TextBox1.Text = "LABS-" & ranstri
            ComboBox6.Text = "LABS-" & ranstri & "-DIAG"
            ''check field present
            Try
                Dim count_lab As Integer = 0
                Dim count_visit As Integer = 0
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    Me.mysqlconn.Open()
                End If
                Dim qry_lab As String
                Dim qry_visit As String
                qry_lab = "SELECT count(*) as ridexist FROM lab_client where recordid = @recordid"
                qry_visit = "SELECT count(*) as ridexist FROM lab_client where clientid = @clientid"
                cmd = New MySqlCommand()
                With cmd
                    ' Sends both SELECTs as one batch; the reader returns them in order and
                    ' NextResult moves to the second. For candidate 0427, recordid LABS-0427 and
                    ' clientid LABS-0427-DIAG are checked, and a count above zero on either one
                    ' restarts the loop.
                    .CommandText = qry_lab & ";" & qry_visit
                    .Parameters.AddWithValue("@clientid", ComboBox6.Text)
                    .Parameters.AddWithValue("@recordid", TextBox1.Text)
                    .Connection = mysqlconn
                End With
                Dim dr As MySqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read() Then
                    count_lab = dr("ridexist")
                End If
                dr.NextResult()
                If dr.Read() Then
                    count_visit = dr("ridexist")
                End If
                dr.Close()
                Me.mysqlconn.Close()
                If count_lab > 0 Then
                    Continue While
                End If
                If count_visit > 0 Then
                    Continue While
                End If
            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            End Try



            Exit While
        End While

    End Sub
    ''' <summary>
    ''' Builds a string of lenStr characters drawn from the digits 0-9. A length of 4 gives 0000 to
    ''' 9999, which is 10,000 possible IDs, and leading zeros survive because the result is a
    ''' string.
    ''' </summary>
    Public Function GenerateRandomString(ByRef lenStr As Integer, Optional upper As Boolean = False) As String
        Dim r As New Random
        Dim allowChar() As Char = "0123456789".ToCharArray()
        Dim sb As New System.Text.StringBuilder
        Do
            sb.Append(allowChar(r.Next(0, allowChar.Length)))
        Loop Until sb.Length = lenStr
        Debug.WriteLine(sb.Length)
        If upper Then
            Return sb.ToString.ToUpper()
        Else
            Return sb.ToString()
        End If
    End Function
    ''' <summary>
    ''' Same loop as GenerateRandomString, but it draws from lower-case letters, upper-case letters
    ''' and digits.
    ''' </summary>
    Public Function GenerateRandomString2(ByRef lenStr As Integer, Optional upper As Boolean = False) As String
        Dim r As New Random
        Dim allowChar() As Char = "abcdefghighlmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789".ToCharArray()
        Dim sb As New System.Text.StringBuilder
        Do
            sb.Append(allowChar(r.Next(0, allowChar.Length)))
        Loop Until sb.Length = lenStr
        Debug.WriteLine(sb.Length)
        If upper Then
            Return sb.ToString.ToUpper()
        Else
            Return sb.ToString()
        End If
    End Function
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ListView1.Items.Clear()
    End Sub
    ''' <summary>
    ''' BackgroundWorker1 starts first so the autocomplete lists and test types load while the UI
    ''' thread picks an ID. "Save Record" checks both the record and client IDs, "New Record" checks
    ''' only the record ID, and any other caption keeps the ID already in TextBox1. The patient list
    ''' is built last.
    ''' </summary>
    Private Sub lab_new_form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        BackgroundWorker1.RunWorkerAsync()
        If Button2.Text = "Save Record" Then
            genereateid()
        ElseIf Button2.Text = "New Record" Then
            genereateidonlyrecord()
        End If
        populateclientid()


    End Sub

    ''' <summary>
    ''' Joins the test rows into testcat and inserts one lab_client row from the form fields. After
    ''' a successful insert it refreshes lab_screen's entries and closes the form. On MySqlException
    ''' the message is shown and the form stays open, so the user can retry.
    ''' </summary>
    Public Sub save_close()
        Dim cmd As New MySqlCommand
        Dim datesystem1 As Date
        datesystem1 = Now
        ' systemdate is stored as text in this exact pattern, with two spaces before the time,
        ' e.g. 03-07-2024  02:15 PM, rather than as a database date.
        Dim datenow = datesystem1.ToString("MM-dd-yyyy  hh:mm tt")
        Dim Analysis As Integer = DateTimePicker1.Value.Month
        Dim YearPart As Integer = DateTimePicker1.Value.Year
        Dim testcat As String = ""
        Name = MonthName(Analysis, True)
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then

            mysqlconn.Open()

        End If
        ' Joins row texts with commas and no spaces: rows FBC and Malaria give "FBC,Malaria", and
        ' no rows give an empty string. autocompletetextbox splits this back on commas.
        Dim counting As Integer
        For counting = 0 To ListView1.Items.Count - 1
            If String.IsNullOrWhiteSpace(testcat) Then
                testcat = ListView1.Items(counting).Text
            Else
                testcat = testcat & "," & ListView1.Items(counting).Text
            End If
        Next

        Dim mycms As New MySqlCommand
        Try
            With mycms
                .CommandText = "insert into lab_client (clientid,recordid,namee,surname,age,sex,datee,systemdate,testcat,insurance_status,insurance_no,sms,email,referralfac,folderno,check2,dob,ccc,amountpaid) values (@clientid,@recordid,@namee,@surname,@age,@sex,@datee,@systemdate,@testcat,@insurance_status,@insurance_no,@sms,@email,@referralfac,@folderno,@check2,@dob,@ccc,@amountpaid)"
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@clientid", ComboBox6.Text)
                .Parameters.AddWithValue("@recordid", TextBox1.Text)
                .Parameters.AddWithValue("@namee", ComboBox4.Text)
                .Parameters.AddWithValue("@surname", ComboBox5.Text)
                .Parameters.AddWithValue("@dob", DateTimePicker2.Value)
                .Parameters.AddWithValue("@age", Label16.Text)
                .Parameters.AddWithValue("@sex", ComboBox1.Text)
                ' datee takes the picker's display text, while dob takes the DateTime value, so
                ' the two columns receive different kinds of value.
                .Parameters.AddWithValue("@datee", DateTimePicker1.Text)
                .Parameters.AddWithValue("@systemdate", datenow)
                .Parameters.AddWithValue("@testcat", testcat)
                .Parameters.AddWithValue("@insurance_status", ComboBox3.Text)
                ' TextBox3 is visible only when "Insured" is chosen; otherwise insurance_no is
                ' stored as N/A, whatever text the hidden box still holds.
                If TextBox3.Visible = True Then
                    .Parameters.AddWithValue("@insurance_no", TextBox3.Text)
                Else
                    .Parameters.AddWithValue("@insurance_no", "N/A")
                End If
                .Parameters.AddWithValue("@sms", TextBox4.Text)
                .Parameters.AddWithValue("@email", TextBox5.Text)
                .Parameters.AddWithValue("@referralfac", TextBox6.Text)
                .Parameters.AddWithValue("@folderno", TextBox7.Text)
                ' Every new row starts with check2 = Pending, and update_close never changes that
                ' column.
                .Parameters.AddWithValue("@check2", "Pending")
                .Parameters.AddWithValue("@ccc", TextBox2.Text)
                .Parameters.AddWithValue("@amountpaid", NumericUpDown1.Value)
            End With

            Try
                ' The connection was opened at the top of the method, so this reopens only if it
                ' has been closed in between.
                If mysqlconn.State = ConnectionState.Closed Then

                    mysqlconn.Open()

                End If
                mycms.ExecuteNonQuery()
                mysqlconn.Close()
                MsgBox("Sucess", MsgBoxStyle.Information, "")
                lab_screen.loadentries()
                Me.Close()

            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            Finally

            End Try

        Finally
            If mycms IsNot Nothing Then
                mycms.Dispose()


            End If
        End Try
    End Sub
     ''' <summary>
     ''' Mirrors save_close but runs an UPDATE keyed by TextBox1's recordid. The SET list leaves out
     ''' recordid, systemdate and check2, so those keep their stored values. A recordid that matches
     ''' no row changes nothing, yet the success message is still shown.
     ''' </summary>
     Public Sub update_close()

        Dim cmd As New MySqlCommand
        Dim datesystem1 As Date
        datesystem1 = Now
        Dim datenow = datesystem1.ToString("MM-dd-yyyy  hh:mm tt")
        Dim Analysis As Integer = DateTimePicker1.Value.Month
        Dim YearPart As Integer = DateTimePicker1.Value.Year
        Dim testcat As String = ""
        Name = MonthName(Analysis, True)
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then

            mysqlconn.Open()

        End If
        Dim counting As Integer
        For counting = 0 To ListView1.Items.Count - 1
            If String.IsNullOrWhiteSpace(testcat) Then
                testcat = ListView1.Items(counting).Text
            Else
                testcat = testcat & "," & ListView1.Items(counting).Text
            End If
        Next

        Dim mycms As New MySqlCommand
        Try
            With mycms
                .CommandText = "update lab_client set clientid=@clientid,namee=@namee,surname=@surname,age=@age,sex=@sex,datee=@datee,testcat=@testcat,insurance_status=@insurance_status,insurance_no=@insurance_no,sms=@sms,email=@email,referralfac=@referralfac,folderno=@folderno,dob=@dob,ccc=@ccc,amountpaid=@amountpaid where recordid = @recordid "
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@clientid", ComboBox6.Text)
                .Parameters.AddWithValue("@recordid", TextBox1.Text)
                .Parameters.AddWithValue("@namee", ComboBox4.Text)
                .Parameters.AddWithValue("@surname", ComboBox5.Text)
                .Parameters.AddWithValue("@dob", DateTimePicker2.Value)
                .Parameters.AddWithValue("@age", Label16.Text)
                .Parameters.AddWithValue("@sex", ComboBox1.Text)
                .Parameters.AddWithValue("@datee", DateTimePicker1.Text)
                .Parameters.AddWithValue("@systemdate", datenow)
                .Parameters.AddWithValue("@testcat", testcat)
                .Parameters.AddWithValue("@insurance_status", ComboBox3.Text)
                If TextBox3.Visible = True Then
                    .Parameters.AddWithValue("@insurance_no", TextBox3.Text)
                Else
                    .Parameters.AddWithValue("@insurance_no", "N/A")
                End If
                .Parameters.AddWithValue("@sms", TextBox4.Text)
                .Parameters.AddWithValue("@email", TextBox5.Text)
                .Parameters.AddWithValue("@referralfac", TextBox6.Text)
                .Parameters.AddWithValue("@folderno", TextBox7.Text)
                .Parameters.AddWithValue("@ccc", TextBox2.Text)
                .Parameters.AddWithValue("@amountpaid", NumericUpDown1.Value)

            End With

            Try

                If mysqlconn.State = ConnectionState.Closed Then

                    mysqlconn.Open()

                End If


                mycms.ExecuteNonQuery()
                mysqlconn.Close()
                MsgBox("Update Sucessful", MsgBoxStyle.Information, "")
                lab_screen.loadentries()
                Me.Close()

            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            Finally

            End Try

        Finally
            If mycms IsNot Nothing Then
                mycms.Dispose()


            End If
        End Try
    End Sub
    ''' <summary>
    ''' Every mode applies the same rule before writing: an "Insured" client with an amount above
    ''' zero is refused with a warning and nothing is saved. "Save Record" and "New Record" both
    ''' insert a new row; any other caption updates the existing one.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        If Button2.Text = "Save Record" Then
            If NumericUpDown1.Value > 0 And ComboBox3.Text = "Insured" Then
                MsgBox("Client is insured, No need for amount", MsgBoxStyle.Exclamation, "")
            Else
                save_close()
            End If

        ElseIf Button2.Text = "New Record" Then
            If NumericUpDown1.Value > 0 And ComboBox3.Text = "Insured" Then
                MsgBox("Client is insured, No need for amount", MsgBoxStyle.Exclamation, "")
            Else
                save_close()
            End If
        Else
            If NumericUpDown1.Value > 0 And ComboBox3.Text = "Insured" Then
                MsgBox("Client is insured, No need for amount", MsgBoxStyle.Exclamation, "")
            Else
                update_close()
            End If
        End If
    End Sub

    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If String.IsNullOrWhiteSpace(ComboBox2.Text) Then
                Return
            End If

            ListView1.Items.Add(ComboBox2.Text)
            Dim CollectionWithDuplicates As ListView.ListViewItemCollection = ListView1.Items
            Dim CollectionWihtoutDuplicates = RemoveListViewDuplicates(CollectionWithDuplicates, 0)

        End If
    End Sub

    ''' <summary>
    ''' Only the two exact texts change visibility; any other text leaves the insurance number box
    ''' as it was.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Text = "Insured" Then
            Label8.Visible = True
            TextBox3.Visible = True
        ElseIf ComboBox3.Text = "Not Insured" Then
            Label8.Visible = False
            TextBox3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the distinct referral facilities and first names, builds autocomplete collections, and
    ''' hands them to the UI thread. It then fills ComboBox2 with test types. This work runs off the
    ''' UI thread so Shown is not held up by the queries.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim dt As New DataTable
        Dim ds As New DataSet
        Dim cn As New MySqlConnection(connection)
        Try
            cn.Open()
            Dim command As MySqlCommand
            command = New MySqlCommand("select DISTINCT referralfac from lab_client;select DISTINCT namee from lab_client", cn)
            Dim adapter As New MySqlDataAdapter(command)
            ' A batch with two SELECTs fills two tables, Tables(0) holding referral facilities and
            ' Tables(1) holding names, in query order.
            adapter.Fill(ds, "Autofill")
            Dim referralcol As New AutoCompleteStringCollection()
            Dim namecollection As New AutoCompleteStringCollection()
            TextBox6.AutoCompleteCustomSource.Clear()
            ComboBox4.AutoCompleteCustomSource.Clear()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                referralcol.Add(ds.Tables(0).Rows(i).Item("referralfac").ToString)
            Next
            For a As Integer = 0 To ds.Tables(1).Rows.Count - 1
                namecollection.Add(ds.Tables(1).Rows(a).Item("namee").ToString)
            Next
            ' Invoke runs Autokls on the UI thread and blocks until it finishes, so the
            ' collections are attached before the connection is closed.
            Invoke(New FunctionCallauto(AddressOf Autokls), referralcol, namecollection)
            cn.Close()
            ' Each row's type value becomes a choice in ComboBox2. Items are appended without
            ' clearing, and this loop runs on the worker thread.
            For i As Integer = 0 To testrangetable.Rows.Count - 1
                ComboBox2.Items.Add(testrangetable.Rows(i).Item("type").ToString)
            Next

        Catch myerror As MySqlException
            MsgBox(myerror.ToString)

        End Try

    End Sub
    Delegate Sub FunctionCallauto(param, p1)
    ''' <summary>
    ''' Attaches the referral collection to TextBox6 as a custom suggest-only autocomplete source.
    ''' </summary>
    Public Sub Autokls(ByVal vb As AutoCompleteStringCollection, ByVal fgh As AutoCompleteStringCollection)
        TextBox6.AutoCompleteSource = AutoCompleteSource.CustomSource
        TextBox6.AutoCompleteCustomSource = vb
        TextBox6.AutoCompleteMode = AutoCompleteMode.Suggest
    End Sub
    ''' <summary>
    ''' Reads every lab_client row whose recordid equals TextBox1's text and pushes each one to
    ''' autocompletetextbox on the UI thread. No matching row changes nothing. A MySqlException is
    ''' swallowed without any message.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork

        Dim dt As New DataTable
        Dim ds As New DataSet
        Dim cn As New MySqlConnection(connection)
        Try
            cn.Open()
            Dim command As MySqlCommand
            command = New MySqlCommand("select namee,age,sex,insurance_status,insurance_no,sms,email,referralfac,folderno,surname,dob,datee,testcat,ccc,amountpaid,clientid from lab_client where recordid = @recordid", cn)
            command.Parameters.AddWithValue("@recordid", TextBox1.Text)
            Dim adapter As New MySqlDataAdapter(command)
            adapter.Fill(ds, "Autofill")

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Invoke(New FunctionCall13(AddressOf autocompletetextbox), ds.Tables(0).Rows(i).Item("namee").ToString, ds.Tables(0).Rows(i).Item("age").ToString, ds.Tables(0).Rows(i).Item("sex").ToString, ds.Tables(0).Rows(i).Item("insurance_status").ToString, ds.Tables(0).Rows(i).Item("sms").ToString, ds.Tables(0).Rows(i).Item("insurance_no").ToString, ds.Tables(0).Rows(i).Item("email").ToString, ds.Tables(0).Rows(i).Item("referralfac").ToString, ds.Tables(0).Rows(i).Item("folderno").ToString, ds.Tables(0).Rows(i).Item("surname").ToString, ds.Tables(0).Rows(i).Item("dob").ToString, ds.Tables(0).Rows(i).Item("datee").ToString, ds.Tables(0).Rows(i).Item("testcat").ToString, ds.Tables(0).Rows(i).Item("ccc").ToString, ds.Tables(0).Rows(i).Item("amountpaid").ToString, ds.Tables(0).Rows(i).Item("clientid").ToString)
            Next

            cn.Close()


        Catch myerror As MySqlException

        End Try

    End Sub
    Public Delegate Sub FunctionCall13(param1, param2, param3, param4, param5, param6, param7, param8, param9, param10, param11, param12, param13, param14, p14, param15)
    ''' <summary>
    ''' Parameters arrive in the Invoke order: namee, age, sex, insurance_status, sms, insurance_no,
    ''' email, referralfac, folderno, surname, dob, datee, testcat, ccc, amountpaid, clientid. The
    ''' names here do not match the columns, so follow that order when changing either side.
    ''' </summary>
    Public Sub autocompletetextbox(param1 As String, param2 As String, _
                      param3 As String, param4 As String, _
                      param5 As String, param6 As String, _
                      param7 As String, param8 As String, param9 As String, param10 As String, param11 As String, param12 As String, param13 As String, param14 As String, param15 As String, param16 As String)
        ' In "New Record" mode the client already in ComboBox6 is kept; in other modes the stored
        ' clientid replaces it.
        If Button2.Text = "New Record" Then

        Else
             ComboBox6.Text = param16
        End If
        ComboBox4.Text = param1
        Label16.Text = param2
        ComboBox1.Text = param3
        ComboBox3.Text = param4
        TextBox4.Text = param5
        If param4 = "Insured" Then
            TextBox3.Visible = True
            TextBox3.Text = param6
        End If
        ' The amountpaid text is converted implicitly to Decimal for the NumericUpDown.
        NumericUpDown1.Value = param15

        TextBox5.Text = param7
        TextBox6.Text = param8
        TextBox7.Text = param9
        ComboBox5.Text = param10

        DateTimePicker1.Text = param12
        ' DOB is set after Label16, and changing DateTimePicker2.Value raises ValueChanged, which
        ' recomputes Label16 from the DOB. The stored age survives only when the DOB equals the
        ' picker's current value. A blank DOB is skipped, and text that cannot be converted is
        ' caught, leaving the old date.
        Try
            If String.IsNullOrWhiteSpace(param11) Then
            Else
                DateTimePicker2.Value = param11
            End If
        Catch ex As Exception

        End Try

        ' Rows are appended to whatever ListView1 already holds: "FBC,Malaria" adds FBC and
        ' Malaria. An empty testcat still adds one empty row, because Split returns a single empty
        ' element.
        Dim stringsplit As String() = param13.Split(",")
        For Each item As String In stringsplit
            ListView1.Items.Add(item)
        Next
        TextBox2.Text = param14

    End Sub
    ''' <summary>
    ''' Runs when Enter is pressed in a name box and looks up lab_client by namee and surname. Each
    ''' returned row is passed to autocompletetextbox2 on the UI thread, filling the client's
    ''' details while the names stay as typed.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork

        Dim dt As New DataTable
        Dim ds As New DataSet
        Dim cn As New MySqlConnection(connection)
        Try
            cn.Open()
            Dim command As MySqlCommand
            command = New MySqlCommand("select clientid,age,sex,insurance_status,insurance_no,sms,email,referralfac,folderno from lab_client where namee = @namee and id = (select max(id) where namee =  @namee and surname =@surname )", cn)
            command.Parameters.AddWithValue("@namee", ComboBox4.Text)
            command.Parameters.AddWithValue("@surname", ComboBox5.Text)
            Dim adapter As New MySqlDataAdapter(command)
            adapter.Fill(ds, "Autofill")

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Invoke(New FunctionCall12(AddressOf autocompletetextbox2), ds.Tables(0).Rows(i).Item("clientid").ToString, ds.Tables(0).Rows(i).Item("age").ToString, ds.Tables(0).Rows(i).Item("sex").ToString, ds.Tables(0).Rows(i).Item("insurance_status").ToString, ds.Tables(0).Rows(i).Item("sms").ToString, ds.Tables(0).Rows(i).Item("insurance_no").ToString, ds.Tables(0).Rows(i).Item("email").ToString, ds.Tables(0).Rows(i).Item("referralfac").ToString, ds.Tables(0).Rows(i).Item("folderno").ToString)

            Next

            cn.Close()

        Catch myerror As MySqlException
            MsgBox(myerror.ToString)

        End Try

    End Sub
    Public Delegate Sub FunctionCall12(param1, param2, param3, param4, param5, param6, param7, param8, param9)
    ''' <summary>
    ''' Takes clientid, age, sex, insurance_status, sms, insurance_no, email, referralfac, folderno
    ''' in that order. A blank clientid leaves ComboBox6 unchanged, and insurance_no is shown only
    ''' for "Insured".
    ''' </summary>
    Public Sub autocompletetextbox2(param1 As String, param2 As String, _
                      param3 As String, param4 As String, _
                      param5 As String, param6 As String, param7 As String, param8 As String, param9 As String)
        If String.IsNullOrWhiteSpace(param1) Then
        Else
            ComboBox6.Text = param1
        End If
        Label16.Text = param2
        ComboBox1.Text = param3
        ComboBox3.Text = param4
        TextBox4.Text = param5
        If param4 = "Insured" Then
            TextBox3.Visible = True
            TextBox3.Text = param6
        End If
        TextBox5.Text = param7
        TextBox6.Text = param8
        TextBox7.Text = param9

    End Sub
    Private Sub ComboBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox5.KeyDown, ComboBox4.KeyDown
        ' Enter on the names fills the rest from this client's last record (BackgroundWorker3).
        If e.KeyCode = Keys.Enter Then
            ' Calling RunWorkerAsync on a busy BackgroundWorker throws InvalidOperationException,
            ' so a repeated Enter while a lookup is running is dropped instead.
            If BackgroundWorker3.IsBusy Then
                Return
            End If
            BackgroundWorker3.RunWorkerAsync()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The IsBusy check drops a change that arrives while a load is running; it is not queued.
    ''' During ID generation only the accepted candidate is written to TextBox1.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If String.IsNullOrWhiteSpace(TextBox1.Text) Then

            Return

        End If
        ' "Save Record" mode never loads a record here, so freshly generated IDs in that mode do
        ' not start BackgroundWorker2.
        If Button2.Text = "Update Record" Or Button2.Text = "New Record" Then
            If BackgroundWorker2.IsBusy Then

                Return
            Else
                BackgroundWorker2.RunWorkerAsync()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets Label16 to whole years since the chosen DOB, counting 365 days per year and dropping
    ''' the fraction.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        Dim entereddob As DateTime = DateTimePicker2.Value
        ' Formatting Now as dd-MMM-yy and parsing it back keeps only the date, giving today at
        ' midnight, so the time of day does not shift the day count.
        Dim today As DateTime = DateTime.ParseExact(DateTime.Now.ToString("dd-MMM-yy", CultureInfo.InvariantCulture), "dd-MMM-yy", CultureInfo.InvariantCulture)
        Dim age As TimeSpan
        Dim result As Double
        Dim totaldays As Double
        age = today - entereddob
        totaldays = age.TotalDays
        ' Example: a DOB 3,660 days ago gives 3660 / 365 = 10.03, which is truncated to 10. A
        ' future DOB gives a negative result, which is shown as 00.
        result = totaldays / 365
        Label16.Text = Truncate(result)
        If result < 0 Then
            Label16.Text = "00"
        Else

        End If
    End Sub
    ''' <summary>
    ''' Fills ComboBox6 with one "surname othernames_reg_no" entry per distinct patient_reg row,
    ''' used both as a suggest-only autocomplete source and as dropdown items. Shown calls it once.
    ''' </summary>
    Sub populateclientid()
        Dim col As New AutoCompleteStringCollection()
        Try
            Dim count_visit As Integer
            ComboBox6.AutoCompleteCustomSource.Clear()
            count_visit = 0
            Dim mysqlconn As New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Dim qry_visit As String
            qry_visit = "select distinct concat(surname,' ',othernames,'_',reg_no) as reg_noo from patient_reg"
            Dim cmd As New MySqlCommand()
            With cmd
                .CommandText = qry_visit
                .Connection = mysqlconn
            End With
            Dim dr As MySqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            ' Each value goes into the autocomplete collection and into the dropdown. Items are
            ' appended without clearing, so a second call would list every patient twice.
            While dr.Read
                col.Add(dr("reg_noo"))
                ComboBox6.Items.Add((dr("reg_noo")))

            End While
            dr.Close()
            mysqlconn.Close()

            ComboBox6.AutoCompleteSource = AutoCompleteSource.CustomSource
            ComboBox6.AutoCompleteCustomSource = col
            ComboBox6.AutoCompleteMode = AutoCompleteMode.Suggest

            mysqlconn.Close()
            cmd.Dispose()
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        End Try

    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        searchreg_no()
    End Sub

    ''' <summary>
    ''' Runs when a patient is picked in ComboBox6 and batches two queries. The first fills name,
    ''' gender, DOB, phone, email, age and insurance from patient_reg. The second looks up that
    ''' patient's visits whose status is not "visit ended", newest first. Any exception, including a
    ''' selection with no underscore, is shown in a message box.
    ''' </summary>
    Sub searchreg_no()
        Try
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            Dim cmd As MySqlCommand
            Dim dr As MySqlDataReader
            Dim sql, sql2 As String
            ' Splits the selection on underscores, and parts(1) is taken as the reg_no used for
            ' the visit lookup: "SURNAME OTHER_R123" gives R123. The first query instead matches
            ' the whole string against the rebuilt concat.
            Dim parts() = ComboBox6.Text.Split("_")
            sql = "SELECT surname,othernames,gender,age,dob,tel,email,payeetype,payeeinfo2 from patient_reg where concat(surname,' ',othernames,'_',reg_no) = @reg_no;select visitid from visit_details where reg_no=@visit_reg_no and statuss <>'visit ended' order by id desc"
            cmd = New MySqlCommand()
            With cmd
                .CommandText = sql

                .Parameters.AddWithValue("@reg_no", ComboBox6.Text)
                .Parameters.AddWithValue("@visit_reg_no", parts(1))
                .Connection = mysqlconn
            End With
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                ComboBox5.Text = dr("surname")
                ComboBox4.Text = dr("othernames")
                ComboBox1.Text = dr("gender")
                Dim d As DateTime
                ' Only a DOB stored as MM/dd/yyyy text is applied; any other format leaves the
                ' picker as it was. Setting it triggers ValueChanged, but Label16 is overwritten
                ' just below with the stored age, so the stored age wins here.
                If DateTime.TryParseExact(dr.Item("dob"), "MM/dd/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                    DateTimePicker2.Value = d
                Else
                End If
                TextBox4.Text = dr("tel")
                TextBox5.Text = dr("email")
                Label16.Text = dr("age")
                ' Only a payee type of "Insurance" switches to Insured. Index 0 is "Insured" in
                ' the designer items, and the change shows the insurance number box through
                ' SelectedIndexChanged. Any other payee type switches to "Not Insured", which
                ' hides it again.
                If dr("payeetype") = "Insurance" Then
                    ComboBox3.SelectedIndex = 0
                    TextBox3.Text = dr("payeeinfo2")
                Else
                    ComboBox3.SelectedIndex = 1
                End If
            End If
            ' NextResult moves to the visit query even when no patient row matched, so the
            ' record-ID choice below always runs.
            dr.NextResult()
            ' The newest visit that has not ended supplies the record ID. Without one, a fresh
            ' LABS- record ID is generated. An update keeps the record ID it opened.
            If Button2.Text = "Update Record" Then
            ElseIf dr.Read Then
                TextBox1.Text = dr("visitid")
            Else
                ' genereateidonlyrecord assigns a new connection to the mysqlconn field. The
                ' reader still closes this method's original connection through CloseConnection,
                ' and the Close below then acts on the new instance.
                genereateidonlyrecord()
            End If
            dr.Close()

            mysqlconn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The search_customer form is closed first and dtmodule2 refilled, so the dialog opens with
    ''' fresh patient data and the "Search LABS" title.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        search_customer.Close()
        showdata3()
        search_customer.Text = "Search LABS"
        search_customer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears dtmodule2's rows, keeping its columns, and refills it with each patient's full name
    ''' and registration number. The connection is opened before Fill, so Fill leaves it open, and
    ''' it is closed at the end.
    ''' </summary>
    Sub showdata3()
        Dim sqllc As New MySqlConnection(connection)
        If sqllc.State = ConnectionState.Closed Then
            sqllc.Open()
        End If

        Try
            dtmodule2.Rows.Clear()
            damodule2 = New MySqlDataAdapter("select concat(surname,' ',othernames) as Customer_Name,reg_no as Registration_No from patient_reg", sqllc)
            damodule2.Fill(dtmodule2)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        sqllc.Close()
    End Sub

End Class
