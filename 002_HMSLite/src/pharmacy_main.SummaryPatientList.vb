' Loads the patients registered under a chosen payee type and payee detail into ListView2, then
' copies the clicked patient's details and photo into the form. Changing ComboBox10 runs a
' parameterised query on patient_reg, filtered by the texts of ComboBox11 and ComboBox10, and adds
' one row per patient. ListView2_Click reads those columns back by position, so the column order
' in the query loop and the indices in the click handler must stay in step. Button3 hands
' searching to searchme2.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports BarcodeLib.Barcode
Imports MySql.Data.MySqlClient
Imports Syncfusion.WinForms.GridCommon.ScrollAxis
Imports System.Drawing.Drawing2D
Imports MetroFramework

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    Delegate Sub FunctionCall(ByVal param As Object)
    Delegate Sub FunctionCallauto(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object)

    Private Sub ComboBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox10.SelectedIndexChanged
        Dim cmd As New MySqlCommand
        Dim sql As String
        Dim adapter As New MySqlDataAdapter
        Dim dt As New DataTable
        Dim con As New MySqlConnection
        con.ConnectionString = connection
        ' Old rows are cleared before the query runs, so a failed query leaves the list empty
        ' rather than stale.
        ListView2.Items.Clear()
        ' The wait form is closed on both the success path and in the Catch block, so an error
        ' cannot leave it open.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            cmd.CommandText = "select concat(surname,' ',othernames) as namee,payeeinfo2,reg_no,gender,tel,email,nearname,nearaddress,dateadded,age,imageloc from patient_reg where payeetype = @payeetype and payeeinfo1=@payeeinfo1"

            sql = cmd.CommandText
            cmd.Parameters.AddWithValue("@payeetype", ComboBox11.Text)
            cmd.Parameters.AddWithValue("@payeeinfo1", ComboBox10.Text)

            cmd.Connection = con
            adapter.SelectCommand = cmd
            adapter.Fill(dt)
            Dim jj As Integer = 1L
            Dim itemsXFV2 As ListViewItem
            For r = 0 To dt.Rows.Count - 1
                itemsXFV2 = New ListViewItem
                ' Items.Add returns the item it creates, and the name becomes sub-item 0.
                itemsXFV2 = ListView2.Items.Add(dt.Rows(r).Item("namee"))

                ' Sub-items are numbered in the order they are added: payeeinfo2 is 1, reg_no 2,
                ' gender 3, tel 4, email 5, nearname 6, nearaddress 7, dateadded 8, age 9 and
                ' imageloc 10.
                itemsXFV2.SubItems.Add(dt.Rows(r).Item("payeeinfo2"))

                itemsXFV2.SubItems.Add(dt.Rows(r).Item("reg_no"))


                itemsXFV2.SubItems.Add(dt.Rows(r).Item("gender"))
                itemsXFV2.SubItems.Add(dt.Rows(r).Item("tel"))

                itemsXFV2.SubItems.Add(dt.Rows(r).Item("email"))
                itemsXFV2.SubItems.Add(dt.Rows(r).Item("nearname"))
                itemsXFV2.SubItems.Add(dt.Rows(r).Item("nearaddress"))
                itemsXFV2.SubItems.Add(dt.Rows(r).Item("dateadded"))


                itemsXFV2.SubItems.Add(dt.Rows(r).Item("age"))
                itemsXFV2.SubItems.Add(dt.Rows(r).Item("imageloc"))
            Next

            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub ListView2_Click(sender As Object, e As EventArgs) Handles ListView2.Click


        ' Copies fields by column position, for example index 9 (age) to TextBox16 and index 8
        ' (dateadded) to TextBox14; reg_no and payeeinfo2 are not copied.
        TextBox17.Text = ListView2.FocusedItem.SubItems(0).Text
        TextBox11.Text = ListView2.FocusedItem.SubItems(0).Text
        TextBox16.Text = ListView2.FocusedItem.SubItems(9).Text
        TextBox15.Text = ListView2.FocusedItem.SubItems(3).Text
        TextBox14.Text = ListView2.FocusedItem.SubItems(8).Text
        TextBox81.Text = ListView2.FocusedItem.SubItems(4).Text
        TextBox82.Text = ListView2.FocusedItem.SubItems(5).Text
        TextBox13.Text = ListView2.FocusedItem.SubItems(6).Text
        TextBox12.Text = ListView2.FocusedItem.SubItems(7).Text
        ListView1.Items.Clear()
        ListView3.Items.Clear()

        ITalk_Listview3.Items.Clear()


        ' If no file exists at the stored path, PictureBox5 shows the no-image picture.
        Dim previousImage As Image = PictureBox5.Image
        ' The previous picture is detached before it is disposed, so the PictureBox never holds a
        ' disposed image.
        PictureBox5.Image = Nothing
        If previousImage IsNot Nothing Then previousImage.Dispose()
        If System.IO.File.Exists(ListView2.FocusedItem.SubItems(10).Text) Then
            ' Image.FromFile keeps the file locked while the image lives, so the bytes are copied
            ' into memory and the file-backed image is disposed.
            Dim stream As New IO.MemoryStream()
            'open image
            Dim imageNormal As Image = Image.FromFile(ListView2.FocusedItem.SubItems(10).Text)
            'save image to stream
            imageNormal.Save(stream, imageNormal.RawFormat)
            'get image from stream
            Dim imageTumbnail As Image = Image.FromStream(New IO.MemoryStream(stream.ToArray()))

            imageNormal.Dispose()
            stream.Close()
            PictureBox5.Image = imageTumbnail
        Else
            ' A missing or empty stored path falls back to the built-in no-image picture.
            PictureBox5.Image = My.Resources.no_image
        End If
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The search itself is carried out by searchme2.
        searchme2()
    End Sub
End Class
