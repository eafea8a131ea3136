' Drives the counter sales form's pinned-product panel, product search, bill reload and receipt
' preview. A background worker loads the autosaved lines of the bill numbered in Label7 into the
' list view, sending every control update through Invoke to the UI thread, and on success hands
' off to commitchanges_counterbill. loadpinitems rebuilds the pinned panel from dtmodulepinned and
' gives each button the text name|qty|, so clicks and the remove menu split out the product name.
' Typed search, list selection, pinned buttons and Button8 all pass a product name to
' withorwithoutbasrcode.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Partial Public Class counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts buttons added by whattopin since loadpinitems last reset it to 0.
    ''' </summary>
    Private checkbuttonlocation As Integer
    ''' <summary>
    ''' Index of the next colour to take from colorList2; it wraps to 0 once it reaches the list's
    ''' count.
    ''' </summary>
    Private colorcheck As Integer

    ''' <summary>
    ''' Runs on the worker thread, so each read or write of a control goes through Me.Invoke.
    ''' </summary>
    Private Sub sendtocounterbill_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles sendtocounterbill.DoWork
        Dim wth As String = ""
        Dim strQuery As String
        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        ' An exception from here on ends DoWork and reaches RunWorkerCompleted as e.Error.
        mysqlconn.Open()
        Dim myreader As MySqlDataReader = Nothing
        Dim i As Integer = 1
        Try
        Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview1.Items.Clear()))
        strQuery = "select productname,qty,uom,expiringdate,price,totalamount,fromwhere,amountpaid,costprice from " & "sales_autosaved" & " where billno = @billno order by productname"
        Dim command As New MySqlCommand(strQuery, mysqlconn)
        ' The bill number is read from Label7 on the UI thread and sent as a parameter, not built
        ' into the SQL.
        command.Parameters.AddWithValue("@billno", CStr(Me.Invoke(New Func(Of String)(Function() Label7.Text))))
        myreader = command.ExecuteReader
        For a As Integer = 1 To myreader.FieldCount
            Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview1.BeginUpdate()))
            While myreader.Read
                ' Invoke is synchronous, so the reader is still on the current row while the
                ' lambda copies its columns.
                Me.Invoke(New MethodInvoker(Sub()
                Dim listItem As ListViewItem = Me.ITalk_Listview1.Items.Add(i)
                listItem.SubItems.Add(myreader("productname"))
                listItem.SubItems.Add(myreader("qty"))
                listItem.SubItems.Add(myreader("uom"))
                listItem.SubItems.Add(myreader("price"))
                ' The line total is worked out here rather than taken from totalamount, e.g. qty 2
                ' at price 150 gives 300.
                listItem.SubItems.Add(myreader("qty") * myreader("price"))
                listItem.SubItems.Add(myreader("costprice"))
                listItem.SubItems.Add(myreader("fromwhere"))
                ' Overwritten on every row, so the box ends up showing the amountpaid of the last
                ' row read.
                TextBox2.Text = myreader("amountpaid")

                i = i + 1
                                            End Sub))

            End While
            Me.Invoke(New MethodInvoker(Sub() Me.ITalk_Listview1.EndUpdate()))
        Next
        command.Dispose()
        Finally
            ' The reader and connection are released even when the query or the list update
            ' throws.
            If myreader IsNot Nothing Then myreader.Dispose()
            mysqlconn.Close()
        End Try
    End Sub

    Private Sub sendtocounterbill_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles sendtocounterbill.RunWorkerCompleted
        ' On a failed load the error is shown and commitchanges_counterbill is not called.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            Exit Sub
        End If

        commitchanges_counterbill()

    End Sub
    ''' <summary>
    ''' Only effect on the form is naming the customer after the bill number, e.g. Label7 "15" gives
    ''' "Customer15".
    ''' </summary>
    Public Sub genereatecustomeralone()


        Try

            Dim gift As Integer = 0
            Dim mycon As New MySqlConnection
            mycon.ConnectionString = connection
            If mycon.State = ConnectionState.Closed Then
                mycon.Open()
            End If

            Dim strQuery As String = ("select count(*) as ghj,id as drtd from sales where id = (select max(id) from sales where invno ='')")
            Dim mycadf As New MySqlCommand
            mycadf.CommandText = strQuery
            mycadf.Connection = mycon


            Dim myadapxcv As MySqlDataReader
            myadapxcv = mycadf.ExecuteReader
            If myadapxcv.Read Then

            End If
            myadapxcv.Close()
            mycon.Close()
            ComboBox1.Text = "Customer" + Label7.Text


        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the left panel of SplitContainer1, with the button's arrow text acting as the state.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If Button4.Text = ">" Then
            SplitContainer1.Panel1Collapsed = False
            Button4.Text = "<"
        ElseIf Button4.Text = "<" Then
            SplitContainer1.Panel1Collapsed = True
            Button4.Text = ">"
        End If
    End Sub


    Public Sub whattopin(productname As String)



        Dim bt As New Button()
        bt.Size = New Size(160, 160)
        bt.Text = productname
        bt.Font = New System.Drawing.Font("Tahoma", 14)
        bt.Visible = True

        Dim random As New Random()
        Dim col As Color
        ' Cycles the colours, e.g. with 3 colours the buttons get indices 0, 1, 2, 0, 1 and so on.
        If colorcheck = colorList2.Count Then

            colorcheck = 0
            col = colorList2(colorcheck)
            colorcheck = colorcheck + 1

        Else
            col = colorList2(colorcheck)
            colorcheck = colorcheck + 1
        End If

        bt.BackColor = col
        bt.ContextMenuStrip = MetroContextMenu1
        ' Every pinned button shares label2_Click, which tells them apart only by their text.
        AddHandler bt.Click, AddressOf label2_Click

        FlowLayoutPanel1.Controls.Add(bt)
        checkbuttonlocation = checkbuttonlocation + 1


    End Sub


    Private Sub label2_Click(sender As Object, e As EventArgs)

        ' Button text is built as name|qty|, so "Paracetamol|20|" yields the product name
        ' "Paracetamol".
        Dim clickedLabel As String = sender.text.ToString()
        Dim st() As String = clickedLabel.Split("|")
        withorwithoutbasrcode(st(0))

    End Sub

    ''' <summary>
    ''' Clears the panel and recreates one button per pinned row, skipping rows whose productname is
    ''' blank.
    ''' </summary>
    Public Sub loadpinitems()
        Me.buttonlocationX = 10
        Me.buttonlocationY = 10
        Me.checkbuttonlocation = 0

        Me.FlowLayoutPanel1.Controls.Clear()

        For Each myrow As DataRow In dtmodulepinned.Rows

            If String.IsNullOrWhiteSpace(myrow("productname")) Then

            Else
                whattopin(myrow("productname") & "|" & myrow("qty") & "|")
            End If
        Next
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        withorwithoutbasrcode(ComboBox2.Text)
    End Sub

    Private Sub ToolStripSplitButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripSplitButton1.Click
        change_password.Close()

        change_password.Text = Label9.Text
        change_password.ShowDialog()
    End Sub

    Private Sub RemoveToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem1.Click

        ' The context menu's SourceControl is the pinned button that was right-clicked.
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim con As ContextMenuStrip = CType(item.Owner, ContextMenuStrip)

        Dim sourceControl As Button = CType(con.SourceControl, Button)
        Dim st() As String = sourceControl.Text.Split("|")
        ' Unpins by clearing the inventory row's pinned column, then reloads the pinned data and
        ' rebuilds the buttons.
        deletefromdatabasetable("update inventory set pinned = '' where productname = @value", st(0))
        showpinneditems()
        loadpinitems()

    End Sub

    Private Sub ITalk_Button_160_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ComboBox2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        Try
            If CheckBox1.Checked = False Then
                ' KeyPress fires before the key reaches Text, so the pressed character is appended
                ' to predict the search text.
                Dim filter As String = String.Format("{0}{1}", ComboBox2.Text, e.KeyChar.ToString)

                ' Doubling single quotes keeps an apostrophe in a product name from closing the
                ' LIKE literal in the DataTable filter.
                Dim result() As DataRow = stocklistdt.Select(String.Format("productname LIKE '%{0}%'", filter.Replace("'", "''")))

                ListBox1.Items.Clear()

                For Each rw As DataRow In result
                    ListBox1.Items.Add(rw(0))

                Next
            Else

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Puts the chosen suggestion in ComboBox2, processes it, then clears the suggestions and
    ''' returns focus for the next entry.
    ''' </summary>
    Public Sub secondwithorwithourbarcode()
        Me.ComboBox2.Text = Me.ListBox1.GetItemText(Me.ListBox1.SelectedItem)

        withorwithoutbasrcode(Me.ListBox1.GetItemText(Me.ListBox1.SelectedItem))
        Me.ListBox1.Items.Clear()
        Me.ComboBox2.Focus()
    End Sub
    Private Sub ListBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles ListBox1.DoubleClick
        secondwithorwithourbarcode()

    End Sub

    Private Sub ListBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            secondwithorwithourbarcode()
        Else
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            PictureBox18.Show()
        Else
            PictureBox18.Hide()
        End If

        ComboBox2.Focus()
    End Sub
    Public Sub PrintPreviewrollertest()
        pdroller = New PrintDocument

        With pdroller.DefaultPageSettings
            .Color = False

            ' PaperSize uses hundredths of an inch, so this roll page is 3.14 by 5 inches.
            .PaperSize = New PaperSize("Roll Paper", 314, 500)
            .Landscape = False
        End With

        With pdroller.PrinterSettings
            .PrinterName = My.Settings.printername

        End With

        Dim ppvc As New PrintPreviewDialog()
        ppvc.WindowState = FormWindowState.Maximized
        ppvc.Document = pdroller

        pdroller.DocumentName = "Print of Receipt " & Label7.Text


        ' Both are reset before the preview renders the document.
        Ratio = 1
        CurrRow = 0


        ppvc.Document = pdroller
        ppvc.ShowDialog()
        ' The document is disposed only after the modal preview has closed.
        pdroller.Dispose()
    End Sub

End Class
