Imports HMS_Lite

''' <summary>
''' 002 laboratory, L1 to L6 and L8 to L12: each job from the LAB/SCAN sign-in (main_form opens
''' lab_screen modally), on rows the test makes.
''' </summary>
Public Class LabTests

    ' The lab stores dates as its pickers show them (long dates, two-digit day).
    Private Const LabDate As String = "dddd, MMMM dd, yyyy"
    ''' <summary>
    ''' Formatted under the current culture. For example, 5 March 2024 gives "Tuesday, March 05,
    ''' 2024" in English. The seeded dates and the expected result dates use this same string.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString(LabDate)

    ''' <summary>
    ''' Clears the lab tables and adds the records, each (recordid, clientid, name, surname, testcat,
    ''' status, amount[, datee]).
    ''' </summary>
    Private Shared Sub SeedRecords(ParamArray records()() As Object)
        ' The seven department result tables are emptied together with lab_client, so that no
        ' results from another test stay behind.
        Exec("delete from lab_client")
        For Each t In {"haematology", "clinical_pathology", "endocrinology", "histology", "immunology", "microbiology", "ultrasound"}
            Exec("delete from " & t)
        Next
        For Each r In records
            Exec("insert into lab_client (recordid, clientid, namee, surname, age, sex, datee, systemdate, testcat, insurance_status, insurance_no, sms, email, referralfac, folderno, check2, dob, ccc, amountpaid) " &
                 "values (@p0,@p1,@p2,@p3,'30','Male',@p4,'',@p5,'Not Insured','N/A','0240000000','kofi@mail.test','Ridge Clinic','F1',@p6,'','',@p7)",
                 r(0), r(1), r(2), r(3), If(r.Length > 7, r(7), Today), r(4), r(5), r(6))
        Next
    End Sub

    ''' <summary>The lab's own tests in the catalogue (named "Lab Test ..."), replaced.</summary>
    Private Shared Sub SeedTests(ParamArray tests()() As Object)
        ' Only catalogue rows whose names start with "Lab Test " are replaced. All other tests in
        ' the catalogue are left as they are.
        Exec("delete from testranges where testname like 'Lab Test %'")
        For Each t In tests
            Exec("insert into testranges (testname, ranges, type, amount) values (@p0,@p1,@p2,@p3)", t(0), t(1), t(2), t(3))
        Next
    End Sub

    ''' <summary>Signs in to LAB/SCAN and hands lab_screen over once its two loaders are done.</summary>
    Private Shared Function Lab(onOpen As Action(Of lab_screen)) As String
        ' The string returned by SignInTo is handed to Said together with each dialog's text when
        ' a test checks its messages.
        Return SignInTo("LAB/SCAN", "lab_screen",
                        Sub(f)
                            Dim ls = CType(f, lab_screen)
                            ' Both loaders must finish before the lists can be read. The extra 200
                            ' ms wait lets the filled lists settle.
                            Assert.True(PumpUntil(Function() Not ls.BackgroundWorker1.IsBusy AndAlso Not ls.BackgroundWorker2.IsBusy), "lab lists did not load")
                            PumpUntil(Function() False, 200)
                            onOpen(ls)
                        End Sub)
    End Function

    ''' <summary>
    ''' Matches on sub-item 1, the record id. It returns Nothing when the record is not listed,
    ''' which L8 relies on after a delete.
    ''' </summary>
    Private Shared Function Row(ls As lab_screen, recordid As String) As ListViewItem
        Return ls.ListView1.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.SubItems(1).Text = recordid)
    End Function

    ''' <summary>
    ''' Right-clicks an item as the user does (pressing the button focuses it, releasing it runs the
    ''' list's MouseUp), checks that the menu opened, and closes it so its items can be clicked.
    ''' </summary>
    Private Shared Sub RightClick(list As ListView, item As ListViewItem, menu As ContextMenuStrip)
        Assert.NotNull(item)
        ' Focusing the item first stands in for the button press, so the MouseUp handler has an
        ' item to act on.
        item.Focused = True
        Dim b = item.Bounds
        ' The point is 5 px inside the item's left edge and halfway down its height, so it falls
        ' on the item itself.
        Fire(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, b.X + 5, b.Y + b.Height \ 2, 0))
        Assert.True(PumpUntil(Function() menu.Visible, 3000), "menu did not open")
        ' Confirms that the handler selected the item it opened the menu for.
        Assert.True(item.Selected)
        ' Closing the menu leaves its items usable through PerformClick.
        menu.Close()
        PumpUntil(Function() False, 100)
    End Sub

    Private Shared Sub RightClick(ls As lab_screen, recordid As String)
        RightClick(ls.ListView1, Row(ls, recordid), ls.ContextMenuStrip1)
    End Sub

    ''' <summary>
    ''' Joins the four counter labels as records/pending/completed/finished, for example "4/2/1/1".
    ''' </summary>
    Private Shared Function Counters(ls As lab_screen) As String
        Return ls.Label3.Text & "/" & ls.Label114.Text & "/" & ls.Label115.Text & "/" & ls.Label116.Text
    End Function

    Private Shared Function GridRow(grid As DataGridView, test As String) As DataGridViewRow
        ' First throws when the test is missing from the grid, so a missing row fails the test
        ' rather than passing silently.
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = test)
    End Function

    <Fact>
    Public Sub L1_RegisterShowsTheRecordsAndStatusCounts()
        ' Two records count as pending: Pending and the blank status. Completed and Finished count
        ' one each, giving "4/2/1/1". The amounts add to 10 + 20 + 30 + 0 = 60.
        SeedRecords({"LABS-1001", "C1", "Kofi", "Mensah", "Haematology", "Pending", 10},
                    {"LABS-1002", "C2", "Ama", "Owusu", "Immunology", "Completed", 20},
                    {"LABS-1003", "C3", "Yaw", "Boateng", "Haematology", "Finished", 30},
                    {"LABS-1004", "C4", "Efua", "Asante", "Histology", "", 0})
        Lab(Sub(ls)
                ' Records / pending (a blank status counts) / completed / finished; and the amount paid.
                Assert.Equal("4/2/1/1", Counters(ls))
                Assert.Equal(60D, CDec(ls.Label4.Text))
                Assert.Equal("Kofi Mensah", Row(ls, "LABS-1001").SubItems(2).Text)

                ' Refresh reads the rows added since.
                Exec("insert into lab_client (recordid, namee, surname, check2, amountpaid) values ('LABS-1005','Abena','Ofori','Completed',5)")
                ls.Button4.PerformClick()
                Assert.Equal("5/2/2/1", Counters(ls))
                Assert.Equal(65D, CDec(ls.Label4.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub L2_SearchByNameOrRecordIdAndDate()
        SeedRecords({"LABS-2001", "C1", "Kofi", "Mensah", "Haematology", "Pending", 10},
                    {"LABS-2002", "C2", "Kwame", "Mensah", "Haematology", "Completed", 20, Date.Today.AddDays(-2).ToLongDateString()},
                    {"LABS-2003", "C3", "Ama", "Owusu", "Immunology", "Pending", 30},
                    {"LABS-2004", "C4", "Kojo", "Mensah", "Histology", "Pending", 40, New Date(2024, 3, 5).ToString(LabDate)})
        Lab(Sub(ls)
                ' The lower-case text must still match the three Mensah records. The expected
                ' order, 2004, 2002, 2001, is the reverse of the seeding order. Of these three
                ' records, two are pending and one is completed, giving "3/2/1/0".
                ls.MetroTextBox2.Text = "mensah"
                Raise(ls, "MetroTextBox2_KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.Equal({"LABS-2004", "LABS-2002", "LABS-2001"}, ls.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
                Assert.Equal("3/2/1/0", Counters(ls))

                ' With the date filter on and set to today, LABS-2002 (two days ago) and LABS-2004
                ' (2024) drop out.
                ls.CheckBox1.Checked = True
                ls.DateTimePicker1.Value = Date.Today
                Raise(ls, "MetroTextBox2_KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.Equal({"LABS-2001"}, ls.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
                ' A record of day 1 to 9 of a month is found on its date too.
                ls.DateTimePicker1.Value = New Date(2024, 3, 5)
                Raise(ls, "MetroTextBox2_KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.Equal({"LABS-2004"}, ls.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())

                ' With the date filter off, the record id alone finds exactly one record.
                ls.CheckBox1.Checked = False
                ls.MetroTextBox2.Text = "LABS-2003"
                Raise(ls, "MetroTextBox2_KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.Equal("Ama Owusu", ls.ListView1.Items.Cast(Of ListViewItem).Single().SubItems(2).Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Kofi Mensah registered as regNo (insured, born 03/04/1990), with an ended visit and the open
    ''' visit "V-" & regNo.
    ''' </summary>
    Private Shared Sub SeedRegisteredPatient(regNo As String)
        Exec("delete from visit_details")
        Exec("delete from patient_reg")
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, age, dob, tel, email, payeetype, payeeinfo2) " &
             "values (@p0,'Mensah','Kofi','Male',34,'03/04/1990','0241111111','kofi@reg.test','Insurance','NHIS-3')", regNo)
        Exec("insert into visit_details (visitid, reg_no, statuss) values (@p1,@p0,'visit ended'),(@p2,@p0,'awaiting labs')", regNo, "V-" & regNo & "-OLD", "V-" & regNo)
    End Sub

    <Fact>
    Public Sub L3_NewRecordPrefilledFromTheClientsLastRecord()
        ' The client id is surname, other names, an underscore and the registration number. It
        ' ties this earlier record to the registered patient.
        SeedRecords({"LABS-3000", "Mensah Kofi_REG-3", "Kofi", "Mensah", "Haematology", "Completed", 10})
        SeedRegisteredPatient("REG-3")
        ' REG-4 pays cash and has a blank phone and email. It is used to check that picking it
        ' clears the previous patient's insurance.
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, age, dob, tel, email, payeetype, payeeinfo2) values ('REG-4','Owusu','Ama','Female',30,'01/02/1996','','','Cash','')")
        Dim id As String = ""
        Dim text As String = ""
        Dim shown = Lab(Sub(ls)
                text = WithDialog(Sub() ls.Button1.PerformClick(), "lab_new_form",
                    Sub(f)
                        Dim nf = CType(f, lab_new_form)
                        Assert.True(PumpUntil(Function() Not nf.BackgroundWorker1.IsBusy))
                        ' A new client gets a fresh record id and its client id.
                        id = nf.TextBox1.Text
                        ' An unregistered new client gets a LABS- id with four digits, and its
                        ' client id is that id plus "-DIAG".
                        Assert.Matches("^LABS-\d{4}$", id)
                        Assert.Equal(id & "-DIAG", nf.ComboBox6.Text)

                        ' The age follows the birth date under any culture.
                        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
                        Try
                            nf.DateTimePicker2.Value = New Date(1990, 3, 4)
                        Finally
                            Threading.Thread.CurrentThread.CurrentCulture = culture
                        End Try
                        ' The expected age is whole days divided by 365, truncated. For example,
                        ' on 4 March 2024 that is 12419 / 365 = 34.02, which gives 34.
                        Assert.Equal(CStr(Math.Truncate((Date.Today - New Date(1990, 3, 4)).TotalDays / 365)), nf.Label16.Text)

                        ' Picking a registered patient in the search fills their details; their open visit is the record id.
                        Dim pick = Sub(regNo As String) WithDialog(Sub() nf.Button6.PerformClick(), "search_customer",
                            Sub(s)
                                Dim sc = CType(s, search_customer)
                                sc.MetroGrid1gate.ClearSelection()
                                sc.MetroGrid1gate.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(2).Value) = regNo).Selected = True
                                Fire(sc.MetroGrid1gate, "OnDoubleClick", EventArgs.Empty)
                            End Sub)
                        ' An uninsured patient picked after an insured one is not left insured.
                        pick("REG-3")
                        pick("REG-4")
                        Assert.Equal("Not Insured", nf.ComboBox3.Text)
                        Assert.False(nf.TextBox3.Visible)
                        pick("REG-3")
                        Assert.Equal("Mensah Kofi_REG-3", nf.ComboBox6.Text)
                        ' The fields run in order: names, sex, age, phone, email, payer and
                        ' insurance number, all from REG-3's registration.
                        Assert.Equal("Kofi|Mensah|Male|34|0241111111|kofi@reg.test|Insured|NHIS-3",
                                     String.Join("|", nf.ComboBox4.Text, nf.ComboBox5.Text, nf.ComboBox1.Text, nf.Label16.Text, nf.TextBox4.Text, nf.TextBox5.Text, nf.ComboBox3.Text, nf.TextBox3.Text))
                        Assert.Equal(New Date(1990, 3, 4), nf.DateTimePicker2.Value)
                        ' The record id becomes the open visit V-REG-3, not the ended V-REG-3-OLD.
                        Assert.Equal("V-REG-3", nf.TextBox1.Text)

                        ' Enter on the names fills the rest from this client's last record.
                        nf.ComboBox4.Text = "Kofi"
                        nf.ComboBox5.Text = "Mensah"
                        Raise(nf, "ComboBox4_KeyDown", New KeyEventArgs(Keys.Enter))
                        ' The prefill is done once the referral clinic of LABS-3000 appears. Its
                        ' sms number then replaces the phone number taken from registration.
                        Assert.True(PumpUntil(Function() nf.TextBox6.Text = "Ridge Clinic", 5000), "no prefill")
                        Assert.Equal("Mensah Kofi_REG-3", nf.ComboBox6.Text)
                        Assert.Equal("0240000000", nf.TextBox4.Text)

                        ' Tests are added, and one taken off again by its right-click Remove.
                        For Each t In {"Haematology", "Immunology", "Histology"}
                            nf.ComboBox2.Text = t
                            nf.Button1.PerformClick()
                        Next
                        RightClick(nf.ListView1, nf.ListView1.Items(1), nf.ContextMenuStrip1)
                        nf.RemoveToolStripMenuItem.PerformClick()
                        ' The client must be Not Insured for the amount of 45 to be accepted. For
                        ' an insured client the save is refused.
                        nf.ComboBox3.SelectedIndex = 1 ' Not Insured
                        nf.NumericUpDown1.Value = 45
                        nf.Button2.PerformClick()
                    End Sub)
                Assert.NotNull(Row(ls, "V-REG-3"))
                ' LABS-3000 (Completed) and the new Pending record give "2/1/1/0".
                Assert.Equal("2/1/1/0", Counters(ls))
            End Sub)
        Assert.Equal("Sucess", Said(text, shown))
        Assert.Equal("Kofi|Mensah|Male|Haematology,Histology|Pending|Mensah Kofi_REG-3|45.00|Ridge Clinic|0240000000",
                     Scalar("select concat_ws('|',namee,surname,sex,testcat,check2,clientid,amountpaid,referralfac,sms) from lab_client where recordid='V-REG-3'"))
    End Sub

    <Fact>
    Public Sub L3_UpdateClientDetailsAndOpenANewRecordForTheClient()
        SeedRecords({"LABS-3101", "Mensah Kofi_REG-31", "Kofi", "Mensah", "Haematology", "Completed", 10})
        SeedRegisteredPatient("REG-31")
        Dim text, text2 As String
        Dim shown = Lab(Sub(ls)
                RightClick(ls, "LABS-3101")
                text = WithDialog(Sub() ls.UpdateClientDetailsToolStripMenuItem.PerformClick(), "lab_new_form",
                    Sub(f)
                        Dim nf = CType(f, lab_new_form)
                        ' The form fills itself after opening, so the test waits up to 5 seconds
                        ' for the first name to appear.
                        Assert.True(PumpUntil(Function() nf.ComboBox4.Text = "Kofi", 5000), "record did not load")
                        Assert.Equal("Update Record", nf.Button2.Text)
                        ' The client is registered with an open visit; the update keeps the record it opened.
                        Assert.Equal("LABS-3101", nf.TextBox1.Text)
                        Assert.Equal("Haematology", nf.ListView1.Items(0).Text)
                        ' A Not Insured client's stored amount is shown, so the update keeps it.
                        Assert.Equal(10D, nf.NumericUpDown1.Value)
                        nf.ComboBox5.Text = "Mensah-Bonsu"
                        nf.TextBox4.Text = "0559999999"
                        nf.Button2.PerformClick()
                    End Sub)
                ' The list shows the new surname straight after the update.
                Assert.Equal("Kofi Mensah-Bonsu", Row(ls, "LABS-3101").SubItems(2).Text)

                Dim newid As String = ""
                RightClick(ls, "LABS-3101")
                text2 = WithDialog(Sub() ls.OpenNewRecordToolStripMenuItem.PerformClick(), "lab_new_form",
                    Sub(f)
                        Dim nf = CType(f, lab_new_form)
                        ' Waits until the client's updated surname is loaded and the id has moved
                        ' off LABS-3101 to a fresh one.
                        Assert.True(PumpUntil(Function() nf.ComboBox5.Text = "Mensah-Bonsu" AndAlso nf.TextBox1.Text <> "LABS-3101", 5000), "client did not load")
                        newid = nf.TextBox1.Text
                        Assert.Matches("^LABS-\d{4}$", newid)
                        Assert.Equal("Mensah Kofi_REG-31", nf.ComboBox6.Text)
                        nf.Button2.PerformClick()
                    End Sub)
                Assert.NotNull(Row(ls, newid))
            End Sub)
        ' Said joins the dialogs' messages in call order, separated by line feeds.
        Assert.Equal("Update Sucessful" & vbLf & "Sucess", Said(text, text2, shown))
        ' The update keeps the record's Completed status and its amount of 10.00.
        Assert.Equal("Mensah-Bonsu|0559999999|Completed|10.00", Scalar("select concat_ws('|',surname,sms,check2,amountpaid) from lab_client where recordid='LABS-3101'"))
        ' Both the updated record and the new one carry the client id and the new surname.
        Assert.Equal(2L, CLng(Scalar("select count(*) from lab_client where clientid='Mensah Kofi_REG-31' and surname='Mensah-Bonsu'")))
    End Sub

    <Fact>
    Public Sub L3_UpdateKeepsAnUnregisteredClientsDateOfBirth()
        ' The "-DIAG" client id marks a client with no registration, so the date of birth can come
        ' only from the record's own dob column.
        SeedRecords({"LABS-3201", "LABS-3201-DIAG", "Ama", "Owusu", "Haematology", "Pending", 10})
        Exec("update lab_client set dob='1985-07-20 00:00:00' where recordid='LABS-3201'")
        Dim text As String = ""
        Dim shown = Lab(Sub(ls)
                RightClick(ls, "LABS-3201")
                text = WithDialog(Sub() ls.UpdateClientDetailsToolStripMenuItem.PerformClick(), "lab_new_form",
                    Sub(f)
                        Dim nf = CType(f, lab_new_form)
                        Assert.True(PumpUntil(Function() nf.ComboBox4.Text = "Ama", 5000), "record did not load")
                        Assert.Equal(New Date(1985, 7, 20), nf.DateTimePicker2.Value)
                        nf.Button2.PerformClick()
                    End Sub)
            End Sub)
        Assert.Equal("Update Sucessful", Said(text, shown))
        ' The dob must still begin with the date seeded above after the save.
        Assert.StartsWith("1985-07-20", CStr(Scalar("select dob from lab_client where recordid='LABS-3201'")))
    End Sub

    <Fact>
    Public Sub L3_NewRecordRefusesAnAmountForTheInsuredAndSkipsBlankOrRepeatedTests()
        ' Called with no records, so lab_client and all department tables start empty.
        SeedRecords()
        Dim text As String = ""
        Dim shown = Lab(Sub(ls)
                text = WithDialog(Sub() ls.Button1.PerformClick(), "lab_new_form",
                    Sub(f)
                        Dim nf = CType(f, lab_new_form)
                        Assert.True(PumpUntil(Function() Not nf.BackgroundWorker1.IsBusy))
                        nf.ComboBox4.Text = "Esi"
                        nf.ComboBox5.Text = "Quaye"
                        ' The blank name and the repeated Haematology must both be skipped,
                        ' leaving one item.
                        For Each t In {"Haematology", "", "Haematology"}
                            nf.ComboBox2.Text = t
                            nf.Button1.PerformClick()
                        Next
                        Assert.Equal({"Haematology"}, nf.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                        nf.ComboBox3.SelectedIndex = 0 ' Insured
                        Assert.True(nf.TextBox3.Visible)
                        ' An amount for an insured client is refused: the form stays open and no
                        ' row is written.
                        nf.NumericUpDown1.Value = 50
                        nf.Button2.PerformClick()
                        Assert.True(nf.Visible)
                    End Sub)
            End Sub)
        Assert.Equal("Client is insured, No need for amount", Said(text, shown))
        Assert.Equal(0L, CLng(Scalar("select count(*) from lab_client")))
    End Sub

    <Fact>
    Public Sub L4_ResultsSavedPerDepartmentAndReadBack()
        ' Two catalogue tests in different departments, both on one record with testcat
        ' "Haematology,Immunology".
        SeedTests({"Lab Test Hb", "12 - 17", "Haematology", 20}, {"Lab Test HIV", "Negative", "Immunology", 30})
        SeedRecords({"LABS-4001", "Mensah Kofi_REG-4", "Kofi", "Mensah", "Haematology,Immunology", "Pending", 50})
        Dim text, text2 As String
        Dim shown = Lab(Sub(ls)
                RightClick(ls, "LABS-4001")
                ' The HAEMATOLOGY menu item opens test_results with only Haematology rows. Cell 3
                ' holds the result.
                text = WithDialog(Sub() ls.HAEMATOLOGYToolStripMenuItem1.PerformClick(), "test_results",
                    Sub(f)
                        Dim tr = CType(f, test_results)
                        Assert.Equal("LABS-4001", tr.TextBox1.Text)
                        Assert.Equal("Kofi Mensah", tr.TextBox2.Text)
                        Assert.All(tr.DataGridView1.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("Haematology", r.Cells(0).Value))
                        GridRow(tr.DataGridView1, "Lab Test Hb").Cells(3).Value = "13.5"
                        tr.Button1.PerformClick()
                    End Sub)

                RightClick(ls, "LABS-4001")
                ' The SEROLOGY item shows the Immunology rows.
                text2 = WithDialog(Sub() ls.SEROLOGYToolStripMenuItem1.PerformClick(), "test_results",
                    Sub(f)
                        Dim tr = CType(f, test_results)
                        Assert.All(tr.DataGridView1.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("Immunology", r.Cells(0).Value))
                        GridRow(tr.DataGridView1, "Lab Test HIV").Cells(3).Value = "Negative"
                        tr.Button1.PerformClick()
                    End Sub)

                ' A double-click opens every department of the record, with the results saved.
                WithDialog(Sub() Raise(ls, "ListView1_DoubleClick"), "test_results",
                    Sub(f)
                        Dim tr = CType(f, test_results)
                        Assert.Equal("13.5", GridRow(tr.DataGridView1, "Lab Test Hb").Cells(3).Value)
                        Assert.Equal("Negative", GridRow(tr.DataGridView1, "Lab Test HIV").Cells(3).Value)
                    End Sub)
            End Sub)
        Assert.Equal("Results saved" & vbLf & "Results saved", Said(text, text2, shown))
        ' The saved row takes the client id from lab_client, the amount 20.00 from the catalogue
        ' and today's date in the lab format.
        Assert.Equal("Mensah Kofi_REG-4|13.5|20.00|" & Today, Scalar("select concat_ws('|',clientid,results,amount,datee) from haematology where recordid='LABS-4001' and testtaken='Lab Test Hb'"))
        Assert.Equal("Negative", Scalar("select results from immunology where recordid='LABS-4001' and testtaken='Lab Test HIV'"))
    End Sub

    <Fact>
    Public Sub L5_ReportViewerGetsTheRecordsResults()
        SeedRecords({"LABS-5001", "Mensah Kofi_REG-5", "Kofi", "Mensah", "Haematology", "Completed", 50})
        ' Besides the shown Hb result, there is a WBC row with a blank result and a row for
        ' another record. The report's haematology table must contain only Hb 13.5.
        Exec("insert into haematology (clientid, recordid, testtaken, results, amount, datee) values " &
             "('Mensah Kofi_REG-5','LABS-5001','Lab Test Hb','13.5',20,@p0),('Mensah Kofi_REG-5','LABS-5001','Lab Test WBC','',20,@p0),('X','LABS-5999','Lab Test Hb','9.9',20,@p0)", Today)
        Exec("insert into immunology (clientid, recordid, testtaken, results, amount, datee) values ('Mensah Kofi_REG-5','LABS-5001','Lab Test HIV','Negative',30,@p0)", Today)
        Dim barcode = IO.Path.Combine(Application.StartupPath, "Barcodes", "LABS-5001.png")
        ' The old barcode file is deleted first, so the check at the end proves that this run
        ' wrote it.
        If IO.File.Exists(barcode) Then IO.File.Delete(barcode)
        Lab(Sub(ls)
                RightClick(ls, "LABS-5001")
                WithDialog(Sub() ls.UpdateTestResultsToolStripMenuItem.PerformClick(), "test_results",
                    Sub(f)
                        Dim tr = CType(f, test_results)
                        WithDialog(Sub() tr.Button2.PerformClick(), "printss",
                            Sub(p)
                                Dim report = CType(p, printss).ReportViewer1.LocalReport
                                Assert.Equal("HMS_Lite.Report1.rdlc", report.ReportEmbeddedResource)
                                Dim haem = CType(report.DataSources.First(Function(d) d.Name = "haematology").Value, DataTable)
                                Assert.Equal({"Lab Test Hb|13.5"}, haem.Rows.Cast(Of DataRow).Select(Function(r) r("testtaken") & "|" & r("results")).ToArray())
                                Assert.Equal(1, CType(report.DataSources.First(Function(d) d.Name = "immunology").Value, DataTable).Rows.Count)
                                ' Reads the first value of the report parameter with the given
                                ' name.
                                Dim param = Function(n As String) report.Parameters.First(Function(x) x.Name = n).Values(0)
                                Assert.Equal("Kofi Mensah", param("namee"))
                                Assert.Equal("LABS-5001", param("idno"))
                                Assert.Equal(Today, param("datee"))
                                Assert.Equal(barcode, param("imagepath"))
                            End Sub)
                    End Sub)
            End Sub)
        Assert.True(IO.File.Exists(barcode), "barcode not saved")
    End Sub

    <Fact>
    Public Sub L6_MarkPendingReceivedCompleted()
        SeedRecords({"LABS-6001", "C1", "Kofi", "Mensah", "Haematology", "Pending", 10})
        Lab(Sub(ls)
                RightClick(ls, "LABS-6001")
                ' Received is none of pending, completed or finished, so only the record count
                ' stays at 1.
                ls.ReceivedToolStripMenuItem.PerformClick()
                Assert.Equal("Received", Scalar("select check2 from lab_client where recordid='LABS-6001'"))
                ' Sub-item 15 shows the record's status.
                Assert.Equal("Received", Row(ls, "LABS-6001").SubItems(15).Text)
                Assert.Equal("1/0/0/0", Counters(ls))

                RightClick(ls, "LABS-6001")
                ' Each status change updates both the table and the counters, without needing a
                ' refresh.
                ls.CompletedToolStripMenuItem.PerformClick()
                Assert.Equal("Completed", Scalar("select check2 from lab_client where recordid='LABS-6001'"))
                Assert.Equal("1/0/1/0", Counters(ls))

                RightClick(ls, "LABS-6001")
                ls.PendingToolStripMenuItem.PerformClick()
                Assert.Equal("Pending", Scalar("select check2 from lab_client where recordid='LABS-6001'"))
                Assert.Equal("1/1/0/0", Counters(ls))
            End Sub)
    End Sub

    <Fact>
    Public Sub L8_CopySendClearAndDeleteARecord()
        SeedRecords({"LABS-8001", "C1", "Kofi", "Mensah", "Haematology", "Pending", 10},
                    {"LABS-8002", "C2", "Ama", "Owusu", "Haematology", "Pending", 20})
        ' LABS-8001 has results in two tables and LABS-8002 in one, so a clear can be seen to
        ' touch only one record.
        Exec("insert into haematology (recordid, testtaken, results) values ('LABS-8001','Lab Test Hb','13'),('LABS-8002','Lab Test Hb','11')")
        Exec("insert into immunology (recordid, testtaken, results) values ('LABS-8001','Lab Test HIV','Negative')")
        Dim testcat = Function() Scalar("select testcat from lab_client where recordid='LABS-8001'")
        ' @p0 is used in both subqueries. The function adds the record's result rows in
        ' haematology and immunology.
        Dim results = Function(r As String) CLng(Scalar("select (select count(*) from haematology where recordid=@p0)+(select count(*) from immunology where recordid=@p0)", r))
        Lab(Sub(ls)
                ' Copy To SEROLOGY adds it; a department already there is not added again.
                RightClick(ls, "LABS-8001")
                ls.ToolStripMenuItem6.PerformClick()
                Assert.Equal("Haematology,Immunology", testcat())
                Assert.Equal("Haematology,Immunology", Row(ls, "LABS-8001").SubItems(6).Text)
                RightClick(ls, "LABS-8001")
                ls.ToolStripMenuItem2.PerformClick()
                Assert.Equal("Haematology,Immunology", testcat())

                ' Remove And Send To HORMONAL ASSAY leaves only that department.
                RightClick(ls, "LABS-8001")
                ' This item replaces the whole testcat with Endocrinology, rather than appending
                ' to it.
                ls.ToolStripMenuItem17.PerformClick()
                Assert.Equal("Endocrinology", testcat())

                ' Clear takes the record's results only.
                RightClick(ls, "LABS-8001")
                ls.ClearAllRecordsForThisEntryToolStripMenuItem.PerformClick()
                Assert.Equal(0L, results("LABS-8001"))
                Assert.Equal(1L, results("LABS-8002"))

                RightClick(ls, "LABS-8001")
                ' ToolStripMenuItem18 deletes the record. Only the pending LABS-8002 remains,
                ' giving "1/1/0/0".
                ls.ToolStripMenuItem18.PerformClick()
                Assert.Null(Row(ls, "LABS-8001"))
                Assert.Equal("1/1/0/0", Counters(ls))
            End Sub)
        Assert.Equal("LABS-8002", Scalar("select group_concat(recordid) from lab_client"))
    End Sub

    ''' <summary>
    ''' Both patients are Adjei. REG-9 is awaiting labs with two requests, and REG-10 is awaiting
    ''' consultation with one, so the search on "adjei" must list only V-9.
    ''' </summary>
    Private Shared Sub SeedClinicRequest()
        Exec("delete from lab_request")
        Exec("delete from visit_details")
        Exec("delete from patient_reg")
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, imageloc) values ('REG-9','Adjei','Kwaku','Male',''),('REG-10','Adjei','Akos','Female','')")
        Exec("insert into visit_details (visitid, reg_no, statuss, startvisit, endvisit) values ('V-9','REG-9','awaiting labs','s',''),('V-10','REG-10','awaiting consultation','s','')")
        Exec("insert into lab_request (reg_no, visitid, labtestname, typee) values ('REG-9','V-9','Lab Test Hb','Haematology'),('REG-9','V-9','Lab Test HIV','Immunology'),('REG-10','V-10','Lab Test Hb','Haematology')")
        SeedTests({"Lab Test Hb", "12 - 17", "Haematology", 20}, {"Lab Test HIV", "Negative", "Immunology", 30})
    End Sub

    <Fact>
    Public Sub L9_ClinicRequestResultsEnteredAndMarkedDone()
        SeedClinicRequest()
        Dim text As String = ""
        Dim shown = Lab(Sub(ls)
                ls.ClinicalsToolStripMenuItem.PerformClick()
                ls.MetroTextBox3.Text = "adjei"
                ls.Button2.PerformClick()
                Assert.Equal(1, ls.MetroGrid3.Rows.Count)
                Assert.Equal("V-9", ls.MetroGrid3.Rows(0).Cells(2).Value)

                ' A right-click on the request opens its menu; Enter Results opens requested_test.
                Fire(ls.MetroGrid3, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(2, 0, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
                Assert.True(PumpUntil(Function() ls.requestedStrip2.Visible, 3000), "request menu did not open")
                ' The menu is closed before its item is clicked, as RightClick does.
                ls.requestedStrip2.Close()
                text = WithDialog(Sub() ls.EnterResultsToolStripMenuItem.PerformClick(), "requested_test",
                    Sub(f)
                        Dim rt = CType(f, requested_test)
                        Assert.Equal("V-9", rt.TextBox1.Text)
                        Assert.Equal("Adjei Kwaku", rt.TextBox2.Text)
                        Assert.Equal(2, rt.MetroGrid1.Rows.Count)
                        Dim hb = rt.MetroGrid1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "Lab Test Hb")
                        ' Cell 3 shows the amount from the catalogue, which is 20.
                        Assert.Equal(20D, CDec(hb.Cells(3).Value))
                        hb.Cells(1).Value = "12.9"
                        hb.Cells(4).Value = "repeat in 2 weeks"
                        rt.Button1.PerformClick()
                        ' The save runs on BackgroundWorker1. The test waits for it and then gives
                        ' it 500 ms more before checking the table.
                        Assert.True(PumpUntil(Function() Not rt.BackgroundWorker1.IsBusy))
                        PumpUntil(Function() False, 500)
                    End Sub)
                Assert.Equal("12.9|repeat in 2 weeks", Scalar("select concat_ws('|',results,comment) from lab_request where visitid='V-9' and labtestname='Lab Test Hb'"))

                ' Marking the request done moves the visit to awaiting consultation, which takes
                ' it out of the request grid.
                ls.MarkAsDoneToolStripMenuItem.PerformClick()
                Assert.Equal("awaiting consultation", Scalar("select statuss from visit_details where visitid='V-9'"))
                Assert.Equal(0, ls.MetroGrid3.Rows.Count)
            End Sub)
        Assert.Equal("Done", Said(text, shown))
    End Sub

    <Fact>
    Public Sub L9_RequestMenuWithNoRequestAsksForOne()
        SeedClinicRequest()
        ' With no visit awaiting labs, the grid is empty. Both the double-click and Mark As Done
        ' must then ask for a selection.
        Exec("update visit_details set statuss='awaiting consultation'")
        Dim text, text2 As String
        Dim shown = Lab(Sub(ls)
                ls.ClinicalsToolStripMenuItem.PerformClick()
                ls.Button2.PerformClick()
                Assert.Equal(0, ls.MetroGrid3.Rows.Count)
                text = Messages(Sub() Fire(ls.MetroGrid3, "OnDoubleClick", EventArgs.Empty))
                text2 = Messages(Sub() ls.MarkAsDoneToolStripMenuItem.PerformClick())
            End Sub)
        Assert.Equal("Select a record first" & vbLf & "Select a record first", Said(text, text2, shown))
    End Sub

    <Fact>
    Public Sub L10_TestRangeEditedAndDeleted()
        ' Clears every catalogue row of this type, not only the rows named "Lab Test ...", so the
        ' list holds exactly the two seeded rows.
        Exec("delete from testranges where type='Lab Test Type'")
        SeedTests({"Lab Test A", "1 - 2", "Lab Test Type", 150}, {"Lab Test B", "3 - 4", "Lab Test Type", 20})
        Lab(Sub(ls)
                ls.RadiologyToolStripMenuItem.PerformClick()
                ' Selecting a type fills ListView18 with that type's tests in catalogue order.
                ls.ComboBox3.SelectedItem = "Lab Test Type"
                Assert.Equal({"Lab Test A", "Lab Test B"}, ls.ListView18.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())

                RightClick(ls.ListView18, ls.ListView18.Items(0), ls.ContextMenuStrip3)
                WithDialog(Sub() ls.EditToolStripMenuItem.PerformClick(), "edit_testrange",
                    Sub(f)
                        Dim ed = CType(f, edit_testrange)
                        Assert.Equal("Lab Test A", ed.TextBox79.Text)
                        ' The new range and amount of 120 must be stored, and the list must show
                        ' the range at once.
                        ed.TextBox80.Text = "1.5 - 2.5"
                        ed.NumericUpDown1.Value = 120
                        ed.Button1.PerformClick()
                    End Sub)
                Assert.Equal("1.5 - 2.5", ls.ListView18.Items(0).SubItems(1).Text)

                RightClick(ls.ListView18, ls.ListView18.Items(1), ls.ContextMenuStrip3)
                ' ToolStripMenuItem1 deletes the right-clicked Lab Test B.
                ls.ToolStripMenuItem1.PerformClick()
                Assert.Equal(1, ls.ListView18.Items.Count)
            End Sub)
        Assert.Equal("Lab Test A|1.5 - 2.5|120.00", Scalar("select group_concat(concat_ws('|',testname,ranges,amount)) from testranges where type='Lab Test Type'"))
    End Sub

    <Fact>
    Public Sub L11_PayerLabHistoryOverDates()
        Exec("delete from patient_reg")
        ' Both patients are insured but under different payers. Choosing "Lab Test Care" must list
        ' only REG-11.
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, payeetype, payeeinfo1, payeeinfo2, imageloc) values " &
             "('REG-11','Boateng','Yaw','Male','Insurance','Lab Test Care','NHIS-11',''),('REG-12','Ofori','Abena','Female','Insurance','Other Care','NHIS-12','')")
        SeedRecords()
        ' REG-11 has results from today (20), 40 days ago (99, outside the range) and, below, 3
        ' days ago (50). REG-12's row belongs to another payer.
        Exec("insert into haematology (clientid, recordid, testtaken, results, amount, datee) values " &
             "('Boateng Yaw_REG-11','LABS-1101','Lab Test Hb','13',20,@p0),('Boateng Yaw_REG-11','LABS-1100','Lab Test Hb','12',99,@p1),('Ofori Abena_REG-12','LABS-1201','Lab Test Hb','11',40,@p0)",
             Today, Date.Today.AddDays(-40).ToLongDateString())
        Exec("insert into microbiology (clientid, recordid, testtaken, results, amount, datee) values ('Boateng Yaw_REG-11','LABS-1102','Lab Test Culture','No growth',50,@p0)", Date.Today.AddDays(-3).ToLongDateString())
        Lab(Sub(ls)
                ls.VisitHistoryToolStripMenuItem.PerformClick()
                ls.ComboBox1.SelectedItem = "Insurance"
                ls.ComboBox2.SelectedItem = "Lab Test Care"
                Assert.Equal(1, ls.ListView2.Items.Count)
                ls.ListView2.Items(0).Focused = True
                Raise(ls, "ListView2_Click")
                Assert.Equal("REG-11", ls.TextBox1.Text)

                ls.DateTimePicker2.Value = Date.Today.AddDays(-7)
                ls.DateTimePicker3.Value = Date.Today
                ' Button3 loads the tables on the loadtables worker, so the test waits for it
                ' before reading the lists.
                ls.Button3.PerformClick()
                Assert.True(PumpUntil(Function() Not ls.loadtables.IsBusy))
                PumpUntil(Function() False, 200)
                Assert.Equal({"LABS-1101"}, ls.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                Assert.Equal({"LABS-1102"}, ls.ListView8.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                Assert.True(ls.CheckBox2.Checked)
                Assert.True(ls.CheckBox10.Checked)
                Assert.False(ls.CheckBox7.Checked)
                ' Only the two results inside the last seven days count: 20 + 50 = 70.
                Assert.Equal(70D, CDec(ls.Label91.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub L12_TopMenuReachesItsScreens()
        SeedRecords()
        Lab(Sub(ls)
                ' Each top-menu item must select its own tab page.
                ls.ClinicalsToolStripMenuItem.PerformClick()
                Assert.Same(ls.MetroTabPage2, ls.MetroTabControl1.SelectedTab)
                ls.RadiologyToolStripMenuItem.PerformClick()
                Assert.Same(ls.MetroTabPage3, ls.MetroTabControl1.SelectedTab)
                ls.VisitHistoryToolStripMenuItem.PerformClick()
                Assert.Same(ls.MetroTabPage4, ls.MetroTabControl1.SelectedTab)
                ls.UserToolStripMenuItem.PerformClick()
                Assert.Same(ls.MetroTabPage5, ls.MetroTabControl1.SelectedTab)
                ls.HomeToolStripMenuItem.PerformClick()
                Assert.Same(ls.MetroTabPage1, ls.MetroTabControl1.SelectedTab)
                ' Logging out hides lab_screen.
                ls.LOGOUTToolStripMenuItem.PerformClick()
                Assert.False(ls.Visible)
            End Sub)
    End Sub
End Class
