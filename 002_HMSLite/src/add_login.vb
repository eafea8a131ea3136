Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography

''' <summary>
''' Form that adds a new row to logintable or edits an existing one. The text of ITalk_Button_11
''' ("Save" or "Update") decides which path saveclose takes and whether Load pre-ticks modules, so
''' it has to be set before the form loads.
''' </summary>
Public Class add_login
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' Form-level connection used only by the Save path; the Update path and inserttologs declare
    ''' their own local connections, which shadow this one.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Private Sub add_login_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The list is rebuilt on every load. These exact captions are what gets stored,
        ' comma-joined, in modulesgranted, and what arraylist1 entries are compared against.
        ListView1.Items.Clear()
        ListView1.Items.Add("Registration")
        ListView1.Items.Add("Nurses Station")
        ListView1.Items.Add("Consultation")
        ListView1.Items.Add("Visit History")
        ListView1.Items.Add("Laboratary")
        ListView1.Items.Add("Accounting")
        ListView1.Items.Add("Pharmacy")
        ListView1.Items.Add("Drug Dispencing")
        ' In update mode every item is compared with every arraylist1 entry, and any exact,
        ' case-sensitive match is ticked. Entries with no matching caption are ignored.
        If ITalk_Button_11.Text = "Update" Then

            For i = 0 To arraylist1.Length - 1
                For Each item As ListViewItem In ListView1.Items
                    If item.SubItems(0).Text = arraylist1(i) Then
                        item.Checked = True
                    End If
                Next
            Next

        Else
            ' For a new account the first role is preselected, so the insert gets a role without
            ' the user picking one.
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        saveclose()
    End Sub
    Sub saveclose()
        ' Name and username are always required. A password is required only when saving a new
        ' account, because an empty password in update mode means keep the stored one. Invalid
        ' input exits with no message.
        If String.IsNullOrWhiteSpace(TextBox1.Text) = True Or String.IsNullOrWhiteSpace(TextBox2.Text) = True Or (String.IsNullOrWhiteSpace(TextBox3.Text) = True And ITalk_Button_11.Text <> "Update") Then
            Exit Sub
        End If
        If ITalk_Button_11.Text = "Save" Then

            Try


                ' count stays 0 if the reader returns no row, and a 0 sends control to the insert
                ' branch.
                Dim count As Integer
                Dim cmd As MySqlCommand
                Dim dr As MySqlDataReader


                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                Dim reading As String
                ' count(*) always yields one row, so an unused username gives existt = 0 and the
                ' insert goes ahead; any existing match gives 1 or more and is refused.
                reading = "select count(*) as existt,namee  from logintable where username = @username"
                cmd = New MySqlCommand With {
                    .CommandText = reading,
                    .Connection = mysqlconn
                }
                cmd.Parameters.AddWithValue("@username", TextBox2.Text)
                dr = cmd.ExecuteReader()
                If dr.Read() Then
                    count = dr("existt")
                End If
                dr.Close()
                cmd.Dispose()
                ' Closed before inserttologs runs, because that method opens its own connection.
                mysqlconn.Close()
                If count > 0 Then
                    MsgBox("This username is not available", vbExclamation + vbOKOnly, "")
                ElseIf count = 0 Then
                    ' Checked captions are joined in list order with commas and no spaces. For
                    ' example, Registration and Pharmacy checked gives "Registration,Pharmacy";
                    ' nothing checked leaves an empty string.
                    Dim joined As String = ""
                    For i = 0 To ListView1.CheckedItems.Count - 1
                        If String.IsNullOrWhiteSpace(joined) Then
                            joined = ListView1.CheckedItems.Item(i).Text
                        Else
                            joined = joined & "," & ListView1.CheckedItems.Item(i).Text
                        End If

                    Next
                    ' The argument order matches inserttologs' parameters, with role first. The
                    ' password goes in as getSHA1Hash of the typed text. The date is formatted
                    ' day/month/year, then 12-hour time with AM/PM.
                    inserttologs(ComboBox1.Text, TextBox1.Text, TextBox2.Text, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), getSHA1Hash(TextBox3.Text), joined)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                ' Also runs when an exception is thrown before the explicit Close, so the
                ' connection is released on every path.
                If mysqlconn IsNot Nothing Then mysqlconn.Close()
            End Try
        ElseIf ITalk_Button_11.Text = "Update" Then
            Try
                Dim mysqlconn As New MySqlConnection

                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                Dim joined As String = ""
                For i = 0 To ListView1.CheckedItems.Count - 1
                    If String.IsNullOrWhiteSpace(joined) Then
                        joined = ListView1.CheckedItems.Item(i).Text
                    Else
                        joined = joined & "," & ListView1.CheckedItems.Item(i).Text
                    End If

                Next
                Using cmd As New MySqlCommand
                    With cmd
                        ' With the password box empty, the password column is left untouched;
                        ' otherwise it is replaced by the new hash. The username is the WHERE key,
                        ' so editing TextBox2 points the update at a different row rather than
                        ' renaming one.
                        If String.IsNullOrWhiteSpace(TextBox3.Text) = True Then
                            .CommandText = "update logintable set namee=@namee,role=@role,modulesgranted=@modulesgranted where username=@username"
                            .Connection = mysqlconn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@namee", TextBox1.Text)
                            .Parameters.AddWithValue("@username", TextBox2.Text)
                            .Parameters.AddWithValue("@role", ComboBox1.Text)
                            .Parameters.AddWithValue("@modulesgranted", joined)
                        Else
                            .CommandText = "update logintable set namee=@namee,password=@password,role=@role,modulesgranted=@modulesgranted where username=@username"
                            .Connection = mysqlconn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@namee", TextBox1.Text)
                            .Parameters.AddWithValue("@username", TextBox2.Text)
                            .Parameters.AddWithValue("@password", getSHA1Hash(TextBox3.Text))
                            .Parameters.AddWithValue("@role", ComboBox1.Text)
                            .Parameters.AddWithValue("@modulesgranted", joined)
                        End If

                        Try
                            If mysqlconn.State = ConnectionState.Closed Then
                                mysqlconn.Open()
                            End If

                            ' The audit entry and closing the form happen only after the update
                            ' succeeds. A MySqlException skips both and leaves the form open so
                            ' the values can be corrected.
                            cmd.ExecuteNonQuery()
                            cmd.Dispose()
                            mysqlconn.Close()
                            inserttologs2(currentlyloggedIn, currentlyloggedInusername, Date.Now.ToString("dd/MM/yyyy hh:mm tt"), "Edited login credentials for username " & TextBox2.Text)
                            Me.Close()

                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        Finally
                            mysqlconn.Close()
                        End Try
                    End With
                End Using
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Inserts a login row from values saveclose has already prepared: password is expected already
    ''' hashed and grantedmodules already comma-joined. The form closes only on success; on a
    ''' MySqlException the message is shown and the form stays open.
    ''' </summary>
    Sub inserttologs(ByVal role As String, ByVal namee As String, ByVal username As String, ByVal datetimee As String, ByVal password As String, ByVal grantedmodules As String)
        Try
            Dim mysqlconn As New MySqlConnection

            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection

            Using cmd As New MySqlCommand
                With cmd
                    .CommandText = "insert into logintable (role,namee,username,dateadded,password,modulesgranted) values (@role,@namee,@username,@dateadded,@password,@modulesgranted)"
                    .Connection = mysqlconn
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@role", role)
                    .Parameters.AddWithValue("@namee", namee)
                    .Parameters.AddWithValue("@username", username)
                    .Parameters.AddWithValue("@dateadded", datetimee)
                    .Parameters.AddWithValue("@password", password)
                    .Parameters.AddWithValue("@modulesgranted", grantedmodules)

                    Try
                        If mysqlconn.State = ConnectionState.Closed Then
                            mysqlconn.Open()
                        End If

                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        mysqlconn.Close()

                        ' Closing here ends the Save path; saveclose's Finally still runs
                        ' afterwards on the form-level connection.
                        Me.Close()


                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    Finally
                        mysqlconn.Close()
                    End Try
                End With
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Cancel closes the form without writing anything.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        Me.Close()
    End Sub
End Class
