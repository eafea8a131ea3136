' Shows one of three local RDLC reports in ReportViewer1, chosen by whichtypee when the form is
' first shown. For "page1" it draws a barcode to a PNG named after the record id in test_results
' and then calls createreport. createreport loads seven lab result queries into one DataSet and
' binds each table to a named report data source. For "generatecard" and "generatecardbarcode" it
' builds a registration card from the controls of client_reg_info; the barcode variant first saves
' a card barcode PNG that its report then loads from disk. Callers must set whichtypee and fill
' the source forms before showing this form.
Imports Microsoft.Reporting.WinForms
Imports MySql.Data.MySqlClient
Imports System.IO

Public Class printss

    ''' <summary>
    ''' Read once by printss_Shown: "page1", "generatecard" or "generatecardbarcode" picks the
    ''' report, and any other value, Nothing included, leaves the viewer without a report set up by
    ''' this class.
    ''' </summary>
    Public whichtypee As String
    Private BINARY As String
    Private CheckSumVal As Integer
    Private BINVAL As String
    Private BINARYLength As Integer
    Private bmpBarcode As Bitmap

    ''' <summary>
    ''' Load fires before Shown, so this refresh runs before any report source or data is assigned;
    ''' the real report is configured later from printss_Shown.
    ''' </summary>
    Private Sub printss_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Builds the lab results report for the record id and date shown on test_results; it expects
    ''' the barcode PNG for that record to have been written already, because the imagepath
    ''' parameter points at that file.
    ''' </summary>
    Public Sub createreport()
        Try
            'REPORT 
            Dim da As New MySqlDataAdapter
            Dim sql As String = ""
            Dim dt As New DataTable
            Dim ds As New DataSet
            Dim cmd As New MySqlCommand
            Dim con As New MySqlConnection(connection)
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            ' The seven SELECTs run as one command and return seven result sets in this order;
            ' rows whose results column is empty are left out, and a table with no matches still
            ' comes back as an empty table, so the indexes used below stay valid.
            da.SelectCommand = New MySqlCommand("SELECT * FROM haematology where recordid = @recordid and datee = @datee and results <> '';" & _
                                                "SELECT * FROM endocrinology where recordid = @recordid and datee = @datee and results <> '';" & _
                                                "SELECT * FROM histology where recordid = @recordid and datee = @datee and results <> '';" & _
                                                "SELECT * FROM immunology where recordid = @recordid and datee = @datee and results <> '';" & _
                                                "SELECT * FROM microbiology where recordid = @recordid and datee = @datee and results <> '';" & _
                                                "SELECT * FROM ultrasound where recordid = @recordid and datee = @datee and results <> '';" & _
                                                "SELECT * FROM clinical_pathology where recordid = @recordid and datee = @datee and results <> ''", con)
            da.SelectCommand.Parameters.AddWithValue("@recordid", test_results.TextBox1.Text)
            ' The date filter uses the picker's displayed text, so a row matches only when its
            ' datee column compares equal to that text.
            da.SelectCommand.Parameters.AddWithValue("@datee", test_results.DateTimePicker1.Text)

            ' With several result sets, Fill adds tables named Autofill, Autofill1, Autofill2 and
            ' so on in query order, so ds.Tables(0) to ds.Tables(6) follow the SELECT order above.
            da.Fill(ds, "Autofill")
            con.Close()
            ReportViewer1.ProcessingMode = ProcessingMode.Local
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "HMS_Lite.Report1.rdlc"

            ' Each data source name must match a dataset name in Report1.rdlc, and tables are
            ' bound by position, so reordering the SELECTs changes which data each report section
            ' receives.
            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("haematology", ds.Tables(0)))
            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("endo", ds.Tables(1)))
            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("histo", ds.Tables(2)))
            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("immunology", ds.Tables(3)))
            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("microbiology", ds.Tables(4)))
            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("ultrasound", ds.Tables(5)))
            ReportViewer1.LocalReport.DataSources.Add(New  _
     Microsoft.Reporting.WinForms.ReportDataSource("clinicalpat", ds.Tables(6)))


            With ReportViewer1.LocalReport
                ' Gives report expressions an unrestricted permission set inside the report
                ' sandbox app domain.
                .SetBasePermissionsForSandboxAppDomain(New System.Security.PermissionSet(Security.Permissions.PermissionState.Unrestricted))
            End With
            Me.ReportViewer1.ShowParameterPrompts = True
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            Me.ReportViewer1.ZoomPercent = 100
            ' Needed so the report can load the barcode PNG from the file path passed in the
            ' imagepath parameter rather than from an embedded image.
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            Me.ReportViewer1.DocumentMapCollapsed = True
            ds = Nothing
            dt = Nothing


            'Report parameters
            Dim r1 As New ReportParameter("namee", test_results.TextBox2.Text)
            Dim r2 As New ReportParameter("datee", test_results.DateTimePicker1.Text)
            Dim r3 As New ReportParameter("age", test_results.TextBox29.Text)
            Dim r4 As New ReportParameter("sex", test_results.TextBox30.Text)
            Dim r5 As New ReportParameter("idno", test_results.TextBox1.Text)
            ' Same path that printss_Shown writes for "page1": for record id "LAB-0042" it is the
            ' Barcodes folder under the startup folder plus "LAB-0042.png".
            Dim r6 As New ReportParameter("imagepath", Path.Combine(Application.StartupPath, "Barcodes", test_results.TextBox1.Text & ".png"))
            ' Format gives day/month/year, two spaces, 12-hour time with AM/PM, then " by " and
            ' the logged-in user's name.
            Dim r7 As New ReportParameter("printedon", Date.Now.ToString("dd/MM/yyyy  hh:mm tt") & " by " & connection_module.currentlyloggedIn)
            ' Parameters are set one call at a time; if any call throws, the remaining calls and
            ' RefreshReport are skipped and control goes to the Catch.
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r7})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r1})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r2})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r3})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r4})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r5})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r6})
            ReportViewer1.ShowParameterPrompts = True
            Me.ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = False
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure while querying or configuring the report shows the full exception text
            ' in a message box and leaves the form open.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub printss_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' For "page1" the barcode is saved before createreport runs; any error while making it is
        ' discarded by the empty Catch, so the report is still built even when the image was not
        ' written.
        If whichtypee = "page1" Then
            Try
                Dim finaltext As String
                ' Makes sure the Barcodes folder exists before the PNG is saved into it.
                If Directory.Exists(Path.Combine(Application.StartupPath, "Barcodes")) Then
                Else
                    Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Barcodes"))
                End If

                EaN13Barcode1.BackColor = Color.White
                ' Assigning Nothing sets each property to the default value of its type.
                EaN13Barcode1.ShowCheckSum = Nothing
                EaN13Barcode1.ShowBarcodeText = Nothing

                ' mma(1) is the text between the first and second hyphen of the record id; an id
                ' with no hyphen has no mma(1), which throws and skips the barcode.
                Dim mma As String() = test_results.TextBox1.Text.Split("-")
                If IsNumeric(mma(1)) Then
                    ' Example: id "LAB-0042" on day 07 of month 03 gives "07" & "0042" & "03" &
                    ' the four-digit year, 12 characters in all.
                    finaltext = DateTime.Now.ToString("dd") & mma(1) & DateTime.Now.ToString("MM") & DateTime.Now.ToString("yyyy")

                Else
                    ' When the middle part is not numeric, the result of barcodeRandomString(4,
                    ' False) takes its place between day and month.
                    finaltext = DateTime.Now.ToString("dd") & barcodeRandomString(4, False) & DateTime.Now.ToString("MM") & DateTime.Now.ToString("yyyy")

                End If

                ' The barcode shows finaltext, while the saved file is named after the record id,
                ' so the report finds it by id.
                EaN13Barcode1.Value = (finaltext)

                Dim bmpBarcodeautoken As New Bitmap(EaN13Barcode1.Width, EaN13Barcode1.Height) 'creates a new bitmap the size of the barcode control
                EaN13Barcode1.DrawToBitmap(bmpBarcodeautoken, New Rectangle(0, 0, EaN13Barcode1.Width, EaN13Barcode1.Height)) 'draw the barcode control's content to the bitmap

                ' An existing image for the same record id is kept, so a reprint on another day
                ' reuses the barcode drawn earlier, even though finaltext contains the current
                ' date.
                If (File.Exists(Path.Combine(Application.StartupPath, "Barcodes", test_results.TextBox1.Text & ".png"))) Then

                Else
                    bmpBarcodeautoken.Save(Path.Combine(Application.StartupPath, "Barcodes", test_results.TextBox1.Text & ".png"), Imaging.ImageFormat.Png)
                End If
            Catch ex As Exception

            End Try

            ' Called after the PNG is written so the report's external image path can resolve.
            createreport()
        ElseIf whichtypee = "generatecard" Then
            generatecard()
        ElseIf whichtypee = "generatecardbarcode" Then
            Try
                ' Card barcodes go to their own subfolder, created here if missing, so they are
                ' kept apart from the lab barcode files.
                If Directory.Exists(Path.Combine(Application.StartupPath, "Barcodes", "cardbarcode")) Then
                Else
                    Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Barcodes", "cardbarcode"))
                End If
                EaN13Barcode1.BackColor = Color.White
                EaN13Barcode1.ShowCheckSum = Nothing
                EaN13Barcode1.ShowBarcodeText = Nothing
                ' The value drawn comes from client_reg_info.barcodetext, but the file is named
                ' after the registration number in MetroTextBox3, which is the name
                ' generatecardbarcode looks up.
                Dim finaltext As String = client_reg_info.barcodetext
                Dim sb As New System.Text.StringBuilder
                EaN13Barcode1.Value = (finaltext)

                Dim barcode As New Bitmap(EaN13Barcode1.Width, EaN13Barcode1.Height) 'creates a new bitmap the size of the barcode control
                EaN13Barcode1.DrawToBitmap(barcode, New Rectangle(0, 0, EaN13Barcode1.Width, EaN13Barcode1.Height)) 'draw the barcode control's content to the bitmap

                ' As for lab barcodes, an existing file for this registration number is not
                ' overwritten.
                If (File.Exists(Path.Combine(Application.StartupPath, "Barcodes", "cardbarcode", client_reg_info.MetroTextBox3.Text & ".png"))) Then

                Else
                    barcode.Save(Path.Combine(Application.StartupPath, "Barcodes", "cardbarcode", client_reg_info.MetroTextBox3.Text & ".png"), Imaging.ImageFormat.Png)
                End If
                ' The report is built only after the save succeeds; a failure above jumps to the
                ' Catch and no card report is shown.
                generatecardbarcode()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the registration card from Report2.rdlc: one "regcard" data source plus parameters
    ''' read straight from the controls of client_reg_info; no barcode image is written or
    ''' referenced.
    ''' </summary>
    Public Sub generatecard()
        Try
            'REPORT 
            Dim da As New MySqlDataAdapter
            Dim sql As String = ""
            Dim dt As New DataTable
            Dim ds As New DataSet
            Dim cmd As New MySqlCommand
            Dim con As New MySqlConnection(connection)
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            ' The regcard data comes from haematology rows for the registration number; with no
            ' matching rows the table is empty and the card still renders from its parameters.
            da.SelectCommand = New MySqlCommand("SELECT * FROM haematology where recordid = @recordid", con)
            da.SelectCommand.Parameters.AddWithValue("@recordid", client_reg_info.MetroTextBox3.Text)

            da.Fill(ds, "Autofill")
            con.Close()
            ReportViewer1.ProcessingMode = ProcessingMode.Local
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "HMS_Lite.Report2.rdlc"

            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("regcard", ds.Tables(0)))

            With ReportViewer1.LocalReport
                .SetBasePermissionsForSandboxAppDomain(New System.Security.PermissionSet(Security.Permissions.PermissionState.Unrestricted))
            End With
            Me.ReportViewer1.ShowParameterPrompts = True
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            Me.ReportViewer1.ZoomPercent = 100
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            Me.ReportViewer1.DocumentMapCollapsed = True
            ds = Nothing
            dt = Nothing


            'Report parameters
            Dim r1 As New ReportParameter("namee", client_reg_info.MetroTextBox1.Text & " " & client_reg_info.MetroTextBox2.Text)
            Dim r2 As New ReportParameter("regno", client_reg_info.MetroTextBox3.Text)
            ' The NumericUpDown value is converted to text because ReportParameter values here are
            ' strings.
            Dim r3 As New ReportParameter("age", CStr(client_reg_info.NumericUpDown1.Value))
            Dim r4 As New ReportParameter("gender", client_reg_info.MetroComboBox2.Text)
            Dim r5 As New ReportParameter("address", client_reg_info.MetroTextBox5.Text)
            Dim r6 As New ReportParameter("district", client_reg_info.ComboBox1.Text)
            Dim r7 As New ReportParameter("region", client_reg_info.ComboBox2.Text)
            ' serverpiclocation is joined directly to the file name with no separator added, so it
            ' must already end with one for the path to resolve.
            Dim r8 As New ReportParameter("imagepath", connection_module.serverpiclocation & client_reg_info.MetroTextBox3.Text & ".png")
            Dim r19 As New ReportParameter("datee", client_reg_info.reg_date_date)
            Dim r21 As New ReportParameter("dob", client_reg_info.DateTimePicker1.Text)

            ' Each name set here must exist in Report2.rdlc; a throw from any call skips the
            ' remaining calls and the refresh.
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r19})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r1})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r2})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r3})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r4})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r5})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r6})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r7})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r8})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r21})
            ReportViewer1.ShowParameterPrompts = True
            Me.ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = False
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as generatecard but with cardbarcode.rdlc and one extra "barcode" parameter
    ''' pointing at the PNG saved in printss_Shown, so it must run after that save.
    ''' </summary>
    Public Sub generatecardbarcode()
        Try
            'REPORT 
            Dim da As New MySqlDataAdapter
            Dim sql As String = ""
            Dim dt As New DataTable
            Dim ds As New DataSet
            Dim cmd As New MySqlCommand
            Dim con As New MySqlConnection(connection)
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            da.SelectCommand = New MySqlCommand("SELECT * FROM haematology where recordid = @recordid", con)
            da.SelectCommand.Parameters.AddWithValue("@recordid", client_reg_info.MetroTextBox3.Text)

            da.Fill(ds, "Autofill")
            con.Close()
            ReportViewer1.ProcessingMode = ProcessingMode.Local
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "HMS_Lite.cardbarcode.rdlc"

            ReportViewer1.LocalReport.DataSources.Add(New  _
    Microsoft.Reporting.WinForms.ReportDataSource("regcard", ds.Tables(0)))

            With ReportViewer1.LocalReport
                .SetBasePermissionsForSandboxAppDomain(New System.Security.PermissionSet(Security.Permissions.PermissionState.Unrestricted))
            End With
            Me.ReportViewer1.ShowParameterPrompts = True
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            Me.ReportViewer1.ZoomPercent = 100
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            Me.ReportViewer1.DocumentMapCollapsed = True
            ds = Nothing
            dt = Nothing


            'Report parameters
            Dim r1 As New ReportParameter("namee", client_reg_info.MetroTextBox1.Text & " " & client_reg_info.MetroTextBox2.Text)
            Dim r2 As New ReportParameter("regno", client_reg_info.MetroTextBox3.Text)
            Dim r3 As New ReportParameter("age", CStr(client_reg_info.NumericUpDown1.Value))
            Dim r4 As New ReportParameter("gender", client_reg_info.MetroComboBox2.Text)
            Dim r5 As New ReportParameter("address", client_reg_info.MetroTextBox5.Text)
            Dim r6 As New ReportParameter("district", client_reg_info.ComboBox1.Text)
            Dim r7 As New ReportParameter("region", client_reg_info.ComboBox2.Text)
            Dim r8 As New ReportParameter("imagepath", connection_module.serverpiclocation & client_reg_info.MetroTextBox3.Text & ".png")
            ' This path must match the one printss_Shown saves to for "generatecardbarcode", or
            ' the report cannot find the image.
            Dim r10 As New ReportParameter("barcode", Path.Combine(Application.StartupPath, "Barcodes", "cardbarcode", client_reg_info.MetroTextBox3.Text & ".png"))
            Dim r19 As New ReportParameter("datee", client_reg_info.reg_date_date)
            Dim r21 As New ReportParameter("dob", client_reg_info.DateTimePicker1.Text)

            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r19})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r1})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r2})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r3})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r4})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r5})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r6})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r7})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r8})
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r21})
            ' The barcode parameter is set last; if an earlier call throws, it is never set.
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {r10})
            ReportViewer1.ShowParameterPrompts = True
            Me.ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = False
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Errors here show the full exception text; the barcode file saved earlier stays on
            ' disk.
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
