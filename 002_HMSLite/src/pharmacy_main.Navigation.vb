' Code-behind for the pharmacy main form: navigation and list-loading handlers. Most buttons and
' tiles attach a tab page to one of three tab controls and select it, sometimes loading data on
' the way. Several lists are filled from MySQL with a data reader, either directly or from a
' BackgroundWorker that marshals each list change through Invoke. The form-level mysqlconn is
' reused and reassigned by several methods, while the returned-bills worker opens its own
' connection. sendtocounter loads a saved bill's header and pairs with a pending flag and a
' completion handler, so a bill opened while its worker is busy is loaded once the worker
' finishes.
Imports System.IO
Imports System.Data
Imports MySql.Data.MySqlClient
Imports MetroFramework

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Reset to 0 each time the form is shown.
    ''' </summary>
    Private errorsfound As Integer
    ''' <summary>
    ''' Company logo scaled to 600 by 100, or a built-in resource image when no logo file exists,
    ''' set by loadlogo.
    ''' </summary>
    Public Shared logome As Image

    ''' <summary>
    ''' Fills ITalk_Listview5 with stock-update records whose old or new product or generic name
    ''' contains the text in MetroTextBox4, newest first.
    ''' </summary>
    Public Sub manualupdateseach()
        Dim productname As String = ""

        ' The list is emptied first, so it shows only the matches.
        Invoke(New FunctionCall(AddressOf clearlistview3), "")
        ' Assigns a new connection to the shared form-level field, so any earlier connection held
        ' there is no longer referenced by it.
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()
        Dim query As String
        query = "select * from stockupdates where oldproductname like @productname or productname like @productname or oldgenericname like @productname or genericname like @productname order by id desc "
        Dim command As MySqlCommand = New MySqlCommand(query, mysqlconn)
        ' The search text is wrapped in % on both sides for a contains match, so typing "amox"
        ' matches any of the four name columns containing "amox". One parameter serves all four
        ' LIKE clauses.
        command.Parameters.AddWithValue("@productname", "%" & MetroTextBox4.Text & "%")

        Dim adapter As MySqlDataReader = command.ExecuteReader
        Dim count As Integer

        Dim xx = adapter.FieldCount
        ' The loop runs once per result column, but the inner While uses up the reader on the
        ' first pass, so the rows are added only once.
        For count = 1 To xx
            Me.ITalk_Listview5.BeginUpdate()
            While adapter.Read
                ' The item text is column 0 (oldproductname); the ten sub-items that follow put
                ' status at sub-item index 10.
                Dim item As ListViewItem = Me.ITalk_Listview5.Items.Add(adapter.Item("oldproductname"))
                item.SubItems.Add(adapter("productname"))
                item.SubItems.Add(adapter("oldgenericname"))
                item.SubItems.Add(adapter("genericname"))
                item.SubItems.Add(adapter("oldsellingprice"))
                item.SubItems.Add(adapter("sellingprice"))
                item.SubItems.Add(adapter("oldqty"))
                item.SubItems.Add(adapter("qty"))
                item.SubItems.Add(adapter("dateupdated"))
                item.SubItems.Add(adapter("updatedby"))
                item.SubItems.Add(adapter("status"))
            End While
            Me.ITalk_Listview5.EndUpdate()

        Next

        mysqlconn.Close()
        command.Dispose()
        adapter.Dispose()

        Dim yy As Integer

        ' Sets row icons from the status in sub-item 10: "Adjusting Out" gets image 3, "Adjusting
        ' In" gets image 2, and any other status keeps the default.
        For yy = 0 To ITalk_Listview5.Items.Count - 1
            If ITalk_Listview5.Items(yy).SubItems(10).Text = "Adjusting Out" Then
                ITalk_Listview5.Items(yy).ImageIndex = 3
            ElseIf ITalk_Listview5.Items(yy).SubItems(10).Text = "Adjusting In" Then
                ITalk_Listview5.Items(yy).ImageIndex = 2

            End If
        Next
    End Sub
    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles ITalk_Button_12.Click
        MetroTabControl2.Visible = True
        ' Setting Parent attaches the tab page to the tab control, adding it back if it had been
        ' taken off, before it is selected.
        MetroTabPage5.Parent = MetroTabControl2
        MetroTabControl2.SelectedTab = MetroTabPage5
        ' sender is read late-bound, so the caption is the clicked button's text in upper case.
        Label42.Text = sender.text.ToString.ToUpper
        ' The store list is loaded only while inventory_list is still empty, so later visits keep
        ' the items already shown.
        If inventory_list.Items.Count = 0 Then
            loadstores2()
        Else

        End If
    End Sub

    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        MetroTabControl2.Visible = True
        MetroTabPage6.Parent = MetroTabControl2
        MetroTabControl2.SelectedTab = MetroTabPage6
        Label42.Text = sender.text.ToString.ToUpper
    End Sub

    Private Sub ITalk_Button_13_Click(sender As Object, e As EventArgs) Handles ITalk_Button_13.Click
        MetroTabControl2.Visible = True
        MetroTabPage8.Parent = MetroTabControl2
        MetroTabControl2.SelectedTab = MetroTabPage8
        Label42.Text = sender.text.ToString.ToUpper
    End Sub

    Private Sub ITalk_Button_14_Click(sender As Object, e As EventArgs) Handles ITalk_Button_14.Click
        MetroTabControl2.Visible = True
        MetroTabPage9.Parent = MetroTabControl2
        MetroTabControl2.SelectedTab = MetroTabPage9
        Label42.Text = sender.text.ToString.ToUpper

        ' If the stock-updates worker is already running, the click only switches tabs and no
        ' second run is started.
        If stockmanualupdates.IsBusy Then

        Else
            stockmanualupdates.RunWorkerAsync()
        End If
    End Sub

    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage1.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage1
    End Sub

    Private Sub ClinicalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MetroTile4.Click
        MetroTabControl1.Visible = True
        MetroTabPage2.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage2
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles MetroTile11.Click
        MetroTabControl1.Visible = True
        MetroTabPage3.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage3
    End Sub

    Private Sub RadiologyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MetroTile5.Click
        MetroTabControl1.Visible = True
        MetroTabPage4.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage4
    End Sub

    Private Sub LogOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogOutToolStripMenuItem.Click
        ' Closing this form is the whole log-out action in this handler.
        Me.Close()
    End Sub

    Private Sub pharmacy_main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        automa()
        ' Fills ComboBox4 with the 25 integers 0 through 24.
        For i = 0 To 24
            ComboBox4.Items.Add(i)
        Next
        errorsfound = 0
        populateproduct()
        showpinneditems()
    End Sub

    Private Sub ITalk_Button_18_Click(sender As Object, e As EventArgs) Handles MetroTile9.Click, ITalk_Button_18.Click
        ' Any open instance of the dialog is closed before it is shown modally.
        add_item.Close()
        add_item.ShowDialog()
    End Sub

    Private Sub DeleteToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem5.Click
        ' Text recorded in the log entry for the deleted row.
        Dim toberemovedfromtasklist = ITalk_Listview2.FocusedItem.SubItems(1).Text & "_" & ITalk_Listview2.FocusedItem.SubItems(1).Text & "_" & ITalk_Listview2.FocusedItem.SubItems(3).Text
        ' Deletes the inventory row matching the focused item's product name (sub-item 1) and item
        ' code (sub-item 0), then logs the action and removes the row from the list. A focused
        ' item must exist.
        generalquery2("Delete from inventory where productname = @value1 and itemcode = @value2", ITalk_Listview2.FocusedItem.SubItems(1).Text, ITalk_Listview2.FocusedItem.SubItems(0).Text)
        inserttologs2(currentlyloggedIn, currentlyloggedInusername, DateTime.Now.ToString("dd/MM/yyyy hh:mm tt"), "Deleted a duplicate item " & toberemovedfromtasklist & ".")
        ITalk_Listview2.FocusedItem.Remove()
    End Sub

    Private Sub ITalk_Listview2_MouseUp(sender As Object, e As MouseEventArgs) Handles ITalk_Listview2.MouseUp
        ' Only non-left clicks continue; the item under the cursor is selected and the
        ' duplicate-item menu opens at the cursor. Clicking empty space shows no menu.
        If Not e.Button = MouseButtons.Left Then

            Dim item As ListViewItem
            item = Me.ITalk_Listview2.GetItemAt(e.X, e.Y)
            If Not Me.ITalk_Listview2.GetItemAt(e.X, e.Y) Is Nothing Then
                Me.ITalk_Listview2.GetItemAt(e.X, e.Y).Selected = True
                duplicateContextMenuStrip10.Show(Me.ITalk_Listview2, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub ITalk_Button_15_Click(sender As Object, e As EventArgs) Handles MetroTile7.Click, ITalk_Button_15.Click
        all_stock_changes.Close()
        all_stock_changes.ShowDialog()
    End Sub

    Private Sub MetroTile8_Click(sender As Object, e As EventArgs) Handles MetroTile8.Click
        all_transaction.Close()
        all_transaction.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim ftk As New settings
        ftk.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sets logome from companylogo.png in comlogolocation when that file exists, otherwise from a
    ''' built-in resource. Any exception is shown in a message box and leaves logome unchanged.
    ''' </summary>
    Sub loadlogo()
        Try
            If File.Exists(Path.Combine(comlogolocation, "companylogo.png")) Then
                Dim ms As New System.IO.MemoryStream()
                Dim img As Image
                img = Image.FromFile(Path.Combine(comlogolocation, "companylogo.png"))
                img.Save(ms, img.RawFormat)
                img.Dispose()
                ms.Close()
            Else

            End If
            If File.Exists(Path.Combine(comlogolocation, "companylogo.png")) Then
                Dim logo As Image
                logo = Image.FromFile(Path.Combine(comlogolocation, "companylogo.png"))
                ' FixedSizeimage receives the target size 600 by 100 for either source.
                logome = FixedSizeimage(logo, 600, 100)
            Else
                logome = FixedSizeimage(My.Resources._21, 600, 100)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new counter sale: clears the item list and the four text boxes, resets the total
    ''' label to "0.00", generates a bill id, reloads products and pinned items, and shows the sale
    ''' tab.
    ''' </summary>
    Private Sub ITalk_Button_115_Click(sender As Object, e As EventArgs) Handles ITalk_Button_115.Click
        ITalk_Listview6.Items.Clear()
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing
        Label10.Text = "0.00"
        genereatebillid()
        populateproduct()
        loadpinitems()

        Label9.Text = currentlyloggedInusername
        ' ComboBox1 is disabled and focus moves to ComboBox2, so entry starts there.
        ComboBox1.Enabled = False
        ComboBox2.Focus()
        MetroTabControl3.Visible = True
        MetroTabPage7.Parent = MetroTabControl3
        MetroTabControl3.SelectedTab = MetroTabPage7
        Label1.Text = sender.text.ToString.ToUpper
    End Sub

    Private Sub ITalk_Button_125_Click(sender As Object, e As EventArgs) Handles ITalk_Button_125.Click
        maximizecountersale()
    End Sub
    ''' <summary>
    ''' Copies two label values from this form into counter_sales before showing it modally.
    ''' </summary>
    Sub maximizecountersale()
        counter_sales.Close()
        counter_sales.Label9.Text = MetroLabel50.Text
        counter_sales.Text = MetroLabel11.Text
        counter_sales.ShowDialog()
    End Sub
    Private Sub ITalk_Button_114_Click(sender As Object, e As EventArgs) Handles ITalk_Button_114.Click
        MetroTabControl3.Visible = True
        MetroTabPage11.Parent = MetroTabControl3
        MetroTabControl3.SelectedTab = MetroTabPage11
        Label1.Text = sender.text.ToString.ToUpper

    End Sub

    Private Sub ITalk_Button_113_Click(sender As Object, e As EventArgs) Handles ITalk_Button_113.Click
        MetroTabControl3.Visible = True
        MetroTabPage10.Parent = MetroTabControl3
        MetroTabControl3.SelectedTab = MetroTabPage10
        Label1.Text = sender.text.ToString.ToUpper
    End Sub

    Private Sub ITalk_Button_112_Click(sender As Object, e As EventArgs) Handles ITalk_Button_112.Click
        MetroTabControl3.Visible = True
        MetroTabPage12.Parent = MetroTabControl3
        MetroTabControl3.SelectedTab = MetroTabPage12
        Label1.Text = sender.text.ToString.ToUpper
        ' The returned-bills worker is started only when idle; a click while it runs just shows
        ' the tab.
        If Not returnedills.IsBusy Then
            returnedills.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so each ListView change goes through Me.Invoke to the UI thread.
    ''' The list is cleared and then refilled with every sale whose status is 'returned', oldest id
    ''' first.
    ''' </summary>
    Private Sub returnedills_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles returnedills.DoWork
        Dim productname As String = ""
        ' Uses its own connection, not the shared mysqlconn, so this thread opens and closes it
        ' independently of other handlers.
        Dim returnsconn As MySqlConnection = New MySqlConnection
        returnsconn.ConnectionString = connection
        Dim adapter As MySqlDataReader = Nothing
        Try
            returnsconn.Open()
            Dim count As Integer = 1
            Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview9.Items.Clear()))
            Dim query As String
            query = "select billno,datereturned,productname,qty,uom,expiringdate,price,totalamount,customername,employeename,markedby from sales where status = 'returned' order by id Asc "
            Dim command As MySqlCommand = New MySqlCommand(query, returnsconn)
            adapter = command.ExecuteReader
            Dim cc = adapter.FieldCount
            For count = 1 To cc
                Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview9.BeginUpdate()))
                While adapter.Read
                    ' The ListViewItem is built on the worker thread and only added to the control
                    ' inside Invoke. Columns are read by name, so the sub-item order (datereturned
                    ' after totalamount) need not follow the SELECT order.
                    Dim item As New ListViewItem(CStr(adapter.Item("billno")))
                    item.SubItems.Add(adapter("productname"))
                    item.SubItems.Add(adapter("qty"))
                    item.SubItems.Add(adapter("uom"))
                    item.SubItems.Add(adapter("expiringdate"))
                    item.SubItems.Add(adapter("price"))
                    item.SubItems.Add(adapter("totalamount"))
                    item.SubItems.Add(adapter("datereturned"))
                    item.SubItems.Add(adapter("customername"))
                    item.SubItems.Add(adapter("employeename"))
                    item.SubItems.Add(adapter("markedby"))
                    Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview9.Items.Add(item)))

                End While
                Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview9.EndUpdate()))
            Next

            command.Dispose()
        Finally
            ' The Finally block disposes the reader and closes the connection even when the query
            ' or an Invoke call throws.
            If adapter IsNot Nothing Then adapter.Dispose()
            returnsconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the saved bill dfg on the counter-sale tab: shows its number in Label7, fills
    ''' customer, employee and date from sales_autosaved, then starts the bill-loading worker or
    ''' queues a rerun.
    ''' </summary>
    Sub sendtocounter(dfg As String)
        Dim adapter20 As MySqlDataReader = Nothing
        Try
            Dim ukl As String = ""
            Dim lkm As String = ""
            Dim command As MySqlCommand
            Label7.Text = dfg
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            lkm = "select customername,employeename,datetimeprocessed from sales_autosaved where billno=@billno"
            command = New MySqlCommand()
            command.CommandText = lkm
            command.Connection = mysqlconn
            command.Parameters.AddWithValue("@billno", dfg)
            adapter20 = command.ExecuteReader

            ' Only the first matching row is used; when no row matches, the three fields keep
            ' their previous values.
            If adapter20.Read Then
                ComboBox1.Text = adapter20("customername")
                Label9.Text = adapter20("employeename")
                DateTimePicker1.Text = adapter20("datetimeprocessed")
            End If


            mysqlconn.Close()
            adapter20.Close()
            ' If the worker is still running from an earlier bill, it runs again for this bill
            ' once it completes.
            If sendtocounterbill.IsBusy Then
                sendtocounterbill_pending = True
            Else
                sendtocounterbill.RunWorkerAsync()
            End If
            MetroTabControl3.Visible = True
            MetroTabPage7.Parent = MetroTabControl3
            MetroTabControl3.SelectedTab = MetroTabPage7
            Label43.Text = "COUNTER SALE"
        Catch ex As Exception
            If adapter20 IsNot Nothing Then adapter20.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Set when sendtocounter is called while sendtocounterbill is busy; several such calls
    ''' collapse into one rerun.
    ''' </summary>
    Private sendtocounterbill_pending As Boolean = False

    ''' <summary>
    ''' Runs when the bill worker completes and, if a request arrived during that run, clears the
    ''' flag and starts the worker once more. The flag is cleared before the restart, so a request
    ''' made during the rerun is queued again.
    ''' </summary>
    Private Sub sendtocounterbill_rerun(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles sendtocounterbill.RunWorkerCompleted
        If sendtocounterbill_pending Then
            sendtocounterbill_pending = False
            sendtocounterbill.RunWorkerAsync()
        End If
    End Sub
End Class
