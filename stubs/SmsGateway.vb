' Stand-in for an SMS gateway (the outside service that would deliver a text to a phone, reached with
' the account's key and sender id from the settings screen). There is no gateway here: Send records
' each message as one line, appended to sms.txt in the folder named by the environment variable
' HMS_SMS_DIR, or else in HMSLite/sms under the temp folder (/tmp/HMSLite/sms/sms.txt). The line is
' tab-separated: time, key, sender id, number, text.
Imports System.IO

Public Class SmsGateway

    Public Shared Function Folder() As String
        Dim dir = Environment.GetEnvironmentVariable("HMS_SMS_DIR")
        If String.IsNullOrEmpty(dir) Then dir = Path.Combine(Path.GetTempPath(), "HMSLite", "sms")
        Return dir
    End Function

    Public Shared Sub Send(key As String, senderId As String, number As String, text As String)
        Dim dir = Folder()
        Directory.CreateDirectory(dir)
        Dim line = String.Join(vbTab, {Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), key, senderId, number, text.Replace(vbCr, " ").Replace(vbLf, " ")})
        File.AppendAllText(Path.Combine(dir, "sms.txt"), line & Environment.NewLine)
    End Sub
End Class
