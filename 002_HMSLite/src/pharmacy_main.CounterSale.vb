' Handles the pharmacy counter-sale screen against a MySQL database. A product is found by barcode
' or by name in ComboBox2. Typing fills ListBox2 with name matches from stocklistdt, and picking
' an entry calls withorwithoutbasrcode, which fills and opens popup_countersale. Bill lines in
' ITalk_Listview6 keep their running total in Label10. payautosaved copies those lines into
' sales_autosaved under the bill number in Label7. Checked lines of a saved bill can be marked
' returned: their stock goes back to inventory and four journal postings are made. returneditems
' lists the returned rows.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Shared reader used by payautosaved. returneditems declares its own local reader, and
    ''' ComboBox2_KeyPress uses a DataRow loop variable of the same name, so neither of those
    ''' touches this field.
    ''' </summary>
    Dim dr As MySqlDataReader

    ''' <summary>
    ''' Processes a sales return for the checked lines of savedbills_list against the bill reference
    ''' in ComboBox5, then posts the money totals to the journal.
    ''' </summary>
    Private Sub ITalk_Button_23_Click(sender As Object, e As EventArgs) Handles ITalk_Button_23.Click


        If savedbills_list.Items.Count = 0 Then
            MsgBox("Current list is empty", MsgBoxStyle.Exclamation, "")
            Exit Sub
        ElseIf String.IsNullOrWhiteSpace(ComboBox5.Text) Or ComboBox5.Text = "Bill No" Then
            MsgBox("Bill No. cannot be empty", MsgBoxStyle.Exclamation, "Missing Bill No.")
            Exit Sub
        End If
        Try
            Dim conn As New MySqlConnection
            conn.ConnectionString = connection
            Dim totalcp As Decimal = 0
            Dim totalsp As Decimal = 0
            Dim sqlquery As String
            ' Only checked items are processed. An item whose sale row is not matched stays in the
            ' list and adds nothing to the totals.
            For Each item As ListViewItem In savedbills_list.CheckedItems
                ' ComboBox5.Text must be in the form "billno >> datetimeprocessed" to match the
                ' concat, which ties the return to one exact sale.
                sqlquery = "update sales set sales.`status` ='returned', datereturned = @datereturned,markedby =@markedby where productname = @productname and concat(billno,' >> ',datetimeprocessed) = @billref"
                Dim sqlquery2 As String
                Try
                    ' Convert.ToInt32 runs before either update. A quantity text that is not a
                    ' whole number throws here, so the sale row of that item is left untouched,
                    ' and the inner Catch reports the error and moves on to the next item.
                    sqlquery2 = "update inventory set qty=qty + (" & Convert.ToInt32(item.SubItems(2).Text) & ") where productname = @productname"
                    Dim com As New MySqlCommand
                    If conn.State = ConnectionState.Closed Then
                    conn.Open()
                    End If
                    ' Both updates share @productname. The quantity is added back to inventory only
                    ' when a sale row was marked returned.
                    com = New MySqlCommand(sqlquery, conn)
                    com.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                    com.Parameters.AddWithValue("@datereturned", Date.Now.ToString("MM/dd/yyyy"))
                    com.Parameters.AddWithValue("@markedby", currentlyloggedInusername)
                    com.Parameters.AddWithValue("@billref", ComboBox5.Text)
                    If com.ExecuteNonQuery() = 0 Then
                        Continue For
                    End If
                    ' Only the command text is swapped. The parameters bound above stay on the
                    ' command, so @productname is reused by the inventory query.
                    com.CommandText = sqlquery2
                    com.ExecuteNonQuery()

                    ' Selling value uses column 5 and cost value uses column 7. For example, qty 3
                    ' at price 10 and cost 6 adds 30 to totalsp and 18 to totalcp.
                    totalsp = totalsp + (CDbl(item.SubItems(2).Text) * CDbl(item.SubItems(5).Text))
                    totalcp = totalcp + (CDbl(item.SubItems(2).Text) * CDbl(item.SubItems(7).Text))
                    ' Removing the item once it has been processed keeps the same line from being
                    ' returned twice on a later click.
                    item.Remove()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Next
            ' Each pair of postings splits one total across two accounts in opposite slots.
            ' totalsp goes to cash and sales returns, and totalcp goes to cost of goods and
            ' inventory. The postings run even when both totals are zero.
            conn.Close()
            'Cash Account
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "CS" & Date.Now.ToString("ddMMyyHHmmss"), "000001-CASH ACCOUNT", totalsp, 0, "Sales Return by " & Label36.Text & " on Bill No." & ComboBox5.Text & ".", currentlyloggedInusername)

            'Sales Returns Account
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "CS" & Date.Now.ToString("ddMMyyHHmmss"), "000010-SALES RETURNS AND ALLOWANCES", 0, totalsp, "Sales Return by " & Label36.Text & " on Bill No." & ComboBox5.Text & ".", currentlyloggedInusername)
            'Cost Of Goods Account
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "CS" & Date.Now.ToString("ddMMyyHHmmss"), "000004-COST OF GOODS", totalcp, 0, "Sales Return by " & Label36.Text & " on Bill No." & ComboBox5.Text & ".", currentlyloggedInusername)
            'Inventory Account
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "CS" & Date.Now.ToString("ddMMyyHHmmss"), "000002-INVENTORY ACCOUNT", 0, totalcp, "Sales Return by " & Label36.Text & " on Bill No." & ComboBox5.Text & ".", currentlyloggedInusername)
            MsgBox("Process Completed Successfully", MsgBoxStyle.Information, "")
            ' Reloads the list data after the postings.
            loadstores2()
        Catch ex As System.Net.WebException
            MessageBox.Show("Error: " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Passing an empty string makes returneditems filter by the date in DateTimePicker2.
    ''' </summary>
    Private Sub ITalk_Button_116_Click(sender As Object, e As EventArgs) Handles ITalk_Button_116.Click
        returneditems("")
    End Sub

    ''' <summary>
    ''' "All" skips the date filter.
    ''' </summary>
    Private Sub ITalk_Button_117_Click(sender As Object, e As EventArgs) Handles ITalk_Button_117.Click
        returneditems("All")
    End Sub
    ''' <summary>
    ''' Fills ITalk_Listview9 with returned sales rows, either all of them or those returned on the
    ''' picked date.
    ''' </summary>
    Sub returneditems(ByVal datee As String)
        Dim sqlquery As String = ""
        Dim con As New MySqlConnection
        con.ConnectionString = connection
        con.Open()
        Dim i As Integer = 1
        ITalk_Listview9.Items.Clear()
        If datee = "All" Then
            sqlquery = "select billno,datereturned,productname,qty,uom,expiringdate,price,totalamount,customername,employeename,markedby from sales where sales.`status` ='returned' order by id Asc "
        Else
            ' datereturned is stored as MM/dd/yyyy text by the return handler. This string
            ' comparison matches only if DateTimePicker2.Text is in that same format.
            sqlquery = "select billno,datereturned,productname,qty,uom,expiringdate,price,totalamount,customername,employeename,markedby from sales where sales.`status` ='returned' and datereturned = @datereturned order by id Asc "
        End If

        Dim cmd As New MySqlCommand(sqlquery, con)
        ' The parameter is bound in both cases. The "All" query simply does not use it.
        cmd.Parameters.AddWithValue("@datereturned", DateTimePicker2.Text)
        Dim dr As MySqlDataReader = cmd.ExecuteReader
        Dim listitm As ListViewItem

        Dim b As Integer
        ' The While loop drains the reader on the first pass, so later passes of this loop add no
        ' rows.
        For b = 1 To dr.FieldCount
            With ITalk_Listview9
                .BeginUpdate()
                While dr.Read
                    ' Column order in the list is set by these Add calls, not by the SELECT order.
                    ' datereturned comes seventh, after totalamount.
                    listitm = .Items.Add(dr("billno"))
                    listitm.SubItems.Add(dr("productname"))
                    listitm.SubItems.Add(dr("qty"))
                    listitm.SubItems.Add(dr("uom"))
                    listitm.SubItems.Add(dr("expiringdate"))
                    listitm.SubItems.Add(dr("price"))
                    listitm.SubItems.Add(dr("totalamount"))
                    listitm.SubItems.Add(dr("datereturned"))
                    listitm.SubItems.Add(dr("customername"))
                    listitm.SubItems.Add(dr("employeename"))
                    listitm.SubItems.Add(dr("markedby"))
                End While
                .EndUpdate()
            End With
        Next
        con.Close()
        cmd.Dispose()
        dr.Dispose()
    End Sub
    Private Sub ITalk_Button_118_Click(sender As Object, e As EventArgs) Handles ITalk_Button_118.Click
        ' The IsBusy check avoids starting the worker while it is still running, which
        ' RunWorkerAsync does not allow.
        If Not returnedills.IsBusy Then
            returnedills.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Resets the customer search dialog, prepares a bill id, reloads the customer table, and then
    ''' shows the dialog modally.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        search_customer.Close()
        genereatebillid()
        showdata3()
        search_customer.Text = "Search Customer - Admin"
        search_customer.ShowDialog()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        withorwithoutbasrcode(ComboBox2.Text)
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        genereatebillid()
    End Sub
    ''' <summary>
    ''' The choice is stored as "Yes" or "No"; pay prints a receipt only on "Yes".
    ''' </summary>
    Private Sub MetroCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles MetroCheckBox1.CheckedChanged
        If MetroCheckBox1.Checked = True Then
            My.Settings.printreceipt = "Yes"
        Else
            My.Settings.printreceipt = "No"
        End If
        ' Saving makes the choice last across application runs.
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Reloads dtmodule2 with the full name and registration number of every patient_reg row.
    ''' </summary>
    Sub showdata3()
        Dim con As New MySqlConnection(connection)
        If con.State = ConnectionState.Closed Then
            ' The Open call sits outside the Try, so a connection failure here is not caught by
            ' this method.
            con.Open()
        End If
        Try
            ' The rows are cleared first because Fill would otherwise append to the rows from an
            ' earlier load.
            dtmodule2.Rows.Clear()
            damodule2 = New MySqlDataAdapter("select concat(surname,' ',othernames) as Customer_Name,reg_no as Registration_No from patient_reg", con)
            damodule2.Fill(dtmodule2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        con.Close()
    End Sub
    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            withorwithoutbasrcode(ComboBox2.Text)
        End If
        If e.KeyCode = Keys.Down Then
            Try
                ListBox2.Focus()
                ' With no suggestions, setting index 0 throws, and the empty Catch ignores it.
                ListBox2.SelectedIndex = 0
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Builds name suggestions as the user types, but only when barcode mode (CheckBox7) is off.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox2.KeyPress
        Try
            If CheckBox7.Checked = False Then
                ' KeyPress fires before the character reaches the box, so the pending key is
                ' appended to get the coming text. For example, "par" plus "a" gives "para".
                Dim usernamewithcharacter As String = String.Format("{0}{1}", ComboBox2.Text, e.KeyChar.ToString)
                ' This gives "productname LIKE '%para%'", a contains-match on stocklistdt. Column
                ' 0 of each match is listed.
                Dim drr() As DataRow = stocklistdt.Select(String.Format("productname LIKE '%{0}%'", EscapeLikeValue(usernamewithcharacter)))
                ListBox2.Items.Clear()

                For Each dr As DataRow In drr
                    ListBox2.Items.Add(dr(0))
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escapes text for a DataTable.Select LIKE literal. Wildcard and bracket characters are
    ''' wrapped in brackets so they match literally, and quotes are doubled. For example, "50%"
    ''' becomes "50[%]" and "O'Neil" becomes "O''Neil".
    ''' </summary>
    Private Function EscapeLikeValue(ByVal value As String) As String
        Dim sb As New Text.StringBuilder
        For Each c As Char In value
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Shows PictureBox18 while barcode mode is on and hands focus back to the input box.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            PictureBox18.Show()
        Else
            PictureBox18.Hide()
        End If
        ComboBox2.Focus()
    End Sub


    ''' <summary>
    ''' Puts the chosen suggestion into ComboBox2, looks it up, clears the suggestion list, and
    ''' returns focus for the next entry.
    ''' </summary>
    Sub secondwithorwithourbarcode()
        ComboBox2.Text = ListBox2.GetItemText(ListBox2.SelectedItem)
        withorwithoutbasrcode(ListBox2.GetItemText(ListBox2.SelectedItem))
        ListBox2.Items.Clear()
        ComboBox2.Focus()
    End Sub
    Private Sub listbox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        secondwithorwithourbarcode()
    End Sub

    Private Sub listbox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            secondwithorwithourbarcode()
        End If
    End Sub

    ''' <summary>
    ''' Looks up one inventory row by barcode or by product name, following CheckBox7, and opens
    ''' popup_countersale filled from that row.
    ''' </summary>
    Sub withorwithoutbasrcode(ByVal IDno As String)
        ' Any open instance of the popup is closed before it is filled again.
        popup_countersale.Close()
        Try
            Dim cmd As MySqlCommand
            Dim rdr As MySqlDataReader
            Dim Listname As String = ""
            Dim strValue As String = ""
            ' Assigns the shared mysqlconn, which payautosaved also assigns for its own use.
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            If CheckBox7.Checked = True Then
                strValue = "select * from inventory where barcode=@barcode"
            Else
                strValue = "select * from inventory where productname=@productname"
            End If
            cmd = New MySqlCommand
            cmd.CommandText = strValue
            ' Both parameters are bound. Only the one named in the chosen query text takes part.
            cmd.Parameters.AddWithValue("@barcode", IDno)
            cmd.Parameters.AddWithValue("@productname", IDno)
            cmd.Connection = mysqlconn
            rdr = cmd.ExecuteReader
            ' Only the first matching row is used. If no row matches, the fields are left as they
            ' were and the popup still opens.
            If rdr.Read Then
                popup_countersale.MetroTextBox4.Text = rdr.Item("itemcode")
                popup_countersale.MetroTextBox2.Text = rdr.Item("genericname")
                popup_countersale.MetroTextBox1.Text = rdr.Item("productname")
                popup_countersale.MetroTextBox3.Text = rdr.Item("uom")
                ' If the selling price or stock quantity falls outside the range of its
                ' NumericUpDown, this assignment throws. The Catch then shows the error and the
                ' popup does not open.
                popup_countersale.NumericUpDown5.Value = rdr.Item("sellingprice")
                popup_countersale.NumericUpDown1.Value = rdr.Item("qty")
                ' "n/a" or an empty value means the item has no expiry, so the date picker is
                ' unchecked. Cost price is copied in either case.
                If rdr.Item("expiringdate") = "n/a" Or rdr.Item("expiringdate") = "" Then
                    popup_countersale.costcp = rdr.Item("costprice")
                    popup_countersale.DateTimePicker1.Checked = False
                Else
                    popup_countersale.DateTimePicker1.Text = rdr.Item("expiringdate")
                    popup_countersale.costcp = rdr.Item("costprice")
                    popup_countersale.DateTimePicker1.Checked = True
                End If

                ' Pinned items get a green "UnPin Item" button. In the other case the button is
                ' left unchanged.
                If rdr.Item("pinned") = "Yes" Then
                    popup_countersale.Button1.BackColor = Color.Green
                    popup_countersale.Button1.Text = "UnPin Item"
                Else
                End If

            End If
            mysqlconn.Close()
            rdr.Close()
            cmd.Dispose()
            popup_countersale.NumericUpDown4.Focus()
            popup_countersale.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles ITalk_Button_22.Click
        ' Label10 holds the bill total. A negative total stops payment here.
        If Convert.ToDouble(Label10.Text) < 0 Then
            Exit Sub
        Else
            payabsolute()
        End If

    End Sub

    Private Sub ITalk_Button_111_Click(sender As Object, e As EventArgs) Handles ITalk_Button_111.Click
        payautosaved()
    End Sub
    ''' <summary>
    ''' Saves the current bill lines to sales_autosaved as Pending, then logs the action and resets
    ''' the screen.
    ''' </summary>
    Sub payautosaved()
        ' A printer name is required only when receipt printing is set to "Yes".
        If My.Settings.printreceipt = "Yes" Then
            If String.IsNullOrWhiteSpace(My.Settings.printername) Then
                MsgBox("A Receipt name has not been set, please go to settings to do this", MsgBoxStyle.Exclamation, "")
                Exit Sub
            End If
        End If

        If ITalk_Listview6.Items.Count = 0 Then
            MsgBox("Current list is empty", MsgBoxStyle.Exclamation, "")
            Exit Sub
        ElseIf String.IsNullOrWhiteSpace(Label7.Text) Or Label7.Text = "Bill No" Then
            MsgBox("Bill No. cannot be empty", MsgBoxStyle.Exclamation, "Missing Bill No.")
            Exit Sub
        End If
        Try
            Dim Listname As String = ""
            Dim strValue As String
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            Dim strValue2 As String = ""
            Dim countcmd As MySqlCommand
            Dim counters As Integer
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            For Each itm As ListViewItem In ITalk_Listview6.Items

                ' Counts rows already saved for this bill and product. Count(*) always returns one
                ' row, so counters is set on every pass.
                strValue = "select count(*) as iq from sales_autosaved where billno = @billno and productname = @productname"
                countcmd = New MySqlCommand
                countcmd.CommandText = strValue
                countcmd.Parameters.AddWithValue("@billno", Label7.Text)
                countcmd.Parameters.AddWithValue("@productname", itm.SubItems(1).Text)
                countcmd.Connection = mysqlconn
                dr = countcmd.ExecuteReader
                If dr.Read Then
                    counters = dr.Item("iq")
                End If
                countcmd.Dispose()
                dr.Close()

                ' Lines already saved are skipped, so saving the same bill again adds only new
                ' products. For example, with three lines of which one was saved before, two rows
                ' are inserted.
                If counters > 0 Then

                Else

                    Dim insertitem As New Text.StringBuilder
                    insertitem.AppendLine(" INSERT INTO sales_autosaved ")
                    insertitem.AppendLine(" ( ")
                    insertitem.AppendLine("billno")
                    insertitem.AppendLine(" ,customername")
                    insertitem.AppendLine(" ,employeename")
                    insertitem.AppendLine(" ,datetimeprocessed")
                    insertitem.AppendLine(" ,productname")
                    insertitem.AppendLine(" ,qty")
                    insertitem.AppendLine(" ,uom")
                    insertitem.AppendLine(" ,price")
                    insertitem.AppendLine(" ,discount")
                    insertitem.AppendLine(" ,totalamount")
                    insertitem.AppendLine(" ,amountpaid")
                    insertitem.AppendLine(" ,status")
                    insertitem.AppendLine(" ,costprice")
                    insertitem.AppendLine(" ,fromwhere")
                    insertitem.AppendLine(" ) ")
                    insertitem.AppendLine(" VALUES ")
                    insertitem.AppendLine(" ( ")
                    insertitem.AppendLine("  @billno ")
                    insertitem.AppendLine(" ,@customername ")
                    insertitem.AppendLine(" ,@employeename ")
                    insertitem.AppendLine(" ,@datetimeprocessed ")
                    insertitem.AppendLine(" ,@productname ")
                    insertitem.AppendLine(" ,@qty ")
                    insertitem.AppendLine(" ,@uom ")
                    insertitem.AppendLine(" ,@price ")
                    insertitem.AppendLine(" ,@discount ")
                    insertitem.AppendLine(" ,@totalamount ")
                    insertitem.AppendLine(" ,@amountpaid ")
                    ' The status is fixed to Pending by the statement text rather than bound as a
                    ' parameter.
                    insertitem.AppendLine(" ,'" & "Pending" & "' ")
                    insertitem.AppendLine(" ,@costprice ")
                    insertitem.AppendLine(" ,@fromwhere ")
                    insertitem.AppendLine(" ) ")

                    cmd = New MySqlCommand(insertitem.ToString, mysqlconn)
                    cmd.Parameters.AddWithValue("@billno", Label7.Text)
                    cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                    cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                    cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                    cmd.Parameters.AddWithValue("@productname", itm.SubItems(1).Text)
                    cmd.Parameters.AddWithValue("@qty", itm.SubItems(2).Text)
                    cmd.Parameters.AddWithValue("@uom", itm.SubItems(3).Text)
                    cmd.Parameters.AddWithValue("@price", itm.SubItems(4).Text)
                    ' Discount, total and amount paid are values for the whole bill, so every line
                    ' row gets the same figures.
                    cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                    cmd.Parameters.AddWithValue("@totalamount", Label10.Text)
                    cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                    ' Cost price comes from column 6 and fromwhere from column 7. Column 5 (the
                    ' line amount) is not stored.
                    cmd.Parameters.AddWithValue("@costprice", itm.SubItems(6).Text)
                    cmd.Parameters.AddWithValue("@fromwhere", itm.SubItems(7).Text)
                    cmd.ExecuteNonQuery()
                End If

            Next
            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            ' The log entry uses a dd/MM/yyyy timestamp, unlike the MM/dd/yyyy dates used in the
            ' return handler.
            inserttologs2(currentlyloggedIn, currentlyloggedInusername, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), "Saved items on Bill No. " & Label7.Text & " to " & ComboBox1.Text)
            resetme()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub ITalk_Listview6_DoubleClick(sender As Object, e As EventArgs) Handles ITalk_Listview6.DoubleClick
        If ITalk_Listview6.SelectedItems.Count > 0 Then
            editcounterbillrecord()
        End If
    End Sub
    ''' <summary>
    ''' On Delete, removes the focused line, then renumbers, re-stripes and re-totals the remaining
    ''' lines.
    ''' </summary>
    Private Sub ITalk_Listview6_KeyDown(sender As Object, e As KeyEventArgs) Handles ITalk_Listview6.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim line As Integer = 1
            Dim subt As Decimal = 0.0
            If ITalk_Listview6.FocusedItem Is Nothing Then
                Exit Sub
            End If
            ITalk_Listview6.FocusedItem.Remove()
            For i As Integer = 0 To ITalk_Listview6.Items.Count - 1
                ' Line numbers in column 0 are rewritten from 1 so no gaps are left.
                ITalk_Listview6.Items(i).SubItems(0).Text = line
                ' The total is rebuilt from column 5. For example, remaining lines of 25.00 and
                ' 10.50 give 35.50, and an empty list gives 0.
                subt = subt + Convert.ToDecimal(ITalk_Listview6.Items(i).SubItems(5).Text)
                line += 1
                ' Rows at index 0, 3, 6 and so on are tinted, and every other row takes the list's
                ' own background.
                If i Mod 3 = 0 Then
                    ITalk_Listview6.Items(i).BackColor = Color.AliceBlue
                Else
                    ITalk_Listview6.Items(i).BackColor = ITalk_Listview6.BackColor
                End If
            Next
            ' Label10 is the total that the pay button checks and that payautosaved stores as
            ' totalamount.
            Label10.Text = subt
        End If
    End Sub
End Class
