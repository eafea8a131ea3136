Imports System.IO
Imports HMS_Lite

''' <summary>002, R2 to R8: registration (search, register, edit, visits, photos, cards) and the open-visit list.</summary>
Public Class RegistrationTests

    ''' <summary>
    ''' Patient R1 (Mensah Kofi, Northern / Hillside) with a photo under serverpiclocation and one
    ''' haematology row; patient R2 (Boateng Yaa) with an ended visit. No open visit.
    ''' </summary>
    Private Shared Sub Seed()
        ' All four tables are emptied, so each test starts from the same rows whatever earlier
        ' tests added.
        For Each t In {"visit_details", "patient_reg", "haematology", "regions_district"}
            Exec("delete from " & t)
        Next
        ' Three regions with two districts each; R3 expects the regions in this order and exactly
        ' Northern's two districts once Northern is chosen.
        Exec("insert into regions_district (id, region, name, district) values (1,'Northern','Hillside','Northern'),(2,'Northern','Lakeview','Northern'),(3,'Central','Market Town','Central'),(4,'Central','Riverside','Central'),(5,'Southern','Bayside','Southern'),(6,'Southern','Harbour','Southern')")
        ' serverpiclocation is joined to file names with plain &, so it has to end with a path
        ' separator.
        Directory.CreateDirectory(connection_module.serverpiclocation)
        Using photo As New Bitmap(40, 50)
            ' R1's photo is a real 40 by 50 PNG, so the search grid's photo cell and the card's
            ' imagepath point at a readable file.
            photo.Save(connection_module.serverpiclocation & "R1.png", Imaging.ImageFormat.Png)
        End Using
        ' Only R1 gets an imageloc, bound through @p0 to the saved PNG; R2 has an empty imageloc,
        ' address and phone number.
        Exec("insert into patient_reg (h_fac_no, reg_no, surname, othernames, gender, age, dob, homeaddress, tel, district, subdistrict, payeetype, payeeinfo1, dateadded, barcode, imageloc) values " &
             "('OPD','R1','Mensah','Kofi','Male',34,'02/03/1990','12 Palm Street','0244000001','Northern','Hillside','Self Pay','SELF PAY','01/05/2026','101010050126',@p0)," &
             "('OPD','R2','Boateng','Yaa','Female',28,'04/05/1996','','','Central','Riverside','Self Pay','SELF PAY','01/06/2026','111111060126','')", connection_module.serverpiclocation & "R1.png")
        ' R2's only visit is already ended, so the open-visit list in R8 must leave R2 out
        ' although the search text matches it.
        Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit, statuss, locationvisit) values ('R2','V2','01/06/2026','01/06/2026','visit ended','Start OPD Visit')")
        ' The haematology row is keyed by reg no R1 and becomes the one row of the card's regcard
        ' data source in R7.
        Exec("insert into haematology (clientid, recordid, testtaken, results, datee) values ('Mensah Kofi_R1','R1','Haemoglobin','13.5','')")
    End Sub

    Private Shared Function SignIn() As main_form
        Dim m = TypeSignIn("REGISTRATION")
        ' Messages returning an empty string means the sign-in button raised no message box.
        Assert.Equal("", Messages(Sub() m.ITalk_Button_23.PerformClick()))
        ' The Home menu brings up the registration tab that Search fills in.
        m.HomeToolStripMenuItem.PerformClick()
        Return m
    End Function

    ''' <summary>Searches the registration tab for the text.</summary>
    Private Shared Sub Search(m As main_form, text As String)
        m.MetroTextBox1.Text = text
        ' A search that shows any message fails here, so callers learn only that the grid changed.
        Assert.Equal("", Messages(Sub() m.ITalk_Button_11.PerformClick()))
    End Sub

    ''' <summary>Opens R1's registration from the search grid's "View and Edit" menu.</summary>
    Private Shared Function OpenR1(m As main_form, onOpen As Action(Of client_reg_info), Optional answer As DialogResult = DialogResult.OK) As String
        Search(m, "Mensah")
        Assert.Equal(1, m.MetroGrid1.Rows.Count)
        m.MetroGrid1.Rows(0).Selected = True
        ' Setting the current cell to row 0 makes the View and Edit handler act on the found
        ' patient.
        m.MetroGrid1.CurrentCell = m.MetroGrid1.Rows(0).Cells(1)
        ' answer is passed to WithDialog; the R5 tests set it to No or Yes, and those are the
        ' replies given to the prompt about a visit that has not ended.
        Return WithDialog(Sub() m.ViewAndEditToolStripMenuItem.PerformClick(), "client_reg_info", Sub(f) onOpen(CType(f, client_reg_info)), answer)
    End Function

    ''' <summary>Fills the required boxes of a new patient.</summary>
    Private Shared Sub FillNewPatient(f As client_reg_info)
        ' These five boxes make up the required set; R3_R5 blanks the surname or sets the age to 0
        ' to break it.
        f.MetroComboBox1.SelectedItem = "OPD"
        f.MetroTextBox1.Text = "Asante"
        f.MetroTextBox2.Text = "Kwame"
        f.MetroComboBox2.SelectedItem = "Male"
        f.NumericUpDown1.Value = 40
    End Sub

    <Fact>
    Public Sub R2_SearchFindsAPatientByNameAndNotAnother()
        Seed()
        Dim m = SignIn()
        Search(m, "Mensah")
        Assert.Equal(1, m.MetroGrid1.Rows.Count)
        Assert.Equal("R1", m.MetroGrid1.Rows(0).Cells(2).Value)
        Assert.Equal("Mensah Kofi", m.MetroGrid1.Rows(0).Cells(3).Value)
        Assert.NotNull(m.MetroGrid1.Rows(0).Cells(1).Value) ' the photo, read from imageloc
    End Sub

    <Fact>
    Public Sub R2_R8_ABlankSearchIsIgnored()
        Seed()
        Dim m = SignIn()
        Search(m, "Mensah")
        Search(m, "  ")
        Assert.Equal(1, m.MetroGrid1.Rows.Count)
        m.ClinicalsToolStripMenuItem.PerformClick()
        m.MetroGrid2.Rows.Clear()
        m.MetroTextBox2.Text = ""
        Assert.Equal("", Messages(Sub() m.ITalk_Button_12.PerformClick()))
        Assert.Equal(0, m.MetroGrid2.Rows.Count)
    End Sub

    <Fact>
    Public Sub R3_RegistersAPatientWithRegionAndDistrict()
        Seed()
        Dim m = SignIn()
        Dim regno = ""
        Dim regions As New List(Of String), districts As New List(Of String)
        Dim text = WithDialog(Sub() m.ITalk_Button_21.PerformClick(), "client_reg_info",
                            Sub(x)
                                Dim f = CType(x, client_reg_info)
                                Assert.Equal("New Patient", f.Text)
                                ' The form fills in the new reg no before saving; the test reads
                                ' it here and later checks that it is 5 characters long.
                                regno = f.MetroTextBox3.Text
                                ' Regions are read before one is chosen; the districts are read
                                ' only after Northern is selected, since ComboBox2 is filled from
                                ' the chosen region.
                                regions.AddRange(f.ComboBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                                FillNewPatient(f)
                                f.ComboBox1.SelectedItem = "Northern"
                                districts.AddRange(f.ComboBox2.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                                f.ComboBox2.SelectedItem = "Lakeview"
                                f.MetroTextBox6.Text = "0209998887"
                                f.ITalk_Button_11.PerformClick()
                            End Sub)
        Assert.Equal("Done", text)
        Assert.Equal(5, regno.Length)
        Assert.Equal({"Northern", "Central", "Southern"}, regions.ToArray())
        Assert.Equal({"Hillside", "Lakeview"}, districts.ToArray())
        ' concat_ws joins the columns with '|'; payeetype and payeeinfo1 are never set by the
        ' test, so "Self Pay" and "SELF PAY" are the form's own values.
        Assert.Equal("OPD|Asante|Kwame|Male|40|Northern|Lakeview|0209998887|Self Pay|SELF PAY",
                     Scalar("select concat_ws('|',h_fac_no,surname,othernames,gender,age,district,subdistrict,tel,payeetype,payeeinfo1) from patient_reg where reg_no=@p0", regno))
        Assert.Matches("^\d{12}$", CStr(Scalar("select barcode from patient_reg where reg_no=@p0", regno)))
        ' Even with no camera photo, the new patient gets a PNG named after the reg no under
        ' serverpiclocation, and the file must exist.
        Dim imageloc = CStr(Scalar("select imageloc from patient_reg where reg_no=@p0", regno))
        Assert.Equal(connection_module.serverpiclocation & regno & ".png", imageloc)
        Assert.True(File.Exists(imageloc))
    End Sub

    <Fact>
    Public Sub R3_R5_RequiredBoxesAreRefused()
        Seed()
        Dim m = SignIn()
        m.ClinicalsToolStripMenuItem.PerformClick()
        ' The Capture Vitals tab's own "New Registration" menu opens the same form.
        Dim text = WithDialog(Sub() m.NewRegistrationToolStripMenuItem1.PerformClick(), "client_reg_info",
                            Sub(x)
                                Dim f = CType(x, client_reg_info)
                                FillNewPatient(f)
                                ' The first save goes through ITalk_Button_11 with a blank
                                ' surname; the second goes through SplitButton1 with the age at 0.
                                ' Each must be refused.
                                f.MetroTextBox1.Text = ""
                                f.ITalk_Button_11.PerformClick()
                                f.MetroTextBox1.Text = "Asante"
                                f.NumericUpDown1.Value = 0
                                f.SplitButton1.PerformClick()
                            End Sub)
        ' Two identical refusal messages, joined by a line feed, one for each attempt.
        Assert.Equal("Please fill in all required boxes" & vbLf & "Please fill in all required boxes", text)
        ' The counts still match Seed's two patients and one visit, so neither refused attempt
        ' wrote a row.
        Assert.Equal(2L, Scalar("select count(*) from patient_reg"))
        Assert.Equal(1L, Scalar("select count(*) from visit_details"))
    End Sub

    <Fact>
    Public Sub R4_AnEditIsSaved()
        Seed()
        Dim m = SignIn()
        Dim loaded = ""
        Dim text = OpenR1(m, Sub(f)
                                 ' The loaded fields are surname, address and the two combo boxes,
                                 ' which show R1's district and subdistrict columns.
                                 loaded = f.MetroTextBox1.Text & "|" & f.MetroTextBox5.Text & "|" & f.ComboBox1.Text & "|" & f.ComboBox2.Text
                                 f.MetroTextBox2.Text = "Kofi Junior"
                                 f.MetroTextBox6.Text = "0200111222"
                                 f.ITalk_Button_11.PerformClick()
                             End Sub)
        Assert.Equal("Mensah|12 Palm Street|Northern|Hillside", loaded)
        Assert.Equal("Done", text)
        ' A count of 1 proves that the edit updated R1 instead of inserting a second row with the
        ' same reg no.
        Assert.Equal("1|Kofi Junior|0200111222", Scalar("select concat_ws('|',count(*),othernames,tel) from patient_reg where reg_no='R1'"))
    End Sub

    <Fact>
    Public Sub R5_StartsAVisitAndRefusesASecondOpenOne()
        Seed()
        Dim m = SignIn()
        Dim text = OpenR1(m, Sub(f)
                                 ' Toolstripitem1 chooses the kind of visit and SplitButton1
                                 ' starts it; the new row must have an empty endvisit and status
                                 ' "In Progress".
                                 f.Toolstripitem1.PerformClick()
                                 f.SplitButton1.PerformClick()
                             End Sub)
        Assert.Equal("Done", text)
        Assert.Equal("Start OPD Visit|In Progress|", Scalar("select concat_ws('|',locationvisit,statuss,endvisit) from visit_details where reg_no='R1'"))

        ' A second visit of another kind is tried while the first is open; answering No must leave
        ' exactly one visit, still in progress.
        text = OpenR1(m, Sub(f)
                             f.Toolstripitem2.PerformClick()
                             f.SplitButton1.PerformClick()
                         End Sub, DialogResult.No)
        Assert.Contains("Patient with ID: R1 already has a visit detail that has not ended", text)
        Assert.Equal("1|In Progress", Scalar("select concat_ws('|',count(*),max(statuss)) from visit_details where reg_no='R1'"))
    End Sub

    <Fact>
    Public Sub R5_ConfirmingASecondVisitEndsTheOpenOne()
        Seed()
        ' R1 starts with one ended visit, V0, and one open visit, V1.
        Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit, statuss, locationvisit) values ('R1','V0','12/01/2025','12/02/2025','visit ended','Start OPD Visit'),('R1','V1','01/07/2026','','In Progress','Start OPD Visit')")
        Dim m = SignIn()
        Dim text = OpenR1(m, Sub(f)
                                 f.Toolstripitem3.PerformClick()
                                 ' With the answer Yes, the prompt is still shown, but afterwards
                                 ' V1 is ended and one new open row must carry "Pharmacy Visit" in
                                 ' statuss.
                                 f.SplitButton1.PerformClick()
                             End Sub, DialogResult.Yes)
        Assert.Contains("already has a visit detail that has not ended", text)
        Assert.EndsWith("Done", text)
        Assert.Equal("visit ended", Scalar("select statuss from visit_details where visitid='V1'"))
        Assert.Equal("12/02/2025", Scalar("select endvisit from visit_details where visitid='V0'")) ' an earlier, ended visit keeps its end date
        Assert.Equal("Pharmacy Visit", Scalar("select statuss from visit_details where reg_no='R1' and endvisit=''"))
        ' Exactly one open visit, with an empty endvisit, remains for R1 after the switch.
        Assert.Equal(1L, Scalar("select count(*) from visit_details where reg_no='R1' and endvisit=''"))
    End Sub

    <Fact>
    Public Sub R6_StoresACameraPhotoAndItsPath()
        Seed()
        Dim snapshots = Path.Combine(Application.StartupPath, "Temp_Pictures")
        ' The snapshot folder is deleted beforehand so Assert.Single counts only the picture this
        ' test takes.
        If Directory.Exists(snapshots) Then Directory.Delete(snapshots, True)
        Dim m = SignIn()
        Dim regno = ""
        Dim frame As Size
        Dim text = WithDialog(Sub() m.ITalk_Button_21.PerformClick(), "client_reg_info",
                            Sub(x)
                                Dim f = CType(x, client_reg_info)
                                regno = f.MetroTextBox3.Text
                                FillNewPatient(f)
                                f.Button5.PerformClick()
                                ' The frame size is the PictureBox's client size, and the captured
                                ' image must match it.
                                frame = f.PictureBox1.ClientSize
                                ' Frames come while the message loop idles.
                                Application.RaiseIdle(EventArgs.Empty)
                                Assert.Equal(frame, f.PictureBox1.Image.Size)
                                ' After Button4 is clicked, Button5's caption must be "Connect"
                                ' again.
                                f.Button4.PerformClick()
                                Assert.Equal("Connect", f.Button5.Text)
                                f.ITalk_Button_11.PerformClick()
                            End Sub)
        Assert.Equal("Done", text)
        Assert.Single(Directory.GetFiles(snapshots, "*.png"))
        Dim imageloc = CStr(Scalar("select imageloc from patient_reg where reg_no=@p0", regno))
        Assert.Equal(connection_module.serverpiclocation & regno & ".png", imageloc)
        ' Using disposes the bitmap, so the PNG file is not left locked.
        Using saved As New Bitmap(imageloc)
            Assert.Equal(frame, saved.Size)
        End Using
    End Sub

    <Fact>
    Public Sub R7_GivesTheReportViewerThePatientsData()
        Seed()
        Dim m = SignIn()
        Dim reports As New List(Of Microsoft.Reporting.WinForms.LocalReport)
        OpenR1(m, Sub(f)
                      ' SplitButton2, which opens the card viewer, must be visible for an existing
                      ' patient.
                      Assert.True(f.SplitButton2.Visible)
                      ' Toolstripitem6 and then Toolstripitem7 choose the card; the order yields
                      ' Report2 first and cardbarcode second.
                      For Each item In {f.Toolstripitem6, f.Toolstripitem7}
                          item.PerformClick()
                          ' A card leaves no connection open on the server.
                          MySql.Data.MySqlClient.MySqlConnection.ClearAllPools()
                          ' The connection count is taken after the pools are cleared, so only
                          ' connections that are really open are counted.
                          Dim connected = Scalar("select count(*) from information_schema.processlist")
                          Assert.Equal("", WithDialog(Sub() f.SplitButton2.PerformClick(), "printss", Sub(p) reports.Add(CType(p, printss).ReportViewer1.LocalReport)))
                          MySql.Data.MySqlClient.MySqlConnection.ClearAllPools()
                          Assert.Equal(connected, Scalar("select count(*) from information_schema.processlist"))
                      Next
                  End Sub)
        Assert.Equal({"HMS_Lite.Report2.rdlc", "HMS_Lite.cardbarcode.rdlc"}, reports.Select(Function(r) r.ReportEmbeddedResource).ToArray())
        For Each r In reports
            ' Each parameter is keyed by its name and reduced to its first value.
            Dim given = r.Parameters.ToDictionary(Function(p) p.Name, Function(p) p.Values(0))
            Assert.Equal("Mensah Kofi", given("namee"))
            Assert.Equal("R1", given("regno"))
            Assert.Equal("34", given("age"))
            Assert.Equal("Male", given("gender"))
            Assert.Equal("12 Palm Street", given("address"))
            Assert.Equal("Northern", given("district"))
            ' The region parameter carries the subdistrict column and district carries the
            ' district column, as Seed stored them for R1.
            Assert.Equal("Hillside", given("region"))
            Assert.Equal(connection_module.serverpiclocation & "R1.png", given("imagepath"))
            ' The regcard data source must be a DataTable with just the seeded haematology row.
            Dim regcard = CType(r.DataSources.Single(Function(d) d.Name = "regcard").Value, DataTable)
            Assert.Equal("Haemoglobin", regcard.Rows.Cast(Of DataRow).Single()("testtaken"))

            ' The report the viewer is pointed at ships in the program and declares what it is given.
            Dim definition = System.Xml.Linq.XDocument.Load(GetType(printss).Assembly.GetManifestResourceStream(r.ReportEmbeddedResource))
            ' Matching on LocalName ignores the report's XML namespace and collects the names of
            ' every ReportParameter and DataSet.
            Dim declared = definition.Descendants().Where(Function(e) e.Name.LocalName = "ReportParameter" OrElse e.Name.LocalName = "DataSet").Select(Function(e) e.Attribute("Name").Value).ToList()
            ' Except leaves any parameter or data source the viewer was given but the report does
            ' not declare; none may remain.
            Assert.Empty(given.Keys.Concat(r.DataSources.Select(Function(d) d.Name)).Except(declared))
        Next
        ' The second report is the barcode card, whose barcode parameter must be a path to a file
        ' that exists.
        Dim barcode = reports(1).Parameters.Single(Function(p) p.Name = "barcode").Values(0)
        Assert.True(File.Exists(barcode), barcode)
    End Sub

    <Fact>
    Public Sub R8_ListsTheOpenVisit()
        Seed()
        ' R1 gets an open visit V1 alongside R2's ended one.
        Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit, statuss, locationvisit) values ('R1','V1','01/07/2026','','In Progress','Start OPD Visit')")
        Dim m = SignIn()
        m.ClinicalsToolStripMenuItem.PerformClick()
        m.MetroTextBox2.Text = "en" ' matches Mensah (open visit) and Boateng (ended visit)
        Assert.Equal("", Messages(Sub() m.ITalk_Button_12.PerformClick()))
        Assert.Equal(1, m.MetroGrid2.Rows.Count)
        ' Columns 2, 3, 4 and 9 hold reg no, visit id, full name and status.
        Assert.Equal("R1|V1|Mensah Kofi|In Progress", String.Join("|", {2, 3, 4, 9}.Select(Function(i) m.MetroGrid2.Rows(0).Cells(i).Value)))
    End Sub
End Class
