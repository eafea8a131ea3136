' Supports patient registration on this form by generating unused registration numbers and
' barcodes, loading a saved patient into the controls, starting department visits and taking a
' webcam photo. To start a visit, generatevisitid picks an unused visit id, confirms the patient
' is saved and offers to end any open visit, then calls startvisit, which inserts the visit row
' and closes the form. For the camera, cameralistpopulation fills the device lists, and the
' Button5/Button6 toggle hooks AppIdle to Application.Idle to stream frames into PictureBox1.
' Button4/Button1 saves the shown image as a PNG and raises FrameSaved, whose handler stops
' streaming, shows the saved file and disconnects. State is shared through form-level fields such
' as dr, barcodetext, vidCapture and framesavedcurrent.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports MySql.Data
Imports Emgu.CV
Imports Emgu.CV.CvEnum
Imports Emgu.CV.Structure
Imports Emgu.CV.UI
Imports Emgu.Util
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports System.Text

Partial Public Class client_reg_info
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Signature used by the FrameSaved event, which Button4_Click raises with a copy of the shown
    ''' bitmap and the saved file path.
    ''' </summary>
    Public Delegate Sub FrameSavedEventHandler(capImage As Bitmap, imgPath As String)

    ''' <summary>
    ''' Retries until a candidate passes: each pass writes a 5-character registration number into
    ''' MetroTextBox3 and a time-based barcode into barcodetext, then checks both against
    ''' patient_reg. It only stops when neither value exists or when the database reports an error.
    ''' </summary>
    Public Sub generateid()
        Do
            MetroTextBox3.Text = GenerateRandomString(5)
            barcodetext = DateTime.Now.ToString("hhmmssddMMyy")
            Dim ridexists As Integer = 0
            Dim ridexists2 As Integer = 0
            Try
                Dim cnns As New MySqlConnection
                cnns.ConnectionString = connection
                ' Two statements in one command return two result sets: the first counts rows with
                ' this reg_no, the second counts rows with this barcode.
                Dim Querys As String = "SELECT count(*) as ridexist FROM patient_reg where reg_no = @reg_no;SELECT count(*) as ridexist FROM patient_reg where barcode = @barcode"
                If cnns.State = ConnectionState.Closed Then cnns.Open()
                Dim cmdds As New MySqlCommand
                cmdds.Connection = cnns
                cmdds.Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                cmdds.Parameters.AddWithValue("@barcode", barcodetext)
                cmdds.CommandText = Querys
                ' CloseConnection ties the connection's lifetime to the reader, so closing dr also
                ' closes cnns.
                dr = cmdds.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read Then
                    ridexists = dr("ridexist")
                End If
                ' Moves the reader from the reg_no count to the barcode count.
                dr.NextResult()
                If dr.Read Then
                    ridexists2 = dr("ridexist")
                End If
                dr.Close()
                cmdds.Dispose()
                cnns.Close()
                ' A nonzero count for either value means a collision, so the loop draws fresh
                ' values. Both counts at zero accept the current pair.
                If ridexists > 0 Or ridexists2 > 0 Then
                Else
                    Exit Do
                End If
            Catch ex As MySqlException
                ' On a database error the message is shown and the loop ends, leaving the last
                ' generated values in place unchecked.
                MsgBox(ex.ToString)
                Exit Do
            Finally
            End Try
        Loop
    End Sub
    ''' <summary>
    ''' Draws each character uniformly from the 36 uppercase letters and digits. Each pass appends
    ''' one character, and the loop ends when the length equals lenStr. For example, 5 gives a
    ''' registration number and 6 gives a visit id.
    ''' </summary>
    Public Function GenerateRandomString(ByRef lenStr As Integer, Optional upper As Boolean = False) As String
        Dim rngGen As New System.Random()
        Dim chSet As Char() = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789".ToCharArray()
        Dim rsVal As New StringBuilder()
        Do
            rsVal.Append(chSet(rngGen.[Next](0, chSet.Length)))
        Loop While rsVal.Length <> lenStr
        Debug.WriteLine(rsVal.Length)
        Return If(upper, rsVal.ToString().ToUpper(), rsVal.ToString())
    End Function
    ''' <summary>
    ''' Rebuilds ComboBox2 from the distinct names stored for the given region. The list is cleared
    ''' before the query, so a failure leaves it empty, and any exception is swallowed with no
    ''' message.
    ''' </summary>
    Public Sub select_district_with_region_change(ByVal region As String)
        Dim cmddqq As MySqlCommand
        Dim cnnqq As New MySqlConnection
        cnnqq = New MySqlConnection
        cnnqq.ConnectionString = connection
        ComboBox2.Items.Clear()
        Try
            Dim Querys As String
            Querys = "select distinct name from regions_district where region = @region"
            If cnnqq.State = ConnectionState.Closed Then
                cnnqq.Open()
            End If
            cmddqq = New MySqlCommand
            cmddqq.Connection = cnnqq
            cmddqq.Parameters.AddWithValue("@region", region)
            cmddqq.CommandText = Querys
            dr = cmddqq.ExecuteReader(CommandBehavior.CloseConnection)
            While dr.Read
                ComboBox2.Items.Add(dr("name"))
            End While
            dr.Close()
            cmddqq.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any region change repopulates the dependent ComboBox2 list.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        select_district_with_region_change(ComboBox1.Text)
    End Sub

    ''' <summary>
    ''' Keeps the birth date in step with the age. An age of 30 moves DateTimePicker1 to exactly 30
    ''' years before the current moment. The avatar is only refreshed while the form title is "New
    ''' Patient".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        If Me.Text = "New Patient" Then
            age_gender_change()
        End If
        DateTimePicker1.Value = DateTime.Now.AddYears(Convert.ToInt32(-NumericUpDown1.Value))
    End Sub
    ''' <summary>
    ''' Picks a stock avatar from three age bands (under 20, 20 to 50, 51 and over) crossed with
    ''' "Male" or "Female". Any other gender text leaves the current image untouched.
    ''' </summary>
    Sub age_gender_change()
        Dim age As Decimal = NumericUpDown1.Value
        If (age >= 20 And age <= 50) And (MetroComboBox2.Text = "Male") Then
            PictureBox1.Image = My.Resources.use4
        ElseIf (age < 20) And (MetroComboBox2.Text = "Male") Then
            PictureBox1.Image = My.Resources.use2
        ElseIf (age >= 51) And (MetroComboBox2.Text = "Male") Then
            PictureBox1.Image = My.Resources.avatary
        ElseIf (age >= 20 And age <= 50) And (MetroComboBox2.Text = "Female") Then
            PictureBox1.Image = My.Resources.Avatar_5
        ElseIf (age < 20) And (MetroComboBox2.Text = "Female") Then
            PictureBox1.Image = My.Resources.Avatar_6
        ElseIf (age >= 51) And (MetroComboBox2.Text = "Female") Then
            PictureBox1.Image = My.Resources.avatar
        End If
    End Sub

    ''' <summary>
    ''' This handler and MetroComboBox2_SelectedValueChanged can both fire for one change. Running
    ''' age_gender_change twice gives the same image, so the repeat is harmless.
    ''' </summary>
    Private Sub MetroComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MetroComboBox2.SelectedIndexChanged
        If Me.Text = "New Patient" Then
            age_gender_change()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Reads the patient_reg row whose reg_no equals reg_noo_temp and copies each column into its
    ''' control while a wait form is shown. The wait form is closed on both the success path and the
    ''' MySqlException path.
    ''' </summary>
    Public Sub getothervalues()
        Dim rowEffected As Integer = 0
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            Dim csn As String
            Dim payeetype As String
            Dim cmddqq As MySqlCommand
            Dim cnnqq As MySqlConnection
            cnnqq = New MySqlConnection
            cnnqq.ConnectionString = connection
            csn = "SELECT h_fac_no,age,dob,gender, surname, othernames, postaddress, homeaddress, tel, email, district, subdistrict, occupation, mstatus, religion, otherinfo, nearname, nearaddress, payeeinfo1, payeeinfo2, payeeinfo3,payeetype,barcode FROM patient_reg where reg_no = @reg_no"
            If cnnqq.State = ConnectionState.Closed Then
                cnnqq.Open()
            End If
            cmddqq = New MySqlCommand
            cmddqq.Connection = cnnqq
            cmddqq.Parameters.AddWithValue("@reg_no", reg_noo_temp)
            cmddqq.CommandText = csn
            dr = cmddqq.ExecuteReader(CommandBehavior.CloseConnection)
            ' When no row matches, every control keeps its current value.
            If dr.Read Then

                payeetype = dr("payeetype")
                ' Selects whichever radio button's caption equals the stored payee type text. If
                ' none matches, no radio state changes.
                If dr("payeetype") = RadioButton1.Text Then
                    RadioButton1.Checked = True
                ElseIf dr("payeetype") = RadioButton2.Text Then
                    RadioButton2.Checked = True
                ElseIf dr("payeetype") = RadioButton3.Text Then
                    RadioButton3.Checked = True
                End If

                MetroComboBox1.Text = dr("h_fac_no")
                MetroTextBox1.Text = dr("surname")
                MetroTextBox2.Text = dr("othernames")
                MetroTextBox4.Text = dr("postaddress")
                ' Setting the age fires NumericUpDown1_ValueChanged, which moves DateTimePicker1
                ' to now minus the age. The next line then overwrites it with the stored dob, so
                ' the order of these two lines matters.
                NumericUpDown1.Value = dr("age")
                DateTimePicker1.Text = dr("dob")
                MetroComboBox2.Text = dr("gender")
                MetroTextBox5.Text = dr("homeaddress")
                MetroTextBox6.Text = dr("tel")
                MetroTextBox7.Text = dr("email")
                ComboBox1.Text = dr("district")
                ComboBox2.Text = dr("subdistrict")
                ComboBox3.Text = dr("occupation")
                ComboBox5.Text = dr("mstatus")
                ComboBox4.Text = dr("religion")
                MetroTextBox8.Text = dr("otherinfo")
                MetroTextBox9.Text = dr("nearname")
                MetroTextBox10.Text = dr("nearaddress")
                MetroTextBox11.Text = dr("payeeinfo1")
                MetroTextBox12.Text = dr("payeeinfo2")
                MetroTextBox13.Text = dr("payeeinfo3")
                ' Keeps the stored barcode in barcodetext, so it holds the loaded patient's value
                ' rather than a newly generated one.
                barcodetext = dr("barcode")
            End If
            dr.Close()
            cmddqq.Dispose()
            cnnqq.Close()
            SplashScreenManager.CloseForm(False)
        Catch ex As MySqlException
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one visit_details row for the patient in MetroTextBox3, using the given start date
    ''' text and visit id. SplitButton1's caption is stored as the location and also selects the
    ''' status. On success the action is logged, "Done" is shown and the form closes.
    ''' </summary>
    Public Sub startvisit(ByVal startvisit As String, ByVal visitid As String)
        If Not (System.IO.Directory.Exists(serverpiclocation)) Then
            System.IO.Directory.CreateDirectory(serverpiclocation)
        End If
        Try
            Dim cnnssw As New MySqlConnection
            Dim startvisittime As Date
            cnnssw = New MySqlConnection
            cnnssw.ConnectionString = connection
            startvisittime = DateTime.Today
            Using cmdddd As New MySqlCommand
                With cmdddd
                    .CommandText = "insert into visit_details (reg_no,startvisit,locationvisit,visitid,statuss,dateadded) values (@reg_no,@startvisit,@locationvisit, @visitid,@statuss,@dateadded)"
                    .Connection = cnnssw
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                    .Parameters.AddWithValue("@startvisit", startvisit)
                    .Parameters.AddWithValue("@locationvisit", SplitButton1.Text)
                    .Parameters.AddWithValue("@visitid", visitid)
                    ' Maps the three start-visit captions to their statuses: OPD gives "In
                    ' Progress", Lab gives "Lab Visit" and Pharmacy gives "Pharmacy Visit".
                    If SplitButton1.Text = "Start OPD Visit" Then
                        .Parameters.AddWithValue("@statuss", "In Progress")
                    ElseIf SplitButton1.Text = "Start Lab Visit" Then
                        .Parameters.AddWithValue("@statuss", "Lab Visit")
                    ElseIf SplitButton1.Text = "Start Pharmacy Visit" Then
                        .Parameters.AddWithValue("@statuss", "Pharmacy Visit")
                    End If
                    ' Dates are stored as MM/dd/yyyy text, the same format the end-visit update in
                    ' generatevisitid writes into endvisit.
                    .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                End With
                Try
                    If cnnssw.State = ConnectionState.Closed Then
                        cnnssw.Open()
                    End If
                    cmdddd.ExecuteNonQuery()
                    cmdddd.Dispose()
                    cnnssw.Close()
                    ' The log entry and the form close only happen after ExecuteNonQuery succeeds.
                    ' A MySqlException shows the error and leaves the form open.
                    inserttologs2(currentlyloggedIn, currentlyloggedInusername, everydatenow, "Started a Visit Date " & startvisit & " for patient with ID No. " & MetroTextBox3.Text)
                    MsgBox("Done")
                    Me.Close()
                Catch ex As MySqlException
                    MsgBox(ex.ToString)
                Finally
                    cnnssw.Close()
                End Try
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the start-visit flow. It loops until a 6-character visit id is unused and stops early
    ''' if the patient is not yet saved. It then checks for open visits, ends them if the user
    ''' agrees, and calls startvisit. Once an id is accepted, the loop ends after a single attempt
    ''' whatever the outcome.
    ''' </summary>
    Public Sub generatevisitid()
        Dim visitid As String
        Dim existt As Integer
        Do
            visitid = GenerateRandomString(6)
            Dim ridexists As Integer = 0
            Dim regnoexists As Integer = 0
            Try
                Dim cnnsxz As New MySqlConnection
                cnnsxz.ConnectionString = connection
                ' The first result set counts visits already using the candidate id. The second
                ' confirms the registration number exists in patient_reg.
                Dim querysxz As String = "SELECT count(*) as ridexist FROM visit_details where visitid = @visitid;select count(*) as regexist from patient_reg where reg_no = @reg_no"
                If cnnsxz.State = ConnectionState.Closed Then cnnsxz.Open()
                Dim cmdsxz As New MySqlCommand
                cmdsxz.Connection = cnnsxz
                cmdsxz.Parameters.AddWithValue("@visitid", visitid)
                cmdsxz.Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                cmdsxz.CommandText = querysxz
                dr = cmdsxz.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read Then
                    ridexists = dr("ridexist")
                End If
                dr.NextResult()
                If dr.Read Then
                    regnoexists = dr("regexist")
                End If
                dr.Close()
                cmdsxz.Dispose()
                cnnsxz.Close()
                ' An unsaved patient stops the flow before any visit row is touched.
                If regnoexists = 0 Then
                    MsgBox("Please save the current information before starting a visit to a department", MsgBoxStyle.Exclamation, "Patient details not found")
                    Exit Do
                End If
                ' A used visit id sends the loop round again with a new candidate.
                If ridexists > 0 Then
                Else
                    Dim currentdateee As Date
                    currentdateee = DateTime.Today
                    Try
                        Dim querys As String
                        ' An open visit is one whose endvisit is the empty string and whose status
                        ' is anything other than "visit ended".
                        querys = "select count(*) as existt from visit_details where reg_no = @reg_no and endvisit = @endvisit and statuss <> @statuss"
                        ' A new command reopens the same connection, because the reader's
                        ' CloseConnection closed it.
                        cmdsxz = New MySqlCommand
                        If cnnsxz.State = ConnectionState.Closed Then
                            cnnsxz.Open()
                        End If
                        cmdsxz.Connection = cnnsxz
                        cmdsxz.Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                        cmdsxz.Parameters.AddWithValue("@endvisit", "")
                        cmdsxz.Parameters.AddWithValue("@statuss", "visit ended")
                        cmdsxz.CommandText = querys
                        dr = cmdsxz.ExecuteReader(CommandBehavior.CloseConnection)
                        If dr.Read Then
                            existt = dr("existt")
                        End If
                        dr.Close()
                        cmdsxz.Dispose()
                        cnnsxz.Close()
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                    Dim strpp As String = ""
                    If existt > 0 Then
                        ' Answering No leaves the loop with nothing changed and no visit started.
                        If MessageBox.Show("Patient with ID: " & MetroTextBox3.Text & " already has a visit detail that has not ended. Do you want to end it now and create and new visit?", "A visit in progress", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Do
                        Using cmddd As New MySqlCommand
                            With cmddd
                                ' Only the patient's open visit rows are marked ended with today's
                                ' date.
                                .CommandText = "update visit_details set endvisit=@endvisit,statuss=@statuss where reg_no =@reg_no and endvisit = @openendvisit and statuss <> @statuss"
                                .Connection = cnnsxz
                                .CommandType = CommandType.Text
                                .Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                                .Parameters.AddWithValue("@endvisit", DateTime.Now.ToString("MM/dd/yyyy"))
                                .Parameters.AddWithValue("@openendvisit", "")
                                .Parameters.AddWithValue("@statuss", "visit ended")
                            End With
                            Try
                                If cnnsxz.State = ConnectionState.Closed Then
                                    cnnsxz.Open()
                                End If
                                cmddd.ExecuteNonQuery()
                                cmddd.Dispose()
                                cnnsxz.Close()
                                inserttologs2(currentlyloggedIn, currentlyloggedInusername, everydatenow, "Updated End Visit Date " & DateTime.Now.ToString("MM/dd/yyyy") & " for patient with ID No. " & MetroTextBox3.Text)
                                ' The new visit is only started after the open rows were ended. If
                                ' the update throws, no visit is started and the loop still exits.
                                startvisit(DateTimePicker2.Text, visitid)
                            Catch ex As MySqlException
                                MsgBox(ex.ToString)
                            End Try
                        End Using
                    Else
                        startvisit(DateTimePicker2.Text, visitid)
                    End If
                    ' Reached after one accepted id on every branch, so at most one start-visit
                    ' attempt is made.
                    Exit Do
                End If
            Catch ex As MySqlException
                MsgBox(ex.ToString)
                Exit Do
            Finally
            End Try
        Loop

    End Sub

    ''' <summary>
    ''' Closes and modally reopens printss, choosing the print mode from SplitButton2's caption. For
    ''' "Print Supplementary Sheet" whichtypee keeps whatever value it last had.
    ''' </summary>
    Private Sub SplitButton2_Click(sender As Object, e As EventArgs) Handles SplitButton2.Click
        printss.Close()
        If SplitButton2.Text = "Print Registration Card" Then
            printss.whichtypee = "generatecard"
        ElseIf SplitButton2.Text = "Print Supplementary Sheet" Then

        ElseIf SplitButton2.Text = "Barcode Card Print" Then
            printss.whichtypee = "generatecardbarcode"
        End If

        printss.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler for both buttons keeps their captions identical, so either caption reflects the
    ''' connection state. Connect opens the selected device and sizes frames to PictureBox1 at 30
    ''' fps. Disconnect unhooks the idle handler and disposes the capture. Button4 is enabled only
    ''' while connected.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click, Button6.Click
        Try
            If ComboBoxcameralist.Items.Count > 0 Then
                If Button5.Text = "Connect" Or Button6.Text = "Connect" Then
                    vidCapture = New Capture(ComboBoxcameralist.SelectedIndex)
                    Button5.Text = "Disconnect"
                    Button6.Text = "Disconnect"
                    Button4.Enabled = True
                    vidCapture.SetCaptureProperty(CvEnum.CAP_PROP.CV_CAP_PROP_FRAME_HEIGHT, PictureBox1.ClientSize.Height)
                    vidCapture.SetCaptureProperty(CvEnum.CAP_PROP.CV_CAP_PROP_FRAME_WIDTH, PictureBox1.ClientSize.Width)
                    vidCapture.SetCaptureProperty(CvEnum.CAP_PROP.CV_CAP_PROP_FPS, 30)
                    ' Application.Idle fires whenever the message queue empties, so frames are
                    ' pulled whenever the UI is idle, not on a timer.
                    AddHandler Application.Idle, AddressOf AppIdle
                Else
                    RemoveHandler Application.Idle, AddressOf AppIdle
                    vidCapture.Dispose()
                    Button5.Text = "Connect"
                    Button6.Text = "Connect"
                    Button4.Enabled = False
                End If
            Else
                MsgBox("No Camera(s) were detected")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the camera list from cam and selects the first device. Frame size names are listed
    ''' with every lowercase "s" removed, and the third entry is preselected when more than two
    ''' exist. The connect buttons are enabled only if at least one device was found.
    ''' </summary>
    Public Sub cameralistpopulation()
        ComboBoxcameralist.Items.AddRange(cam.GetCaptureDevices)
        If ComboBoxcameralist.Items.Count > 0 Then
            ComboBoxcameralist.SelectedIndex = 0
        End If
        For Each i In [Enum].GetNames(GetType(DSCamCapture.FrameSizes))
            ComboBox14.Items.Add(i.Replace("s", ""))
        Next
        If ComboBox14.Items.Count > 2 Then ComboBox14.SelectedIndex = 2
        Button5.Enabled = ComboBoxcameralist.Items.Count > 0
        Button4.Enabled = False
        Button6.Enabled = ComboBoxcameralist.Items.Count > 0
    End Sub
    ''' <summary>
    ''' Each idle pass stores one queried frame in imgFrame and shows a second queried frame in
    ''' PictureBox1.
    ''' </summary>
    Public Sub AppIdle(ByVal sender As Object, ByVal e As EventArgs)
        imgFrame = vidCapture.QueryFrame
        Dim oldImg As Image = PictureBox1.Image
        PictureBox1.Image = vidCapture.QueryFrame.ToBitmap
        ' The previous image is disposed only after the new one is assigned, so the picture box
        ' never holds a disposed image.
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps cam's video window matched to the picture box's client area.
    ''' </summary>
    Private Sub PictureBox1_SizeChanged(sender As Object, e As EventArgs) Handles PictureBox1.SizeChanged
        cam.ResizeWindow(0, 0, PictureBox1.ClientSize.Width, PictureBox1.ClientSize.Height)
    End Sub
    ''' <summary>
    ''' Unhooks AppIdle first so streaming cannot replace the photo. The saved file is then copied
    ''' through a memory stream into a new Bitmap, so the file is not held open once imgForPB is
    ''' disposed. The PerformClick runs the toggle while captions read "Disconnect", which releases
    ''' the camera.
    ''' </summary>
    Private Sub cam_FrameSaved(capImage As Bitmap, imgPath As String) Handles Me.FrameSaved
        RemoveHandler Application.Idle, AddressOf AppIdle
        If File.Exists(Path.Combine(MyPicturesFolder, framesavedcurrent)) Then
            Dim msForImg As New System.IO.MemoryStream
            Dim imgForPB As Image = Image.FromFile(Path.Combine(MyPicturesFolder, framesavedcurrent))
            imgForPB.Save(msForImg, imgForPB.RawFormat)
            msForImg.Position = 0
            Using imgFromMs As Image = Image.FromStream(msForImg)
                PictureBox1.Image = New Bitmap(imgFromMs)
            End Using
            imgForPB.Dispose()
            msForImg.Close()
        End If
        Button5.PerformClick()
    End Sub
    ''' <summary>
    ''' Shared by Button4 and Button1. When not connected, the click only connects through Button6.
    ''' When connected, it saves the current image to MyPicturesFolder and raises FrameSaved.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click, Button1.Click
        If Button5.Text = "Connect" Or Button6.Text = "Connect" Then
            Button6.PerformClick()
        Else
            If Not Directory.Exists(MyPicturesFolder) Then
                Directory.CreateDirectory(MyPicturesFolder)
            End If
            ' Builds the file name from the current time text with each slash and colon turned
            ' into a hyphen and each space into an underscore. The resulting name follows the
            ' machine's date format.
            framesavedcurrent = Now.ToString.Replace("/", "-").Replace(":", "-").Replace(" ", "_") + ".png"
            Dim imgPath As String = Path.Combine(MyPicturesFolder, framesavedcurrent)
            PictureBox1.Image.Save(imgPath, System.Drawing.Imaging.ImageFormat.Png)
            ' A copy of the bitmap is passed because the FrameSaved handler replaces
            ' PictureBox1.Image.
            RaiseEvent FrameSaved(New Bitmap(PictureBox1.Image), imgPath)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors MetroComboBox2_SelectedIndexChanged, so the avatar follows gender changes from
    ''' either event in "New Patient" mode.
    ''' </summary>
    Private Sub MetroComboBox2_SelectedValueChanged(sender As Object, e As EventArgs) Handles MetroComboBox2.SelectedValueChanged
        If Me.Text = "New Patient" Then
            age_gender_change()
        Else
        End If
    End Sub
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged

    End Sub
End Class
