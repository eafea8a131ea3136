Imports System.IO
Imports HMS_Lite_No_Dashboard

''' <summary>
''' Notices: L7 tell a lab client their results are ready (SMS, e-mail), D4 the birthday message from
''' 001's quickview. SMS go to the SMS stand-in (stubs/SmsGateway.vb), mail to the mail stand-in
''' (stubs/SmtpReceiver.vb) on the port the configuration file names.
''' </summary>
Public Class NoticeTests

    Shared Sub New()
        ShipFiles()
    End Sub

    ''' <summary>A fresh folder for the SMS stand-in; returns the file it writes.</summary>
    Private Shared Function FreshSmsFile() As String
        ' Each call builds a new GUID-named folder path but does not create the folder, so the
        ' refusal tests can check that no file appeared there, and a file from an earlier test
        ' cannot satisfy a later Single.
        Dim dir = Path.Combine(Path.GetTempPath(), "sent-sms-" & Guid.NewGuid().ToString("N"))
        ' The variable is set for the whole process, so the new folder stays in effect until the
        ' next FreshSmsFile call replaces it.
        Environment.SetEnvironmentVariable("HMS_SMS_DIR", dir)
        Return Path.Combine(dir, "sms.txt")
    End Function

    ''' <summary>
    ''' Runs the action with the SMS and e-mail credentials the settings screen saves, then puts the
    ''' old ones back (the sign-in saves My.Settings to the user's file).
    ''' </summary>
    Private Shared Sub WithCredentials(key As String, senderid As String, email As String, password As String, action As Action)
        Dim s = HMS_Lite.My.MySettings.Default
        ' The four old values are kept in the order key, senderid, email, password, and the
        ' Finally block restores them by those indexes.
        Dim old = {s.key, s.senderid, s.email, s.password}
        s.key = key
        s.senderid = senderid
        s.email = email
        s.password = password
        Try
            action()
        Finally
            s.key = old(0)
            s.senderid = old(1)
            s.email = old(2)
            s.password = old(3)
            ' Save runs after the old values are put back, so the user's settings file ends up
            ' with them rather than with the test values that the sign-in saved.
            s.Save()
        End Try
    End Sub

    ''' <summary>
    ''' The table is emptied first, so exactly two rows exist: a Completed client with an SMS number
    ''' and an e-mail address, and a Pending client with both empty. OnLabScreen waits for exactly
    ''' that count of 2.
    ''' </summary>
    Private Shared Sub SeedLabClients()
        Exec("delete from lab_client")
        Exec("insert into lab_client (clientid, recordid, namee, surname, age, sex, datee, testcat, sms, email, check2, amountpaid) values " &
             "('C1','L001','Kofi','Mensah','30','Male','01/02/2024','HAEMATOLOGY','0244000111','kofi@example.test','Completed',10)," &
             "('C2','L002','Ama','Owusu','25','Female','01/02/2024','SEROLOGY','','','Pending',20)")
    End Sub

    ''' <summary>Opens lab_screen from the LAB/SCAN sign-in, waits for its records, hands it on.</summary>
    Private Shared Function OnLabScreen(onOpen As Action(Of HMS_Lite.lab_screen)) As String
        Return SignInTo("LAB/SCAN", "lab_screen",
                        Sub(f)
                            Dim ls = CType(f, HMS_Lite.lab_screen)
                            ' The test waits up to 10000 ms for both seeded rows, so the menu
                            ' clicks that follow act on a loaded list.
                            Assert.True(PumpUntil(Function() ls.ListView1.Items.Count = 2, 10000), "lab records did not load")
                            onOpen(ls)
                        End Sub)
    End Function

    Private Shared Sub SelectClient(ls As HMS_Lite.lab_screen, name As String)
        ' The third column holds first name and surname together; Single throws unless exactly one
        ' row shows the given name.
        Dim item = ls.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = name)
        ' The row is both selected and focused so the screen's menu handlers find it as the
        ' current record.
        item.Selected = True
        item.Focused = True
    End Sub

    <Fact>
    Public Sub L7_SmsNoticeReachesTheGatewayWithTheClientsNumberAndName()
        SeedLabClients()
        Dim sms = FreshSmsFile()
        Dim text = ""
        WithCredentials("KEY-1", "LABCLINIC", "", "",
                        Sub() text = OnLabScreen(Sub(ls)
                                                     SelectClient(ls, "Kofi Mensah")
                                                     ls.SMSToolStripMenuItem.PerformClick()
                                                 End Sub))
        Assert.Equal("Done", text)
        ' Single requires exactly one sent line, whose fields are separated by tabs.
        Dim line = File.ReadAllLines(sms).Single().Split(ControlChars.Tab)
        ' Skip(1) passes over field 0, so fields 1 to 3 must be the saved key, the saved sender id
        ' and the client's number, in that order.
        Assert.Equal({"KEY-1", "LABCLINIC", "0244000111"}, line.Skip(1).Take(3).ToArray())
        ' Field 4 carries the message body, which must name the client.
        Assert.Contains("Kofi Mensah", line(4))
        Assert.Contains("results are ready", line(4))
    End Sub

    <Fact>
    Public Sub L7_EmailNoticeReachesTheMailServerWithTheClientsAddressAndName()
        SeedLabClients()
        Dim folder = Path.Combine(Path.GetTempPath(), "sent-mail-" & Guid.NewGuid().ToString("N"))
        ' The port comes from the test configuration's system.net/mailSettings/smtp section, so
        ' the receiver listens where the program's mail client will connect.
        Dim smtp = CType(Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), Net.Configuration.SmtpSection)
        Dim receiver = SmtpReceiver.Start(smtp.Network.Port, folder)
        Dim text = ""
        Try
            WithCredentials("", "", "lab@clinic.test", "secret",
                            Sub() text = OnLabScreen(Sub(ls)
                                                         SelectClient(ls, "Kofi Mensah")
                                                         ls.EMAILToolStripMenuItem.PerformClick()
                                                     End Sub))
        Finally
            ' Stop sits in Finally so the port is released even when the sign-in or an assertion
            ' inside fails.
            receiver.Stop()
        End Try
        Assert.Equal("Done", text)
        ' Directory.GetFiles(...).Single requires the receiver to have written exactly one .eml
        ' file.
        Dim mail = File.ReadAllText(Directory.GetFiles(folder, "*.eml").Single())
        Assert.Contains("lab@clinic.test", mail)
        Assert.Contains("kofi@example.test", mail)
        Assert.Contains("Kofi Mensah", mail)
        Assert.Contains("results are ready", mail)
    End Sub

    <Fact>
    Public Sub L7_NoSelectionOrAnEmptyNumberIsRefusedAndNothingSent()
        SeedLabClients()
        Dim sms = FreshSmsFile()
        ' Both refusals happen in one screen session: the first click has no row selected, the
        ' second has the client whose SMS box is empty.
        Dim text = OnLabScreen(Sub(ls)
                                   For Each i As ListViewItem In ls.ListView1.Items
                                       i.Selected = False
                                   Next
                                   ls.SMSToolStripMenuItem.PerformClick()
                                   SelectClient(ls, "Ama Owusu")
                                   ls.SMSToolStripMenuItem.PerformClick()
                               End Sub)
        ' The two refusal messages are expected in click order, joined by a line feed.
        Assert.Equal("Select a record first" & vbLf & "This client has no SMS number", text)
        Assert.False(File.Exists(sms))
    End Sub

    Private Shared Sub SeedBirthdays(tel As String)
        Exec("delete from visit_details")
        Exec("delete from patient_reg")
        ' Today's date is written as MM/dd/yyyy with the invariant culture, so the first patient's
        ' dob matches today whatever the machine's culture is.
        Dim today = Date.Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' @p0 and @p1 bind today's date and the phone number; the refusal test passes an empty
        ' phone number.
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, age, dob, tel, imageloc) values ('R1','Yaw','Bea','Female','20',@p0,@p1,''),('R2','Zed','Amos','Male','30','01/02/1990','0200000000','')", today, tel)
    End Sub

    ''' <summary>Clicks 001's Birthday Today tile, right-clicks the first row of quickview and sends.</summary>
    Private Shared Function SendBirthdayMessage() As String
        Dim f As New Form1
        f.Show()
        Try
            ' A GreenYellow Panel1 is taken as the sign that the form has connected before the
            ' tile is clicked.
            Assert.True(PumpUntil(Function() f.Panel1.BackColor = Color.GreenYellow), "panel did not connect")
            Return WithDialog(Sub() f.MetroTile6.PerformClick(), "quickview",
                       Sub(q)
                           Dim qv = CType(q, quickview)
                           Assert.True(PumpUntil(Function() qv.MetroGrid2.Rows.Count = 1, 5000), "birthday list did not load")
                           ' OnCellMouseUp is raised with the right button on column 1, row 0, as
                           ' a right-click on the first birthday row would.
                           Fire(qv.MetroGrid2, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
                           Assert.True(PumpUntil(Function() qv.ContextMenuStrip1.Visible, 3000), "menu did not open")
                           ' The menu's opening proves the handler ran; the test closes the menu
                           ' and clicks the send item directly rather than through the popup.
                           qv.ContextMenuStrip1.Close()
                           qv.SendMessageToolStripMenuItem.PerformClick()
                       End Sub)
        Finally
            ' The main form is closed in Finally so a failed assertion does not leave it open for
            ' the next test.
            f.Close()
        End Try
    End Function

    <Fact>
    Public Sub D4_BirthdayMessageReachesTheGatewayWithThePatientsNumber()
        SeedBirthdays("0244555666")
        Dim sms = FreshSmsFile()
        Assert.Equal("Done", SendBirthdayMessage())
        Dim line = File.ReadAllLines(sms).Single().Split(ControlChars.Tab)
        ' Field 3 of the sent line is the patient's phone number, and field 4 must greet the
        ' patient by surname and other names.
        Assert.Equal("0244555666", line(3))
        Assert.Contains("Happy Birthday Yaw Bea", line(4))
    End Sub

    <Fact>
    Public Sub D4_APatientWithNoPhoneNumberIsRefused()
        SeedBirthdays("")
        Dim sms = FreshSmsFile()
        Assert.Equal("This patient has no phone number", SendBirthdayMessage())
        Assert.False(File.Exists(sms))
    End Sub
End Class
