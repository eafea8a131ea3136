' Records a payment against one patient visit, then optionally prints a receipt. TextBox1 holds a
' "name_regno" string; changing it loads that patient's visits into ComboBox3, newest first, and
' picking a visit shows its start and end in Label7. ComboBox1 picks the service, which fills
' MetroGrid1 and the amount, and the form's own Text carries a "PAY-" id that is generated when
' the form is shown and again after every save. The save button counts existing payments for the
' same patient, service and visit and then either updates that row or inserts a new one. After a
' successful write, the settings choose between the roll receipt and the A4 receipt, and both
' PrintPage handlers read the same controls.
Imports DevExpress.XtraSplashScreen
Imports MetroFramework.Forms
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing


Imports HMS_Lite.iTalk
Public Class new_payment
    ''' <summary>
    ''' Shared by several methods, each of which assigns a fresh connection here before opening it
    ''' rather than reusing the previous one.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim sqlstr, sql As String
    Dim cmd As MySqlCommand
    ''' <summary>
    ''' The methods shown declare their own sql and dr locals, which shadow these fields inside
    ''' those methods.
    ''' </summary>
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' WithEvents lets the Handles clauses below follow whatever PrintDocument is currently
    ''' assigned, so each print method can create a new document and its PrintPage still reaches the
    ''' handler.
    ''' </summary>
    Protected WithEvents pdroller As Printing.PrintDocument
    Protected WithEvents pdroller2 As Printing.PrintDocument
    Protected WithEvents a4receiptnew As Printing.PrintDocument
    Protected Ratio As Single = 0
    ''' <summary>
    ''' Grid row index where the A4 body resumes on the next page. Each A4 print or preview resets
    ''' it to 0 before the job starts.
    ''' </summary>
    Protected CurrRow As Integer = 0
    Private Sub new_payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Closes the search dialog before ShowDialog because ShowDialog throws on a form that is
    ''' already visible. Refreshes the shared customer table first so the dialog lists current
    ''' patients.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        search_customer.Close()
        showdata3()
        search_customer.Text = "Search Payment"
        search_customer.ShowDialog()

    End Sub
    ''' <summary>
    ''' Fills dtmodule2 with one row per patient_reg record: the surname and other names joined by a
    ''' space, plus the registration number. Clearing the rows first keeps repeated calls from
    ''' appending duplicates. Query errors are shown in a message box and the connection is closed
    ''' afterwards.
    ''' </summary>
    Public Sub showdata3()
        Dim conn As New MySqlConnection(connection)
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If

        Try
            dtmodule2.Rows.Clear()
            damodule2 = New MySql.Data.MySqlClient.MySqlDataAdapter("select concat(surname,' ',othernames) as Customer_Name,reg_no as Registration_No from patient_reg", conn)
            damodule2.Fill(dtmodule2)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        conn.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        indexchangeselect()
    End Sub
    ''' <summary>
    ''' The two fixed services each replace the grid with a single row named after the service and
    ''' load a default amount from settings. Assigning a NumericUpDown value outside its
    ''' Minimum..Maximum range throws. For any other service, nothing happens until both the service
    ''' and the visit are filled in; after that, the visit id is passed to selectautodetails.
    ''' </summary>
    Public Sub indexchangeselect()
        MetroGrid1.Rows.Clear()
        If ComboBox1.Text = "Registatration/Consultation" Then
            MetroGrid1.Rows.Add("Registatration/Consultation")
            NumericUpDown4.Value = My.Settings.defaultregamount
        ElseIf ComboBox1.Text = "OPD Charges" Then
            MetroGrid1.Rows.Add("OPD Charges")
            NumericUpDown4.Value = My.Settings.defaultserviceamount
        ElseIf String.IsNullOrWhiteSpace(ComboBox1.Text) Or String.IsNullOrWhiteSpace(ComboBox3.Text) Then
            Return
        Else
            selectautodetails(ComboBox3.Text)
        End If


    End Sub
    ''' <summary>
    ''' Loads the chosen customer's visits, whether or not a payment type is chosen yet.
    ''' </summary>
    Public Sub autoselectvisitid()
        ' The wait form is closed on the success path and in the catch, so a failed lookup does
        ' not leave it on screen.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            Dim sql As String = ""

            Dim total As String = ""

            Dim dr As MySqlDataReader

            total = ""
            ' Cleared so visits of a previously chosen patient don't stay in the list when the
            ' text changes.
            Me.ComboBox3.Items.Clear()

            mysqlconn = New MySqlConnection

            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then

                mysqlconn.Open()

            End If
            ' Expects "name_regno", e.g. "NAME_42" gives rg(1) = "42". Text without an underscore
            ' makes rg(1) throw; the catch only closes the wait form, so the visit list simply
            ' stays empty.
            Dim rg = TextBox1.Text.Split("_")
            ' Newest visit first by id, so index 0 below is the most recent visit.
            sql = "select visitid from visit_details where reg_no=@reg_no order by id desc"


            Dim search = New MySqlCommand
            search.CommandText = sql
            search.Connection = mysqlconn
            search.Parameters.AddWithValue("@reg_no", rg(1))

            ' CloseConnection ties the connection's lifetime to the reader, so closing either one
            ' releases it.
            dr = search.ExecuteReader(CommandBehavior.CloseConnection)

            While dr.Read

                ComboBox3.Items.Add(dr("visitid"))

            End While


            mysqlconn.Close()

            dr.Close()
            ' After Items.Clear the index is -1, so setting it to 0 raises
            ' ComboBox3.SelectedIndexChanged, which also refreshes Label7 with that visit's
            ' duration.
            If ComboBox3.Items.Count > 0 Then
                ComboBox3.SelectedIndex = 0
                selectautodetails(ComboBox3.Text)
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Public Sub selectautodetails(ByVal visitid As String)

    End Sub
    ''' <summary>
    ''' Runs a database query on every text change, including partial text typed before the
    ''' underscore is present.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        autoselectvisitid()
    End Sub




    ''' <summary>
    ''' Shows the chosen visit as "start - end" in Label7, which the roll receipt later uses in its
    ''' document name. If no row matches, or the value can't be read, the catch leaves Label7 with
    ''' its previous text.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        selectautodetails(ComboBox3.Text)
        Try
            Dim sql As String = ""

            Dim total As String = ""

            Dim dr As MySqlDataReader


            total = ""

            mysqlconn = New MySqlConnection

            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then

                mysqlconn.Open()

            End If
            ' MySQL CONCAT yields NULL when either column is NULL, so an open visit without an end
            ' returns no usable duration.
            sql = "select concat (startvisit,' - ', endvisit) as visitduration from visit_details where visitid = @visitid"


            Dim search = New MySqlCommand
            search.CommandText = sql
            search.Connection = mysqlconn
            search.Parameters.AddWithValue("@visitid", ComboBox3.Text)

            dr = search.ExecuteReader(CommandBehavior.CloseConnection)


            If dr.Read Then
                Label7.Text = dr("visitduration")
            End If


            mysqlconn.Close()
            dr.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inserts a new payment row from the current form state. The save button is disabled at the
    ''' start, and the inner Finally always re-enables it, so a second click cannot submit twice
    ''' while the insert and printing run.
    ''' </summary>
    Sub save_close()
        ITalk_Button_11.Enabled = False
        Dim SEARCH As New MySqlCommand
        Dim currentdate = Now
        Dim today = currentdate.ToString("MM-dd-yyyy  hh:mm tt")
        Dim sql As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()

        End If
        Dim total As String = ""
        ' Joins the first-column text of every non-blank grid row with commas into the detail
        ' column. For example, rows "OPD Charges" and "Lab" give "OPD Charges,Lab", and a single
        ' row gives just its text.
        If MetroGrid1.Rows.Count > 0 Then
            For m As Integer = 0 To MetroGrid1.Rows.Count - 1 Step +1
                If (IsDBNull(MetroGrid1.Rows.Item(m).Cells(0).Value) OrElse String.IsNullOrWhiteSpace(MetroGrid1.Rows.Item(m).Cells(0).Value)) Or MetroGrid1.Rows.Item(m).Cells(0).Value Is Nothing Then
                    Continue For
                End If
                If String.IsNullOrWhiteSpace(total) Then
                    total = MetroGrid1.Rows.Item(m).Cells(0).Value
                Else
                    total = total & "," & MetroGrid1.Rows.Item(m).Cells(0).Value
                End If
            Next

        End If
        ' yu(0) is the name and yu(1) the registration number. The caller has already split the
        ' same text and used yu(1), so an underscore is present by the time this runs.
        Dim yu = TextBox1.Text.Split("_")
        SEARCH = New MySqlCommand
        Try
            With SEARCH
                .CommandText = "insert into payments (paymentid,forservice,detail,amount,dateadded,postedby,visitid,reg_no,namee) values (@paymentid,@forservice,@detail,@amount,@dateadded,@postedby,@visitid,@reg_no,@namee)"
                .Connection = mysqlconn
                .CommandType = CommandType.Text

                ' The form title is the payment id, set by genereateidonlyrecord when the form is
                ' shown or after the previous save.
                .Parameters.AddWithValue("@paymentid", Me.Text)
                .Parameters.AddWithValue("@forservice", ComboBox1.Text)
                .Parameters.AddWithValue("@detail", total)
                .Parameters.AddWithValue("@amount", NumericUpDown4.Value)
                ' Stores the picker's displayed text, not a DateTime value, so its format follows
                ' the picker's format setting.
                .Parameters.AddWithValue("@dateadded", DateTimePicker1.Text)
                .Parameters.AddWithValue("@postedby", currentlyloggedIn)
                .Parameters.AddWithValue("@visitid", ComboBox3.Text)
                .Parameters.AddWithValue("@reg_no", yu(1))
                .Parameters.AddWithValue("@namee", yu(0))

            End With

            ' Only MySqlException is handled here. Other exceptions travel up to the save button's
            ' handler, while the outer Finally still disposes the command.
            Try
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()

                End If
                SEARCH.ExecuteNonQuery()
                mysqlconn.Close()
                ' Printing happens only after the row is written, and both print methods catch
                ' their own errors, so a printer failure never undoes the saved payment.
                MsgBox("Sucess", MsgBoxStyle.Information, "")
                ' The settings are compared as exact strings: anything other than "Yes", or a
                ' print kind other than "mini" or "A4", prints nothing.
                If My.Settings.accprintreceipt = "Yes" Then
                    If My.Settings.accwhatprint = "mini" Then
                        Printroller()
                    ElseIf My.Settings.accwhatprint = "A4" Then
                        Printrollera5()
                    End If
                Else

                End If
                ' Must come after printing, because both receipts print Me.Text. Regenerating then
                ' gives the next payment entered on this form a fresh id.
                genereateidonlyrecord()

                ITalk_Button_11.Enabled = True
            Catch myerror As MySqlException
                MsgBox(myerror.ToString)

            Finally
                ITalk_Button_11.Enabled = True
            End Try

        Finally
            If Not (SEARCH Is Nothing) Then
                SEARCH.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Keeps drawing 4-character random strings until "PAY-" plus the string is not found in
    ''' payments.paymentid, and leaves that value in the form title. On a MySqlException it shows
    ''' the error and stops, keeping the last id even though it was never confirmed unused.
    ''' </summary>
    Public Sub genereateidonlyrecord()

        Dim randomstring As String

        While True
            randomstring = lab_new_form.GenerateRandomString(4, False)
            Text = "PAY-" & randomstring

            Try
                Dim i As Integer = 0
                Dim t As Integer = 0

                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection

                If mysqlconn.State = ConnectionState.Closed Then

                    mysqlconn.Open()

                End If
                Dim sql As String = "SELECT count(*) as ridexist FROM payments where paymentid = @paymentid"

                Dim search = New MySqlCommand
                search.CommandText = sql
                search.Parameters.AddWithValue("@paymentid", Me.Text)
                search.Connection = mysqlconn
                Dim dr As MySqlDataReader
                dr = search.ExecuteReader(CommandBehavior.CloseConnection)

                If dr.Read Then

                    i = dr.Item("ridexist")

                End If


                dr.Close()

                mysqlconn.Close()

                ' A count above zero means the id is taken, so Continue While draws another
                ' string. A zero count falls through to Exit While.
                If i > 0 Then
                    Continue While
                End If

            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            End Try
            Exit While

        End While
    End Sub
    ''' <summary>
    ''' Generated on Shown so the title already holds a payment id before the first save or print.
    ''' </summary>
    Private Sub new_payment_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        genereateidonlyrecord()
    End Sub

    ''' <summary>
    ''' Service, customer and visit must all be non-blank; otherwise the click is ignored without a
    ''' message.
    ''' </summary>
    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        If String.IsNullOrWhiteSpace(ComboBox1.Text) Or String.IsNullOrWhiteSpace(TextBox1.Text) Or String.IsNullOrWhiteSpace(ComboBox3.Text) Then
            Return
        End If

        Try

            Dim total As String = ""
            'check if patient has a record in db,update if exist or insert if absent
            Dim sql As String = ""

            Dim dr As MySqlDataReader

            Dim existtotal As Integer
            Dim conn As New MySqlConnection
            conn.ConnectionString = connection

            If conn.State = ConnectionState.Closed Then

                conn.Open()

            End If
            Dim yu = TextBox1.Text.Split("_")
            ' Counts payments with the same registration number, service and visit. Together these
            ' three identify the payment that a second save would replace.
            sql = "select count(*) as exisst from payments where reg_no=@reg_no and forservice = @forservice and visitid=@visitid"


            Dim search = New MySqlCommand
            search.CommandText = sql
            search.Connection = conn
            search.Parameters.AddWithValue("forservice", ComboBox1.Text)
            search.Parameters.AddWithValue("reg_no", yu(1))
            search.Parameters.AddWithValue("visitid", ComboBox3.Text)
            dr = search.ExecuteReader(CommandBehavior.CloseConnection)

            If dr.Read Then
                existtotal = dr("exisst")
            End If

            conn.Close()
            dr.Close()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' For example, saving "OPD Charges" twice for the same patient and visit takes the
            ' update path the second time, so each combination keeps a single row.
            If existtotal > 0 Then
                update_close(ComboBox1.Text, yu(1), ComboBox3.Text)
            Else

                save_close()
            End If

        Catch myerror As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(myerror.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Rewrites the matching payment with the current detail, amount and form id. It writes
    ''' dateupdated and updatedby, leaving the original dateadded and postedby untouched. Its
    ''' button, error handling, printing and id regeneration follow the same order as save_close.
    ''' </summary>
    Sub update_close(forservice As String, reg_no As String, visitid As String)
        ITalk_Button_11.Enabled = False
        Dim SEARCH As New MySqlCommand
        Dim currentdate = Now
        Dim today = currentdate.ToString("MM-dd-yyyy  hh:mm tt")
        Dim sql As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()

        End If
        Dim total As String = ""
        If MetroGrid1.Rows.Count > 0 Then
            For m As Integer = 0 To MetroGrid1.Rows.Count - 1 Step +1
                If (IsDBNull(MetroGrid1.Rows.Item(m).Cells(0).Value) OrElse String.IsNullOrWhiteSpace(MetroGrid1.Rows.Item(m).Cells(0).Value)) Or MetroGrid1.Rows.Item(m).Cells(0).Value Is Nothing Then
                    Continue For
                End If
                If String.IsNullOrWhiteSpace(total) Then
                    total = MetroGrid1.Rows.Item(m).Cells(0).Value
                Else
                    total = total & "," & MetroGrid1.Rows.Item(m).Cells(0).Value
                End If
            Next

        End If

        Dim yu = TextBox1.Text.Split("_")
        SEARCH = New MySqlCommand
        Try
            With SEARCH
                ' Matches the same three keys the save button counted. The stored paymentid is
                ' replaced with the form's current id, which is also the id printed on the
                ' receipt.
                .CommandText = "update payments set paymentid=@paymentid,detail=@detail,amount=@amount,dateupdated=@dateupdated,updatedby=@updatedby where visitid=@visitid and reg_no=@reg_no and forservice = @forservice "
                .Connection = mysqlconn
                .CommandType = CommandType.Text

                .Parameters.AddWithValue("@paymentid", Me.Text)
                .Parameters.AddWithValue("@forservice", ComboBox1.Text)
                .Parameters.AddWithValue("@detail", total)
                .Parameters.AddWithValue("@amount", NumericUpDown4.Value)
                .Parameters.AddWithValue("@dateupdated", DateTimePicker1.Text)
                .Parameters.AddWithValue("@updatedby", currentlyloggedIn)
                .Parameters.AddWithValue("@visitid", ComboBox3.Text)
                .Parameters.AddWithValue("@reg_no", yu(1))

            End With

            Try
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()

                End If
                SEARCH.ExecuteNonQuery()
                mysqlconn.Close()
                MsgBox("Sucess", MsgBoxStyle.Information, "")
                If My.Settings.accprintreceipt = "Yes" Then
                    If My.Settings.accwhatprint = "mini" Then
                        Printroller()
                    ElseIf My.Settings.accwhatprint = "A4" Then
                        Printrollera5()
                    End If
                Else

                End If
                genereateidonlyrecord()

                ITalk_Button_11.Enabled = True
            Catch myerror As MySqlException
                MsgBox(myerror.ToString)

            Finally
                ITalk_Button_11.Enabled = True
            End Try

        Finally
            If Not (SEARCH Is Nothing) Then
                SEARCH.Dispose()
            End If
        End Try
    End Sub
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saved to settings at once, so the choice survives a restart and governs printing for the
    ''' next save.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Settings.accprintreceipt = "Yes"
            My.Settings.Save()
        ElseIf CheckBox1.Checked = False Then
            My.Settings.accprintreceipt = "No"
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Draws the single-page roll receipt at fixed vertical offsets from top_y and left_x. Both are
    ''' unassigned Integers and so start at 0. Centered lines use half the page width minus half the
    ''' measured text width. For example, on a 314-wide page a title measuring 120 starts at 157 -
    ''' 60 = 97.
    ''' </summary>
    Private Sub pdroller_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles pdroller.PrintPage
        Dim g As Graphics = e.Graphics
        Dim regularFont As New Font(fontreceipt, 9, FontStyle.Regular)
        Dim greyBrush As Brush = Brushes.Black
        Dim x_coordinate As Integer = 20
        Dim y_coordinate As Integer = 0
        Dim line_space As Integer = 0
        Dim c As Integer = 1
        Dim col As Integer = 0
        Dim writer As Integer = 0
        Dim left_x As Integer
        Dim top_y As Integer

        ' In a GDI+ dash pattern the values are alternating dash and gap lengths, scaled by the
        ' pen width.
        Dim dashStyle() As Single = New Single() {5, 2, 5, 4}
        Dim dashedPen As New Pen(Drawing.Color.Black, 0.5)
        dashedPen.DashPattern = dashStyle
        Dim dashedPen2 As New Pen(Drawing.Color.Black, 0.5)

        e.HasMorePages = False
        With pdroller.DefaultPageSettings
            .Color = False
            .PaperSize = New Printing.PaperSize("Roll Paper", 314, 500)
            .Landscape = False
        End With
        Dim printFonta As New System.Drawing.Font(fontreceipt, 9, System.Drawing.FontStyle.Regular)
        Dim printFont As New System.Drawing.Font(fontreceipt, 9, System.Drawing.FontStyle.Regular)
        Dim small As New System.Drawing.Font(fontreceipt, 7, System.Drawing.FontStyle.Italic)

        Dim underline As New System.Drawing.Font(fontreceipt, 8, System.Drawing.FontStyle.Underline)
        Dim printFontbold As New System.Drawing.Font(fontreceipt, 10, System.Drawing.FontStyle.Bold)
        Dim printFontbold2 As New System.Drawing.Font(fontreceipt, 15, System.Drawing.FontStyle.Bold)

        Dim centerx As Double = e.PageBounds.Width / 2
        Dim richtextbox As SizeF = e.Graphics.MeasureString("ACCOUNTS", printFontbold2)
        Dim xpos As Single = Convert.ToSingle(centerx - (richtextbox.Width / 2))

        e.Graphics.DrawString("ACCOUNTS", printFontbold2, Drawing.Brushes.Black, xpos, top_y + 5)

        Dim centerx1 As Double = e.PageBounds.Width / 2
        Dim richtextbox1 As SizeF = e.Graphics.MeasureString(My.Settings.companyname, printFontbold)
        Dim xpos1 As Single = Convert.ToSingle(centerx1 - (richtextbox1.Width / 2))


        e.Graphics.DrawString(My.Settings.companyname, printFontbold, Drawing.Brushes.Black, xpos1, top_y + 30)
        e.Graphics.DrawLine(dashedPen, 5, top_y + 52, 312, top_y + 52)
        ' Customer and employee names are cut to their first 30 characters so the line fits the
        ' roll width.
        If TextBox1.Text.Length > 30 Then
            e.Graphics.DrawString("Customer :" & TextBox1.Text.Substring(0, 30).ToUpper, printFont, Drawing.Brushes.Black, left_x + 5, top_y + 60)
        Else
            e.Graphics.DrawString("Customer :" & TextBox1.Text.ToUpper, printFont, Drawing.Brushes.Black, left_x + 5, top_y + 60)
        End If
        e.Graphics.DrawString("Transaction #: " & Me.Text, printFont, Drawing.Brushes.Black, left_x + 5, top_y + 80)
        e.Graphics.DrawString("Visit #: " & ComboBox3.Text, printFont, Drawing.Brushes.Black, left_x + 143, top_y + 80)
        e.Graphics.DrawString("Date : " & Date.Today & vbTab.ToString & vbTab.ToString & vbTab.ToString, printFont, Drawing.Brushes.Black, left_x + 5, top_y + 100)
        e.Graphics.DrawString("Time: " + Now.ToString("hh:mm:ss tt"), printFont, Drawing.Brushes.Black, left_x + 143, top_y + 100)
        If currentlyloggedInusername.Length > 30 Then
            e.Graphics.DrawString("Employee : " + currentlyloggedInusername.Substring(0, 30).ToUpper, printFont, Drawing.Brushes.Black, left_x + 5, top_y + 120)
        Else
            e.Graphics.DrawString("Employee : " + currentlyloggedInusername.ToUpper, printFont, Drawing.Brushes.Black, left_x + 5, top_y + 120)
        End If


        e.Graphics.DrawLine(dashedPen2, 5, top_y + 140, 312, top_y + 140)
        e.Graphics.DrawLine(dashedPen2, 5, top_y + 145, 312, top_y + 145)
        x_coordinate = 0
        y_coordinate = 0
        col = 5
        ' writer is the running y position for everything below the header, so the footer lines
        ' move down as items are added.
        writer = 150

        Try
            e.Graphics.DrawString("Bill Items", printFontbold, Drawing.Brushes.Black, left_x + 5, writer)
            writer = 170
            ' Each item takes 15 units of height, and its text is cut to 14 characters. With two
            ' items, they are drawn at 170 and 185, leaving writer at 200. If drawing throws, the
            ' catch leaves writer at that point, and the rest of the receipt continues below it.
            For i = 0 To MetroGrid1.Rows.Count
                If MetroGrid1.Rows(i).Cells(0).Value.Length > 14 Then
                    g.DrawString(MetroGrid1.Rows(i).Cells(0).Value.Substring(0, 14), printFont, greyBrush, left_x + 5, writer)
                Else
                    g.DrawString(MetroGrid1.Rows(i).Cells(0).Value, printFont, greyBrush, left_x + 5, writer)
                End If

                writer = writer + 15
            Next

            writer = writer + (y_coordinate + c)

        Catch ex As Exception

        End Try

        ' The category, the total and the closing lines are placed relative to writer: rules at
        ' +0, +30 and +60, the category at +5, the total at +40, and the thanks text at +80.
        e.Graphics.DrawLine(dashedPen, 5, writer, 312, writer)
        g.DrawString("Bill Category : " + ComboBox1.Text, printFontbold, greyBrush, left_x + 5, writer + 5)

        e.Graphics.DrawLine(dashedPen2, 5, writer + 30, 312, writer + 30)
        g.DrawString("Overall Total: " & NumericUpDown4.Value, printFontbold2, greyBrush, left_x + 60, writer + 40)

        e.Graphics.DrawLine(dashedPen2, 5, writer + 60, 312, writer + 60)
        writer = writer + 80

        Dim centerpart As Double = e.PageBounds.Width / 2
        Dim richtextboxpart As SizeF = e.Graphics.MeasureString("Thank You for Coming", printFont)
        Dim xpospart As Single = Convert.ToSingle(centerpart - (richtextboxpart.Width / 2))

        e.Graphics.DrawString("Thank You for Coming", printFont, Drawing.Brushes.Black, xpospart, writer)

        Dim centerpart22 As Double = e.PageBounds.Width / 2
        Dim richtextboxpart22 As SizeF = e.Graphics.MeasureString(My.Settings.shoptelno, printFont)
        Dim xpospart22 As Single = Convert.ToSingle(centerpart22 - (richtextboxpart22.Width / 2))

        e.Graphics.DrawString(My.Settings.shoptelno, printFont, Drawing.Brushes.Black, xpospart22, writer + 20)

        Dim centerpart221 As Double = e.PageBounds.Width / 2
        Dim richtextboxpart221 As SizeF = e.Graphics.MeasureString(My.Settings.companyaddress, printFont)
        Dim xpospart221 As Single = Convert.ToSingle(centerpart221 - (richtextboxpart221.Width / 2))

        e.Graphics.DrawString(My.Settings.companyaddress, printFont, Drawing.Brushes.Black, xpospart221, writer + 40)

        Dim centerpart221a As Double = e.PageBounds.Width / 2
        Dim richtextboxpart221a As SizeF = e.Graphics.MeasureString("Receipt Powered By GarreZo Softwares", small)
        Dim xpospart221a As Single = Convert.ToSingle(centerpart221a - (richtextboxpart221a.Width / 2))

        e.Graphics.DrawString("Receipt Powered By GarreZo Softwares", small, Drawing.Brushes.Black, xpospart221a, writer + 150)

        regularFont.Dispose() : printFonta.Dispose() : printFont.Dispose() : small.Dispose()
        underline.Dispose() : printFontbold.Dispose() : printFontbold2.Dispose()
        dashedPen.Dispose() : dashedPen2.Dispose()
        pdroller.Dispose()
    End Sub
    ''' <summary>
    ''' Previewing raises the same pdroller PrintPage handler to render the pages. Document name,
    ''' paper size and printer are set just as for a real print.
    ''' </summary>
    Public Sub PrintPreviewroller()
        pdroller = New Printing.PrintDocument
        With pdroller.DefaultPageSettings
            .Color = False
            .PaperSize = New Printing.PaperSize("Roll Paper", 314, 500)
            .Landscape = False

        End With

        pdroller.PrinterSettings.PrinterName = My.Settings.accprintername

        Dim preview As New PrintPreviewDialog
        preview.WindowState = FormWindowState.Maximized

        preview.Document = pdroller

        pdroller.DocumentName = "Print of Receipt " + Label7.Text
        Ratio = 1
        CurrRow = 0
        preview.Document = pdroller
        preview.ShowDialog()
        preview.Dispose()
        pdroller.Dispose()
    End Sub

    ''' <summary>
    ''' PrintDocument.Print raises PrintPage synchronously, so the handler has finished before the
    ''' document is disposed. Print errors are shown; the payment is already saved by then.
    ''' </summary>
    Public Sub Printroller()
        Try
            pdroller = New Printing.PrintDocument
            pdroller.DocumentName = "Print of Receipt " + Label7.Text
            Ratio = 1
            CurrRow = 0

            ' If the configured printer name is not installed, Print raises
            ' InvalidPrinterException. The catch below shows it in a message box.
            pdroller.PrinterSettings.PrinterName = My.Settings.accprintername

            pdroller.Print()
            pdroller.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the A4 receipt: a centered letterhead, customer and receipt boxes, a grid table copied
    ''' from MetroGrid1's columns, then totals and a footer box tied to the page bottom. Long grids
    ''' continue on later pages through CurrRow and HasMorePages.
    ''' </summary>
    Private Sub a4receiptnew_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles a4receiptnew.PrintPage

        Dim g As Graphics = e.Graphics
        Dim PrintFont As New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
        Dim greyBrush As Brush = Brushes.Black
        Dim x_coordinate As Integer = 20
        Dim y_coordinate As Integer = 0
        Dim line_space As Integer = 0
        Dim c As Integer = 1
        Dim col As Integer = 0
        Dim writer As Integer = 0
        Dim dashStyle() As Single = New Single() {5, 2, 5, 4}
        Dim dashedPen As New Pen(Drawing.Color.Black, 2)

        e.HasMorePages = False
        ' In VB these arrays get Columns.Count + 1 slots. columnWidths(i) holds each column's left
        ' x and x(i) holds its width. For two columns 150 and 100 wide, columnWidths is 20, 170
        ' and x is 150, 100.
        Dim columnWidths(MetroGrid1.Columns.Count) As Integer
        Dim x(MetroGrid1.Columns.Count) As Integer

        'Setup the print parameters

        Dim printFont0a As New System.Drawing.Font(fontreceiptA4, 12, System.Drawing.FontStyle.Bold)
        Dim printFont0az As New System.Drawing.Font(fontreceiptA4, 10, System.Drawing.FontStyle.Bold)
        Dim printFont0azsm As New System.Drawing.Font(fontreceiptA4, 8, System.Drawing.FontStyle.Regular)
        Dim printFont1 As New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
        Dim printFont8 As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold)

        Dim pagesetup = a4receiptnew.DefaultPageSettings
        Dim a4print = New Printing.PaperSize("A4Portriat", 850, 1189)

        ' These margins are written on every page. With Top at 10, firstyyy below works out to 15,
        ' whatever Printrollera5 had set.
        pagesetup.Margins.Top = 10
        pagesetup.Margins.Bottom = 20
        pagesetup.Margins.Left = 5
        pagesetup.Margins.Right = 5
        pagesetup.PaperSize = a4print
        a4receiptnew.DefaultPageSettings.Landscape = False


        Dim printFont3 As New System.Drawing.Font(fontreceiptA42, 12, System.Drawing.FontStyle.Regular)
        Dim printFontbold As New System.Drawing.Font(fontreceiptA42, 12, System.Drawing.FontStyle.Bold)
        Dim dashedPen2 As New Pen(Drawing.Color.Black, 4)
        'Do the header row

        Dim i As Integer = 0
        Dim hight1 As Integer = 0
        Dim strForm As New System.Drawing.StringFormat()
        strForm.Alignment = System.Drawing.StringAlignment.Center
        strForm.LineAlignment = System.Drawing.StringAlignment.Center

        Dim printFontbigbold As New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold)
        Dim printFont3bold As New System.Drawing.Font(fontreceiptA42, 12, System.Drawing.FontStyle.Bold)

        Dim firstxxx As Single = a4receiptnew.DefaultPageSettings.Margins.Left
        Dim firstyyy As Single = a4receiptnew.DefaultPageSettings.Margins.Top + 5

        Dim centerx1 As Double = e.PageBounds.Width / 2
        Dim richtextbox1 As SizeF = e.Graphics.MeasureString("ACCOUNTS DEPT.", printFont0a)
        Dim xpos1 As Single = Convert.ToSingle(centerx1 - (richtextbox1.Width / 2))


        e.Graphics.DrawString("ACCOUNTS DEPT.", printFont0a, Drawing.Brushes.Black, xpos1, firstyyy + 5)

        Dim centerx2 As Double = e.PageBounds.Width / 2
        Dim richtextbox2 As SizeF = e.Graphics.MeasureString(My.Settings.companyname, printFont0a)
        Dim xpos2 As Single = Convert.ToSingle(centerx2 - (richtextbox2.Width / 2))


        e.Graphics.DrawString(My.Settings.companyname, printFont0a, Drawing.Brushes.Black, xpos2, firstyyy + 30)

        Dim centerx3 As Double = e.PageBounds.Width / 2
        Dim richtextbox3 As SizeF = e.Graphics.MeasureString(My.Settings.companyaddress, printFont0az)
        Dim xpos3 As Single = Convert.ToSingle(centerx3 - (richtextbox3.Width / 2))

        e.Graphics.DrawString(My.Settings.companyaddress, printFont0az, Drawing.Brushes.Black, xpos3, firstyyy + 50)

        Dim centerx4 As Double = e.PageBounds.Width / 2
        Dim richtextbox4 As SizeF = e.Graphics.MeasureString(("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail), printFont0azsm)
        Dim xpos4 As Single = Convert.ToSingle(centerx4 - (richtextbox4.Width / 2))

        e.Graphics.DrawString(("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail), printFont0azsm, Drawing.Brushes.Black, xpos4, firstyyy + 70)

        ' The two heavy rules sit on either side of the "Payment Receipt" title, at the same
        ' height as it.
        e.Graphics.DrawLine(dashedPen2, 0, firstyyy + 110, 550, firstyyy + 110)
        e.Graphics.DrawString("Payment Receipt", printFontbigbold, Drawing.Brushes.Black, firstxxx + 550, firstyyy + 95)
        e.Graphics.DrawLine(dashedPen2, 740, firstyyy + 110, 827, firstyyy + 110)


        Dim rect1 As New Rectangle(10, 140, 805, 850)
        e.Graphics.DrawRectangle(Pens.Black, rect1)
        Dim thinboxcod As New Rectangle(20, 160, 300, 100)
        e.Graphics.DrawRectangle(Pens.Black, thinboxcod)

        e.Graphics.DrawString("Customer : ", printFont0a, Drawing.Brushes.Black, firstxxx + 20, firstyyy + 150)
        e.Graphics.DrawString(TextBox1.Text, printFont3, Drawing.Brushes.Black, firstxxx + 20, firstyyy + 170)

        e.Graphics.DrawString("Employee : ", printFont0a, Drawing.Brushes.Black, firstxxx + 20, firstyyy + 190)
        e.Graphics.DrawString(currentlyloggedInusername, printFont3, Drawing.Brushes.Black, firstxxx + 20, firstyyy + 210)

        Dim rectxam As New Rectangle(500, 160, 300, 120)
        e.Graphics.DrawRectangle(Pens.Black, rectxam)
        e.Graphics.DrawLine(Pens.Black, 500, firstyyy + 185, 800, firstyyy + 185)
        e.Graphics.DrawLine(Pens.Black, 500, firstyyy + 225, 800, firstyyy + 225)


        e.Graphics.DrawString("Date : " & DateTimePicker1.Text, printFont0az, Drawing.Brushes.Black, firstxxx + 505, firstyyy + 160)
        e.Graphics.DrawString("Receipt No.: " & Me.Text, printFont0az, Drawing.Brushes.Black, firstxxx + 505, firstyyy + 200)
        e.Graphics.DrawString("Visit #: " & ComboBox3.Text, printFont0az, Drawing.Brushes.Black, firstxxx + 505, firstyyy + 240)


        ' Headers start at y 280. Each header is measured within its column's width, so long
        ' header text wraps, and hight1 tracks the tallest header so far.
        writer = 280
        For Each GridCol As DataGridViewColumn In MetroGrid1.Columns

            hight1 = Math.Max(hight1, g.MeasureString(GridCol.HeaderText, printFont0a, GridCol.Width).Height)


            columnWidths(i) = x_coordinate
            x(i) = GridCol.Width
            Dim cellRect As New RectangleF(columnWidths(i), writer, x(i), hight1)

            e.Graphics.FillRectangle(Brushes.LightGray, columnWidths(i), writer, x(i), hight1)
            e.Graphics.DrawRectangle(Pens.DarkGray, columnWidths(i), writer, x(i), hight1)

            If cellRect.Width > 0 Then
                g.DrawString(GridCol.HeaderText, printFont0a, greyBrush, cellRect)
            End If


            x_coordinate = x_coordinate + GridCol.Width 'get the x width
            i = i + 1
        Next
        ' The body starts one unit below the tallest header, plus one more unit on the next line.
        writer = writer + (hight1 + c)

        ' Print the Body

        writer = writer + c
        Dim rowCount As Integer = MetroGrid1.Rows.Count
        ' Starts at CurrRow, so a continued page resumes at the row where the previous page
        ' stopped. On the 1189-high paper the footer band starts at 1014, so with 20-high rows a
        ' new page is requested once writer passes 854.
        For row = CurrRow To rowCount
            ' This check keeps two row heights and the 120-high totals block clear above the
            ' footer band that begins 175 units from the page bottom. If they don't fit, CurrRow
            ' records where to resume, HasMorePages asks for another page, and the jump skips
            ' straight to the totals.
            If writer + hight1 + hight1 + 120 > e.PageBounds.Height - 175 Then
                CurrRow = row
                e.HasMorePages = True
                writer = writer + (hight1 + c)
                GoTo End1
            End If

            ' Row height is rebuilt per row: the tallest cell measured at its column width in 12pt
            ' Arial, plus one unit of spacing.
            x_coordinate = 0
            hight1 = 0
            i = 0
            ' A row that throws while drawing is skipped without moving writer, so the next row is
            ' drawn in its place.
            Try
                For i = 0 To MetroGrid1.Columns.Count - 1


                    hight1 = Math.Max(hight1, g.MeasureString(MetroGrid1.Rows(row).Cells(i).Value, PrintFont, x(i)).Height)

                    Dim cellRect As New RectangleF(columnWidths(i), writer, x(i), hight1)
                    If cellRect.Width > 0 Then
                        g.DrawString(MetroGrid1.Rows(row).Cells(i).Value, PrintFont, greyBrush, cellRect)
                    End If


                    x_coordinate = x_coordinate + x(i) 'get the x width
                Next
                writer = writer + (hight1 + c)
            Catch ex As Exception

            End Try

        Next
' Reached both after the last row and after a page break, so the bill type, total and footer
' appear on every page. The total text adds firstyyy to writer, while the rules use writer alone.
End1:
        writer = writer + 20
        e.Graphics.DrawString("Bill Type :" & ComboBox1.Text, printFontbold, Drawing.Brushes.Black, firstxxx + 500, firstyyy + writer + 10)
        e.Graphics.DrawLine(dashedPen2, 10, writer + 60, 815, writer + 60)

        e.Graphics.DrawString("Overall Total: GH₵" & NumericUpDown4.Value, printFontbold, Drawing.Brushes.Black, firstxxx + 500, firstyyy + writer + 70)
        e.Graphics.DrawLine(dashedPen2, 10, writer + 100, 815, writer + 100)

        writer = writer + 120

        Dim centerx As Double = e.PageBounds.Width / 2
        Dim richtextbox As SizeF = e.Graphics.MeasureString("Thank You for your business. We are always at your Service", printFont3)
        Dim xpos As Single = Convert.ToSingle(centerx - (richtextbox.Width / 2))
        ' The footer text and its box are anchored to the page height rather than to writer. On
        ' the 1189 page the box spans y 1019 to 1049.
        g.DrawString("Thank You for your business. We are always at your Service", printFont3, Drawing.Brushes.Black, xpos, e.PageBounds.Height - 165)

        Dim rect23 As New Rectangle(10, e.PageBounds.Height - 170, 805, 30)
        e.Graphics.DrawRectangle(Pens.Black, rect23)
        PrintFont.Dispose() : printFont0a.Dispose() : printFont0az.Dispose() : printFont0azsm.Dispose() : printFont1.Dispose()
        printFont8.Dispose() : printFont3.Dispose() : printFontbold.Dispose() : printFontbigbold.Dispose() : printFont3bold.Dispose()
        dashedPen.Dispose() : dashedPen2.Dispose() : strForm.Dispose()
    End Sub
    ''' <summary>
    ''' Print raises a4receiptnew's PrintPage once per page while the handler sets HasMorePages.
    ''' Resetting CurrRow to 0 here makes the first page start at the grid's first row. Printer
    ''' errors are shown in a message box.
    ''' </summary>
    Public Sub Printrollera5()
        Try
            a4receiptnew = New Printing.PrintDocument
            a4receiptnew.DocumentName = "Receipt"

            With a4receiptnew.DefaultPageSettings
                .Color = False
                .Landscape = False

                .PaperSize = New Printing.PaperSize("A4Portriat", 850, 1189)
                .Margins.Top = 15
                .Margins.Bottom = 20
                .Margins.Left = 5
                .Margins.Right = 5
            End With
            Ratio = 1
            CurrRow = 0

            a4receiptnew.PrinterSettings.PrinterName = My.Settings.accprintername

            a4receiptnew.Print()
            a4receiptnew.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Renders the A4 receipt in a maximized preview window through the same PrintPage handler. The
    ''' paper size is set on both the document's and the printer's default page settings.
    ''' </summary>
    Public Sub PrintPreviewrollera5()
        a4receiptnew = New Printing.PrintDocument
        With a4receiptnew.DefaultPageSettings
            .Color = False
            .Landscape = False

            .PaperSize = New Printing.PaperSize("A4Portriat", 850, 1189)
            .Margins.Top = 15
            .Margins.Bottom = 20
        End With

        a4receiptnew.PrinterSettings.PrinterName = My.Settings.accprintername
        a4receiptnew.PrinterSettings.DefaultPageSettings.PaperSize = New Printing.PaperSize("A4Portriat", 850, 1189)
        Dim preview As New PrintPreviewDialog
        preview.WindowState = FormWindowState.Maximized

        preview.Document = a4receiptnew

        a4receiptnew.DocumentName = "Receipt"
        Ratio = 1
        CurrRow = 0
        preview.Document = a4receiptnew

        preview.ShowDialog()
        preview.Dispose()
        a4receiptnew.Dispose()


    End Sub

    ''' <summary>
    ''' Previews the A4 receipt from the form's current values without saving anything.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PrintPreviewrollera5()
    End Sub
End Class
