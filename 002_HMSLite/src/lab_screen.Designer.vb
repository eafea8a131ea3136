<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim IRender1 As iTalk.ControlRenderer = New iTalk.ControlRenderer()
        Dim MyColorTable1 As iTalk.MSColorTable = New iTalk.MSColorTable()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.requestedStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.loadtables = New System.ComponentModel.BackgroundWorker()
        Me.ITalk_MenuStrip1 = New HMS_Lite.iTalk.iTalk_MenuStrip()
        Me.LOGOUTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClinicalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadiologyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateClientDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenNewRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateTestResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAEMATOLOGYToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SEROLOGYToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LIVERFUNCTIONTESTSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RENALFUNCTIONTESTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CARDIACENZYMESToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HORMONALASSAYToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceivedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendNotificationOfTestResultsReadyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EMAILToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAndSendToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllRecordsForThisEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsDoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MetroTabControl1 = New MetroFramework.Controls.MetroTabControl()
        Me.MetroTabPage1 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage2 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage3 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage4 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage5 = New MetroFramework.Controls.MetroTabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MetroTextBox2 = New MetroFramework.Controls.MetroTextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader76 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader77 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader82 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader83 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader99 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader100 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MetroTextBox3 = New MetroFramework.Controls.MetroTextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MetroGrid3 = New MetroFramework.Controls.MetroGrid()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ITalk_Button_28 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ListView18 = New System.Windows.Forms.ListView()
        Me.ColumnHeader73 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader74 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader75 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ITalk_TabControl1 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.MetroTextBox4 = New MetroFramework.Controls.MetroTextBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader42 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader44 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader45 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView7 = New System.Windows.Forms.ListView()
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader47 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView8 = New System.Windows.Forms.ListView()
        Me.ColumnHeader48 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader49 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader50 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MetroTextBox1 = New MetroFramework.Controls.MetroTextBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.ITalk_MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.requestedStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MetroTabControl1.SuspendLayout()
        Me.MetroTabPage1.SuspendLayout()
        Me.MetroTabPage2.SuspendLayout()
        Me.MetroTabPage3.SuspendLayout()
        Me.MetroTabPage4.SuspendLayout()
        Me.MetroTabPage5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.ITalk_TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        CType(Me.MetroGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        'Blank placeholders: Load shows images 1 to 3, and the status loop sets ImageIndex 1 to 3
        '(1 Completed, 2 Pending, 3 Finished).
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'ITalk_MenuStrip1
        '
        Me.ITalk_MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LOGOUTToolStripMenuItem, Me.ToolStripMenuItem20, Me.HomeToolStripMenuItem, Me.ToolStripMenuItem10, Me.ClinicalsToolStripMenuItem, Me.ToolStripMenuItem3, Me.RadiologyToolStripMenuItem, Me.ToolStripMenuItem4, Me.VisitHistoryToolStripMenuItem, Me.ToolStripMenuItem5, Me.UserToolStripMenuItem, Me.ToolStripMenuItem19, Me.HistoryToolStripMenuItem})
        Me.ITalk_MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ITalk_MenuStrip1.Name = "ITalk_MenuStrip1"
        IRender1.ColorTable = MyColorTable1
        IRender1.RoundedEdges = True
        Me.ITalk_MenuStrip1.Renderer = IRender1
        Me.ITalk_MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.ITalk_MenuStrip1.TabIndex = 0
        Me.ITalk_MenuStrip1.Text = "ITalk_MenuStrip1"
        Me.LOGOUTToolStripMenuItem.Name = "LOGOUTToolStripMenuItem"
        Me.LOGOUTToolStripMenuItem.Text = "LOGOUT"
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.Text = "Home"
        Me.ClinicalsToolStripMenuItem.Name = "ClinicalsToolStripMenuItem"
        Me.ClinicalsToolStripMenuItem.Text = "Clinicals"
        Me.RadiologyToolStripMenuItem.Name = "RadiologyToolStripMenuItem"
        Me.RadiologyToolStripMenuItem.Text = "Radiology"
        Me.VisitHistoryToolStripMenuItem.Name = "VisitHistoryToolStripMenuItem"
        Me.VisitHistoryToolStripMenuItem.Text = "Visit History"
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Text = "User"
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Text = "History"
        'ToolStripMenuItem20, 10, 3, 4, 5 and 19 are the blank spacers between the top items, as in
        'main_form's menu.
        Me.ToolStripMenuItem20.Enabled = False
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Text = "   "
        Me.ToolStripMenuItem10.Enabled = False
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Text = "   "
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "   "
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "   "
        Me.ToolStripMenuItem5.Enabled = False
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "   "
        Me.ToolStripMenuItem19.Enabled = False
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Text = "   "
        '
        'ContextMenuStrip1
        '
        'Opened on ListView1 (the lab client register) by its right-click. Department items under
        'Update Test Results, Copy To and Remove And Send To are in the same order.
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateClientDetailsToolStripMenuItem, Me.OpenNewRecordToolStripMenuItem, Me.UpdateTestResultsToolStripMenuItem, Me.MarkAsToolStripMenuItem, Me.SendNotificationOfTestResultsReadyToolStripMenuItem, Me.CopyToToolStripMenuItem, Me.RemoveAndSendToToolStripMenuItem, Me.ClearToolStripMenuItem, Me.DeleteRecordToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(290, 202)
        Me.UpdateClientDetailsToolStripMenuItem.Name = "UpdateClientDetailsToolStripMenuItem"
        Me.UpdateClientDetailsToolStripMenuItem.Text = "Update Client Details"
        Me.OpenNewRecordToolStripMenuItem.Name = "OpenNewRecordToolStripMenuItem"
        Me.OpenNewRecordToolStripMenuItem.Text = "Open New Record"
        Me.UpdateTestResultsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HAEMATOLOGYToolStripMenuItem1, Me.SEROLOGYToolStripMenuItem1, Me.LIVERFUNCTIONTESTSToolStripMenuItem, Me.RENALFUNCTIONTESTToolStripMenuItem, Me.CARDIACENZYMESToolStripMenuItem1, Me.HORMONALASSAYToolStripMenuItem1})
        Me.UpdateTestResultsToolStripMenuItem.Name = "UpdateTestResultsToolStripMenuItem"
        Me.UpdateTestResultsToolStripMenuItem.Text = "Update Test Results"
        Me.HAEMATOLOGYToolStripMenuItem1.Name = "HAEMATOLOGYToolStripMenuItem1"
        Me.HAEMATOLOGYToolStripMenuItem1.Text = "HAEMATOLOGY"
        Me.SEROLOGYToolStripMenuItem1.Name = "SEROLOGYToolStripMenuItem1"
        Me.SEROLOGYToolStripMenuItem1.Text = "SEROLOGY"
        Me.LIVERFUNCTIONTESTSToolStripMenuItem.Name = "LIVERFUNCTIONTESTSToolStripMenuItem"
        Me.LIVERFUNCTIONTESTSToolStripMenuItem.Text = "LIVER FUNCTION TESTS"
        Me.RENALFUNCTIONTESTToolStripMenuItem.Name = "RENALFUNCTIONTESTToolStripMenuItem"
        Me.RENALFUNCTIONTESTToolStripMenuItem.Text = "RENAL FUNCTION TEST"
        Me.CARDIACENZYMESToolStripMenuItem1.Name = "CARDIACENZYMESToolStripMenuItem1"
        Me.CARDIACENZYMESToolStripMenuItem1.Text = "CARDIAC ENZYMES"
        Me.HORMONALASSAYToolStripMenuItem1.Name = "HORMONALASSAYToolStripMenuItem1"
        Me.HORMONALASSAYToolStripMenuItem1.Text = "HORMONAL ASSAY"
        Me.MarkAsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PendingToolStripMenuItem, Me.ReceivedToolStripMenuItem, Me.CompletedToolStripMenuItem})
        Me.MarkAsToolStripMenuItem.Name = "MarkAsToolStripMenuItem"
        Me.MarkAsToolStripMenuItem.Text = "Mark As"
        Me.PendingToolStripMenuItem.Name = "PendingToolStripMenuItem"
        Me.PendingToolStripMenuItem.Text = "Pending"
        Me.ReceivedToolStripMenuItem.Name = "ReceivedToolStripMenuItem"
        Me.ReceivedToolStripMenuItem.Text = "Received"
        Me.CompletedToolStripMenuItem.Name = "CompletedToolStripMenuItem"
        Me.CompletedToolStripMenuItem.Text = "Completed"
        Me.SendNotificationOfTestResultsReadyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SMSToolStripMenuItem, Me.EMAILToolStripMenuItem})
        Me.SendNotificationOfTestResultsReadyToolStripMenuItem.Name = "SendNotificationOfTestResultsReadyToolStripMenuItem"
        Me.SendNotificationOfTestResultsReadyToolStripMenuItem.Text = "Send Notification Of Test Results Ready"
        Me.SMSToolStripMenuItem.Name = "SMSToolStripMenuItem"
        Me.SMSToolStripMenuItem.Text = "SMS"
        Me.EMAILToolStripMenuItem.Name = "EMAILToolStripMenuItem"
        Me.EMAILToolStripMenuItem.Text = "EMAIL"
        Me.CopyToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem11})
        Me.CopyToToolStripMenuItem.Name = "CopyToToolStripMenuItem"
        Me.CopyToToolStripMenuItem.Text = "Copy To"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "HAEMATOLOGY"
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "SEROLOGY"
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Text = "LIVER FUNCTION TESTS"
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Text = "RENAL FUNCTION TEST"
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Text = "CARDIAC ENZYMES"
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Text = "HORMONAL ASSAY"
        Me.RemoveAndSendToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17})
        Me.RemoveAndSendToToolStripMenuItem.Name = "RemoveAndSendToToolStripMenuItem"
        Me.RemoveAndSendToToolStripMenuItem.Text = "Remove And Send To"
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Text = "HAEMATOLOGY"
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Text = "SEROLOGY"
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Text = "LIVER FUNCTION TESTS"
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Text = "RENAL FUNCTION TEST"
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Text = "CARDIAC ENZYMES"
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Text = "HORMONAL ASSAY"
        Me.ClearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllRecordsForThisEntryToolStripMenuItem})
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Text = "Clear"
        Me.ClearAllRecordsForThisEntryToolStripMenuItem.Name = "ClearAllRecordsForThisEntryToolStripMenuItem"
        Me.ClearAllRecordsForThisEntryToolStripMenuItem.Text = "Clear All Records For This Entry"
        Me.DeleteRecordToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18})
        Me.DeleteRecordToolStripMenuItem.Name = "DeleteRecordToolStripMenuItem"
        Me.DeleteRecordToolStripMenuItem.Text = "Delete Record"
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Text = "Delete This Record"
        '
        'ContextMenuStrip3
        '
        'Opened on ListView18 (the test ranges) by ListView18_MouseUp.
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(108, 48)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Edit"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Delete"
        '
        'requestedStrip2
        '
        'Opened on MetroGrid3 (the clinic lab requests).
        Me.requestedStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnterResultsToolStripMenuItem, Me.MarkAsDoneToolStripMenuItem})
        Me.requestedStrip2.Name = "requestedStrip2"
        Me.requestedStrip2.Size = New System.Drawing.Size(146, 48)
        Me.EnterResultsToolStripMenuItem.Name = "EnterResultsToolStripMenuItem"
        Me.EnterResultsToolStripMenuItem.Text = "Enter Results"
        Me.MarkAsDoneToolStripMenuItem.Name = "MarkAsDoneToolStripMenuItem"
        Me.MarkAsDoneToolStripMenuItem.Text = "Mark As Done"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 639)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1264, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'MetroTabControl1
        '
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage1)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage2)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage3)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage4)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage5)
        Me.MetroTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroTabControl1.Location = New System.Drawing.Point(0, 24)
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 0
        Me.MetroTabControl1.Size = New System.Drawing.Size(1264, 615)
        Me.MetroTabControl1.TabIndex = 1
        '
        'MetroTabPage1: the lab client register
        '
        Me.MetroTabPage1.Controls.Add(Me.ListView1)
        Me.MetroTabPage1.Controls.Add(Me.Panel2)
        Me.MetroTabPage1.Controls.Add(Me.Panel3)
        Me.MetroTabPage1.Name = "MetroTabPage1"
        Me.MetroTabPage1.Text = "Lab Records"
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.MetroTextBox2)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1256, 42)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Search (name or record ID):"
        Me.MetroTextBox2.Location = New System.Drawing.Point(160, 10)
        Me.MetroTextBox2.Name = "MetroTextBox2"
        Me.MetroTextBox2.PromptText = "Search by ID or Name"
        Me.MetroTextBox2.WaterMark = "Search by ID or Name"
        Me.MetroTextBox2.Size = New System.Drawing.Size(260, 22)
        Me.MetroTextBox2.TabIndex = 0
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Only on date:"
        Me.CheckBox1.TabIndex = 1
        Me.DateTimePicker1.CustomFormat = "dddd, MMMM dd, yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(540, 10)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(240, 22)
        Me.DateTimePicker1.TabIndex = 2
        Me.Button4.Location = New System.Drawing.Point(800, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 26)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Refresh"
        Me.Button1.Location = New System.Drawing.Point(900, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 26)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "New Record"
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.Label111)
        Me.Panel2.Controls.Add(Me.Label114)
        Me.Panel2.Controls.Add(Me.PictureBox6)
        Me.Panel2.Controls.Add(Me.Label112)
        Me.Panel2.Controls.Add(Me.Label115)
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.Label113)
        Me.Panel2.Controls.Add(Me.Label116)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1256, 30)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Records:"
        Me.Label3.Location = New System.Drawing.Point(64, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.Text = "0"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(140, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Amount paid:"
        Me.Label4.Location = New System.Drawing.Point(220, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 15)
        Me.Label4.Text = "0"
        Me.PictureBox5.Location = New System.Drawing.Point(340, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(360, 8)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "Pending:"
        Me.Label114.Location = New System.Drawing.Point(416, 8)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(50, 15)
        Me.Label114.Text = "0"
        Me.PictureBox6.Location = New System.Drawing.Point(480, 6)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(500, 8)
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "Completed:"
        Me.Label115.Location = New System.Drawing.Point(570, 8)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(50, 15)
        Me.Label115.Text = "0"
        Me.PictureBox7.Location = New System.Drawing.Point(640, 6)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(660, 8)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "Finished:"
        Me.Label116.Location = New System.Drawing.Point(716, 8)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(50, 15)
        Me.Label116.Text = "0"
        'ListView1: the columns follow the SubItems order of loadentries (index 15 check2, 16 clientid).
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader8, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader99, Me.ColumnHeader100})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.OwnerDraw = True
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 5
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ColumnHeader12.Text = "No."
        Me.ColumnHeader12.Width = 60
        Me.ColumnHeader1.Text = "Record ID"
        Me.ColumnHeader1.Width = 110
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 180
        Me.ColumnHeader3.Text = "Age"
        Me.ColumnHeader3.Width = 50
        Me.ColumnHeader4.Text = "Sex"
        Me.ColumnHeader4.Width = 70
        Me.ColumnHeader5.Text = "Date"
        Me.ColumnHeader5.Width = 200
        Me.ColumnHeader8.Text = "Test Category"
        Me.ColumnHeader8.Width = 180
        Me.ColumnHeader6.Text = "Amount Paid"
        Me.ColumnHeader6.Width = 90
        Me.ColumnHeader7.Text = "System Date"
        Me.ColumnHeader7.Width = 140
        Me.ColumnHeader17.Text = "Insurance Status"
        Me.ColumnHeader17.Width = 110
        Me.ColumnHeader18.Text = "Insurance No."
        Me.ColumnHeader18.Width = 110
        Me.ColumnHeader76.Text = "SMS"
        Me.ColumnHeader76.Width = 100
        Me.ColumnHeader77.Text = "Email"
        Me.ColumnHeader77.Width = 140
        Me.ColumnHeader82.Text = "Referral Facility"
        Me.ColumnHeader82.Width = 120
        Me.ColumnHeader83.Text = "Folder No."
        Me.ColumnHeader83.Width = 90
        Me.ColumnHeader99.Text = "Status"
        Me.ColumnHeader99.Width = 90
        Me.ColumnHeader100.Text = "Client ID"
        Me.ColumnHeader100.Width = 150
        '
        'MetroTabPage2: the clinic lab requests ('awaiting labs')
        '
        Me.MetroTabPage2.Controls.Add(Me.MetroGrid3)
        Me.MetroTabPage2.Controls.Add(Me.Panel4)
        Me.MetroTabPage2.Name = "MetroTabPage2"
        Me.MetroTabPage2.Text = "Clinic Requests"
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.MetroTextBox3)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1256, 42)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Patient (name or reg no):"
        Me.MetroTextBox3.Location = New System.Drawing.Point(160, 10)
        Me.MetroTextBox3.Name = "MetroTextBox3"
        Me.MetroTextBox3.PromptText = "Search by ID or Name"
        Me.MetroTextBox3.WaterMark = "Search by ID or Name"
        Me.MetroTextBox3.Size = New System.Drawing.Size(260, 22)
        Me.MetroTextBox3.TabIndex = 0
        Me.Button2.Location = New System.Drawing.Point(440, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 26)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Search"
        'MetroGrid3: loadlabs_patient fills the cells by index 0 to 6.
        Me.MetroGrid3.AllowUserToAddRows = False
        Me.MetroGrid3.AllowUserToDeleteRows = False
        Me.MetroGrid3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column20, Me.DataGridViewTextBoxColumn7, Me.Column19, Me.Column22, Me.Column21, Me.Column26, Me.Column1})
        Me.MetroGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroGrid3.MultiSelect = False
        Me.MetroGrid3.Name = "MetroGrid3"
        Me.MetroGrid3.ReadOnly = True
        Me.MetroGrid3.RowHeadersVisible = False
        Me.MetroGrid3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MetroGrid3.TabIndex = 2
        Me.Column20.HeaderText = "No."
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "Photo"
        Me.DataGridViewTextBoxColumn7.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.Column19.HeaderText = "Visit ID"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column22.HeaderText = "Reg No"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column21.HeaderText = "Name"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        Me.Column26.HeaderText = "Time"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.Column1.HeaderText = "Labs Requested"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'MetroTabPage3: the test catalogue (testranges)
        '
        Me.MetroTabPage3.Controls.Add(Me.ListView18)
        Me.MetroTabPage3.Controls.Add(Me.Panel65)
        Me.MetroTabPage3.Name = "MetroTabPage3"
        Me.MetroTabPage3.Text = "Test Ranges"
        Me.Panel65.Controls.Add(Me.Label46)
        Me.Panel65.Controls.Add(Me.ComboBox3)
        Me.Panel65.Controls.Add(Me.Label18)
        Me.Panel65.Controls.Add(Me.TextBox79)
        Me.Panel65.Controls.Add(Me.Label45)
        Me.Panel65.Controls.Add(Me.TextBox80)
        Me.Panel65.Controls.Add(Me.Button10)
        Me.Panel65.Controls.Add(Me.ITalk_Button_28)
        Me.Panel65.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(1256, 42)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 14)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Test type:"
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(72, 10)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(200, 22)
        Me.ComboBox3.TabIndex = 0
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(290, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Test name:"
        Me.TextBox79.Location = New System.Drawing.Point(360, 10)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(220, 22)
        Me.TextBox79.TabIndex = 1
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(596, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Range:"
        Me.TextBox80.Location = New System.Drawing.Point(646, 10)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(220, 22)
        Me.TextBox80.TabIndex = 2
        Me.Button10.Location = New System.Drawing.Point(884, 8)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 26)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "Add"
        Me.ITalk_Button_28.Location = New System.Drawing.Point(974, 8)
        Me.ITalk_Button_28.Name = "ITalk_Button_28"
        Me.ITalk_Button_28.Size = New System.Drawing.Size(80, 26)
        Me.ITalk_Button_28.TabIndex = 4
        Me.ITalk_Button_28.Text = "Clear"
        Me.ITalk_Button_28.ForeColor = System.Drawing.Color.White
        'ListView18: testname, ranges, amount (the id stays in SubItems(3), unshown).
        Me.ListView18.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75})
        Me.ListView18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView18.FullRowSelect = True
        Me.ListView18.GridLines = True
        Me.ListView18.HideSelection = False
        Me.ListView18.MultiSelect = False
        Me.ListView18.Name = "ListView18"
        Me.ListView18.TabIndex = 5
        Me.ListView18.UseCompatibleStateImageBehavior = False
        Me.ListView18.View = System.Windows.Forms.View.Details
        Me.ColumnHeader73.Text = "Test Name"
        Me.ColumnHeader73.Width = 300
        Me.ColumnHeader74.Text = "Range"
        Me.ColumnHeader74.Width = 400
        Me.ColumnHeader75.Text = "Amount"
        Me.ColumnHeader75.Width = 120
        '
        'MetroTabPage4: a payer's patients and their lab history over dates
        '
        Me.MetroTabPage4.Controls.Add(Me.TabControl1)
        Me.MetroTabPage4.Controls.Add(Me.GroupBox3)
        Me.MetroTabPage4.Controls.Add(Me.Panel64)
        Me.MetroTabPage4.Controls.Add(Me.ITalk_TabControl1)
        Me.MetroTabPage4.Name = "MetroTabPage4"
        Me.MetroTabPage4.Text = "Payer History"
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage1)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage2)
        Me.ITalk_TabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ITalk_TabControl1.Name = "ITalk_TabControl1"
        Me.ITalk_TabControl1.SelectedIndex = 0
        Me.ITalk_TabControl1.Size = New System.Drawing.Size(440, 589)
        Me.ITalk_TabControl1.TabIndex = 0
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.MetroTextBox4)
        Me.TabPage1.Controls.Add(Me.ListView2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Payer"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Payer type:"
        'ComboBox1 holds the payer types that registration stores in patient_reg.payeetype
        '(client_reg_info's RadioButton1 to 3 captions).
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Self Pay", "Company", "Insurance"})
        Me.ComboBox1.Location = New System.Drawing.Point(90, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(330, 22)
        Me.ComboBox1.TabIndex = 0
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Payer:"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(90, 38)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(330, 22)
        Me.ComboBox2.TabIndex = 1
        Me.MetroTextBox4.Location = New System.Drawing.Point(90, 68)
        Me.MetroTextBox4.Name = "MetroTextBox4"
        Me.MetroTextBox4.Size = New System.Drawing.Size(330, 22)
        Me.MetroTextBox4.TabIndex = 2
        'ListView2: name, then the SubItems ListView2_Click reads by index (2 reg_no ... 10 imageloc).
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(6, 98)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(414, 455)
        Me.ListView2.TabIndex = 3
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ColumnHeader9.Text = "Name"
        Me.ColumnHeader9.Width = 160
        Me.ColumnHeader10.Text = "Payer Info"
        Me.ColumnHeader11.Text = "Reg No"
        Me.ColumnHeader11.Width = 90
        Me.ColumnHeader39.Text = "Gender"
        Me.ColumnHeader40.Text = "Tel"
        Me.ColumnHeader41.Text = "Email"
        Me.ColumnHeader42.Text = "Next Of Kin"
        Me.ColumnHeader43.Text = "Next Of Kin Address"
        Me.ColumnHeader44.Text = "Date Registered"
        Me.ColumnHeader45.Text = "Age"
        Me.ColumnHeader46.Text = "Photo"
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.TextBox4)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.TextBox81)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.TextBox82)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Patient"
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(300, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Reg No:"
        Me.TextBox1.Location = New System.Drawing.Point(100, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 22)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Name:"
        Me.TextBox2.Location = New System.Drawing.Point(100, 38)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(190, 22)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Age:"
        Me.TextBox3.Location = New System.Drawing.Point(100, 68)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(190, 22)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Gender:"
        Me.TextBox4.Location = New System.Drawing.Point(100, 98)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(190, 22)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Registered:"
        Me.TextBox5.Location = New System.Drawing.Point(100, 128)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(320, 22)
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 162)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Tel:"
        Me.TextBox81.Location = New System.Drawing.Point(100, 158)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(320, 22)
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 192)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Email:"
        Me.TextBox82.Location = New System.Drawing.Point(100, 188)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(320, 22)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 222)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(414, 84)
        Me.GroupBox1.Text = "Next Of Kin"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Name:"
        Me.TextBox6.Location = New System.Drawing.Point(94, 20)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(310, 22)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Address:"
        Me.TextBox7.Location = New System.Drawing.Point(94, 50)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(310, 22)
        Me.Panel64.Controls.Add(Me.Label47)
        Me.Panel64.Controls.Add(Me.DateTimePicker2)
        Me.Panel64.Controls.Add(Me.DateTimePicker3)
        Me.Panel64.Controls.Add(Me.Button3)
        Me.Panel64.Controls.Add(Me.Label90)
        Me.Panel64.Controls.Add(Me.Label91)
        Me.Panel64.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(816, 42)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "From / to:"
        Me.DateTimePicker2.Location = New System.Drawing.Point(70, 10)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(220, 22)
        Me.DateTimePicker2.TabIndex = 0
        Me.DateTimePicker3.Location = New System.Drawing.Point(300, 10)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(220, 22)
        Me.DateTimePicker3.TabIndex = 1
        Me.Button3.Location = New System.Drawing.Point(530, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 26)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Load"
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(626, 14)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "Total amount:"
        Me.Label91.Location = New System.Drawing.Point(710, 14)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(100, 15)
        Me.Label91.Text = "0"
        'GroupBox3: loadtables ticks a department that has records in the dates.
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.CheckBox27)
        Me.GroupBox3.Controls.Add(Me.CheckBox9)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(816, 48)
        Me.GroupBox3.Text = "Departments with records"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Haematology"
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(130, 20)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "Clinical Pathology"
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(270, 20)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "Endocrinology"
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(390, 20)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Text = "Histology"
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(490, 20)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Text = "Immunology"
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(600, 20)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Text = "Microbiology"
        'TabControl1: one page a department, in loadtables' result order (ListView3 to ListView8).
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabIndex = 3
        Me.TabPage3.Controls.Add(Me.ListView3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Haematology"
        Me.TabPage4.Controls.Add(Me.ListView4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Clinical Pathology"
        Me.TabPage5.Controls.Add(Me.ListView5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Endocrinology"
        Me.TabPage6.Controls.Add(Me.ListView6)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Histology"
        Me.TabPage7.Controls.Add(Me.ListView7)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Immunology"
        Me.TabPage8.Controls.Add(Me.ListView8)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "Microbiology"
        'ListView3 to ListView8: recordid, testtaken, results, amount, datee.
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader19})
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29})
        Me.ListView6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34})
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader47})
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53})
        Me.ListView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Name = "ListView3"
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        Me.ColumnHeader13.Text = "Record ID"
        Me.ColumnHeader13.Width = 110
        Me.ColumnHeader14.Text = "Test"
        Me.ColumnHeader14.Width = 220
        Me.ColumnHeader15.Text = "Results"
        Me.ColumnHeader15.Width = 220
        Me.ColumnHeader16.Text = "Amount"
        Me.ColumnHeader16.Width = 80
        Me.ColumnHeader19.Text = "Date"
        Me.ColumnHeader19.Width = 200
        Me.ListView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Name = "ListView4"
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        Me.ColumnHeader20.Text = "Record ID"
        Me.ColumnHeader20.Width = 110
        Me.ColumnHeader21.Text = "Test"
        Me.ColumnHeader21.Width = 220
        Me.ColumnHeader22.Text = "Results"
        Me.ColumnHeader22.Width = 220
        Me.ColumnHeader23.Text = "Amount"
        Me.ColumnHeader23.Width = 80
        Me.ColumnHeader24.Text = "Date"
        Me.ColumnHeader24.Width = 200
        Me.ListView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView5.FullRowSelect = True
        Me.ListView5.GridLines = True
        Me.ListView5.Name = "ListView5"
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        Me.ColumnHeader25.Text = "Record ID"
        Me.ColumnHeader25.Width = 110
        Me.ColumnHeader26.Text = "Test"
        Me.ColumnHeader26.Width = 220
        Me.ColumnHeader27.Text = "Results"
        Me.ColumnHeader27.Width = 220
        Me.ColumnHeader28.Text = "Amount"
        Me.ColumnHeader28.Width = 80
        Me.ColumnHeader29.Text = "Date"
        Me.ColumnHeader29.Width = 200
        Me.ListView6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView6.FullRowSelect = True
        Me.ListView6.GridLines = True
        Me.ListView6.Name = "ListView6"
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        Me.ColumnHeader30.Text = "Record ID"
        Me.ColumnHeader30.Width = 110
        Me.ColumnHeader31.Text = "Test"
        Me.ColumnHeader31.Width = 220
        Me.ColumnHeader32.Text = "Results"
        Me.ColumnHeader32.Width = 220
        Me.ColumnHeader33.Text = "Amount"
        Me.ColumnHeader33.Width = 80
        Me.ColumnHeader34.Text = "Date"
        Me.ColumnHeader34.Width = 200
        Me.ListView7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView7.FullRowSelect = True
        Me.ListView7.GridLines = True
        Me.ListView7.Name = "ListView7"
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        Me.ColumnHeader35.Text = "Record ID"
        Me.ColumnHeader35.Width = 110
        Me.ColumnHeader36.Text = "Test"
        Me.ColumnHeader36.Width = 220
        Me.ColumnHeader37.Text = "Results"
        Me.ColumnHeader37.Width = 220
        Me.ColumnHeader38.Text = "Amount"
        Me.ColumnHeader38.Width = 80
        Me.ColumnHeader47.Text = "Date"
        Me.ColumnHeader47.Width = 200
        Me.ListView8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView8.FullRowSelect = True
        Me.ListView8.GridLines = True
        Me.ListView8.Name = "ListView8"
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        Me.ColumnHeader48.Text = "Record ID"
        Me.ColumnHeader48.Width = 110
        Me.ColumnHeader49.Text = "Test"
        Me.ColumnHeader49.Width = 220
        Me.ColumnHeader50.Text = "Results"
        Me.ColumnHeader50.Width = 220
        Me.ColumnHeader51.Text = "Amount"
        Me.ColumnHeader51.Width = 80
        Me.ColumnHeader52.Text = "Date"
        Me.ColumnHeader52.Width = 200
        Me.ColumnHeader53.Text = ""
        Me.ColumnHeader53.Width = 0
        '
        'MetroTabPage5
        '
        'No code reads PictureBox2, PictureBox3 or CheckBox25; MetroTextBox1 only receives the
        'autocomplete list of client names and record IDs (BackgroundWorker2).
        Me.MetroTabPage5.Controls.Add(Me.PictureBox2)
        Me.MetroTabPage5.Controls.Add(Me.PictureBox3)
        Me.MetroTabPage5.Controls.Add(Me.MetroTextBox1)
        Me.MetroTabPage5.Controls.Add(Me.CheckBox25)
        Me.MetroTabPage5.Name = "MetroTabPage5"
        Me.MetroTabPage5.Text = "User"
        Me.PictureBox2.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3.Location = New System.Drawing.Point(80, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(64, 64)
        Me.MetroTextBox1.Location = New System.Drawing.Point(8, 84)
        Me.MetroTextBox1.Name = "MetroTextBox1"
        Me.MetroTextBox1.PromptText = "Search by ID or Name"
        Me.MetroTextBox1.WaterMark = "Search by ID or Name"
        Me.MetroTextBox1.Size = New System.Drawing.Size(260, 22)
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(280, 86)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Text = "CheckBox25"
        '
        'lab_screen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 661)
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ITalk_MenuStrip1)
        Me.MainMenuStrip = Me.ITalk_MenuStrip1
        Me.Name = "lab_screen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LABORATORY"
        Me.ITalk_MenuStrip1.ResumeLayout(False)
        Me.ITalk_MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.requestedStrip2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.MetroGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ITalk_TabControl1.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MetroTabPage5.ResumeLayout(False)
        Me.MetroTabPage5.PerformLayout()
        Me.MetroTabPage4.ResumeLayout(False)
        Me.MetroTabPage3.ResumeLayout(False)
        Me.MetroTabPage2.ResumeLayout(False)
        Me.MetroTabPage1.ResumeLayout(False)
        Me.MetroTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ITalk_MenuStrip1 As iTalk.iTalk_MenuStrip
    Friend WithEvents HomeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripMenuItem
    Friend WithEvents ClinicalsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents RadiologyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents VisitHistoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents UserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripProgressBar1 As ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents MetroTabControl1 As MetroFramework.Controls.MetroTabControl
    Friend WithEvents MetroTabPage1 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents HistoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents MetroTextBox1 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTabPage2 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents Button4 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents MetroTextBox2 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader76 As ColumnHeader
    Friend WithEvents ColumnHeader77 As ColumnHeader
    Friend WithEvents ColumnHeader82 As ColumnHeader
    Friend WithEvents ColumnHeader83 As ColumnHeader
    Friend WithEvents ColumnHeader99 As ColumnHeader
    Friend WithEvents ColumnHeader100 As ColumnHeader
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label116 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents MetroTabPage3 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents MetroTabPage4 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents Panel65 As Panel
    Friend WithEvents Label46 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Button10 As Button
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
