' Loads bill lines from MySQL into the form's list views on BackgroundWorker threads, then totals
' them on the UI thread and shows discount and change-due states. It also builds the
' pinned-product buttons and reprints a processed bill as a roll receipt. A combo selection reads
' the bill header at once, then starts a worker. The worker's DoWork marshals its reader loop onto
' the UI thread with Invoke, and its RunWorkerCompleted runs a commitchanges routine that reads
' the filled list back. ITalk_Listview6 and processedbills_list must keep the line total at
' subitem 5, because those routines and the receipt read it there. Pending flags fold selections
' made while a worker is busy into one rerun.
Imports MetroFramework
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

#Region "counterbill"

    ''' <summary>
    ''' Runs on the worker thread and fills ITalk_Listview6 with the autosaved lines of the bill
    ''' whose number is in Label7. Any exception, including one from Open before the Try, ends up in
    ''' RunWorkerCompleted's e.Error.
    ''' </summary>
    Private Sub sendtocounterbill_DoWork(sender As Object, e As DoWorkEventArgs) Handles sendtocounterbill.DoWork

        Dim query As String = ""
        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()
        Dim mysqlcomm As MySqlCommand = Nothing
        Dim readerx As MySqlDataReader = Nothing
        Dim i = 1
        Try

        ' Controls belong to the UI thread, so every read or write of them here goes through
        ' Me.Invoke, which blocks this thread until the UI thread has run the delegate.
        Me.Invoke(Sub() ITalk_Listview6.Items.Clear())

        query = "select productname,qty,uom,expiringdate,price,totalamount,fromwhere,amountpaid,costprice from sales_autosaved where billno = @billno order by productname"
        mysqlcomm = New MySqlCommand(query, mysqlconn)
        ' Label7 is read through Invoke so the bill number is taken on the UI thread at the moment
        ' the query is built.
        mysqlcomm.Parameters.AddWithValue("@billno", Me.Invoke(Function() Label7.Text))
        readerx = mysqlcomm.ExecuteReader

        ' The whole reader loop runs inside one Invoke. The worker thread waits while the UI
        ' thread consumes the reader, and only then reaches the Finally that disposes it.
        Me.Invoke(Sub()
        For a As Integer = 1 To readerx.FieldCount Step 1
            ITalk_Listview6.BeginUpdate()

            Do While readerx.Read

                ' Column layout: 0 row number, 1 name, 2 qty, 3 uom, 4 price, 5 line total, 6 cost
                ' price, 7 source. commitchanges_counterbill sums subitem 5, so keep the line
                ' total at that index.
                With ITalk_Listview6.Items.Add(i)

                    .SubItems.Add(readerx("productname"))
                    .SubItems.Add(readerx("qty"))
                    .SubItems.Add(readerx("uom"))
                    .SubItems.Add(readerx("price"))
                    ' The line total is computed from the row, qty times price, rather than read
                    ' from the stored totalamount column; for example, 3 at 12.50 gives 37.5.
                    .SubItems.Add(readerx("qty") * readerx("price"))
                    .SubItems.Add(readerx("costprice"))
                    .SubItems.Add(readerx("fromwhere"))

                    ' Every row overwrites TextBox2, so the amount paid of the last row read (last
                    ' product name in sort order) is the one left for the change calculation.
                    TextBox2.Text = readerx("amountpaid")
                    i = i + 1

                End With

            Loop
            ITalk_Listview6.EndUpdate()
        Next
                  End Sub)

        Finally
            ' Finally releases the reader, then the command, then the connection, whether the load
            ' succeeded or threw.
            If readerx IsNot Nothing Then readerx.Dispose()
            If mysqlcomm IsNot Nothing Then mysqlcomm.Dispose()
            mysqlconn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' On failure it shows the full exception and stops, so the totals and the saved-bill panel
    ''' keep their previous state.
    ''' </summary>
    Private Sub sendtocounterbill_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles sendtocounterbill.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            Exit Sub
        End If
        ' Totals are computed only after DoWork has finished filling ITalk_Listview6, which is why
        ' this is called here and not from the selection handlers.
        commitchanges_counterbill()
        Label36.Text = ""
        Label35.Text = ""
        Label39.Text = ""
        savedbills_list.Items.Clear()
        ' Clears the saved-bill selection along with its header labels and lines, so the
        ' saved-bill panel shows no bill.
        ComboBox5.SelectedIndex = -1


        MetroTabControl3.Refresh()
        MetroTabPage5.Refresh()
        ' Rebuilds the pinned-product buttons from dtmodulepinned after the bill is loaded.
        loadpinitems()
    End Sub

    ''' <summary>
    ''' Renumbers and stripes ITalk_Listview6, sums subitem 5, and applies TextBox26 as a discount
    ''' amount. It then compares the result with the amount paid in TextBox2 to show Missing, No
    ''' Change or Change. Any exception, such as non-numeric text, is swallowed and leaves whatever
    ''' fields were already set.
    ''' </summary>
    Sub commitchanges_counterbill()

        Try
            Dim productcount = 1

            Dim totalamount As Decimal = 0
            If ITalk_Listview6.Items.Count > 0 Then
                For b = 0 To ITalk_Listview6.Items.Count - 1
                    ITalk_Listview6.Items(b).SubItems(0).Text = productcount
                    totalamount = totalamount + Convert.ToDecimal(ITalk_Listview6.Items(b).SubItems(5).Text)
                    productcount = productcount + 1
                    ' Rows 0, 3, 6 and so on get AliceBlue; all others are reset to the list's own
                    ' color, so restriping after a change stays consistent.
                    If b Mod 3 = 0 Then
                        ITalk_Listview6.Items(b).BackColor = Color.AliceBlue
                    Else
                        ITalk_Listview6.Items(b).BackColor = ITalk_Listview6.BackColor
                    End If
                Next

                If String.IsNullOrWhiteSpace(TextBox26.Text) Then
                    Label10.Text = totalamount

                Else
                    ' TextBox26 is an amount here and TextBox4 shows it as a percentage of the
                    ' subtotal; for example, 50 off 400 gives 12.50. A subtotal of zero makes this
                    ' divide by zero, which the Catch swallows.
                    TextBox4.Text = Format(((Convert.ToDecimal(TextBox26.Text) * 100) / totalamount), "0.00")
                    totalamount = totalamount - Convert.ToDecimal(TextBox26.Text)
                    Label10.Text = totalamount

                End If


            Else
                ' With no lines, every total is zero and the discount percentage reads 0.00.
                TextBox5.Text = totalamount
                TextBox4.Text = "0.00"
                Label10.Text = totalamount
            End If

            If String.IsNullOrWhiteSpace(TextBox2.Text) Then

            Else
                ' Balance is total minus paid: positive means money is still owed, zero is exact,
                ' negative is change due. For example, total 350 and paid 400 gives -50, which
                ' shows Change.
                TextBox3.Text = (totalamount - Convert.ToDecimal(TextBox2.Text))

                If Convert.ToDecimal(TextBox3.Text) > 0 Then
                    Label28.ForeColor = Color.White
                    Label28.Text = "Missing"
                    GroupBox15.BackColor = Color.Red

                ElseIf Convert.ToDecimal(TextBox3.Text) = 0 Then
                    Label28.ForeColor = Color.FromArgb(0, 177, 89)
                    Label28.Text = "No Change"
                    GroupBox15.BackColor = Color.White

                ElseIf Convert.ToDecimal(TextBox3.Text) < 0 Then
                    Label28.ForeColor = Color.White
                    Label28.Text = "Change"
                    GroupBox15.BackColor = Color.FromArgb(0, 177, 89)

                End If

            End If

            ' TextBox1 shows the number of lines, set on every path that gets this far.
            TextBox1.Text = ITalk_Listview6.Items.Count

        Catch ex As Exception
        End Try

    End Sub


    Sub loadpinitems()
        ' Resets the shared layout position fields before the panel is rebuilt. colorcheck is not
        ' reset, so the button colors continue from where the last build stopped.
        buttonlocationX = 10
        buttonlocationY = 10
        checkbuttonlocation = 0

        FlowLayoutPanel1.Controls.Clear()

        For Each dr As DataRow In dtmodulepinned.Rows

            If String.IsNullOrWhiteSpace(dr("productname")) Then


            Else

                ' The button text carries name and qty separated by "|"; label2_Click splits on
                ' that character to get the name back.
                whattopin(dr("productname") & "|" & dr("qty") & "|")

            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds one 120 by 120 button for a pinned product and wires its click to label2_Click.
    ''' </summary>
    Sub whattopin(ByVal productname As String)
        Dim btnx As New Button()
        With btnx
            .Size = New Size(120, 120)

        End With
        btnx.Text = productname
        btnx.Font = New Font("Tahoma", 10)
        btnx.Visible = True

        Dim dgyu As Color

        ' colorcheck walks colorList2 and wraps to 0 once it reaches Count, so the colors repeat
        ' in order. colorList2 must already be filled by addcolors, because an empty list makes
        ' the index 0 lookup throw.
        If colorcheck = colorList2.Count Then
            colorcheck = 0
            dgyu = colorList2(colorcheck)
            colorcheck = colorcheck + 1
        Else
            dgyu = colorList2(colorcheck)
            colorcheck = colorcheck + 1

        End If

        btnx.BackColor = dgyu

        AddHandler btnx.Click, AddressOf Me.label2_Click
        FlowLayoutPanel1.Controls.Add(btnx)

    End Sub

    ''' <summary>
    ''' Sender is late bound; its text is the "name|qty|" string set in whattopin.
    ''' </summary>
    Private Sub label2_Click(sender As Object, e As EventArgs)
        Dim d = sender.text.ToString()
        ' Only the part before the first "|" is used, so a product name that itself contains "|"
        ' would be cut short there.
        Dim array() As String = d.Split(New Char() {"|"c})
        withorwithoutbasrcode(array(0))
    End Sub

    ''' <summary>
    ''' Clears both lists before refilling, so calling this again does not grow them. colorList2
    ''' holds 18 entries with OrangeRed twice, which sets the cycle length used in whattopin.
    ''' </summary>
    Sub addcolors()
        colorList2.Clear()
        colorListlistview.Clear()

        colorList2.Add(Color.Gold)
        colorList2.Add(Color.LawnGreen)
        colorList2.Add(Color.OrangeRed)
        colorList2.Add(Color.DarkOrange)
        colorList2.Add(Color.Violet)
        colorList2.Add(Color.Pink)
        colorList2.Add(Color.Orange)
        colorList2.Add(Color.Bisque)
        colorList2.Add(Color.OrangeRed)
        colorList2.Add(Color.YellowGreen)
        colorList2.Add(Color.MediumTurquoise)
        colorList2.Add(Color.MistyRose)
        colorList2.Add(Color.DarkSeaGreen)
        colorList2.Add(Color.LightBlue)
        colorList2.Add(Color.PaleTurquoise)
        colorList2.Add(Color.LightPink)
        colorList2.Add(Color.LightSteelBlue)
        colorList2.Add(Color.Beige)

        colorListlistview.Add(Color.Beige)
        colorListlistview.Add(Color.LightSteelBlue)
        colorListlistview.Add(Color.LightPink)
        colorListlistview.Add(Color.PaleTurquoise)
        colorListlistview.Add(Color.LightBlue)
        colorListlistview.Add(Color.MistyRose)
        colorListlistview.Add(Color.MintCream)
        colorListlistview.Add(Color.Thistle)


    End Sub

    ''' <summary>
    ''' One handler serves both Button1 and Button2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, Button1.Click
        populateproduct()
    End Sub


#End Region

#Region "salesrecords"
    ''' <summary>
    ''' ComboBox5 text has the form "billno &gt;&gt; datetimeprocessed"; the query rebuilds that
    ''' same string with concat to find the sale and fill the header labels.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        Try
            Dim mysqlcomm As MySqlCommand
            Dim query1 As String = ""
            Dim mysqlreader As MySqlDataReader
            Dim query As String = ""

            ' Uses the form-level mysqlconn, replaced with a new connection on each selection; the
            ' worker then opens its own connection.
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            query = "select customername,employeename,datetimeprocessed from sales where concat(billno,' >> ',datetimeprocessed)=@billinfo"


            mysqlcomm = New MySqlCommand
            mysqlcomm.CommandText = query
            mysqlcomm.Connection = mysqlconn
            mysqlcomm.Parameters.AddWithValue("@billinfo", ComboBox5.Text)
            mysqlreader = mysqlcomm.ExecuteReader
            If mysqlreader.Read Then
                Label36.Text = mysqlreader("customername")
                Label35.Text = mysqlreader("employeename")
                Label39.Text = mysqlreader("datetimeprocessed")

            End If

            mysqlconn.Close()
            mysqlreader.Close()

            ' RunWorkerAsync throws while the worker is busy, so the request is only flagged.
            ' autosaved_worker_rerun starts it again, and it reads ComboBox5.Text at that point,
            ' so the latest selection is the one loaded.
            If autosaved_worker.IsBusy Then
                autosaved_pending = True
            Else
                autosaved_worker.RunWorkerAsync()
            End If

        Catch ex As Exception
            mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private autosaved_pending As Boolean = False

    ''' <summary>
    ''' Any number of selections made during one run lead to just one extra run.
    ''' </summary>
    Private Sub autosaved_worker_rerun(sender As Object, e As RunWorkerCompletedEventArgs) Handles autosaved_worker.RunWorkerCompleted
        If autosaved_pending Then
            autosaved_pending = False
            autosaved_worker.RunWorkerAsync()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Same lookup as ComboBox5, and it also loads the bill's amount paid and discount into
    ''' TextBox6 and TextBox8 for commitchanges2_counterbill.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox7.SelectedIndexChanged
        Try
            Dim mysqlcomm As MySqlCommand
            Dim query1 As String = ""
            Dim mysqlreader As MySqlDataReader
            Dim query As String = ""

            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            query = "select customername,employeename,datetimeprocessed,amountpaid,discount from sales where concat(billno,' >> ',datetimeprocessed) =@billinfo"

            mysqlcomm = New MySqlCommand
            mysqlcomm.CommandText = query
            mysqlcomm.Connection = mysqlconn
            mysqlcomm.Parameters.AddWithValue("@billinfo", ComboBox7.Text)
            mysqlreader = mysqlcomm.ExecuteReader
            If mysqlreader.Read Then
                Label54.Text = mysqlreader("customername")
                Label53.Text = mysqlreader("employeename")
                Label49.Text = mysqlreader("datetimeprocessed")
                TextBox6.Text = mysqlreader("amountpaid")
                TextBox8.Text = mysqlreader("discount")

            End If

            mysqlconn.Close()
            mysqlreader.Close()


            ' Same busy check and pending flag as ComboBox5, here for autosaved2_worker.
            If autosaved2_worker.IsBusy Then
                autosaved2_pending = True
            Else
                autosaved2_worker.RunWorkerAsync()
            End If
        Catch ex As Exception
            mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private autosaved2_pending As Boolean = False

    Private Sub autosaved2_worker_rerun(sender As Object, e As RunWorkerCompletedEventArgs) Handles autosaved2_worker.RunWorkerCompleted
        If autosaved2_pending Then
            autosaved2_pending = False
            autosaved2_worker.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Totals processedbills_list. Unlike commitchanges_counterbill, TextBox8 is a percentage: a
    ''' subtotal of 200 with 10 gives 180.00. Errors are shown rather than swallowed.
    ''' </summary>
    Sub commitchanges2_counterbill()
        Try
            Dim productcount = 1

            Dim totalamount As Decimal = 0

            For b = 0 To processedbills_list.Items.Count - 1
                processedbills_list.Items(b).SubItems(0).Text = productcount
                totalamount = totalamount + Convert.ToDecimal(processedbills_list.Items(b).SubItems(5).Text)
                productcount = productcount + 1
                ' Only every third row is set to AliceBlue; other rows keep their color, and the
                ' list is cleared and refilled before each call.
                If b Mod 3 = 0 Then
                    processedbills_list.Items(b).BackColor = Color.AliceBlue
                End If
            Next

            TextBox9.Text = Format(totalamount, "0.00")

            If String.IsNullOrWhiteSpace(TextBox8.Text) Then
                Label57.Text = totalamount

            Else
                totalamount = totalamount - ((Convert.ToDecimal(TextBox8.Text) * totalamount) / 100)
                Label57.Text = Format(totalamount, "0.00")

            End If


            ' TextBox7 is total minus paid, with the same sign meaning as the counter bill.
            ' autosaved2_worker_RunWorkerCompleted puts 0 in a blank TextBox6 first, so this
            ' branch runs after a load.
            If String.IsNullOrWhiteSpace(TextBox6.Text) Then
            Else
                TextBox7.Text = (totalamount - Convert.ToDecimal(TextBox6.Text))
                TextBox10.Text = processedbills_list.Items.Count

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reprints the processed bill chosen in ComboBox7 on the receipt printer, as Printroller
    ''' prints a new sale.
    ''' </summary>
    Private Sub ITalk_Button_24_Click(sender As Object, e As EventArgs) Handles ITalk_Button_24.Click
        ' a4receiptnewbills is bound with Handles, so assigning a new PrintDocument keeps
        ' a4receiptnewbills_PrintPage attached. Print raises PrintPage before it returns, which
        ' makes the Dispose after it safe to order here.
        Try
            a4receiptnewbills = New System.Drawing.Printing.PrintDocument()
            a4receiptnewbills.DocumentName = "Receipt"
            ' PaperSize is in hundredths of an inch, so the roll page is 3.14 by 5 inches.
            a4receiptnewbills.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Roll Paper", 314, 500)
            a4receiptnewbills.PrinterSettings.PrinterName = My.Settings.printername
            a4receiptnewbills.Print()
            a4receiptnewbills.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The roll receipt of the processed bill, laid out as pdroller_PrintPage lays out a new sale:
    ''' header, one line per item of processedbills_list, the totals of the tab and the bill's
    ''' EAN-13 (ddMMyy, bill number, yy).
    ''' </summary>
    Private Sub a4receiptnewbills_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles a4receiptnewbills.PrintPage
        Dim g As Graphics = e.Graphics
        Dim WithValues6 As New Font(fontreceipt, 9, FontStyle.Regular)
        Dim WithValues5 As New Font(fontreceipt, 8, FontStyle.Underline)
        Dim WithValues4 As New Font(fontreceipt, 10, FontStyle.Bold)
        Dim p1 As New Pen(Color.Black, 0.5F)
        p1.DashPattern = New Single() {5.0F, 2.0F, 5.0F, 4.0F}
        Dim p8 As New Pen(Color.Black, 0.5F)
        ' The bill number is the part of ComboBox7 text before " >> ".
        Dim billno As String = ComboBox7.Text.Split(New String() {" >> "}, StringSplitOptions.None)(0)
        e.HasMorePages = False

        Dim TextSize As SizeF = g.MeasureString(My.Settings.companyname, WithValues4)
        ' Centers the company name by starting it half the text width left of the page's center.
        g.DrawString(My.Settings.companyname, WithValues4, Brushes.Black, CSng(e.PageBounds.Width / 2 - TextSize.Width / 2), 40)
        g.DrawLine(p1, 5, 52, 255, 52)
        g.DrawString("Customer :" & Label54.Text.ToUpper, WithValues6, Brushes.Black, 5, 60)
        g.DrawString("Transaction #:" & billno, WithValues6, Brushes.Black, 5, 80)
        g.DrawString("Date : " & Label49.Text, WithValues6, Brushes.Black, 5, 100)
        g.DrawString("Employee : " & Label53.Text.ToUpper, WithValues6, Brushes.Black, 5, 120)
        g.DrawLine(p8, 5, 140, 255, 140)
        g.DrawLine(p8, 5, 145, 255, 145)

        Dim y As Integer = 150
        g.DrawString("Qty", WithValues5, Brushes.Black, 5, y)
        g.DrawString("Item", WithValues5, Brushes.Black, 50, y)
        g.DrawString("Price", WithValues5, Brushes.Black, 200, y)
        g.DrawString("Total", WithValues5, Brushes.Black, 250, y)
        ' Item rows start at 170 and step by 15; three items use 170, 185 and 200, leaving y at
        ' 215 and then 216 for the rule below.
        y = 170
        For Each item As ListViewItem In processedbills_list.Items
            ' Reads processedbills_list columns 2 qty, 1 name, 4 price and 5 line total, each cut
            ' to 14 characters to fit its column.
            g.DrawString(Microsoft.VisualBasic.Left(item.SubItems(2).Text, 14), WithValues6, Brushes.Black, 5, y)
            g.DrawString(Microsoft.VisualBasic.Left(item.SubItems(1).Text, 14), WithValues6, Brushes.Black, 50, y)
            g.DrawString(Microsoft.VisualBasic.Left(item.SubItems(4).Text, 14), WithValues6, Brushes.Black, 200, y)
            g.DrawString(Microsoft.VisualBasic.Left(item.SubItems(5).Text, 14), WithValues6, Brushes.Black, 250, y)
            y = y + 15
        Next
        y = y + 1

        g.DrawLine(p1, 5, y, 255, y)
        ' The totals come from the fields set by commitchanges2_counterbill, so they match what
        ' the tab shows.
        g.DrawString("Sub Total : " & TextBox9.Text, WithValues6, Brushes.Black, 110, y + 5)
        g.DrawString("Discount %: " & TextBox8.Text, WithValues6, Brushes.Black, 110, y + 15)
        g.DrawLine(p8, 5, y + 30, 255, y + 30)
        g.DrawString("Overall Total: " & Label57.Text, WithValues6, Brushes.Black, 60, y + 40)
        g.DrawLine(p8, 5, y + 60, 255, y + 60)
        y = y + 80
        Dim TextSize1 As SizeF = g.MeasureString("Thank You for Coming", WithValues6)
        g.DrawString("Thank You for Coming", WithValues6, Brushes.Black, CSng(e.PageBounds.Width / 2 - TextSize1.Width / 2), y)

        Try
            EaN13Barcode1.ShowCheckSum = True
            EaN13Barcode1.ShowBarcodeText = True
            ' Six date digits, the bill number, then two year digits. A four-digit bill number
            ' gives the 12 data digits EAN-13 carries before its check digit. Barcode errors are
            ' shown but do not stop the rest of the page.
            EaN13Barcode1.Value = Date.Now.ToString("ddMMyy") & billno & Date.Now.ToString("yy")
            EaN13Barcode1.PrintToGraphics(g, New Rectangle(e.MarginBounds.X, y + 60, e.MarginBounds.Width, e.MarginBounds.Height))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Fonts and pens made for this page are released once drawing ends.
        WithValues4.Dispose()
        WithValues5.Dispose()
        WithValues6.Dispose()
        p1.Dispose()
        p8.Dispose()
    End Sub

    ''' <summary>
    ''' Blank amount paid and discount become 0 so commitchanges2_counterbill can convert them and
    ''' always reaches the change and count fields.
    ''' </summary>
    Private Sub autosaved2_worker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles autosaved2_worker.RunWorkerCompleted
        If String.IsNullOrWhiteSpace(TextBox6.Text) Then
            TextBox6.Text = 0
        End If

        If String.IsNullOrWhiteSpace(TextBox8.Text) Then
            TextBox8.Text = 0
        End If
        commitchanges2_counterbill()
    End Sub

    ''' <summary>
    ''' Fills savedbills_list with the bill's Processed lines. Its layout differs from the other
    ''' lists, with expiry at 4, price at 5, stored total at 6 and cost at 7. There is no Try, so an
    ''' exception passes to RunWorkerCompleted's e.Error.
    ''' </summary>
    Private Sub autosaved_worker_DoWork(sender As Object, e As DoWorkEventArgs) Handles autosaved_worker.DoWork
        Dim query As String = ""
        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()
        Dim mysqlcomm As MySqlCommand
        Dim readerx As MySqlDataReader
        Dim i = 1
        Me.Invoke(Sub() savedbills_list.Items.Clear())
        query = "select productname,qty,uom,expiringdate,price,totalamount,costprice from sales where concat(billno,' >> ',datetimeprocessed) = @billinfo and status = 'Processed' order by productname "
        mysqlcomm = New MySqlCommand(query, mysqlconn)
        ' ComboBox5 is read when the worker runs, so a rerun started by autosaved_worker_rerun
        ' loads the newest selection.
        mysqlcomm.Parameters.AddWithValue("@billinfo", Me.Invoke(Function() ComboBox5.Text))
        readerx = mysqlcomm.ExecuteReader

        Me.Invoke(Sub()
        For a As Integer = 1 To readerx.FieldCount Step 1
            savedbills_list.BeginUpdate()

            Do While readerx.Read

                With savedbills_list.Items.Add(i)

                    .SubItems.Add(readerx("productname"))
                    .SubItems.Add(readerx("qty"))
                    .SubItems.Add(readerx("uom"))
                    .SubItems.Add(readerx("expiringdate"))
                    .SubItems.Add(readerx("price"))
                    .SubItems.Add(readerx("totalamount"))
                    .SubItems.Add(readerx("costprice"))
                    i = i + 1

                End With

            Loop
            savedbills_list.EndUpdate()
        Next
                  End Sub)

        mysqlconn.Close()
        mysqlcomm.Dispose()
        readerx.Dispose()

    End Sub

    ''' <summary>
    ''' Fills processedbills_list with the columns commitchanges2_counterbill and the receipt read:
    ''' 1 name, 2 qty, 3 uom, 4 price, 5 line total. It has no status filter, so every line of the
    ''' bill is loaded.
    ''' </summary>
    Private Sub autosaved2_worker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles autosaved2_worker.DoWork
        Dim query As String = ""
        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()
        Dim mysqlcomm As MySqlCommand
        Dim readerx As MySqlDataReader
        Dim i = 1

        Me.Invoke(Sub() processedbills_list.Items.Clear())

        query = "select productname,qty,uom,expiringdate,price,totalamount from sales where concat(billno,' >> ',datetimeprocessed) = @billinfo order by productname "
        mysqlcomm = New MySqlCommand(query, mysqlconn)
        mysqlcomm.Parameters.AddWithValue("@billinfo", Me.Invoke(Function() ComboBox7.Text))
        readerx = mysqlcomm.ExecuteReader

        Me.Invoke(Sub()
        For a As Integer = 1 To readerx.FieldCount Step 1
            processedbills_list.BeginUpdate()

            Do While readerx.Read

                With processedbills_list.Items.Add(i)

                    .SubItems.Add(readerx("productname"))
                    .SubItems.Add(readerx("qty"))
                    .SubItems.Add(readerx("uom"))
                    .SubItems.Add(readerx("price"))
                    ' The line total is computed as price times qty, matching the counter bill,
                    ' rather than read from totalamount.
                    .SubItems.Add(readerx("price") * readerx("qty"))
                    i = i + 1

                End With

            Loop
            processedbills_list.EndUpdate()
        Next
                  End Sub)


        ' The connection closes before the command and reader are disposed; this is reached only
        ' when nothing above threw.
        mysqlconn.Close()
        mysqlcomm.Dispose()
        readerx.Dispose()
    End Sub


End Class
