' Completes a sale on the pharmacy form and prints its roll receipt. pay checks the receipt
' settings, the item list and the bill number, then for each listed item writes a sale row,
' deducts stock and removes its autosaved copy, all inside one MySQL transaction. After the commit
' it logs the sale, posts four balancing journal lines, and then either prints or resets the form.
' The PrintPage handler reads the same list view, bill number, customer and total controls, so
' they must still hold the sale when printing runs. The receipt has a header, one row per item,
' totals, shop contacts and a barcode built from the date and bill number.
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Data
Imports System.Drawing.Printing
Imports MyBarcode
Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Form-level connection and command; pay replaces both on every call, and the Finally block
    ''' closes the connection.
    ''' </summary>
    Private mysqlconn As MySqlConnection
    Private cmd As MySqlCommand

    ''' <summary>
    ''' Validation order matters: the printer-name check exits the whole Sub, so it also skips the
    ''' pinned-item refresh at the end, while the empty-list and bill-number failures still reach
    ''' that refresh.
    ''' </summary>
    Sub pay()
        ' Any value other than "Yes" skips both the printer-name check and, later, the printing.
        Dim xy As Boolean = My.Settings.printreceipt = "Yes"
        If xy = True Then
            Dim xy3 As Boolean = String.IsNullOrWhiteSpace(My.Settings.printername)
            If xy3 = True Then
                MsgBox("A Receipt name has not been set, please go to settings to do this", MsgBoxStyle.Exclamation, "")
                Exit Sub
            End If

        End If

        Dim xy2 As Boolean = ITalk_Listview6.Items.Count = 0
        If xy2 = True Then
            MsgBox("Current list is empty", MsgBoxStyle.Exclamation, "")
        Else

            ' The label's placeholder text "Bill No" counts as missing, just like blank or
            ' whitespace text.
            Dim xy1 As Boolean = String.IsNullOrWhiteSpace(Label7.Text) Or Label7.Text = "Bill No"

            If xy1 = True Then
                MsgBox("Bill No. cannot be empty", MsgBoxStyle.Exclamation, "Missing Bill No.")
            Else

                ' Declared outside the Try so the Catch can roll back; it is set to Nothing right
                ' after the commit so that later failures in logging, journal posting or printing
                ' do not try to roll back committed work.
                Dim tx As MySqlTransaction = Nothing
                Try
                    Dim description As String = ""
                    ' Running cost of the sale (cost price times qty per item), used only for the
                    ' cost-of-goods and inventory journal lines.
                    Dim costTotal As Decimal = 0

                    ' A new connection is made on each call, so the Closed check below always
                    ' opens it.
                    mysqlconn = New MySqlConnection
                    mysqlconn.ConnectionString = connection
                    Dim j As String
                    j = ""


                    If mysqlconn.State = ConnectionState.Closed Then
                        mysqlconn.Open()
                    End If
                    tx = mysqlconn.BeginTransaction()


                    ' Each item is its own command inside one transaction. An exception
                    ' partway through rolls back the earlier items' sales, stock deductions and
                    ' autosave deletions.
                    For Each item As ListViewItem In ITalk_Listview6.Items

                        ' Sub-item 7 chooses the tables: "From Wholesale" goes to wholesale_sales
                        ' and wholesale_inventory, and any other text goes to sales and inventory.
                        ' Columns used are 1 product, 2 qty, 3 unit, 4 price, 5 line total, 6 cost
                        ' price.
                        If item.SubItems(7).Text = "From Wholesale" Then
                            Dim insertdata2 As StringBuilder = New StringBuilder()

                            ' Status is a fixed 'Processed' literal, and discount, total amount
                            ' and amount paid are bill-level values repeated on every item row.
                            insertdata2.AppendLine(" INSERT INTO wholesale_sales ")
                            insertdata2.AppendLine(" ( ")
                            insertdata2.AppendLine("billno")
                            insertdata2.AppendLine(" ,customername")
                            insertdata2.AppendLine(" ,employeename")
                            insertdata2.AppendLine(" ,datetimeprocessed")
                            insertdata2.AppendLine(" ,productname")
                            insertdata2.AppendLine(" ,qty")
                            insertdata2.AppendLine(" ,uom")
                            insertdata2.AppendLine(" ,price")
                            insertdata2.AppendLine(" ,discount")
                            insertdata2.AppendLine(" ,totalamount")
                            insertdata2.AppendLine(" ,amountpaid")
                            insertdata2.AppendLine(" ,status")
                            insertdata2.AppendLine(" ,costprice")
                            insertdata2.AppendLine(" ) ")
                            insertdata2.AppendLine(" VALUES ")
                            insertdata2.AppendLine(" ( ")
                            insertdata2.AppendLine("  @billno ")
                            insertdata2.AppendLine(" ,@customername ")
                            insertdata2.AppendLine(" ,@employeename ")
                            insertdata2.AppendLine(" ,@datetimeprocessed ")
                            insertdata2.AppendLine(" ,@productname ")
                            insertdata2.AppendLine(" ,@qty ")
                            insertdata2.AppendLine(" ,@uom ")
                            insertdata2.AppendLine(" ,@price ")
                            insertdata2.AppendLine(" ,@discount ")
                            insertdata2.AppendLine(" ,@totalamount ")
                            insertdata2.AppendLine(" ,@amountpaid ")
                            insertdata2.AppendLine(" ,'Processed' ")
                            insertdata2.AppendLine(" ,@costprice ")
                            insertdata2.AppendLine(" ) ")


                            ' The quantity is converted to Int32 before it is spliced in, so a
                            ' non-integer qty throws here, before this item's command runs, and
                            ' the earlier items are rolled back. With qty "3" the statement reads
                            ' "qty=qty - 3". The decrement applies to every row with that product
                            ' name.
                            Dim insertdata3 As String = "update wholesale_inventory set qty=qty - " & Convert.ToInt32(item.SubItems(2).Text) & " where productname = @productname" & ";" & "delete from sales_autosaved where billno=@billno and productname=@productname"

                            ' Insert, stock update and autosave delete run as one batch, sharing
                            ' the parameters below.
                            cmd = New MySqlCommand(insertdata2.ToString() & ";" & insertdata3, mysqlconn)
                            cmd.Transaction = tx

                            ' @productname and @billno feed all three statements: the insert, the
                            ' stock update's WHERE clause and the autosave delete.
                            cmd.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                            cmd.Parameters.AddWithValue("@billno", Label7.Text)
                            cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                            cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                            ' The picker's displayed text is stored, so the saved format follows
                            ' the picker's format setting.
                            cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                            ' Stored as the raw text, whereas the stock update above uses the
                            ' Int32-converted value.
                            cmd.Parameters.AddWithValue("@qty", item.SubItems(2).Text)
                            cmd.Parameters.AddWithValue("@uom", item.SubItems(3).Text)
                            cmd.Parameters.AddWithValue("@price", item.SubItems(4).Text)
                            cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                            cmd.Parameters.AddWithValue("@totalamount", Label10.Text)
                            cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                            cmd.Parameters.AddWithValue("@costprice", item.SubItems(6).Text)

                            cmd.ExecuteNonQuery()

                        Else

                            Dim insertdata As StringBuilder = New StringBuilder()
                            insertdata.AppendLine(" INSERT INTO sales ")
                            insertdata.AppendLine(" ( ")
                            insertdata.AppendLine("billno")
                            insertdata.AppendLine(" ,customername")
                            insertdata.AppendLine(" ,employeename")
                            insertdata.AppendLine(" ,datetimeprocessed")
                            insertdata.AppendLine(" ,productname")
                            insertdata.AppendLine(" ,qty")
                            insertdata.AppendLine(" ,uom")
                            insertdata.AppendLine(" ,price")
                            insertdata.AppendLine(" ,discount")
                            insertdata.AppendLine(" ,totalamount")
                            insertdata.AppendLine(" ,amountpaid")
                            insertdata.AppendLine(" ,status")
                            insertdata.AppendLine(" ,costprice")
                            insertdata.AppendLine(" ) ")
                            insertdata.AppendLine(" VALUES ")
                            insertdata.AppendLine(" ( ")
                            insertdata.AppendLine("  @billno ")
                            insertdata.AppendLine(" ,@customername ")
                            insertdata.AppendLine(" ,@employeename ")
                            insertdata.AppendLine(" ,@datetimeprocessed ")
                            insertdata.AppendLine(" ,@productname ")
                            insertdata.AppendLine(" ,@qty ")
                            insertdata.AppendLine(" ,@uom ")
                            insertdata.AppendLine(" ,@price ")
                            insertdata.AppendLine(" ,@discount ")
                            insertdata.AppendLine(" ,@totalamount ")
                            insertdata.AppendLine(" ,@amountpaid ")
                            insertdata.AppendLine(" ,'Processed' ")
                            insertdata.AppendLine(" ,@costprice ")
                            insertdata.AppendLine(" ) ")

                            ' Same three-statement batch as the wholesale branch, against the
                            ' retail inventory table.
                            Dim insertdata10000 As String = "update inventory set qty=qty - " & Convert.ToInt32(item.SubItems(2).Text) & " where productname = @productname" & ";" & "delete from sales_autosaved where billno=@billno and productname=@productname"

                            cmd = New MySqlCommand(insertdata.ToString() & ";" & insertdata10000, mysqlconn)
                            cmd.Transaction = tx

                            cmd.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                            cmd.Parameters.AddWithValue("@billno", Label7.Text)
                            cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                            cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                            cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                            cmd.Parameters.AddWithValue("@qty", item.SubItems(2).Text)
                            cmd.Parameters.AddWithValue("@uom", item.SubItems(3).Text)
                            cmd.Parameters.AddWithValue("@price", item.SubItems(4).Text)
                            cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                            cmd.Parameters.AddWithValue("@totalamount", Label10.Text)
                            cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                            cmd.Parameters.AddWithValue("@costprice", item.SubItems(6).Text)

                            cmd.ExecuteNonQuery()

                        End If
                        ' Added after the item's batch has run; a non-numeric cost or qty throws
                        ' here, and the transaction undoes that item too. Example: cost 2.50 and
                        ' qty 4 add 10.00.
                        costTotal += Convert.ToDecimal(item.SubItems(6).Text) * Convert.ToDecimal(item.SubItems(2).Text)

                    Next
                    tx.Commit()
                    tx = Nothing

                    ' Closed before the log and journal calls, which do not use this connection.
                    If mysqlconn.State = ConnectionState.Open Then
                        mysqlconn.Close()
                    End If

                    ' The log uses a 12-hour day-first timestamp, while the journal lines below
                    ' use month-first dates.
                    inserttologs2(currentlyloggedIn, currentlyloggedInusername, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), "Sold items on Bill No. " & Label7.Text & " to " & ComboBox1.Text)

                    ' In "ddMMyyHHmmss", "MM" is month and "HH" is 24-hour. At 3:07:45 PM on 9
                    ' March 2024 the reference is "CS090324150745". Date.Now is read once, so
                    ' the four references always match.
                    Dim journalref As String = "CS" & Date.Now.ToString("ddMMyyHHmmss")
                    ' Each pair carries the same amount in opposite amount columns: cash and sales
                    ' with the bill total, cost of goods and inventory with costTotal, so the four
                    ' lines balance.
                    post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000001-CASH ACCOUNT", 0, Label10.Text, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", currentlyloggedIn)
                    ' Cash and sales carry the bill total from Label10.Text; cost of goods and
                    ' inventory carry the items' cost (cost price times qty).
                    post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000003-SALES ACCOUNT", Label10.Text, 0, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", currentlyloggedIn)
                    post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000004-COST OF GOODS", 0, costTotal, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", currentlyloggedIn)
                    post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", journalref, "000002-INVENTORY ACCOUNT", costTotal, 0, "Payment received by " & ComboBox1.Text & " on Bill No." & Label7.Text & ".", currentlyloggedIn)

                    ' "mini" prints the roll receipt and "A4" prints the A4 layout. Any other
                    ' whatprint value prints nothing and also skips resetme, which runs only when
                    ' printing is turned off.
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
                    ' Item rows not yet committed are rolled back; steps after the commit stay written.
                    If tx IsNot Nothing Then
                        ' The rollback can itself throw on a broken connection; that error is
                        ' swallowed so that the original exception is the one shown.
                        Try
                            tx.Rollback()
                        Catch
                        End Try
                    End If
                    ' The full exception text, including the stack trace, is shown to the user.
                    MsgBox(ex.ToString)

                Finally
                    ' Runs on every path through the Try, including after the early close on
                    ' success.
                    If mysqlconn IsNot Nothing AndAlso mysqlconn.State = ConnectionState.Open Then
                        mysqlconn.Close()
                    End If
                End Try
            End If
        End If
        ' Runs after success, failure, an empty list or a missing bill number.
        showpinneditems()
        loadpinitems()
    End Sub


    ''' <summary>
    ''' Draws the whole receipt on one page, because HasMorePages is set to False. Y positions are
    ''' fixed offsets from the top, and the item rows push the totals and footer down by 15 units
    ''' each.
    ''' </summary>
    Private Sub pdroller_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdroller.PrintPage


        Dim g As Graphics = e.Graphics

        Dim x As Integer = 20

        Dim WithValues2 As New Font(fontreceipt, 9, FontStyle.Regular)

        Dim brush As Brush = Brushes.Black

        Dim y As Integer = 0
        Dim j As Integer = 0
        ' p and q are never assigned and keep their default 0, so p + 5 and q + 60 are plain page
        ' coordinates.
        Dim p As Integer
        Dim q As Integer
        Dim s As Integer
        ' With j at 0 and s at 1, the gap added after the item rows is one unit.
        s = 1
        Dim wi As Integer
        wi = 0
        Dim item As ListViewItem
        ' The dash pattern alternates 5 on, 2 off, 5 on, 4 off, in multiples of the pen width. p1
        ' draws dashed rules and p8 draws solid ones.
        Dim dash As Single() = New Single(3) {5.0F, 2.0F, 5.0F, 4.0F}

        Dim p1 As New Pen(Color.Black, 0.5F)
        p1.DashPattern = dash
        Dim p8 As New Pen(Color.Black, 0.5F)

        e.HasMorePages = False

        ' Sets the document's defaults to 314 by 500 hundredths of an inch, portrait and
        ' monochrome; setting the local to Nothing below only drops the reference.
        Dim pagesettings1 As PageSettings = pdroller.DefaultPageSettings

        With pagesettings1
            .Color = False
            .PaperSize = New PaperSize("Roll Paper", 314, 500)
            .Landscape = False
        End With

        pagesettings1 = Nothing

        Dim WithValues6 As New Font(fontreceipt, 9, FontStyle.Regular)
        Dim WithValues7 As New Font(fontreceipt, 9, FontStyle.Regular)
        Dim WithValues8 As New Font(fontreceipt, 7, FontStyle.Italic)
        Dim WithValues5 As New Font(fontreceipt, 8, FontStyle.Underline)
        Dim WithValues4 As New Font(fontreceipt, 10, FontStyle.Bold)

        ' Centring: x is half the page width minus half the text width. A 314-wide page and
        ' 120-wide text give x = 157 - 60 = 97.
        Dim PageWidth As Double = e.PageBounds.Width / 2
        Dim TextSize As SizeF = e.Graphics.MeasureString(My.Settings.companyname, WithValues4)
        Dim XPosition As Single = PageWidth - TextSize.Width / 2
        e.Graphics.DrawString(My.Settings.companyname, WithValues4, Brushes.Black, XPosition, q + 40)
        e.Graphics.DrawLine(p1, 5, q + 52, 255, q + 52)
        ' Customer and employee names are cut to 30 characters and drawn in upper case.
        If ComboBox1.Text.Length > 30 Then
            e.Graphics.DrawString("Customer :" & ComboBox1.Text.Substring(0, 30).ToUpper, WithValues6, Brushes.Black, p + 5, q + 60)
        Else
            e.Graphics.DrawString("Customer :" & ComboBox1.Text.ToUpper, WithValues6, Brushes.Black, p + 5, q + 60)
        End If
        e.Graphics.DrawString("Transaction #:" & Label7.Text, WithValues6, Brushes.Black, p + 5, q + 80)

        ' The date and the 12-hour time share one line, with the time drawn at x 143.
        e.Graphics.DrawString("Date : " & Today & vbTab.ToString & vbTab.ToString & vbTab.ToString, WithValues6, Brushes.Black, p + 5, q + 100)
        e.Graphics.DrawString("Time: " & Now.ToString("hh:mm:ss tt"), WithValues6, Brushes.Black, p + 143, q + 100)
        If currentlyloggedInusername.Length > 30 Then
            e.Graphics.DrawString("Employee : " & currentlyloggedInusername.Substring(0, 30).ToUpper, WithValues6, Brushes.Black, p + 5, q + 120)
        Else
            e.Graphics.DrawString("Employee : " & currentlyloggedInusername.ToUpper, WithValues6, Brushes.Black, p + 5, q + 120)
        End If
        ' A double solid rule, at 140 and 145, separates the header from the item table.
        e.Graphics.DrawLine(p8, 5, q + 140, 255, q + 140)
        e.Graphics.DrawLine(p8, 5, q + 145, 255, q + 145)
        x = 0

        j = 0
        wi = 5
        y = 150
        Try
            ' Column x positions are 5 qty, 50 item, 200 price and 250 line total; each item field
            ' below is cut to 14 characters.
            e.Graphics.DrawString("Qty", WithValues5, Brushes.Black, p + 5, y)
            e.Graphics.DrawString("Item", WithValues5, Brushes.Black, p + 50, y)
            e.Graphics.DrawString("Price", WithValues5, Brushes.Black, p + 200, y)
            e.Graphics.DrawString("Total", WithValues5, Brushes.Black, p + 250, y)
            ' Rows sit 15 units apart. With three items they fall at 170, 185 and 200, y ends at
            ' 215, and the +1 gap makes it 216.
            y = 170
            For Each item In ITalk_Listview6.Items
                If item.SubItems(2).Text.Length > 14 Then
                    g.DrawString(item.SubItems(2).Text.Substring(0, 14), WithValues6, brush, p + 5, y)
                Else
                    g.DrawString(item.SubItems(2).Text, WithValues6, brush, p + 5, y)
                End If
                If item.SubItems(1).Text.Length > 14 Then
                    g.DrawString(item.SubItems(1).Text.Substring(0, 14), WithValues6, brush, p + 50, y)
                Else
                    g.DrawString(item.SubItems(1).Text, WithValues6, brush, p + 50, y)
                End If

                If item.SubItems(4).Text.Length > 14 Then
                    g.DrawString(item.SubItems(4).Text.Substring(0, 14), WithValues6, brush, p + 200, y)
                Else
                    g.DrawString(item.SubItems(4).Text, WithValues6, brush, p + 200, y)
                End If
                If item.SubItems(5).Text.Length > 14 Then
                    g.DrawString(item.SubItems(5).Text.Substring(0, 14), WithValues6, brush, p + 250, y)
                Else
                    g.DrawString(item.SubItems(5).Text, WithValues6, brush, p + 250, y)
                End If
                y = y + 15
            Next
            y = y + (j + s)
        Catch ex As Exception

        End Try

        ' If an item row throws, the empty Catch leaves y where the rows stopped, and the totals
        ' still draw from there.
        e.Graphics.DrawLine(p1, 5, y, 255, y)
        g.DrawString("Sub Total : " & TextBox5.Text, WithValues6, brush, p + 110, y + 5)
        g.DrawString("Discount %: " & TextBox4.Text, WithValues6, brush, p + 110, y + 15)
        e.Graphics.DrawLine(p8, 5, y + 30, 255, y + 30)
        ' The bill total from Label10 sits between two solid rules, below the sub total and
        ' discount lines.
        g.DrawString("Overall Total: " & Label10.Text, WithValues7, brush, p + 60, y + 40)
        e.Graphics.DrawLine(p8, 5, y + 60, 255, y + 60)
        ' The thank-you, phone and address lines are centred at y, y + 20 and y + 40.
        y = y + 80
        Dim PageWidth1 As Double = e.PageBounds.Width / 2
        Dim TextSize1 As SizeF = e.Graphics.MeasureString("Thank You for Coming", WithValues6)
        Dim XPosition1 As Single = PageWidth1 - TextSize1.Width / 2
        e.Graphics.DrawString("Thank You for Coming", WithValues6, Brushes.Black, XPosition1, y)
        Dim PageWidth12 As Double = e.PageBounds.Width / 2
        Dim TextSize12 As SizeF = e.Graphics.MeasureString(My.Settings.shoptelno, WithValues6)
        Dim XPosition12 As Single = PageWidth12 - TextSize12.Width / 2
        e.Graphics.DrawString(My.Settings.shoptelno, WithValues6, Brushes.Black, XPosition12, y + 20)
        Dim PageWidth123 As Double = e.PageBounds.Width / 2
        Dim TextSize123 As SizeF = e.Graphics.MeasureString(My.Settings.companyaddress, WithValues6)
        Dim XPosition123 As Single = PageWidth123 - TextSize123.Width / 2
        e.Graphics.DrawString(My.Settings.companyaddress, WithValues6, Brushes.Black, XPosition123, y + 40)

        Try
            Me.EaN13Barcode1.ShowCheckSum = True
            Me.EaN13Barcode1.ShowBarcodeText = True

            ' The value is "ddMMyy" plus the bill number plus "yy". On 9 March 2024 with bill "57"
            ' it is "0903245724".
            Dim price As String = Date.Now.ToString("ddMMyy") & Label7.Text & Date.Now.ToString("yy")
            EaN13Barcode1.Value = price

            ' The barcode starts 60 units below the thank-you line, at the left margin, and spans
            ' the margin width.
            Dim printRect As New Rectangle(e.MarginBounds.X, y + 60, e.MarginBounds.Width, e.MarginBounds.Height)

            EaN13Barcode1.PrintToGraphics(e.Graphics, printRect)

        Catch ex As Exception
            ' A barcode failure shows a message, but the credit line and disposal below still run.
            MsgBox(ex.ToString)
        End Try
        Dim PageWidth1234 As Double = e.PageBounds.Width / 2
        Dim TextSize1234 As SizeF = e.Graphics.MeasureString("Receipt Powered By GarreZo Softwares", WithValues8)
        Dim XPosition1234 As Single = PageWidth1234 - TextSize1234.Width / 2
        ' The credit line sits 150 units below the thank-you line, leaving room for the barcode
        ' and its text.
        e.Graphics.DrawString("Receipt Powered By GarreZo Softwares", WithValues8, Brushes.Black, XPosition1234, y + 150)
        ' Frees the fonts and pens created in this handler.
        WithValues2.Dispose()
        WithValues4.Dispose()
        WithValues5.Dispose()
        WithValues6.Dispose()
        WithValues7.Dispose()
        WithValues8.Dispose()
        p1.Dispose()
        p8.Dispose()
        pdroller.Dispose()

    End Sub
End Class
