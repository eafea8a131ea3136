' Shows a narrow panel docked to the right edge of the screen with live counts of visits by
' status, plus today's patient birthdays, all read from a MySQL database. On Shown, a background
' worker reads the host and port from serverip.txt, builds a connection string, test-opens it and
' saves the details to settings. The completion handler then either closes the form or starts
' Timer1. Timer1 fills a progress bar and calls runthisonce, which queries the counts and
' re-enables the timer, so the refresh repeats. Clicking a tile opens the quickview dialog seeded
' with that tile's values.
Imports MySql.Data.MySqlClient
Imports System.IO

Public Class Form1
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim mysqlconn As MySqlConnection
    Dim connection1 As String
    ''' <summary>
    ''' Set to 1 only by the worker when opening the test connection throws a MySqlException, and
    ''' read once in RunWorkerCompleted.
    ''' </summary>
    Dim errorstate As Integer = 0
    Dim serverserver As String
    Dim portport As String
    Dim results As String
    Dim DATABASENAME As String = "hms_lite"


    ''' <summary>
    ''' The tray icon is cleared and disposed on close so it does not stay in the notification area
    ''' once the form is gone.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        NotifyIcon1.Icon = Nothing
        NotifyIcon1.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        init()
        Control.CheckForIllegalCrossThreadCalls = False

    End Sub
    ''' <summary>
    ''' For example, a 1920x1080 screen gives a 300x1042 form placed at (1620, 0).
    ''' </summary>
    Sub init()
        Me.Width = 300
        Me.Height = My.Computer.Screen.Bounds.Height - 38
        Me.Location = New Point(My.Computer.Screen.Bounds.Right - 300, 0)
        Refresh()

    End Sub
    ''' <summary>
    ''' Double-clicking the tray icon undoes Label1_Click: the form is shown again and the tray icon
    ''' is hidden.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        NotifyIcon1.Visible = False
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Me.WindowState = FormWindowState.Minimized
        Me.Visible = False
        NotifyIcon1.Visible = True
    End Sub
    ''' <summary>
    ''' Runs eight SELECTs as one batch and reads the eight result sets in the same order they
    ''' appear in the SQL, so reordering the statements would put counts on the wrong tiles. If the
    ''' query fails, the exception is swallowed, the tiles keep their previous values and the timer
    ''' still restarts.
    ''' </summary>
    Sub runthisonce()
        ToolStripProgressBar1.Value = 0
        Dim mysqlconn4 As New MySqlConnection
        mysqlconn4 = New MySqlConnection
        mysqlconn4.ConnectionString = connection
        Try

            ' The birthday query treats dob as text in m/d/Y form and compares month and day only,
            ' so a dob of 03/15/1990 matches every March 15. totalvisit counts every status except
            ' 'visit ended'.
            Dim sql As String = "select count(*) as awaiting_labs from visit_details where statuss = 'awaiting labs' or statuss = 'Lab Visit';select count(*) as to_pharmacy from visit_details where statuss = 'to pharmacy' or statuss = 'Pharmacy Visit';select count(*) as patient_admitted from visit_details where statuss = 'patient admitted';select count(*) as awaiting_consultation from visit_details where statuss = 'awaiting consultation';select count(*) as In_Progress from visit_details where statuss = 'In Progress';select count(*) as totalvisit from visit_details where statuss <> 'visit ended';select count(*) as awaiting_scan from visit_details where statuss = 'awaiting scan' or statuss = 'Scan Visit';select count(*) as birthday from patient_reg where date_format(str_to_date(dob,'%m/%d/%Y'),'%m/%d') = date_format(CURDATE(),'%m/%d')"

            If mysqlconn4.State = ConnectionState.Closed Then
                mysqlconn4.Open()
            End If
            Dim cmd4 As New MySqlCommand
            With cmd4
                .Connection = mysqlconn4
                .CommandText = sql
                ' With CloseConnection, closing the reader also closes mysqlconn4.
                dr = .ExecuteReader(CommandBehavior.CloseConnection)

                If dr.Read Then
                    MetroTile4.TileCount = dr("awaiting_labs")
                    MetroTile4.Refresh()
                End If
                ' NextResult moves to the next statement's single-row result. Each Read is
                ' guarded, so an empty set leaves its tile unchanged.
                dr.NextResult()

                If dr.Read Then
                    MetroTile5.TileCount = dr("to_pharmacy")
                    MetroTile5.Refresh()
                End If
                dr.NextResult()

                If dr.Read Then
                    ToolStripStatusLabel2.Text = dr("patient_admitted")
                End If
                dr.NextResult()

                If dr.Read Then
                    MetroTile3.TileCount = dr("awaiting_consultation")
                    MetroTile3.Font = New Font("Tahoma", 12)
                    MetroTile3.Refresh()
                End If
                dr.NextResult()

                If dr.Read Then
                    MetroTile2.TileCount = dr("In_Progress")
                    MetroTile2.Refresh()
                End If
                dr.NextResult()

                If dr.Read Then
                    MetroTile1.TileCount = dr("totalvisit")
                    MetroTile1.Refresh()
                End If
                dr.NextResult()

                If dr.Read Then
                    ToolStripStatusLabel4.Text = dr("awaiting_scan")
                End If
                dr.NextResult()

                If dr.Read Then
                    MetroTile6.TileCount = dr("birthday")
                    MetroTile6.Refresh()
                End If

                dr.Close()
                .Dispose()
                mysqlconn4.Close()
            End With

        Catch ex As Exception
        Finally
            ' This cleanup runs even when the query throws, so no reader or connection is left
            ' open.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            mysqlconn4.Close()
        End Try
        ' Re-enabling the timer starts the next fill of the progress bar, which leads to the next
        ' refresh.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' With a Maximum of 100, the bar rises 0, 4, ... 96, 100 over 25 ticks. On the next tick,
        ' 100 is not <= 99, so the timer stops and the counts are fetched.
        If ToolStripProgressBar1.Value <= ToolStripProgressBar1.Maximum - 1 Then
            ToolStripProgressBar1.Value += 4 'gets it, adds to it, changes it
        Else
            Timer1.Enabled = False

            runthisonce()
        End If
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The worker starts on Shown rather than Load, so the form is on screen while the
        ' connection is checked.
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim lines As New List(Of String)()

        Using sr As New StreamReader(Application.StartupPath & "\serverip.txt")
            Dim line As String
            line = sr.ReadLine()
            While line IsNot Nothing
                lines.Add(line)
                Console.WriteLine(line)
                line = sr.ReadLine()
            End While
        End Using
        ' The host "localhost" selects the root account with an empty password. Any other host
        ' selects the hmslite account.
        If lines(0) = "localhost" Then
            connection1 = "server=" & lines(0) & "; user id=root;port=" & lines(1) & "; password=; " & "database = '" & DATABASENAME & "'"
        Else
            connection1 = "server=" & lines(0) & "; user id=hmslite;port=" & lines(1) & "; password=YOUR_DB_PASSWORD; " & "database = '" & DATABASENAME & "'"
        End If
        serverserver = lines(0)
        portport = lines(1)
        ' Settings are saved only after Open succeeds. Only a MySqlException sets errorstate; any
        ' other exception reaches e.Error instead.
        Try
            Dim mysqlconn5 As New MySqlConnection
            mysqlconn5.ConnectionString = connection1
            mysqlconn5.Open()
            If lines(0) = "localhost" Then
                My.Settings.conserver = lines(0)
                My.Settings.conusername = "root"
                My.Settings.conpassword = ""
                My.Settings.condatabase = DATABASENAME
                My.Settings.conport = lines(1)
                My.Settings.Save()
            Else
                My.Settings.conserver = lines(0)
                My.Settings.conusername = "hmslite"
                My.Settings.conpassword = "YOUR_DB_PASSWORD"
                My.Settings.condatabase = DATABASENAME
                My.Settings.conport = lines(1)
                My.Settings.Save()
            End If

            System.Threading.Thread.Sleep(1)
            mysqlconn5.Close()
        Catch myerror As MySqlException
            errorstate = 1
        End Try


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Either failure route shows the same message and closes the form, so no refresh cycle
        ' ever begins.
        If errorstate = 1 OrElse e.Error IsNot Nothing Then
            MessageBox.Show("Cannot connect to database..Check Server Credentials and Username")
            Me.Close()
        Else
            ' On success, the panel turns green, the tray balloon is prepared and Timer1 starts.
            ' The first counts appear only once the bar has filled.
            Try

                Panel1.BackColor = Color.GreenYellow
                NotifyIcon1.BalloonTipText = "Application Minimized."
                NotifyIcon1.BalloonTipTitle = "Notify Me (App)"
                NotifyIcon1.Visible = True
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                Timer1.Enabled = True

            Catch myerror As MySqlException
                Me.WindowState = FormWindowState.Minimized

                Panel1.BackColor = Color.Red
                If mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If
                Timer1.Enabled = True
            Finally

            End Try
        End If


    End Sub

    ''' <summary>
    ''' One handler serves six tiles and two status labels. sender.text is resolved late-bound and
    ''' picks the branch by exact caption text. A caption matching no branch only sets the dialog's
    ''' title and tile text.
    ''' </summary>
    Private Sub MetroTile1_Click(sender As Object, e As EventArgs) Handles MetroTile1.Click, MetroTile2.Click, MetroTile3.Click, ToolStripStatusLabel1.Click, MetroTile4.Click, MetroTile5.Click, ToolStripStatusLabel3.Click, MetroTile6.Click

        ' quickview is closed first so its fields can be reset before it is shown again modally
        ' with ShowDialog.
        quickview.Close()

        quickview.whichtypee = sender.text
        quickview.Text = sender.text
        quickview.MetroTile1.Text = sender.text
        If sender.text = "Active Visits" Then
            quickview.MetroTile1.TileCount = MetroTile1.TileCount
            quickview.MetroTile1.TileImage = MetroTile1.TileImage
            quickview.MetroTile1.Style = MetroTile1.Style
        ElseIf sender.text = "Taking Vitals" Then
            quickview.MetroTile1.TileCount = MetroTile2.TileCount
            quickview.MetroTile1.TileImage = MetroTile2.TileImage
            quickview.MetroTile1.Style = MetroTile2.Style
        ElseIf sender.text = "Waiting for Consultation" Then
            quickview.MetroTile1.TileCount = MetroTile3.TileCount
            quickview.MetroTile1.TileImage = MetroTile3.TileImage
            quickview.MetroTile1.Style = MetroTile3.Style
        ElseIf sender.text = "Waiting for Labs" Then
            quickview.MetroTile1.TileCount = MetroTile4.TileCount
            quickview.MetroTile1.TileImage = MetroTile4.TileImage
            quickview.MetroTile1.Style = MetroTile4.Style
        ElseIf sender.text = "To Pharmacy" Then
            quickview.MetroTile1.TileCount = MetroTile5.TileCount
            quickview.MetroTile1.TileImage = MetroTile5.TileImage
            quickview.MetroTile1.Style = MetroTile5.Style
        ElseIf sender.text = "Total Admited" Then
            ' The admitted and scan counts have no tile of their own, so they are taken from the
            ' status label text and converted to the tile count.
            quickview.MetroTile1.TileCount = ToolStripStatusLabel2.Text
            quickview.MetroTile1.TileImage = MetroTile1.TileImage
            quickview.MetroTile1.Style = MetroFramework.MetroColorStyle.Magenta
        ElseIf sender.text = "To Scan" Then
            quickview.MetroTile1.TileCount = ToolStripStatusLabel4.Text
            quickview.MetroTile1.TileImage = My.Resources.mri
            quickview.MetroTile1.Style = MetroFramework.MetroColorStyle.Purple
        ElseIf sender.text = "Birthday Today" Then
            quickview.MetroTile1.TileCount = MetroTile6.TileCount
            quickview.MetroTile1.TileImage = MetroTile6.TileImage
            quickview.MetroTile1.Style = MetroFramework.MetroColorStyle.Purple
        End If
        quickview.ShowDialog()
    End Sub
End Class
