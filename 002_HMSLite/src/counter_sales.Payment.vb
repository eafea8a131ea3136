' Handles checkout on the counter sales form. The pay button or F2 first checks the bill's total,
' then payabsolute checks each listed item's stock in either inventory or wholesale_inventory, and
' only when every item passes does it call pay. pay writes each item as a sale row, lowers the
' stock and removes the autosaved row, then logs the sale, posts four journal lines, and prints or
' resets the form. The bill list is read by fixed column: 1 product name, 2 quantity, 3 unit, 4
' price, 6 cost price and 7 the "From Wholesale" source marker. todaysSales and Button1 fill a
' side panel with the employee's processed sales for the picked date and total them.
Imports MySql.Data.MySqlClient
Imports System.Text
Partial Public Class counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' How the code uses these controls: TextBox4 is the discount, TextBox2 the amount paid, Label7
    ''' the bill number, Label9 the employee, Label2 the bill total, ComboBox1 the customer and
    ''' DateTimePicker1 the sale date.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the current bill, one row per item; pay and payabsolute read its sub-items by index,
    ''' so the column order must stay fixed.
    ''' </summary>
    Friend WithEvents ITalk_Listview1 As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Shows the day's processed sales inside Panel1; Label91 holds their total.
    ''' </summary>
    Friend WithEvents ITalk_Listview2 As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MetroCheckBox1 As MetroFramework.Controls.MetroCheckBox

    ''' <summary>
    ''' Used only by pay; todaysSales, Button1_Click and payabsolute declare locals with these names
    ''' that shadow them.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim cmd As MySqlCommand


    ''' <summary>
    ''' Checks run before any write: with receipt printing on and no printer name set, it returns at
    ''' once, skipping even the pinned-item refresh at the end.
    ''' </summary>
    Sub pay()
        If My.Settings.printreceipt = "Yes" Then
            If String.IsNullOrWhiteSpace(My.Settings.printername) Then
                MsgBox("A Receipt name has not been set, please go to settings to do this", vbExclamation, "")
                Exit Sub
            End If
        End If

        ' An empty bill, or a bill number that is blank or still the "Bill No" placeholder, shows
        ' a message and writes nothing.
        If ITalk_Listview1.Items.Count = 0 Then
            MsgBox("Current list is empty", vbExclamation, "")
        ElseIf String.IsNullOrWhiteSpace(Label7.Text) Or Label7.Text = "Bill No" Then
            MsgBox("Bill No. cannot be empty", vbExclamation, "Missing Bill No.")
        Else
            ' Taken once, so the journal reference below names the moment the sale started rather
            ' than the time of each post.
            Dim dt As Date = Now
            Dim datex As String = dt.ToString("yyyy-MM-dd")
            Dim datejournal As String = dt.ToString("yyyy-MM-dd")

            Try
                Dim query2 As String = ""
                ' Running cost of the bill: for two items costing 3.50 × 2 and 1.25 × 4 it ends at
                ' 7.00 + 5.00 = 12.00.
                Dim costTotal As Decimal = 0
                'INSERT INTO SALES
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                Dim reader As MySqlDataReader
                Dim query As String = ""
                ' One connection is opened for the whole loop and shared by every item's command.
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                For Each itm As ListViewItem In ITalk_Listview1.Items
                    ' Items marked as wholesale go to wholesale_sales and wholesale_inventory; all
                    ' others go to sales and inventory.
                    If itm.SubItems(7).Text = "From Wholesale" Then
                        Dim q As New StringBuilder

                        ' The column list and the VALUES list must stay in the same order; status
                        ' is fixed to 'Processed', which the day's-sales query filters on.
                        q.AppendLine(" INSERT INTO wholesale_sales ")
                        q.AppendLine(" ( ")
                        q.AppendLine("billno")
                        q.AppendLine(" ,customername")
                        q.AppendLine(" ,employeename")
                        q.AppendLine(" ,datetimeprocessed")
                        q.AppendLine(" ,productname")
                        q.AppendLine(" ,qty")
                        q.AppendLine(" ,uom")
                        q.AppendLine(" ,price")
                        q.AppendLine(" ,discount")
                        q.AppendLine(" ,totalamount")
                        q.AppendLine(" ,amountpaid")
                        q.AppendLine(" ,status")
                        q.AppendLine(" ,costprice")
                        q.AppendLine(" ) ")
                        q.AppendLine(" VALUES ")
                        q.AppendLine(" ( ")
                        q.AppendLine("  @billno ")
                        q.AppendLine(" ,@customername ")
                        q.AppendLine(" ,@employeename ")
                        q.AppendLine(" ,@datetimeprocessed ")
                        q.AppendLine(" ,@productname ")
                        q.AppendLine(" ,@qty ")
                        q.AppendLine(" ,@uom ")
                        q.AppendLine(" ,@price ")
                        q.AppendLine(" ,@discount ")
                        q.AppendLine(" ,@totalamount ")
                        q.AppendLine(" ,@amountpaid ")
                        q.AppendLine(" ,'Processed' ")
                        q.AppendLine(" ,@costprice ")
                        q.AppendLine(" ) ")
                        ' The quantity text goes through Convert.ToInt32, so a text such as "2.5"
                        ' throws here before this item's command runs, while earlier items in the
                        ' loop are already written.
                        query2 = "update wholesale_inventory set qty=qty - " & Convert.ToInt32(itm.SubItems(2).Text) & " where productname = @productname;delete from sales_autosaved where billno=@billno and productname=@productname"
                        ' Three statements run in one call: insert the sale row, lower stock by
                        ' the quantity, and delete the autosaved row for this bill and product;
                        ' @productname and @billno serve all three.
                        cmd = New MySqlCommand(q.ToString & ";" & query2, mysqlconn)
                        cmd.Parameters.AddWithValue("@productname", itm.SubItems(1).Text)
                        cmd.Parameters.AddWithValue("@billno", Label7.Text)
                        cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                        cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                        ' The date is stored as the picker's display text, and todaysSales matches
                        ' on that same text.
                        cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                        cmd.Parameters.AddWithValue("@qty", itm.SubItems(2).Text)
                        cmd.Parameters.AddWithValue("@uom", itm.SubItems(3).Text)
                        cmd.Parameters.AddWithValue("@price", itm.SubItems(4).Text)
                        ' Discount, bill total and amount paid are bill-level values, repeated on
                        ' every item row of the bill.
                        cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                        cmd.Parameters.AddWithValue("@totalamount", Label2.Text)
                        cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                        cmd.Parameters.AddWithValue("@costprice", itm.SubItems(6).Text)
                        cmd.ExecuteNonQuery()
                    Else
                        ' Same three statements as the wholesale branch, aimed at sales and
                        ' inventory.
                        Dim q As New StringBuilder

                        q.AppendLine(" INSERT INTO sales ")
                        q.AppendLine(" ( ")
                        q.AppendLine("billno")
                        q.AppendLine(" ,customername")
                        q.AppendLine(" ,employeename")
                        q.AppendLine(" ,datetimeprocessed")
                        q.AppendLine(" ,productname")
                        q.AppendLine(" ,qty")
                        q.AppendLine(" ,uom")
                        q.AppendLine(" ,price")
                        q.AppendLine(" ,discount")
                        q.AppendLine(" ,totalamount")
                        q.AppendLine(" ,amountpaid")
                        q.AppendLine(" ,status")
                        q.AppendLine(" ,costprice")
                        q.AppendLine(" ) ")
                        q.AppendLine(" VALUES ")
                        q.AppendLine(" ( ")
                        q.AppendLine("  @billno ")
                        q.AppendLine(" ,@customername ")
                        q.AppendLine(" ,@employeename ")
                        q.AppendLine(" ,@datetimeprocessed ")
                        q.AppendLine(" ,@productname ")
                        q.AppendLine(" ,@qty ")
                        q.AppendLine(" ,@uom ")
                        q.AppendLine(" ,@price ")
                        q.AppendLine(" ,@discount ")
                        q.AppendLine(" ,@totalamount ")
                        q.AppendLine(" ,@amountpaid ")
                        q.AppendLine(" ,'Processed' ")
                        q.AppendLine(" ,@costprice ")
                        q.AppendLine(" ) ")
                        query2 = "update inventory set qty=qty - " & Convert.ToInt32(itm.SubItems(2).Text) & " where productname = @productname;delete from sales_autosaved where billno=@billno and productname=@productname"
                        cmd = New MySqlCommand(q.ToString & ";" & query2, mysqlconn)
                        cmd.Parameters.AddWithValue("@productname", itm.SubItems(1).Text)
                        cmd.Parameters.AddWithValue("@billno", Label7.Text)
                        cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                        cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                        cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                        cmd.Parameters.AddWithValue("@qty", itm.SubItems(2).Text)
                        cmd.Parameters.AddWithValue("@uom", itm.SubItems(3).Text)
                        cmd.Parameters.AddWithValue("@price", itm.SubItems(4).Text)
                        cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                        cmd.Parameters.AddWithValue("@totalamount", Label2.Text)
                        cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                        cmd.Parameters.AddWithValue("@costprice", itm.SubItems(6).Text)
                        cmd.ExecuteNonQuery()


                    End If
                    ' Runs for both branches. Decimal conversion accepts a fractional quantity,
                    ' unlike the Int32 conversion used for the stock update.
                    costTotal += Convert.ToDecimal(itm.SubItems(6).Text) * Convert.ToDecimal(itm.SubItems(2).Text)
                Next


                ' Closed once every item is written, before the log and journal posts.
                If mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If
                ' Records the sale under this form's title and the employee shown in Label9.
                inserttologs2(Text, Label9.Text, DateTime.Now.ToString("dd/MM/yyyy hh:mm tt"), "Sold items on Bill No. " & Label7.Text & " to " & ComboBox1.Text)

                ' Cash and sales carry the bill total from Label2; cost of goods and inventory carry
                ' the items' cost total. All four share one reference, "CS" plus the sale time
                ' formatted as ddMMyyHHmmss.
                Dim journalref As String = "CS" & dt.ToString("ddMMyyHHmmss")
                ' Cash and cost of goods take their amount in the second amount argument, while
                ' sales and inventory take it in the first, so each pair sits on opposite sides: a
                ' 50.00 bill with 12.00 cost puts 50.00 against cash and sales, and 12.00 against
                ' cost of goods and inventory.
                post_to_journal(DateTime.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000001-CASH ACCOUNT", 0, Label2.Text, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", Me.Text)
                post_to_journal(DateTime.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000003-SALES ACCOUNT", Label2.Text, 0, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", Me.Text)
                post_to_journal(DateTime.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000004-COST OF GOODS", 0, costTotal, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", Me.Text)
                post_to_journal(DateTime.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000002-INVENTORY ACCOUNT", costTotal, 0, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", Me.Text)

                ' With printing off the form is reset here; with it on, a whatprint value other
                ' than "mini" or "A4" neither prints nor resets.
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
                ' On any failure the shared connection is closed and the message shown; rows
                ' written for earlier items stay, since the loop runs without a transaction.
                If mysqlconn IsNot Nothing AndAlso mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If
                MsgBox(ex.Message, vbExclamation, "")
            End Try
        End If
        ' Runs after success, after a validation message and after an error alike, refreshing the
        ' pinned items.
        showpinneditems()
        loadpinitems()
    End Sub
    ''' <summary>
    ''' Stock gate for pay: each bill item is checked on its own connection, and any item that fails
    ''' adds its product name to the list.
    ''' </summary>
    Sub payabsolute()
        Dim list As New List(Of String)
        For Each itm As ListViewItem In ITalk_Listview1.Items
            ' Local connection per item, shadowing the form field so pay's connection is left
            ' untouched.
            Dim mysqlconn As MySqlConnection = Nothing
            Try
                Dim command As MySqlCommand
                Dim reader As MySqlDataReader
                Dim sql2 As String = ""
                Dim sql As String = ""
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                ' The table is chosen by the same column-7 marker pay uses, so the check and the
                ' later decrement hit the same table.
                If itm.SubItems(7).Text = "From Wholesale" Then
                    sql2 = "select qty from wholesale_inventory where productname=@productname"
                Else
                    sql2 = "select qty from inventory where productname=@productname"
                End If

                command = New MySqlCommand
                command.CommandText = sql2
                command.Parameters.AddWithValue("@productname", itm.SubItems(1).Text)
                command.Connection = mysqlconn

                reader = command.ExecuteReader

                ' Only the first matching row is compared.
                If reader.Read Then
                    ' A stock below the quantity sold blocks the sale. A product with no inventory
                    ' row passes. Each item is checked against the inventory table of its source.
                    If reader("qty") < Convert.ToDecimal(itm.SubItems(2).Text) Then
                        list.Add(itm.SubItems(1).Text)
                    End If
                End If

                mysqlconn.Close()
                reader.Close()
                command.Dispose()
            Catch ex As Exception
                ' Any error for an item, such as a quantity text that will not convert, counts
                ' that item as out of stock.
                list.Add(itm.SubItems(1).Text)
                If mysqlconn IsNot Nothing Then
                    mysqlconn.Close()
                End If
            End Try
        Next

        ' Any item short of stock, or whose stock could not be read, blocks the whole bill. The names are listed one per line.
        If list.Count > 0 Then
            ' For two short items named A and B, the message lists "A" and "B" on separate lines.
            Dim anymissing = String.Join(Environment.NewLine, list.ToArray())
            MsgBox("The following items are out of stock - " & anymissing)
            Exit Sub
        Else
            ' Sale proceeds only when no item was flagged.
            pay()
        End If
    End Sub
    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles ITalk_Button_22.Click
        If Convert.ToDouble(Label2.Text) < 0 Then
            Exit Sub
        End If
        payabsolute()

    End Sub
    ''' <summary>
    ''' Clears the bill list and entry boxes, puts the total back to "0.00" and gets a new bill
    ''' number for the next sale.
    ''' </summary>
    Sub resetme()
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
    ''' Lists the processed sales for the employee in Label9 on the picker's date text, then opens
    ''' the panel with their total.
    ''' </summary>
    Sub todaysSales()
        Dim query As String = ""
        Dim mysqlconn As MySqlConnection
        Dim cmd As MySqlCommand
        Dim reader As MySqlDataReader
        Dim t As Decimal = 0
        Dim i As Integer
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        ' Opened outside any Try, so a connection or query failure goes up to the caller.
        mysqlconn.Open()
        i = 1
        ITalk_Listview2.Items.Clear()

        query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,totalamount,customername from sales where employeename = @employeename and status='Processed' and datetimeprocessed=@datetimeprocessed order by employeename Desc"
        cmd = New MySqlCommand(query, mysqlconn)
        cmd.Parameters.AddWithValue("@employeename", Label9.Text)
        cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
        reader = cmd.ExecuteReader()
        ' The inner loop reads the reader to its end on the first pass, so later passes of this
        ' outer loop add no rows.
        For i = 1 To reader.FieldCount
            With ITalk_Listview2
                .BeginUpdate()
                Do While reader.Read
                    ' Sub-item layout: 0 bill number, 1 product, 2 qty, 3 unit, 4 expiring date, 5
                    ' price, 6 line amount, then employee, date and customer.
                    Dim lvi As ListViewItem = .Items.Add(reader("billno"))
                    lvi.SubItems.Add(reader("productname"))
                    lvi.SubItems.Add(reader("qty"))
                    lvi.SubItems.Add(reader("uom"))
                    lvi.SubItems.Add(reader("expiringdate"))
                    lvi.SubItems.Add(reader("price"))
                    ' Line amount is price × qty from the database row, e.g. 4.50 × 3 gives 13.50.
                    lvi.SubItems.Add(reader("price") * reader("qty"))
                    lvi.SubItems.Add(reader("employeename"))
                    lvi.SubItems.Add(reader("datetimeprocessed"))
                    lvi.SubItems.Add(reader("customername"))
                Loop
                .EndUpdate()
            End With
        Next
        mysqlconn.Close()
        cmd.Dispose()
        reader.Dispose()

        ' Total is rebuilt from the list text, qty (column 2) × price (column 5), summed over
        ' every row.
        For i = 0 To ITalk_Listview2.Items.Count - 1
            t += ITalk_Listview2.Items(i).SubItems(2).Text * ITalk_Listview2.Items(i).SubItems(5).Text
        Next

        For i = 0 To ITalk_Listview2.Items.Count - 1
            ' Every third row is shaded, starting with the first: rows 0, 3, 6 and so on.
            If i Mod 3 = 0 Then
                ITalk_Listview2.Items(i).BackColor = Color.AliceBlue
            End If
        Next

        Label91.Text = Format(t, "0.00")
        ' The panel is opened and the button set to show it as open.
        Panel1.Show()
        Button1.Text = ">"

    End Sub

    ''' <summary>
    ''' Sets the startup state: the sales panel is hidden, the customer box is locked, and the
    ''' receipt and barcode checkboxes follow the saved settings.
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
        ' Lets the form's KeyUp handler see F1 and F2 even while a child control has focus.
        Me.KeyPreview = True
        ' The pinned-button position is reset before loadpinitems runs.
        buttonlocationX = 10
        buttonlocationY = 10
        loadpinitems()

        If My.Settings.barcodemode = "Yes" Then
            CheckBox1.Checked = True
            PictureBox18.Show()
        Else
            PictureBox18.Hide()
            CheckBox1.Checked = False
        End If

    End Sub
    Dim buttonlocationX As Integer
    Dim buttonlocationY As Integer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button text tracks the panel: "<" means closed and ">" open. Opening re-runs the same
        ' query and fill as todaysSales, and any other text does nothing.
        If Button1.Text = "<" Then


            Panel1.Show()
            Button1.Text = ">"
            Dim query As String = ""
            Dim t As Decimal = 0
            Dim mysqlconn As MySqlConnection
            Dim cmd As MySqlCommand
            Dim reader As MySqlDataReader
            Dim i As Integer
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            mysqlconn.Open()
            i = 1
            ITalk_Listview2.Items.Clear()

            query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,totalamount,customername from sales where employeename = @employeename and status='Processed' and datetimeprocessed=@datetimeprocessed order by employeename Desc"
            cmd = New MySqlCommand(query, mysqlconn)
            cmd.Parameters.AddWithValue("@employeename", Label9.Text)
            cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
            reader = cmd.ExecuteReader()
            For i = 1 To reader.FieldCount
                With ITalk_Listview2
                    .BeginUpdate()
                    Do While reader.Read
                        Dim lvi As ListViewItem = .Items.Add(reader("billno"))
                        lvi.SubItems.Add(reader("productname"))
                        lvi.SubItems.Add(reader("qty"))
                        lvi.SubItems.Add(reader("uom"))
                        lvi.SubItems.Add(reader("expiringdate"))
                        lvi.SubItems.Add(reader("price"))
                        lvi.SubItems.Add(reader("price") * reader("qty"))
                        lvi.SubItems.Add(reader("employeename"))
                        lvi.SubItems.Add(reader("datetimeprocessed"))
                        lvi.SubItems.Add(reader("customername"))
                    Loop
                    .EndUpdate()
                End With
            Next
            mysqlconn.Close()
            cmd.Dispose()
            reader.Dispose()

            For i = 0 To ITalk_Listview2.Items.Count - 1
                t += ITalk_Listview2.Items(i).SubItems(2).Text * ITalk_Listview2.Items(i).SubItems(5).Text
            Next

            ' Same total as todaysSales, set here before the rows are shaded.
            Label91.Text = Format(t, "0.00")
            For i = 0 To ITalk_Listview2.Items.Count - 1
                If i Mod 3 = 0 Then
                    ITalk_Listview2.Items(i).BackColor = Color.AliceBlue
                End If
            Next
        ElseIf Button1.Text = ">" Then
            Panel1.Hide()
            Button1.Text = "<"
        End If
    End Sub

    ''' <summary>
    ''' F1 flips barcode mode on screen, toggling CheckBox1 and PictureBox18 together; the saved
    ''' setting is not changed here.
    ''' </summary>
    Private Sub counter_sales_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            ' F2 runs the same negative-total check as the pay button.
            Case Keys.F2
                ITalk_Button_22_Click(Me, EventArgs.Empty)
            Case Keys.F1
                If CheckBox1.Checked = True Then
                    CheckBox1.Checked = False
                    PictureBox18.Hide()
                Else
                    CheckBox1.Checked = True
                    PictureBox18.Show()
                End If

        End Select
    End Sub

End Class
