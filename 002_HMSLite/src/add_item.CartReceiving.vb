' Lets the user build a cart of stock-receiving lines and then write every line to inventory, the
' journal and the stock trail. A BackgroundWorker (automa) reads item codes, names, suppliers and
' categories and hands them to the controls through Invoke, in the order clearcombo, addcomvalues
' per row, then autocompletemethod. A line goes from ITalk_Button_11_Click to addtokartcheck,
' which rejects code/name clashes and handles a changed selling price, then to addtokart, which
' appends the row, and calculateprofit retotals the cart. The field sellingpricex carries the
' accepted price from addtokartcheck into addtokart. After a successful receipt the cart is
' cleared and automa runs again so new codes and suppliers appear in the suggestions.
Imports MetroFramework
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraSplashScreen
Imports System.Globalization
Imports System.Drawing.Imaging
Imports System.Text

Partial Public Class add_item
    Inherits MetroFramework.Forms.MetroForm

    ''' <summary>
    ''' Runs on the worker thread, so every control change goes through Invoke with the
    ''' FunctionCallauto delegate, which takes five arguments; unused slots are filled with "". The
    ''' three result sets of the one query land in my_dataset as Tables(0), Tables(1) and Tables(2),
    ''' in statement order.
    ''' </summary>
    Private Sub automa_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles automa.DoWork
        Dim mysqlcomm As MySqlCommand
        Dim mydata As MySqlDataAdapter
        Dim my_dataset As New DataSet
        Dim auto_dt As New DataTable
        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        Try
            mysqlconn.Open()
            ' Table 0 holds item rows, table 1 distinct suppliers, table 2 distinct categories;
            ' the loops below index the tables by this order, so reordering the statements changes
            ' which list feeds which control.
            mysqlcomm = New MySqlCommand("SELECT itemcode,productname,genericname from inventory;select distinct supplier from stockreceived;select distinct productcategory from inventory", mysqlconn)
            mydata = New MySqlDataAdapter(mysqlcomm)
            mydata.Fill(my_dataset, "Autofill")

            Dim autometer As New AutoCompleteStringCollection
            Dim autometer2 As New AutoCompleteStringCollection
            Dim autometer3 As New AutoCompleteStringCollection
            Dim autometer4 As New AutoCompleteStringCollection
            Dim autocompleteint As New AutoCompleteStringCollection
            Dim autocompleteint2 As New AutoCompleteStringCollection
            Dim autocompleteint3 As New AutoCompleteStringCollection
            ' Clears the old suggestions and items first, so a reload after a receipt or delete
            ' does not add every entry a second time.
            Invoke(New FunctionCallauto(AddressOf clearcombo), autocompleteint3, autometer, autocompleteint2, autometer3, "")
            For i As Integer = 0 To my_dataset.Tables(0).Rows.Count - 1 Step 1
                autocompleteint3.Add(my_dataset.Tables(0).Rows(i).Item("itemcode").ToString())
                autometer.Add(my_dataset.Tables(0).Rows(i).Item("productname").ToString())
                autocompleteint2.Add(my_dataset.Tables(0).Rows(i).Item("genericname").ToString())
                ' One Invoke per inventory row: the drop-down items of ComboBox1 to ComboBox3 are
                ' filled on the UI thread, row by row.
                Invoke(New FunctionCallauto(AddressOf addcomvalues), my_dataset.Tables(0).Rows(i).Item("itemcode").ToString(), my_dataset.Tables(0).Rows(i).Item("productname").ToString(), my_dataset.Tables(0).Rows(i).Item("genericname").ToString(), "", "")
            Next
            For i As Integer = 0 To my_dataset.Tables(1).Rows.Count - 1 Step 1
                autometer3.Add(my_dataset.Tables(1).Rows(i).Item("supplier").ToString())
            Next
            For i As Integer = 0 To my_dataset.Tables(2).Rows.Count - 1 Step 1
                autometer4.Add(my_dataset.Tables(2).Rows(i).Item("productcategory").ToString())
            Next
            ' The new collections are attached only after all three tables are read, and this call
            ' also resets the entry fields.
            Invoke(New FunctionCallauto(AddressOf autocompletemethod), autocompleteint3, autometer, autocompleteint2, autometer3, autometer4)
            mysqlconn.Close()
        Catch myerror As MySqlException
            ' Only MySqlException is caught here; any other exception ends DoWork and is reported
            ' by the BackgroundWorker as its completion error.
            MsgBox(myerror.ToString)
        Finally
            ' Runs on the error path too, so the connection is closed whether or not the Fill
            ' succeeded.
            mysqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only the first three arguments are read: c goes to ComboBox1, col to ComboBox2 and co to
    ''' ComboBox3.
    ''' </summary>
    Sub addcomvalues(ByVal c As String, ByVal col As String, ByVal co As String, ByVal coe As String, ByVal asd As String)
        ComboBox1.Items.Add(c)
        ComboBox2.Items.Add(col)
        ComboBox3.Items.Add(co)
    End Sub
    ''' <summary>
    ''' Argument order matters: c item codes to ComboBox1, col product names to ComboBox2, co
    ''' generic names to ComboBox3, coll suppliers to MetroTextBox1, co2 categories to ComboBox4.
    ''' Because it also blanks the fields and zeroes the spinners, each reload leaves the form empty
    ''' and focused on the item code.
    ''' </summary>
    Sub autocompletemethod(ByVal c As AutoCompleteStringCollection,
                           ByVal col As AutoCompleteStringCollection,
                           ByVal co As AutoCompleteStringCollection,
                           ByVal coll As AutoCompleteStringCollection,
                           ByVal co2 As AutoCompleteStringCollection)
        ComboBox1.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox1.AutoCompleteCustomSource = c
        ComboBox1.AutoCompleteMode = AutoCompleteMode.Suggest

        ComboBox2.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox2.AutoCompleteCustomSource = col
        ComboBox2.AutoCompleteMode = AutoCompleteMode.Suggest

        ComboBox3.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox3.AutoCompleteCustomSource = co
        ComboBox3.AutoCompleteMode = AutoCompleteMode.Suggest

        MetroTextBox1.AutoCompleteSource = AutoCompleteSource.CustomSource
        MetroTextBox1.AutoCompleteCustomSource = coll
        MetroTextBox1.AutoCompleteMode = AutoCompleteMode.Suggest

        ComboBox4.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox4.AutoCompleteCustomSource = co2
        ComboBox4.AutoCompleteMode = AutoCompleteMode.Suggest

        ComboBox1.Text = ""
        ComboBox2.Text = ""
        ComboBox3.Text = ""
        ComboBox4.Text = ""
        ' Categories are added as items here rather than per row in automa_DoWork, since they come
        ' from their own result set.
        For Each FoundFile As String In co2
            ComboBox4.Items.Add(FoundFile)
        Next
        ComboBox5.Text = ""
        MetroTextBox6.Text = ""
        ' Setting Value to 0 requires each spinner's Minimum to be 0 or lower, otherwise the
        ' assignment throws.
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        ComboBox1.Focus()
    End Sub
    ''' <summary>
    ''' The parameters are not read. Clearing AutoCompleteCustomSource empties the collections
    ''' attached by the previous autocompletemethod call.
    ''' </summary>
    Sub clearcombo(ByVal c As AutoCompleteStringCollection,
                           ByVal col As AutoCompleteStringCollection,
                           ByVal co As AutoCompleteStringCollection,
                           ByVal coll As AutoCompleteStringCollection, ByVal df As String)
        ComboBox1.AutoCompleteCustomSource.Clear()
        ComboBox2.AutoCompleteCustomSource.Clear()
        ComboBox3.AutoCompleteCustomSource.Clear()
        ComboBox4.AutoCompleteCustomSource.Clear()
        MetroTextBox1.AutoCompleteCustomSource.Clear()

        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ComboBox4.Items.Clear()
    End Sub
    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        ' Item code, product name and generic name must hold non-blank text before any database
        ' check runs.
        If String.IsNullOrWhiteSpace(ComboBox1.Text) Or
           String.IsNullOrWhiteSpace(ComboBox2.Text) Or
           String.IsNullOrWhiteSpace(ComboBox3.Text) Or
           String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            MsgBox("Please make sure all required fields are not empty", MsgBoxStyle.Exclamation, "")
        Else
            addtokartcheck()


        End If
    End Sub
    Public Sub addtokartcheck()
        Dim mysqlconsellingprice As New MySqlConnection
        Try
            ' The wait form is closed in Finally on every path; passing False to CloseForm keeps
            ' the repeated close calls from failing when it is already closed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            SplashScreenManager.Default.SetWaitFormDescription("Adding to Cart")
            Dim selectcmd As MySqlCommand
            Dim data_rdr_select_fetch As MySqlDataReader
            Dim query_select_fetch As String
            Dim counterexist As Integer = 0
            ' Reset so a price read for an earlier line cannot carry into this one when the pair
            ' has no stored price.
            sellingpricex = Nothing
            Dim itemcodeexist As String = ""
            Dim productnameexist As String = ""
            Dim itemcodedb As String = ""
            Dim productnamedb As String = ""
            mysqlconsellingprice.ConnectionString = connection
            If mysqlconsellingprice.State = ConnectionState.Closed Then
                mysqlconsellingprice.Open()
            End If
            query_select_fetch = "SELECT sellingprice FROM inventory where itemcode = @itemcode and productname = @productname" + ";select itemcode,productname from inventory where productname = @productname" + ";select itemcode,productname from inventory where itemcode = @itemcode"
            selectcmd = New MySqlCommand
            selectcmd.CommandText = query_select_fetch
            selectcmd.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
            selectcmd.Parameters.AddWithValue("@productname", ComboBox2.Text)
            selectcmd.Connection = mysqlconsellingprice
            ' The reader must be advanced with NextResult in the same order as the three
            ' statements in the query text.
            data_rdr_select_fetch = selectcmd.ExecuteReader
            If data_rdr_select_fetch.Read Then
                sellingpricex = data_rdr_select_fetch.Item("sellingprice")
            End If
            data_rdr_select_fetch.NextResult()
            If data_rdr_select_fetch.Read Then
                itemcodeexist = data_rdr_select_fetch.Item("itemcode")
                productnameexist = data_rdr_select_fetch.Item("productname")
            End If
            data_rdr_select_fetch.NextResult()
            If data_rdr_select_fetch.Read Then
                itemcodedb = data_rdr_select_fetch.Item("itemcode")
                productnamedb = data_rdr_select_fetch.Item("productname")
            End If
            data_rdr_select_fetch.Close()

            ' Closed before any dialog or addtokart, so no connection stays open while a modal
            ' window waits for the user.
            mysqlconsellingprice.Close()
            If ComboBox1.Text <> itemcodeexist And ComboBox2.Text = productnameexist Then
                MsgBox("The product name is already in the system and associate with the itemcode " + itemcodeexist + ".", MsgBoxStyle.Exclamation, "")

            ElseIf ComboBox1.Text = itemcodedb And ComboBox2.Text <> productnameexist Then
                MsgBox("The itemcode is already in the system and associate with the productname " + productnamedb + ".", MsgBoxStyle.Exclamation, "")
            Else
                If NumericUpDown6.Value <> sellingpricex Then
                    ' A stored price of zero counts as no price yet, so the typed price is
                    ' accepted without confirmation.
                    If sellingpricex = 0 Then
                        sellingpricex = NumericUpDown6.Value
                        addtokart()
                    Else
                        ' Closed first so the wait form does not sit over the message and the
                        ' confirmation dialog.
                        SplashScreenManager.CloseForm(False)
                        MessageBox.Show("Selling price changed from " & sellingpricex & " to " & NumericUpDown6.Value, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The default instance is closed, filled with the product name, the stored
                        ' price and the typed price, then shown modally; addtokart is not called
                        ' on this path.
                        drugpriceconfirm.Close()
                        drugpriceconfirm.Label1.Text = ComboBox2.Text
                        drugpriceconfirm.NumericUpDown1.Value = sellingpricex
                        drugpriceconfirm.NumericUpDown2.Value = NumericUpDown6.Value
                        drugpriceconfirm.ShowDialog()
                    End If
                Else
                    ' Equal prices: the stored price is reused as both old and new price of the
                    ' line.
                    sellingpricex = NumericUpDown6.Value
                    addtokart()
                End If
            End If
        Catch myerror As MySqlException
            SplashScreenManager.CloseForm(False)
            MsgBox(myerror.ToString)
        Finally
            mysqlconsellingprice.Close()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Sub addtokart()
        Dim listViewList As ListView.ListViewItemCollection
        Dim newListViewList As ListView.ListViewItemCollection
        Dim currentListViewItem As New ListViewItem
        ' The first column is the 1-based line number, taken from the count before the add.
        currentListViewItem = ListView1.Items.Add(ListView1.Items.Count + 1)
        currentListViewItem.SubItems.Add(ComboBox1.Text)
        currentListViewItem.SubItems.Add(ComboBox2.Text)
        currentListViewItem.SubItems.Add(ComboBox3.Text)
        currentListViewItem.SubItems.Add(MetroTextBox6.Text)
        currentListViewItem.SubItems.Add(ComboBox5.Text)
        currentListViewItem.SubItems.Add(NumericUpDown4.Value)
        currentListViewItem.SubItems.Add(NumericUpDown5.Value)
        ' Column 8 is the price found in addtokartcheck, column 9 the typed one; calculateprofit
        ' and the receipt use column 9.
        currentListViewItem.SubItems.Add(sellingpricex)
        currentListViewItem.SubItems.Add(NumericUpDown6.Value)
        If DateTimePicker1.Checked = True Then
            ' Stored as "MM/yy", or "n/a" when unchecked; the lookup methods parse this same text
            ' back.
            currentListViewItem.SubItems.Add(DateTimePicker1.Value.ToString("MM/yy"))
        Else
            currentListViewItem.SubItems.Add("n/a")
        End If
        currentListViewItem.SubItems.Add(NumericUpDown2.Value)
        currentListViewItem.SubItems.Add(NumericUpDown3.Value)
        currentListViewItem.SubItems.Add(NumericUpDown1.Value)
        If MetroRadioButton1.Checked = True Then
            currentListViewItem.SubItems.Add("Yes")
        ElseIf MetroRadioButton2.Checked = True Then
            currentListViewItem.SubItems.Add("No")
        End If
        currentListViewItem.SubItems.Add(ComboBox4.Text)
        ' Tints rows at index 0, 3, 6 and so on.
        If (currentListViewItem.Index Mod 3 = 0) Then
            currentListViewItem.BackColor = Color.AliceBlue
        End If
        listViewList = ListView1.Items
        newListViewList = RemoveListViewDuplicates(listViewList, 1)
        ' Unticking raises MetroCheckBox1_CheckedChanged, which blanks ComboBox1; the generated
        ' code is already in the row by then.
        If MetroCheckBox1.Checked = True Then
            MetroCheckBox1.Checked = False
        End If

        ' Only code, names, category, quantity, cost and price are cleared; UOM, barcode, expiry,
        ' stock levels and the critical choice stay for the next line.
        ComboBox1.Text = Nothing
        ComboBox2.Text = Nothing
        ComboBox3.Text = Nothing
        ComboBox4.Text = Nothing
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        ComboBox1.Focus()
        ' Totals are recomputed from every row after each add.
        calculateprofit()
    End Sub
    ''' <summary>
    ''' Receive to Shop: every cart line is received as quickstockadd receives one item. The item
    ''' code is added to (one inventory row with that code) or inserted, the cost is posted to the
    ''' journal and a stocktrail line is written under the invoice, batch and supplier typed above
    ''' the cart. Columns as addtokart writes them: 1 item code, 2 product, 3 generic, 4 barcode,
    ''' 5 UOM, 6 qty, 7 cost, 8 old selling price, 9 new selling price, 10 expiry, 11 mini,
    ''' 12 max, 13 reorder, 14 critical, 15 category.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        ' An empty cart does nothing and shows no message.
        If ListView1.Items.Count = 0 Then Return
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            SplashScreenManager.Default.SetWaitFormDescription("Receiving to store")
            ' One timestamp for the inventory and stocktrail dates of all lines; the journal calls
            ' read Date.Now themselves on each call.
            Dim timenow As DateTime = Now
            Dim mysqlconrec As New MySqlConnection(connection)
            mysqlconrec.Open()
            ' All lines use one connection and no transaction: if a line fails, the lines before
            ' it stay written, the catch below shows the error and the cart is kept.
            For Each line As ListViewItem In ListView1.Items
                Dim itemcode As String = line.SubItems(1).Text
                ' Quantity and prices are parsed back from the row text written by addtokart.
                Dim qty As Integer = CInt(line.SubItems(6).Text)
                Dim costprice As Decimal = CDec(line.SubItems(7).Text)
                Dim sellingprice As Decimal = CDec(line.SubItems(9).Text)

                ' Called for each line with code, product name, quantity and cost before the
                ' inventory row is touched.
                fifo_implementation(itemcode, line.SubItems(2).Text, qty, costprice)

                Dim command As New MySqlCommand("SELECT count(*) FROM inventory WHERE itemcode = @itemcode", mysqlconrec)
                command.Parameters.AddWithValue("@itemcode", itemcode)
                ' A count of exactly 1 adds the quantity to the stored row, e.g. stock 40 plus a
                ' line of 10 gives 50; any other count inserts a new row.
                If CInt(command.ExecuteScalar()) = 1 Then
                    command = New MySqlCommand("update inventory set genericname=@genericname,productname=@productname,uom=@uom,qty=qty+@qty,costprice=@costprice,oldsp=@oldsp,sellingprice=@sellingprice,critical=@critical,minilevel=@minilevel,maxlevel=@maxlevel,reorderlevel=@reorderlevel,expiringdate=@expiringdate,barcode=@barcode,productcategory=@productcategory,dateupdated=@date,updatedby=@user where itemcode = @itemcode", mysqlconrec)
                Else
                    command = New MySqlCommand("INSERT INTO inventory (itemcode,productname,genericname,uom,qty,costprice,oldsp,sellingprice,critical,minilevel,maxlevel,reorderlevel,expiringdate,barcode,productcategory,dateadded,addedby) values (@itemcode,@productname,@genericname,@uom,@qty,@costprice,@oldsp,@sellingprice,@critical,@minilevel,@maxlevel,@reorderlevel,@expiringdate,@barcode,@productcategory,@date,@user)", mysqlconrec)
                End If
                ' Both statements share this parameter list; each uses only the names it contains.
                command.Parameters.AddWithValue("@itemcode", itemcode)
                command.Parameters.AddWithValue("@productname", line.SubItems(2).Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@genericname", line.SubItems(3).Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@barcode", line.SubItems(4).Text)
                command.Parameters.AddWithValue("@uom", line.SubItems(5).Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@qty", qty)
                command.Parameters.AddWithValue("@costprice", costprice)
                command.Parameters.AddWithValue("@oldsp", CDec(line.SubItems(8).Text))
                command.Parameters.AddWithValue("@sellingprice", sellingprice)
                command.Parameters.AddWithValue("@expiringdate", line.SubItems(10).Text)
                command.Parameters.AddWithValue("@minilevel", line.SubItems(11).Text)
                command.Parameters.AddWithValue("@maxlevel", line.SubItems(12).Text)
                command.Parameters.AddWithValue("@reorderlevel", line.SubItems(13).Text)
                command.Parameters.AddWithValue("@critical", line.SubItems(14).Text)
                command.Parameters.AddWithValue("@productcategory", line.SubItems(15).Text.Trim(charsToTrim))
                ' Inventory gets a date only, while stocktrail below gets date and 12-hour time
                ' with AM/PM.
                command.Parameters.AddWithValue("@date", timenow.ToString("yyyy-MM-dd"))
                command.Parameters.AddWithValue("@user", currentlyloggedInusername)
                command.ExecuteNonQuery()

                ' The two calls post the same value, qty × cost, in opposite amount positions to
                ' the inventory and cash accounts; e.g. 10 × 2.50 gives 25.00 on each side.
                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "PO" & Date.Now.ToString("ddMMyyyyHHmmss"), "000002-INVENTORY ACCOUNT", 0, CDec(qty * costprice), "Receiving Stock", currentlyloggedInusername)
                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "PO" & Date.Now.ToString("ddMMyyyyHHmmss"), "000001-CASH ACCOUNT", CDec(qty * costprice), 0, "Receiving Stock", currentlyloggedInusername)

                command = New MySqlCommand("INSERT INTO stocktrail (batchno,itemcode,productname,genericname,qty,invoiceno,stockvalue,stockvalueofprofit,sellingprice,costprice,addedby,dateadded,expiringdate,supplier,productcategory) values (@batchno,@itemcode,@productname,@genericname,@qty,@invoiceno,@stockvalue,@stockvalueofprofit,@sellingprice,@costprice,@addedby,@dateadded,@expiringdate,@supplier,@productcategory)", mysqlconrec)
                command.Parameters.AddWithValue("@batchno", MetroTextBox2.Text)
                command.Parameters.AddWithValue("@itemcode", itemcode)
                command.Parameters.AddWithValue("@productname", line.SubItems(2).Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@genericname", line.SubItems(3).Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@qty", qty)
                command.Parameters.AddWithValue("@invoiceno", MetroTextBox4.Text)
                ' Stock value uses the new selling price and profit is its difference from cost:
                ' qty 10, price 3.00, cost 2.50 gives 30.00 and 5.00.
                command.Parameters.AddWithValue("@stockvalue", qty * sellingprice)
                command.Parameters.AddWithValue("@stockvalueofprofit", (qty * sellingprice) - (qty * costprice))
                command.Parameters.AddWithValue("@sellingprice", sellingprice)
                command.Parameters.AddWithValue("@costprice", costprice)
                command.Parameters.AddWithValue("@addedby", currentlyloggedInusername)
                command.Parameters.AddWithValue("@dateadded", timenow.ToString("yyyy-MM-dd hh:mm:ss tt"))
                command.Parameters.AddWithValue("@expiringdate", line.SubItems(10).Text)
                ' Batch, invoice and supplier come from the header boxes, so every line of one
                ' receipt shares them.
                command.Parameters.AddWithValue("@supplier", MetroTextBox1.Text)
                command.Parameters.AddWithValue("@productcategory", line.SubItems(15).Text.Trim(charsToTrim))
                command.ExecuteNonQuery()
            Next
            ' The supplier list that automa offers is read from stockreceived.
            Dim supplier As New MySqlCommand("INSERT INTO stockreceived (supplier) values (@supplier)", mysqlconrec)
            ' One supplier row per receipt, written after all lines have succeeded.
            supplier.Parameters.AddWithValue("@supplier", MetroTextBox1.Text)
            supplier.ExecuteNonQuery()
            mysqlconrec.Close()
            SplashScreenManager.CloseForm(False)
            MsgBox("Stock successfully been received into shop", MsgBoxStyle.Information, "")

            ' The cart is cleared only after every line and the supplier row have been written.
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            calculateprofit()
            ' New batch and invoice numbers come from the clock as ddMMyyHHmmss, so a later
            ' receipt gets different ones unless it falls in the same second.
            MetroTextBox2.Text = DateTime.Now.ToString("ddMMyyHHmmss")
            MetroTextBox4.Text = DateTime.Now.ToString("ddMMyyHHmmss")
            ' RunWorkerAsync throws while the worker is busy, so the reload is started only when
            ' it is idle.
            If automa.IsBusy = False Then automa.RunWorkerAsync()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The column texts are multiplied as numbers by late-bound conversion and then turned into
    ''' Decimal. Example: price 3.00, cost 2.50, qty 10 gives selling 30, cost 25 and profit 5 in
    ''' MetroTextBox7.
    ''' </summary>
    Sub calculateprofit()
        Dim totalcostprice As Decimal = 0
        Dim totalsellingprice As Decimal = 0
        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            totalsellingprice += Convert.ToDecimal(ListView1.Items(i).SubItems(9).Text * ListView1.Items(i).SubItems(6).Text)
            totalcostprice += Convert.ToDecimal(ListView1.Items(i).SubItems(7).Text * ListView1.Items(i).SubItems(6).Text)
        Next
        MetroTextBox3.Text = totalcostprice
        MetroTextBox8.Text = totalsellingprice
        MetroTextBox7.Text = totalsellingprice - totalcostprice
    End Sub

    Private Sub add_item_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' First load of suggestions; the critical choice defaults to No.
        automa.RunWorkerAsync()
        MetroRadioButton2.Checked = True
    End Sub

    ''' <summary>
    ''' Reuses the form's mysqlconn field with a new connection. Only the first matching row fills
    ''' the form; quantity is reset to 0 while cost and selling price come from the stored row.
    ''' Exceptions, including a failed Open outside the Try, pass to the caller.
    ''' </summary>
    Public Sub selectwithitemcode()
        Dim data_rdr As MySqlDataReader
        Dim data_select As MySqlCommand
        Dim query As String = ""

        Dim criticalvalue As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        Try
        query = "select * from inventory where itemcode=@itemcode"
        data_select = New MySqlCommand
        data_select.CommandText = query
        data_select.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
        data_select.Connection = mysqlconn
        data_rdr = data_select.ExecuteReader
        If data_rdr.Read Then
            ComboBox2.Text = data_rdr.Item("productname")
            ComboBox3.Text = data_rdr.Item("genericname")
            ComboBox4.Text = data_rdr.Item("productcategory")
            ComboBox5.Text = data_rdr.Item("uom")
            MetroTextBox6.Text = data_rdr.Item("barcode")
            NumericUpDown1.Value = data_rdr.Item("reorderlevel")
            NumericUpDown2.Value = data_rdr.Item("minilevel")
            NumericUpDown3.Value = data_rdr.Item("maxlevel")
            NumericUpDown4.Value = 0
            NumericUpDown5.Value = data_rdr.Item("costprice")
            NumericUpDown6.Value = data_rdr.Item("sellingprice")
            criticalvalue = data_rdr.Item("critical")
            ' On "n/a" the picker is unchecked.
            If data_rdr.Item("expiringdate") = "n/a" Or data_rdr.Item("expiringdate") = "N/A" Then
                DateTimePicker1.Checked = False
            Else
                DateTimePicker1.Checked = True
                ' ParseExact with "MM/yy" gives day 1 of the month: "03/27" becomes 1 March 2027.
                DateTimePicker1.Value = DateTime.ParseExact(data_rdr.Item("expiringdate"), "MM/yy", CultureInfo.InvariantCulture)
            End If
        End If
        data_rdr.Close()
        Finally
        mysqlconn.Close()
        End Try
        ' Set after the connection is closed; any value other than Yes or No leaves the radio
        ' buttons as they were.
        If criticalvalue = "Yes" Then
            MetroRadioButton1.Checked = True
        ElseIf criticalvalue = "No" Then
            MetroRadioButton2.Checked = True
        End If
    End Sub

    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                selectwithitemcode()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as selectwithitemcode but keyed on the product name, filling ComboBox1 from the
    ''' first matching row.
    ''' </summary>
    Public Sub selectwithproductname()
        Dim data_rdr As MySqlDataReader
        Dim data_select As MySqlCommand
        Dim query As String = ""

        Dim criticalvalue As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        Try
        query = "select * from inventory where productname=@productname"
        data_select = New MySqlCommand
        data_select.CommandText = query
        data_select.Parameters.AddWithValue("@productname", ComboBox2.Text)
        data_select.Connection = mysqlconn
        data_rdr = data_select.ExecuteReader
        If data_rdr.Read Then
            ComboBox1.Text = data_rdr.Item("itemcode")
            ComboBox3.Text = data_rdr.Item("genericname")
            ComboBox4.Text = data_rdr.Item("productcategory")
            ComboBox5.Text = data_rdr.Item("uom")
            MetroTextBox6.Text = data_rdr.Item("barcode")
            NumericUpDown1.Value = data_rdr.Item("reorderlevel")
            NumericUpDown2.Value = data_rdr.Item("minilevel")
            NumericUpDown3.Value = data_rdr.Item("maxlevel")
            NumericUpDown4.Value = 0
            NumericUpDown5.Value = data_rdr.Item("costprice")
            NumericUpDown6.Value = data_rdr.Item("sellingprice")
            criticalvalue = data_rdr.Item("critical")
            If data_rdr.Item("expiringdate") = "n/a" Or data_rdr.Item("expiringdate") = "N/A" Then
                DateTimePicker1.Checked = False
            Else
                DateTimePicker1.Checked = True
                DateTimePicker1.Value = DateTime.ParseExact(data_rdr.Item("expiringdate"), "MM/yy", CultureInfo.InvariantCulture)
            End If
        End If
        data_rdr.Close()
        Finally
        mysqlconn.Close()
        End Try
        If criticalvalue = "Yes" Then
            MetroRadioButton1.Checked = True
        ElseIf criticalvalue = "No" Then
            MetroRadioButton2.Checked = True
        End If
        ' Focus moves to the quantity spinner, the one field the lookup leaves at 0.
        NumericUpDown4.Focus()
    End Sub

    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                selectwithproductname()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Sets ComboBox1 to "BIC" plus five digits and retries until inventory has no row with that
    ''' code.
    ''' </summary>
    Sub genereateid()
GenerateRndId:
        ComboBox1.Text = "BIC" + GenerateRandomString(5)
        Dim mySqlConnector As New MySqlConnection
        Try
            Dim counter As Integer = 0
            mySqlConnector.ConnectionString = connection
            If mySqlConnector.State = ConnectionState.Closed Then
                mySqlConnector.Open()
            End If
            Dim query_verifier As String = "SELECT count(*) as ridexist FROM inventory where itemcode = @itemcode"
            Dim mySqlComm As New MySqlCommand
            Dim mySqlDr As MySqlDataReader
            mySqlComm.CommandText = query_verifier
            mySqlComm.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
            mySqlComm.Connection = mySqlConnector
            mySqlDr = mySqlComm.ExecuteReader
            If mySqlDr.Read Then
                counter = mySqlDr.Item("ridexist")
            End If
            mySqlDr.Close()
            mySqlConnector.Close()
            ' Jumping back leaves the Try, so Finally runs and closes the connection before the
            ' next attempt opens a new one.
            If counter > 0 Then GoTo GenerateRndId
        Catch sms_Error As MySqlException
            MsgBox(sms_Error.ToString)
        Finally
            mySqlConnector.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a string of lenStr characters drawn from the ten digits, one random pick per
    ''' character.
    ''' </summary>
    Function GenerateRandomString(ByRef lenStr As Integer, Optional ByVal upper As Boolean = False) As String
        Dim random As New Random()
        Dim allowchar As Char() = "0123456789".ToCharArray()
        Dim sb As New StringBuilder()

        Do
            ' The upper bound of Next is exclusive, so the index is 0 to 9.
            sb.Append(allowchar(random.[Next](0, allowchar.Length)))

        Loop While (sb.Length <> lenStr)

        Debug.WriteLine(sb.Length)

        If upper Then
            Return sb.ToString().ToUpper()
        End If

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Ticking generates a fresh code into ComboBox1; unticking, including the untick in addtokart,
    ''' blanks it.
    ''' </summary>
    Private Sub MetroCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles MetroCheckBox1.CheckedChanged
        If MetroCheckBox1.Checked = True Then
            genereateid()
        ElseIf MetroCheckBox1.Checked = False Then
            ComboBox1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Deletes every inventory row with the code in ComboBox1, clears the entry fields, the
    ''' supplier and the invoice number, then reloads the suggestions.
    ''' </summary>
    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles ITalk_Button_12.Click
        Try

            Dim mysqlcommin As MySqlCommand
            Dim query As String
            Dim mysqlconin As New MySqlConnection
            mysqlconin.ConnectionString = connection
            If mysqlconin.State = ConnectionState.Closed Then
                mysqlconin.Open()
            End If
            mysqlcommin = New MySqlCommand
            query = "delete from inventory where itemcode =@itemcode"
            mysqlcommin = New MySqlCommand(query, mysqlconin)
            mysqlcommin.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
            mysqlcommin.ExecuteNonQuery()
            MsgBox("Product Deleted Successful", vbInformation)
            mysqlconin.Close()

            ComboBox1.Text = ""
            ComboBox2.Text = ""
            ComboBox3.Text = ""
            MetroTextBox1.Text = ""
            MetroTextBox4.Text = ""
            ComboBox5.Text = ""
            MetroTextBox6.Text = ""
            NumericUpDown1.Value = 0
            NumericUpDown2.Value = 0
            NumericUpDown3.Value = 0
            NumericUpDown4.Value = 0
            NumericUpDown5.Value = 0
            NumericUpDown6.Value = 0

            automa.RunWorkerAsync()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub NumericUpDown6_KeyDown(sender As Object, e As KeyEventArgs) Handles NumericUpDown6.KeyDown
        ' The selling price is the last field of a line: Enter adds the line to the cart.
        If e.KeyCode = Keys.Enter Then
            ' Runs the same required-field check and cart logic as clicking the add button.
            ITalk_Button_11.PerformClick()
        End If
    End Sub

    Private Sub ITalk_Button_14_Click(sender As Object, e As EventArgs) Handles ITalk_Button_14.Click
        ' A refresh while a load is running is ignored instead of starting a second run.
        If automa.IsBusy = True Then Exit Sub
        automa.RunWorkerAsync()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Choosing a code from the list fills the form at once, without pressing Enter.
        selectwithitemcode()
    End Sub
End Class
