Imports System.IO
Imports HMS_Lite

''' <summary>002, P1-P17: pharmacy stock, from the PHARMACY sign-in (pharmacy_main and the forms it opens).</summary>
Public Class StockTests

    ''' <summary>
    ''' Folder under the temp path shared by every test in this class for exported, imported and
    ''' template workbooks.
    ''' </summary>
    Private Shared ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "StockWorkbooks")

    Shared Sub New()
        ' Runs once before the class is first used. CreateDirectory does nothing when the folder
        ' already exists.
        Directory.CreateDirectory(Work)
    End Sub

    ''' <summary>Empty stock, trail, update log, sales, FIFO, journal and logs.</summary>
    Private Shared Sub Seed()
        ' Every test starts with these tables empty, so counts, sums and group_concat results in
        ' the assertions see only that test's own rows; logintable is left as it is.
        For Each t In {"inventory", "stocktrail", "stockupdates", "stockreceived", "sales", "fifo", "journalposting", "userlogs"}
            Exec("delete from " & t)
        Next
    End Sub

    Private Shared Sub Item(code As String, name As String, generic As String, qty As Integer, cost As Decimal, price As Decimal, Optional expiry As String = "n/a", Optional critical As String = "No")
        Exec("insert into inventory (itemcode, productname, genericname, productcategory, uom, qty, costprice, oldsp, sellingprice, critical, minilevel, maxlevel, reorderlevel, expiringdate, barcode) " &
             "values (@p0,@p1,@p2,'Drugs','Tab',@p3,@p4,0,@p5,@p6,'1','10','5',@p7,'n/a')", code, name, generic, qty, cost, price, critical, expiry)
    End Sub

    Private Shared Function Num(sql As String, ParamArray args() As Object) As Decimal
        ' CDec turns whatever the scalar query returns, a count or a money column, into a Decimal,
        ' so both compare against the same numeric expectations.
        Return CDec(Scalar(sql, args))
    End Function

    ''' <summary>Signs in to PHARMACY, opens Home then the Inventory tile, and hands pharmacy_main to the test.</summary>
    Private Shared Function AtInventory(onOpen As Action(Of pharmacy_main)) As String
        ' The callback gets the form the PHARMACY sign-in opened, and the string SignInTo returns
        ' is passed back unchanged.
        Return SignInTo("PHARMACY", "pharmacy_main", Sub(f)
                                                          Dim pm = DirectCast(f, pharmacy_main)
                                                          pm.HomeToolStripMenuItem.PerformClick()
                                                          ' Home is clicked first because the tiles live on
                                                          ' the Home page; MetroTile4 selects the Inventory
                                                          ' page (MetroTabPage2, as P1 checks).
                                                          pm.MetroTile4.PerformClick()
                                                          onOpen(pm)
                                                      End Sub)
    End Function

    ''' <summary>Inventory, "Stock", then "Reload", as a user sees the current list.</summary>
    Private Shared Sub StockList(pm As pharmacy_main)
        ' ITalk_Button_12 opens the Stock sub-section and ITalk_Button_16 reloads it. P3 sets a
        ' checkbox between these two clicks, so the order matters.
        pm.ITalk_Button_12.PerformClick()
        pm.ITalk_Button_16.PerformClick()
    End Sub

    Private Shared Sub Enter(c As Control)
        ' Raises the control's key-down as if Enter were pressed; the forms here run their code
        ' lookups and searches on that key.
        Fire(c, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Right-clicks a row (focusing it), which opens the list's menu; the menu is left to the caller.</summary>
    Private Shared Sub RightClick(list As ListView, row As ListViewItem)
        ' The row is focused first so the menu acts on this row. The click point lies inside the
        ' row's bounds: for bounds (0, 20, 300, 16) it is (4, 28).
        row.Focused = True
        Dim r = row.Bounds
        Fire(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, r.X + 4, r.Y + r.Height \ 2, 0))
    End Sub

    Private Shared Function Row(list As ListView, text As String) As ListViewItem
        ' Matches on any column's exact text, so a code or a name both find a row; with repeated
        ' text the first row wins. First throws when nothing matches, which fails the test.
        Return list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text = text))
    End Function

    Private Shared Function Fresh(name As String) As String
        Dim p = Path.Combine(Work, name)
        ' Removes a file left by an earlier run, so what a test reads back was written by this
        ' run; the path is returned without creating the file.
        If File.Exists(p) Then File.Delete(p)
        Return p
    End Function

    ''' <summary>Opens "Receive Items" (add_item) from the Home tile, with an empty cart once its lists are loaded.</summary>
    Private Shared Function AtReceiving(onOpen As Action(Of add_item)) As String
        ' Captures the dialog's own message text, which is handed to Said together with the text
        ' from the outer sign-in.
        Dim inner = ""
        Return Said(AtInventory(Sub(pm)
                               pm.HomeToolStripMenuItem.PerformClick()
                               inner = WithDialog(Sub() pm.MetroTile9.PerformClick(), "add_item",
                                          Sub(f)
                                              Dim a = DirectCast(f, add_item)
                                              ' The cart is only used once the automa worker has
                                              ' finished. PumpUntil with a condition that is never
                                              ' true then just pumps for the given span, so queued
                                              ' UI work can settle.
                                              Assert.True(PumpUntil(Function() Not a.automa.IsBusy), "lists did not load")
                                              PumpUntil(Function() False, 200)
                                              ' Cleared after loading, so each caller starts from
                                              ' an empty cart whatever the load put into it.
                                              a.ListView1.Items.Clear()
                                              onOpen(a)
                                          End Sub)
                           End Sub), inner)
    End Function

    ''' <summary>
    ''' Types one cart line and clicks "Add to Cart". The name goes first: a known name picks its item,
    ''' and the code typed after it stands.
    ''' </summary>
    Private Shared Sub Line(a As add_item, code As String, name As String, generic As String, qty As Integer, cost As Decimal, price As Decimal)
        a.ComboBox2.Text = name
        a.ComboBox1.Text = code
        a.ComboBox3.Text = generic
        a.ComboBox5.Text = "Tab"
        ' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside the control's
        ' Minimum..Maximum, so quantities and prices used here must fit those limits.
        a.NumericUpDown4.Value = qty
        a.NumericUpDown5.Value = cost
        a.NumericUpDown6.Value = price
        a.ITalk_Button_11.PerformClick()
    End Sub

    <Fact>
    Public Sub P1_EachSectionOpensAndLogOutCloses()
        Seed()
        Dim closed = False
        AtInventory(Sub(pm)
                        pm.HomeToolStripMenuItem.PerformClick()
                        ' Home shows the tile page (MetroTabPage1). Each tile then selects its own
                        ' page: tile 11 gives Page3, tile 5 gives Page4 and tile 4 gives Page2,
                        ' with Home clicked again before each tile.
                        Assert.True(pm.MetroTabControl1.Visible)
                        Assert.Same(pm.MetroTabPage1, pm.MetroTabControl1.SelectedTab)
                        pm.MetroTile11.PerformClick()
                        Assert.Same(pm.MetroTabPage3, pm.MetroTabControl1.SelectedTab)
                        pm.HomeToolStripMenuItem.PerformClick()
                        pm.MetroTile5.PerformClick()
                        Assert.Same(pm.MetroTabPage4, pm.MetroTabControl1.SelectedTab)
                        pm.HomeToolStripMenuItem.PerformClick()
                        pm.MetroTile4.PerformClick()
                        Assert.Same(pm.MetroTabPage2, pm.MetroTabControl1.SelectedTab)

                        ' Each pair is a sub-section button and the page it selects in
                        ' MetroTabControl2. Label42 shows the button's text in upper case as the
                        ' heading.
                        For Each s In {(pm.ITalk_Button_12, pm.MetroTabPage5), (pm.ITalk_Button_11, pm.MetroTabPage6), (pm.ITalk_Button_13, pm.MetroTabPage8), (pm.ITalk_Button_14, pm.MetroTabPage9)}
                            s.Item1.PerformClick()
                            Assert.Same(s.Item2, pm.MetroTabControl2.SelectedTab)
                            Assert.Equal(s.Item1.Text.ToUpper, pm.Label42.Text)
                        Next
                        ' The close picture takes the current sub-section away.
                        Fire(pm.PictureBox6, "OnClick", EventArgs.Empty)
                        ' The loop ended on ITalk_Button_14, so MetroTabPage9 was current. Closing
                        ' it detaches the page (Parent becomes Nothing) and leaves three pages.
                        Assert.Null(pm.MetroTabPage9.Parent)
                        Assert.Equal(3, pm.MetroTabControl2.TabPages.Count)

                        Dim seen = ""
                        ' seen records form names in the order they open. Stock Take opens from
                        ' the Inventory section and button 18 from the receive section
                        ' (ITalk_Button_11); tiles 7 and 9 on Home open the same two forms.
                        WithDialog(Sub() pm.ITalk_Button_15.PerformClick(), "all_stock_changes", Sub(f) seen &= f.Name & ";")
                        pm.ITalk_Button_11.PerformClick()
                        WithDialog(Sub() pm.ITalk_Button_18.PerformClick(), "add_item", Sub(f) seen &= f.Name & ";")
                        pm.HomeToolStripMenuItem.PerformClick()
                        WithDialog(Sub() pm.MetroTile7.PerformClick(), "all_stock_changes", Sub(f) seen &= f.Name & ";")
                        WithDialog(Sub() pm.MetroTile9.PerformClick(), "add_item", Sub(f) seen &= f.Name & ";")
                        Assert.Equal("all_stock_changes;add_item;all_stock_changes;add_item;", seen)

                        ' The handler is attached before Log Out so that the close sets the flag,
                        ' which is checked once SignInTo has returned.
                        AddHandler pm.FormClosing, Sub() closed = True
                        pm.LogOutToolStripMenuItem.PerformClick()
                    End Sub)
        Assert.True(closed, "Log Out did not close the pharmacy screen")
    End Sub

    <Fact>
    Public Sub P2_SearchFindsAProductAndMarksExpiredAndCritical()
        Seed()
        ' A1 expires two years ahead, E1's 01/20 is in the past, and C1 is flagged critical with
        ' an expiry a year ahead. The list marks them with image index 0 (expired), 1 (critical)
        ' and -1 (no mark).
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D, Date.Today.AddYears(2).ToString("MM/yy"))
        Item("E1", "Amoxiclav", "co-amoxiclav", 4, 2D, 4D, "01/20")
        Item("C1", "Panadol", "paracetamol", 2, 1D, 2.5D, Date.Today.AddYears(1).ToString("MM/yy"), "Yes")
        AtInventory(Sub(pm)
                        StockList(pm)
                        Assert.Equal(3, pm.inventory_list.Items.Count)
                        ' MetroLabel3 shows the number of rows listed, as text.
                        Assert.Equal("3", pm.MetroLabel3.Text)
                        Assert.Equal(0, Row(pm.inventory_list, "E1").ImageIndex)
                        Assert.Equal(1, Row(pm.inventory_list, "C1").ImageIndex)
                        Assert.Equal(-1, Row(pm.inventory_list, "A1").ImageIndex)

                        ' "amox" matches both Amoxil 500 and Amoxiclav but not Panadol. The count
                        ' label follows the filtered list (2), and the expired mark is kept in the
                        ' search results.
                        pm.MetroTextBox6.Text = "amox"
                        Enter(pm.MetroTextBox6)
                        Assert.Equal({"Amoxiclav", "Amoxil 500"}, pm.inventory_list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
                        Assert.Equal("2", pm.MetroLabel3.Text)
                        Assert.Equal(0, Row(pm.inventory_list, "Amoxiclav").ImageIndex)
                    End Sub)
    End Sub

    <Fact>
    Public Sub P3_DuplicateIsListedAndDeleted()
        Seed()
        ' D1 and D2 share the name Flagyl and the same generic; A1 has no twin.
        Item("D1", "Flagyl", "metronidazole", 5, 1D, 2D)
        Item("D2", "Flagyl", "metronidazole", 3, 1D, 2D)
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        AtInventory(Sub(pm)
                        pm.ITalk_Button_12.PerformClick()
                        ' CheckBox10 is set between opening Stock and Reload. Button14 then shows
                        ' Panel10 with the duplicate codes, which are sorted here because their
                        ' order is not asserted.
                        pm.CheckBox10.Checked = True
                        pm.ITalk_Button_16.PerformClick()
                        pm.Button14.PerformClick()
                        Assert.True(pm.Panel10.Visible)
                        Assert.Equal({"D1", "D2"}, pm.ITalk_Listview2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(x) x).ToArray())

                        RightClick(pm.ITalk_Listview2, Row(pm.ITalk_Listview2, "D2"))
                        pm.DeleteToolStripMenuItem5.PerformClick()
                        ' RightClick leaves the menu open, so it is closed after the delete.
                        pm.duplicateContextMenuStrip10.Close()
                        Assert.Equal(1, pm.ITalk_Listview2.Items.Count)
                    End Sub)
        ' Only D2's row is removed; D1, with the same name, stays.
        Assert.Equal(0, Num("select count(*) from inventory where itemcode='D2'"))
        Assert.Equal(1, Num("select count(*) from inventory where itemcode='D1'"))
        ' The logged text names Flagyl and ends with 3, which is D2's quantity.
        Assert.Equal("Deleted a duplicate item Flagyl_Flagyl_3.", Scalar("select action from userlogs where action like 'Deleted%'"))
    End Sub

    <Fact>
    Public Sub P4_ExportWritesTheStockListAndTheDetailedList()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        Item("B2", "Panadol", "paracetamol", 10, 1D, 2.5D)
        Dim plain = Fresh("stock.xlsx")
        Dim detailed = Fresh("stock-detailed.xlsx")
        AtInventory(Sub(pm)
                        StockList(pm)
                        ' CheckBox11 off gives the plain list and on gives the detailed one. It is
                        ' reset afterwards so the form is left as it was found.
                        pm.CheckBox11.Checked = False
                        ' WithFile runs the export click with the given path as its target file.
                        WithFile(Sub() pm.ITalk_Button_21.PerformClick(), plain)
                        pm.CheckBox11.Checked = True
                        WithFile(Sub() pm.ITalk_Button_21.PerformClick(), detailed)
                        pm.CheckBox11.Checked = False
                    End Sub)
        Dim lines = File.ReadAllLines(plain)
        ' Each workbook is read back as text lines: a bracketed sheet name first, then
        ' tab-separated rows.
        Assert.StartsWith("[CurrentStock-", lines(0))
        ' Four lines: sheet name, header row and the two items.
        Assert.Equal(4, lines.Length) ' sheet, headers, two rows
        ' The plain list has seven columns: code, name, generic, qty, selling price with two
        ' decimals, expiry and critical. Cost is not among them.
        Assert.Equal("A1" & vbTab & "Amoxil 500" & vbTab & "amoxicillin" & vbTab & "20" & vbTab & "5.00" & vbTab & "n/a" & vbTab & "No", lines(2))
        Assert.Contains("B2" & vbTab & "Panadol", lines(3))
        ' The detailed list has all 13 columns: code ... category.
        Dim rows = File.ReadAllLines(detailed).Where(Function(l) l.StartsWith("B2" & vbTab)).ToArray()
        Assert.Equal("B2" & vbTab & "Panadol" & vbTab & "paracetamol" & vbTab & "n/a" & vbTab & "Tab" & vbTab & "10" & vbTab & "1.00" & vbTab & "2.50" & vbTab & "n/a" & vbTab & "1" & vbTab & "10" & vbTab & "5" & vbTab & "Drugs", rows.Single())
    End Sub

    <Fact>
    Public Sub P5_ReceivedCartLandsInInventoryAndStocktrailWithItsPrices()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        Dim confirmed = ""
        Dim text = AtReceiving(Sub(a)
                                   ' Invoice, supplier and batch reach the stocktrail rows, as the
                                   ' count on invoiceno/supplier/batchno below shows.
                                   a.MetroTextBox4.Text = "INV-77"
                                   a.MetroTextBox1.Text = "MedSupply"
                                   a.MetroTextBox2.Text = "B-1"
                                   ' A new item with an expiry, then the known one (no expiry) picked by its code with a new selling price.
                                   a.DateTimePicker1.Checked = True
                                   Line(a, "N1", "Cipro 500", "ciprofloxacin", 10, 2D, 3.5D)
                                   a.ComboBox1.Text = "A1"
                                   ' Enter on a known code fills its name from inventory. The
                                   ' price then changes from the stored 5 to 6, and Enter on the
                                   ' price opens drugpriceconfirm, whose button is clicked to
                                   ' accept.
                                   Enter(a.ComboBox1)
                                   Assert.Equal("Amoxil 500", a.ComboBox2.Text)
                                   a.NumericUpDown4.Value = 5
                                   a.NumericUpDown6.Value = 6
                                   confirmed = WithDialog(Sub() Enter(a.NumericUpDown6), "drugpriceconfirm", Sub(d) DirectCast(d, drugpriceconfirm).ITalk_Button_11.PerformClick())
                                   ' A third line put in twice: the repeat turns salmon and is listed as a duplicate;
                                   ' both are taken out again from the cart's menu.
                                   Line(a, "X9", "Mistake", "none", 1, 1D, 1D)
                                   Line(a, "X9", "Mistake", "none", 1, 1D, 1D)
                                   ' Two lines plus the repeated pair make four. Index 3, the
                                   ' second X9, is coloured and is the only entry in ListView2.
                                   Assert.Equal(4, a.ListView1.Items.Count)
                                   Assert.Equal(Color.LightSalmon, a.ListView1.Items(3).BackColor)
                                   Assert.Equal("X9", a.ListView2.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
                                   ' Each pass finds the first X9 row still in the cart and
                                   ' removes it, so two passes take out both.
                                   For Each repeat In {1, 2}
                                       RightClick(a.ListView1, Row(a.ListView1, "X9"))
                                       Assert.True(a.ContextMenuStrip1.Visible)
                                       a.RemoveToolStripMenuItem.PerformClick()
                                       a.ContextMenuStrip1.Close()
                                   Next
                                   ' Edit: the first line's quantity becomes 12.
                                   RightClick(a.ListView1, Row(a.ListView1, "N1"))
                                   WithDialog(Sub() a.EditToolStripMenuItem.PerformClick(), "receive_stock_edit",
                                              Sub(f)
                                                  Dim ed = DirectCast(f, receive_stock_edit)
                                                  ed.NumericUpDown4.Value = 12
                                                  ed.Button1.PerformClick()
                                              End Sub)
                                   a.ContextMenuStrip1.Close()
                                   ' SubItems(6) is the quantity column of a cart line.
                                   Assert.Equal("12", Row(a.ListView1, "N1").SubItems(6).Text)
                                   ' Total cost is 12 × 2 + 5 × 3 = 39. ".00" is stripped so
                                   ' "39.00" compares with CStr(39).
                                   Assert.Equal(CStr(12 * 2 + 5 * 3), a.MetroTextBox3.Text.Replace(".00", ""))

                                   a.ITalk_Button_21.PerformClick()
                                   ' Saving the cart empties it.
                                   Assert.Equal(0, a.ListView1.Items.Count)
                               End Sub)
        ' The confirmation text was returned by WithDialog and is checked after the form has
        ' closed.
        Assert.StartsWith("Selling price changed from 5.00 to 6", confirmed)
        Assert.Equal("Stock successfully been received into shop", text)
        ' N1 is new, so its row carries the received 12 and the line's prices.
        Assert.Equal(12, Num("select qty from inventory where itemcode='N1'"))
        Assert.Equal(3.5D, Num("select sellingprice from inventory where itemcode='N1'"))
        Assert.Equal(2D, Num("select costprice from inventory where itemcode='N1'"))
        ' A1 goes from 20 to 25. The new selling price is 6 and oldsp keeps the previous 5, while
        ' its levels 1/10/5 are untouched.
        Assert.Equal(25, Num("select qty from inventory where itemcode='A1'"))
        Assert.Equal(6D, Num("select sellingprice from inventory where itemcode='A1'"))
        Assert.Equal(5D, Num("select oldsp from inventory where itemcode='A1'"))
        Assert.Equal("1:10:5", Scalar("select concat(minilevel,':',maxlevel,':',reorderlevel) from inventory where itemcode='A1'"))
        ' X9 was removed from the cart, so it never reaches inventory.
        Assert.Equal(0, Num("select count(*) from inventory where itemcode='X9'"))
        Assert.Equal(2, Num("select count(*) from stocktrail where invoiceno='INV-77' and supplier='MedSupply' and batchno='B-1'"))
        ' stocktrail values stock at selling price: N1 gives 12 × 3.5 = 42, with profit 42 − 12 ×
        ' 2 = 18, and A1 gives 5 × 6 = 30.
        Assert.Equal(42D, Num("select stockvalue from stocktrail where itemcode='N1'"))
        Assert.Equal(18D, Num("select stockvalueofprofit from stocktrail where itemcode='N1'"))
        Assert.Equal(30D, Num("select stockvalue from stocktrail where itemcode='A1'"))
        Assert.Equal("n/a", Scalar("select expiringdate from stocktrail where itemcode='A1'"))
        ' The inventory debit equals the cart's cost total, 39.
        Assert.Equal(39D, Num("select sum(debit) from journalposting where accountname='000002-INVENTORY ACCOUNT' and referenceid like 'PO%'"))
        Assert.Equal("MedSupply", Scalar("select supplier from stockreceived"))
    End Sub

    <Fact>
    Public Sub P5_EmptyProductNameIsRefused()
        Seed()
        Dim text = AtReceiving(Sub(a)
                                   Line(a, "N1", "", "ciprofloxacin", 10, 2D, 3.5D)
                                   Assert.Equal(0, a.ListView1.Items.Count)
                               End Sub)
        ' With an empty product name the line is not added and the validation message is the only
        ' text.
        Assert.Equal("Please make sure all required fields are not empty", text)
    End Sub

    <Fact>
    Public Sub P5_ANameHeldByAnotherCodeIsRefused()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        Dim text = AtReceiving(Sub(a)
                                   Line(a, "N1", "Amoxil 500", "amoxicillin", 10, 2D, 5D)
                                   Assert.Equal(0, a.ListView1.Items.Count)
                               End Sub)
        ' The name already belongs to A1, so the line for code N1 is refused and the message names
        ' A1.
        Assert.Equal("The product name is already in the system and associate with the itemcode A1.", text)
    End Sub

    <Fact>
    Public Sub P6_ImportsAWorkbookIntoTheCart()
        Seed()
        Dim book = Fresh("import.xlsx")
        ' The workbook is written as text: the sheet name, a 13-column header row, a full I1 row,
        ' an I2 row with only code and name, and a repeat of I1 with only code and name.
        File.WriteAllText(book, "[Sheet1]" & vbLf &
                          "Item No" & vbTab & "Product Name" & vbTab & "Generic Name" & vbTab & "Barcode" & vbTab & "UOM" & vbTab & "Qty" & vbTab & "Cost" & vbTab & "Price" & vbTab & "Exp" & vbTab & "Mini" & vbTab & "Maxi" & vbTab & "Reorder" & vbTab & "Category" & vbLf &
                          "I1" & vbTab & "Cipro 500" & vbTab & "ciprofloxacin" & vbTab & "555" & vbTab & "Tab" & vbTab & "30" & vbTab & "2.00" & vbTab & "3.50" & vbTab & "06/29" & vbTab & "2" & vbTab & "40" & vbTab & "8" & vbTab & "Antibiotics" & vbLf &
                          "I2" & vbTab & "Zinc" & vbLf &
                          "I1" & vbTab & "Cipro 500" & vbLf)
        AtReceiving(Sub(a)
                        WithFile(Sub() a.ITalk_Button_13.PerformClick(), book)
                        ' Waits until the worker is done and all three rows are in the cart, then
                        ' pumps a little longer for the display to settle.
                        Assert.True(PumpUntil(Function() Not a.BackgroundWorker1.IsBusy AndAlso a.ListView1.Items.Count = 3), "import did not finish")
                        PumpUntil(Function() False, 300)
                        ' Skip(1) drops each item's own text and keeps the sub-item columns.
                        Dim cols = Function(i As Integer) a.ListView1.Items(i).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text).ToArray()
                        ' The price appears twice in the cart line, and critical defaults to "No"
                        ' ahead of the category.
                        Assert.Equal({"I1", "Cipro 500", "ciprofloxacin", "555", "Tab", "30", "2.00", "3.50", "3.50", "06/29", "2", "40", "8", "No", "Antibiotics"}, cols(0))
                        ' Blank cells take the defaults.
                        Assert.Equal({"I2", "Zinc", "n/a", "n/a", "n/a", "0", "0", "0", "0", "n/a", "1", "5", "2", "No", "n/a"}, cols(1))
                        ' 30 × 2.00 = 60 from the first I1; the other two rows have zero quantity
                        ' and cost.
                        Assert.Equal("60", a.MetroTextBox3.Text.Replace(".00", ""))
                        ' The repeated item code is flagged and listed.
                        Assert.Equal(Color.LightSalmon, a.ListView1.Items(2).BackColor)
                        Assert.Equal("I1", a.ListView2.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub P7_SavesTheTemplateOnTheDesktop()
        Seed()
        ' The template from the test output folder is copied beside the application's startup
        ' path, overwriting any earlier copy, before the save button runs.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "template.xlsx"), Path.Combine(Application.StartupPath, "template.xlsx"), True)
        Dim desktop = My.Computer.FileSystem.SpecialDirectories.Desktop
        ' Files already on the desktop are recorded so Except picks out only the one this run
        ' saved. The If covers a desktop folder that does not exist.
        Dim before = If(Directory.Exists(desktop), Directory.GetFiles(desktop, "template_*.xlsx"), New String() {})
        Dim saved As String() = {}
        Dim text = AtReceiving(Sub(a)
                                   a.ITalk_Button_22.PerformClick()
                                   Assert.True(a.Enabled)
                                   saved = Directory.GetFiles(desktop, "template_*.xlsx").Except(before).ToArray()
                               End Sub)
        ' The Finally deletes the saved templates even when an assertion fails.
        Try
            Assert.Equal("", text)
            Dim lines = File.ReadAllLines(saved.Single())
            Assert.Equal("[Sheet1]", lines(0))
            Assert.StartsWith("Item No" & vbTab & "Product Name" & vbTab & "Generic Name", lines(1))
            ' Thirteen tab-separated headers, the same columns the P6 import reads.
            Assert.Equal(13, lines(1).Split(ControlChars.Tab).Length)
        Finally
            For Each f In saved
                File.Delete(f)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub P8_ClearsAProductFromTheReceivingScreen()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        Item("B2", "Panadol", "paracetamol", 10, 1D, 2.5D)
        Dim text = AtReceiving(Sub(a)
                                   a.ComboBox1.Text = "A1"
                                   ' The code lookup loads A1 onto the screen. ITalk_Button_12
                                   ' deletes that product and blanks the name, and the wait lets
                                   ' automa finish before the form closes.
                                   Enter(a.ComboBox1)
                                   a.ITalk_Button_12.PerformClick()
                                   Assert.Equal("", a.ComboBox2.Text)
                                   PumpUntil(Function() Not a.automa.IsBusy)
                               End Sub)
        Assert.Equal("Product Deleted Successful", text)
        Assert.Equal(0, Num("select count(*) from inventory where itemcode='A1'"))
        ' Only A1 was removed; B2 remains.
        Assert.Equal(1, Num("select count(*) from inventory"))
    End Sub

    ''' <summary>Opens "Quick Add" on the Stock list and hands it over once its lists are loaded.</summary>
    Private Shared Function AtQuickAdd(onOpen As Action(Of quickstockadd)) As String
        Dim inner = ""
        Return Said(AtInventory(Sub(pm)
                               StockList(pm)
                               ' Unlike AtReceiving, nothing is cleared here; the form is handed
                               ' over as soon as its lists are loaded.
                               inner = WithDialog(Sub() pm.ITalk_Button_17.PerformClick(), "quickstockadd",
                                          Sub(f)
                                              Dim q = DirectCast(f, quickstockadd)
                                              Assert.True(PumpUntil(Function() Not q.automa.IsBusy), "lists did not load")
                                              PumpUntil(Function() False, 200)
                                              onOpen(q)
                                          End Sub)
                           End Sub), inner)
    End Function

    <Fact>
    Public Sub P9_QuickAddsStockToAKnownItem()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        Dim text = AtQuickAdd(Sub(q)
                                  q.ComboBox1.Text = "A1"
                                  Enter(q.ComboBox1)
                                  Assert.Equal("Amoxil 500", q.ComboBox2.Text)
                                  q.NumericUpDown4.Value = 6
                                  q.ITalk_Button_21.PerformClick()
                              End Sub)
        Assert.Equal("Stock successfully been received into shop", text)
        ' 20 + 6 = 26. The trail row is tagged with a "Quick Add - " invoice and values the 6 at
        ' selling price, 6 × 5 = 30, while cash is credited at cost, 6 × 3 = 18.
        Assert.Equal(26, Num("select qty from inventory where itemcode='A1'"))
        Assert.Equal(6, Num("select qty from stocktrail where itemcode='A1' and invoiceno like 'Quick Add - %'"))
        Assert.Equal(30D, Num("select stockvalue from stocktrail where itemcode='A1'"))
        Assert.Equal(18D, Num("select sum(credit) from journalposting where accountname='000001-CASH ACCOUNT' and referenceid like 'PO%'"))
    End Sub

    <Fact>
    Public Sub P9_ZeroQuantityIsIgnored()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 20, 3D, 5D)
        Dim text = AtQuickAdd(Sub(q)
                                  q.ComboBox1.Text = "A1"
                                  Enter(q.ComboBox1)
                                  q.NumericUpDown4.Value = 0
                                  q.ITalk_Button_21.PerformClick()
                              End Sub)
        ' Quantity 0 produces no message and writes nothing: qty stays 20 and stocktrail stays
        ' empty.
        Assert.Equal("", text)
        Assert.Equal(20, Num("select qty from inventory where itemcode='A1'"))
        Assert.Equal(0, Num("select count(*) from stocktrail"))
    End Sub

    ''' <summary>Double-clicks the item's row on the Stock list and hands update_Stock_Info over.</summary>
    Private Shared Function Adjust(pm As pharmacy_main, code As String, onOpen As Action(Of update_Stock_Info)) As String
        ' The row is focused and selected before the double-click so the form opens on this item.
        Dim r = Row(pm.inventory_list, code)
        r.Focused = True
        r.Selected = True
        Return WithDialog(Sub() Fire(pm.inventory_list, "OnDoubleClick", EventArgs.Empty), "update_Stock_Info", Sub(f) onOpen(DirectCast(f, update_Stock_Info)))
    End Function

    <Fact>
    Public Sub P10_AdjustingInAndOutChangesQtyAndLogsIt()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 10, 2D, 5D)
        AtInventory(Sub(pm)
                        StockList(pm)
                        Adjust(pm, "A1", Sub(u)
                                             ' Adjusting In is the default choice.
                                             Assert.True(u.RadioButton1.Checked)
                                             u.NumericUpDown4.Value = 5
                                             u.ITalk_Button_11.PerformClick()
                                         End Sub)
                        ' The list is refreshed after the first save: SubItems(3) shows 10 + 5 =
                        ' 15 before the Out of 3 brings it to 12.
                        Assert.Equal("15", Row(pm.inventory_list, "A1").SubItems(3).Text)
                        Adjust(pm, "A1", Sub(u)
                                             u.RadioButton2.Checked = True
                                             u.NumericUpDown4.Value = 3
                                             u.ITalk_Button_11.PerformClick()
                                         End Sub)
                    End Sub)
        Assert.Equal(12, Num("select qty from inventory where itemcode='A1'"))
        ' Rows in id order give status:qty:oldqty, with each oldqty being the quantity before that
        ' adjustment.
        Assert.Equal("Adjusting In:5:10;Adjusting Out:3:15", Scalar("select group_concat(concat(status,':',qty,':',oldqty) order by id separator ';') from stockupdates"))
        ' Journal amounts are at cost price 2: 5 × 2 = 10 debited for the In and 3 × 2 = 6
        ' credited for the Out.
        Assert.Equal(10D, Num("select debit from journalposting where referenceid like 'SA%' and accountname='000002-INVENTORY ACCOUNT'"))
        Assert.Equal(6D, Num("select credit from journalposting where referenceid like 'SD%' and accountname='000002-INVENTORY ACCOUNT'"))
    End Sub

    <Fact>
    Public Sub P10_AdjustingOutBelowZeroIsRefused()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 4, 2D, 5D)
        Item("B2", "Panadol", "paracetamol", 10, 1D, 2.5D)
        Dim text = "", renamed = ""
        AtInventory(Sub(pm)
                        StockList(pm)
                        text = Adjust(pm, "A1", Sub(u)
                                                    u.RadioButton2.Checked = True
                                                    ' 4 − 5 would be −1, so the Out is refused.
                                                    u.NumericUpDown4.Value = 5
                                                    u.ITalk_Button_11.PerformClick()
                                                End Sub)
                        ' A rename to the name another item code holds.
                        renamed = Adjust(pm, "A1", Sub(u)
                                                       u.ComboBox2.Text = "Panadol"
                                                       u.ITalk_Button_11.PerformClick()
                                                   End Sub)
                    End Sub)
        ' Both refusals returned their messages, and neither the name, the quantity nor
        ' stockupdates changed.
        Assert.Equal("Adjusting Out will make the total a negative", text)
        Assert.Equal("Product name already exists", renamed)
        Assert.Equal("Amoxil 500", Scalar("select productname from inventory where itemcode='A1'"))
        Assert.Equal(4, Num("select qty from inventory where itemcode='A1'"))
        Assert.Equal(0, Num("select count(*) from stockupdates"))
    End Sub

    ''' <summary>A received line (10), an adjustment out (2) and a sale (3) for Amoxil, stock left 5.</summary>
    Private Shared Sub SeedTrail()
        Seed()
        ' Inventory holds 5 = 10 received − 2 adjusted out − 3 sold. Each table keeps its date in
        ' its own text format.
        Item("A1", "Amoxil 500", "amoxicillin", 5, 2D, 5D)
        Exec("insert into stocktrail (itemcode, productname, genericname, qty, invoiceno, stockvalue, sellingprice, costprice, addedby, dateadded, expiringdate, supplier) values ('A1','Amoxil 500','amoxicillin',10,'INV-1',50,5,2,'admin','2024-01-05 09:00:00 AM','n/a','MedSupply')")
        Exec("insert into stockupdates (productname, genericname, qty, costprice, sellingprice, oldproductname, oldqty, dateupdated, updatedby, status) values ('Amoxil 500','amoxicillin',2,2,5,'Amoxil 500',10,'2024-01-06 10:00:00 AM','admin','Adjusting Out')")
        Exec("insert into sales (billno, productname, qty, uom, price, totalamount, employeename, datetimeprocessed, status, expiringdate) values ('B7','Amoxil 500',3,'Tab',5,'15','admin','Monday, January 08, 2024','Processed','n/a')")
    End Sub

    <Fact>
    Public Sub P11_StockTrailOfAProduct()
        SeedTrail()
        Dim rows As String() = {}
        AtInventory(Sub(pm)
                        StockList(pm)
                        RightClick(pm.inventory_list, Row(pm.inventory_list, "A1"))
                        Assert.True(pm.inventory_cms.Visible)
                        WithDialog(Sub() pm.ViewStockTrailOfProductToolStripMenuItem.PerformClick(), "stock_trail_product",
                                   Sub(f)
                                       Dim t = DirectCast(f, stock_trail_product)
                                       ' Waits for the worker and all three trail rows.
                                       ' SubItems(5) holds the kind of movement and SubItems(2)
                                       ' its quantity.
                                       Assert.True(PumpUntil(Function() Not t.stockmanualupdates.IsBusy AndAlso t.ITalk_Listview3.Items.Count = 3), "trail did not load")
                                       rows = t.ITalk_Listview3.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(5).Text & ":" & i.SubItems(2).Text).ToArray()
                                       Assert.Equal("Amoxil 500", t.Label1.Text)
                                   End Sub)
                        pm.inventory_cms.Close()
                    End Sub)
        ' The received line of 10 is shown as "Adjusting In", ahead of the adjustment and the
        ' sales total.
        Assert.Equal({"Adjusting In:10", "Adjusting Out:2", "Total Sold Out:3"}, rows)
    End Sub

    ''' <summary>Opens "Stock Take" (all_stock_changes) from the Inventory section.</summary>
    Private Shared Function AtStockTake(onOpen As Action(Of all_stock_changes)) As String
        Dim inner = ""
        ' The Stock Take button is on the Inventory section, so no Home click is needed in
        ' between.
        Return Said(AtInventory(Sub(pm) inner = WithDialog(Sub() pm.ITalk_Button_15.PerformClick(), "all_stock_changes", Sub(f) onOpen(DirectCast(f, all_stock_changes)))), inner)
    End Function

    <Fact>
    Public Sub P16_StockTrailSummaryAndItsSearch()
        SeedTrail()
        Dim row As String() = {}
        Dim text = AtStockTake(Sub(sc)
                                   sc.ITalk_TabControl1.SelectedTab = sc.TabPage1
                                   sc.ITalk_Button_11.PerformClick()
                                   row = sc.ListView1.Items.Cast(Of ListViewItem).Single().SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
                                   sc.MetroTextBox6.Text = "Amoxil 500"
                                   Enter(sc.MetroTextBox6)
                                   ' An exact name selects the matching row.
                                   Assert.True(sc.ListView1.Items(0).Selected)
                                   sc.MetroTextBox6.Text = ""
                                   Enter(sc.MetroTextBox6)
                               End Sub)
        ' The summary row is name, generic, received 10, adjusted out 2, sold 3 and remaining 5.
        Assert.Equal({"Amoxil 500", "amoxicillin", "10", "2", "3", "5"}, row)
        ' The empty search is refused with this message, which is the only text returned.
        Assert.Equal("Please enter search text.", text)
    End Sub

    <Fact>
    Public Sub P17_AProductsSaleHistory()
        SeedTrail()
        ' B8 (2 × 5.5 = 11) is Processed; B9 has status returned.
        Exec("insert into sales (billno, productname, qty, uom, price, totalamount, employeename, datetimeprocessed, status, expiringdate) values ('B8','Amoxil 500',2,'Tab',5.5,'11','admin','Tuesday, January 09, 2024','Processed','n/a'),('B9','Amoxil 500',1,'Tab',5,'5','admin','Tuesday, January 09, 2024','returned','n/a')")
        Dim bills As String() = {}
        Dim total = ""
        AtStockTake(Sub(sc)
                        sc.ITalk_TabControl1.SelectedTab = sc.TabPage1
                        sc.ITalk_Button_11.PerformClick()
                        RightClick(sc.ListView1, sc.ListView1.Items(0))
                        WithDialog(Sub() sc.ViewSaleHistoryToolStripMenuItem.PerformClick(), "stock_item_sale_issues",
                                   Sub(f)
                                       Dim h = DirectCast(f, stock_item_sale_issues)
                                       bills = h.ITalk_Listview5.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                       total = h.Label93.Text
                                   End Sub)
                        sc.inventory_cms.Close()
                    End Sub)
        ' Only processed sales are listed, so B9 is left out and the total is 15 + 11 = 26.00.
        Assert.Equal({"B7", "B8"}, bills)
        Assert.Equal("26.00", total)
    End Sub

    <Fact>
    Public Sub P15_StockTakeSavesCountsAndPricesAndExports()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 10, 2D, 5D)
        Item("B2", "Panadol", "paracetamol", 8, 1D, 2.5D)
        Dim sheet = Fresh("stocktake.xlsx")
        Dim text = AtStockTake(Sub(sc)
                                   sc.ITalk_TabControl1.SelectedTab = sc.TabPage2
                                   Assert.Equal(2, sc.MetroGrid1.Rows.Count)
                                   ' The export runs before the grid is edited, so the file still
                                   ' holds the counted and stored quantities as equal (10 and 10).
                                   WithFile(Sub() sc.ITalk_Button_213.PerformClick(), sheet)
                                   ' Column 4 is the counted quantity and column 7 the selling
                                   ' price.
                                   sc.MetroGrid1.Rows(0).Cells(4).Value = "14"
                                   sc.MetroGrid1.Rows(1).Cells(4).Value = "6"
                                   sc.MetroGrid1.Rows(1).Cells(7).Value = "3.00"
                                   sc.ITalk_Button_21.PerformClick()
                                   PumpUntil(Function() Not sc.BackgroundWorker1.IsBusy)
                                   PumpUntil(Function() False, 300)
                               End Sub)
        Dim lines = File.ReadAllLines(sheet)
        Assert.StartsWith("[StockTake-", lines(0))
        ' The columns are row number, code, name, quantity twice, uom, cost, price and expiry.
        Assert.Equal("1" & vbTab & "A1" & vbTab & "Amoxil 500" & vbTab & "10" & vbTab & "10" & vbTab & "Tab" & vbTab & "2.00" & vbTab & "5.00" & vbTab & "n/a", lines(2))
        Assert.Contains("Panadol", lines(3))
        Assert.Equal("Process Completed", text)
        ' A1 goes from 10 to 14, logged as Adjusting In 4; B2 goes from 8 to 6, logged as
        ' Adjusting Out 2, with its price now 3.
        Assert.Equal(14, Num("select qty from inventory where itemcode='A1'"))
        Assert.Equal(6, Num("select qty from inventory where itemcode='B2'"))
        Assert.Equal(3D, Num("select sellingprice from inventory where itemcode='B2'"))
        Assert.Equal("Amoxil 500:Adjusting In:4;Panadol:Adjusting Out:2", Scalar("select group_concat(concat(productname,':',status,':',qty) order by id separator ';') from stockupdates"))
    End Sub

    <Fact>
    Public Sub P15_StockTakeRefusesABadExpiryOrQuantity()
        Seed()
        Item("A1", "Amoxil 500", "amoxicillin", 10, 2D, 5D)
        Dim text = AtStockTake(Sub(sc)
                                   sc.ITalk_TabControl1.SelectedTab = sc.TabPage2
                                   ' "2027-01" is not in the MM/yy form the items use, so the
                                   ' first save is refused. The second save has a valid expiry but
                                   ' the quantity "ten".
                                   sc.MetroGrid1.Rows(0).Cells(8).Value = "2027-01"
                                   sc.ITalk_Button_21.PerformClick()
                                   sc.MetroGrid1.Rows(0).Cells(8).Value = "01/27"
                                   sc.MetroGrid1.Rows(0).Cells(4).Value = "ten"
                                   sc.ITalk_Button_21.PerformClick()
                                   ' The bad row is painted OrangeRed.
                                   Assert.Equal(Color.OrangeRed, sc.MetroGrid1.Rows(0).DefaultCellStyle.BackColor)
                               End Sub)
        ' The two refusals' texts are joined with vbLf, and nothing was saved.
        Assert.Equal("Some Expiring Dates are not in the right format" & vbLf & "Some quantities are not in the right format", text)
        Assert.Equal("n/a", Scalar("select expiringdate from inventory where itemcode='A1'"))
        Assert.Equal(0, Num("select count(*) from stockupdates"))
    End Sub

    <Fact>
    Public Sub P12_ReceivedStockByInvoice()
        Seed()
        ' Two rows share invoice INV-9 and a third is on INV-8 from another supplier.
        Exec("insert into stocktrail (itemcode, productname, genericname, qty, invoiceno, stockvalue, sellingprice, costprice, addedby, dateadded, expiringdate, supplier) values " &
             "('A1','Amoxil 500','amoxicillin',10,'INV-9',50,5,2,'admin','2024-01-05 09:00:00 AM','n/a','MedSupply')," &
             "('B2','Panadol','paracetamol',4,'INV-9',10,2.5,1,'admin','2024-01-05 09:00:00 AM','01/20','MedSupply')," &
             "('C3','Zinc','zinc',7,'INV-8',7,1,0.5,'ama','2024-01-02 09:00:00 AM','n/a','Other')")
        AtInventory(Sub(pm)
                        pm.ITalk_Button_11.PerformClick()
                        pm.ComboBox3.SelectedItem = "INV-9"
                        ' Label24 counts the invoice's rows, 2, and the wait lasts until they are
                        ' loaded.
                        Assert.True(PumpUntil(Function() Not pm.BackgroundWorker1.IsBusy AndAlso pm.Label24.Text = "2"), "invoice did not load")
                        Assert.Equal("MedSupply", pm.Label22.Text)
                        Assert.Equal("INV-9", pm.Label21.Text)
                        Assert.Equal({"Amoxil 500", "Panadol"}, pm.receivestock_list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
                        ' Panadol's expiry 01/20 has passed, so it gets the expired image 0.
                        Assert.Equal(0, Row(pm.receivestock_list, "Panadol").ImageIndex)
                        ' Cost 10 × 2 + 4 × 1 = 24, stock value 50 + 10 = 60, and the difference
                        ' is 60 − 24 = 36.
                        Assert.Equal("24.00", pm.Label26.Text)
                        Assert.Equal("60.00", pm.Label45.Text)
                        Assert.Equal("36.00", pm.Label47.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub P13_ExpiredAndSoonToExpireStock()
        Seed()
        ' E1 has expired, S1 expires in two months, F1 is far off and N1 has none.
        Item("E1", "Old Syrup", "x", 3, 1D, 2D, "01/20")
        Item("S1", "Soon Tabs", "y", 4, 1D, 2D, Date.Today.AddMonths(2).ToString("MM/yy"))
        Item("F1", "Far Caps", "z", 5, 1D, 2D, "12/35")
        Item("N1", "No Expiry", "w", 6, 1D, 2D, "n/a")
        AtInventory(Sub(pm)
                        pm.ITalk_Button_13.PerformClick()
                        ' With a window of 2 months, E1 (expired, image 0) and S1 (within the
                        ' window, -1) are listed; F1 and N1 are not. The last column heading
                        ' follows the chosen unit.
                        pm.ComboBox4.Text = "2"
                        pm.ComboBox6.SelectedItem = "Month(s)"
                        pm.ITalk_Button_19.PerformClick()
                        Assert.True(PumpUntil(Function() Not pm.expiredlist.IsBusy AndAlso pm.MetroLabel1.Text = "2"), "expired list did not load")
                        Assert.Equal({"E1", "S1"}, pm.expiredlistview.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(x) x).ToArray())
                        Assert.Equal(0, Row(pm.expiredlistview, "E1").ImageIndex)
                        Assert.Equal(-1, Row(pm.expiredlistview, "S1").ImageIndex)
                        Assert.Equal("Month(s) Left", pm.ColumnHeader5.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub P14_StockUpdateLogListsAndSearches()
        Seed()
        Exec("insert into stockupdates (productname, genericname, qty, oldproductname, oldgenericname, oldqty, sellingprice, oldsellingprice, dateupdated, updatedby, status) values " &
             "('Amoxil 500','amoxicillin',15,'Amoxil 500','amoxicillin',10,5,5,'2024-01-06 10:00:00 AM','admin','Adjusting In')," &
             "('Panadol','paracetamol',5,'Panadol','paracetamol',8,2.5,2.5,'2024-01-07 10:00:00 AM','admin','Adjusting Out')")
        AtInventory(Sub(pm)
                        pm.ITalk_Button_14.PerformClick()
                        Assert.True(PumpUntil(Function() Not pm.stockmanualupdates.IsBusy AndAlso pm.ITalk_Listview5.Items.Count = 2), "log did not load")
                        ' Listed with the later-dated Panadol update first, the reverse of
                        ' insertion order. The Out row gets image 3 and the In row image 2.
                        Assert.Equal({"Panadol", "Amoxil 500"}, pm.ITalk_Listview5.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                        Assert.Equal({3, 2}, pm.ITalk_Listview5.Items.Cast(Of ListViewItem).Select(Function(i) i.ImageIndex).ToArray())

                        ' "amox" filters the log to the Amoxil row.
                        pm.MetroTextBox4.Text = "amox"
                        Enter(pm.MetroTextBox4)
                        Assert.Equal({"Amoxil 500"}, pm.ITalk_Listview5.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())

                        ' ITalk_Button_110 reloads the full log of both rows.
                        pm.ITalk_Button_110.PerformClick()
                        Assert.True(PumpUntil(Function() Not pm.stockmanualupdates.IsBusy AndAlso pm.ITalk_Listview5.Items.Count = 2), "reload did not come")
                    End Sub)
    End Sub
End Class
