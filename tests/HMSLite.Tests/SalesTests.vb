Imports System.IO
Imports HMS_Lite

''' <summary>002, P18-P28 and P31: counter sales, parked bills, returns, bills, reports, all transactions.</summary>
Public Class SalesTests

    ''' <summary>
    ''' Sold stamps its rows with this long-date text by default, and the tests rebuild the forms'
    ''' entries with it, such as "&lt;bill&gt; &gt;&gt; &lt;date&gt;". A run that crosses midnight
    ''' would therefore see two different days.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToLongDateString() ' as the pickers show it (en-US)

    ''' <summary>Two products in stock, no sales, parked bills, journal or logs.</summary>
    Private Shared Sub Seed()
        ' Every table a sale can touch is emptied, so each test starts from the same two products
        ' and no history. Reports, returns and journal counts can then assert exact totals such as
        ' 20.00 or four entries.
        For Each t In {"inventory", "sales", "sales_autosaved", "journalposting", "userlogs"}
            Exec("delete from " & t)
        Next
        ' Amoxil has 20 in stock at cost 3.00 and sells at 5.00. Panadol has 10 at cost 1.00 and
        ' sells at 2.50. Both have an empty pinned value, so neither is pinned at the start, and
        ' P19 relies on that.
        Exec("insert into inventory (itemcode, productname, genericname, productcategory, uom, qty, costprice, sellingprice, expiringdate, barcode, pinned) values " &
             "('TA1','Amoxil 500','amoxicillin','Antibiotics','Cap',20,3.00,5.00,'n/a','1111',''),('TB2','Panadol','paracetamol','Analgesics','Tab',10,1.00,2.50,'n/a','2222','')")
    End Sub

    ''' <summary>Receipts off (or on, to the given printer), on roll paper.</summary>
    Private Shared Sub Receipts(print As Boolean, Optional printer As String = "PDF")
        ' These are the application's shared default settings, so they outlast a single window.
        ' Tests that turn printing on switch it back off before their window closes.
        HMS_Lite.My.MySettings.Default.printreceipt = If(print, "Yes", "No")
        ' Every test uses the "mini" receipt layout.
        HMS_Lite.My.MySettings.Default.whatprint = "mini"
        ' The default "PDF" printer lets PrintedPdf find the receipt as a file. An empty name is
        ' used in P18 to reach the missing-printer refusal.
        HMS_Lite.My.MySettings.Default.printername = printer
    End Sub

    ''' <summary>A processed sale line written the way pay writes it.</summary>
    Private Shared Sub Sold(bill As String, product As String, qty As Integer, price As Decimal, Optional employee As String = "admin", Optional customer As String = "Walk In", Optional day As String = Nothing)
        ' The row goes straight into the sales table and does not lower inventory. In P31, for
        ' example, stock left still reads 20 and 10 after sales of 3 and 3. Cost is fixed at 1.00
        ' and discount at 0.00. The total is qty × price as text, so 4 × 5.00 gives 20.00.
        Exec("insert into sales (billno, customername, employeename, datetimeprocessed, productname, qty, uom, price, discount, totalamount, amountpaid, status, costprice) values (@p0,@p1,@p2,@p3,@p4,@p5,'Tab',@p6,'0.00',@p7,'0','Processed',1.00)",
             bill, customer, employee, If(day, Today), product, qty, price, (qty * price).ToString())
    End Sub

    ''' <summary>Signs in to PHARMACY and hands pharmacy_main to the test.</summary>
    Private Shared Function AtPharmacy(onOpen As Action(Of pharmacy_main)) As String
        ' The sign-in result exposes the button that opens pharmacy_main. The test body runs
        ' inside the WithDialog callback while that window is shown.
        Dim m = TypeSignIn("PHARMACY")
        ' The string WithDialog returns is passed back to the caller. The test's own checks run in
        ' the callback, against the live form.
        Return WithDialog(Sub() m.ITalk_Button_23.PerformClick(), "pharmacy_main", Sub(f) onOpen(DirectCast(f, pharmacy_main)))
    End Function

    ''' <summary>Signs in to PHARMACY and hands the counter-sale tab (Sales, then "C. Sale") to the test.</summary>
    Private Shared Function AtCounter(onOpen As Action(Of pharmacy_main)) As String
        Return AtPharmacy(Sub(pm)
                              ' The Sales tile's handler is called directly by name, because it is
                              ' a menu click and not a button with PerformClick. It must run
                              ' before the tab button below exists in a usable state.
                              Raise(pm, "ToolStripMenuItem18_Click") ' the Sales tile
                              pm.ITalk_Button_115.PerformClick()
                              onOpen(pm)
                          End Sub)
    End Function

    ''' <summary>The texts of a list's rows, cells joined by "|".</summary>
    Private Shared Function Rows(list As ListView) As List(Of String)
        ' SubItems includes the item's own text as its first entry, so a row reads from its first
        ' column. An inventory row, for example, reads "Panadol|10|3".
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).ToList()
    End Function

    ''' <summary>Types a product and clicks "Go"; in the pop-up, the quantity and "Add".</summary>
    Private Shared Function AddLine(pm As pharmacy_main, product As String, qty As Integer) As String
        ' Holds the messages raised by the pop-up's Add click, which happens inside the callback.
        Dim said = ""
        ' The product is chosen by typing its name into the box, as a user would, before "Go"
        ' looks it up.
        pm.ComboBox2.Text = product
        ' VB evaluates the left operand of & first. WithDialog, and with it the Add click that
        ' fills said, has therefore finished before said is read and appended. A refusal such as
        ' "Quantity exceeds what is in stock" then reaches the caller.
        Return WithDialog(Sub() pm.Button13.PerformClick(), "popup_countersale",
                          Sub(f)
                              Dim p = DirectCast(f, popup_countersale)
                              ' The quantity is set before Add is clicked. A value above the
                              ' product's stock, such as 21 for Amoxil, is refused by the pop-up.
                              p.NumericUpDown4.Value = qty
                              said = Messages(Sub() p.ITalk_Button_21.PerformClick())
                          End Sub) & said
    End Function

    Private Shared Function Qty(product As String) As Integer
        ' Reads the live stock level, so tests can check what paying, returning or parking did to
        ' it.
        Return CInt(Scalar("select qty from inventory where productname=@p0", product))
    End Function

    Private Shared Function Count(sql As String, ParamArray args() As Object) As Integer
        ' The arguments are passed on as the query's @p0, @p1 … values, in order.
        Return CInt(Scalar(sql, args))
    End Function

    ''' <summary>The text of the newest PDF cups-pdf wrote after the given time, once it holds the expected text.</summary>
    Private Shared Function PrintedPdf(since As Date, expected As String) As String
        ' Only the folders that exist on the machine are searched.
        Dim dirs = {Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"), "/var/spool/cups-pdf/ANONYMOUS"}
        Dim found = ""
        ' The printer writes its file some time after the click, so the search repeats until a
        ' matching file is found or the 30000 limit given to PumpUntil runs out. In that case
        ' found stays "" and the caller's Assert.Contains fails.
        PumpUntil(Function()
                      For Each d In dirs.Where(Function(x) Directory.Exists(x))
                          ' The one-second allowance keeps a file stamped in the same second as
                          ' since from being skipped when file times are coarser than Date.Now.
                          ' Older PDFs from earlier runs are ignored.
                          For Each f In New DirectoryInfo(d).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since.AddSeconds(-1))
                              ' With "-" as its output name, pdftotext writes the extracted text
                              ' to standard output, which is redirected here to be read.
                              Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & f.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                              ' Output is read to the end before waiting for exit, so a long
                              ' document cannot fill the pipe and block the child process.
                              Dim text = p.StandardOutput.ReadToEnd()
                              p.WaitForExit()
                              ' On a single-line If, both statements after the colon belong to
                              ' Then. Only a file containing the expected text is kept, and it
                              ' ends the polling. A receipt still being written is read again on
                              ' the next pass.
                              If text.Contains(expected) Then found = text : Return True
                          Next
                      Next
                      Return False
                  End Function, 30000)
        Return found
    End Function

    <Fact>
    Public Sub P18_TwoLineSaleLowersStockWritesRowsPostsJournalAndPrintsTheReceipt()
        Seed()
        Receipts(True)
        Dim bill = ""
        ' Taken before any click, so the receipt PDF written during payment is newer than this
        ' time.
        Dim started = Date.Now
        AtCounter(Sub(pm)
                      AddLine(pm, "Amoxil 500", 3)
                      ' The second line is added by pressing Enter in the product box, so both
                      ' ways of opening the quantity pop-up are covered.
                      pm.ComboBox2.Text = "Panadol" ' the other way in: Enter in the product box
                      WithDialog(Sub() Raise(pm, "ComboBox2_KeyDown", New KeyEventArgs(Keys.Enter)), "popup_countersale",
                           Sub(f)
                               DirectCast(f, popup_countersale).NumericUpDown4.Value = 2
                               DirectCast(f, popup_countersale).ITalk_Button_21.PerformClick()
                           End Sub)
                      Assert.Equal(2, pm.ITalk_Listview6.Items.Count)
                      ' The counter total is 3 × 5.00 + 2 × 2.50 = 15.00 + 5.00 = 20.00.
                      Assert.Equal(20D, CDec(pm.Label10.Text)) ' 3 x 5.00 + 2 x 2.50
                      bill = pm.Label7.Text
                      ' With both lines in stock and a printer name set, paying raises no
                      ' messages.
                      Assert.Equal("", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      Assert.Equal(0, pm.ITalk_Listview6.Items.Count)
                      ' After payment the list empties and a fresh bill number replaces the paid
                      ' one, so the next sale cannot reuse it.
                      Assert.NotEqual(bill, pm.Label7.Text)
                      ' Printing is switched back off inside the window, so later actions and
                      ' tests do not print.
                      Receipts(False)
                  End Sub)
        ' Stock drops by the quantities sold: 20 − 3 = 17 and 10 − 2 = 8.
        Assert.Equal(17, Qty("Amoxil 500"))
        Assert.Equal(8, Qty("Panadol"))
        ' One row is written per line, marked Processed and credited to the signed-in employee.
        Assert.Equal(2, Count("select count(*) from sales where billno=@p0 and status='Processed' and employeename='admin'", bill))
        Assert.Equal(5D, CDec(Scalar("select sum(qty) from sales where billno=@p0", bill)))
        ' The trailing dot after the bill number keeps a pattern like "Bill No.12." from also
        ' matching bill 123. The bill posts four entries.
        Assert.Equal(4, Count("select count(*) from journalposting where description like @p0", "%Bill No." & bill & ".%"))
        For Each acc In {"000001-CASH ACCOUNT", "000003-SALES ACCOUNT", "000004-COST OF GOODS", "000002-INVENTORY ACCOUNT"}
            ' Debit + credit reads each entry whichever side it is on. Cash and sales carry the
            ' selling total, 20. Cost of goods and inventory carry the cost, 3 × 3.00 + 2 × 1.00 =
            ' 11.
            Assert.Equal(If(acc = "000004-COST OF GOODS" OrElse acc = "000002-INVENTORY ACCOUNT", 11D, 20D), CDec(Scalar("select debit + credit from journalposting where accountname=@p0 and description like @p1", acc, "%Bill No." & bill & ".%"))) ' cost: 3 x 3.00 + 2 x 1.00
        Next
        ' The receipt is found by its transaction line, so a stray PDF from another bill is not
        ' taken.
        Dim receipt = PrintedPdf(started, "Transaction #:" & bill)
        Assert.Contains("Amoxil 500", receipt)
        Assert.Contains("Overall Total: 20", receipt)
    End Sub

    <Fact>
    Public Sub P18_PayRefusesAnEmptyListNoBillNumberAndNoPrinterName()
        Seed()
        Receipts(False)
        AtCounter(Sub(pm)
                      ' The first refusal is an empty list, so nothing else is checked yet.
                      Assert.Equal("Current list is empty", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      AddLine(pm, "Panadol", 1)
                      ' Clearing the bill label on a non-empty list reaches the next refusal.
                      pm.Label7.Text = ""
                      Assert.Equal("Bill No. cannot be empty", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      ' The new-number button restores a bill number, which on this window is four
                      ' characters long.
                      pm.Button5.PerformClick() ' a new bill number
                      Assert.Equal(4, pm.Label7.Text.Length)
                      ' Printing on with an empty printer name gives the last refusal, which is
                      ' raised before anything is written.
                      Receipts(True, "")
                      Assert.Equal("A Receipt name has not been set, please go to settings to do this", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      Receipts(False)
                  End Sub)
        ' None of the three refused payments wrote a sale or touched stock.
        Assert.Equal(0, Count("select count(*) from sales"))
        Assert.Equal(10, Qty("Panadol"))
    End Sub

    <Fact>
    Public Sub P18_QuantityAboveStockAndOutOfStockAreRefused()
        Seed()
        Receipts(False)
        AtCounter(Sub(pm)
                      ' 21 asked against 20 in stock is refused in the pop-up, and no line reaches
                      ' the list.
                      Assert.Equal("Quantity exceeds what is in stock", AddLine(pm, "Amoxil 500", 21))
                      Assert.Equal(0, pm.ITalk_Listview6.Items.Count)
                      AddLine(pm, "Amoxil 500", 2)
                      ' A line whose stock is then sold out elsewhere: the pay check names it.
                      AddLine(pm, "Panadol", 1)
                      ' The stock runs out after the line was added, so only the check made at
                      ' payment can catch it.
                      Exec("update inventory set qty=0 where productname='Panadol'")
                      ' The payment is refused for the whole bill. Amoxil stays at 20 even though
                      ' its own line was in stock.
                      Assert.Equal("The following items are out of stock - Panadol", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                  End Sub)
        Assert.Equal(0, Count("select count(*) from sales"))
        Assert.Equal(20, Qty("Amoxil 500"))
    End Sub

    <Fact>
    Public Sub P19_PinAndUnpinAQuickSaleProduct()
        Seed()
        Receipts(False)
        AtCounter(Sub(pm)
                      pm.ComboBox2.Text = "Panadol"
                      WithDialog(Sub() pm.Button13.PerformClick(), "popup_countersale",
                           Sub(f)
                               Dim p = DirectCast(f, popup_countersale)
                               ' The pop-up's pin button shows the opposite action to the
                               ' product's current state. Pressing it switches both the label and
                               ' the stored pinned value.
                               Assert.Equal("+ Pin Item", p.Button1.Text)
                               p.Button1.PerformClick()
                               Assert.Equal("UnPin Item", p.Button1.Text)
                           End Sub)
                      ' Pinning stores "Yes" in the inventory row.
                      Assert.Equal("Yes", Scalar("select pinned from inventory where productname='Panadol'"))
                      ' Single also proves that exactly one quick-sale button exists, since the
                      ' seed pins nothing.
                      Dim pin = DirectCast(pm.FlowLayoutPanel1.Controls.Cast(Of Control).Single(), Button)
                      ' The button text carries the product and its stock, 10, joined by "|".
                      Assert.Equal("Panadol|10|", pin.Text)
                      ' The pinned button opens its product's pop-up, where it is unpinned again.
                      WithDialog(Sub() pin.PerformClick(), "popup_countersale",
                           Sub(f)
                               Dim p = DirectCast(f, popup_countersale)
                               ' The pop-up opened from the pinned button is already filled with
                               ' that product.
                               Assert.Equal("Panadol", p.MetroTextBox1.Text)
                               p.Button1.PerformClick()
                               Assert.Equal("+ Pin Item", p.Button1.Text)
                           End Sub)
                      ' Unpinning removes the button from the panel at once and stores "" in the
                      ' row again.
                      Assert.Equal(0, pm.FlowLayoutPanel1.Controls.Count)
                  End Sub)
        Assert.Equal("", Scalar("select pinned from inventory where productname='Panadol'"))
    End Sub

    <Fact>
    Public Sub P20_ParkResumeProcessAndDeleteABill()
        Seed()
        Receipts(False)
        Dim bill = "", bill2 = ""
        AtCounter(Sub(pm)
                      AddLine(pm, "Amoxil 500", 2)
                      AddLine(pm, "Panadol", 4)
                      bill = pm.Label7.Text
                      ' Saving parks the bill: the counter list empties and the lines go to
                      ' sales_autosaved as Pending, under the same bill number.
                      Assert.Equal("", Messages(Sub() pm.ITalk_Button_111.PerformClick())) ' Save
                      Assert.Equal(0, pm.ITalk_Listview6.Items.Count)
                      Assert.Equal(2, Count("select count(*) from sales_autosaved where billno=@p0 and status='Pending'", bill))
                      Assert.Equal(20, Qty("Amoxil 500")) ' parking takes nothing from stock

                      WithDialog(Sub() pm.ITalk_Button_126.PerformClick(), "autosaved_transactions",
                           Sub(f)
                               Dim a = DirectCast(f, autosaved_transactions)
                               ' Choosing a parked bill loads its lines. The count is polled
                               ' because they do not appear at the moment of selection.
                               a.ComboBox5.SelectedItem = bill
                               Assert.True(PumpUntil(Function() a.savedbills_list.Items.Count = 2), "the parked lines did not list")
                               a.ITalk_Button_24.PerformClick() ' Process Now
                           End Sub)
                      ' Processing a parked bill puts its lines and number back on the counter.
                      ' The total is 2 × 5.00 + 4 × 2.50 = 20.00, and it takes effect only on the
                      ' following Pay.
                      Assert.True(PumpUntil(Function() pm.ITalk_Listview6.Items.Count = 2 AndAlso pm.Label10.Text <> "0.00"), "the bill did not come back to the counter")
                      Assert.Equal(bill, pm.Label7.Text)
                      Assert.Equal(20D, CDec(pm.Label10.Text))
                      Assert.Equal("", Messages(Sub() pm.ITalk_Button_22.PerformClick()))

                      AddLine(pm, "Panadol", 1)
                      bill2 = pm.Label7.Text
                      Messages(Sub() pm.ITalk_Button_111.PerformClick())
                      WithDialog(Sub() pm.ITalk_Button_126.PerformClick(), "autosaved_transactions",
                           Sub(f)
                               Dim a = DirectCast(f, autosaved_transactions)
                               ' Only the second bill is still parked, so paying the resumed first
                               ' bill removed it from the parked list.
                               Assert.Equal({bill2}, a.ComboBox5.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                               a.ComboBox5.SelectedItem = bill2
                               Assert.True(PumpUntil(Function() a.savedbills_list.Items.Count = 1))
                               ' Deleting a parked bill empties the list here and leaves stock as
                               ' it was. Panadol ends at 10 − 4 = 6, not 5.
                               a.ITalk_Button_21.PerformClick() ' Delete
                               Assert.Equal(0, a.ComboBox5.Items.Count)
                           End Sub)
                  End Sub)
        Assert.Equal(2, Count("select count(*) from sales where billno=@p0", bill))
        ' Only the resumed and paid bill lowered stock: 20 − 2 = 18 and 10 − 4 = 6.
        Assert.Equal(18, Qty("Amoxil 500"))
        Assert.Equal(6, Qty("Panadol"))
        Assert.Equal(0, Count("select count(*) from sales_autosaved"))
    End Sub

    <Fact>
    Public Sub P21_TheCustomerPickedIsOnTheSale()
        Seed()
        Receipts(False)
        Exec("delete from patient_reg")
        Exec("insert into patient_reg (reg_no, surname, othernames) values ('P-76','Owusu','Ama'),('P-77','Mensah','Kofi')")
        Dim bill = ""
        AtCounter(Sub(pm)
                      AddLine(pm, "Panadol", 1)
                      WithDialog(Sub() pm.Button6.PerformClick(), "search_customer",
                           Sub(f)
                               Dim sc = DirectCast(f, search_customer)
                               ' The third cell holds the registration number. The row is found by
                               ' that number, not by its position.
                               Dim row = sc.MetroGrid1gate.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(2).Value) = "P-77")
                               ' Selection is cleared first, so the double-click acts on just the
                               ' chosen row.
                               sc.MetroGrid1gate.ClearSelection()
                               row.Selected = True
                               Raise(sc, "MetroGrid1gate_DoubleClick")
                           End Sub)
                      bill = pm.Label7.Text
                      ' The picked customer is written as "Customer" + bill + "_" + surname and
                      ' other names + "_" + registration number. This is the form P25 and P31
                      ' parse back.
                      Assert.Equal("Customer" & bill & "_Mensah Kofi_P-77", pm.ComboBox1.Text)
                      Assert.Equal("", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                  End Sub)
        ' The customer text goes into the sale rows unchanged.
        Assert.Equal("Customer" & bill & "_Mensah Kofi_P-77", Scalar("select customername from sales where billno=@p0", bill))
    End Sub

    <Fact>
    Public Sub P22_AReturnPutsStockBackAndShowsInTheHistory()
        Seed()
        Receipts(False)
        ' Bill 4100 holds 4 Amoxil at 5.00 and 1 Panadol at 2.50. Inventory is not lowered by
        ' Sold, so stock starts at 20 and 10.
        Sold("4100", "Amoxil 500", 4, 5D)
        Sold("4100", "Panadol", 1, 2.5D)
        AtCounter(Sub(pm)
                      pm.ITalk_Button_113.PerformClick() ' Sales Returned
                      pm.Button2.PerformClick() ' Refresh
                      ' Bills are listed as "<bill> >> <long date>", which is why Today must match
                      ' the form's own date text.
                      pm.ComboBox5.SelectedItem = "4100 >> " & Today
                      Assert.True(PumpUntil(Function() pm.savedbills_list.Items.Count = 2), "the bill's lines did not list")
                      Assert.Equal("admin", pm.Label35.Text)
                      ' Only the checked line is returned. The Panadol line stays Processed.
                      pm.savedbills_list.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "Amoxil 500").Checked = True
                      Assert.Equal("Process Completed Successfully", Messages(Sub() pm.ITalk_Button_23.PerformClick()))
                      ' The returned line drops out of the bill's list, and one line remains.
                      Assert.Equal(1, pm.savedbills_list.Items.Count)

                      pm.ITalk_Button_112.PerformClick() ' Return History
                      Assert.True(PumpUntil(Function() pm.ITalk_Listview9.Items.Count = 1), "the history did not list the return")
                      ' The history row begins with bill, product and the quantity returned, 4.
                      Assert.StartsWith("4100|Amoxil 500|4|", Rows(pm.ITalk_Listview9)(0))
                  End Sub)
        ' Returning puts the quantity back: 20 + 4 = 24. Panadol is unchanged at 10.
        Assert.Equal(24, Qty("Amoxil 500"))
        Assert.Equal(10, Qty("Panadol"))
        Assert.Equal("returned", Scalar("select status from sales where productname='Amoxil 500'"))
        Assert.Equal("Processed", Scalar("select status from sales where productname='Panadol'"))
        ' The return is debited at its selling value, 4 × 5.00 = 20.
        Assert.Equal(20D, CDec(Scalar("select debit from journalposting where accountname='000010-SALES RETURNS AND ALLOWANCES'")))
        ' The four entries name the bill's customer alike, under references CS and the day, month and year.
        Assert.Equal("Sales Return by Walk In on Bill No.4100 >> " & Today & ".", Scalar("select group_concat(distinct description) from journalposting"))
        ' The reference starts with CS and today's day, month and two-digit year.
        Assert.Equal(4, Count("select count(*) from journalposting where referenceid like @p0", "CS" & Date.Now.ToString("ddMMyy") & "%"))
    End Sub

    <Fact>
    Public Sub P23_ABillIsFoundAndReprinted()
        Seed()
        Receipts(False)
        ' Customer4321 is used so the receipt's customer line can be told apart from the default
        ' "Walk In".
        Sold("4321", "Amoxil 500", 2, 5D, customer:="Customer4321")
        Sold("4321", "Panadol", 2, 2.5D, customer:="Customer4321")
        Dim started = Date.Now
        AtCounter(Sub(pm)
                      pm.ITalk_Button_114.PerformClick() ' Process Bill
                      pm.Button1.PerformClick() ' Refresh
                      pm.ComboBox7.SelectedItem = "4321 >> " & Today
                      ' The bill total is 2 × 5.00 + 2 × 2.50 = 15.00. The poll waits until both
                      ' lines and the label are loaded.
                      Assert.True(PumpUntil(Function() pm.processedbills_list.Items.Count = 2 AndAlso pm.Label57.Text = "15.00"), "the bill did not show")
                      Assert.Equal("Customer4321", pm.Label54.Text)
                      Assert.Equal("15.00", pm.TextBox9.Text)
                      ' Printing is turned on only for the reprint, so loading the bill prints
                      ' nothing.
                      Receipts(True)
                      Assert.Equal("", Messages(Sub() pm.ITalk_Button_24.PerformClick())) ' Print
                      Receipts(False)
                  End Sub)
        Dim receipt = PrintedPdf(started, "Transaction #:4321")
        ' The receipt shows the customer in capitals.
        Assert.Contains("CUSTOMER4321", receipt)
        Assert.Contains("Overall Total: 15.00", receipt)
    End Sub

    <Fact>
    Public Sub P24_DayProductAndCategoryReportsTotalTheSalesAndExport()
        Seed()
        Receipts(False)
        Sold("3001", "Amoxil 500", 2, 5D)
        Sold("3001", "Panadol", 4, 2.5D)
        ' Bill 3002 belongs to another employee and is used to test the teller filter.
        Sold("3002", "Panadol", 1, 2.5D, employee:="nurse")
        ' Bill 3003 is dated 40 days back, outside yesterday-to-today, and is used to test the
        ' date filters.
        Sold("3003", "Panadol", 3, 2.5D, day:=Date.Today.AddDays(-40).ToLongDateString())
        Dim file = Path.Combine(Path.GetTempPath(), "DayList.xlsx")
        ' An old export is removed, so the read below can only see this run's file.
        If IO.File.Exists(file) Then IO.File.Delete(file)
        AtPharmacy(Sub(pm)
                       Raise(pm, "RadiologyToolStripMenuItem_Click") ' the Reports tile
                       pm.ITalk_Button_122.PerformClick() ' Day Sales
                       ' The teller list is "All" followed by the employees found on the sales.
                       Assert.Equal({"All", "admin", "nurse"}, pm.ComboBox12.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                       pm.ComboBox12.Text = "admin"
                       pm.CheckBox4.Checked = True
                       pm.DateTimePicker4.Value = Date.Today.AddDays(-1)
                       pm.DateTimePicker7.Value = Date.Today
                       pm.ITalk_Button_119.PerformClick()
                       ' With admin and the date box ticked for yesterday to today, only bill 3001
                       ' counts: 2 × 5.00 + 4 × 2.50 = 20.00.
                       Assert.Equal("20.00", pm.Label91.Text)
                       pm.ComboBox12.Text = "All"
                       pm.CheckBox4.Checked = False
                       pm.ITalk_Button_119.PerformClick()
                       ' With All and the box cleared, 30.00 is reached only by also counting the
                       ' 40-day-old bill: 20.00 + 2.50 + 7.50.
                       Assert.Equal("30.00", pm.Label91.Text)

                       pm.ITalk_Button_121.PerformClick() ' Product Sales
                       pm.ComboBox8.Text = "Panadol"
                       pm.CheckBox1.Checked = True
                       pm.DateTimePicker5.Value = Date.Today.AddDays(-1)
                       pm.DateTimePicker3.Value = Date.Today
                       pm.ITalk_Button_123.PerformClick()
                       ' Panadol from yesterday to today is 10.00 from bill 3001 plus 2.50 from
                       ' bill 3002, giving 12.50. The 7.50 on the old bill is left out.
                       Assert.Equal("12.50", pm.Label13.Text)

                       pm.ITalk_Button_120.PerformClick() ' Category Sales
                       ' The category list is "All" plus the categories of the seeded products, in
                       ' alphabetical order.
                       Assert.Equal({"All", "Analgesics", "Antibiotics"}, pm.ComboBox9.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                       pm.ComboBox9.Text = "All"
                       pm.ITalk_Button_124.PerformClick()
                       ' 30.00 is every sale, the 40-day-old bill included: 10.00 + 10.00 + 2.50 +
                       ' 7.50.
                       Assert.Equal("30.00", pm.Label65.Text)
                       pm.ComboBox9.Text = "Analgesics"
                       pm.ITalk_Button_124.PerformClick()
                       ' Only Panadol is under this category: 10.00 + 2.50 + 7.50 = 20.00.
                       Assert.Equal("20.00", pm.Label65.Text)

                       ' The day list goes to the workbook the save dialog names.
                       pm.ITalk_Button_122.PerformClick()
                       pm.ComboBox12.Text = "admin"
                       pm.ITalk_Button_119.PerformClick()
                       ' The export path comes from the save dialog, and WithFile is given the
                       ' temp file to supply there.
                       WithFile(Sub() pm.ITalk_Button_25.PerformClick(), file)
                   End Sub)
        ' The export is read back as plain text, and its cells are separated by tabs.
        Dim sheet = IO.File.ReadAllText(file)
        Assert.Contains("3001" & vbTab & "Amoxil 500" & vbTab & "2" & vbTab & "Tab" & vbTab & vbTab & "5.00" & vbTab & "10.00" & vbTab & "admin" & vbTab & Today & vbTab & "Walk In", sheet)
        Assert.Contains("3001" & vbTab & "Panadol" & vbTab & "4", sheet)
        ' The admin filter is still applied at export time, so the other employee's bill is
        ' absent.
        Assert.DoesNotContain("3002", sheet)
    End Sub

    <Fact>
    Public Sub P25_PayerSummaryListsAPatientsBillsAndLines()
        Seed()
        Exec("delete from patient_reg")
        ' Both patients are under the same payee type with different payee names. The second name
        ' selects just one patient.
        Exec("insert into patient_reg (reg_no, surname, othernames, payeetype, payeeinfo1, payeeinfo2, gender, age) values ('P-77','Mensah','Kofi','Insurance','NHIS','N-1','Male',40),('P-78','Boateng','Yaa','Insurance','Glico','G-1','Female',30)")
        Sold("6001", "Amoxil 500", 2, 5D, customer:="Customer6001_Mensah Kofi_P-77")
        Sold("6001", "Panadol", 2, 2.5D, customer:="Customer6001_Mensah Kofi_P-77")
        Sold("6002", "Panadol", 4, 2.5D, customer:="Customer6002_Mensah Kofi_P-77")
        Sold("6003", "Panadol", 1, 2.5D, customer:="Customer6003_Boateng Yaa_P-78")
        AtPharmacy(Sub(pm)
                       Raise(pm, "ToolStripMenuItem18_Click")
                       pm.MetroTabControl1.SelectedTab = pm.MetroTabPage16 ' the "Summary Report" tab
                       pm.ComboBox11.SelectedItem = "Insurance"
                       ' The payee-name list follows the patients' order, not alphabetical order.
                       Assert.Equal({"NHIS", "Glico"}, pm.ComboBox10.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                       pm.ComboBox10.SelectedItem = "NHIS"
                       Assert.Equal(1, pm.ListView2.Items.Count)
                       pm.ListView2.Items(0).Selected = True
                       ' Selection and focus are both set before the click handler runs, so it has
                       ' a row to act on.
                       pm.ListView2.FocusedItem = pm.ListView2.Items(0)
                       Raise(pm, "ListView2_Click")
                       Assert.Equal("Mensah Kofi", pm.TextBox11.Text)
                       pm.DateTimePicker9.Value = Date.Today.AddDays(-1)
                       pm.DateTimePicker10.Value = Date.Today
                       ' The search uses the date pickers, so yesterday to today covers the day
                       ' Sold stamps.
                       pm.Button3.PerformClick() ' Search
                       Assert.Equal({"6001", "6002"}, pm.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(x) x).ToArray())
                       ' The first patient has bills 6001 and 6002 with three lines between them.
                       ' 6003 belongs to the other patient.
                       Assert.Equal(3, pm.ITalk_Listview3.Items.Count)
                       ' The total is 2 × 5.00 + 2 × 2.50 + 4 × 2.50 = 10 + 5 + 10 = 25.
                       Assert.Equal(25D, CDec(pm.Label69.Text))
                       pm.ITalk_TabControl1.SelectedTab = pm.TabPage2 ' BILLS
                       pm.ListView1.FocusedItem = pm.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "6001")
                       Raise(pm, "ListView1_Click")
                       ' Clicking bill 6001 on the BILLS tab lists its two lines.
                       Assert.Equal(2, pm.ListView3.Items.Count)
                   End Sub)
    End Sub

    ''' <summary>pharmacy_main's "move" button opens counter_sales, which sells through popcounterchange.</summary>
    <Fact>
    Public Sub P26_ASaleInTheCounterSalesWindow()
        Seed()
        Receipts(False)
        Dim bill = ""
        AtCounter(Sub(pm)
                      WithDialog(Sub() pm.ITalk_Button_125.PerformClick(), "counter_sales",
                           Sub(f)
                               Dim cs = DirectCast(f, counter_sales)
                               Assert.Equal("admin", cs.Label9.Text)
                               ' Both sales in this window use the same two lines, and each Add
                               ' must raise no messages.
                               Dim addLines = Sub()
                                                  For Each line In {Tuple.Create("Amoxil 500", 2), Tuple.Create("Panadol", 2)}
                                                      cs.ComboBox2.Text = line.Item1
                                                      WithDialog(Sub() cs.Button8.PerformClick(), "popcounterchange",
                                                           Sub(p)
                                                               DirectCast(p, popcounterchange).NumericUpDown4.Value = line.Item2
                                                               Assert.Equal("", Messages(Sub() DirectCast(p, popcounterchange).ITalk_Button_21.PerformClick()))
                                                           End Sub)
                                                  Next
                                              End Sub
                               addLines()
                               Assert.Equal(2, cs.ITalk_Listview1.Items.Count)
                               ' The total is 2 × 5.00 + 2 × 2.50 = 15.00.
                               Assert.Equal(15D, CDec(cs.Label2.Text))
                               bill = cs.Label7.Text
                               ' This window issues five-character bill numbers, where
                               ' pharmacy_main issues four.
                               Assert.Equal(5, bill.Length)
                               Assert.Equal("", Messages(Sub() cs.ITalk_Button_22.PerformClick())) ' Process Pay - F2
                               Assert.Equal(0, cs.ITalk_Listview1.Items.Count)

                               ' A line deleted from a bill with a discount and an amount paid: the total keeps the discount off.
                               addLines()
                               cs.TextBox5.Text = "1" ' discount
                               cs.TextBox2.Text = "20" ' paid
                               cs.ITalk_Listview1.FocusedItem = cs.ITalk_Listview1.Items(0)
                               ' Delete removes the focused first line, Amoxil. The total is then
                               ' worked out again from what is left.
                               Raise(cs, "ITalk_Listview1_KeyDown", New KeyEventArgs(Keys.Delete))
                               ' Panadol 2 × 2.50 = 5.00, less the 1.00 discount, gives 4.00. The
                               ' amount paid does not enter the total.
                               Assert.Equal(4D, CDec(cs.Label2.Text)) ' Panadol 2 x 2.50, less 1.00
                           End Sub)
                  End Sub)
        Assert.Equal(2, Count("select count(*) from sales where billno=@p0 and employeename='admin' and status='Processed'", bill))
        ' Only the paid bill lowered stock: 20 − 2 = 18 and 10 − 2 = 8.
        Assert.Equal(18, Qty("Amoxil 500"))
        Assert.Equal(8, Qty("Panadol"))
        Assert.Equal(4, Count("select count(*) from journalposting where description like @p0", "%Bill No." & bill & ".%"))
        ' Cost of goods and inventory carry the items' cost (2 x 3.00 + 2 x 1.00); the four entries share one reference, CS and the day, month and year.
        Assert.Equal(8D, CDec(Scalar("select debit from journalposting where accountname='000004-COST OF GOODS' and description like @p0", "%Bill No." & bill & ".%")))
        Assert.Equal(8D, CDec(Scalar("select credit from journalposting where accountname='000002-INVENTORY ACCOUNT' and description like @p0", "%Bill No." & bill & ".%")))
        ' All four entries share one reference: CS, ddMMyy, then exactly six digits.
        Assert.Matches("^CS" & Date.Now.ToString("ddMMyy") & "\d{6}$", CStr(Scalar("select group_concat(distinct referenceid) from journalposting where description like @p0", "%Bill No." & bill & ".%")))
    End Sub

    <Fact>
    Public Sub P27_TheCashiersSalesForToday()
        Seed()
        Receipts(False)
        Sold("7001", "Amoxil 500", 2, 5D)
        Sold("7002", "Panadol", 2, 2.5D)
        ' Bill 7003 belongs to another employee, so the signed-in cashier's view leaves it out.
        Sold("7003", "Panadol", 9, 2.5D, employee:="nurse")
        ' Bill 7004 is dated yesterday, so "today" leaves it out.
        Sold("7004", "Panadol", 9, 2.5D, day:=Date.Today.AddDays(-1).ToLongDateString())
        AtCounter(Sub(pm)
                      WithDialog(Sub() pm.ITalk_Button_125.PerformClick(), "counter_sales",
                           Sub(f)
                               Dim cs = DirectCast(f, counter_sales)
                               cs.ITalk_Button_11.PerformClick() ' Today's Sales
                               Assert.True(cs.Panel1.Visible)
                               ' Only 7001 at 2 × 5.00 and 7002 at 2 × 2.50 count, giving 15.00.
                               Assert.Equal("15.00", cs.Label91.Text)
                               Assert.Equal({"7001", "7002"}, cs.ITalk_Listview2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(x) x).ToArray())
                           End Sub)
                  End Sub)
    End Sub

    <Fact>
    Public Sub P28_ASaleInAMultiCounterTab()
        Seed()
        Receipts(False)
        Dim bill = ""
        ' This role opens the multi-tab counter window instead of pharmacy_main.
        Dim m = TypeSignIn("PHARMACY USER")
        WithDialog(Sub() m.ITalk_Button_23.PerformClick(), "multi_new_countersales",
             Sub(f)
                 Dim mn = DirectCast(f, multi_new_countersales)
                 mn.AddFomrToolStripMenuItem.PerformClick() ' New Counter Sale
                 ' Each new tab keeps its counter-sale form in the tab's Tag, so the test reaches
                 ' the form through the selected tab.
                 Dim mc = DirectCast(mn.TabControl1.SelectedTab.Tag, multi_counter_sales)
                 ' The bill number appears only after a delay, so the test polls for its five
                 ' characters.
                 Assert.True(PumpUntil(Function() mc.Label7.Text.Length = 5), "no bill number")
                 Assert.Equal("admin", mc.Label9.Text)
                 mc.ComboBox2.Text = "Panadol"
                 WithDialog(Sub() mc.Button8.PerformClick(), "multi_popcounterchange",
                      Sub(p)
                          DirectCast(p, multi_popcounterchange).NumericUpDown4.Value = 3
                          Assert.Equal("", Messages(Sub() DirectCast(p, multi_popcounterchange).ITalk_Button_21.PerformClick()))
                      End Sub)
                 Assert.Equal(1, mc.ITalk_Listview1.Items.Count)
                 ' The total is 3 × 2.50 = 7.50.
                 Assert.Equal(7.5D, CDec(mc.Label2.Text))
                 bill = mc.Label7.Text
                 Assert.Equal("", Messages(Sub() mc.ITalk_Button_22.PerformClick()))
                 Assert.Equal(0, mc.ITalk_Listview1.Items.Count)
             End Sub)
        Assert.Equal(3, CInt(Scalar("select qty from sales where billno=@p0 and employeename='admin'", bill)))
        ' Stock drops to 10 − 3 = 7.
        Assert.Equal(7, Qty("Panadol"))
        ' Cost of goods and inventory carry the items' cost (3 x 1.00); one reference, CS and the day, month and year.
        Assert.Equal(3D, CDec(Scalar("select debit from journalposting where accountname='000004-COST OF GOODS' and description like @p0", "%Bill No." & bill & ".%")))
        ' Inventory is credited at cost, 3 × 1.00 = 3.
        Assert.Equal(3D, CDec(Scalar("select credit from journalposting where accountname='000002-INVENTORY ACCOUNT' and description like @p0", "%Bill No." & bill & ".%")))
        Assert.Matches("^CS" & Date.Now.ToString("ddMMyy") & "\d{6}$", CStr(Scalar("select group_concat(distinct referenceid) from journalposting where description like @p0", "%Bill No." & bill & ".%")))
    End Sub

    <Fact>
    Public Sub P31_BillsByTellerOrCustomerAndStockSoldAgainstLeft()
        Seed()
        ' Two registered patients; a sale carries the one picked as "Customer<bill>_<name>_<reg no>".
        Exec("delete from patient_reg")
        Exec("insert into patient_reg (reg_no, surname, othernames) values ('R1','Mensah','Kofi'),('R2','Owusu','Ama')")
        Sold("5001", "Amoxil 500", 3, 5D, customer:="Customer5001_Mensah Kofi_R1")
        Sold("5001", "Panadol", 2, 2.5D, customer:="Customer5001_Mensah Kofi_R1")
        ' The second bill belongs to another employee and another patient, so the teller and
        ' customer filters each keep one bill.
        Sold("5002", "Panadol", 1, 2.5D, employee:="nurse", customer:="Customer5002_Owusu Ama_R2")
        AtPharmacy(Sub(pm)
                       WithDialog(Sub() Raise(pm, "MetroTile8_Click"), "all_transaction",
                            Sub(f)
                                Dim at = DirectCast(f, all_transaction)
                                Assert.Equal({"All", "admin", "nurse"}, at.ComboBox12.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                                at.ComboBox12.Text = "nurse"
                                at.ITalk_Button_133.PerformClick() ' Search, by teller
                                ' Teller rows carry bill, total with a GHC prefix, employee, date
                                ' and customer.
                                Assert.Equal({"5002|GHC2.50|nurse|" & Today & "|Customer5002_Owusu Ama_R2"}, Rows(at.ITalk_Listview2).ToArray())

                                at.RadioButton1.Checked = True ' by customer
                                ' In customer mode the list is rebuilt from the names inside the
                                ' customer field, ahead of "All".
                                Assert.Equal({"All", "Mensah Kofi", "Owusu Ama"}, at.ComboBox12.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
                                at.ComboBox12.Text = "Mensah Kofi"
                                at.ITalk_Button_133.PerformClick()
                                Assert.Equal(1, at.ITalk_Listview2.Items.Count)
                                ' The first customer's single bill totals 3 × 5.00 + 2 × 2.50 =
                                ' 20.
                                Assert.Equal(20D, CDec(at.ITalk_Listview2.Items(0).SubItems(1).Text))
                                at.ITalk_Listview2.FocusedItem = at.ITalk_Listview2.Items(0)
                                Raise(at, "ITalk_Listview2_Click")
                                ' Clicking the focused bill lists its two lines.
                                Assert.Equal(2, at.ITalk_Listview3.Items.Count)

                                at.MetroTabControl1.SelectedTab = at.MetroTabPage4 ' Check Qty Sold Against Qty Left
                                at.ITalk_Button_214.PerformClick() ' Reload
                                ' Each row reads product, stock left and quantity sold. Sold does
                                ' not touch inventory, so stock stays at 20 and 10, while
                                ' Panadol's sold figure sums both bills: 2 + 1 = 3.
                                Assert.Equal({"Amoxil 500|20|3", "Panadol|10|3"}, Rows(at.ListView1).ToArray())
                            End Sub)
                   End Sub)
    End Sub
End Class
