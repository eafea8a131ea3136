' Checks out a counter sale and shows the employee's processed sales for the picked date.
' ITalk_Button_22 checks the total, payabsolute checks stock for every row of ITalk_Listview1, and
' only then does pay run. pay writes each row to sales or wholesale_sales, lowers that product's
' stock, removes its sales_autosaved row, then logs the sale and posts four journal entries under
' one voucher number. The bill number, employee, customer, date, discount, amount paid and total
' are read from form controls, so those controls must be filled before paying. todaysSales and
' Button1 fill ITalk_Listview2 and Label91 from the sales table for the side panel.
Imports MySql.Data.MySqlClient

Partial Public Class multi_counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used only by pay. Each call makes a new connection, and each list row gets its own command.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim cmd As MySqlCommand
    ''' <summary>
    ''' Load sets both to 10 before loadpinitems runs.
    ''' </summary>
    Dim buttonlocationX As Integer
    Dim buttonlocationY As Integer
    ''' <summary>
    ''' Passed by pay as the user argument to inserttologs2 and post_to_journal. Nothing in this
    ''' class assigns it.
    ''' </summary>
    Public mcounterusername As String

    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the bill number. pay refuses to run when it is blank or still shows the text "Bill
    ''' No".
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' pay and payabsolute read these sub-items: 1 product name, 2 quantity, 3 unit, 4 price, 6
    ''' cost price, and 7 the "From Wholesale" marker that chooses the tables. Sub-item 5 is not
    ''' read here.
    ''' </summary>
    Friend WithEvents ITalk_Listview1 As HMS_Lite.iTalk.iTalk_Listview
    ''' <summary>
    ''' Bill total as text. It is reset to "0.00", must parse as a number for ITalk_Button_22, and
    ''' is stored as totalamount on every row of the bill.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Columns as filled here: bill no, product, qty, unit, expiring date, price, price times qty,
    ''' employee, date, customer.
    ''' </summary>
    Friend WithEvents ITalk_Listview2 As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MetroCheckBox1 As MetroFramework.Controls.MetroCheckBox

    ''' <summary>
    ''' Runs each time the form is first displayed. It empties the bill list and inputs, then calls
    ''' genereatebillid and populateproduct.
    ''' </summary>
    Private Sub counter_sales_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ITalk_Listview1.Items.Clear()

        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing

        Label2.Text = "0.00"
        genereatebillid()
        populateproduct()
    End Sub

    ''' <summary>
    ''' Writes the current bill. It is normally reached through payabsolute, which has already
    ''' checked stock, so pay itself does no stock test.
    ''' </summary>
    Public Sub pay()

        ' With receipt printing on, a blank printer name stops everything, including the
        ' pinned-item refresh at the end.
        If My.Settings.printreceipt = "Yes" Then
            If String.IsNullOrWhiteSpace(My.Settings.printername) Then
                MsgBox("A Receipt name has not been set, please go to settings to do this", MsgBoxStyle.Exclamation, "")
                Return
            End If
        End If

        ' An empty list or a missing bill number only shows a message. Control then falls through
        ' to the pinned-item refresh.
        If ITalk_Listview1.Items.Count = 0 Then
            MsgBox("Current list is empty", MsgBoxStyle.Exclamation, "")
        ElseIf String.IsNullOrWhiteSpace(Label7.Text) Or Label7.Text = "Bill No" Then
            MsgBox("Bill No. cannot be empty", MsgBoxStyle.Exclamation, "Missing Bill No.")
        Else

            Dim datet As DateTime = Now
            Dim dateamadd As String = datet.ToString("yyyy-MM-dd")
            Dim datepickerdate As String = datet.ToString("yyyy-MM-dd")
            Try

                Dim msgQty As String = ""

                ' A fresh connection per call. The Finally below closes it if an exception leaves
                ' it open.
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection_module.connection


                Dim query As String = ""
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                ' Each row is written by one command, so rows are processed in list order. A
                ' failure on row n leaves rows before n written and stock already lowered.
                For Each item As ListViewItem In ITalk_Listview1.Items

                    ' Only the exact text "From Wholesale" sends a row to wholesale_sales and
                    ' wholesale_inventory. Any other value uses sales and inventory.
                    If item.SubItems(7).Text = "From Wholesale" Then

                        Dim query2 As New System.Text.StringBuilder

                        query2.AppendLine(" INSERT INTO wholesale_sales ")
                        query2.AppendLine(" ( ")
                        query2.AppendLine("billno")
                        query2.AppendLine(" ,customername")
                        query2.AppendLine(" ,employeename")
                        query2.AppendLine(" ,datetimeprocessed")
                        query2.AppendLine(" ,productname")
                        query2.AppendLine(" ,qty")
                        query2.AppendLine(" ,uom")
                        query2.AppendLine(" ,price")
                        query2.AppendLine(" ,discount")
                        query2.AppendLine(" ,totalamount")
                        query2.AppendLine(" ,amountpaid")
                        query2.AppendLine(" ,status")
                        query2.AppendLine(" ,costprice")
                        query2.AppendLine(" ) ")
                        query2.AppendLine(" VALUES ")
                        query2.AppendLine(" ( ")
                        query2.AppendLine("  @billno ")
                        query2.AppendLine(" ,@customername ")
                        query2.AppendLine(" ,@employeename ")
                        query2.AppendLine(" ,@datetimeprocessed ")
                        query2.AppendLine(" ,@productname ")
                        query2.AppendLine(" ,@qty ")
                        query2.AppendLine(" ,@uom ")
                        query2.AppendLine(" ,@price ")
                        query2.AppendLine(" ,@discount ")
                        query2.AppendLine(" ,@totalamount ")
                        query2.AppendLine(" ,@amountpaid ")
                        query2.AppendLine(" ,'" & "Processed" & "' ")
                        query2.AppendLine(" ,@costprice ")
                        query2.AppendLine(" ) ")

                        ' The quantity is joined into the SQL as a whole number, so it must parse
                        ' as an integer. Any other text throws here, and the Catch below then
                        ' ends the sale with a message. Rows already written for earlier items stay
                        ' written, because nothing runs in a transaction.
                        Dim update_products As String = "update wholesale_inventory set qty=qty - " & Convert.ToInt32(item.SubItems(2).Text) & " where productname = @productname;" _
                            & "delete from sales_autosaved where billno=@billno and productname=@productname"

                        ' The insert, the stock decrement and the autosave delete are sent as one
                        ' batch. @productname and @billno are shared by all three statements.
                        cmd = New MySqlCommand(query2.ToString & ";" & update_products, mysqlconn)


                        cmd.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                        cmd.Parameters.AddWithValue("@billno", Label7.Text)
                        cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                        cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                        ' The picker's Text is stored as-is. todaysSales and Button1 match rows by
                        ' that same text, so a different picker format would stop earlier rows
                        ' from matching.
                        cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                        cmd.Parameters.AddWithValue("@qty", item.SubItems(2).Text)
                        cmd.Parameters.AddWithValue("@uom", item.SubItems(3).Text)
                        cmd.Parameters.AddWithValue("@price", item.SubItems(4).Text)
                        cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                        ' Discount, total and amount paid are whole-bill values, repeated
                        ' unchanged on every item row of the bill.
                        cmd.Parameters.AddWithValue("@totalamount", Label2.Text)
                        cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                        cmd.Parameters.AddWithValue("@costprice", item.SubItems(6).Text)
                        cmd.ExecuteNonQuery()
                    Else
                        Dim query2 As New System.Text.StringBuilder

                        query2.AppendLine(" INSERT INTO sales ")
                        query2.AppendLine(" ( ")
                        query2.AppendLine("billno")
                        query2.AppendLine(" ,customername")
                        query2.AppendLine(" ,employeename")
                        query2.AppendLine(" ,datetimeprocessed")
                        query2.AppendLine(" ,productname")
                        query2.AppendLine(" ,qty")
                        query2.AppendLine(" ,uom")
                        query2.AppendLine(" ,price")
                        query2.AppendLine(" ,discount")
                        query2.AppendLine(" ,totalamount")
                        query2.AppendLine(" ,amountpaid")
                        query2.AppendLine(" ,status")
                        query2.AppendLine(" ,costprice")
                        query2.AppendLine(" ) ")
                        query2.AppendLine(" VALUES ")
                        query2.AppendLine(" ( ")
                        query2.AppendLine("  @billno ")
                        query2.AppendLine(" ,@customername ")
                        query2.AppendLine(" ,@employeename ")
                        query2.AppendLine(" ,@datetimeprocessed ")
                        query2.AppendLine(" ,@productname ")
                        query2.AppendLine(" ,@qty ")
                        query2.AppendLine(" ,@uom ")
                        query2.AppendLine(" ,@price ")
                        query2.AppendLine(" ,@discount ")
                        query2.AppendLine(" ,@totalamount ")
                        query2.AppendLine(" ,@amountpaid ")
                        query2.AppendLine(" ,'" & "Processed" & "' ")
                        query2.AppendLine(" ,@costprice ")
                        query2.AppendLine(" ) ")

                        ' Same batch as the wholesale branch, but aimed at sales and inventory.
                        Dim update_products As String = "update inventory set qty=qty - " & Convert.ToInt32(item.SubItems(2).Text) & " where productname = @productname;" _
                            & "delete from sales_autosaved where billno=@billno and productname=@productname"

                        cmd = New MySqlCommand(query2.ToString & ";" & update_products, mysqlconn)


                        cmd.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                        cmd.Parameters.AddWithValue("@billno", Label7.Text)
                        cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                        cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                        cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                        cmd.Parameters.AddWithValue("@qty", item.SubItems(2).Text)
                        cmd.Parameters.AddWithValue("@uom", item.SubItems(3).Text)
                        cmd.Parameters.AddWithValue("@price", item.SubItems(4).Text)
                        cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                        cmd.Parameters.AddWithValue("@totalamount", Label2.Text)
                        cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                        cmd.Parameters.AddWithValue("@costprice", item.SubItems(6).Text)
                        cmd.ExecuteNonQuery()
                    End If


                Next

                ' The connection is closed once all rows are written. The log and journal calls
                ' that follow do not use it.
                If mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If

                ' The log timestamp is day/month/year on a 12-hour clock with AM/PM. The journal
                ' dates below use month/day/year instead.
                inserttologs2(mcounterusername, Label9.Text, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), "Sold items on Bill No. " & Label7.Text & " to " & ComboBox1.Text)
                Dim description As String = "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & "."
                Dim post_to_journal_dated As String = Date.Now.ToString("MM/dd/yyyy")
                Dim post_to_journal_reference As String = "General Journal"
                ' In .NET formats "MM" is the month, "mm" minutes and "HH" the 24-hour clock. So this
                ' gives day, month, two-digit year, hour, minute, second. Date.Now is read once, so
                ' the four entries share one voucher.
                Dim post_to_journal_voucherno As String = "CS" & Date.Now.ToString("ddMMyyHHmmss")
                ' The cash and sales entries carry the bill total from Label2, the cost of goods and
                ' inventory entries the items' cost (cost price times qty): cash and cost of goods are
                ' debited, sales and inventory credited.
                Dim post_to_journal_cost As Double = 0
                ' Example: one row with cost 30 and qty 2 and another with cost 12.5 and qty 4
                ' give 60 + 50 = 110, posted as "110.00". Non-numeric cost or quantity text throws
                ' and jumps to the Catch after the sales rows are already written.
                For Each costitem As ListViewItem In ITalk_Listview1.Items
                    post_to_journal_cost += CDbl(costitem.SubItems(6).Text) * CDbl(costitem.SubItems(2).Text)
                Next
                ' The entries balance in pairs: the cash debit equals the sales credit (Label2),
                ' and the cost-of-goods debit equals the inventory credit (the cost computed
                ' above).
                Dim post_to_journal_accountcode As String = "000001-CASH ACCOUNT"
                Dim post_to_journal_credit As String = 0
                Dim post_to_journal_debit As String = Label2.Text
                post_to_journal(post_to_journal_dated, post_to_journal_reference, post_to_journal_voucherno, post_to_journal_accountcode, post_to_journal_credit, post_to_journal_debit, description, mcounterusername)

                post_to_journal_dated = Date.Now.ToString("MM/dd/yyyy")
                post_to_journal_reference = "General Journal"
                post_to_journal_accountcode = "000003-SALES ACCOUNT"
                post_to_journal_credit = Label2.Text
                post_to_journal_debit = 0
                description = "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & "."
                post_to_journal(post_to_journal_dated, post_to_journal_reference, post_to_journal_voucherno, post_to_journal_accountcode, post_to_journal_credit, post_to_journal_debit, description, mcounterusername)

                post_to_journal_dated = Date.Now.ToString("MM/dd/yyyy")
                post_to_journal_reference = "General Journal"
                post_to_journal_accountcode = "000004-COST OF GOODS"
                post_to_journal_credit = 0
                post_to_journal_debit = Format(post_to_journal_cost, "0.00")
                description = "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & "."
                post_to_journal(post_to_journal_dated, post_to_journal_reference, post_to_journal_voucherno, post_to_journal_accountcode, post_to_journal_credit, post_to_journal_debit, description, mcounterusername)

                post_to_journal_dated = Date.Now.ToString("MM/dd/yyyy")
                post_to_journal_reference = "General Journal"
                post_to_journal_accountcode = "000002-INVENTORY ACCOUNT"
                post_to_journal_credit = Format(post_to_journal_cost, "0.00")
                post_to_journal_debit = 0
                description = "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & "."
                post_to_journal(post_to_journal_dated, post_to_journal_reference, post_to_journal_voucherno, post_to_journal_accountcode, post_to_journal_credit, post_to_journal_debit, description, mcounterusername)

                ' With printing on, the matching print routine is called and resetme is not called
                ' here. A whatprint value other than "mini" or "A4" calls neither.
                If My.Settings.printreceipt = "Yes" Then
                    If My.Settings.whatprint = "mini" Then
                        Printroller()
                    ElseIf My.Settings.whatprint = "A4" Then
                        Printrollera5()
                    End If

                Else
                    resetme()
                End If

            Catch ex As Exception
                ' Any failure from the row writes, log, journal or printing ends here as a
                ' message. Nothing already written is undone.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Finally
                If mysqlconn IsNot Nothing AndAlso mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If
            End Try
        End If
        ' Runs after every path except the missing-printer return, whether the bill was written or
        ' not.
        showpinneditems()
        loadpinitems()
    End Sub

    ''' <summary>
    ''' Pay runs only when no listed product has a stock below the quantity sold. A product with no
    ''' inventory row is not listed and does not block; a failed lookup is listed and blocks. Stock
    ''' is read from wholesale_inventory for rows marked From Wholesale and from inventory otherwise.
    ''' </summary>
    Public Sub payabsolute()
        ' Collects names of products that block the sale.
        Dim stubA As New List(Of String)

        For Each item As ListViewItem In ITalk_Listview1.Items
            Dim mysqlconn3 As MySqlConnection = Nothing
            Try
                Dim msgQty As String = ""
                Dim findqty As String = ""
                ' Each row opens and closes its own connection, so a bill of n rows makes n round
                ' trips before pay starts.
                mysqlconn3 = New MySqlConnection
                mysqlconn3.ConnectionString = connection
                If mysqlconn3.State = ConnectionState.Closed Then
                    mysqlconn3.Open()
                End If
                ' The table queried follows the same "From Wholesale" rule that pay uses for the
                ' decrement.
                If item.SubItems(7).Text = "From Wholesale" Then
                    findqty = "select qty from wholesale_inventory where productname=@productname"
                Else
                    findqty = "select qty from inventory where productname=@productname"
                End If
                Dim cmd3 As New MySqlCommand
                cmd3.CommandText = findqty
                cmd3.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                cmd3.Connection = mysqlconn3
                Dim reader3 As MySqlDataReader = cmd3.ExecuteReader()
                If reader3.Read Then
                    ' A stock below the quantity sold blocks the sale.
                    If reader3("qty") < Convert.ToDecimal(item.SubItems(2).Text) Then
                        stubA.Add(item.SubItems(1).Text)
                    End If
                End If
                ' The connection is closed before the reader and command.
                mysqlconn3.Close()
                reader3.Close()
                cmd3.Dispose()

            Catch ex As Exception
                ' Any exception, including a quantity that will not parse as a decimal, marks the
                ' row as out of stock so pay never runs with it.
                stubA.Add(item.SubItems(1).Text)
                If mysqlconn3 IsNot Nothing Then
                    mysqlconn3.Close()
                End If
            End Try
        Next

        ' Any listed product stops the whole bill. The message shows one name per line and the
        ' list is left as it was.
        If stubA.Count > 0 Then
            Dim stubs As String = String.Join(Environment.NewLine, stubA.ToArray)
            MsgBox("The following items are out of stock - " & Environment.NewLine & stubs)
        Else
            Call pay()
        End If
    End Sub

    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles ITalk_Button_22.Click
        ' Label2 must hold numeric text. A negative total returns with no message, while zero
        ' passes on to the stock check.
        If Convert.ToDouble(Label2.Text) < 0 Then
            Return
        Else

            Call payabsolute()
        End If

    End Sub

    ''' <summary>
    ''' Clears the bill the same way the Shown handler does and draws a new bill number, but does
    ''' not call populateproduct.
    ''' </summary>
    Public Sub resetme()

        ITalk_Listview1.Items.Clear()

        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing

        Label2.Text = "0.00"

        genereatebillid()

    End Sub

    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        todaysSales()
    End Sub

    ''' <summary>
    ''' Fills ITalk_Listview2 and Label91 with this employee's processed rows from sales for the
    ''' picked date. Rows in wholesale_sales are not included.
    ''' </summary>
    Public Sub todaysSales()

        Dim query As String = ""

        Dim cmd3 As MySqlCommand
        Dim starting As Integer
        Dim mysqlconn2 As MySqlConnection
        Dim reader As MySqlDataReader
        Dim query2 As String
        Dim totalamount As Decimal
        totalamount = 0
        mysqlconn2 = New MySqlConnection
        mysqlconn2.ConnectionString = connection
        ' The connection opens before the Try, so a failed Open is not caught here.
        mysqlconn2.Open()
        Try
        starting = 1
        ITalk_Listview2.Items.Clear()
        ' Only rows whose datetimeprocessed equals the picker's Text are matched. This works
        ' because pay stores that same Text.
        query2 = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,totalamount,customername from sales" _
            & " where employeename = @employeename and status='Processed' and datetimeprocessed=@datetimeprocessed order by employeename Desc"
        cmd3 = New MySqlCommand(query2, mysqlconn2)
        cmd3.Parameters.AddWithValue("@employeename", Label9.Text)
        cmd3.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
        reader = cmd3.ExecuteReader
        ' The first pass drains the reader. Later passes find Read false and only repeat
        ' BeginUpdate and EndUpdate.
        For i As Integer = 1 To reader.FieldCount
            ITalk_Listview2.BeginUpdate()
            Do While reader.Read
                Dim lvi As ListViewItem = ITalk_Listview2.Items.Add(reader("billno"))
                lvi.SubItems.Add(reader("productname"))
                lvi.SubItems.Add(reader("qty"))
                lvi.SubItems.Add(reader("uom"))
                lvi.SubItems.Add(reader("expiringdate"))
                lvi.SubItems.Add(reader("price"))
                ' The line value is computed from price and qty rather than read from the stored
                ' totalamount, which holds the whole bill's total.
                lvi.SubItems.Add(reader("price") * reader("qty"))
                lvi.SubItems.Add(reader("employeename"))
                lvi.SubItems.Add(reader("datetimeprocessed"))
                lvi.SubItems.Add(reader("customername"))

            Loop
            ITalk_Listview2.EndUpdate()
        Next
        Finally
            mysqlconn2.Close()
            If cmd3 IsNot Nothing Then cmd3.Dispose()
            If reader IsNot Nothing Then reader.Dispose()
        End Try
        ' The total multiplies sub-item 2 (qty) by sub-item 5 (price). Example: qty 2 at 15.50
        ' plus qty 1 at 4 gives 35.00 in Label91.
        For x As Integer = 0 To ITalk_Listview2.Items.Count - 1
            totalamount = totalamount + (CDbl(ITalk_Listview2.Items(x).SubItems(2).Text) * CDbl(ITalk_Listview2.Items(x).SubItems(5).Text))
        Next
        For x As Integer = 0 To ITalk_Listview2.Items.Count - 1
            ' Rows 0, 3, 6 and so on are tinted.
            If (x Mod 3 = 0) Then
                ITalk_Listview2.Items(x).BackColor = Color.AliceBlue

            End If

        Next
        Label91.Text = Format(totalamount, "0.00")
        ' Clicking Button1 toggles the panel. If it is closed ("<"), the click reloads the same
        ' data and opens it. If it is open (">"), the click hides it again.
        Button1.PerformClick()

    End Sub

    ''' <summary>
    ''' The panel starts hidden and the customer box disabled. The receipt and barcode check boxes
    ''' mirror the saved settings.
    ''' </summary>
    Private Sub counter_sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Panel1.Hide()
        ComboBox1.Enabled = False
        ComboBox2.Focus()

        If My.Settings.printreceipt = "Yes" Then
            MetroCheckBox1.Checked = True
        Else
            MetroCheckBox1.Checked = False
        End If

        ' The form receives key events before the focused control does.
        Me.KeyPreview = True
        buttonlocationX = 10
        buttonlocationY = 10

        loadpinitems()

        ' PictureBox18 is shown only in barcode mode.
        If My.Settings.barcodemode = "Yes" Then
            CheckBox1.Checked = True
            PictureBox18.Show()
        Else
            PictureBox18.Hide()
            CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Button1's text records the panel state: "&lt;" means hidden and "&gt;" means shown. Opening
    ''' the panel reloads the list with the same query, total and row tint as todaysSales. Closing
    ''' only hides it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        If Button1.Text = "<" Then

            Panel1.Show()
            Button1.Text = ">"
            Dim query As String = ""

            Dim totalamount As Decimal
            totalamount = 0
            Dim mysqlconn2 As MySqlConnection
            Dim cmd3 As MySqlCommand
            mysqlconn2 = New MySqlConnection
            mysqlconn2.ConnectionString = connection
            Dim reader2 As MySqlDataReader
            mysqlconn2.Open()
            Dim starting As Integer
            starting = 1
            ITalk_Listview2.Items.Clear()
            query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,totalamount,customername from sales" _
                & " where employeename = @employeename and status='Processed' and datetimeprocessed=@datetimeprocessed order by employeename Desc"
            cmd3 = New MySqlCommand(query, mysqlconn2)
            cmd3.Parameters.AddWithValue("@employeename", Label9.Text)
            cmd3.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
            reader2 = cmd3.ExecuteReader
            ' As in todaysSales, only the first pass reads any rows.
            For i As Integer = 1 To reader2.FieldCount
                ITalk_Listview2.BeginUpdate()
                Do While reader2.Read

                    Dim lvi As ListViewItem = ITalk_Listview2.Items.Add(reader2("billno"))
                    lvi.SubItems.Add(reader2("productname"))
                    lvi.SubItems.Add(reader2("qty"))
                    lvi.SubItems.Add(reader2("uom"))
                    lvi.SubItems.Add(reader2("expiringdate"))
                    lvi.SubItems.Add(reader2("price"))
                    lvi.SubItems.Add(reader2("price") * reader2("qty"))
                    lvi.SubItems.Add(reader2("employeename"))
                    lvi.SubItems.Add(reader2("datetimeprocessed"))
                    lvi.SubItems.Add(reader2("customername"))

                Loop
                ITalk_Listview2.EndUpdate()
            Next
            ' Unlike todaysSales, this handler has no Try, so an exception here leaves the
            ' connection open.
            mysqlconn2.Close()
            cmd3.Dispose()
            reader2.Dispose()
            For x As Integer = 0 To ITalk_Listview2.Items.Count - 1
                totalamount = totalamount + (CDbl(ITalk_Listview2.Items(x).SubItems(2).Text) * CDbl(ITalk_Listview2.Items(x).SubItems(5).Text))
            Next
            Label91.Text = Format(totalamount, "0.00")
            For x As Integer = 0 To ITalk_Listview2.Items.Count - 1
                If (x Mod 3 = 0) Then
                    ITalk_Listview2.Items(x).BackColor = Color.AliceBlue

                End If
            Next
        ElseIf Button1.Text = ">" Then

            ' Hiding the panel keeps its rows and total. The next open clears the list and reloads
            ' it.
            Panel1.Hide()
            Button1.Text = "<"

        End If
    End Sub


End Class
