' Reports processed sales and stock levels from a MySQL database on one Windows Forms screen.
' RadioButton2 and RadioButton1 choose whether ComboBox12 lists employee names from sales or
' customer names from customerlist. The search button then loads one row per bill into
' ITalk_Listview2, and clicking a bill loads its line items into ITalk_Listview3. A separate stock
' list in ListView1 pairs inventory quantities with summed sales quantities, and can be re-sorted,
' searched by product name, used to open a sale-history dialog, or exported to an Excel workbook.
' Each database method builds its own connection from connection_module.connection and closes it
' when its reader is done.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Net.Mail
Imports System.IO
Public Class all_transaction
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim ccmd As MySqlCommand
    Dim dr As MySqlDataReader
   
    ''' <summary>
    ''' Nothing is filled here; the first population happens in the Shown handler, which checks
    ''' RadioButton2.
    ''' </summary>
    Private Sub all_transaction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Refills ComboBox12 according to which radio button raised the change: "RadioButton2" gives
    ''' distinct employee names from sales, and "RadioButton1" gives distinct customer names from
    ''' customerlist, both sorted ascending. Any other name leaves the combo box untouched. "All" is
    ''' always added first, and searchme1 and searchme2 treat that exact text as meaning no name
    ''' filter.
    ''' </summary>
    Public Sub loademployeenames(ByVal sendername As String)
        Select Case sendername
            Case "RadioButton2"
                Try
                    Dim startindex As Integer = 0
                    Dim connect1 As New MySqlConnection
                    Dim dr As MySqlDataReader
                    Dim sqlstr5 As String
                    ComboBox12.Items.Clear()
                    connect1.ConnectionString = connection_module.connection
                    If connect1.State = ConnectionState.Closed Then
                        connect1.Open()
                    End If
                    ComboBox12.Items.Add("All")
                    sqlstr5 = "SELECT distinct employeename from sales order by employeename Asc"
                    Dim sqlcom3 As MySqlCommand
                    sqlcom3 = New MySqlCommand()
                    sqlcom3.CommandText = sqlstr5
                    sqlcom3.Connection = connect1
                    dr = sqlcom3.ExecuteReader
                    While dr.Read
                        ComboBox12.Items.Add(dr.Item("employeename"))
                    End While
                    dr.Close()
                    connect1.Close()
                Catch myerror As MySqlException
                    MsgBox(myerror.ToString)
                End Try
            Case "RadioButton1"
                Try
                    Dim startindex As Integer = 0

                    Dim connect1 As New MySqlConnection
                    Dim dr As MySqlDataReader
                    Dim sqlstr5 As String
                    ComboBox12.Items.Clear()

                    connect1.ConnectionString = connection_module.connection
                    If connect1.State = ConnectionState.Closed Then
                        connect1.Open()
                    End If
                    ComboBox12.Items.Add("All")
                    sqlstr5 = "SELECT distinct cusname from customerlist order by cusname Asc"
                    Dim sqlcom3 As MySqlCommand
                    sqlcom3 = New MySqlCommand()
                    sqlcom3.CommandText = sqlstr5
                    sqlcom3.Connection = connect1
                    dr = sqlcom3.ExecuteReader
                    While dr.Read
                        ComboBox12.Items.Add(dr.Item("cusname"))
                    End While
                    dr.Close()
                    connect1.Close()

                Catch myerror As MySqlException
                    MsgBox(myerror.ToString)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons, so it runs for the button being cleared as well as the one
    ''' being set, and each call loads the list named by its sender.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        loademployeenames(sender.name.ToString)
    End Sub

    ''' <summary>
    ''' Checking RadioButton2 raises CheckedChanged, so the employee list is in ComboBox12 when the
    ''' form first appears.
    ''' </summary>
    Private Sub all_transaction_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        RadioButton2.Checked = True
    End Sub

    ''' <summary>
    ''' Lists processed bills, grouped by employee, in ITalk_Listview2 and clears the line-item
    ''' list, because the previously selected bill no longer applies. Grouping by billno makes
    ''' totalamount the sum of qty * price over that bill's lines. For example, lines of 2 x 5.00
    ''' and 1 x 3.50 give 13.50.
    ''' </summary>
    Public Sub searchme1()

        Dim totalamount As Decimal = 0
        Dim sql As String = ""
        Dim cmd, ccmd As MySqlCommand
        Dim connect As New MySqlConnection
        Dim dr, dr1 As MySqlDataReader
        Dim sqlstr As String
        connect.ConnectionString = connection_module.connection
        connect.Open()
        Dim startindex As Integer = 1
        Dim x As Integer
        ITalk_Listview2.Items.Clear()
        ITalk_Listview3.Items.Clear()
        ' Two switches give four query shapes: "All" drops the employee filter, and CheckBox4 adds
        ' the date range.
        If ComboBox12.Text = "All" Then
            If CheckBox4.Checked = True Then
                ' datetimeprocessed is stored as text, so both it and the picker texts are parsed
                ' with the same long-date pattern (weekday name, month name, day, four-digit
                ' year). A picker whose text does not fit that pattern makes STR_TO_DATE return
                ' NULL, and then BETWEEN matches no rows.
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where " & _
                    " status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(" & _
                    "@datefrom,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(" & _
                    "@dateto,'%W, %M %d, %Y'))  group by billno order by employeename Asc"
            Else
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where " & _
                  " status='Processed' group by billno order by employeename Asc"
            End If
         Else
            If CheckBox4.Checked = True Then
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where employeename = @employeename and " & _
                    "status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(" & _
                    "@datefrom,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(" & _
                    "@dateto,'%W, %M %d, %Y')) group by billno order by employeename Asc"
            Else
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where employeename = @employeename and " & _
                  "status='Processed' group by billno order by employeename Asc"
            End If
        
        End If

        ' The same three parameters are bound whichever query shape was chosen. The picker values
        ' are passed as their display text, to suit the STR_TO_DATE parsing.
        cmd = New MySqlCommand(sqlstr, connect)
        cmd.Parameters.AddWithValue("@employeename", ComboBox12.Text)
        cmd.Parameters.AddWithValue("@datefrom", DateTimePicker4.Text)
        cmd.Parameters.AddWithValue("@dateto", DateTimePicker7.Text)
        dr = cmd.ExecuteReader
        Dim listitem As ListViewItem
        ' The reader is read to its end in the first pass. Later passes of this loop find Read
        ' false at once, so each row is added only one time.
        For x = 1 To dr.FieldCount
            ITalk_Listview2.BeginUpdate()
            While (dr.Read)

                listitem = ITalk_Listview2.Items.Add(dr.Item("billno"))
                ' The total is shown with a GHC prefix, so this column holds text rather than a
                ' number.
                listitem.SubItems.Add("GHC" & dr.Item("totalamount"))
                listitem.SubItems.Add(dr.Item("employeename"))
                listitem.SubItems.Add(dr.Item("datetimeprocessed"))
                listitem.SubItems.Add(dr.Item("customername"))


                ' Shades every third row, at indices 0, 3, 6 and so on, to make the list easier to
                ' scan.
                If listitem.Index Mod 3 = 0 Then
                    listitem.BackColor = Color.PaleGreen
                End If

            End While
            ITalk_Listview2.EndUpdate()

        Next

        connect.Close()
        cmd.Dispose()
        dr.Dispose()
    End Sub
    ''' <summary>
    ''' Same flow as searchme1, but the name in ComboBox12 filters on customername, and most
    ''' branches sort by customer.
    ''' </summary>
    Public Sub searchme2()
        Dim totalamount As Decimal = 0
        Dim sql As String = ""
        Dim cmd, ccmd As MySqlCommand
        Dim connect As New MySqlConnection
        Dim dr, dr1 As MySqlDataReader
        Dim sqlstr As String
        connect.ConnectionString = connection_module.connection
        connect.Open()
        Dim startindex As Integer = 1
        Dim x As Integer
        ITalk_Listview2.Items.Clear()
        ITalk_Listview3.Items.Clear()
        If ComboBox12.Text = "All" Then
            If CheckBox4.Checked = True Then
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where " & _
                    " status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(" & _
                    "@datefrom,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(" & _
                    "@dateto,'%W, %M %d, %Y'))  group by billno order by customername Asc"
            Else
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where " & _
                  " status='Processed' group by billno order by customername Asc"
            End If
        Else
            If CheckBox4.Checked = True Then
                ' CONCAT with wildcards on both sides makes this a substring match, so "Ann" also
                ' matches "Joanne". The customerlist names therefore only need to appear inside
                ' the customer name stored in sales.
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where customername like CONCAT('%', @customername, '%') and " & _
                    "status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(" & _
                    "@datefrom,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(" & _
                    "@dateto,'%W, %M %d, %Y')) group by billno order by employeename Asc"
            Else
                sqlstr = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where customername like CONCAT('%', @customername, '%') and " & _
                  "status='Processed' group by billno order by customername Asc"
            End If
        End If
        cmd = New MySqlCommand(sqlstr, connect)
        cmd.Parameters.AddWithValue("@customername", ComboBox12.Text)
        cmd.Parameters.AddWithValue("@datefrom", DateTimePicker4.Text)
        cmd.Parameters.AddWithValue("@dateto", DateTimePicker7.Text)
        dr = cmd.ExecuteReader
        Dim listitem As ListViewItem
        For x = 1 To dr.FieldCount
            ITalk_Listview2.BeginUpdate()
            While (dr.Read)

                listitem = ITalk_Listview2.Items.Add(dr.Item("billno"))
                ' Unlike searchme1, the total is added without the GHC prefix.
                listitem.SubItems.Add(dr.Item("totalamount"))
                listitem.SubItems.Add(dr.Item("employeename"))
                listitem.SubItems.Add(dr.Item("datetimeprocessed"))
                listitem.SubItems.Add(dr.Item("customername"))


                If listitem.Index Mod 3 = 0 Then
                    listitem.BackColor = Color.PaleGreen
                End If

            End While
            ITalk_Listview2.EndUpdate()

        Next

        connect.Close()
        cmd.Dispose()
        dr.Dispose()
    End Sub

    ''' <summary>
    ''' RadioButton2 means the combo box holds employees, so the employee search runs; otherwise the
    ''' customer search runs. The window title then records the filter used.
    ''' </summary>
    Private Sub ITalk_Button_133_Click(sender As System.Object, e As System.EventArgs) Handles ITalk_Button_133.Click
        If RadioButton2.Checked = True Then
            searchme1()
        Else
            searchme2()
        End If
        If CheckBox4.Checked = True Then
            Me.Text = "All Transactions " & ComboBox12.Text & " (from :" & DateTimePicker4.Text & " - To: " & DateTimePicker7.Text & ")"
        Else
            Me.Text = "All Transactions " & ComboBox12.Text & " (Do Date)"
        End If
    End Sub

   
    ''' <summary>
    ''' Loads the lines of the clicked bill into ITalk_Listview3, giving each line's own qty * price
    ''' as total.
    ''' </summary>
    Private Sub ITalk_Listview2_Click(sender As System.Object, e As System.EventArgs) Handles ITalk_Listview2.Click
        Dim totalamount As Decimal = 0
        Dim sql As String = ""
        Dim cmd, ccmd As MySqlCommand
        Dim connect As New MySqlConnection
        Dim dr, dr1 As MySqlDataReader
        Dim sqlstr As String
        connect.ConnectionString = connection_module.connection
        connect.Open()
        Dim startindex As Integer = 1
        Dim x As Integer
        ITalk_Listview3.Items.Clear()
        sqlstr = "select billno,productname,qty,uom,expiringdate,price,(qty * price) as total from sales where billno = @billno and status='Processed' order by productname Asc"
        cmd = New MySqlCommand(sqlstr, connect)
        ' Needs a focused row in ITalk_Listview2; its first column is the bill number written
        ' there by searchme1 or searchme2.
        cmd.Parameters.AddWithValue("@billno", Me.ITalk_Listview2.FocusedItem.SubItems(0).Text)
        dr = cmd.ExecuteReader
        Dim listitem As ListViewItem
        ' As in the searches, only the first pass of this loop reads rows.
        For x = 1 To dr.FieldCount
            ITalk_Listview3.BeginUpdate()
            While (dr.Read)
                listitem = ITalk_Listview3.Items.Add(dr.Item("billno"))
                listitem.SubItems.Add(dr.Item("productname"))
                listitem.SubItems.Add(dr.Item("qty"))
                listitem.SubItems.Add(dr.Item("uom"))
                listitem.SubItems.Add(dr.Item("price"))
                listitem.SubItems.Add(dr.Item("total"))
                If listitem.Index Mod 3 = 0 Then
                    listitem.BackColor = Color.PaleTurquoise
                End If
            End While
            ITalk_Listview3.EndUpdate()
        Next

        connect.Close()
        cmd.Dispose()
        dr.Dispose()
    End Sub
    ''' <summary>
    ''' Unchecking a checked sort button raises its CheckedChanged, so that button's sorted load
    ''' runs once before the full reload below.
    ''' </summary>
    Private Sub ITalk_Button_214_Click(sender As System.Object, e As System.EventArgs) Handles ITalk_Button_214.Click
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        loadstockuseleft2("")

    End Sub
    ''' <summary>
    ''' Fills ListView1 with every inventory product, its quantity left and its total quantity sold.
    ''' The filter argument chooses the query: "" rebuilds the sold totals, "QTYSOLD" and "QTYLEFT"
    ''' sort by those columns in descending order, and any other value leaves sqlterm unset.
    ''' </summary>
    Public Sub loadstockuseleft2(filter As String)
        Dim sql As String = ""
        Dim cmd As MySqlCommand

        Dim dr As MySqlDataReader
        Dim connect As New MySqlConnection
        connect.ConnectionString = connection_module.connection
        connect.Open()
        Dim startindex As Integer = 1
        Dim x As Integer

        ListView1.Items.Clear()
        Dim sqlterm As String

        If filter = "" Then
            ' One multi-statement batch. It drops and recreates the table temp1 with one total
            ' sold per product, then unions inventory rows that have a sold total with inventory
            ' rows that have none, the latter given 0 as QTYSOLD. Only the last statement returns
            ' the rows read below.
            sqlterm = "drop table if EXISTS temp1;CREATE TABLE temp1 AS select productname as PRODNAME,sum(Qty) as QTYSOLD from (SELECT productname, SUM(Qty) Qty FROM sales GROUP BY productname) as a GROUP BY productname;select * from ((select a.productname,a.qty as QTYLEFT,b.QTYSOLD from inventory a,temp1 b where a.productname = b.PRODNAME GROUP BY a.productname) union (select productname,qty as QTYLEFT,0 AS QTYSOLD from inventory where productname not in (select PRODNAME from temp1))) as x order by productname"

        ElseIf filter = "QTYSOLD" Then
            ' Reads temp1 without creating it, so the "" load must have run against the database
            ' at least once before either sort. The sold figures are only as current as that last
            ' rebuild.
            sqlterm = "select * from ((select a.productname,a.qty as QTYLEFT,b.QTYSOLD from inventory a,temp1 b where a.productname = b.PRODNAME GROUP BY a.productname) union (select productname,qty as QTYLEFT,0 AS QTYSOLD from inventory where productname not in (select PRODNAME from temp1))) as x order by QTYSOLD desc"

        ElseIf filter = "QTYLEFT" Then
            sqlterm = "select * from ((select a.productname,a.qty as QTYLEFT,b.QTYSOLD from inventory a,temp1 b where a.productname = b.PRODNAME GROUP BY a.productname) union (select productname,qty as QTYLEFT,0 AS QTYSOLD from inventory where productname not in (select PRODNAME from temp1))) as x order by QTYLEFT desc"
        End If

        Dim source As New AutoCompleteStringCollection()
        MetroTextBox6.AutoCompleteCustomSource.Clear()
        cmd = New MySqlCommand(sqlterm, connect)
        dr = cmd.ExecuteReader
        Dim listitem As ListViewItem
        For x = 1 To dr.FieldCount
            ListView1.BeginUpdate()
            While (dr.Read)
                ' Each product name also goes into the autocomplete list, so MetroTextBox6
                ' suggests only names shown in the list.
                listitem = ListView1.Items.Add(dr.Item("productname"))
                source.Add(dr.Item("productname"))
                listitem.SubItems.Add(dr.Item("QTYLEFT"))
                listitem.SubItems.Add(dr.Item("QTYSOLD"))
                If listitem.Index Mod 3 = 0 Then
                    listitem.BackColor = Color.PaleGreen
                End If
            End While
            ListView1.EndUpdate()
        Next

        connect.Close()
        cmd.Dispose()
        dr.Dispose()

        ' The source is assigned after the reader loop, so suggestions match the freshly loaded
        ' rows.
        MetroTextBox6.AutoCompleteSource = AutoCompleteSource.CustomSource
        MetroTextBox6.AutoCompleteCustomSource = source
        MetroTextBox6.AutoCompleteMode = AutoCompleteMode.Suggest
        ' Shows how many products are listed.
        Label3.Text = ListView1.Items.Count

    End Sub
    ''' <summary>
    ''' Another way to fill ListView1: it loads inventory first, with "0" sold, then queries the
    ''' sold total for each row one at a time.
    ''' </summary>
    Public Sub loadstockuseleft()
        Dim sql As String = ""
        Dim cmd As MySqlCommand

        Dim dr As MySqlDataReader
        Dim connect As New MySqlConnection
        connect.ConnectionString = connection_module.connection
        connect.Open()
        Dim startindex As Integer = 1
        Dim x As Integer

        ListView1.Items.Clear()
        Dim sqlterm As String = "select productname,qty from inventory order by productname"

        Dim source As New AutoCompleteStringCollection()
        MetroTextBox6.AutoCompleteCustomSource.Clear()
        cmd = New MySqlCommand(sqlterm, connect)
        dr = cmd.ExecuteReader
        Dim listitem As ListViewItem
        For x = 1 To dr.FieldCount
            ListView1.BeginUpdate()
            While (dr.Read)
                listitem = ListView1.Items.Add(dr.Item("productname"))
                source.Add(dr.Item("productname"))
                listitem.SubItems.Add(dr.Item("qty"))
                ' Placeholder for the sold column. It is kept for products that have no sales
                ' rows, because the lookup below then returns no row.
                listitem.SubItems.Add("0")
                If listitem.Index Mod 3 = 0 Then
                    listitem.BackColor = Color.PaleGreen
                End If
            End While
            ListView1.EndUpdate()
        Next

        connect.Close()
        cmd.Dispose()
        dr.Dispose()

        MetroTextBox6.AutoCompleteSource = AutoCompleteSource.CustomSource
        MetroTextBox6.AutoCompleteCustomSource = source
        MetroTextBox6.AutoCompleteMode = AutoCompleteMode.Suggest

        ' One query per listed product, so the number of round trips grows with the inventory
        ' size.
        For Each l As ListViewItem In ListView1.Items
            Dim sqlQry As String = "select productname,sum(Qty) as Qty from (SELECT productname, SUM(Qty) Qty FROM sales GROUP BY productname) as a where productname=@productname GROUP BY productname"
            ' The connection is closed at the end of each pass and after the first load, so it is
            ' reopened here when needed.
            If connect.State = ConnectionState.Closed Then
                connect.Open()
            End If
            Dim sqlcmd As New MySqlCommand(sqlQry, connect)
            sqlcmd.Parameters.AddWithValue("@productname", l.SubItems(0).Text)
            Dim sqlReader As MySqlDataReader = sqlcmd.ExecuteReader()
            If sqlReader.Read Then
                ' Replaces the "0" placeholder in the third column with the summed sales quantity.
                l.SubItems(2).Text = sqlReader("Qty")
            End If
            sqlReader.Close()
            connect.Close()

        Next
        Label3.Text = ListView1.Items.Count
    End Sub

    ''' <summary>
    ''' Searching runs only on Enter, not on each keystroke.
    ''' </summary>
    Private Sub MetroTextBox6_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MetroTextBox6.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchlistview(MetroTextBox6.Text)
        End If
    End Sub
    ''' <summary>
    ''' Selects the next ListView1 row whose text equals searchitem and scrolls it into view. An
    ''' empty search shows a prompt instead.
    ''' </summary>
    Public Sub searchlistview(ByVal searchitem As String)
        Select Case (searchitem)

            Case (String.Empty)
                MessageBox.Show("Please enter search text.")
            Case Else
                Dim startindex As Integer = 0
                Dim li As ListViewItem = Nothing
                ' When the selected row already matches, the search starts after it, so pressing
                ' Enter again moves to the next row with the same name. It does not wrap back to
                ' the top.
                If ListView1.SelectedItems.Count = 1 AndAlso ListView1.SelectedItems(0).Text = searchitem Then
                    startindex = ListView1.SelectedIndices(0) + 1
                End If
                If startindex < ListView1.Items.Count Then
                    Do
                        ' FindItemWithText matches by prefix, so the loop skips rows that only
                        ' start with the search text. For example, with rows "Pen", "Pencil",
                        ' "Pen" and the first one selected, the search starts at index 1, passes
                        ' over "Pencil", and stops at index 2.
                        li = ListView1.FindItemWithText(searchitem, False, startindex)
                        If li Is Nothing OrElse li.Text = searchitem Then
                            Exit Do
                        End If
                        startindex = li.Index + 1
                        If startindex >= ListView1.Items.Count Then
                            Exit Do
                        End If
                    Loop
                End If
                ' The old selection is cleared before any result is applied, so nothing stays
                ' selected when li is Nothing.
                ListView1.SelectedItems.Clear()
                If li Is Nothing Then
                    Exit Sub
                End If
                li.Selected = True
                li.EnsureVisible()
                ' Moves focus to the list so the new selection is highlighted.
                ListView1.Select()
        End Select
    End Sub
    ''' <summary>
    ''' Passes the focused product's name to stock_item_sale_issues through its Label63, then shows
    ''' that form modally.
    ''' </summary>
    Private Sub ViewSaleHistoryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewSaleHistoryToolStripMenuItem.Click
        stock_item_sale_issues.Label63.Text = ListView1.FocusedItem.SubItems(0).Text
        stock_item_sale_issues.ShowDialog()
    End Sub
    ''' <summary>
    ''' A click with any button but the left one selects the row under the pointer and opens
    ''' ContextMenuStrip1 there; clicks on empty space show no menu.
    ''' </summary>
    Private Sub ListView1_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If Not e.Button = Windows.Forms.MouseButtons.Left Then
            Dim item As ListViewItem = ListView1.GetItemAt(e.X, e.Y)
            If Not ListView1.GetItemAt(e.X, e.Y) Is Nothing Then
                Me.ListView1.GetItemAt(e.X, e.Y).Selected = True
                Me.ContextMenuStrip1.Show(Me.ListView1, New Point(e.X, e.Y))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies ListView1 into a new Excel workbook through COM interop while a wait form is shown,
    ''' then offers to save it.
    ''' </summary>
    Private Sub ITalk_Button_12_Click(sender As System.Object, e As System.EventArgs) Handles ITalk_Button_12.Click
        If ListView1.Items.Count > 0 Then
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Exporting Excel")

            Dim count As Integer

            ' Start Excel and get Application object.

            Dim oXL As Microsoft.Office.Interop.Excel.Application
            Dim oWB As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet

            ' Get the reference of this Excel Application
            Dim AppGuid As Guid = New Guid("00024500-0000-0000-C000-000000000046")
            ' Starts an Excel instance; the Nothing check below stops the export when no
            ' application object is returned.
            oXL = Activator.CreateInstance(GetType(Microsoft.Office.Interop.Excel.Application))
            Dim misValue As Object = System.Reflection.Missing.Value

            If oXL Is Nothing Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                MessageBox.Show("Excel is not properly installed!!")
                Return
            End If
            'get a new workbook
            oWB = oXL.Workbooks.Add(misValue)
            oSheet = oWB.Sheets("sheet1")
            count = 1

            ' Add table headers going cell by cell
            For h As Integer = 0 To ListView1.Columns.Count - 1
                ' Row 1 holds the column headers, one cell for each ListView1 column, starting at
                ' column 1.
                oSheet.Cells(1, count) = Me.ListView1.Columns(h).Text.ToString
                count += 1 'do not skip a counter
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Creating columns")

            Next

           
            
            ' Each list row j goes to sheet row j + 2, below the headers. Only the item text and
            ' its first two subitems are copied, matching the three columns that the stock loads
            ' fill.
            For j As Integer = 0 To ListView1.Items.Count - 1
                oSheet.Cells(j + 2, 1) = Me.ListView1.Items(j).Text.ToString
                oSheet.Cells(j + 2, 2) = ListView1.Items(j).SubItems(1).Text
                oSheet.Cells(j + 2, 3) = ListView1.Items(j).SubItems(2).Text

                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
            Next

            Dim sfd As New SaveFileDialog
            Dim sFileName As String
            ' Set Filter and InitialDirectory properties in the SaveFileDialog:'
            sfd.Filter = "Excel Files (*.xlsx)|*.xlsx"
            sfd.FilterIndex = 1
            sfd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            ' Suggest a file name the user can change in the dialog.'
            sfd.FileName = "Stock_Check" & Date.Now.ToString("ddMMyyhhmm")
            ' The default name is stamped with day, month, two-digit year, hour and minute; it is
            ' replaced by the dialog's choice when the user confirms.
            sFileName = "Stock_Check" & Date.Now.ToString("ddMMyyhhmm")

            'fit columns to their content
            oSheet.Columns.AutoFit()
            ' Excel stays hidden and its prompts are suppressed, so closing the workbook later
            ' needs no user input.
            oXL.Visible = False
            oXL.Application.DisplayAlerts = False
            oSheet.Name = "Stock_Check -" & Date.Now.ToString("ddMMyyhhmm")

            ' The wait form is closed before the save dialog, so it does not cover the dialog.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            ' When the dialog is cancelled, the workbook is closed without a save.
            If sfd.ShowDialog = DialogResult.OK Then
                sFileName = sfd.FileName
                oSheet.SaveAs(sFileName)
            End If

            ' Closes the workbook and quits Excel before the COM references are released, so no
            ' Excel process is left running.
            oWB.Close()
            oXL.Quit()
            releaseObject(oXL)
            releaseObject(oWB)
            releaseObject(oSheet)
        Else
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox("Sorry, nothing to export", MsgBoxStyle.Exclamation, "")
        End If
    End Sub
    ''' <summary>
    ''' Any error from ReleaseComObject is swallowed, so cleanup carries on for the remaining
    ''' objects.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        'function that releases objects created in an office application
        'remember to call GC.collect to release all resources of objects not released
        'otherwise the excel process won't go
        'call this way (relObj is an object of type: Excel.Worksheet) releaseObject(relObj)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            ' obj is passed ByVal, so setting it to Nothing clears only this method's copy of the
            ' reference.
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    ''' <summary>
    ''' Maps each sort button to its loadstockuseleft2 filter. The handler also runs when a button
    ''' is unchecked, and it dispatches on that sender's name.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        If sender.name = "RadioButton3" Then
            loadstockuseleft2("QTYSOLD")
        ElseIf sender.name = "RadioButton4" Then
            loadstockuseleft2("QTYLEFT")
        End If
    End Sub

End Class
