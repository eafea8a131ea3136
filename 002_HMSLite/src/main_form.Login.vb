Imports MetroFramework
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports DevExpress.XtraSplashScreen

Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' On load the module list is rebuilt from scratch, the area and username saved by the last
    ''' successful login are restored, and the color palette is filled.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        Me.WindowState = FormWindowState.Maximized
        ListView12.Items.Clear()
        ListView12.Items.Add("Registration")
        ListView12.Items.Add("Nurses Station")
        ListView12.Items.Add("Consultation")
        ListView12.Items.Add("Visit History")
        ListView12.Items.Add("Laboratary")
        ListView12.Items.Add("Accounting")
        ListView12.Items.Add("Pharmacy")
        ListView12.Items.Add("Drug Dispencing")

        ' With no saved area the combo falls back to its first item. Setting SelectedIndex to 0
        ' throws if the combo has no items.
        If String.IsNullOrWhiteSpace(My.Settings.areaselected) Then
            MetroComboBox1.SelectedIndex = 0
        Else
            MetroComboBox1.Text = My.Settings.areaselected
        End If
        MetroTextBox5.Text = My.Settings.username
        addcolors()
    End Sub

    ''' <summary>
    ''' The button and both menu items share this handler. The shared client_reg_info instance is
    ''' closed first because ShowDialog cannot be called on a form that is already visible.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click, NewRegistrationToolStripMenuItem.Click, NewRegistrationToolStripMenuItem1.Click
        client_reg_info.Close()
        client_reg_info.ShowDialog()
    End Sub

    ''' <summary>
    ''' The list is cleared first, so repeated calls leave the same 23 entries in the same order
    ''' rather than a growing list.
    ''' </summary>
    Public Sub addcolors()
        colorList2.Clear()
        colorList2.Add(System.Drawing.Color.Gold)
        colorList2.Add(System.Drawing.Color.LawnGreen)
        colorList2.Add(System.Drawing.Color.OrangeRed)
        colorList2.Add(System.Drawing.Color.DarkOrange)
        colorList2.Add(System.Drawing.Color.Violet)

        colorList2.Add(System.Drawing.Color.Gold)
        colorList2.Add(System.Drawing.Color.LawnGreen)
        colorList2.Add(System.Drawing.Color.OrangeRed)
        colorList2.Add(System.Drawing.Color.DarkOrange)
        colorList2.Add(System.Drawing.Color.Violet)

        colorList2.Add(System.Drawing.Color.Pink)
        colorList2.Add(System.Drawing.Color.Orange)
        colorList2.Add(System.Drawing.Color.Bisque)
        colorList2.Add(System.Drawing.Color.OrangeRed)
        colorList2.Add(System.Drawing.Color.YellowGreen)

        colorList2.Add(System.Drawing.Color.MediumTurquoise)
        colorList2.Add(System.Drawing.Color.MistyRose)
        colorList2.Add(System.Drawing.Color.DarkSeaGreen)
        colorList2.Add(System.Drawing.Color.LightBlue)
        colorList2.Add(System.Drawing.Color.PaleTurquoise)

        colorList2.Add(System.Drawing.Color.LightPink)
        colorList2.Add(System.Drawing.Color.LightSteelBlue)
        colorList2.Add(System.Drawing.Color.Beige)
    End Sub

    ''' <summary>
    ''' Reloads the distinct product names from inventory into the shared stocklistdt, one row per
    ''' name, through a single forward-only reader.
    ''' </summary>
    Public Sub populateproduct()
        Dim autocs As New AutoCompleteStringCollection()
        Dim autocs1 As New AutoCompleteStringCollection()
        Dim autocs2 As New AutoCompleteStringCollection()
        Dim sqlconn As New MySqlConnection
        Try
            Dim co As Integer = 0
            sqlconn.ConnectionString = connection
            If sqlconn.State = ConnectionState.Closed Then
                sqlconn.Open()
            End If
            ' Rows and columns are cleared before the column is re-added, so a second call does
            ' not hit DataTable's duplicate-column error.
            stocklistdt.Clear()
            stocklistdt.Columns.Clear()
            stocklistdt.Columns.Add("productname")
            Dim query As String
            query = "select distinct productname from inventory"
            Dim scmd As New MySqlCommand
            scmd.CommandText = query
            scmd.Connection = sqlconn
            Dim sdb As MySqlDataReader = scmd.ExecuteReader()
            While sdb.Read()
                Dim xrow As DataRow = stocklistdt.NewRow()
                xrow("productname") = sdb("productname")
                stocklistdt.Rows.Add(xrow)
            End While
            sdb.Close()
            sqlconn.Close()
            scmd.Dispose()
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        Finally
            sqlconn.Close()
        End Try
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shown fires after Load once the form is visible, so Panel11 is stretched to the maximized
    ''' size before the regions, test types and products are loaded in that order.
    ''' </summary>
    Private Sub main_form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Panel11.Height = Me.Height
        Panel11.Width = Me.Width
        loadregions()
        select_test_types()
        populateproduct()
    End Sub

    ''' <summary>
    ''' loginmethod closes this wait form itself on a wrong login or an exception. On success it
    ''' leaves the form open and goes on to inserttologs.
    ''' </summary>
    Private Sub ITalk_Button_23_Click(sender As Object, e As EventArgs) Handles ITalk_Button_23.Click
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Logging In.....")
        loginmethod()
    End Sub

    Sub loginmethod()
        ' res starts at 0, so if the reader returns no row the login is treated as wrong.
        Dim res As Integer
        Try
            Dim sql As String = ""
            Dim userlimits As String = ""
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            ' The typed password is compared only as its getSHA1Hash output, so logintable must
            ' hold passwords hashed the same way.
            Dim pass2 = getSHA1Hash(MetroTextBox4.Text)
            Dim query2 As String = "select count(*) as existt,namee,role,modulesgranted,hasadminaccess from logintable where username = @username and password = @password"
            Dim sadatab1 As New MySqlCommand
            sadatab1.CommandText = query2
            sadatab1.Connection = mysqlconn
            sadatab1.Parameters.AddWithValue("@username", MetroTextBox5.Text)
            sadatab1.Parameters.AddWithValue("@password", pass2)
            ' CloseConnection ties mysqlconn's lifetime to reader2, so closing the reader also
            ' closes the connection.
            Dim reader2 As MySqlDataReader = sadatab1.ExecuteReader(CommandBehavior.CloseConnection)
            If reader2.Read Then
                res = reader2.Item("existt")
                ' Null columns are skipped, and loginnamee and loginrole are form-level values
                ' that are not reset here. A user whose namee is null therefore keeps the name
                ' from any earlier login in this session.
                If IsDBNull(reader2.Item("namee")) Then
                Else
                    loginnamee = reader2.Item("namee")
                End If
                If IsDBNull(reader2.Item("role")) Then
                Else
                    loginrole = reader2.Item("role")
                End If
                If IsDBNull(reader2.Item("modulesgranted")) Then
                Else
                    sql = reader2.Item("modulesgranted")
                End If
                If IsDBNull(reader2.Item("hasadminaccess")) Then
                Else
                    userlimits = reader2.Item("hasadminaccess")
                End If

            End If
            reader2.Close()
            sadatab1.Dispose()
            mysqlconn.Close()

            ' res is the count of matching rows. A correct username and hash give existt 1 and
            ' take the success branch, while 0 shows the warning.
            If res = 0 Then
                SplashScreenManager.CloseForm(False)
                MsgBox("Wrong username and password, Please check and try again", MsgBoxStyle.Exclamation, "")
            ElseIf res > 0 Then
                ' These saved settings are what Form1_Load reads back on the next start.
                My.Settings.username = MetroTextBox5.Text
                My.Settings.areaselected = MetroComboBox1.Text
                My.Settings.Save()
                temppassword = MetroTextBox4.Text
                ' The timestamp is passed as text in day/month/year order with a 12-hour clock, so
                ' 14:07 is written as 02:07 PM. The granted modules and admin flag read above are
                ' passed along with it.
                inserttologs(loginnamee, MetroTextBox5.Text, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), "User Logged In to " + MetroComboBox1.Text, loginrole, sql, userlimits)
            End If
        Catch ex As Exception
            ' Any failure closes the connection and the wait form before showing the full
            ' exception text, so neither stays open.
            If mysqlconn IsNot Nothing Then
                mysqlconn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        Finally
        End Try

    End Sub
End Class
