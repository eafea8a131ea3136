Imports HMS_Lite

''' <summary>002, R1: sign-in routes by area and module, refuses a wrong password, and logs.</summary>
Public Class SignInTests

    ''' <summary>
    ''' Leaves only the admin account plus one nurse whose password is stored through the database's
    ''' sha1 of 'pw', and whose modulesgranted grants Registration and Nurses Station but not
    ''' Accounts. It also empties userlogs, so the log assertions below see only rows written by
    ''' this test.
    ''' </summary>
    Private Shared Sub SeedUsers()
        Exec("delete from logintable where username <> 'admin'")
        Exec("insert into logintable (namee, username, password, role, modulesgranted, hasadminaccess) values ('Nurse Ama','ama',sha1('pw'),'Nurse','Registration,Nurses Station','No')")
        Exec("delete from userlogs")
    End Sub

    <Fact>
    Public Sub R1_GoodSignInRoutesToTheAreaAndLogs()
        SeedUsers()
        Dim m = TypeSignIn("REGISTRATION")
        ' The sign-in click must yield no message text at all. The hidden Panel11 and the user
        ' name in the status bar then show that the sign-in went through.
        Assert.Equal("", Messages(Sub() m.ITalk_Button_23.PerformClick()))
        Assert.False(m.Panel11.Visible)
        Assert.Equal("admin", m.ToolStripStatusLabel2.Text)
        ' userlogs was emptied by SeedUsers, so this reads the one row the admin sign-in wrote.
        Assert.Equal("User Logged In to REGISTRATION", Scalar("select action from userlogs where username='admin'"))

        ' A user with some modules sees only their menus.
        m = TypeSignIn("OPD", "ama", "pw")
        Messages(Sub() m.ITalk_Button_23.PerformClick())
        ' The nurse's granted modules keep Home and Clinicals visible and leave Radiology hidden.
        Assert.True(m.HomeToolStripMenuItem.Visible)
        Assert.True(m.ClinicalsToolStripMenuItem.Visible)
        Assert.False(m.RadiologyToolStripMenuItem.Visible)

        Dim seen = ""
        ' Each area opens its own form, and the callback records that form's Name. Note that
        ' PHARMACY USER lands on counter sales, not on pharmacy_main.
        SignInTo("LAB/SCAN", "lab_screen", Sub(f) seen = f.Name)
        Assert.Equal("lab_screen", seen)
        SignInTo("ACCOUNTS", "accounts_main", Sub(f) seen = f.Name)
        Assert.Equal("accounts_main", seen)
        SignInTo("PHARMACY", "pharmacy_main", Sub(f) seen = f.Name)
        Assert.Equal("pharmacy_main", seen)
        SignInTo("PHARMACY USER", "multi_new_countersales", Sub(f) seen = f.Name)
        Assert.Equal("multi_new_countersales", seen)
    End Sub

    <Fact>
    Public Sub R1_WrongPasswordAndMissingModuleAreRefused()
        SeedUsers()
        Dim m = TypeSignIn("REGISTRATION", "admin", "nope")
        Assert.Contains("Wrong username and password", Messages(Sub() m.ITalk_Button_23.PerformClick()))
        ' A wrong password leaves the sign-in panel showing.
        Assert.True(m.Panel11.Visible)

        m = TypeSignIn("ACCOUNTS", "ama", "pw")
        ' The nurse's modulesgranted has no Accounts entry, so the ACCOUNTS area is refused with
        ' this exact text.
        Assert.Equal("You currently don't have access to Accounts", Messages(Sub() m.ITalk_Button_23.PerformClick()))
    End Sub
End Class
