Imports System.IO
Imports System.Reflection
Imports HMS_Lite

''' <summary>002, P18-P28 and P31: counter sales, parked bills, returns, bills, reports, all transactions.</summary>
Public Class SalesTests

    Private Shared ReadOnly Today As String = Date.Today.ToString("dddd, MMMM dd, yyyy", Globalization.CultureInfo.GetCultureInfo("en-US"))

    ''' <summary>Two products in stock, no sales, parked bills, journal or logs.</summary>
    Private Shared Sub Seed()
        For Each t In {"inventory", "sales", "sales_autosaved", "journalposting", "userlogs", "customerlist"}
            Exec("delete from " & t)
        Next
        Exec("insert into inventory (itemcode, productname, genericname, productcategory, uom, qty, costprice, sellingprice, expiringdate, barcode, pinned) values " &
             "('TA1','Amoxil 500','amoxicillin','Antibiotics','Cap',20,3.00,5.00,'n/a','1111',''),('TB2','Panadol','paracetamol','Analgesics','Tab',10,1.00,2.50,'n/a','2222','')")
    End Sub

    ''' <summary>Receipts off (or on, to the given printer), on roll paper.</summary>
    Private Shared Sub Receipts(print As Boolean, Optional printer As String = "PDF")
        HMS_Lite.My.MySettings.Default.printreceipt = If(print, "Yes", "No")
        HMS_Lite.My.MySettings.Default.whatprint = "mini"
        HMS_Lite.My.MySettings.Default.printername = printer
    End Sub

    ''' <summary>A processed sale line written the way pay writes it.</summary>
    Private Shared Sub Sold(bill As String, product As String, qty As Integer, price As Decimal, Optional employee As String = "admin", Optional customer As String = "Walk In", Optional day As String = Nothing)
        Exec("insert into sales (billno, customername, employeename, datetimeprocessed, productname, qty, uom, price, discount, totalamount, amountpaid, status, costprice) values (@p0,@p1,@p2,@p3,@p4,@p5,'Tab',@p6,'0.00',@p7,'0','Processed',1.00)",
             bill, customer, employee, If(day, Today), product, qty, price, (qty * price).ToString())
    End Sub

    ''' <summary>
    ''' Runs the action, which opens formName modally, hands the form to onOpen, then closes it.
    ''' Message boxes are answered (and returned) only outside onOpen, so that Messages and this
    ''' helper can be nested inside onOpen without two timers racing for one box.
    ''' </summary>
    Private Shared Function Open(action As Action, formName As String, onOpen As Action(Of Form)) As String
        Dim seen As New List(Of String)
        Dim failure As Exception = Nothing
        Dim inside = False, done = False
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               If inside Then Return
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = DialogResult.OK
                                   ElseIf Not done AndAlso f.GetType().Name = formName AndAlso f.Visible Then
                                       inside = True
                                       done = True
                                       Try
                                           onOpen(f)
                                       Catch ex As Exception
                                           failure = ex
                                       End Try
                                       If f.Visible Then f.Close()
                                       inside = False
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
            PumpUntil(Function() False, 200)
        Finally
            t.Stop()
            t.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(done, formName & " did not open")
        Return String.Join(vbLf, seen)
    End Function

    ''' <summary>Signs in to PHARMACY and hands the counter-sale tab (Sales, then "C. Sale") to the test.</summary>
    Private Shared Function AtCounter(onOpen As Action(Of pharmacy_main)) As String
        Dim m = TypeSignIn("PHARMACY")
        Return Open(Sub() m.ITalk_Button_23.PerformClick(), "pharmacy_main",
                    Sub(f)
                        Dim pm = DirectCast(f, pharmacy_main)
                        Raise(pm, "ToolStripMenuItem18_Click") ' the Sales tile
                        pm.ITalk_Button_115.PerformClick()
                        onOpen(pm)
                    End Sub)
    End Function

    ''' <summary>Types a product and clicks "Go"; in the pop-up, the quantity and "Add".</summary>
    Private Shared Function AddLine(pm As pharmacy_main, product As String, qty As Integer) As String
        pm.ComboBox2.Text = product
        Return Open(Sub() pm.Button13.PerformClick(), "popup_countersale",
                          Sub(f)
                              Dim p = DirectCast(f, popup_countersale)
                              p.NumericUpDown4.Value = qty
                              p.ITalk_Button_21.PerformClick()
                          End Sub)
    End Function

    Private Shared Function Qty(product As String) As Integer
        Return CInt(Scalar("select qty from inventory where productname=@p0", product))
    End Function

    Private Shared Function Count(sql As String, ParamArray args() As Object) As Integer
        Return CInt(Scalar(sql, args))
    End Function

    ''' <summary>The text of the newest PDF cups-pdf wrote after the given time, once it holds the expected text.</summary>
    Private Shared Function PrintedPdf(since As Date, expected As String) As String
        Dim dirs = {Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"), "/var/spool/cups-pdf/ANONYMOUS"}
        Dim found = ""
        PumpUntil(Function()
                      For Each d In dirs.Where(Function(x) Directory.Exists(x))
                          For Each f In New DirectoryInfo(d).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since.AddSeconds(-1))
                              Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & f.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                              Dim text = p.StandardOutput.ReadToEnd()
                              p.WaitForExit()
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
        Dim started = Date.Now
        AtCounter(Sub(pm)
                      AddLine(pm, "Amoxil 500", 3)
                      pm.ComboBox2.Text = "Panadol" ' the other way in: Enter in the product box
                      Open(Sub() Raise(pm, "ComboBox2_KeyDown", New KeyEventArgs(Keys.Enter)), "popup_countersale",
                                 Sub(f)
                                     DirectCast(f, popup_countersale).NumericUpDown4.Value = 2
                                     DirectCast(f, popup_countersale).ITalk_Button_21.PerformClick()
                                 End Sub)
                      Assert.Equal(2, pm.ITalk_Listview6.Items.Count)
                      Assert.True(20D = CDec(pm.Label10.Text), String.Join("; ", pm.ITalk_Listview6.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(",", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text)))) & " total " & pm.Label10.Text & " disc " & pm.TextBox26.Text & "/" & pm.TextBox4.Text) ' 3 x 5.00 + 2 x 2.50
                      bill = pm.Label7.Text
                      Assert.Equal("", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      Assert.Equal(0, pm.ITalk_Listview6.Items.Count)
                      Assert.NotEqual(bill, pm.Label7.Text)
                  End Sub)
        Assert.Equal(17, Qty("Amoxil 500"))
        Assert.Equal(8, Qty("Panadol"))
        Assert.Equal(2, Count("select count(*) from sales where billno=@p0 and status='Processed' and employeename='admin'", bill))
        Assert.Equal(5D, CDec(Scalar("select sum(qty) from sales where billno=@p0", bill)))
        Assert.Equal(4, Count("select count(*) from journalposting where description like @p0", "%Bill No." & bill & ".%"))
        For Each acc In {"000001-CASH ACCOUNT", "000003-SALES ACCOUNT", "000004-COST OF GOODS", "000002-INVENTORY ACCOUNT"}
            Assert.Equal(20D, CDec(Scalar("select debit + credit from journalposting where accountname=@p0 and description like @p1", acc, "%Bill No." & bill & ".%")))
        Next
        Dim receipt = PrintedPdf(started, "Transaction #:" & bill)
        Assert.Contains("Amoxil 500", receipt)
        Assert.Contains("Overall Total: 20", receipt)
    End Sub

    <Fact>
    Public Sub P18_PayRefusesAnEmptyListNoBillNumberAndNoPrinterName()
        Seed()
        Receipts(False)
        AtCounter(Sub(pm)
                      Assert.Equal("Current list is empty", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      AddLine(pm, "Panadol", 1)
                      pm.Label7.Text = ""
                      Assert.Equal("Bill No. cannot be empty", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      pm.Button5.PerformClick() ' a new bill number
                      Assert.Equal(4, pm.Label7.Text.Length)
                      Receipts(True, "")
                      Assert.Equal("A Receipt name has not been set, please go to settings to do this", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                      Receipts(False)
                  End Sub)
        Assert.Equal(0, Count("select count(*) from sales"))
        Assert.Equal(10, Qty("Panadol"))
    End Sub

    <Fact>
    Public Sub P18_QuantityAboveStockAndOutOfStockAreRefused()
        Seed()
        Receipts(False)
        Exec("update inventory set qty=0 where productname='Panadol'")
        AtCounter(Sub(pm)
                      Assert.Equal("Quantity exceeds what is in stock", AddLine(pm, "Amoxil 500", 21))
                      Assert.Equal(0, pm.ITalk_Listview6.Items.Count)
                      AddLine(pm, "Amoxil 500", 2)
                      ' A line already sold out elsewhere: the pay check names it.
                      Dim line = pm.ITalk_Listview6.Items.Add("2")
                      For Each v In {"Panadol", "1", "Tab", "2.50", "2.50", "1.00", ""}
                          line.SubItems.Add(v)
                      Next
                      Assert.Equal("The following items are out of stock - Panadol", Messages(Sub() pm.ITalk_Button_22.PerformClick()))
                  End Sub)
        Assert.Equal(0, Count("select count(*) from sales"))
        Assert.Equal(20, Qty("Amoxil 500"))
    End Sub
End Class
