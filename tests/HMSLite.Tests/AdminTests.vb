Imports System.IO
Imports System.Runtime.CompilerServices
Imports HMS_Lite

''' <summary>
''' 002: R20 users (main_form's Users tab, add_login, change_password), R21 login history and audit
''' trail, P29 settings, P30 wipe, backup and restore (settings).
''' </summary>
Public Class AdminTests

    ''' <summary>
    ''' Clears every login except admin, and every user log row, so the user list and the audit
    ''' counts start from a known state; admin stays because UsersTab signs in with it.
    ''' </summary>
    Private Shared Sub SeedUsers()
        Exec("delete from logintable where username <> 'admin'")
        Exec("delete from userlogs")
    End Sub

    ''' <summary>
    ''' Writes a login straight to the table, bypassing add_login; the password goes through the
    ''' database's sha1 so sign-in compares it the way it compares logins made on screen, and the
    ''' display name is "User " plus the username, which the login history test matches on.
    ''' </summary>
    Private Shared Sub AddUser(username As String, password As String, role As String, modules As String, Optional admin As String = "No")
        Exec("insert into logintable (namee, username, password, role, modulesgranted, hasadminaccess) values (@p0,@p1,sha1(@p2),@p3,@p4,@p5)", "User " & username, username, password, role, modules, admin)
    End Sub

    ''' <summary>Signs in as admin to REGISTRATION and opens the Users tab, its list loaded.</summary>
    Private Shared Function UsersTab() As main_form
        ' The empty-string assertion proves the admin sign-in raised no message box before the
        ' Users menu and tab are opened.
        Dim m = TypeSignIn("REGISTRATION")
        Assert.Equal("", Messages(Sub() m.ITalk_Button_23.PerformClick()))
        m.UserToolStripMenuItem.PerformClick()
        m.ITalk_TabControl2.SelectedTab = m.TabPage16
        ' Raising the reload handler starts the loaduserlogins worker; the wait below keeps Pick
        ' from searching MetroListView4 before the worker has filled it, where First would throw.
        Raise(m, "ITalk_Button_15_Click")
        Assert.True(PumpUntil(Function() Not m.loaduserlogins.IsBusy))
        Return m
    End Function

    ''' <summary>Picks a user's row as the right-click on it does.</summary>
    Private Shared Sub Pick(m As main_form, username As String)
        ' Column 1 of the list holds the username; First throws if the user is not listed, which
        ' fails the test at the pick rather than later.
        Dim item = m.MetroListView4.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = username)
        ' Both selection and focus are set, as a right-click leaves them, so the context menu
        ' handlers find the row whichever of the two they read.
        item.Selected = True
        m.MetroListView4.FocusedItem = item
    End Sub

    ''' <summary>Signs in on main_form to OPD (its own menus); returns the messages shown.</summary>
    Private Shared Function SignIn(user As String, password As String) As String
        ' A fresh OPD sign-in each call; the tests expect "" on success and text containing "Wrong
        ' username and password" when the stored hash does not match.
        Dim m = TypeSignIn("OPD", user, password)
        Return Messages(Sub() m.ITalk_Button_23.PerformClick())
    End Function

    Private Shared Function Hash(password As String) As String
        ' The expected hash is computed by the same database function that stores passwords, so
        ' comparisons match byte for byte without hashing in .NET.
        Return CStr(Scalar("select sha1(@p0)", password))
    End Function

    Private Shared Sub Tick(list As ListView, text As String, value As Boolean)
        ' Matches on the item's caption and throws if no item has it, so a renamed module fails
        ' loudly.
        list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = text).Checked = value
    End Sub

    ''' <summary>
    ''' Signs in to PHARMACY and opens Settings from pharmacy_main's menu, as a user does; returns the
    ''' messages shown on the way (answered OK, which the Yes/No questions take as a yes).
    ''' </summary>
    Private Shared Function InSettings(onOpen As Action(Of settings)) As String
        ' inner receives the messages shown while settings is open; outer receives those of the
        ' sign-in and pharmacy_main; both are joined so a test can look for a message from either
        ' stage.
        Dim inner = ""
        Dim outer = SignInTo("PHARMACY", "pharmacy_main",
                             Sub(p) inner = WithDialog(Sub() CType(p, pharmacy_main).ToolStripMenuItem1.PerformClick(), "settings", Sub(s) onOpen(CType(s, settings))))
        Return outer & vbLf & inner
    End Function

    ''' <summary>
    ''' Signs in to PHARMACY, opens the counter sale (counter_sales) and its "Change Password"
    ''' (change_password) and types the three boxes; returns the messages shown. (The same link on
    ''' PHARMACY USER's sale tabs opens the same form.)
    ''' </summary>
    Private Shared Function ChangePassword(user As String, signInPassword As String, old As String, new1 As String, new2 As String) As String
        ' The sign-in password is separate from the old password typed into change_password, so a
        ' test can sign in correctly and still type a wrong old password.
        Dim m = TypeSignIn("PHARMACY", user, signInPassword)
        Dim sale = ""
        Dim seen = ""
        ' Three nested dialogs: pharmacy_main opens counter_sales, which opens change_password;
        ' each level's messages are captured on their own and joined, so the change_password
        ' result appears in the returned text.
        Dim outer = WithDialog(Sub() m.ITalk_Button_23.PerformClick(), "pharmacy_main",
                   Sub(p)
                       sale = WithDialog(Sub() Raise(p, "ITalk_Button_125_Click"), "counter_sales",
                                         Sub(c)
                                             seen = WithDialog(Sub() Raise(c, "ToolStripSplitButton1_Click"), "change_password",
                                                               Sub(f)
                                                                   Dim cp = CType(f, change_password)
                                                                   ' TextBox1 takes the old password, TextBox2 the new
                                                                   ' one and TextBox3 its repeat; Button1 submits all
                                                                   ' three.
                                                                   cp.TextBox1.Text = old
                                                                   cp.TextBox2.Text = new1
                                                                   cp.TextBox3.Text = new2
                                                                   cp.Button1.PerformClick()
                                                               End Sub)
                                         End Sub)
                   End Sub)
        Return String.Join(vbLf, outer, sale, seen)
    End Function

    <Fact>
    Public Sub R20_AddEditAndDeleteAUser()
        SeedUsers()
        Dim m = UsersTab()
        ' Add User: add_login, a Nurse with Registration.
        WithDialog(Sub() Raise(m, "ITalk_Button_25_Click"), "add_login",
                   Sub(f)
                       Dim a = CType(f, add_login)
                       a.ComboBox1.Text = "Nurse"
                       a.TextBox1.Text = "Kofi Mensah"
                       a.TextBox2.Text = "kofi"
                       a.TextBox3.Text = "pw1"
                       Tick(a.ListView1, "Registration", True)
                       a.ITalk_Button_11.PerformClick()
                   End Sub)
        ' Filtering on the hash of "pw1" proves the password was stored hashed, and the concat
        ' checks name, role and modules in one comparison.
        Assert.Equal("Kofi Mensah|Nurse|Registration", Scalar("select concat(namee,'|',role,'|',modulesgranted) from logintable where username='kofi' and password=@p0", Hash("pw1")))
        ' The new Nurse signs in without any message.
        Assert.Equal("", SignIn("kofi", "pw1"))
        ' With Registration alone, Home shows and Radiology stays hidden.
        Assert.True(m.HomeToolStripMenuItem.Visible)
        Assert.False(m.RadiologyToolStripMenuItem.Visible)

        ' Edit: name, role, one more module and a new password.
        m = UsersTab()
        Pick(m, "kofi")
        WithDialog(Sub() m.EditToolStripMenuItem1.PerformClick(), "add_login",
                   Sub(f)
                       Dim a = CType(f, add_login)
                       ' In edit mode the username box is disabled, so the edit keeps the same
                       ' username.
                       Assert.False(a.TextBox2.Enabled)
                       Assert.True(a.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Registration").Checked)
                       a.TextBox1.Text = "Kofi M."
                       a.ComboBox1.Text = "Doctor"
                       Tick(a.ListView1, "Consultation", True)
                       a.TextBox3.Text = "pw2"
                       a.ITalk_Button_11.PerformClick()
                   End Sub)
        ' Modules are stored comma-joined in list order, so adding Consultation after Registration
        ' gives "Registration,Consultation"; only the new hash "pw2" matches the row.
        Assert.Equal("Kofi M.|Doctor|Registration,Consultation", Scalar("select concat(namee,'|',role,'|',modulesgranted) from logintable where username='kofi' and password=@p0", Hash("pw2")))
        ' The edit writes exactly one audit row with this wording.
        Assert.Equal(1L, Scalar("select count(*) from userlogs where action='Edited login credentials for username kofi'"))
        ' After the edit the old password no longer signs in.
        Assert.Contains("Wrong username and password", SignIn("kofi", "pw1"))
        Assert.Equal("", SignIn("kofi", "pw2"))
        ' After the edit the Radiology menu shows, where before it was hidden.
        Assert.True(m.RadiologyToolStripMenuItem.Visible)

        ' Add User after an Edit opens a fresh form.
        m = UsersTab()
        WithDialog(Sub() Raise(m, "ITalk_Button_25_Click"), "add_login",
                   Sub(f)
                       Dim a = CType(f, add_login)
                       ' After an edit, a new add_login must show the Save caption, an enabled
                       ' username box and an empty username, so no edit state carries over.
                       Assert.Equal("Save|True|", a.ITalk_Button_11.Text & "|" & a.TextBox2.Enabled & "|" & a.TextBox2.Text)
                   End Sub)

        ' Delete.
        Pick(m, "kofi")
        ' Deleting shows this one message and nothing else.
        Assert.Equal("Deleted Successfully", Messages(Sub() m.ToolStripMenuItem13.PerformClick()))
        Assert.Equal(0L, Scalar("select count(*) from logintable where username='kofi'"))
        ' The deleted row is gone from the list already shown, with no manual reload.
        Assert.DoesNotContain(m.MetroListView4.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "kofi")
        Assert.Contains("Wrong username and password", SignIn("kofi", "pw2"))
    End Sub

    <Fact>
    Public Sub R20_PermissionsAdminPrivilegeAndPasswordReset()
        SeedUsers()
        AddUser("esi", "pw", "Nurse", "Registration,Nurses Station")
        ' Permissions: click the user, change the ticks, Update.
        Dim m = UsersTab()
        Pick(m, "esi")
        ' Raising the list click loads the picked user's modules into ListView12 as ticks.
        Raise(m, "MetroListView4_Click")
        Assert.True(m.ListView12.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Nurses Station").Checked)
        Tick(m.ListView12, "Registration", False)
        Tick(m.ListView12, "Visit History", True)
        Tick(m.ListView12, "Drug Dispencing", True)
        ' Update writes the ticks in list order, so unticking Registration and adding two gives
        ' "Nurses Station,Visit History,Drug Dispencing"; it also starts a list reload, awaited
        ' below.
        Raise(m, "ITalk_Button_26_Click")
        Assert.Equal("Nurses Station,Visit History,Drug Dispencing", Scalar("select modulesgranted from logintable where username='esi'"))
        Assert.True(PumpUntil(Function() Not m.loaduserlogins.IsBusy))
        ' Update and Reload again and again, each after a user was added. The list is refilled on
        ' this (the UI) thread once the worker is done: while this thread paints it and handles no
        ' message, no other thread changes it (Mono closed the program on a list changed mid-paint).
        For round = 1 To 4
            ' Each round adds one user behind the form's back, so the reload that follows must
            ' grow the list by exactly one; for example, with N rows listed, the count stays N
            ' while painting and becomes N+1 once loaduserlogins is done.
            AddUser("nurse" & round, "pw", "Nurse", "Registration")
            Dim listed = m.MetroListView4.Items.Count
            ' Odd rounds (1 and 3) use Update, even rounds (2 and 4) use Reload, so both paths
            ' refill the list.
            If round Mod 2 = 1 Then m.ITalk_Button_26.PerformClick() Else m.ITalk_Button_15.PerformClick()
            Dim painting = Stopwatch.StartNew()
            Do While painting.ElapsedMilliseconds < 500
                m.MetroListView4.Refresh()
            Loop
            ' The count must not change during the 500 ms of painting, showing the refill did not
            ' happen while this thread was busy.
            Assert.Equal(listed, m.MetroListView4.Items.Count)
            Assert.True(PumpUntil(Function() Not m.loaduserlogins.IsBusy))
            Assert.Equal(listed + 1, m.MetroListView4.Items.Count)
        Next
        Assert.Equal("", SignIn("esi", "pw"))
        ' Without Registration, Home is hidden; without admin access, the User menu is hidden too.
        Assert.False(m.HomeToolStripMenuItem.Visible)
        Assert.True(m.VisitHistoryToolStripMenuItem.Visible)
        Assert.False(m.UserToolStripMenuItem.Visible)
        ' The pharmacy granted from the list lets her in.
        Dim seen = ""
        Dim p = TypeSignIn("PHARMACY", "esi", "pw")
        ' Drug Dispencing, ticked on the list, is enough to reach pharmacy_main; seen records the
        ' name of the form that opened.
        WithDialog(Sub() p.ITalk_Button_23.PerformClick(), "pharmacy_main", Sub(f) seen = f.Name)
        Assert.Equal("pharmacy_main", seen)

        ' Give, then take admin privilege.
        m = UsersTab()
        Pick(m, "esi")
        ' Giving the privilege stores "Yes", which makes the User and Home menus visible at the
        ' next sign-in.
        Assert.Equal("Admin privilege given", Messages(Sub() m.GiveAdminPrivilegeToolStripMenuItem.PerformClick()))
        Assert.Equal("Yes", Scalar("select hasadminaccess from logintable where username='esi'"))
        Assert.Equal("", SignIn("esi", "pw"))
        Assert.True(m.UserToolStripMenuItem.Visible)
        Assert.True(m.HomeToolStripMenuItem.Visible)

        m = UsersTab()
        Pick(m, "esi")
        ' Taking it back stores "No" and hides the User menu again.
        Assert.Equal("Admin privilege taken", Messages(Sub() m.TakeAdminPrivilegeToolStripMenuItem.PerformClick()))
        Assert.Equal("No", Scalar("select hasadminaccess from logintable where username='esi'"))
        Assert.Equal("", SignIn("esi", "pw"))
        Assert.False(m.UserToolStripMenuItem.Visible)

        ' Reset the password: it becomes the username.
        m = UsersTab()
        Pick(m, "esi")
        ' A reset stores the hash of the username itself, so "esi" becomes the password and "pw"
        ' stops working.
        Assert.Equal("Password reset to the username", Messages(Sub() m.ResetPasswordToolStripMenuItem.PerformClick()))
        Assert.Equal(Hash("esi"), Scalar("select password from logintable where username='esi'"))
        Assert.Contains("Wrong username and password", SignIn("esi", "pw"))
        Assert.Equal("", SignIn("esi", "esi"))
        ' The like pattern matches rows ending in the username marker; three such admin rows are
        ' expected for this user after the steps above.
        Assert.Equal(3L, Scalar("select count(*) from userlogs where username='admin' and action like '%username < esi >'"))
    End Sub

    <Fact>
    Public Sub R20_ChangeOwnPassword()
        SeedUsers()
        AddUser("yaw", "old", "Nurse", "Drug Dispencing")
        ' Contains is used because the returned text joins the messages of all three dialogs.
        Assert.Contains("Password changed", ChangePassword("yaw", "old", "old", "new", "new"))
        Assert.Equal(Hash("new"), Scalar("select password from logintable where username='yaw'"))
        Assert.Contains("Wrong username and password", SignIn("yaw", "old"))
        Assert.Equal("", SignIn("yaw", "new"))
    End Sub

    <Fact>
    Public Sub R20_ChangePasswordRefusesMismatchAndAWrongOldPassword()
        SeedUsers()
        AddUser("yaw", "old", "Nurse", "Drug Dispencing")
        ' A mismatched pair and a wrong old password are each refused with their own message, and
        ' the assertion after shows the stored hash of "old" is unchanged.
        Assert.Contains("The new passwords do not match", ChangePassword("yaw", "old", "old", "new", "other"))
        Assert.Contains("The old password is wrong", ChangePassword("yaw", "old", "bad", "new", "new"))
        Assert.Equal(Hash("old"), Scalar("select password from logintable where username='yaw'"))
    End Sub

    <Fact>
    Public Sub R20_AddUserRefusesATakenUsernameAndEmptyFields()
        SeedUsers()
        Dim m = UsersTab()
        ' shown receives only the messages raised while add_login is open.
        Dim shown = WithDialog(Sub() Raise(m, "ITalk_Button_25_Click"), "add_login",
                               Sub(f)
                                   Dim a = CType(f, add_login)
                                   a.TextBox1.Text = "Someone"
                                   a.TextBox2.Text = "admin"
                                   a.TextBox3.Text = "x"
                                   a.ITalk_Button_11.PerformClick()
                               End Sub)
        ' Reusing "admin" gives exactly this message; admin stays a single row and keeps the hash
        ' of its password "admin".
        Assert.Equal("This username is not available", shown)
        Assert.Equal(1L, Scalar("select count(*) from logintable where username='admin'"))
        Assert.Equal(Hash("admin"), Scalar("select password from logintable where username='admin'"))

        ' An empty name, username or password saves nothing and leaves the form open.
        For Each blank In {1, 2, 3}
            Dim stillOpen = False
            shown = WithDialog(Sub() Raise(m, "ITalk_Button_25_Click"), "add_login",
                               Sub(f)
                                   Dim a = CType(f, add_login)
                                   a.TextBox1.Text = If(blank = 1, "", "Ben")
                                   a.TextBox2.Text = If(blank = 2, "", "ben")
                                   a.TextBox3.Text = If(blank = 3, "", "pw")
                                   a.ITalk_Button_11.PerformClick()
                                   stillOpen = a.Visible
                               End Sub)
            Assert.Equal("", shown)
            Assert.True(stillOpen)
        Next
        ' Neither "ben" nor an empty username reached the table.
        Assert.Equal(0L, Scalar("select count(*) from logintable where username in ('ben','')"))
    End Sub

    <Fact>
    Public Sub R21_SignInShowsInLoginHistoryAndActionsInAuditTrail()
        SeedUsers()
        AddUser("ama", "pw", "Nurse", "Registration")
        ' This sign-in and the admin sign-in inside UsersTab are the two entries the login history
        ' is expected to hold.
        Assert.Equal("", SignIn("ama", "pw"))
        Dim m = UsersTab()
        Pick(m, "ama")
        ' Giving admin privilege is the one audited action; its message text is not checked here.
        Messages(Sub() m.GiveAdminPrivilegeToolStripMenuItem.PerformClick())

        ' User Logs: the two sign-ins, not the action.
        m.ITalk_TabControl2.SelectedTab = m.TabPage17
        Raise(m, "ITalk_Button_16_Click")
        Assert.True(PumpUntil(Function() Not m.userlogs.IsBusy))
        Dim rows = m.MetroListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToList()
        ' The rows are sorted descending before comparing, so the order the list shows does not
        ' matter; "ama" sorts before "admin".
        Assert.Equal({"ama", "admin"}, rows.OrderByDescending(Function(u) u).ToArray())
        ' ListView5 captions take the form "username>name"; clicking one narrows MetroListView1 to
        ' that user's sign-ins, whose captions show the name.
        Dim row = m.ListView5.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "ama>User ama")
        row.Selected = True
        m.ListView5.FocusedItem = row
        Raise(m, "ListView5_Click")
        Assert.Equal({"User ama"}, m.MetroListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())

        ' Audit Trail: the action, not the sign-ins.
        m.ITalk_TabControl2.SelectedTab = m.TabPage18
        Raise(m, "ITalk_Button_17_Click")
        Assert.True(PumpUntil(Function() Not m.loadaudit.IsBusy))
        ' In ListView11 the caption is the username and sub-item 1 is the action text.
        Assert.Equal({"admin: Gave admin privilege to username < ama >"}, m.ListView11.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ": " & i.SubItems(1).Text).ToArray())
    End Sub

    ''' <summary>The settings the settings screen writes; a test puts them back as it found them.</summary>
    Private Shared ReadOnly SettingNames As String() = {"companyname", "companyaddress", "shoptelno", "shopemail", "contactperson", "key", "senderid", "email", "password", "printername", "printreceipt", "whatprint", "shoptype", "barcodemode"}

    Private Shared Function KeepSettings() As Dictionary(Of String, Object)
        ' Reads each setting through the settings indexer by name, kept as Object so values of any
        ' type round-trip unchanged.
        Return SettingNames.ToDictionary(Function(n) n, Function(n) HMS_Lite.My.MySettings.Default(n))
    End Function

    Private Shared Sub PutBack(kept As Dictionary(Of String, Object))
        ' Writes every kept value back and then saves, so settings stay as they were found even
        ' when the test fails part way.
        For Each n In SettingNames
            HMS_Lite.My.MySettings.Default(n) = kept(n)
        Next
        HMS_Lite.My.MySettings.Default.Save()
    End Sub

    <Fact>
    Public Sub P29_SettingsAreSavedAndReadBack()
        Dim s = HMS_Lite.My.MySettings.Default
        Dim kept = KeepSettings()
        Dim logo = Path.Combine(Application.StartupPath, "poslite_comlogo", "companylogo.png")
        ' The existing logo's bytes, or Nothing if there is none, are restored in the Finally
        ' block.
        Dim keptLogo As Byte() = If(File.Exists(logo), File.ReadAllBytes(logo), Nothing)
        ' A GUID in the name keeps the picked file from clashing with any other file.
        Dim picked = Path.Combine(Path.GetTempPath(), "picked_logo_" & Guid.NewGuid().ToString("N") & ".png")
        Try
            Using b As New Bitmap(40, 40)
                Using g = Graphics.FromImage(b)
                    ' A single opaque colour fills the image, so any pixel of it, however scaled,
                    ' identifies the picked logo later.
                    g.Clear(Color.FromArgb(255, 200, 30, 60))
                End Using
                b.Save(picked, Imaging.ImageFormat.Png)
            End Using
            ' Removing the logo first makes the File.Exists check after Clear show that Clear
            ' wrote the file.
            If File.Exists(logo) Then File.Delete(logo)
            SignInTo("PHARMACY", "pharmacy_main",
                     Sub(p)
                         Dim pm = CType(p, pharmacy_main)
                         ' Clear puts the blank logo in the logo file; Browse then saves the picked image there.
                         Assert.Equal("", WithDialog(Sub() pm.ToolStripMenuItem1.PerformClick(), "settings",
                                    Sub(f)
                                        Dim st = CType(f, settings)
                                        st.ITalk_TextBox_Big1.Text = "Palm Chemists"
                                        st.ITalk_TextBox_Small1.Text = "1 Main Street"
                                        st.ITalk_TextBox_Big2.Text = "0244 000 111"
                                        st.ITalk_TextBox_Big3.Text = "shop@palmchemists.test"
                                        st.ITalk_TextBox_Big4.Text = "Ama Boateng"
                                        st.TextBox1.Text = "SMSKEY1"
                                        st.TextBox2.Text = "PALMSHOP"
                                        st.TextBox4.Text = "mail@palmchemists.test"
                                        st.TextBox3.Text = "secret"
                                        st.ComboBox1.Text = "Counter Printer"
                                        st.CheckBox1.Checked = True
                                        st.RadioButton2.Checked = True
                                        st.RadioButton4.Checked = True
                                        st.CheckBox16.Checked = True
                                        ' ITalk_Button_21 is Clear; the logo file must exist
                                        ' afterwards.
                                        st.ITalk_Button_21.PerformClick()
                                        Assert.True(File.Exists(logo))
                                        ' WithFile supplies the picked path to the file dialog
                                        ' that Browse (ITalk_Button_12) opens.
                                        WithFile(Sub() st.ITalk_Button_12.PerformClick(), picked)
                                    End Sub))
                         ' Closing settings saved them and had pharmacy_main load the logo.
                         Assert.True(File.Exists(logo))
                         ' The shared logome image is larger than the 40-pixel source, since (300,
                         ' 50) lies inside it, yet it still carries the picked colour because the
                         ' source is one solid colour.
                         Assert.Equal(Color.FromArgb(255, 200, 30, 60).ToArgb(), CType(pharmacy_main.logome, Bitmap).GetPixel(300, 50).ToArgb())
                         WithDialog(Sub() pm.ToolStripMenuItem1.PerformClick(), "settings",
                                    Sub(f)
                                        Dim st = CType(f, settings)
                                        Assert.Equal("Palm Chemists", st.ITalk_TextBox_Big1.Text)
                                        Assert.Equal("1 Main Street", st.ITalk_TextBox_Small1.Text)
                                        Assert.Equal("0244 000 111", st.ITalk_TextBox_Big2.Text)
                                        Assert.Equal("shop@palmchemists.test", st.ITalk_TextBox_Big3.Text)
                                        Assert.Equal("Ama Boateng", st.ITalk_TextBox_Big4.Text)
                                        Assert.Equal("SMSKEY1|PALMSHOP|mail@palmchemists.test|secret", String.Join("|", st.TextBox1.Text, st.TextBox2.Text, st.TextBox4.Text, st.TextBox3.Text))
                                        Assert.Equal("Counter Printer", st.ComboBox1.Text)
                                        Assert.True(st.CheckBox1.Checked)
                                        Assert.True(st.RadioButton2.Checked)
                                        Assert.True(st.RadioButton4.Checked)
                                        Assert.True(st.CheckBox16.Checked)
                                        ' On reopening, the picture box shows the saved logo.
                                        Assert.Equal(Color.FromArgb(255, 200, 30, 60).ToArgb(), CType(st.PictureBox1.Image, Bitmap).GetPixel(20, 20).ToArgb())
                                    End Sub)
                     End Sub)
            ' These read the settings object itself, so they check what was saved, not just what
            ' the form shows.
            Assert.Equal("Palm Chemists|1 Main Street|0244 000 111|shop@palmchemists.test|Ama Boateng", String.Join("|", s.companyname, s.companyaddress, s.shoptelno, s.shopemail, s.contactperson))
            Assert.Equal("SMSKEY1|PALMSHOP|mail@palmchemists.test|secret", String.Join("|", s.key, s.senderid, s.email, s.password))
            ' The ticks map to stored text: CheckBox1 to printreceipt "Yes", RadioButton2 to "A4",
            ' RadioButton4 to the shop type, and CheckBox16 to barcodemode "Yes".
            Assert.Equal("Counter Printer|Yes|A4|Super Market/Mini Mart|Yes", String.Join("|", s.printername, s.printreceipt, s.whatprint, s.shoptype, s.barcodemode))
        Finally
            PutBack(kept)
            ' Puts back the original logo bytes, or deletes the logo the test made if none existed
            ' before.
            If keptLogo IsNot Nothing Then File.WriteAllBytes(logo, keptLogo) Else If File.Exists(logo) Then File.Delete(logo)
            If File.Exists(picked) Then File.Delete(picked)
        End Try
    End Sub

    Private Shared Sub SeedStock()
        ' Each table the wipe touches is emptied, then given one known row, so every count after a
        ' wipe or restore is exact.
        For Each t In {"inventory", "stocktrail", "stockupdates", "stockreceived", "sales", "sales_autosaved", "journalposting", "userlogs"}
            Exec("delete from " & t)
        Next
        Exec("insert into inventory (productname, qty) values ('Paracetamol 500mg', 7)")
        Exec("insert into stocktrail (productname, qty) values ('Paracetamol 500mg', 7)")
        Exec("insert into stockupdates (productname) values ('Paracetamol 500mg')")
        Exec("insert into stockreceived (supplier) values ('Palm Supplies')")
        ' One processed and one returned sale let the "returned only" wipe be told apart from the
        ' full sales wipe.
        Exec("insert into sales (billno, productname, status) values ('B1','Paracetamol 500mg','Processed'),('B2','Paracetamol 500mg','returned')")
        Exec("insert into sales_autosaved (billno, productname) values ('B3','Paracetamol 500mg')")
        Exec("insert into journalposting (referenceid, accountname, debit) values ('B1','000001-CASH ACCOUNT', 5)")
        ' This log row marks the state before the backup, so its return proves the restore brought
        ' logs back.
        Exec("insert into userlogs (namee, username, action) values ('X','x','Action before the backup')")
    End Sub

    Private Shared Function Count(table As String) As Long
        ' Table names come from the tests' own fixed lists and are joined straight into the query.
        Return CLng(Scalar("select count(*) from " & table))
    End Function

    ''' <summary>
    ''' Puts back the schema's seed rows (admin login, accountlist, regions_district, testranges) as
    ''' database/hms_lite.sql has them, should a restore or wipe have taken any away.
    ''' </summary>
    Private Shared Sub Reseed(<CallerFilePath> Optional here As String = "")
        ' CallerFilePath gives this source file's path at compile time, and the schema script is
        ' found two directories above it under database.
        Dim sql = File.ReadAllText(Path.Combine(Path.GetDirectoryName(here), "..", "..", "database", "hms_lite.sql"))
        For Each t In {"logintable", "accountlist", "regions_district", "testranges"}
            ' Each table's seed statement runs from its "INSERT IGNORE INTO" to the next
            ' semicolon; IGNORE skips rows that are still present, and Substring throws if the
            ' statement is not found.
            Dim at = sql.IndexOf("INSERT IGNORE INTO " & t & " ")
            Exec(sql.Substring(at, sql.IndexOf(";", at) - at))
        Next
    End Sub

    <Fact>
    Public Sub P30_BackupWipeAndRestoreFromSettings()
        SeedStock()
        Dim backup = Path.Combine(Path.GetTempPath(), "hms_lite_backup_" & Guid.NewGuid().ToString("N") & ".sql")
        Try
            Dim shown = InSettings(Sub(st)
                           ' Backup to a file.
                           st.ITalk_TabControl1.SelectedTab = st.TabPage5
                           ' Button18 on TabPage5 writes the backup to the path WithFile hands to
                           ' the save dialog.
                           WithFile(Sub() st.Button18.PerformClick(), backup)
                           Assert.Contains("'Paracetamol 500mg'", File.ReadAllText(backup))

                           ' Wipe the returned items only, then stock, sales, journal and logs.
                           st.ITalk_TabControl1.SelectedTab = st.TabPage4
                           st.CheckBox18.Checked = True
                           ' With only CheckBox18 ticked, only the returned sale goes: "Processed"
                           ' is left and inventory still has its row.
                           st.ITalk_Button_11.PerformClick()
                           Assert.Equal("Processed", Scalar("select group_concat(status) from sales"))
                           Assert.Equal(1L, Count("inventory"))
                           st.CheckBox18.Checked = False
                           st.CheckBox2.Checked = True
                           st.CheckBox5.Checked = True
                           st.CheckBox15.Checked = True
                           st.CheckBox19.Checked = True
                           ' These four ticks together clear stock, sales, journal and logs, so
                           ' every seeded table below must be empty.
                           st.ITalk_Button_11.PerformClick()
                           For Each t In {"inventory", "stocktrail", "stockupdates", "stockreceived", "sales", "sales_autosaved", "journalposting"}
                               Assert.Equal(0L, Count(t))
                           Next
                           ' Only the wipe's own log row is left.
                           Assert.Equal(1L, Count("userlogs"))
                           ' The wipe writes its own log row after clearing the logs, and its
                           ' action text includes the statements it ran.
                           Assert.Contains("truncate table inventory", CStr(Scalar("select action from userlogs")))

                           ' Restore from the file brings the rows back.
                           st.ITalk_TabControl1.SelectedTab = st.TabPage5
                           ' Button1 restores from the path given to its open dialog; the
                           ' assertions after InSettings check the restored rows.
                           WithFile(Sub() st.Button1.PerformClick(), backup)
                       End Sub)
            ' Both confirmations were shown and answered OK, which they take as a yes, so the wipe
            ' and the restore went ahead.
            Assert.Contains("Delete will delete all stock", shown)
            Assert.Contains("Restoring a Database Backup will drop all current records", shown)
            Assert.Equal("Paracetamol 500mg", Scalar("select productname from inventory where qty=7"))
            Assert.Equal(1L, Count("stocktrail"))
            Assert.Equal(1L, Count("stockreceived"))
            ' Ordering by id shows both sales came back in their original order.
            Assert.Equal("Processed,returned", Scalar("select group_concat(status order by id) from sales"))
            Assert.Equal(1L, Count("journalposting"))
            Assert.Equal(1L, Scalar("select count(*) from userlogs where action='Action before the backup'"))
        Finally
            If File.Exists(backup) Then File.Delete(backup)
            ' Runs even if the test fails, so later tests find the seed rows.
            Reseed()
        End Try
    End Sub

    <Fact>
    Public Sub P30_WipeAndRestoreAskFirstAndWipeNeedsATick()
        SeedStock()
        ' Opened on its own (not modally) so that only these answers reach its message boxes.
        Dim kept = KeepSettings()
        ' A settings form created and shown directly, with no sign-in around it.
        Dim st As New settings
        st.Show()
        Try
            st.ITalk_TabControl1.SelectedTab = st.TabPage4
            st.CheckBox2.Checked = True
            ' Answering No to the confirmation deletes nothing, so inventory keeps its row.
            Assert.Contains("Delete will delete all stock", Messages(Sub() st.ITalk_Button_11.PerformClick(), DialogResult.No))
            Assert.Equal(1L, Count("inventory"))
            st.CheckBox2.Checked = False
            ' With no tick, a Yes answer still wipes nothing and writes no log row, so both counts
            ' stay at 1.
            Messages(Sub() st.ITalk_Button_11.PerformClick(), DialogResult.Yes)
            Assert.Equal(1L, Count("inventory"))
            Assert.Equal(1L, Count("userlogs"))
            st.ITalk_TabControl1.SelectedTab = st.TabPage5
            ' Answering No to the restore question leaves both sales rows in place.
            Assert.Contains("Restoring a Database Backup", Messages(Sub() st.Button1.PerformClick(), DialogResult.No))
            Assert.Equal(2L, Count("sales"))
        Finally
            ' Closing goes through Messages so any box raised on close is answered, and PutBack
            ' then undoes anything saved by closing.
            Messages(Sub() st.Close())
            PutBack(kept)
        End Try
    End Sub
End Class
