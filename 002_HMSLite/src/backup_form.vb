' Backs up and restores the MySQL database named by the shared connection string, using the
' MySqlBackup library. Export dumps the database into a chosen .sql file; restore requires a Yes
' on a warning, then imports a chosen .sql file. Each click puts a fresh connection and command in
' the form-level fields and closes the connection afterwards.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Public Class backup_form

    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim sfd As New SaveFileDialog()
        sfd.Filter = "SQL|*.sql"
        sfd.Title = "Create Backup"
        sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' The suggested name ends in day, month, year, 12-hour hour, minutes and AM/PM, so backups
        ' made within one minute share a name.
        sfd.FileName = "zalvolin_backup_" & Date.Now.ToString("ddMMyyyyhhmmtt")

        If sfd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        cmd = New MySqlCommand
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection_module.connection

        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        If sfd.FileName <> "" Then
            Dim destination As String
            destination = System.IO.Path.GetDirectoryName(sfd.FileName)
            cmd.Connection = mysqlconn
            ' The command must already carry the open connection, since MySqlBackup runs through
            ' it.
            Dim mb As New MySqlBackup(cmd)
            Try
                mb.ExportToFile(sfd.FileName)
            Finally
                mysqlconn.Close()
            End Try
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim response As DialogResult
        response = MessageBox.Show("Please Note that Restoring a Database Backup will drop all current records and replace it with the records in the backup, Do you want to proceed?", "Restore Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If response = DialogResult.No Then
            Exit Sub
        Else

            Dim ofd As New OpenFileDialog()
            With ofd
                .Filter = "SQL|*.sql"
                .FilterIndex = 4
                .Title = "Restore Backup"
                ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                If ofd.FileName <> "" Then
                    cmd = New MySqlCommand
                    mysqlconn = New MySqlConnection
                    mysqlconn.ConnectionString = connection_module.connection
                    mysqlconn.Open()
                    cmd.Connection = mysqlconn
                    Dim mb As New MySqlBackup(cmd)
                    Try
                        ' Runs the file's SQL statements on the connected database; which records
                        ' are replaced depends on the file.
                        mb.ImportFromFile(ofd.FileName)
                    Finally
                        mysqlconn.Close()
                    End Try
                End If
            End If
        End If
    End Sub
End Class
