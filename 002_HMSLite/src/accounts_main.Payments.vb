' Lists patient payments on a maximized form, sorting them into five list views by the service
' each payment was for and showing how many rows each view holds. reloadpaymenttable does all the
' database work: it opens a MySQL connection and reads either every payment or only those that
' match a name or registration search within a date range. It then routes each row by its
' forservice text. Rows in all five lists share one colour counter and one remembered date, so
' consecutive rows from the same day share a background colour. The reload and filter buttons only
' call reloadpaymenttable with "No" or "Yes", and another button opens the new-payment dialog.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraSplashScreen

Partial Public Class accounts_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    Private Sub accounts_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        addcolors()
        ' lvis gets seven headers in the same field order that reloadpaymenttable uses for the
        ' sub-items it adds to ListView1 to ListView5.
        lvis.Columns.Add("Date")
        lvis.Columns.Add("Visit ID")
        lvis.Columns.Add("Amount Paid")
        lvis.Columns.Add("Details")
        lvis.Columns.Add("Patient Reg No")
        lvis.Columns.Add("Patient Name")
        lvis.Columns.Add("Added By")

    End Sub
    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click

        ' Closing it first avoids calling ShowDialog on a form that is already showing, which
        ' WinForms rejects with an exception.
        new_payment.Close()
        new_payment.ShowDialog()
    End Sub

    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click

        ' "No" makes reloadpaymenttable ignore the search box and date pickers and list every
        ' payment.
        reloadpaymenttable("No")
    End Sub

    ''' <summary>
    ''' With filter "Yes" the search text and both date pickers apply, and any other value loads the
    ''' whole payments table. All five lists are emptied first, so old rows never mix with new ones.
    ''' </summary>
    Public Sub reloadpaymenttable(filter As String)

        Dim itemtyp As String
        Dim cmd As New MySqlCommand, rc As Integer
        Dim da As New MySqlDataAdapter, dt As New DataTable
        Dim accutal As String
        Dim dbconnect As New MySqlConnection
        Dim count As Integer = 0

        dbconnect.ConnectionString = connection
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ListView3.Items.Clear()
        ListView4.Items.Clear()
        ListView5.Items.Clear()
        ' The wait form is shown outside the Try, and both the success path and the Catch close
        ' it.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try

            If dbconnect.State = ConnectionState.Closed Then dbconnect.Open()


            If filter = "Yes" Then
                ' The search text may match the name, the registration number, or both joined by
                ' an underscore. dateadded is text, and both it and the picker texts are parsed as
                ' weekday, month name, day, year. If a value is not in that form, STR_TO_DATE
                ' yields NULL and the row fails the range test. BETWEEN includes both end dates.
                itemtyp = "select * from payments where (concat(namee,'_',reg_no) like @search or namee like @search or reg_no like @search) and (STR_TO_DATE(dateadded,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@date2,'%W, %M %d, %Y'))"
            Else
                itemtyp = "select * from payments"


            End If


            With cmd
                .CommandText = itemtyp
                .Connection = dbconnect
                ' The parameters are added in both modes, and the unfiltered query simply does not
                ' use them. The % wrapping makes a contains-match, so an empty box gives "%%",
                ' which matches every non-null name or registration number.
                .Parameters.AddWithValue("@search", "%" & ComboBox1.Text & "%")
                .Parameters.AddWithValue("@date1", DateTimePicker9.Text)
                .Parameters.AddWithValue("@date2", DateTimePicker10.Text)

            End With

            With da
                .SelectCommand = cmd
                .Fill(dt)

            End With

            rc = 1

            ' Each row goes to at most one list, chosen by an exact match of forservice against
            ' five literals. A row whose forservice matches none of them is shown nowhere and
            ' counted nowhere.
            For rw As Integer = 0 To dt.Rows.Count - 1
                Dim varlist As New ListViewItem

                ' accutal holds the date of the previous coloured row and count is an index into
                ' colorListlistview. Both are shared by all five branches, so the colour sequence
                ' runs on across lists in the order the query returns rows.
                If dt.Rows(rw).Item("forservice") = "Registatration/Consultation" Then

                    varlist = ListView1.Items.Add(dt.Rows(rw).Item("dateadded"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("visitid"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("amount"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("detail"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("reg_no"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("namee"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("postedby"))

                    ' Only this branch seeds accutal, which starts the first day at colour index
                    ' 1. If the first row goes to another list, accutal is still Nothing, so the
                    ' comparison fails and that branch's else path sets it and moves count to 1
                    ' instead.
                    If count = 0 AndAlso accutal Is Nothing Then
                        accutal = dt.Rows(rw).Item("dateadded")
                        count = count + 1
                    End If

                    ' Worked example with three colours: dates A, A, B, C, D arriving in that
                    ' order get indexes 1, 1, 2, 0, 1. Each date change adds one, and reaching the
                    ' list size wraps to 0. A date that comes back after another date gets the
                    ' next colour, not the colour it had before.
                    If accutal = dt.Rows(rw).Item("dateadded") Then ''same color for entries posted on the same day

                        ' The wrap check is needed here too, because seeding sets count to 1,
                        ' which is already out of range when the list holds a single colour.
                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If
                    Else
                        accutal = dt.Rows(rw).Item("dateadded")
                        count = count + 1

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If

                    End If


                ElseIf dt.Rows(rw).Item("forservice") = "Drugs" Then

                    ' Same columns and colouring as the first branch, but without the seeding
                    ' step.
                    varlist = ListView2.Items.Add(dt.Rows(rw).Item("dateadded"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("visitid"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("amount"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("detail"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("reg_no"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("namee"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("postedby"))

                    If accutal = dt.Rows(rw).Item("dateadded") Then ''same color for entries posted on the same day

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If
                    Else
                        accutal = dt.Rows(rw).Item("dateadded")
                        count = count + 1

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If

                    End If

                ElseIf dt.Rows(rw).Item("forservice") = "Lab/Scan" Then

                    ' Same pattern as the other branches, feeding ListView3.
                    varlist = ListView3.Items.Add(dt.Rows(rw).Item("dateadded"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("visitid"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("amount"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("detail"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("reg_no"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("namee"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("postedby"))

                    If accutal = dt.Rows(rw).Item("dateadded") Then ''same color for entries posted on the same day

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If
                    Else
                        accutal = dt.Rows(rw).Item("dateadded")
                        count = count + 1

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If

                    End If


                ElseIf dt.Rows(rw).Item("forservice") = "OPD Charges" Then

                    ' Same pattern, feeding ListView4.
                    varlist = ListView4.Items.Add(dt.Rows(rw).Item("dateadded"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("visitid"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("amount"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("detail"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("reg_no"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("namee"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("postedby"))

                    If accutal = dt.Rows(rw).Item("dateadded") Then ''same color for entries posted on the same day

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If
                    Else
                        accutal = dt.Rows(rw).Item("dateadded")
                        count = count + 1

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If

                    End If


                ElseIf dt.Rows(rw).Item("forservice") = "Misc" Then

                    ' Same pattern, feeding ListView5.
                    varlist = ListView5.Items.Add(dt.Rows(rw).Item("dateadded"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("visitid"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("amount"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("detail"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("reg_no"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("namee"))
                    varlist.SubItems.Add(dt.Rows(rw).Item("postedby"))

                    If accutal = dt.Rows(rw).Item("dateadded") Then ''same color for entries posted on the same day

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If
                    Else
                        accutal = dt.Rows(rw).Item("dateadded")
                        count = count + 1

                        If count >= colorListlistview.Count Then
                            count = 0
                            varlist.BackColor = (colorListlistview.Item(count))
                        Else
                            varlist.BackColor = (colorListlistview.Item(count))

                        End If

                    End If


                End If

            Next

            If dbconnect.State = ConnectionState.Open Then dbconnect.Close()
            SplashScreenManager.CloseForm(False)
            Me.Refresh()
            ' Each text box shows the row count of the list view with the same number.
            TextBox1.Text = ListView1.Items.Count
            TextBox2.Text = ListView2.Items.Count
            TextBox3.Text = ListView3.Items.Count
            TextBox4.Text = ListView4.Items.Count
            TextBox5.Text = ListView5.Items.Count
        Catch ex As Exception
            ' On failure, any rows added before the error stay in the lists, the count boxes keep
            ' their earlier values, and the full exception text is shown.
            If dbconnect.State = ConnectionState.Open Then dbconnect.Close()
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)

        End Try


    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' "Yes" applies the ComboBox1 search and the range between DateTimePicker9 and
        ' DateTimePicker10.
        reloadpaymenttable("Yes")
    End Sub



End Class
