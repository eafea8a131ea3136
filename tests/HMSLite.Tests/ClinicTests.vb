Imports HMS_Lite

''' <summary>002, R9 to R19: the nurses' station, the doctor's screen, consultation and visit history.</summary>
Public Class ClinicTests

    ''' <summary>Patient R1 (Mensah Kofi) with open visit V1; patient R2 (Boateng Yaa) with none.</summary>
    Private Shared Sub Seed(Optional status As String = "In Progress")
        ' Every table the tests read is emptied, so each test starts from the same rows.
        ' patient_reg goes last, after the tables whose rows carry a patient's reg_no or visitid.
        For Each t In {"patient_vitals", "historyexam", "diagcon", "treatment", "allergy", "lab_request", "visit_details", "patient_reg"}
            Exec("delete from " & t)
        Next
        ' Age is stored as given, not worked out from dob. R1's dateadded 01/05/2026 differs from
        ' V1's startvisit 01/07/2026, which lets R9 tell which of the two a screen shows.
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, age, dob, dateadded, nearname, payeetype, imageloc) values " &
             "('R1','Mensah','Kofi','Male',34,'02/03/1990','01/05/2026','Ama Mensah','Cash','')," &
             "('R2','Boateng','Yaa','Female',28,'04/05/1996','01/06/2026','','Cash','')")
        ' The visit status is the query's only parameter. The default "In Progress" puts V1 on the
        ' nurses' station before any vitals exist.
        Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit, statuss, locationvisit) values ('R1','V1','01/07/2026','',@p0,'OPD')", status)
    End Sub

    ''' <summary>V1 has its vitals and waits for the doctor; R1 also has an ended visit V0, and R2 an open visit V2 without vitals.</summary>
    Private Shared Sub SeedAwaiting()
        ' V1 is made "awaiting consultation" first, so the rows below only add the contrasts: an
        ' ended visit for the same patient, and an open visit for another patient with no vitals.
        Seed("awaiting consultation")
        Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit, statuss, locationvisit) values " &
             "('R1','V0','12/01/2025','12/02/2025','visit ended','OPD'),('R2','V2','01/07/2026','','awaiting consultation','OPD')")
        ' The stored bmi 22.9 is what capture_vitals computes for weight 70 and height 175 in R9,
        ' so tests that read it back compare against a value the form itself writes.
        Exec("insert into patient_vitals (visitid, pulse, temp, blood_sys, blood_dia, weight, height, bmi, dateadded, capturedby) values ('V1','72','37','120','80','70','175','22.9','01/07/2026','Nurse Ama')")
    End Sub

    ''' <summary>
    ''' Signs in at the OPD location and fails the test if the sign-in click yields any message
    ''' text; every test builds its own main_form this way.
    ''' </summary>
    Private Shared Function SignIn() As main_form
        Dim m = TypeSignIn("OPD")
        Assert.Equal("", Messages(Sub() m.ITalk_Button_23.PerformClick()))
        Return m
    End Function

    ''' <summary>Selects a grid row as the grids' right-click handlers do.</summary>
    Private Shared Sub PickRow(grid As DataGridView, Optional row As Integer = 0)
        ' Setting CurrentCell also makes that row the grid's CurrentRow, and Selected puts it in
        ' SelectedRows, so a handler reading either one finds the same patient.
        grid.CurrentCell = grid.Rows(row).Cells(1)
        grid.Rows(row).Selected = True
    End Sub

    ''' <summary>The nurses' station: Capture Vitals menu, search, pick the visit.</summary>
    Private Shared Function OpenVisits() As main_form
        ' The search for "Mensah" must give exactly one row, V1: R2 does not match the name, and
        ' R1's ended visit V0 (present after SeedAwaiting) is not listed here. That row is then
        ' picked for the menu actions.
        Dim m = SignIn()
        m.ClinicalsToolStripMenuItem.PerformClick()
        Assert.Same(m.MetroTabPage2, m.MetroTabControl1.SelectedTab)
        m.MetroTextBox2.Text = "Mensah"
        Assert.Equal("", Messages(Sub() m.ITalk_Button_12.PerformClick()))
        Assert.Equal(1, m.MetroGrid2.Rows.Count)
        PickRow(m.MetroGrid2)
        Return m
    End Function

    ''' <summary>The doctor's path: Clinicals menu, refresh, double-click the patient.</summary>
    Private Shared Function OpenSummary() As main_form
        ' RadiologyToolStripMenuItem is the item that shows MetroTabPage3. Button2 fills
        ' MetroGrid3, and the double-click handler, raised by name, loads the picked row into the
        ' labels and grids that R13 and the later tests read.
        Dim m = SignIn()
        m.RadiologyToolStripMenuItem.PerformClick()
        Assert.Same(m.MetroTabPage3, m.MetroTabControl1.SelectedTab)
        Assert.Equal("", Messages(Sub() m.Button2.PerformClick()))
        PickRow(m.MetroGrid3)
        Assert.Equal("", Messages(Sub() Raise(m, "MetroGrid3_DoubleClick")))
        Return m
    End Function

    ''' <summary>
    ''' Seed leaves V1 "In Progress" with no vitals. A first capture must save all six readings plus
    ''' the BMI and move the visit on.
    ''' </summary>
    <Fact>
    Public Sub R9_CapturesVitalsWithTheBmi()
        Seed()
        Dim m = OpenVisits()
        Dim bmi = ""
        ' WithDialog runs the click and hands the opened capture_vitals form to the callback; the
        ' result it returns is expected to be empty.
        Dim text = WithDialog(Sub() m.ToolStripMenuItem1.PerformClick(), "capture_vitals",
                              Sub(f)
                                  Dim v = CType(f, capture_vitals)
                                  Assert.Equal("V1", v.TextBox2.Text)
                                  ' The title joins reg no, name, age and dob. Its "Registration
                                  ' Date" is V1's startvisit 01/07/2026, not R1's dateadded
                                  ' 01/05/2026.
                                  Assert.Equal("R1   Mensah Kofi   34 year(s) (02/03/1990)  Registration Date: 01/07/2026", v.Text)
                                  v.NumericUpDown1.Value = 72
                                  v.NumericUpDown4.Value = 37
                                  v.NumericUpDown2.Value = 120
                                  v.NumericUpDown3.Value = 80
                                  v.NumericUpDown5.Value = 70
                                  v.NumericUpDown6.Value = 175
                                  ' The BMI is read after the last reading is set and before
                                  ' saving: 70 / (175/100)² = 70 / 3.0625 ≈ 22.86, shown with one
                                  ' decimal as 22.9.
                                  bmi = v.TextBox1.Text
                                  v.ITalk_Button_21.PerformClick()
                              End Sub)
        Assert.Equal("", text)
        Assert.Equal("22.9", bmi)
        ' One concat over the stored columns checks that every reading reached its own column,
        ' with systolic and diastolic kept apart.
        Assert.Equal("72|37|120/80|70|175|22.9", Scalar("select concat(pulse,'|',temp,'|',blood_sys,'/',blood_dia,'|',weight,'|',height,'|',bmi) from patient_vitals where visitid='V1'"))
        ' The first capture moves V1 from "In Progress" to "awaiting consultation", which is what
        ' puts it on the doctor's list in R12.
        Assert.Equal("awaiting consultation", Scalar("select statuss from visit_details where visitid='V1'"))
    End Sub

    ''' <summary>
    ''' V1 already has vitals from SeedAwaiting. Setting it back to "In Progress" shows that
    ''' capturing onto existing vitals leaves the status alone.
    ''' </summary>
    <Fact>
    Public Sub R9_ASecondCaptureUpdatesTheVisitsVitals()
        SeedAwaiting()
        Exec("update visit_details set statuss='In Progress' where visitid='V1'")
        Dim m = OpenVisits()
        Dim loaded = "", bmi = ""
        Assert.Equal("", WithDialog(Sub() m.ToolStripMenuItem1.PerformClick(), "capture_vitals",
                                    Sub(f)
                                        Dim v = CType(f, capture_vitals)
                                        ' The dialog opens with the stored weight, height and BMI,
                                        ' so a second capture edits the earlier values rather than
                                        ' starting blank.
                                        loaded = v.NumericUpDown5.Text & "|" & v.NumericUpDown6.Text & "|" & v.TextBox1.Text
                                        v.NumericUpDown5.Value = 80
                                        ' Changing only the weight recomputes the BMI: 80 / 3.0625
                                        ' ≈ 26.12, shown as 26.1.
                                        bmi = v.TextBox1.Text
                                        v.ITalk_Button_21.PerformClick()
                                    End Sub))
        Assert.Equal("70|175|22.9", loaded)
        Assert.Equal("26.1", bmi)
        ' group_concat runs over the whole table, so a single "80|26.1" proves the row was updated
        ' in place; a second inserted row would have added "70|22.9".
        Assert.Equal("80|26.1", Scalar("select group_concat(concat(weight,'|',bmi)) from patient_vitals"))
        ' Only the first capture moves the visit on.
        Assert.Equal("In Progress", Scalar("select statuss from visit_details where visitid='V1'"))
    End Sub

    <Fact>
    Public Sub R10_ShowsTheVisitSummary()
        SeedAwaiting()
        ' The history row supplies the chief complaint. The summary's three text boxes are joined
        ' below so each fact is found wherever the form places it.
        Exec("insert into historyexam (visitid, reg_no, chiefcomplaint, chiefyears, chiefperiod, examnote) values ('V1','R1','Fever','3','Day(s)','Warm to touch')")
        Dim m = OpenVisits()
        Dim shown = ""
        Assert.Equal("", WithDialog(Sub() m.ViewVisitDetailsToolStripMenuItem.PerformClick(), "visit_summary",
                                    Sub(f)
                                        Dim v = CType(f, visit_summary)
                                        shown = v.TextBox1.Text & v.TextBox2.Text & v.TextBox3.Text
                                    End Sub))
        Assert.Contains("Name: Mensah Kofi", shown)
        Assert.Contains("Visit ID: V1", shown)
        Assert.Contains("BMI: 22.9", shown)
        ' The complaint line is built from chiefcomplaint, chiefyears and chiefperiod: "Fever",
        ' "3" and "Day(s)" give "Fever since 3 Day(s)".
        Assert.Contains("Chief Complaint: Fever since 3 Day(s)", shown)
    End Sub

    <Fact>
    Public Sub R11_ClosesTheVisit()
        Seed()
        Dim m = OpenVisits()
        Assert.Equal("", WithDialog(Sub() m.CloseVisitToolStripMenuItem1.PerformClick(), "closevisit",
                                    Sub(f)
                                        Dim c = CType(f, closevisit)
                                        ' The close dialog is filled from the row picked in
                                        ' MetroGrid2, giving R1 and V1.
                                        Assert.Equal("R1|V1", c.TextBox2.Text & "|" & c.TextBox3.Text)
                                        c.Button1.PerformClick()
                                    End Sub))
        Assert.Equal("visit ended", Scalar("select statuss from visit_details where visitid='V1'"))
        ' Only a non-empty endvisit is checked, so the test does not depend on the clock.
        Assert.NotEqual("", Scalar("select endvisit from visit_details where visitid='V1'"))
        ' The nurses' list is reloaded after closing; with V1 ended, the name search no longer
        ' finds a row.
        Assert.Equal(0, m.MetroGrid2.Rows.Count)
    End Sub

    ''' <summary>
    ''' Of the three seeded visits only V1 qualifies: V0 is ended, and V2, though awaiting
    ''' consultation, has no vitals row.
    ''' </summary>
    <Fact>
    Public Sub R12_ListsOnlyVisitsWithVitalsAwaitingTheDoctor()
        SeedAwaiting()
        Dim m = SignIn()
        m.RadiologyToolStripMenuItem.PerformClick()
        Assert.Equal("", Messages(Sub() m.Button2.PerformClick()))
        Assert.Equal(1, m.MetroGrid3.Rows.Count)
        ' Columns 2, 3 and 4 of the doctor's list hold the visit id, reg no and patient name.
        Assert.Equal("V1|R1|Mensah Kofi", String.Join("|", {2, 3, 4}.Select(Function(i) m.MetroGrid3.Rows(0).Cells(i).Value)))
    End Sub

    <Fact>
    Public Sub R12_EnterSearchesByNameAndIgnoresABlankSearch()
        SeedAwaiting()
        Dim m = SignIn()
        m.RadiologyToolStripMenuItem.PerformClick()
        ' The grid is emptied first, so zero rows after the blank search proves that search loaded
        ' nothing, rather than earlier rows being left.
        m.MetroGrid3.Rows.Clear()
        m.MetroTextBox3.Text = " "
        ' A single space counts as blank. The Enter-key handler is raised by name with a
        ' KeyEventArgs for Enter.
        Assert.Equal("", Messages(Sub() Raise(m, "MetroTextBox3_KeyDown", New KeyEventArgs(Keys.Enter))))
        Assert.Equal(0, m.MetroGrid3.Rows.Count)
        m.MetroTextBox3.Text = "Mensah"
        Assert.Equal("", Messages(Sub() Raise(m, "MetroTextBox3_KeyDown", New KeyEventArgs(Keys.Enter))))
        Assert.Equal(1, m.MetroGrid3.Rows.Count)
    End Sub

    ''' <summary>
    ''' Every section of the summary gets a row: history, an allergy from the earlier visit V0, and
    ''' a treatment and a lab result for V1.
    ''' </summary>
    <Fact>
    Public Sub R13_SummarisesThePatientForTheDoctor()
        SeedAwaiting()
        Exec("insert into historyexam (visitid, reg_no, chiefcomplaint, chiefyears, chiefperiod, chiefnote, historynote, examnote, smoking_history, otherphysicalcheck) values ('V1','R1','Fever','3','Day(s)','High at night','None before','Warm to touch','No','Headache,Cough')")
        Exec("insert into allergy (reg_no, visitid, allergy, reaction, severity, comment, dateadded) values ('R1','V0','Penicillins','Rash','Severe','','12/01/2025')")
        Exec("insert into treatment (reg_no, visitid, drugname, dose, unit, frequency, route, duration, unit2, instructions, dateadded) values ('R1','V1','Paracetamol','2','Tablet(s)','Thrice a day','Oral','5','Day(s)','After Meals','01/07/2026')")
        Exec("insert into lab_request (reg_no, visitid, labtestname, typee, results) values ('R1','V1','Haemoglobin','Haematology','13.5')")
        Dim m = OpenSummary()
        Assert.Equal("V1|R1|Mensah Kofi", m.Label23.Text & "|" & m.Label24.Text & "|" & m.Label18.Text)
        ' Gender and the stored age are joined with "Year(s)".
        Assert.Equal("Male 34 Year(s)", m.Label19.Text)
        Assert.Equal("22.9", m.MetroLabel9.Text)
        Assert.Equal("Fever since 3 Day(s)", m.TextBox14.Text)
        ' Two items, the same count as the entries in the seeded otherphysicalcheck
        ' "Headache,Cough".
        Assert.Equal(2, m.ListView3.Items.Count)
        ' The allergy was recorded at V0, yet it shows while V1 is loaded, so allergies are listed
        ' per patient rather than per visit.
        Assert.Equal("Penicillins", m.DataGridView1.Rows(0).Cells(1).Value)
        ' The ended visit V0 is listed among the previous visits; the open one is not.
        Assert.Equal(1, m.ListView1.Items.Count)
        Assert.Equal("V0", m.ListView1.Items(0).SubItems(1).Text)
        Assert.Equal("Paracetamol", m.DataGridView2.Rows(0).Cells(1).Value)
        Assert.Equal("Haemoglobin|13.5", m.MetroGrid5.Rows(0).Cells(0).Value & "|" & m.MetroGrid5.Rows(0).Cells(1).Value)

        ' Then R2, whose visit has vitals but no history or lab rows: nothing of R1 stays.
        Exec("insert into patient_vitals (visitid, pulse, temp, blood_sys, blood_dia, weight, height, bmi, dateadded, capturedby) values ('V2','80','36.5','110','70','60','165','22.0','01/07/2026','Nurse Ama')")
        ' The search box is emptied so the refresh lists every waiting visit; R2's V2 now
        ' qualifies because vitals were just added for it.
        m.MetroTextBox3.Text = ""
        Assert.Equal("", Messages(Sub() m.Button2.PerformClick()))
        PickRow(m.MetroGrid3) ' the newest patient first
        Assert.Equal("", Messages(Sub() Raise(m, "MetroGrid3_DoubleClick")))
        Assert.Equal("V2|R2|Boateng Yaa", m.Label23.Text & "|" & m.Label24.Text & "|" & m.Label18.Text)
        ' Both text boxes come back empty and the lab grid has no rows, so loading a patient
        ' clears fields the new patient has no data for instead of keeping R1's.
        Assert.Equal("|", m.TextBox14.Text & "|" & m.TextBox3.Text)
        Assert.Equal(0, m.MetroGrid5.Rows.Count)
    End Sub

    ''' <summary>Opens the consultation from the doctor's screen ("Consultation") and hands it to onOpen.</summary>
    Private Shared Function Consult(m As main_form, onOpen As Action(Of consultation)) As String
        ' Clicks the Consultation button, hands the opened dialog to the caller's code, and
        ' returns what WithDialog reports; the tests compare it with "", "Done" or the refusal
        ' texts.
        Return WithDialog(Sub() m.ITalk_Button_22.PerformClick(), "consultation", Sub(f) onOpen(CType(f, consultation)))
    End Function

    ''' <summary>
    ''' No route is chosen on the first save, so the history is stored and the visit stays "awaiting
    ''' consultation".
    ''' </summary>
    <Fact>
    Public Sub R14_SavesHistoryAndExaminationThenRoutesTheVisit()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim text = Consult(m, Sub(c)
                                  c.ComboBox1.Text = "Fever"
                                  c.NumericUpDown1.Value = 3
                                  c.ComboBox2.Text = "Day(s)"
                                  c.TextBox1.Text = "High at night"
                                  c.TextBox2.Text = "None before"
                                  c.TextBox3.Text = "Warm to touch"
                                  c.RadioButton1.Checked = True
                                  c.CheckBox1.Checked = True
                                  c.CheckBox3.Checked = True
                                  c.ITalk_Button_213.PerformClick()
                              End Sub)
        Assert.Equal("Done", text)
        ' RadioButton1 is stored as "Yes" in smoking_history, and the two ticked boxes as
        ' "Cough,Headache"; TextBox3 lands in examnote.
        Assert.Equal("Fever|3|Day(s)|Warm to touch|Yes|Cough,Headache", Scalar("select concat(chiefcomplaint,'|',chiefyears,'|',chiefperiod,'|',examnote,'|',smoking_history,'|',otherphysicalcheck) from historyexam where visitid='V1'"))
        Assert.Equal("awaiting consultation", Scalar("select statuss from visit_details where visitid='V1'"))

        ' Opened again, the consultation shows what was saved; with a test requested and routed to
        ' the lab, the visit leaves the doctor's screen.
        Dim shown = ""
        text = Consult(m, Sub(c)
                              ' The second opening reads back the saved history: complaint,
                              ' duration, exam note, the smoking choice, and the two ticked boxes
                              ' with CheckBox2 still clear.
                              shown = c.ComboBox1.Text & "|" & c.NumericUpDown1.Value & "|" & c.TextBox3.Text & "|" & c.RadioButton1.Checked & "|" & c.CheckBox1.Checked & c.CheckBox3.Checked & c.CheckBox2.Checked
                              c.TabControl1.SelectedTab = c.TabPage3
                              ' Ticking Haemoglobin gives the lab request that lets the lab route,
                              ' RadioButton13, be saved.
                              c.FlowLayoutPanel1.Controls.Cast(Of CheckBox).First(Function(x) x.Text = "Haemoglobin").Checked = True
                              c.RadioButton13.Checked = True
                              c.ITalk_Button_213.PerformClick()
                          End Sub)
        Assert.Equal("Done", text)
        Assert.Equal("Fever|3|Warm to touch|True|TrueTrueFalse", shown)
        ' With the visit sent on, the doctor's screen is reset: Label24 shows "X", and the waiting
        ' list is empty because V1 no longer awaits consultation.
        Assert.Equal("awaiting labs", Scalar("select statuss from visit_details where visitid='V1'"))
        Assert.Equal("X", m.Label24.Text)
        Assert.Equal(0, m.MetroGrid3.Rows.Count)
    End Sub

    ''' <summary>
    ''' Each routing choice is refused while its request list is empty: the lab route without tests,
    ''' and the pharmacy route without medication. The two refusals come back joined by a line feed.
    ''' </summary>
    <Fact>
    Public Sub R14_RoutingToLabOrPharmacyNeedsARequestFirst()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim text = Consult(m, Sub(c)
                                  c.ComboBox1.Text = "Fever"
                                  c.RadioButton13.Checked = True
                                  c.ITalk_Button_213.PerformClick()
                                  c.RadioButton14.Checked = True
                                  c.ITalk_Button_213.PerformClick()
                              End Sub)
        Assert.Equal("No labs has been added yet" & vbLf & "No medication has been added yet", text)
        ' Although a chief complaint was typed, a refused save writes no history row and leaves
        ' the status as it was.
        Assert.Equal(0L, Scalar("select count(*) from historyexam"))
        Assert.Equal("awaiting consultation", Scalar("select statuss from visit_details where visitid='V1'"))
    End Sub

    ''' <summary>
    ''' Tests are requested in two ways: by ticking a box in FlowLayoutPanel1, or by typing a name
    ''' into ComboBox4 and clicking ITalk_Button_22. Each request becomes a lab_request row tagged
    ''' with its type.
    ''' </summary>
    <Fact>
    Public Sub R15_RequestsLabTests()
        SeedAwaiting()
        Dim m = OpenSummary()
        Assert.Equal("", Consult(m, Sub(c)
                                        c.TabControl1.SelectedTab = c.TabPage3
                                        Dim haemoglobin = c.FlowLayoutPanel1.Controls.Cast(Of CheckBox).First(Function(x) x.Text = "Haemoglobin")
                                        haemoglobin.Checked = True
                                        c.ITalk_TabControl2.SelectedTab = c.TabPage8
                                        c.ComboBox4.Text = "Widal Test"
                                        ' The consultation is never saved with ITalk_Button_213,
                                        ' yet both rows appear in the table below.
                                        c.ITalk_Button_22.PerformClick()
                                    End Sub))
        ' group_concat is ordered by typee, so the expected text does not depend on insert order:
        ' Haematology sorts before Immunology.
        Assert.Equal("Haematology:Haemoglobin,Immunology:Widal Test", Scalar("select group_concat(concat(typee,':',labtestname) order by typee) from lab_request where visitid='V1' and reg_no='R1'"))

        ' Opened again, the consultation shows the requests: the test's button is down and both lists hold their test.
        Dim shown = ""
        Assert.Equal("", Consult(m, Sub(c)
                                        shown = c.FlowLayoutPanel1.Controls.Cast(Of CheckBox).First(Function(x) x.Text = "Haemoglobin").Checked & "|" & String.Join(",", c.ListView1.Items.Cast(Of ListViewItem).Select(Function(x) x.Text)) & "|" & String.Join(",", c.ListView2.Items.Cast(Of ListViewItem).Select(Function(x) x.Text))
                                    End Sub))
        Assert.Equal("True|Haemoglobin|Widal Test", shown)
        ' Still two rows, so reopening the consultation shows the requests without writing them
        ' again.
        Assert.Equal(2L, Scalar("select count(*) from lab_request"))
    End Sub

    ''' <summary>
    ''' Haemoglobin is already requested by its box, so adding it by name through ComboBox3 and
    ''' ITalk_Button_21 adds nothing. A name of two spaces is treated as blank.
    ''' </summary>
    <Fact>
    Public Sub R15_ATestIsRequestedOnceAndABlankNameIsIgnored()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim listed = 0
        Assert.Equal("", Consult(m, Sub(c)
                                        c.TabControl1.SelectedTab = c.TabPage3
                                        c.FlowLayoutPanel1.Controls.Cast(Of CheckBox).First(Function(x) x.Text = "Haemoglobin").Checked = True
                                        c.ComboBox3.Text = "Haemoglobin"
                                        c.ITalk_Button_21.PerformClick()
                                        c.ComboBox3.Text = "  "
                                        c.ITalk_Button_21.PerformClick()
                                        listed = c.ListView1.Items.Count
                                    End Sub))
        Assert.Equal(1L, Scalar("select count(*) from lab_request"))
        Assert.Equal(1, listed)
    End Sub

    ''' <summary>
    ''' RadioButton4 and RadioButton6 give the diagnosis "Primary" and "Confirmed", and
    ''' RadioButton10 gives the condition "Active". Both go to diagcon, told apart by typee.
    ''' </summary>
    <Fact>
    Public Sub R16_RecordsADiagnosisAndACondition()
        SeedAwaiting()
        Dim m = OpenSummary()
        Assert.Equal("", Consult(m, Sub(c)
                                        c.TabControl1.SelectedTab = c.TabPage2
                                        c.ComboBox16.Text = "Malaria"
                                        c.RadioButton4.Checked = True
                                        c.RadioButton6.Checked = True
                                        c.ITalk_Button_29.PerformClick()
                                        c.ComboBox17.Text = "Hypertension"
                                        c.RadioButton10.Checked = True
                                        c.ITalk_Button_210.PerformClick()
                                    End Sub))
        Assert.Equal("Malaria|Primary|Confirmed", Scalar("select concat(namee,'|',orderstatus,'|',certainty) from diagcon where visitid='V1' and typee='Diagnosis'"))
        ' The condition row must also carry a non-empty datee.
        Assert.Equal("Hypertension|Active", Scalar("select concat(namee,'|',orderstatus) from diagcon where visitid='V1' and typee='Condition' and datee<>''"))

        ' Opened again, each list shows its own kind.
        Dim diagnoses = "", conditions = ""
        Consult(m, Sub(c)
                       ' Diagnoses show name, order status and certainty; conditions show name and
                       ' status.
                       diagnoses = String.Join(",", c.ListView9.Items.Cast(Of ListViewItem).Select(Function(x) x.Text & ":" & x.SubItems(1).Text & ":" & x.SubItems(2).Text))
                       conditions = String.Join(",", c.ListView10.Items.Cast(Of ListViewItem).Select(Function(x) x.Text & ":" & x.SubItems(1).Text))
                   End Sub)
        Assert.Equal("Malaria:Primary:Confirmed", diagnoses)
        Assert.Equal("Hypertension:Active", conditions)
    End Sub

    ''' <summary>
    ''' The second add, made after RadioButton3 is chosen, writes nothing. The stored row keeps
    ''' "Primary" from the first add, so a repeat is ignored rather than updating the row.
    ''' </summary>
    <Fact>
    Public Sub R16_ADiagnosisIsStoredOncePerVisit()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim listed = 0
        Consult(m, Sub(c)
                       c.TabControl1.SelectedTab = c.TabPage2
                       c.ComboBox16.Text = "Malaria"
                       c.RadioButton4.Checked = True
                       c.RadioButton6.Checked = True
                       c.ITalk_Button_29.PerformClick()
                       c.RadioButton3.Checked = True
                       c.ITalk_Button_29.PerformClick()
                       listed = c.ListView9.Items.Count
                   End Sub)
        Assert.Equal("Malaria|Primary", Scalar("select group_concat(concat(namee,'|',orderstatus)) from diagcon"))
        Assert.Equal(1, listed)
    End Sub

    ''' <summary>
    ''' Route is never set in the form, yet "Oral" is stored, so that value comes from the form's
    ''' default.
    ''' </summary>
    <Fact>
    Public Sub R17_PrescribesATreatmentAndSendsTheVisitToThePharmacy()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim cleared = ""
        Assert.Equal("", Consult(m, Sub(c)
                                        c.TabControl1.SelectedTab = c.TabPage4
                                        c.ComboBox10.Text = "Amoxicillin"
                                        c.NumericUpDown8.Value = 2
                                        c.ComboBox11.Text = "Capsule(s)"
                                        c.ComboBox12.Text = "Thrice a day"
                                        c.NumericUpDown9.Value = 5
                                        c.ComboBox14.Text = "Day(s)"
                                        c.ComboBox15.Text = "After Meals"
                                        c.TextBox5.Text = "Finish the course"
                                        ' ITalk_Button_11 puts the drug into ListView8 and the
                                        ' treatment table at once, as the removal below shows by
                                        ' emptying both.
                                        c.ITalk_Button_11.PerformClick()
                                        ' Removed from the list's menu, the drug leaves the list and the table; then it is added again.
                                        c.ListView8.Items(0).Focused = True
                                        c.RemoveToolStripMenuItem1.PerformClick()
                                        Assert.Equal(0, c.ListView8.Items.Count)
                                        Assert.Equal(0L, Scalar("select count(*) from treatment"))
                                        c.ITalk_Button_11.PerformClick()
                                        ' ITalk_Button_28 resets the entry fields: drug and note
                                        ' empty, dose 1, unit "Tablet(s)".
                                        c.ITalk_Button_28.PerformClick()
                                        cleared = c.ComboBox10.Text & "|" & c.TextBox5.Text & "|" & c.NumericUpDown8.Value & "|" & c.ComboBox11.Text
                                    End Sub))
        ' TextBox5's note lands in additionalinstruct, separate from the ComboBox15 instruction
        ' stored in instructions.
        Assert.Equal("Amoxicillin|2|Capsule(s)|Thrice a day|Oral|5|Day(s)|After Meals|Finish the course", Scalar("select concat_ws('|',drugname,dose,unit,frequency,route,duration,unit2,instructions,additionalinstruct) from treatment where visitid='V1' and reg_no='R1'"))
        Assert.Equal("||1|Tablet(s)", cleared)

        Dim shown = ""
        Assert.Equal("Done", Consult(m, Sub(c)
                                            shown = String.Join(",", c.ListView8.Items.Cast(Of ListViewItem).Select(Function(x) x.Text & ":" & x.SubItems(1).Text))
                                            c.RadioButton14.Checked = True
                                            c.ITalk_Button_213.PerformClick()
                                        End Sub))
        ' Each list line is built from dose, unit, route, frequency, duration and duration unit,
        ' with two spaces before "for".
        Assert.Equal("Amoxicillin:2 Capsule(s), Oral (Thrice a day)  for 5 Day(s)", shown)
        ' With a medication on the list, the pharmacy route RadioButton14 is accepted and the save
        ' returns "Done".
        Assert.Equal("to pharmacy", Scalar("select statuss from visit_details where visitid='V1'"))
    End Sub

    ''' <summary>
    ''' A drug name of one space is ignored: neither the list nor the table gains a row.
    ''' </summary>
    <Fact>
    Public Sub R17_ABlankDrugIsIgnored()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim listed = -1
        Consult(m, Sub(c)
                       c.TabControl1.SelectedTab = c.TabPage4
                       c.ComboBox10.Text = " "
                       c.ITalk_Button_11.PerformClick()
                       listed = c.ListView8.Items.Count
                   End Sub)
        Assert.Equal(0L, Scalar("select count(*) from treatment"))
        Assert.Equal(0, listed)
    End Sub

    ''' <summary>
    ''' RadioButton12 gives the severity "Severe". The allergy row keeps both the reg no and the
    ''' visit it was recorded in.
    ''' </summary>
    <Fact>
    Public Sub R18_RecordsAnAllergy()
        SeedAwaiting()
        Dim m = OpenSummary()
        Assert.Equal("", Consult(m, Sub(c)
                                        c.ITalk_TabControl1.SelectedTab = c.TabPage14
                                        c.ComboBox18.Text = "Penicillins"
                                        c.ComboBox19.Text = "Hives"
                                        c.RadioButton12.Checked = True
                                        c.TextBox6.Text = "Within an hour"
                                        c.ITalk_Button_211.PerformClick()
                                    End Sub))
        Assert.Equal("R1|V1|Penicillins|Hives|Severe|Within an hour", Scalar("select concat_ws('|',reg_no,visitid,allergy,reaction,severity,comment) from allergy"))

        ' A second allergy, saved with no severity chosen.
        Assert.Equal("", Consult(m, Sub(c)
                                        c.ITalk_TabControl1.SelectedTab = c.TabPage14
                                        c.ComboBox18.Text = "Peanuts"
                                        c.ComboBox19.Text = "Swelling"
                                        c.TextBox6.Text = "After a meal"
                                        c.ITalk_Button_211.PerformClick()
                                        ' The new row shows an empty Severity and the comment under Comment.
                                        Assert.Equal("Peanuts|Swelling||After a meal", String.Join("|", c.ListView11.Items.Cast(Of ListViewItem).Last().SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text)))
                                    End Sub))

        ' The doctor's screen and the consultation list the patient's allergies.
        Assert.Equal("", Messages(Sub() Raise(m, "MetroGrid3_DoubleClick")))
        ' The double-click reuses the row picked in OpenSummary. The grid's trailing new-entry row
        ' is skipped. Columns 1 to 3 hold allergy, reaction and severity, so the second allergy's
        ' empty severity ends the text with "|".
        Assert.Equal("Penicillins|Hives|Severe,Peanuts|Swelling|", String.Join(",", m.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", {1, 2, 3}.Select(Function(i) r.Cells(i).Value)))))
        Dim listed = ""
        Assert.Equal("", Consult(m, Sub(c) listed = String.Join(",", c.ListView11.Items.Cast(Of ListViewItem).Select(Function(x) x.Text))))
        Assert.Equal("Penicillins,Peanuts", listed)
    End Sub

    ''' <summary>
    ''' Clicking ITalk_Button_211 twice with the same allergy leaves one row in the table and one
    ''' item in ListView11.
    ''' </summary>
    <Fact>
    Public Sub R18_AnAllergyIsStoredOncePerVisit()
        SeedAwaiting()
        Dim m = OpenSummary()
        Dim listed = 0
        Consult(m, Sub(c)
                       c.ITalk_TabControl1.SelectedTab = c.TabPage14
                       c.ComboBox18.Text = "Penicillins"
                       c.ComboBox19.Text = "Hives"
                       c.RadioButton12.Checked = True
                       c.ITalk_Button_211.PerformClick()
                       c.ITalk_Button_211.PerformClick()
                       listed = c.ListView11.Items.Count
                   End Sub)
        Assert.Equal(1L, Scalar("select count(*) from allergy"))
        Assert.Equal(1, listed)
    End Sub

    ''' <summary>
    ''' The history search finds only R1's ended visit V0; the open V1 under the same name is not
    ''' listed. Columns 2, 3 and 9 hold reg no, visit id and status.
    ''' </summary>
    <Fact>
    Public Sub R19_FindsTheEndedVisitAndShowsIt()
        SeedAwaiting()
        Dim m = SignIn()
        m.VisitHistoryToolStripMenuItem.PerformClick()
        Assert.Same(m.MetroTabPage4, m.MetroTabControl1.SelectedTab)
        m.MetroTextBox6.Text = "Mensah"
        Assert.Equal("", Messages(Sub() m.ITalk_Button_13.PerformClick()))
        Assert.Equal(1, m.MetroGrid11.Rows.Count)
        Assert.Equal("R1|V0|visit ended", String.Join("|", {2, 3, 9}.Select(Function(i) m.MetroGrid11.Rows(0).Cells(i).Value)))
        PickRow(m.MetroGrid11)
        Dim shown = ""
        ' The summary opened from the history follows the picked row, so it shows V0's stored
        ' endvisit 12/02/2025.
        Assert.Equal("", WithDialog(Sub() m.ViewVisitDetialsToolStripMenuItem.PerformClick(), "visit_summary",
                                    Sub(f) shown = CType(f, visit_summary).TextBox1.Text))
        Assert.Contains("Visit ID: V0", shown)
        Assert.Contains("Visit Ended: 12/02/2025", shown)
    End Sub

    ''' <summary>
    ''' The rows are cleared first, so zero rows proves that a search of one space loaded nothing.
    ''' </summary>
    <Fact>
    Public Sub R19_ABlankSearchIsIgnored()
        SeedAwaiting()
        Dim m = SignIn()
        m.VisitHistoryToolStripMenuItem.PerformClick()
        m.MetroGrid11.Rows.Clear()
        m.MetroTextBox6.Text = " "
        Assert.Equal("", Messages(Sub() m.ITalk_Button_13.PerformClick()))
        Assert.Equal(0, m.MetroGrid11.Rows.Count)
    End Sub
End Class
