' Edits the application's stored settings (receipt printing, shop details, messaging and mail
' fields, barcode mode, shop type and company logo), and runs database maintenance against the
' MySQL connection: backup, restore and selective table wipes. Load copies My.Settings into the
' controls, Shown fills the printer list, and FormClosing writes the controls back and saves. The
' logo is shared through a companylogo.png file in comlogolocation, which Load reads, the browse
' and clear buttons overwrite, and FormClosed hands back to pharmacy_main.loadlogo. Barcode mode
' is the one setting saved at once on change rather than on close.
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports MySql.Data.MySqlClient
Public Class settings
    Dim companylogo
    Private Sub settings_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after closing, so any logo file written by the browse or clear buttons is already
        ' on disk when loadlogo is called.
        pharmacy_main.loadlogo()
    End Sub
    Private Sub settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Reads the Text of the first checked RadioButton in GroupBox4, so store is Nothing if
        ' none is checked; Load checks RadioButton6 when shoptype is blank so that a fresh install
        ' has a choice.
        Dim store As RadioButton = GroupBox4.Controls.OfType(Of RadioButton).FirstOrDefault(Function(r) r.Checked)
        My.Settings.shoptype = store.Text

        My.Settings.printername = ComboBox1.Text
        ' When receipts are off, whatprint keeps its last value, so turning printing back on later
        ' restores the old paper choice.
        If CheckBox1.Checked = True Then
            My.Settings.printreceipt = "Yes"
            'what kind of print mini, A4
            If RadioButton1.Checked = True Then
                My.Settings.whatprint = "mini"
            ElseIf RadioButton2.Checked = True Then
                My.Settings.whatprint = "A4"
            End If
        ElseIf CheckBox1.Checked = False Then
            My.Settings.printreceipt = "No"
        End If
        My.Settings.key = TextBox1.Text
        My.Settings.senderid = TextBox2.Text
        My.Settings.email = TextBox4.Text
        My.Settings.password = TextBox3.Text
        My.Settings.companyname = ITalk_TextBox_Big1.Text
        My.Settings.companyaddress = ITalk_TextBox_Small1.Text
        My.Settings.shoptelno = ITalk_TextBox_Big2.Text
        My.Settings.shopemail = ITalk_TextBox_Big3.Text
        My.Settings.contactperson = ITalk_TextBox_Big4.Text
        ' Every field above is only kept if this Save runs; closing the form is the normal way
        ' settings persist.
        My.Settings.Save()
    End Sub

    Private Sub settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Text = My.Settings.printername
        TextBox1.Text = My.Settings.key
        TextBox2.Text = My.Settings.senderid
        TextBox4.Text = My.Settings.email
        TextBox3.Text = My.Settings.password
        ITalk_TextBox_Big1.Text = My.Settings.companyname
        ITalk_TextBox_Small1.Text = My.Settings.companyaddress
        ITalk_TextBox_Big2.Text = My.Settings.shoptelno
        ITalk_TextBox_Big3.Text = My.Settings.shopemail
        ITalk_TextBox_Big4.Text = My.Settings.contactperson
        ' Setting CheckBox16 fires CheckBox16_CheckedChanged, which writes barcodemode back and
        ' saves at once.
        If My.Settings.barcodemode = "Yes" Then
            CheckBox16.Checked = True
        Else
            CheckBox16.Checked = False
        End If
        ' Order matters: checking CheckBox1 fires CheckBox1_CheckedChanged, which enables
        ' GroupBox1 and selects RadioButton1 (mini); the whatprint test below then runs, so a
        ' stored "A4" moves the choice to RadioButton2. If printreceipt is neither "Yes" nor "No",
        ' the checkbox stays at its designer state.
        If My.Settings.printreceipt = "Yes" Then
            CheckBox1.Checked = True
            If My.Settings.whatprint = "mini" Then
                RadioButton1.Checked = True
            ElseIf My.Settings.whatprint = "A4" Then
                RadioButton2.Checked = True
            End If
        ElseIf My.Settings.printreceipt = "No" Then
            CheckBox1.Checked = False
        End If

        Try
            ' The image is copied through a MemoryStream into a new Bitmap and the original is
            ' disposed, because Image.FromFile holds the file open until disposal; releasing it
            ' lets the browse and clear buttons overwrite companylogo.png while this form is open.
            If File.Exists(Path.Combine(comlogolocation, "companylogo.png")) Then
                Dim ms As New MemoryStream()
                Dim img As Image = Image.FromFile(Path.Combine(comlogolocation, "companylogo.png"))
                img.Save(ms, img.RawFormat)
                Using fromms As Image = Image.FromStream(ms)
                    PictureBox1.Image = New Bitmap(fromms)
                End Using
                img.Dispose()
                ms.Close()
            End If
        Catch ex As Exception

        End Try

        If My.Settings.shoptype = "" Or String.IsNullOrWhiteSpace(My.Settings.shoptype) Then
            RadioButton6.Checked = True
        End If
        ' ctrl is untyped, so .text and .checked are resolved at run time on whichever control in
        ' GroupBox4 has the saved shop type as its Text; checking one radio button clears the
        ' others in the same group.
        Dim ctrl
        For Each ctrl In GroupBox4.Controls
            If ctrl.text = My.Settings.shoptype Then
                ctrl.checked = True
                Exit For

            End If
        Next
    End Sub

    Private Sub PopulateInstalledPrintersCombo()
        ' Add list of installed printers found to the combobox.
        ' The value member of the combobox will be the printer name.
        Dim i As Integer
        Dim pkInstalledPrinters As String

        ' Items are added once per call; settings_Shown is the only caller.
        For i = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            pkInstalledPrinters = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(i)
            ComboBox1.Items.Add(pkInstalledPrinters)
        Next i

        ' Set combobox to user's last selection.

        ComboBox1.Text = My.Settings.printername
    End Sub

    Private Sub settings_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        PopulateInstalledPrintersCombo()
    End Sub


    Private Sub ITalk_Button_21_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ITalk_Button_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Save()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Receipt type options are only usable while printing is on, and turning it on defaults to
        ' mini paper.
        If CheckBox1.Checked = True Then
            GroupBox1.Enabled = True
            RadioButton1.Checked = True
        ElseIf CheckBox1.Checked = False Then
            GroupBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds one multi-statement batch from the checked groups; sqlquery starts as Nothing and
    ''' each part adds a leading ";", so Sales plus Logs gives ";truncate table sales;truncate table
    ''' sales_autosaved;truncate table userlogs;". The first ";" is trimmed before it runs.
    ''' </summary>
    Sub performdelete()

        Dim stocktable As String = ""
        Dim salestable As String = ""
        Dim journaltable As String = ""
        Dim returnededittable As String = ""
        Dim logstable As String = ""


        Dim records As Integer = 0


        Dim sqlcon As New MySqlConnection

        ' The wait form stays up until the batch finishes; if Open or ExecuteNonQuery throws, the
        ' code that closes it is not reached.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Deleting.....")

        sqlcon.ConnectionString = connection

        If sqlcon.State = ConnectionState.Closed Then
            sqlcon.Open()
        End If
        Dim sqlquery As String

        If CheckBox2.Checked = True Then

            stocktable = "truncate table inventory;" + "truncate table stocktrail;" + "truncate table stockupdates;" + "truncate table stockreceived"
        End If
        If CheckBox5.Checked = True Then

            salestable = "truncate table sales;" + "truncate table sales_autosaved"

        End If
        If CheckBox15.Checked = True Then
            journaltable = "truncate table journalposting"

        End If
        If CheckBox18.Checked = True Then
            ' This delete is placed after the sales truncates in the batch, so when both boxes are
            ' checked it finds no rows left to remove.
            returnededittable = "delete from sales where sales.`status` ='returned'"

        End If
        If CheckBox19.Checked = True Then

            logstable = "truncate table userlogs;"
        End If

        If Not String.IsNullOrWhiteSpace(stocktable) Then
            sqlquery += ";" + stocktable
        End If
        If Not String.IsNullOrWhiteSpace(salestable) Then
            sqlquery += ";" + salestable
        End If
        If Not String.IsNullOrWhiteSpace(journaltable) Then
            sqlquery += ";" + journaltable
        End If
        If Not String.IsNullOrWhiteSpace(returnededittable) Then
            sqlquery += ";" + returnededittable
        End If
        If Not String.IsNullOrWhiteSpace(logstable) Then
            sqlquery += ";" + logstable
        End If
        Dim command As New MySqlCommand
        command.CommandText = sqlquery.TrimStart(";"c)
        command.Connection = sqlcon
        ' The whole batch goes to the server as one command, so the statements run in the order
        ' they were appended: stock, sales, journal, returned sales, logs.
        command.ExecuteNonQuery()
        sqlcon.Close()
        Try
            SplashScreenManager.CloseForm(False)
        Catch ex As Exception

        End Try
        ' Records who ran the wipe and the statements that were built; empty groups still leave
        ' their ";" separators in the text.
        inserttologs2(currentlyloggedIn, currentlyloggedInusername, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), stocktable + ";" + salestable + ";" + journaltable + ";" + returnededittable)

    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox15.CheckedChanged, CheckBox5.CheckedChanged, CheckBox18.CheckedChanged

    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Dim backup As New SaveFileDialog

        backup.Filter = "SQL|*.sql"
        backup.Title = "Create Backup"
        backup.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' The default name carries the current day and time, e.g. 05 March 2024 at 2:30 PM gives
        ' "poslite_backup_05032024 0230PM"; the dialog adds the .sql extension from the filter.
        backup.FileName = "poslite_backup_" + Date.Now.ToString("ddMMyyyy hhmmtt")

        If backup.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim sqlcomm As New MySqlCommand

        Dim sqlcon As New MySqlConnection

        sqlcon.ConnectionString = connection
        If sqlcon.State = ConnectionState.Closed Then
            sqlcon.Open()
        End If
        Dim dir As String

        If backup.FileName <> "" Then
            dir = Path.GetDirectoryName(backup.FileName)
            sqlcomm.Connection = sqlcon
            Dim newbackup As New MySqlBackup(sqlcomm)
            ' MySqlBackup writes the dump through the command's already opened connection, which
            ' is why the connection is opened before this point.
            newbackup.ExportToFile(backup.FileName)
            sqlcon.Close()
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If MessageBox.Show("Please Note that Restoring a Database Backup will drop all current records and replace it with the records in the backup, Do you want to proceed?", "Restore Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            Dim restore As New OpenFileDialog
            With restore
                .Filter = "SQL|*.sql"
                .FilterIndex = 4
                .Title = "Restore Backup"
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End With
            If restore.ShowDialog = Windows.Forms.DialogResult.OK Then
                If restore.FileName <> "" Then
                    Dim sqlcomm As New MySqlCommand
                    Dim sqlcon As New MySqlConnection
                    sqlcon.ConnectionString = connection
                    sqlcon.Open()
                    sqlcomm.Connection = sqlcon
                    Dim newbackup As New MySqlBackup(sqlcomm)
                    ' Runs the statements in the chosen file against the current database,
                    ' replacing existing records as the warning above describes.
                    newbackup.ImportFromFile(restore.FileName)
                    sqlcon.Close()
                End If
            End If
        End If
    End Sub

    Private Sub ITalk_Button_11_Click(sender As System.Object, e As System.EventArgs) Handles ITalk_Button_11.Click
        If MessageBox.Show("Delete will delete all stock from the selected Facilities, Do you want to continue??", "Wipe out Stocks", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            ' With none of the five groups selected, the confirmation is accepted but nothing is
            ' deleted and no message is shown.
            If CheckBox2.Checked = False And CheckBox5.Checked = False And CheckBox15.Checked = False And CheckBox18.Checked = False And CheckBox19.Checked = False Then
                Exit Sub
            Else
                performdelete()

            End If
        End If
    End Sub

    Private Sub ITalk_Button_12_Click(sender As System.Object, e As System.EventArgs) Handles ITalk_Button_12.Click
        'browse
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox1.Image = Image.FromFile(OpenFileDialog1.FileName)

            If Directory.Exists(comlogolocation) Then
                ' The chosen picture is always stored as PNG under the fixed name companylogo.png,
                ' whatever its original format, creating the folder first if needed.
                PictureBox1.Image.Save(Path.Combine(comlogolocation, "companylogo.png"), System.Drawing.Imaging.ImageFormat.Png)
            Else
                Directory.CreateDirectory(comlogolocation)
                PictureBox1.Image.Save(Path.Combine(comlogolocation, "companylogo.png"), System.Drawing.Imaging.ImageFormat.Png)
            End If
        End If


    End Sub

    Private Sub ITalk_Button_21_Click_1(sender As System.Object, e As System.EventArgs) Handles ITalk_Button_21.Click
        'clear
        PictureBox1.Image = My.Resources._21

        If Directory.Exists(comlogolocation) Then
            PictureBox1.Image.Save(Path.Combine(comlogolocation, "companylogo.png"), System.Drawing.Imaging.ImageFormat.Png)
        Else
            Directory.CreateDirectory(comlogolocation)
            PictureBox1.Image.Save(Path.Combine(comlogolocation, "companylogo.png"), System.Drawing.Imaging.ImageFormat.Png)
        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        MsgBox("This module has not been activated yet", MsgBoxStyle.Exclamation, "No Activated")
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)
        MsgBox("This module has not been activated yet", MsgBoxStyle.Exclamation, "No Activated")

    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox16.CheckedChanged

        If CheckBox16.Checked = True Then
            My.Settings.barcodemode = "Yes"
        Else
            My.Settings.barcodemode = "No"
        End If
        ' Saved immediately, unlike the other fields, so barcode mode takes effect even if the
        ' form is not closed normally.
        My.Settings.Save()

    End Sub
End Class
