Imports System.Net.Mail
Partial Public Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' "Send Notification Of Test Results Ready" > SMS: texts the selected client (name at index 2,
    ''' sms at index 11) through the SMS gateway with the key and sender id saved in settings.
    ''' </summary>
    Private Sub SMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SMSToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Select a record first")
            Exit Sub
        End If
        Dim client As ListViewItem = ListView1.SelectedItems(0)
        If String.IsNullOrWhiteSpace(client.SubItems(11).Text) Then
            MsgBox("This client has no SMS number")
            Exit Sub
        End If
        Try
            SmsGateway.Send(My.Settings.key, My.Settings.senderid, client.SubItems(11).Text, "Dear " & client.SubItems(2).Text & ", your lab test results are ready.")
            MsgBox("Done")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' "Send Notification Of Test Results Ready" > EMAIL: mails the selected client (name at index
    ''' 2, email at index 12) from the address and password saved in settings; the mail server is
    ''' the one the program's configuration file names (system.net/mailSettings).
    ''' </summary>
    Private Sub EMAILToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EMAILToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Select a record first")
            Exit Sub
        End If
        Dim client As ListViewItem = ListView1.SelectedItems(0)
        If String.IsNullOrWhiteSpace(client.SubItems(12).Text) Then
            MsgBox("This client has no email address")
            Exit Sub
        End If
        Try
            Dim mail As New MailMessage(My.Settings.email, client.SubItems(12).Text, "Lab Test Results Ready", "Dear " & client.SubItems(2).Text & ", your lab test results are ready.")
            Dim smtp As New SmtpClient()
            smtp.Credentials = New Net.NetworkCredential(My.Settings.email, My.Settings.password)
            smtp.Send(mail)
            MsgBox("Done")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
