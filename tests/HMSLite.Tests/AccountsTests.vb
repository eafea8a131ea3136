Imports HMS_Lite
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' 002, A1-A5: the accounts jobs from the ACCOUNTS sign-in (accounts_main and the forms it opens).
''' Message boxes in nested dialogs may be answered by any open Messages timer, so each test joins
''' every returned text before looking at them.
''' </summary>
Public Class AccountsTests

    ''' <summary>
    ''' Two test days, two days apart. AddPayment stores them as the long-date text held in the
    ''' payments table, and the range tests pick their dates around them.
    ''' </summary>
    Private Shared ReadOnly Day1 As New Date(2024, 3, 4)
    Private Shared ReadOnly Day2 As New Date(2024, 3, 6)
    ''' <summary>
    ''' This is the folder the PDF printer queue writes into. PrintedReceipt watches it for a newly
    ''' created file.
    ''' </summary>
    Private Shared ReadOnly PdfDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
    ''' <summary>
    ''' Excel exports land in this desktop folder. Each test deletes its expected file first, so a
    ''' stale copy cannot satisfy the assertions.
    ''' </summary>
    Private Shared ReadOnly ExcelDir As String = IO.Path.Combine(SpecialDirectories.Desktop, "Extracted_Excel")

    ''' <summary>Two patients of payer "Acme Ltd" and one of "Other Co", a visit each; receipts off.</summary>
    Private Shared Sub Seed()
        ' Empties every table the accounts jobs read, so each test sees only the rows it inserts
        ' itself.
        For Each t In {"payments", "journalposting", "sales", "patient_reg", "visit_details"}
            Exec("delete from " & t)
        Next
        ' Three patients, two sharing the first payer and one with the other, so the payer
        ' statement tests can show that other payers' patients are left out. Each gets one visit
        ' whose id is "V-" plus its reg number, matching what AddPayment stores.
        For Each p In {({"R001", "Mensah", "Kofi", "Acme Ltd", "AC-1"}), ({"R002", "Owusu", "Ama", "Acme Ltd", "AC-2"}), ({"R003", "Boateng", "Yaw", "Other Co", "OC-1"})}
            Exec("insert into patient_reg (reg_no, surname, othernames, payeeinfo1, payeeinfo2) values (@p0,@p1,@p2,@p3,@p4)", p(0), p(1), p(2), p(3), p(4))
            Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit) values (@p0,@p1,'09:00','10:00')", p(0), "V-" & p(0))
        Next
        ' Save persists these settings, so values changed by one test would carry into the next.
        ' This resets them: receipts off, the mini layout, no printer name and zero default
        ' amounts.
        Dim s = HMS_Lite.My.MySettings.Default
        s.accprintreceipt = "No"
        s.accwhatprint = "mini"
        s.accprintername = ""
        s.defaultregamount = 0
        s.defaultserviceamount = 0
        s.Save()
    End Sub

    Private Shared Sub AddPayment(regno As String, name As String, service As String, amount As Decimal, day As Date)
        Exec("insert into payments (paymentid, forservice, detail, amount, dateadded, postedby, visitid, reg_no, namee) values (@p0,@p1,@p1,@p2,@p3,'admin',@p4,@p5,@p6)",
             "PAY-" & regno & service.Substring(0, 2), service, amount, day.ToString("dddd, MMMM dd, yyyy"), "V-" & regno, regno, name)
    End Sub

    ''' <summary>Picks the patient in search_customer, opened by new_payment's "Select Customer".</summary>
    Private Shared Function PickCustomer(np As new_payment, regno As String) As String
        ' Clicks "Select Customer" and, while search_customer is open, selects the row whose third
        ' cell equals regno. First throws when no row matches, which fails the test. The grid's
        ' double-click handler is then raised by name.
        Return WithDialog(Sub() np.Button6.PerformClick(), "search_customer",
                   Sub(f)
                       Dim sc = DirectCast(f, search_customer)
                       ' Clearing first leaves only the wanted row selected, whatever row the grid
                       ' selected on load.
                       sc.MetroGrid1gate.ClearSelection()
                       sc.MetroGrid1gate.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = regno).Selected = True
                       Raise(sc, "MetroGrid1gate_DoubleClick")
                   End Sub)
    End Function

    ''' <summary>Opens new_payment from the Payments tab and hands it to fill; returns the messages.</summary>
    Private Shared Function NewPayment(am As accounts_main, fill As Func(Of new_payment, String)) As String
        ' MetroTile5 switches to the Payments tab before the button that opens new_payment is
        ' clicked. The messages returned by fill are kept in inner and appended after a line feed,
        ' because a nested dialog's box may be answered by either Messages.
        am.MetroTile5.PerformClick()
        Dim inner = ""
        Return WithDialog(Sub() am.ITalk_Button_11.PerformClick(), "new_payment", Sub(g) inner = fill(DirectCast(g, new_payment))) & vbLf & inner
    End Function

    ''' <summary>Runs the action and waits for the receipt it prints to land in the PDF queue's folder; returns its text.</summary>
    Private Shared Function PrintedReceipt(action As Action) As String
        IO.Directory.CreateDirectory(PdfDir)
        ' Snapshot of the PDFs already present, so only a file the action creates counts as the
        ' receipt, even when earlier runs left files behind.
        Dim before = IO.Directory.GetFiles(PdfDir, "*.pdf")
        action()
        Dim made As String = Nothing
        ' Polls until a new PDF appears, within the 20000 limit given. If none appears the
        ' function returns an empty string, and the receipt assertions then fail on it.
        PumpUntil(Function()
                      made = IO.Directory.GetFiles(PdfDir, "*.pdf").Except(before).FirstOrDefault()
                      Return made IsNot Nothing
                  End Function, 20000)
        If made Is Nothing Then Return ""
        ' The condition is never true, so this pumps for the full 500 allowance before the file is
        ' read.
        PumpUntil(Function() False, 500)
        ' Given "-" as its output, pdftotext writes the text to standard output; the path is
        ' quoted to survive spaces. Output is read to the end before WaitForExit, so a full pipe
        ' cannot block the child process.
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & made & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

    ''' <summary>
    ''' Runs an export and counts the changes of accounts_main's status label and progress bar made
    ''' on the form's thread and on another (an export's worker that sets them paints from its own
    ''' thread, which can fail at random). Any other control the worker touches throws meanwhile.
    ''' </summary>
    Private Shared Function BarAndLabelUpdates(am As accounts_main, export As Action) As (onForm As Integer, offForm As Integer)
        ' Each change is sorted by InvokeRequired: true means the handler runs on a thread other
        ' than the form's, and it is counted in offForm.
        Dim onForm = 0, offForm = 0
        Dim changed = Sub()
                          If am.InvokeRequired Then offForm += 1 Else onForm += 1
                      End Sub
        Dim label As EventHandler = Sub(s, e) changed()
        Dim bar As InvalidateEventHandler = Sub(s, e) changed()
        AddHandler am.ToolStripStatusLabel3.TextChanged, label
        ' A change of the strip's progress bar is caught as an invalidation of its hosted
        ' ProgressBar.
        AddHandler am.ToolStripProgressBar1.ProgressBar.Invalidated, bar
        ' With this check on, a control touched from another thread throws
        ' InvalidOperationException. Finally sets it back to False and removes both handlers, so
        ' later code neither throws nor keeps counting.
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            export()
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
            RemoveHandler am.ToolStripStatusLabel3.TextChanged, label
            RemoveHandler am.ToolStripProgressBar1.ProgressBar.Invalidated, bar
        End Try
        Return (onForm, offForm)
    End Function

    ''' <summary>
    ''' Draws the A4 receipt's first page into an image and counts the lines of text in its Details
    ''' column (x 20 to 270) from the top of the column (y 280) down to the first rule across it.
    ''' </summary>
    Private Shared Function TextLines(receipt As Printing.PrintDocument) As Integer
        ' PreviewPrintController renders pages to images instead of a printer, so Print only draws
        ' the page. GetPreviewPageInfo then yields the first page's bitmap.
        Dim preview As New Printing.PreviewPrintController
        receipt.PrintController = preview
        receipt.Print()
        Dim page = DirectCast(preview.GetPreviewPageInfo()(0).Image, Bitmap)
        Dim lines = 0, inLine = False
        ' Scans rows down from y 280, counting dark pixels (brightness under 0.5) across the 250
        ' columns x 20 to 269. A row dark in all 250 columns is the rule and ends the scan. Each
        ' switch from a blank row to an inked row starts a new text line, so a header and two
        ' detail lines give 3.
        For y = 280 To page.Height - 1
            Dim ink = Enumerable.Range(20, 250).Count(Function(x) page.GetPixel(x, y).GetBrightness() < 0.5F)
            If ink = 250 Then Exit For
            If ink > 0 AndAlso Not inLine Then lines += 1
            inLine = ink > 0
        Next
        Return lines
    End Function

    ''' <summary>A grid's rows as "cell|cell|...", the serial number left out, in order of their text; joined by ";".</summary>
    Private Shared Function GridRows(grid As DataGridView) As String
        ' Cell 0 is skipped. Rows are sorted by their joined text, so the result does not depend
        ' on the grid's row order.
        Return String.Join(";", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) Convert.ToString(c.Value)))).OrderBy(Function(x) x))
    End Function

    Private Shared Function Sheet(file As String) As String
        ' Reads the exported file as text. The assertions expect bracketed sheet names and
        ' tab-separated rows in it.
        Return IO.File.ReadAllText(file)
    End Function

    <Fact>
    Public Sub A1_PaymentIsStoredWithServiceAmountPatientAndReceipt()
        Seed()
        ' Naming the PDF printer sends the receipt to the queue PrintedReceipt watches.
        ' printreceipt is captured so the test can show that saving leaves it unchanged.
        HMS_Lite.My.MySettings.Default.accprintername = "PDF"
        Dim counterSales = HMS_Lite.My.MySettings.Default.printreceipt
        Dim receipt = "", paymentid = "", a4Lines = 0
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f) receipt = NewPayment(DirectCast(f, accounts_main),
                Function(np)
                    ' The customer is picked before the type: the visits still load.
                    Dim m = PickCustomer(np, "R001")
                    np.ComboBox1.SelectedItem = "Drugs"
                    ' These two grid rows become the stored detail, joined by a comma as the later
                    ' assertion expects.
                    np.MetroGrid1.Rows.Add("Syringe 5ml")
                    np.MetroGrid1.Rows.Add("Cotton wool")
                    np.NumericUpDown4.Value = 45.5D
                    np.DateTimePicker1.Value = Day1
                    np.CheckBox1.Checked = True
                    ' The A4 receipt as its preview draws it (Mono's printing drops text laid out in
                    ' a box, as its detail lines are, from the PDF).
                    WithDialog(Sub() np.PrintPreviewrollera5(), "PrintPreviewDialog", Sub(d) a4Lines = TextLines(DirectCast(d, PrintPreviewDialog).Document))
                    ' The form's caption is read as the payment id. It is later matched against
                    ' the stored paymentid and the receipt's transaction number.
                    paymentid = np.Text
                    ' m is read for the first concatenation before PrintedReceipt runs the save,
                    ' which appends the save's messages to m. The final & m therefore adds the
                    ' updated text, so the pick's and the save's messages both reach the result.
                    Return m & PrintedReceipt(Sub() m &= Messages(Sub() np.ITalk_Button_11.PerformClick())) & vbLf & m
                End Function))
        Assert.Contains("Sucess", shown & receipt)
        ' str_to_date turns the stored long-date text back into year-month-day for comparison, and
        ' concat_ws joins the columns with bars. The 45.5 entered comes back as 45.50.
        Assert.Equal("Drugs|Syringe 5ml,Cotton wool|45.50|R001|Mensah Kofi|V-R001|2024-03-04|" & paymentid,
                     Scalar("select concat_ws('|',forservice,detail,amount,reg_no,namee,visitid,str_to_date(dateadded,'%W, %M %d, %Y'),paymentid) from payments"))
        ' The "Print" box turns on the accounts receipt, not the counter-sales one.
        Assert.Equal("Yes", HMS_Lite.My.MySettings.Default.accprintreceipt)
        Assert.Equal(counterSales, HMS_Lite.My.MySettings.Default.printreceipt)
        Assert.Contains("ACCOUNTS", receipt)
        Assert.Contains("Transaction #: " & paymentid, receipt)
        Assert.Contains("45.5", receipt)
        ' The Details column header and both detail lines.
        Assert.Equal(3, a4Lines)
    End Sub

    <Fact>
    Public Sub A1_SamePatientVisitAndServiceUpdatesThePayment()
        Seed()
        ' A Misc payment of 10 already exists for R001's only visit. Saving Misc again for the
        ' same patient must replace the amount with 12.75 and mark it updated by Administrator
        ' instead of adding a row. Here the type is chosen before the customer, the reverse of the
        ' first test.
        AddPayment("R001", "Mensah Kofi", "Misc", 10D, Day1)
        Dim inner = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f) inner = NewPayment(DirectCast(f, accounts_main),
                Function(np)
                    np.ComboBox1.SelectedItem = "Misc"
                    Dim m = PickCustomer(np, "R001")
                    np.NumericUpDown4.Value = 12.75D
                    Return m & Messages(Sub() np.ITalk_Button_11.PerformClick())
                End Function)) & inner
        Assert.Contains("Sucess", shown)
        Assert.Equal("1|12.75|Administrator", Scalar("select concat_ws('|',count(*),max(amount),max(updatedby)) from payments"))
    End Sub

    <Fact>
    Public Sub A1_SaveWithoutCustomerStoresNothing()
        Seed()
        Dim inner = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f) inner = NewPayment(DirectCast(f, accounts_main),
                Function(np)
                    np.ComboBox1.SelectedItem = "Drugs"
                    np.NumericUpDown4.Value = 20D
                    ' No customer is picked, so the save must show no success message and write no
                    ' row.
                    Return Messages(Sub() np.ITalk_Button_11.PerformClick())
                End Function)) & inner
        Assert.DoesNotContain("Sucess", shown)
        Assert.Equal(0L, Scalar("select count(*) from payments"))
    End Sub

    <Fact>
    Public Sub A1_ZeroAmountIsStored()
        Seed()
        Dim inner = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f) inner = NewPayment(DirectCast(f, accounts_main),
                Function(np)
                    Dim m = PickCustomer(np, "R002")
                    np.ComboBox1.SelectedItem = "Lab/Scan"
                    ' An amount of zero is still accepted and stored as 0.00.
                    np.NumericUpDown4.Value = 0D
                    Return m & Messages(Sub() np.ITalk_Button_11.PerformClick())
                End Function)) & inner
        Assert.Contains("Sucess", shown)
        Assert.Equal("Lab/Scan|0.00|R002", Scalar("select concat_ws('|',forservice,amount,reg_no) from payments"))
    End Sub

    <Fact>
    Public Sub A2_RegisterByServiceCountsTheTestsPaymentsAndExportsThem()
        Seed()
        ' Six payments over both days: two registrations and one each of Drugs, Lab/Scan, OPD
        ' Charges and Misc. These give the expected counts 2,1,1,1,1.
        AddPayment("R001", "Mensah Kofi", "Registatration/Consultation", 20D, Day1)
        AddPayment("R002", "Owusu Ama", "Registatration/Consultation", 20D, Day2)
        AddPayment("R001", "Mensah Kofi", "Drugs", 45.5D, Day1)
        AddPayment("R002", "Owusu Ama", "Lab/Scan", 60D, Day2)
        AddPayment("R003", "Boateng Yaw", "OPD Charges", 15D, Day2)
        AddPayment("R003", "Boateng Yaw", "Misc", 5D, Day1)
        Dim file = IO.Path.Combine(ExcelDir, "All_Accounts_Payment.xlsx")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim counts = "", regAmounts = "", inner = ""
        ' offForm starts at -1, so the later Equal(0) also fails if BarAndLabelUpdates never ran.
        Dim updates = (onForm:=0, offForm:=-1)
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                am.MetroTile5.PerformClick()
                ' An empty type box plus the range Day1 to Day2 covers every seeded payment.
                am.ComboBox1.Text = ""
                am.DateTimePicker9.Value = Day1
                am.DateTimePicker10.Value = Day2
                inner = Messages(Sub() am.Button3.PerformClick())
                counts = String.Join(",", {am.TextBox1.Text, am.TextBox2.Text, am.TextBox3.Text, am.TextBox4.Text, am.TextBox5.Text})
                ' Each registration row is read as its reg number (subitem 4) = its amount
                ' (subitem 2), in list order.
                regAmounts = String.Join(",", am.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text & "=" & i.SubItems(2).Text))
                inner &= Messages(Sub() updates = BarAndLabelUpdates(am, Sub()
                                                                             am.ITalk_Button_22.PerformClick()
                                                                             ' The export runs on the runmerge worker. Pumping
                                                                             ' until it is no longer busy keeps the counting
                                                                             ' handlers attached for the whole export.
                                                                             PumpUntil(Function() Not am.runmerge.IsBusy)
                                                                         End Sub))
            End Sub)
        Assert.Equal("2,1,1,1,1", counts)
        Assert.Equal("R001=20.00,R002=20.00", regAmounts)
        Assert.Contains("saved on Desktop", shown & inner)
        ' The bar and the label move with the export, from the form's own thread only.
        Assert.True(updates.onForm > 0)
        Assert.Equal(0, updates.offForm)
        Dim text = Sheet(file)
        Assert.Contains("[Reg_Consultation]", text)
        Assert.Contains("Monday, March 04, 2024" & vbTab & "V-R001" & vbTab & "20.00" & vbTab & "Registatration/Consultation" & vbTab & "R001" & vbTab & "Mensah Kofi" & vbTab & "admin", text)
        ' Searching from the section marker onward checks that the Lab/Scan payment lies after
        ' "[Labs_Scan]", not only in an earlier section.
        Assert.Contains(vbTab & "V-R002" & vbTab & "60.00" & vbTab & "Lab/Scan" & vbTab & "R002", text.Substring(text.IndexOf("[Labs_Scan]")))
        Assert.Contains(vbTab & "V-R003" & vbTab & "5.00" & vbTab, text.Substring(text.IndexOf("[Misc]")))
    End Sub

    <Fact>
    Public Sub A2_A3_EmptyDateRangeListsNothing()
        Seed()
        AddPayment("R001", "Mensah Kofi", "Drugs", 45.5D, Day1)
        ' A payment and an expense both exist on Day1, so the empty results below come from the
        ' date ranges, not from empty tables.
        Exec("insert into journalposting (dateadded, referenceid, accountname, debit, description, postedby) values ('03/04/2024','EX1','000011-DAILY EXPENSES',80,'Fuel','admin')")
        Dim counts = "", expenses = -1, total = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                am.MetroTile5.PerformClick()
                ' The range runs from ten days before Day1 to the day before it, so no payment
                ' falls inside.
                am.DateTimePicker9.Value = Day1.AddDays(-10)
                am.DateTimePicker10.Value = Day1.AddDays(-1)
                Messages(Sub() am.Button3.PerformClick())
                counts = String.Join(",", {am.TextBox1.Text, am.TextBox2.Text, am.TextBox3.Text, am.TextBox4.Text, am.TextBox5.Text})
                am.MetroTile8.PerformClick()
                ' The expense range runs from the day after Day1 to Day2, leaving out the Day1
                ' expense. The list is therefore empty and the total label reads 0.
                am.DateTimePicker1.Value = Day1.AddDays(1)
                am.DateTimePicker2.Value = Day2
                Messages(Sub() am.Button1.PerformClick())
                expenses = am.ListView6.Items.Count
                total = am.Label7.Text
            End Sub)
        Assert.Equal("0,0,0,0,0", counts)
        Assert.Equal(0, expenses)
        Assert.Equal("0", total)
    End Sub

    <Fact>
    Public Sub A3_PostedExpenseShowsInDailyStatementAndExport()
        Seed()
        ' The expense export is expected in ExpenseSheets under the temp folder. The folder is
        ' created and any old file removed before the run.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "ExpenseSheets", "Expense_Sheet.xlsx")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim title = "", rows = "", total = "", inner = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                am.MetroTile8.PerformClick()
                inner = WithDialog(Sub() am.ITalk_Button_12.PerformClick(), "post_expense",
                    Sub(g)
                        Dim pe = DirectCast(g, post_expense)
                        ' The dialog's caption is kept because the statement shows it as the last
                        ' column of the expense row.
                        title = pe.Text
                        pe.DateTimePicker1.Value = Day1
                        pe.NumericUpDown1.Value = 120D
                        pe.TextBox1.Text = "Printer paper"
                        inner &= Messages(Sub() pe.Button1.PerformClick())
                    End Sub) & inner
                am.ComboBox2.Text = ""
                am.DateTimePicker1.Value = Day1
                am.DateTimePicker2.Value = Day1
                inner &= Messages(Sub() am.Button1.PerformClick())
                ' Every subitem of each list row joined by bars: date, reference id, amount,
                ' description and caption.
                rows = String.Join(";", am.ListView6.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                total = am.Label7.Text
                WithFile(Sub() inner &= Messages(Sub() am.ITalk_Button_25.PerformClick()), file)
            End Sub)
        Assert.Contains("Expense posted", shown & inner)
        ' The program generates the reference id, so it is read back from journalposting rather
        ' than predicted.
        Dim refid = CStr(Scalar("select referenceid from journalposting where accountname='000011-DAILY EXPENSES'"))
        Assert.Equal("03/04/2024|" & refid & "|120.00|Printer paper|" & title, rows)
        Assert.Equal("120", total)
        Assert.Contains("03/04/2024" & vbTab & refid & vbTab & "120.00" & vbTab & "Printer paper" & vbTab & title, Sheet(file))
    End Sub

    <Fact>
    Public Sub A4_PaymentSettingsAreSavedAndUsedByTheReceipt()
        Seed()
        Dim amount As Decimal = -1, reopened = "", receipt = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                receipt = WithDialog(Sub() am.MetroTile10.PerformClick(), "payment_settings",
                    Sub(g)
                        Dim ps = DirectCast(g, payment_settings)
                        ' Chooses the PDF printer, ticks the box, picks the second option and sets
                        ' 30 and 15 as the amounts; Button1 saves them. The reopened dialog must
                        ' then read back "PDF|True|True|30.00|15.00".
                        ps.ComboBox1.SelectedItem = "PDF"
                        ps.CheckBox1.Checked = True
                        ps.RadioButton2.Checked = True
                        ps.NumericUpDown1.Value = 30D
                        ps.NumericUpDown2.Value = 15D
                        ps.Button1.PerformClick()
                    End Sub)
                ' Reopening through the menu item builds a fresh dialog, so the values it shows
                ' come from what the first dialog saved.
                receipt &= WithDialog(Sub() am.ToolStripMenuItem1.PerformClick(), "payment_settings",
                    Sub(g)
                        Dim ps = DirectCast(g, payment_settings)
                        reopened = String.Join("|", {ps.ComboBox1.Text, ps.CheckBox1.Checked, ps.RadioButton2.Checked, ps.NumericUpDown1.Value.ToString("0.00"), ps.NumericUpDown2.Value.ToString("0.00")})
                    End Sub)
                receipt &= NewPayment(am,
                    Function(np)
                        Dim m = PickCustomer(np, "R002")
                        np.ComboBox1.SelectedItem = "Registatration/Consultation"
                        ' Choosing the registration type fills the amount from the saved default,
                        ' 30.
                        amount = np.NumericUpDown4.Value
                        Return m & PrintedReceipt(Sub() m &= Messages(Sub() np.ITalk_Button_11.PerformClick())) & vbLf & m
                    End Function)
            End Sub)
        Assert.Equal("PDF|True|True|30.00|15.00", reopened)
        Assert.Equal(30D, amount)
        Assert.Contains("Sucess", shown & receipt)
        Assert.Equal("Registatration/Consultation|30.00|R002", Scalar("select concat_ws('|',forservice,amount,reg_no) from payments"))
        ' The A4 receipt (not the roll one), on the printer the settings name.
        Assert.Contains("ACCOUNTS DEPT.", receipt)
        Assert.Contains("Owusu Ama_R002", receipt)
        Assert.DoesNotContain("Receipt Powered By", receipt)
    End Sub

    <Fact>
    Public Sub A5_CompanyStatementListsThatPayersPaymentsAndExports()
        Seed()
        AddPayment("R001", "Mensah Kofi", "Registatration/Consultation", 20D, Day1)
        AddPayment("R001", "Mensah Kofi", "Drugs", 45.5D, Day1)
        AddPayment("R002", "Owusu Ama", "Misc", 8D, Day1)
        AddPayment("R003", "Boateng Yaw", "Registatration/Consultation", 25D, Day2)
        ' Sales rows name the customer as "Cash_", the patient's name and reg number. R003's sale
        ' falls on Day2 and belongs to the other payer.
        Exec("insert into sales (customername, datetimeprocessed, productname) values ('Cash_Mensah Kofi_R001',@p0,'Amoxicillin'), ('Cash_Owusu Ama_R002',@p0,'Zinc'), ('Cash_Boateng Yaw_R003',@p1,'Ibuprofen')", Day1.ToString("dddd, MMMM dd, yyyy"), Day2.ToString("dddd, MMMM dd, yyyy"))
        Dim file = IO.Path.Combine(ExcelDir, "Acme Ltd_All_Report.xlsx")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim pays = "", items = "", inner = ""
        Dim updates = (onForm:=0, offForm:=-1)
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                am.MetroTile9.PerformClick()
                ' Payer plus the range Day1 to Day2. R003's Day2 registration is in range but
                ' belongs to the other payer, so it must not appear.
                am.ComboBox3.Text = "Acme Ltd"
                am.DateTimePicker3.Value = Day1
                am.DateTimePicker4.Value = Day2
                inner = Messages(Sub() am.Button2.PerformClick())
                ' GridRows sorts the rows, so R001's row comes before R002's whatever order the
                ' grid used.
                pays = GridRows(am.DataGridView1)
                items = GridRows(am.DataGridView2)
                inner &= Messages(Sub() updates = BarAndLabelUpdates(am, Sub()
                                                                             am.ITalk_Button_24.PerformClick()
                                                                             PumpUntil(Function() Not am.runmerge2.IsBusy)
                                                                         End Sub))
            End Sub)
        ' Both patients of the payer seen on the same day, each with his own payments and drugs.
        Assert.Equal("Monday, March 04, 2024|R001|V-R001|AC-1|Mensah Kofi|20.00|45.50|N/A|N/A|N/A;Monday, March 04, 2024|R002|V-R002|AC-2|Owusu Ama|N/A|N/A|N/A|N/A|8.00", pays)
        ' Only the payer's patients' drugs, not every patient's.
        Assert.Equal("Monday, March 04, 2024|R001|AC-1|Mensah Kofi|Amoxicillin|N/A;Monday, March 04, 2024|R002|AC-2|Owusu Ama|Zinc|N/A", items)
        Assert.Contains("saved on Desktop", shown & inner)
        Assert.True(updates.onForm > 0)
        Assert.Equal(0, updates.offForm)
        Dim text = Sheet(file)
        Assert.Contains("[Report1]", text)
        Assert.Contains(vbTab & "Monday, March 04, 2024" & vbTab & "R001" & vbTab & "AC-1" & vbTab & "Mensah Kofi" & vbTab & "Amoxicillin", text)
        Assert.Contains(vbTab & "Monday, March 04, 2024" & vbTab & "R002" & vbTab & "AC-2" & vbTab & "Owusu Ama" & vbTab & "Zinc", text)
        Assert.Contains("[Report2]", text)
        Assert.Contains("R001" & vbTab & "V-R001" & vbTab & "AC-1" & vbTab & "Mensah Kofi" & vbTab & "20.00" & vbTab & "45.50" & vbTab & "N/A", text)
    End Sub

    <Fact>
    Public Sub A5_ExportFailureIsReportedNotSaved()
        Seed()
        ' A slash in the payer name puts a directory separator into the export's file name. The
        ' save then fails with DirectoryNotFoundException, which must be reported instead of the
        ' success message.
        Exec("update patient_reg set payeeinfo1='Acme/Ltd' where reg_no='R001'")
        AddPayment("R001", "Mensah Kofi", "Drugs", 45.5D, Day1)
        Dim inner = ""
        Dim shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                am.MetroTile9.PerformClick()
                am.ComboBox3.Text = "Acme/Ltd"
                am.DateTimePicker3.Value = Day1
                am.DateTimePicker4.Value = Day1
                inner = Messages(Sub() am.Button2.PerformClick())
                inner &= Messages(Sub()
                                      am.ITalk_Button_24.PerformClick()
                                      PumpUntil(Function() Not am.runmerge2.IsBusy)
                                  End Sub)
            End Sub)
        Assert.DoesNotContain("saved on Desktop", shown & inner)
        Assert.Contains("DirectoryNotFoundException", shown & inner)
    End Sub
End Class
