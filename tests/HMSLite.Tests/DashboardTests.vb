Imports System.IO
Imports HMS_Lite_No_Dashboard

''' <summary>001, the side panel: D1 connect, D2 counts, D3 quickview, D5 tray.</summary>
Public Class DashboardTests

    ''' <summary>
    ''' The shared constructor runs ShipFiles once, before any test in the class runs.
    ''' </summary>
    Shared Sub New()
        ShipFiles()
    End Sub

    ''' <summary>
    ''' Replaces all patients and visits with a fixed set of eight visits. Only V8 has an endvisit
    ''' value, so seven visits are open, which is the count D2 waits for on MetroTile1. V1
    ''' ('awaiting labs') and V2 ('Lab Visit') are the two lab visits. R2's birth date is today, so
    ''' there is one birthday.
    ''' </summary>
    Private Shared Sub SeedVisits()
        Exec("delete from visit_details")
        Exec("delete from patient_reg")
        ' The invariant culture keeps the month/day/year slashes exactly as the other seeded dobs
        ' are written, whatever the machine's culture.
        Dim today = Date.Today.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
        Exec("insert into patient_reg (reg_no, surname, othernames, gender, age, dob, imageloc) values ('R1','Zed','Amos','Male','30','01/02/1990',NULL),('R2','Yaw','Bea','Female','20',@p0,NULL),('R3','Xen','Cy','Male','40','05/06/1980','')", today)
        Exec("insert into visit_details (visitid, reg_no, statuss, startvisit, endvisit) values " &
             "('V1','R1','awaiting labs','s',''),('V2','R2','Lab Visit','s',''),('V3','R3','to pharmacy','s',''),('V4','R1','awaiting consultation','s','')," &
             "('V5','R2','In Progress','s',''),('V6','R3','patient admitted','s',''),('V7','R1','Scan Visit','s',''),('V8','R2','visit ended','s','e')")
    End Sub

    ''' <summary>
    ''' Shows the panel and fails the calling test unless Panel1 turns GreenYellow. The tests take
    ''' that colour as the sign that the database connection came up.
    ''' </summary>
    Private Shared Function OpenPanel() As Form1
        Dim f As New Form1
        f.Show()
        Assert.True(PumpUntil(Function() f.Panel1.BackColor = Color.GreenYellow), "panel did not connect")
        Return f
    End Function

    <Fact>
    Public Sub D1_ConnectsWithServerIpAndRefusesAPortWhereNothingListens()
        ' First proves that the shipped serverip.txt connects, before the file is changed.
        Dim f = OpenPanel()
        f.Close()

        Dim path = Application.StartupPath & "\serverip.txt"
        ' Keeps the working contents so that the Finally block can put them back.
        Dim good = File.ReadAllText(path)
        ' The host goes on the first line and port 1 on the second. Nothing listens on port 1, so
        ' the connection must fail.
        File.WriteAllText(path, "localhost" & vbLf & "1" & vbLf)
        Try
            Dim bad As New Form1
            Dim text = Messages(Sub()
                                    bad.Show()
                                    ' Allows up to 15 seconds for the form to report the error and
                                    ' dispose itself.
                                    PumpUntil(Function() bad.IsDisposed, 15000)
                                End Sub)
            Assert.Contains("Cannot connect to database", text)
            Assert.True(bad.IsDisposed)
        Finally
            ' The file is restored even when an assertion fails, so later tests still connect.
            File.WriteAllText(path, good)
        End Try
    End Sub

    <Fact>
    Public Sub D2_TilesAndLabelsCountTheVisits()
        SeedVisits()
        Dim f = OpenPanel()
        Try
            ' The counts arrive with the panel's timer refresh, so the test waits up to 20
            ' seconds. 7 is the eight seeded visits less the ended V8.
            Assert.True(PumpUntil(Function() f.MetroTile1.TileCount = 7, 20000), "timer refresh did not come")
            Assert.Equal(2, f.MetroTile4.TileCount) ' awaiting labs + Lab Visit
            Assert.Equal(1, f.MetroTile5.TileCount)
            Assert.Equal(1, f.MetroTile3.TileCount)
            Assert.Equal(1, f.MetroTile2.TileCount)
            Assert.Equal(1, f.MetroTile6.TileCount) ' birthday today
            Assert.Equal("1", f.ToolStripStatusLabel2.Text)
            Assert.Equal("1", f.ToolStripStatusLabel4.Text)

            ' On a 1366x768 screen init makes the panel 768 - 38 high; the status labels that open
            ' their quick views must still be the topmost control where they are drawn.
            f.Height = 768 - 38
            ' The condition never holds, so the call returns only after its 200 ms limit, once the
            ' resize has been laid out.
            PumpUntil(Function() False, 200)
            For Each label In {f.ToolStripStatusLabel1, f.ToolStripStatusLabel3}
                ' A status label's bounds are relative to the strip. Adding the strip's location
                ' gives the label's centre in form coordinates, and no other child may cover that
                ' point.
                Dim centre = f.StatusStrip1.Location + New Size(label.Bounds.X + label.Width \ 2, label.Bounds.Y + label.Height \ 2)
                Assert.Same(f.StatusStrip1, f.GetChildAtPoint(centre))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub D3_QuickviewListsThePatientsBehindATileAndSearches()
        SeedVisits()
        Dim f = OpenPanel()
        Try
            Dim names As New List(Of String)
            Dim picked As String = ""
            ' Clicking the lab tile opens quickview. The callback inspects the dialog while it is
            ' open.
            WithDialog(Sub() f.MetroTile4.PerformClick(), "quickview",
                       Sub(q)
                           Dim qv = CType(q, quickview)
                           ' Waits up to 5 seconds for the grid rows to load.
                           PumpUntil(Function() qv.MetroGrid2.Rows.Count > 0, 5000)
                           For Each r As DataGridViewRow In qv.MetroGrid2.Rows
                               ' Cell 4 holds the patient's full name.
                               names.Add(r.Cells(4).Value.ToString())
                           Next
                           qv.MetroTextBox7.Text = "yaw"
                           ' Typing "yaw" must leave exactly one row with its cell 1 selected. The
                           ' search selects the match rather than filtering the rows out.
                           picked = qv.MetroGrid2.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Selected).Cells(4).Value.ToString()
                       End Sub)
            ' The order puts Yaw before Zed, which is not the visit order of V1 then V2.
            Assert.Equal({"Yaw Bea", "Zed Amos"}, names.ToArray())
            Assert.Equal("Yaw Bea", picked)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub D5_HidesToTheTrayAndRestores()
        Dim f = OpenPanel()
        Try
            ' Calls the form's Label1_Click handler directly, as a click on the label would.
            Raise(f, "Label1_Click")
            Assert.False(f.Visible)
            Assert.True(f.NotifyIcon1.Visible)
            ' A left-button double-click, with a click count of 2, on the tray icon must bring the
            ' panel back and hide the icon.
            Raise(f, "NotifyIcon1_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.True(f.Visible)
            Assert.False(f.NotifyIcon1.Visible)
        Finally
            f.Close()
        End Try
    End Sub
End Class
