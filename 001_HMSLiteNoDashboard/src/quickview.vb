' Lists the patients behind one dashboard category in MetroGrid2, with a photo for each row. The
' caller sets whichtypee before showing the form. The Shown handler turns that label into status
' arguments for visit_details, which picks a query, copies each result row into the grid and puts
' the row count on MetroTile1. The search box selects the first row whose name matches. On the
' birthday list, a right-click stores the row in rowIndex and opens a menu whose send item texts
' that patient.
Imports MetroFramework
Imports MetroFramework.Animation
Imports MetroFramework.Components
Imports MetroFramework.Drawing
Imports MetroFramework.Fonts
Imports MetroFramework.Interfaces
Imports MetroFramework.Native
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.IO
Imports System.Data.OleDb

Public Class quickview
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim mysqlconn As MySqlConnection
    Dim da As New MySqlDataAdapter
    Dim dt As New DataTable
    ''' <summary>
    ''' Category label, read only in the Shown handler, so it must be set before the form is shown;
    ''' a label no branch matches loads nothing and leaves the grid empty.
    ''' </summary>
    Public whichtypee As String
    ''' <summary>
    ''' Grid row of the last right-click on the birthday list; the send item reads it, so it stays 0
    ''' until a right-click sets it.
    ''' </summary>
    Dim rowIndex As Integer = 0

    Private Sub quickview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' notnot picks the query: "active visit" lists every visit whose status is not 'visit ended',
    ''' "Birthday Today" lists patients born on today's month and day, and any other value is
    ''' matched as a visit status along with alsoo. For example, ("awaiting labs", "Lab Visit")
    ''' returns visits in either status.
    ''' </summary>
    Sub visit_details(ByVal notnot As String, Optional ByVal alsoo As String = "")
        Dim selectcmd As New MySqlCommand
        Dim mysqlda As New MySqlDataAdapter
        Dim dtb As New DataTable
        ' This local connection hides the field of the same name; only this one is opened and
        ' closed here.
        Dim mysqlconn As New MySqlConnection

        mysqlconn.ConnectionString = connection

        Try
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            ' The grid must start empty because the loop writes to Rows(i), which assumes grid row
            ' i is the row just added for table row i.
            MetroGrid2.Rows.Clear()
            Dim sql As String = ""

            If notnot = "active visit" Then
                sql = "select a.imageloc as imageloc,a.reg_no as reg_no,concat(a.surname,' ',a.othernames) as namee,a.gender as gender,a.age as age,a.dob as dob,a.dateadded as dateadded,b.visitid as visitid,b.startvisit as startvisit,b.endvisit as endvisit,b.statuss as statuss from patient_reg a,visit_details b where b.statuss<>'visit ended' and a.reg_no = b.reg_no order by namee"
            Else
                If notnot = "Birthday Today" Then
                    ' dob is parsed from text in month/day/year form and only month and day are
                    ' compared, so the year is ignored; the visit columns are empty literals so
                    ' the fill loop can read the same column names as the other queries.
                    sql = "select a.imageloc as imageloc,a.reg_no as reg_no,concat(a.surname,' ',a.othernames) as namee,a.gender as gender,a.age as age,a.dob as dob,a.dateadded as dateadded,'' as visitid,'' as startvisit,'' as endvisit,'Is my Birthday' as statuss from patient_reg a where date_format(str_to_date(a.dob,'%m/%d/%Y'),'%m/%d') = date_format(CURDATE(),'%m/%d')  order by namee"
                Else
                    ' The join on reg_no yields one row per matching visit, so a patient with two
                    ' visits in the chosen statuses appears twice.
                    sql = "select a.imageloc as imageloc,a.reg_no as reg_no,concat(a.surname,' ',a.othernames) as namee,a.gender as gender,a.age as age,a.dob as dob,a.dateadded as dateadded,b.visitid as visitid,b.startvisit as startvisit,b.endvisit as endvisit,b.statuss as statuss from patient_reg a,visit_details b where (b.statuss = @searchquery or b.statuss = @alsoo) and a.reg_no = b.reg_no order by namee"
                End If
            End If

            With selectcmd
                .CommandText = sql
                .Connection = mysqlconn
                ' Only the stage query uses these parameters (a second status for stages the panel counts under two). The other two queries ignore them.
                .Parameters.AddWithValue("@searchquery", notnot)
                .Parameters.AddWithValue("@alsoo", alsoo)
            End With

            With mysqlda
                .SelectCommand = selectcmd
                .Fill(dtb)
            End With

            ' Display counter for column 0, starting at 1, kept separate from the zero-based grid
            ' index i.
            Dim rowno As Integer = 1
            For i = 0 To dtb.Rows.Count - 1
                MetroGrid2.Rows.Add()
                Dim ms As New MemoryStream
                With MetroGrid2
                    Dim img As Image
                    ' A missing file or blank path falls back to no_image.png in the application
                    ' folder. Either image is saved to a memory stream and copied into a new
                    ' Bitmap, and the originals are disposed, so the cell's image does not keep
                    ' the file locked.
                    If System.IO.File.Exists(dtb.Rows(i).Item("imageloc").ToString()) Then
                        Dim imgg = Image.FromFile(dtb.Rows(i).Item("imageloc"))
                        imgg.Save(ms, imgg.RawFormat)
                        Using fromms As Image = Image.FromStream(ms)
                            img = New Bitmap(fromms)
                        End Using
                        imgg.Dispose()
                        ms.Close()
                    Else
                        Dim imgg = Image.FromFile(IO.Path.Combine(Application.StartupPath, "no_image.png"))
                        imgg.Save(ms, imgg.RawFormat)
                        Using fromms As Image = Image.FromStream(ms)
                            img = New Bitmap(fromms)
                        End Using
                        imgg.Dispose()
                        ms.Close()
                    End If

                    ' This formatting and the auto-resize calls below run once per added row, not
                    ' once per load.
                    .Columns(1).Width = 100
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black

                    ' Column layout: 0 counter, 1 photo, 2 reg_no, 3 visit id, 4 name, 5 gender, 6
                    ' age, 7 dob, 8 visit start, 9 status. The search reads column 4, and the SMS
                    ' item reads columns 2 and 4.
                    .Rows(i).Cells(0).Value = rowno
                    .Rows(i).Cells(1).Value = img
                    .Rows(i).Cells(2).Value = dtb.Rows(i).Item("reg_no")
                    .Rows(i).Cells(3).Value = dtb.Rows(i).Item("visitid")
                    .Rows(i).Cells(4).Value = dtb.Rows(i).Item("namee")
                    .Rows(i).Cells(5).Value = dtb.Rows(i).Item("gender")
                    .Rows(i).Cells(6).Value = dtb.Rows(i).Item("age")
                    .Rows(i).Cells(7).Value = dtb.Rows(i).Item("dob")
                    .Rows(i).Cells(8).Value = dtb.Rows(i).Item("startvisit")
                    .Rows(i).Cells(9).Value = dtb.Rows(i).Item("statuss")

                    .AutoResizeRows()
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End With

                rowno = rowno + 1
            Next

            MetroGrid2.AutoResizeRows()
            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If

            ' The tile shows how many rows were loaded, one per query result row.
            MetroTile1.TileCount = MetroGrid2.Rows.Count
            Me.Refresh()
        Catch ex As Exception
            ' Any failure in opening, querying or loading images is shown in full in a message
            ' box.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub quickview_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' For labs, pharmacy and scan, a second status is passed so visits in either one are
        ' listed; "To Pharmacy", for example, lists visits in "to pharmacy" or "Pharmacy Visit".
        If whichtypee = "Active Visits" Then
            visit_details("active visit")
        Else
            If whichtypee = "Taking Vitals" Then
                visit_details("In Progress")
            Else
                If whichtypee = "Waiting for Consultation" Then
                    visit_details("awaiting consultation")
                Else
                    If whichtypee = "Waiting for Labs" Then
                        visit_details("awaiting labs", "Lab Visit")
                    Else
                        If whichtypee = "To Pharmacy" Then
                            visit_details("to pharmacy", "Pharmacy Visit")
                        Else
                            If whichtypee = "Total Admited" Then
                                visit_details("patient admitted")
                            Else
                                If whichtypee = "To Scan" Then
                                    visit_details("awaiting scan", "Scan Visit")
                                Else
                                    If whichtypee = "Birthday Today" Then
                                        visit_details("Birthday Today")

                                    End If
                                End If

                            End If
                        End If

                    End If

                End If

            End If
        End If
    End Sub

    Private Sub MetroTextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox7.KeyDown
        ' TextChanged already searches on every edit, so Enter just repeats the search for the
        ' current text.
        If e.KeyCode = Keys.Enter Then
            searchrecords()
        End If
    End Sub

    Private Sub MetroTextBox7_TextChanged(sender As Object, e As EventArgs) Handles MetroTextBox7.TextChanged
        searchrecords()
    End Sub

    ''' <summary>
    ''' Runs a case-insensitive substring match on the name column from the top and selects the
    ''' photo cell of the first hit. Typing "ann" matches "JOANNA" because both sides are
    ''' upper-cased. Empty text matches the first row, and no match leaves the selection as it was.
    ''' </summary>
    Sub searchrecords()
        Dim find As String = MetroTextBox7.Text
        For x As Integer = 0 To MetroGrid2.Rows.Count - 1

            If MetroGrid2.Rows(x).Cells(4).Value.ToString().ToUpper().Contains(find.ToUpper()) Then
                MetroGrid2.ClearSelection()
                MetroGrid2.Rows(x).Cells(1).Selected = True


                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Acts only when the tile reads "Birthday Today". A header right-click gives RowIndex -1,
    ''' Rows(-1) throws, and the empty Catch ignores it.
    ''' </summary>
    Private Sub MetroGrid2_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MetroGrid2.CellMouseUp
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                If MetroTile1.Text = "Birthday Today" Then
                    Me.MetroGrid2.Rows(e.RowIndex).Selected = True
                    ' Stored for SendMessageToolStripMenuItem_Click, which runs after the menu
                    ' closes and can no longer see the click's row.
                    rowIndex = e.RowIndex
                    'this line of code select the cell (not the entire row)
                    'when you right click . this will prevent conflict when 
                    ' you have multiple cell selected then right click
                    'the currently selected row will disappear and the 
                    'new cell you right click will be selected
                    MetroGrid2.CurrentCell = Me.MetroGrid2.Rows(e.RowIndex).Cells(1)
                    ContextMenuStrip1.Show(MetroGrid2, e.Location)
                    ContextMenuStrip1.Show(Cursor.Position)

                    Exit Sub
                End If

            End If
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Texts a birthday greeting to the patient last right-clicked (rowIndex) at the phone number
    ''' patient_reg holds, through the SMS gateway. The panel keeps no gateway key or sender id, so
    ''' both go empty.
    ''' </summary>
    Private Sub SendMessageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendMessageToolStripMenuItem.Click
        Try
            Dim tel As Object
            Using conn As New MySqlConnection(connection)
                conn.Open()
                ' The phone number is looked up by the reg_no in column 2 rather than held in the
                ' grid, and the Using block closes the connection before sending.
                Dim telcmd As New MySqlCommand("select tel from patient_reg where reg_no = @reg_no", conn)
                telcmd.Parameters.AddWithValue("@reg_no", MetroGrid2.Rows(rowIndex).Cells(2).Value)
                tel = telcmd.ExecuteScalar()
            End Using
            ' ExecuteScalar gives Nothing when no patient matches and DBNull for a NULL tel;
            ' DBNull.ToString() is an empty string, so both cases stop here before anything is
            ' sent.
            If tel Is Nothing OrElse String.IsNullOrWhiteSpace(tel.ToString()) Then
                MsgBox("This patient has no phone number")
                Exit Sub
            End If
            ' The greeting uses the display name from column 4, built from surname and other names
            ' by the query.
            SmsGateway.Send("", "", tel.ToString(), "Happy Birthday " & MetroGrid2.Rows(rowIndex).Cells(4).Value.ToString() & "! Best wishes from all of us.")
            MsgBox("Done")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
