' Fills the pharmacy inventory list from the MySQL inventory table, with either all rows or only
' those matching the search box text, and handles the list's hover, context-menu and add-stock
' actions. The two loaders work the same way. Each clears the list on the UI thread through
' Invoke, reads the rows, shades every third row, picks a status icon from the expiry and critical
' columns, and shows the row count in MetroLabel3. populateproduct refills the product table and
' the invoice and bill combo boxes from one three-query batch, and genereatebillid draws
' four-digit bill codes until it finds an unused one. Choosing an invoice in ComboBox3 shows that
' delivery's header and then starts BackgroundWorker1.
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraSplashScreen

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Holds ComboBox3's text while populateproduct clears and refills its items, so the chosen
    ''' invoice can be put back afterwards.
    ''' </summary>
    Private temptemp As String

    Friend WithEvents receivestock_list As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

    Sub searchinventory()
        Dim done As String = ""
        ' Invoke runs the clear on the UI thread and waits for it to finish, so the rows added
        ' below are only this search's matches.
        Invoke(New FunctionCall(AddressOf prepareinventorysearch), "")

        Dim newsearchcmd As MySqlCommand
        Dim countresult As Integer
        Dim mysqlconn As MySqlConnection
        Dim myreader As MySqlDataReader
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        Dim sql As String
        Dim lst_view_data As ListViewItem

        Dim i As Integer
        mysqlconn.Open()

        sql = "select * from inventory where itemcode  like @productname or productname  like @productname or  genericname  like @productname or barcode like @productname order by productname "

        newsearchcmd = New MySqlCommand(sql, mysqlconn)
        ' The search text is wrapped as %text%, so an item matches when its code, product name,
        ' generic name or barcode contains the text anywhere. An empty box matches every row with
        ' a non-null value in those columns. Passing the text as a parameter keeps quotes in it
        ' from changing the SQL.
        newsearchcmd.Parameters.AddWithValue("@productname", "%" & MetroTextBox6.Text & "%")
        myreader = newsearchcmd.ExecuteReader()
        ' The While loop inside drains the reader on the first pass, so later passes of this loop
        ' read no rows.
        For i = 1 To myreader.FieldCount

            inventory_list.BeginUpdate()


            While myreader.Read()
                lst_view_data = inventory_list.Items.Add(myreader.Item("itemcode"))
                lst_view_data.SubItems.Add(myreader.Item("productname"))
                lst_view_data.SubItems.Add(myreader.Item("genericname"))
                lst_view_data.SubItems.Add(myreader.Item("qty"))
                lst_view_data.SubItems.Add(myreader.Item("sellingprice"))
                lst_view_data.SubItems.Add(myreader.Item("expiringdate"))
                lst_view_data.SubItems.Add(myreader.Item("critical"))



                ' Turning off UseItemStyleForSubItems lets each sub-item keep its own colour and
                ' font; without it, the bold name and shaded cells set below would not show.
                lst_view_data.UseItemStyleForSubItems = False
                lst_view_data.SubItems(1).ForeColor = Color.FromArgb(50, 50, 50)
                lst_view_data.SubItems(1).Font = New Font("Arial", 10, FontStyle.Bold)

                ' Rows whose index is a multiple of three (rows 0, 3, 6 and so on) get the sandy
                ' background across all seven columns.
                If lst_view_data.Index Mod 3 = 0 Then
                    lst_view_data.BackColor = Color.FromArgb(255, 229, 204) ' sandy color
                    lst_view_data.SubItems(1).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(2).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(3).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(4).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(5).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(6).BackColor = Color.FromArgb(255, 229, 204)
                ElseIf i Mod 6 <> 0 Then

                End If

                ' Image 1 marks items with no expiry; for these rows the critical flag is never
                ' checked.
                If myreader.Item("expiringdate") = "n/a" Then
                    lst_view_data.ImageIndex = 1
                Else
                    Dim currentDate As Date = Now
                    ' Parsing with "MM/yy" gives the first day of the month, so the current date
                    ' is cut to its month the same way before comparing. An item whose expiry
                    ' month is the current month therefore already counts as expired.
                    Dim expiryDate As Date = Date.ParseExact(CStr(myreader.Item("expiringdate")), "MM/yy", New CultureInfo("en-US"))
                    Dim test As Date = Date.ParseExact(currentDate.ToString("MM/yy"), "MM/yy", New CultureInfo("en-US"))

                    ' Critical items get image 1, but the expiry check runs after this one and
                    ' sets image 0, so an expired critical item shows the expired icon.
                    If myreader.Item("critical") = "Yes" Then
                        lst_view_data.ImageIndex = 1
                    End If
                    If test >= expiryDate Then
                        lst_view_data.ImageIndex = 0
                    End If

                End If


            End While
            inventory_list.EndUpdate()
        Next

        mysqlconn.Close()

        newsearchcmd.Dispose()
        myreader.Dispose()

        ' prepareinventorysearch emptied the list first, so the count is the number of matches.
        countresult = inventory_list.Items.Count
        MetroLabel3.Text = countresult
    End Sub

    ''' <summary>
    ''' Runs on the UI thread before searchinventory reads, so the list shows only the matches.
    ''' </summary>
    Public Sub prepareinventorysearch(ByVal param As Object)
        inventory_list.Items.Clear()
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the same add-stock dialog as the context menu; any exception
    ''' raised while doing so is swallowed.
    ''' </summary>
    Private Sub inventory_list_DoubleClick(sender As Object, e As EventArgs) Handles inventory_list.DoubleClick
        Try
            AddStockToolStripMenuItem.PerformClick()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An item is invalidated only the first time the pointer passes over it; the Tag marks it, so
    ''' later moves over the same item do not repaint it again.
    ''' </summary>
    Private Sub inventory_list_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles inventory_list.MouseMove
        Dim itm = inventory_list.GetItemAt(e.X, e.Y)
        If itm IsNot Nothing AndAlso itm.Tag Is Nothing Then
            inventory_list.Invalidate(itm.Bounds)
            itm.Tag = "tagged"
        End If
    End Sub

    Private Sub inventory_list_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles inventory_list.MouseUp
        ' Any button other than the left one selects the item under the pointer and opens
        ' inventory_cms at that point; clicks on empty space do nothing.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Dim itm = inventory_list.GetItemAt(e.X, e.Y)
            If inventory_list.GetItemAt(e.X, e.Y) IsNot Nothing Then
                inventory_list.GetItemAt(e.X, e.Y).Selected = True
                inventory_cms.Show(inventory_list, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' The button's arrow text doubles as the panel state: "<" shows Panel10 and flips the text
        ' to ">", and ">" hides the panel and flips it back.
        If Button14.Text = "<" Then
            Panel10.Visible = True
            Button14.Text = ">"
        ElseIf Button14.Text = ">" Then
            Panel10.Visible = False
            Button14.Text = "<"
        End If
    End Sub

    Private Sub AddStockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddStockToolStripMenuItem.Click
        update_Stock_Info.Close()
        ' Column 0 of the focused row holds the item code and column 3 the quantity; CInt throws
        ' if the quantity text is not a whole number.
        update_Stock_Info.ComboBox1.Text = inventory_list.FocusedItem.SubItems(0).Text
        update_Stock_Info.pickqty = CInt(inventory_list.FocusedItem.SubItems(3).Text)
        ' The focused row's position is kept in indexselected before the modal dialog opens.
        indexselected = inventory_list.FocusedItem.Index
        update_Stock_Info.ShowDialog()
    End Sub

    Private Sub ViewStockTrailOfProductToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewStockTrailOfProductToolStripMenuItem.Click
        Dim ad As New stock_trail_product
        ' Passes the product name from column 1 into the trail form's Label1.
        ad.Label1.Text = inventory_list.FocusedItem.SubItems(1).Text
        ad.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works the same way as searchinventory but with no filter, so the list shows every inventory
    ''' row, ordered by product name.
    ''' </summary>
    Sub loadstores2_withoutsplash()
        Dim done As String = ""
        Invoke(New FunctionCall(AddressOf prepareinventoryload), "")

        Dim newsearchcmd As MySqlCommand
        Dim countresult As Integer
        Dim mysqlconn As MySqlConnection
        Dim myreader As MySqlDataReader
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        Dim sql As String
        Dim lst_view_data As ListViewItem

        Dim i As Integer
        mysqlconn.Open()

        sql = "select * from inventory order by productname "

        newsearchcmd = New MySqlCommand(sql, mysqlconn)
        myreader = newsearchcmd.ExecuteReader()
        For i = 1 To myreader.FieldCount

            inventory_list.BeginUpdate()


            While myreader.Read()
                lst_view_data = inventory_list.Items.Add(myreader.Item("itemcode"))
                lst_view_data.SubItems.Add(myreader.Item("productname"))
                lst_view_data.SubItems.Add(myreader.Item("genericname"))
                lst_view_data.SubItems.Add(myreader.Item("qty"))
                lst_view_data.SubItems.Add(myreader.Item("sellingprice"))
                lst_view_data.SubItems.Add(myreader.Item("expiringdate"))
                lst_view_data.SubItems.Add(myreader.Item("critical"))



                lst_view_data.UseItemStyleForSubItems = False
                lst_view_data.SubItems(1).ForeColor = Color.FromArgb(50, 50, 50)
                lst_view_data.SubItems(1).Font = New Font("Arial", 10, FontStyle.Bold)

                If lst_view_data.Index Mod 3 = 0 Then
                    lst_view_data.BackColor = Color.FromArgb(255, 229, 204) ' sandy color
                    lst_view_data.SubItems(1).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(2).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(3).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(4).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(5).BackColor = Color.FromArgb(255, 229, 204)
                    lst_view_data.SubItems(6).BackColor = Color.FromArgb(255, 229, 204)
                ElseIf i Mod 6 <> 0 Then

                End If

                If myreader.Item("expiringdate") = "n/a" Then
                    lst_view_data.ImageIndex = 1
                Else
                    Dim currentDate As Date = Now
                    Dim expiryDate As Date = Date.ParseExact(CStr(myreader.Item("expiringdate")), "MM/yy", New CultureInfo("en-US"))
                    Dim test As Date = Date.ParseExact(currentDate.ToString("MM/yy"), "MM/yy", New CultureInfo("en-US"))

                    If myreader.Item("critical") = "Yes" Then
                        lst_view_data.ImageIndex = 1
                    End If
                    If test >= expiryDate Then
                        lst_view_data.ImageIndex = 0
                    End If

                End If


            End While
            inventory_list.EndUpdate()
        Next

        mysqlconn.Close()

        newsearchcmd.Dispose()
        myreader.Dispose()

        ' The list was cleared first, so this is the number of rows in the inventory table.
        countresult = inventory_list.Items.Count
        MetroLabel3.Text = countresult
    End Sub

    ''' <summary>
    ''' Runs on the UI thread before loadstores2_withoutsplash reads, so the reload replaces the
    ''' rows instead of adding to them.
    ''' </summary>
    Public Sub prepareinventoryload(ByVal param As Object)
        inventory_list.Items.Clear()
    End Sub

    Public Sub populateproduct()
        temptemp = ComboBox3.Text
        Dim datasource2 As New AutoCompleteStringCollection
        Dim datasourceinvoice As New AutoCompleteStringCollection
        Dim datasourceedittransaction As New AutoCompleteStringCollection
        Try
            ' ComboBox2 is emptied here but this method does not refill it.
            ComboBox2.AutoCompleteCustomSource.Clear()
            ComboBox2.Items.Clear()
            ComboBox3.Items.Clear()
            ComboBox5.Items.Clear()
            ComboBox7.Items.Clear()
            Dim results As Integer = 0
            Dim datareadercmd As MySqlCommand
            Dim datareader As MySqlDataReader
            Dim mysqlconn As MySqlConnection
            Dim comboboxstring As String
            Dim singlerow As DataRow
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            ''''productname
            stocklistdt.Clear()
            ' The columns are cleared and rebuilt so that stocklistdt ends with exactly one
            ' productname column, whatever it held before.
            stocklistdt.Columns.Clear()
            stocklistdt.Columns.Add("productname")
            ''''productname
            comboboxstring = "select distinct productname from inventory;select distinct invoiceno from stocktrail;select distinct concat(billno,' >> ',datetimeprocessed) as billno from sales where status = 'Processed'"
            datareadercmd = New MySqlCommand
            datareadercmd.CommandText = comboboxstring
            datareadercmd.Connection = mysqlconn
            ' The three queries run as one batch, and the reader returns their result sets in
            ' order; NextResult steps from product names to invoice numbers to processed bills.
            datareader = datareadercmd.ExecuteReader()
            ''''productname
            While datareader.Read()
                singlerow = stocklistdt.NewRow
                singlerow("productname") = datareader.Item("productname")
                stocklistdt.Rows.Add(singlerow)
            End While
            ''''productname

            datareader.NextResult()


            '''''invoiceno
            While datareader.Read()
                ' Each invoice number goes both to ComboBox3 and to datasourceinvoice.
                ComboBox3.Items.Add(datareader.Item("invoiceno"))
                datasourceinvoice.Add(datareader("invoiceno"))
            End While
            '''''invoiceno

            datareader.NextResult()


            While datareader.Read()
                ' Each entry is a bill number and its processing time joined with " >> ", and the
                ' same list fills both ComboBox5 and ComboBox7.
                ComboBox5.Items.Add(datareader.Item("billno"))
                ComboBox7.Items.Add(datareader.Item("billno"))
            End While

            datareader.Close()
            mysqlconn.Close()
            datareadercmd.Dispose()

            ComboBox3.Text = temptemp


        Catch eb As MySqlException
            ' Only MySqlException is caught and shown here; any other exception goes on to the
            ' caller.
            MsgBox(eb.ToString)
        End Try
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws a random four-digit code into Label7 and jumps back to draw again until neither sales
    ''' nor sales_autosaved has a bill with that number. The accepted code is then shown in
    ''' ComboBox1 as "Customer" followed by the code.
    ''' </summary>
    Public Sub genereatebillid()
first:
        Label7.Text = GenerateRandomString(4)
        Try
            Dim func As Integer = 0
            Dim func2 As Integer = 0

            Dim datareadercmd As MySqlCommand
            Dim datareader As MySqlDataReader
            Dim mysqlconn As MySqlConnection
            Dim comboboxstring As String
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            ''''sinvoice count
            comboboxstring = "SELECT count(*) as ridexist FROM sales where billno = @billno;SELECT count(*) as ridexist FROM sales_autosaved where billno = @billno;select count(*) as ghj,id as drtd from sales where id = (select max(id) from sales where invno ='')"
            datareadercmd = New MySqlCommand
            datareadercmd.CommandText = comboboxstring
            datareadercmd.Connection = mysqlconn
            ' Both count queries use this same @billno value.
            datareadercmd.Parameters.AddWithValue("@billno", Label7.Text)
            datareader = datareadercmd.ExecuteReader()
            ' Each count query returns a single row; the first count comes from sales and the
            ' second from sales_autosaved.
            If datareader.Read Then
                func = datareader.Item("ridexist")
            End If
            datareader.NextResult()



            If datareader.Read Then
                func2 = datareader.Item("ridexist")
            End If
            datareader.NextResult()


            datareader.Close()
            mysqlconn.Close()
            ' A nonzero count in either table means the code is taken, so control goes back to the
            ' label and draws a new one.
            If func > 0 Then
                GoTo first
            ElseIf func2 > 0 Then
                GoTo first
            Else
                ComboBox1.Text = "Customer" & Label7.Text
            End If

            '''''sinvoice count

        Catch eb As MySqlException
            ' On a database error the message is shown and ComboBox1 is left unchanged, although
            ' Label7 already holds the last code drawn.
            MsgBox(eb.ToString)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Builds a string of lenStr decimal digits, each picked from 0 to 9 by a Random created on
    ''' every call, so leading zeros are kept; a length of 4 can give "0371", for example.
    ''' </summary>
    Function GenerateRandomString(ByRef lenStr As Integer, Optional ByVal upper As Boolean = False) As String

        Dim ranGen As New Random()

        Dim chars As Char() = "0123456789".ToCharArray()

        Dim strRes As New System.Text.StringBuilder

        Do : strRes.Append(chars(ranGen.Next(0, chars.Length)))
        Loop Until strRes.Length = lenStr

        System.Diagnostics.Debug.WriteLine(strRes.Length)

        If upper Then Return strRes.ToString.ToUpper
        Return strRes.ToString
    End Function

    Private Sub ITalk_Button_17_Click(sender As Object, e As EventArgs) Handles ITalk_Button_17.Click
        Dim ad As New quickstockadd
        ad.ShowDialog()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' A blank selection returns before any wait form or database work.
        If String.IsNullOrWhiteSpace(ComboBox3.Text) = True Then Return

        ' The wait form covers only the header query and is closed again before the worker starts.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Loading Received Stocks with this invoice number")
        Try
            Dim done As String = ""

            Dim datareadercmd As MySqlCommand
            Dim datareader As MySqlDataReader
            Dim comboboxstring As String
            comboboxstring = ""


            ' mysqlconn here is a form-level field, not a local variable, so this handler replaces
            ' whatever connection that field held.
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            comboboxstring = "select supplier,invoiceno,dateadded,addedby from stocktrail where invoiceno=@invoiceno"
            datareadercmd = New MySqlCommand
            datareadercmd.CommandText = comboboxstring
            datareadercmd.Connection = mysqlconn
            datareadercmd.Parameters.AddWithValue("@invoiceno", ComboBox3.Text)
            datareader = datareadercmd.ExecuteReader()

            ' Only the first matching stocktrail row fills the header labels; if no row matches,
            ' the labels keep their previous values.
            If datareader.Read Then
                Label22.Text = datareader.Item("supplier")
                Label20.Text = datareader.Item("addedby")
                Label19.Text = datareader.Item("dateadded")
                Label21.Text = datareader.Item("invoiceno")

            End If
            mysqlconn.Close()
            datareader.Close()

            ' The received-stock list is emptied here; if BackgroundWorker1 is still busy, it is
            ' not started again for this selection.
            receivestock_list.Items.Clear()

            'BACKGROUND WORKER
            If BackgroundWorker1.IsBusy = True Then
                SplashScreenManager.CloseForm(False)
            Else
                SplashScreenManager.CloseForm(False)
                BackgroundWorker1.RunWorkerAsync()
            End If

        Catch ex As Exception
            ' Any failure closes the wait form before the error is shown, so the splash does not
            ' stay open.
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)

        End Try
    End Sub
End Class
