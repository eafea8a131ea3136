' Lists pending autosaved sales bills from the sales_autosaved table, shows the header and item
' lines of the bill chosen in ComboBox5, and lets the user send that bill to a counter or delete
' it. On Shown the combo is filled with distinct pending bill numbers. Choosing one fills three
' header labels on the UI thread and then starts autosaved_worker, which reads the item lines on a
' background thread and passes every list change back through Invoke. The autosaved_pending flag
' is set while the worker is busy and cleared on completion, so selections made during a load
' cause exactly one more load.
Imports MySql.Data.MySqlClient
Public Class autosaved_transactions
    ''' <summary>
    ''' Gets a new connection on each ComboBox5 selection; populateproduct declares a local of the
    ''' same name that hides this field.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim sqlstr, sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim role As String

    Private Sub autosaved_transactions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub autosaved_worker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles autosaved_worker.DoWork
        Dim condition As String = ""

        ' The worker builds its own connection instead of using the mysqlconn field, so it does
        ' not share a connection object with the UI-thread handlers.
        Dim myconnection As New MySqlConnection
        Dim mysqlCmd As MySqlCommand = Nothing
        Dim dr As MySqlDataReader = Nothing
        Try
            myconnection.ConnectionString = connection
            myconnection.Open()
            Dim i As Integer = 1

            ' DoWork runs off the UI thread, so clearing the list and reading ComboBox5.Text are
            ' both marshalled through Me.Invoke.
            Me.Invoke(New MethodInvoker(Sub() savedbills_list.Items.Clear()))

            Dim sqlstr1 As String = "select productname,qty,uom,expiringdate,price,totalamount,fromwhere from sales_autosaved where billno = @billno and status = 'Pending'"
            mysqlCmd = New MySqlCommand(sqlstr1, myconnection)
            ' The bill number is read when the worker runs, so a rerun after a quick change loads
            ' whichever bill is selected at that moment.
            mysqlCmd.Parameters.AddWithValue("@billno", CStr(Me.Invoke(New Func(Of String)(Function() ComboBox5.Text))))

            dr = mysqlCmd.ExecuteReader()
            For row As Integer = 1 To dr.FieldCount Step 1
                Me.Invoke(New MethodInvoker(Sub() savedbills_list.BeginUpdate()))
                Dim lvi As ListViewItem
                ' Every line is numbered from i, starting at 1, and added with its own Invoke
                ' between BeginUpdate and EndUpdate to limit repainting.
                While dr.Read
                    lvi = New ListViewItem(CStr(i))
                    lvi.SubItems.Add(dr("productname"))
                    lvi.SubItems.Add(dr("qty"))
                    lvi.SubItems.Add(dr("uom"))
                    lvi.SubItems.Add(dr("expiringdate"))
                    lvi.SubItems.Add(dr("price"))
                    ' The total column is computed as qty times price instead of using the
                    ' selected totalamount column; for example, qty 3 at price 12.50 shows 37.5.
                    lvi.SubItems.Add(dr("qty") * dr("price"))
                    lvi.SubItems.Add(dr("fromwhere"))
                    Me.Invoke(New MethodInvoker(Sub() savedbills_list.Items.Add(lvi)))
                    i = i + 1
                End While
                Me.Invoke(New MethodInvoker(Sub() savedbills_list.EndUpdate()))
            Next
        Finally
            myconnection.Close()
            If mysqlCmd IsNot Nothing Then mysqlCmd.Dispose()
            If dr IsNot Nothing Then dr.Dispose()
        End Try

    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        Dim dr As MySqlDataReader = Nothing
        Try
            Dim mysqlCmd As MySqlCommand
            Dim sql As String = ""
            Dim sql2 As String = ""
            Dim sql3 As String = ""

            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            sql2 = "select customername,employeename,datetimeprocessed from (select customername,employeename,datetimeprocessed from sales_autosaved where billno=@billno)t"

            mysqlCmd = New MySqlCommand
            mysqlCmd.CommandText = sql2
            mysqlCmd.Connection = mysqlconn
            mysqlCmd.Parameters.AddWithValue("@billno", Me.ComboBox5.Text)

            dr = mysqlCmd.ExecuteReader

            ' Only the first matching row sets the labels, and a bill with no rows leaves the
            ' previous values in place.
            If dr.Read Then
                Me.Label36.Text = dr("customername")
                Me.Label35.Text = dr("employeename")
                Me.Label39.Text = dr("datetimeprocessed")
            End If

            mysqlconn.Close()
            dr.Close()

            ' Starts the item-line load only after the header labels are filled. If an earlier
            ' load is still running, the load runs again for this bill once it completes.
            If autosaved_worker.IsBusy Then
                autosaved_pending = True
            Else
                autosaved_worker.RunWorkerAsync()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            If dr IsNot Nothing Then dr.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Both handlers that touch this flag run on the form's thread. Because it is a Boolean, any
    ''' number of selections during one load collapse into a single rerun.
    ''' </summary>
    Private autosaved_pending As Boolean = False

    ''' <summary>
    ''' Starts the queued load after the current one finishes, since RunWorkerAsync cannot be called
    ''' while the worker is busy.
    ''' </summary>
    Private Sub autosaved_worker_rerun(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles autosaved_worker.RunWorkerCompleted
        If autosaved_pending Then
            autosaved_pending = False
            autosaved_worker.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' The status label text decides where the bill goes: counter_sales, the selected tab of
    ''' multi_new_countersales, or pharmacy_main. The form then closes.
    ''' </summary>
    Private Sub ITalk_Button_24_Click(sender As Object, e As EventArgs) Handles ITalk_Button_24.Click
        If ToolStripStatusLabel1.Text = "countersales" Then
            counter_sales.sendtocounter(ComboBox5.Text)
            Me.Close()
        ElseIf ToolStripStatusLabel1.Text = "Multi Counter - Sales" Then
            ' TryCast gives Nothing if the selected tab's Tag is not a multi_counter_sales.
            Dim selectedtab As multi_counter_sales = TryCast(multi_new_countersales.TabControl1.SelectedTab.Tag, multi_counter_sales)
            selectedtab.sendtocounter(ComboBox5.Text)
            Me.Close()
        Else
            pharmacy_main.sendtocounter(ComboBox5.Text)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Refills ComboBox5 with each pending bill number once. Only MySqlException is caught here,
    ''' and the Finally block closes the reader and connection even after that early Close.
    ''' </summary>
    Sub populateproduct()
        Dim mysqlconn As MySqlConnection = Nothing
        Dim dr2 As MySqlDataReader = Nothing
        Try
            ComboBox5.Items.Clear()
            Dim col As New AutoCompleteStringCollection()
            Dim col2 As New AutoCompleteStringCollection()
            Dim myint As Int32 = 0

            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Dim sql2 As String = "select distinct billno from sales_autosaved where status = 'Pending' "
            Dim mysqlCmd As MySqlCommand
            mysqlCmd = New MySqlCommand
            mysqlCmd.CommandText = sql2
            mysqlCmd.Connection = mysqlconn

            dr2 = mysqlCmd.ExecuteReader

            While dr2.Read
                Me.ComboBox5.Items.Add(dr2("billno"))
            End While

            dr2.Close()
            mysqlconn.Close()
            mysqlCmd.Dispose()
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        Finally
            If dr2 IsNot Nothing Then dr2.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' The bill list loads when the form is first displayed rather than during Load.
    ''' </summary>
    Private Sub autosaved_transactions_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        populateproduct()
    End Sub

    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        ' Removes every row for the bill, whatever its status. The text is escaped before it is
        ' placed inside the quoted literal.
        Dim sql As String = "delete from sales_autosaved where billno = '" & MySqlHelper.EscapeString(ComboBox5.Text) & "'"
        deletefromdatabasetable(sql, "")
        ' Clears the list and labels and re-queries the combo so the deleted bill no longer
        ' appears.
        savedbills_list.Items.Clear()
        Me.Label36.Text = ""
        Me.Label35.Text = ""
        Me.Label39.Text = ""
        populateproduct()

    End Sub

    Public Delegate Sub FunctionCall(ByVal param As Object)
    Public Delegate Sub FunctionCallauto(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object)
End Class
