' Handles the saved-bill side of the multi-counter sales form, along with pinned product buttons
' and product lookup. payautosaved writes the current list view to sales_autosaved as Pending rows
' under the bill number in Label7. sendtocounter reverses that: it loads the bill header on the UI
' thread, then the sendtocounterbill worker refills the list view, and its completion handler
' calls commitchanges_counterbill. Both directions use the same list view column layout: running
' number, product name, qty, uom, price, line total, cost price, source. Pinned buttons are
' rebuilt from dtmodulepinned and carry "productname|qty|" as their text; clicking one passes the
' product name to withorwithoutbasrcode, and the suggestion list and ComboBox2 do the same.
Imports System.Data.DataTable
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports System.Text
Imports MetroFramework.Forms
Imports Emgu.CV
Imports Emgu.CV.Structure
Imports Emgu.CV.Util
Imports Emgu.CV.CvEnum
Partial Public Class multi_counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared reader for the duplicate check in payautosaved; it is kept at class level so its
    ''' Catch block can close it if a command fails midway.
    ''' </summary>
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' Incremented once for each button that whattopin adds.
    ''' </summary>
    Private checkbuttonlocation As Integer
    ''' <summary>
    ''' Index of the next colour in colorList2 for pinned buttons; whattopin wraps it back to zero
    ''' when it reaches the list's count.
    ''' </summary>
    Private colorcheck As Integer

    ''' <summary>
    ''' Declared WithEvents so that MetroTextBox6_KeyDown can attach through its Handles clause.
    ''' </summary>
    Friend WithEvents MetroTextBox6 As MetroFramework.Controls.MetroTextBox

    ''' <summary>
    ''' Saves the current list as an autosaved bill over one connection opened once for all items. A
    ''' row already stored for the same bill number and product is skipped, so saving the same bill
    ''' twice adds only the products that were not saved before.
    ''' </summary>
    Sub payautosaved()
        If My.Settings.printreceipt = "Yes" Then
            If String.IsNullOrWhiteSpace(My.Settings.printername) Then
                MsgBox("A Receipt name has not been set, please go to settings to do this", vbExclamation, "")
                Exit Sub
            End If
        End If
        If ITalk_Listview1.Items.Count = 0 Then
            MsgBox("Current list is empty", vbExclamation, "")
        Else
            ' Label7 showing its placeholder text "Bill No" counts as having no bill number.
            If String.IsNullOrWhiteSpace(Label7.Text) Or Label7.Text = "Bill No" Then
                MsgBox("Bill No. cannot be empty", vbExclamation, "Missing Bill No.")
            Else
                Try
                    Dim rj As Integer
                    Dim query As String
                    Dim command As MySqlCommand
                    Dim mk As String = ""
                    mysqlconn = New MySqlConnection
                    mysqlconn.ConnectionString = connection
                    Dim reader As MySqlDataReader
                    Dim search As String = ""
                    If mysqlconn.State = ConnectionState.Closed Then
                        mysqlconn.Open()
                    End If
                    'Fetching items
                    For Each lvitem As ListViewItem In ITalk_Listview1.Items
                        'check for duplicate prducts
                        query = "select count(*) as iq from sales_autosaved where billno = @billno and productname = @productname "
                        ' count(*) always yields one row, so rj is refreshed for every item and
                        ' never carries over the previous item's count.
                        command = New MySqlCommand()
                        command.CommandText = query
                        command.Parameters.AddWithValue("@billno", Label7.Text)
                        command.Parameters.AddWithValue("@productname", lvitem.SubItems(1).Text)
                        command.Connection = mysqlconn
                        dr = command.ExecuteReader
                        If dr.Read Then
                            rj = dr.Item("iq")
                        End If
                        ' The reader must be closed before the insert below, because a MySQL
                        ' connection allows only one open reader at a time.
                        command.Dispose()
                        dr.Close()
                        If rj > 0 Then
                            Continue For
                        Else
                            ' The status is written as the literal 'Pending' rather than as a
                            ' parameter, so every autosaved row starts in that state.
                            Dim sqlquery As New System.Text.StringBuilder
                            sqlquery.AppendLine(" INSERT INTO sales_autosaved ")
                            sqlquery.AppendLine(" ( ")
                            sqlquery.AppendLine("billno")
                            sqlquery.AppendLine(" ,customername")
                            sqlquery.AppendLine(" ,employeename")
                            sqlquery.AppendLine(" ,datetimeprocessed")
                            sqlquery.AppendLine(" ,productname")
                            sqlquery.AppendLine(" ,qty")
                            sqlquery.AppendLine(" ,uom")
                            sqlquery.AppendLine(" ,price")
                            sqlquery.AppendLine(" ,discount")
                            sqlquery.AppendLine(" ,totalamount")
                            sqlquery.AppendLine(" ,amountpaid")
                            sqlquery.AppendLine(" ,status")
                            sqlquery.AppendLine(" ,costprice")
                            sqlquery.AppendLine(" ,fromwhere")
                            sqlquery.AppendLine(" ) ")
                            sqlquery.AppendLine(" VALUES ")
                            sqlquery.AppendLine(" ( ")
                            sqlquery.AppendLine("  @billno ")
                            sqlquery.AppendLine(" ,@customername ")
                            sqlquery.AppendLine(" ,@employeename ")
                            sqlquery.AppendLine(" ,@datetimeprocessed ")
                            sqlquery.AppendLine(" ,@productname ")
                            sqlquery.AppendLine(" ,@qty ")
                            sqlquery.AppendLine(" ,@uom ")
                            sqlquery.AppendLine(" ,@price ")
                            sqlquery.AppendLine(" ,@discount ")
                            sqlquery.AppendLine(" ,@totalamount ")
                            sqlquery.AppendLine(" ,@amountpaid ")
                            sqlquery.AppendLine(" ,'Pending' ")
                            sqlquery.AppendLine(" ,@costprice ")
                            sqlquery.AppendLine(" ,@fromwhere ")
                            sqlquery.AppendLine(" ) ")

                            ' Product fields come from list view columns 1 (name), 2 (qty), 3
                            ' (uom), 4 (price), 6 (cost price) and 7 (source). Discount, total,
                            ' amount paid, customer, employee and date are bill-level values
                            ' repeated on each row. Column 5, the line total, is not stored; it is
                            ' recomputed as qty times price when the bill is loaded back.
                            cmd = New MySqlCommand(sqlquery.ToString, mysqlconn)
                            cmd.Parameters.AddWithValue("@billno", Label7.Text)
                            cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                            cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                            cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                            cmd.Parameters.AddWithValue("@productname", lvitem.SubItems(1).Text)
                            cmd.Parameters.AddWithValue("@qty", lvitem.SubItems(2).Text)
                            cmd.Parameters.AddWithValue("@uom", lvitem.SubItems(3).Text)
                            cmd.Parameters.AddWithValue("@price", lvitem.SubItems(4).Text)
                            cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                            cmd.Parameters.AddWithValue("@totalamount", Label2.Text)
                            cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                            cmd.Parameters.AddWithValue("@costprice", lvitem.SubItems(6).Text)
                            cmd.Parameters.AddWithValue("@fromwhere", lvitem.SubItems(7).Text)
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                    If mysqlconn.State = ConnectionState.Open Then
                        mysqlconn.Close()
                    End If
                    ' The log entry and resetme run only after every item has been processed; on
                    ' an exception they are skipped and the form keeps its list.
                    inserttologs2(mcounterusername, Label9.Text, DateTime.Now.ToString("dd/MM/yyyy hh:mm tt"), "Sold items on Bill No. " & Label7.Text & " to " & ComboBox1.Text)
                    resetme()
                Catch ex As Exception
                    ' Rows inserted before the failure stay in the table, and on a later save the
                    ' duplicate check skips them.
                    If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                    If mysqlconn IsNot Nothing AndAlso mysqlconn.State = ConnectionState.Open Then mysqlconn.Close()
                    MsgBox(ex.ToString)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the autosaved bills dialog modally, with its status label naming this counter.
    ''' </summary>
    Private Sub ITalk_Button_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_12.Click
        Dim pos As New autosaved_transactions
        pos.ToolStripStatusLabel1.Text = "Multi Counter - Sales"
        pos.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads an autosaved bill back onto the counter. The bill number goes into Label7 first
    ''' because the background worker reads it from there. Header fields are then copied from the
    ''' first matching row, and the worker is started to fill in the items.
    ''' </summary>
    Sub sendtocounter(ByVal dfg As String)
        Try
            Dim command As MySqlCommand
            Dim mk As String = ""
            Dim search As String = ""
            Dim reader As MySqlDataReader
            Dim query As String = ""
            Label7.Text = dfg
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            query = "select customername,employeename,datetimeprocessed from sales_autosaved where billno=@billno"
            command = New MySqlCommand()
            command.CommandText = query
            command.Parameters.AddWithValue("@billno", dfg)
            command.Connection = mysqlconn
            reader = command.ExecuteReader

            ' Only the first row is read; every row saved by payautosaved for a bill carries the
            ' same header values.
            If reader.Read Then
                ComboBox1.Text = reader.Item("customername")
                Label9.Text = reader.Item("employeename")
                DateTimePicker1.Text = reader.Item("datetimeprocessed")
            End If
            mysqlconn.Close()
            reader.Close()
            ' genereatecustomeralone sets ComboBox1 to "Customer" plus the bill number, replacing
            ' the customer name that was just read.
            genereatecustomeralone()
            ' RunWorkerAsync throws if the worker is still busy with a previous load; that
            ' exception is shown by the Catch below.
            sendtocounterbill.RunWorkerAsync()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so every control access goes through Me.Invoke. Invoke blocks until
    ''' the UI thread has run the delegate, which keeps the reader on the current row while the UI
    ''' thread copies values from it.
    ''' </summary>
    Private Sub sendtocounterbill_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles sendtocounterbill.DoWork
        Dim mk As String = ""
        ' Opens its own connection and assigns it to the shared mysqlconn field.
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()
        Dim columid As Integer = 1
        Dim command As MySqlCommand
        Dim reader As MySqlDataReader
        Me.Invoke(New MethodInvoker(Sub() ITalk_Listview1.Items.Clear()))
        Dim billno As String = CStr(Me.Invoke(New Func(Of String)(Function() Label7.Text)))
        Dim query As String
        query = "select productname,qty,uom,expiringdate,price,totalamount,fromwhere,amountpaid,costprice from sales_autosaved where billno = @billno order by productname"
        command = New MySqlCommand(query, mysqlconn)
        command.Parameters.AddWithValue("@billno", billno)
        reader = command.ExecuteReader
        Dim id = 1
        ' The outer loop repeats once for each column of the result (nine here). The first pass's
        ' While loop drains the reader, so later passes only call BeginUpdate and EndUpdate around
        ' an empty read.
        For i As Integer = id To reader.FieldCount

            Me.Invoke(New MethodInvoker(Sub() ITalk_Listview1.BeginUpdate()))
            While (reader.Read())
                Me.Invoke(New MethodInvoker(Sub()
                ' The item text is a running number starting at 1, so rows are numbered 1, 2, 3 in
                ' product name order. Column 5 is the line total; for example, qty 3 at price 2.50
                ' gives 7.5.
                With ITalk_Listview1.Items.Add(columid)
                    .SubItems.Add(reader("productname"))
                    .SubItems.Add(reader("qty"))
                    .SubItems.Add(reader("uom"))
                    .SubItems.Add(reader("price"))
                    .SubItems.Add(reader("qty") * reader("price"))
                    .SubItems.Add(reader("costprice"))
                    .SubItems.Add(reader("fromwhere"))
                    ' TextBox2 ends up with the amount paid from the last row read; payautosaved
                    ' stores the same value on each row of a bill.
                    TextBox2.Text = reader.Item("amountpaid")
                    columid = columid + 1
                End With
                                            End Sub))
            End While
            Me.Invoke(New MethodInvoker(Sub() ITalk_Listview1.EndUpdate()))
        Next
        mysqlconn.Close()
        command.Dispose()
        reader.Dispose()
    End Sub

    ''' <summary>
    ''' commitchanges_counterbill runs only after the list is fully loaded; on a worker error it is
    ''' skipped and the error is shown instead.
    ''' </summary>
    Private Sub sendtocounterbill_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles sendtocounterbill.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            Exit Sub
        End If
        commitchanges_counterbill()
    End Sub
    ''' <summary>
    ''' Sets ComboBox1 to "Customer" followed by the bill number in Label7, so bill 57 gives
    ''' "Customer57". A MySQL error is shown in a message box and leaves the combo unchanged.
    ''' </summary>
    Sub genereatecustomeralone()
        Try
            Dim command As MySqlCommand
            Dim reader As MySqlDataReader
            Dim query As String
            Try
                Dim iq As Integer = 0
                Dim conn As New MySqlConnection
                conn.ConnectionString = connection
                If conn.State = ConnectionState.Closed Then
                    conn.Open()
                End If
                query = "select count(*) as ghj,id as drtd from sales where id = (select max(id) from sales where invno ='')"
                command = New MySqlCommand()
                command.CommandText = query
                command.Connection = conn
                reader = command.ExecuteReader

                If reader.Read Then
                End If
                reader.Close()
                conn.Close()
                ComboBox1.Text = "Customer" & Label7.Text

            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            End Try
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The button's own caption holds the toggle state: "&gt;" means the left panel is collapsed
    ''' and a click opens it, and "&lt;" means the reverse. Any other caption does nothing.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Button4.Text = ">" Then
            SplitContainer1.Panel1Collapsed = False
            Button4.Text = "<"
        ElseIf Button4.Text = "<" Then
            SplitContainer1.Panel1Collapsed = True
            Button4.Text = ">"
        End If

    End Sub
    ''' <summary>
    ''' Adds one pinned-product button whose text is the full pin string, for example "Sugar|5|". A
    ''' click adds the product, and its context menu is MetroContextMenu1, whose remove item reads
    ''' this text back.
    ''' </summary>
    Public Sub whattopin(ByVal productname As String)
        Try
            Dim b As New Button
            b.Size = New Size(160, 160)
            b.Text = productname
            b.Font = New Font("Tahoma", 14)
            b.Visible = True
            Dim c As System.Drawing.Color

            Dim r As New Random
            ' Colours cycle through colorList2: with three colours, buttons get indexes 0, 1, 2,
            ' 0, 1 and so on. An empty list makes the index lookup throw, and the Catch reports
            ' it.
            If colorcheck = colorList2.Count Then
                colorcheck = 0
                c = colorList2(colorcheck)
                colorcheck += 1
            Else
                c = colorList2(colorcheck)
                colorcheck += 1
            End If
            b.BackColor = c
            b.ContextMenuStrip = MetroContextMenu1
            AddHandler b.Click, AddressOf label2_Click
            FlowLayoutPanel1.Controls.Add(b)
            checkbuttonlocation = checkbuttonlocation + 1
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Handles clicks on every pinned button. The text before the first "|" is the product name, so
    ''' "Sugar|5|" adds "Sugar".
    ''' </summary>
    Private Sub label2_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pp As String = sender.text.ToString
        Dim ppp() As String = pp.Split("|")

        withorwithoutbasrcode(ppp(0))
    End Sub
    ''' <summary>
    ''' Rebuilds all pinned buttons from dtmodulepinned, clearing the old ones first so repeated
    ''' calls do not duplicate them. Rows with a blank product name are skipped.
    ''' </summary>
    Public Sub loadpinitems()
        FlowLayoutPanel1.Controls.Clear()
        For Each row As DataRow In dtmodulepinned.Rows
            If String.IsNullOrWhiteSpace(row.Item("productname")) Then
                Continue For
            Else
                whattopin(row.Item("productname") & "|" & row.Item("qty") & "|")
            End If
        Next
    End Sub

    ''' <summary>
    ''' change_password is the form's default instance; closing it first lets ShowDialog open it
    ''' fresh, with the employee name from Label9 as its caption.
    ''' </summary>
    Private Sub ToolStripSplitButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.Click
        change_password.Close()
        change_password.Text = Label9.Text
        change_password.ShowDialog()
    End Sub

    ''' <summary>
    ''' The context menu's SourceControl is the pinned button that was right-clicked. Its product
    ''' name is unpinned in inventory, then showpinneditems and loadpinitems refresh the panel.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem1.Click
        Dim owner As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim owner2 As ContextMenuStrip = DirectCast(owner.Owner, ContextMenuStrip)
        Dim jkhy1 As Button = DirectCast(owner2.SourceControl, Button)
        Dim ples = jkhy1.Text
        Dim str() As String
        str = ples.Split("|")
        deletefromdatabasetable("update inventory set pinned = '' where productname = @value", str(0))
        showpinneditems()

        loadpinitems()
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        withorwithoutbasrcode(ComboBox2.Text)
    End Sub
    ''' <summary>
    ''' "refresh_pin" only rebuilds the pinned buttons; any other value also calls
    ''' commitchanges_counterbill.
    ''' </summary>
    Private Sub FUNCTIONAME(ByVal sender As Object, ByVal ValueToReturn As String)
        If ValueToReturn = "refresh_pin" Then
            loadpinitems()
        Else
            loadpinitems()
            commitchanges_counterbill()
        End If

    End Sub

    Private Sub MetroTextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MetroTextBox6.KeyDown
        ' Key code 13 is Enter.
        If e.KeyCode = 13 Then
            searchlistview(MetroTextBox6.Text)
        End If
    End Sub
    ''' <summary>
    ''' Selects the list item whose first-column text equals the search text exactly; sub-items are
    ''' not searched. FindItemWithText matches by prefix, so the loop skips prefix-only hits and
    ''' searches again after each one.
    ''' </summary>
    Sub searchlistview(ByVal searchitem As String)
        Dim str As String = searchitem
        If str = String.Empty Then
            MessageBox.Show("Please enter search text.")
        Else
            Dim nextIndex As Integer = 0
            Dim found As ListViewItem = Nothing

            ' When the single selected item already matches, the search resumes after it, so
            ' pressing Enter again moves to the next item with the same text.
            If ITalk_Listview1.SelectedItems.Count = 1 AndAlso ITalk_Listview1.SelectedItems(0).Text = str Then
                nextIndex = ITalk_Listview1.SelectedIndices(0) + 1
            End If
            If nextIndex < ITalk_Listview1.Items.Count Then
                Do
                    found = ITalk_Listview1.FindItemWithText(str, False, nextIndex)
                    If found Is Nothing OrElse found.Text = str Then Exit Do
                    nextIndex = found.Index + 1
                    If nextIndex >= ITalk_Listview1.Items.Count Then
                        Exit Do
                    End If
                Loop
            End If
            ' The old selection is cleared before the result is applied, so when nothing is found
            ' nothing stays selected.
            ITalk_Listview1.SelectedItems.Clear()

            If found Is Nothing Then
                Return
            Else
                found.Selected = True
                found.EnsureVisible()
                ITalk_Listview1.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Suggests products while typing when CheckBox1 is unchecked. KeyPress fires before the
    ''' character reaches the text, so it is appended here: typing "g" after "su" filters on LIKE
    ''' '%sug%'. Single quotes are doubled so the DataTable expression stays valid, and column 0 of
    ''' each matching stocklistdt row is listed.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        Try
            If Not CheckBox1.Checked Then
                Dim filter As String = String.Format("{0}{1}", ComboBox2.Text, e.KeyChar.ToString())
                Dim articles As DataRow() = stocklistdt.Select(String.Format("productname LIKE '%{0}%'", filter.Replace("'", "''")))
                ListBox1.Items.Clear()
                For Each article As DataRow In articles
                    ListBox1.Items.Add(article(0))
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Adds the product selected in ListBox1 and copies its name into ComboBox2. It then clears the
    ''' suggestions and puts focus back for the next entry.
    ''' </summary>
    Sub secondwithorwithourbarcode()
        ComboBox2.Text = ListBox1.GetItemText(ListBox1.SelectedItem)
        withorwithoutbasrcode(ListBox1.GetItemText(ListBox1.SelectedItem))
        ListBox1.Items.Clear()
        ComboBox2.Focus()

    End Sub
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        secondwithorwithourbarcode()
    End Sub

    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = 13 Then
            secondwithorwithourbarcode()
        End If
    End Sub

    ''' <summary>
    ''' Checking CheckBox1 shows PictureBox18 and also turns off the suggestions in
    ''' ComboBox2_KeyPress; focus returns to ComboBox2 either way.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            PictureBox18.Show()
        Else
            PictureBox18.Hide()
        End If
        ComboBox2.Focus()
    End Sub

End Class
