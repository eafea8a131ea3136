Partial Class accounts_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ITalk_MenuStrip1 = New HMS_Lite.iTalk.iTalk_MenuStrip()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClinicalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadiologyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.MetroTabControl1 = New MetroFramework.Controls.MetroTabControl()
        Me.MetroTabPage1 = New MetroFramework.Controls.MetroTabPage()
        Me.ITalk_Panel1 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MetroLabel11 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel50 = New MetroFramework.Controls.MetroLabel()
        Me.MetroTextBox11 = New MetroFramework.Controls.MetroTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MetroTile5 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile8 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile9 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile10 = New MetroFramework.Controls.MetroTile()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.MetroTabPage2 = New MetroFramework.Controls.MetroTabPage()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_TabControl1 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ITalk_Button_22 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.MetroTabPage3 = New MetroFramework.Controls.MetroTabPage()
        Me.ITalk_Button_12 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ITalk_Button_23 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ITalk_Button_25 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.MetroTabPage4 = New MetroFramework.Controls.MetroTabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ITalk_Button_24 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_TabControl2 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.runmerge = New System.ComponentModel.BackgroundWorker()
        Me.runmerge2 = New System.ComponentModel.BackgroundWorker()
        Me.exportmerge = New System.ComponentModel.BackgroundWorker()
        Me.ITalk_MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MetroTabControl1.SuspendLayout()
        Me.MetroTabPage1.SuspendLayout()
        Me.ITalk_Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.MetroTabPage2.SuspendLayout()
        Me.ITalk_TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MetroTabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MetroTabPage4.SuspendLayout()
        Me.ITalk_TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'ITalk_MenuStrip1: the blank items are spacers, as on main_form's menu
        Me.ITalk_MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HomeToolStripMenuItem, Me.ToolStripMenuItem10, Me.ClinicalsToolStripMenuItem, Me.ToolStripMenuItem6, Me.ToolStripMenuItem3, Me.RadiologyToolStripMenuItem, Me.ToolStripMenuItem4, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.LogOutToolStripMenuItem, Me.ToolStripMenuItem5})
        Me.ITalk_MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ITalk_MenuStrip1.Name = "ITalk_MenuStrip1"
        Me.ITalk_MenuStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.ITalk_MenuStrip1.TabIndex = 0
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.Text = "Home"
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Text = "       "
        Me.ClinicalsToolStripMenuItem.Name = "ClinicalsToolStripMenuItem"
        Me.ClinicalsToolStripMenuItem.Text = "Clinicals"
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "       "
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "       "
        Me.RadiologyToolStripMenuItem.Name = "RadiologyToolStripMenuItem"
        Me.RadiologyToolStripMenuItem.Text = "Radiology"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "       "
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Payment Settings"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "       "
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "       "
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 678)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1200, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Currently Logged In:"
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        'MetroTabControl1
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage1)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage2)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage3)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage4)
        Me.MetroTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroTabControl1.Location = New System.Drawing.Point(0, 24)
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 0
        Me.MetroTabControl1.Size = New System.Drawing.Size(1200, 654)
        Me.MetroTabControl1.TabIndex = 1
        'MetroTabPage1
        Me.MetroTabPage1.Controls.Add(Me.ITalk_Panel1)
        Me.MetroTabPage1.Controls.Add(Me.Panel1)
        Me.MetroTabPage1.Location = New System.Drawing.Point(4, 22)
        Me.MetroTabPage1.Name = "MetroTabPage1"
        Me.MetroTabPage1.Size = New System.Drawing.Size(1192, 628)
        Me.MetroTabPage1.TabIndex = 0
        Me.MetroTabPage1.Text = "Home"
        'ITalk_Panel1
        Me.ITalk_Panel1.Controls.Add(Me.PictureBox3)
        Me.ITalk_Panel1.Controls.Add(Me.MetroLabel11)
        Me.ITalk_Panel1.Controls.Add(Me.MetroLabel50)
        Me.ITalk_Panel1.Controls.Add(Me.MetroTextBox11)
        Me.ITalk_Panel1.Location = New System.Drawing.Point(10, 10)
        Me.ITalk_Panel1.Name = "ITalk_Panel1"
        Me.ITalk_Panel1.Size = New System.Drawing.Size(300, 140)
        Me.ITalk_Panel1.TabIndex = 0
        'PictureBox3
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        'MetroLabel11: the signed-in user's name
        Me.MetroLabel11.AutoSize = True
        Me.MetroLabel11.Location = New System.Drawing.Point(100, 20)
        Me.MetroLabel11.Name = "MetroLabel11"
        'MetroLabel50: the signed-in username
        Me.MetroLabel50.AutoSize = True
        Me.MetroLabel50.Location = New System.Drawing.Point(100, 50)
        Me.MetroLabel50.Name = "MetroLabel50"
        'MetroTextBox11
        Me.MetroTextBox11.Location = New System.Drawing.Point(10, 105)
        Me.MetroTextBox11.Name = "MetroTextBox11"
        Me.MetroTextBox11.Size = New System.Drawing.Size(280, 20)
        Me.MetroTextBox11.TabIndex = 1
        'Panel1
        Me.Panel1.Controls.Add(Me.GroupBox12)
        Me.Panel1.Location = New System.Drawing.Point(320, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 200)
        Me.Panel1.TabIndex = 1
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.Panel8)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(600, 200)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        'Panel8
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.MetroTile5)
        Me.Panel8.Controls.Add(Me.MetroTile8)
        Me.Panel8.Controls.Add(Me.MetroTile9)
        Me.Panel8.Controls.Add(Me.MetroTile10)
        Me.Panel8.Controls.Add(Me.ShapeContainer1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 16)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(594, 181)
        Me.Panel8.TabIndex = 0
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(10, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Accounts"
        'MetroTile5
        Me.MetroTile5.Location = New System.Drawing.Point(10, 50)
        Me.MetroTile5.Name = "MetroTile5"
        Me.MetroTile5.Size = New System.Drawing.Size(135, 110)
        Me.MetroTile5.TabIndex = 0
        Me.MetroTile5.Text = "Payments"
        'MetroTile8
        Me.MetroTile8.Location = New System.Drawing.Point(155, 50)
        Me.MetroTile8.Name = "MetroTile8"
        Me.MetroTile8.Size = New System.Drawing.Size(135, 110)
        Me.MetroTile8.TabIndex = 1
        Me.MetroTile8.Text = "Expenses"
        'MetroTile9
        Me.MetroTile9.Location = New System.Drawing.Point(300, 50)
        Me.MetroTile9.Name = "MetroTile9"
        Me.MetroTile9.Size = New System.Drawing.Size(135, 110)
        Me.MetroTile9.TabIndex = 2
        Me.MetroTile9.Text = "Company Statement"
        'MetroTile10
        Me.MetroTile10.Location = New System.Drawing.Point(445, 50)
        Me.MetroTile10.Name = "MetroTile10"
        Me.MetroTile10.Size = New System.Drawing.Size(135, 110)
        Me.MetroTile10.TabIndex = 3
        Me.MetroTile10.Text = "Payment Settings"
        'ShapeContainer1
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(594, 181)
        Me.ShapeContainer1.TabIndex = 4
        Me.ShapeContainer1.TabStop = False
        'LineShape2
        Me.LineShape2.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 10
        Me.LineShape2.X2 = 580
        Me.LineShape2.Y1 = 38
        Me.LineShape2.Y2 = 38
        'MetroTabPage2: payments register by service
        Me.MetroTabPage2.Controls.Add(Me.ITalk_Button_11)
        Me.MetroTabPage2.Controls.Add(Me.Label71)
        Me.MetroTabPage2.Controls.Add(Me.ComboBox1)
        Me.MetroTabPage2.Controls.Add(Me.DateTimePicker9)
        Me.MetroTabPage2.Controls.Add(Me.DateTimePicker10)
        Me.MetroTabPage2.Controls.Add(Me.Button3)
        Me.MetroTabPage2.Controls.Add(Me.ITalk_Button_21)
        Me.MetroTabPage2.Controls.Add(Me.ITalk_TabControl1)
        Me.MetroTabPage2.Controls.Add(Me.GroupBox1)
        Me.MetroTabPage2.Controls.Add(Me.ITalk_Button_22)
        Me.MetroTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.MetroTabPage2.Name = "MetroTabPage2"
        Me.MetroTabPage2.Size = New System.Drawing.Size(1192, 628)
        Me.MetroTabPage2.TabIndex = 1
        Me.MetroTabPage2.Text = "Payments"
        'ITalk_Button_11
        Me.ITalk_Button_11.Location = New System.Drawing.Point(10, 10)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(130, 30)
        Me.ITalk_Button_11.TabIndex = 0
        Me.ITalk_Button_11.Text = "New Payment"
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(150, 19)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Patient, from, to:"
        'ComboBox1: "surname othernames_regno", matched by LIKE
        Me.ComboBox1.Location = New System.Drawing.Point(245, 15)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox1.TabIndex = 1
        'DateTimePicker9, DateTimePicker10: long dates, as '%W, %M %d, %Y' parses them
        Me.DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.DateTimePicker9.Location = New System.Drawing.Point(505, 15)
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.Size = New System.Drawing.Size(220, 20)
        Me.DateTimePicker9.TabIndex = 2
        Me.DateTimePicker10.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.DateTimePicker10.Location = New System.Drawing.Point(735, 15)
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.Size = New System.Drawing.Size(220, 20)
        Me.DateTimePicker10.TabIndex = 3
        'Button3
        Me.Button3.Location = New System.Drawing.Point(965, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 26)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Search"
        'ITalk_Button_21
        Me.ITalk_Button_21.Location = New System.Drawing.Point(1065, 10)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(110, 30)
        Me.ITalk_Button_21.TabIndex = 5
        Me.ITalk_Button_21.Text = "Show All"
        'ITalk_TabControl1: one list a service, in the order reloadpaymenttable sorts them
        Me.ITalk_TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage1)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage2)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage3)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage4)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage5)
        Me.ITalk_TabControl1.Location = New System.Drawing.Point(10, 50)
        Me.ITalk_TabControl1.Name = "ITalk_TabControl1"
        Me.ITalk_TabControl1.SelectedIndex = 0
        Me.ITalk_TabControl1.Size = New System.Drawing.Size(900, 565)
        Me.ITalk_TabControl1.TabIndex = 6
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Registration/Consultation"
        Me.TabPage2.Controls.Add(Me.ListView2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Drugs"
        Me.TabPage3.Controls.Add(Me.ListView3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Lab/Scan"
        Me.TabPage4.Controls.Add(Me.ListView4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "OPD Charges"
        Me.TabPage5.Controls.Add(Me.ListView5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Misc"
        'ListView1 to ListView5: columns in the order reloadpaymenttable fills the sub-items
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader11, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader31})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Name = "ListView1"
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ColumnHeader1.Text = "Date"
        Me.ColumnHeader1.Width = 180
        Me.ColumnHeader2.Text = "Visit ID"
        Me.ColumnHeader2.Width = 80
        Me.ColumnHeader4.Text = "Amount Paid"
        Me.ColumnHeader4.Width = 90
        Me.ColumnHeader11.Text = "Details"
        Me.ColumnHeader11.Width = 200
        Me.ColumnHeader3.Text = "Patient Reg No"
        Me.ColumnHeader3.Width = 100
        Me.ColumnHeader5.Text = "Patient Name"
        Me.ColumnHeader5.Width = 150
        Me.ColumnHeader31.Text = "Added By"
        Me.ColumnHeader31.Width = 90
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Name = "ListView2"
        Me.ListView2.TabIndex = 0
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ColumnHeader6.Text = "Date"
        Me.ColumnHeader6.Width = 180
        Me.ColumnHeader7.Text = "Visit ID"
        Me.ColumnHeader7.Width = 80
        Me.ColumnHeader8.Text = "Amount Paid"
        Me.ColumnHeader8.Width = 90
        Me.ColumnHeader9.Text = "Details"
        Me.ColumnHeader9.Width = 200
        Me.ColumnHeader10.Text = "Patient Reg No"
        Me.ColumnHeader10.Width = 100
        Me.ColumnHeader12.Text = "Patient Name"
        Me.ColumnHeader12.Width = 150
        Me.ColumnHeader13.Text = "Added By"
        Me.ColumnHeader13.Width = 90
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ListView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Name = "ListView3"
        Me.ListView3.TabIndex = 0
        Me.ListView3.View = System.Windows.Forms.View.Details
        Me.ColumnHeader14.Text = "Date"
        Me.ColumnHeader14.Width = 180
        Me.ColumnHeader15.Text = "Visit ID"
        Me.ColumnHeader15.Width = 80
        Me.ColumnHeader16.Text = "Amount Paid"
        Me.ColumnHeader16.Width = 90
        Me.ColumnHeader17.Text = "Details"
        Me.ColumnHeader17.Width = 200
        Me.ColumnHeader18.Text = "Patient Reg No"
        Me.ColumnHeader18.Width = 100
        Me.ColumnHeader19.Text = "Patient Name"
        Me.ColumnHeader19.Width = 150
        Me.ColumnHeader20.Text = "Added By"
        Me.ColumnHeader20.Width = 90
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.ListView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Name = "ListView4"
        Me.ListView4.TabIndex = 0
        Me.ListView4.View = System.Windows.Forms.View.Details
        Me.ColumnHeader21.Text = "Date"
        Me.ColumnHeader21.Width = 180
        Me.ColumnHeader22.Text = "Visit ID"
        Me.ColumnHeader22.Width = 80
        Me.ColumnHeader23.Text = "Amount Paid"
        Me.ColumnHeader23.Width = 90
        Me.ColumnHeader24.Text = "Details"
        Me.ColumnHeader24.Width = 200
        Me.ColumnHeader25.Text = "Patient Reg No"
        Me.ColumnHeader25.Width = 100
        Me.ColumnHeader26.Text = "Patient Name"
        Me.ColumnHeader26.Width = 150
        Me.ColumnHeader27.Text = "Added By"
        Me.ColumnHeader27.Width = 90
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.ListView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView5.FullRowSelect = True
        Me.ListView5.GridLines = True
        Me.ListView5.Name = "ListView5"
        Me.ListView5.TabIndex = 0
        Me.ListView5.View = System.Windows.Forms.View.Details
        Me.ColumnHeader28.Text = "Date"
        Me.ColumnHeader28.Width = 180
        Me.ColumnHeader29.Text = "Visit ID"
        Me.ColumnHeader29.Width = 80
        Me.ColumnHeader30.Text = "Amount Paid"
        Me.ColumnHeader30.Width = 90
        Me.ColumnHeader32.Text = "Details"
        Me.ColumnHeader32.Width = 200
        Me.ColumnHeader33.Text = "Patient Reg No"
        Me.ColumnHeader33.Width = 100
        Me.ColumnHeader34.Text = "Patient Name"
        Me.ColumnHeader34.Width = 150
        Me.ColumnHeader35.Text = "Added By"
        Me.ColumnHeader35.Width = 90
        'GroupBox1: the number of payments in each list
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(920, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 190)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Number of Payments"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Registration/Consultation"
        Me.TextBox1.Location = New System.Drawing.Point(170, 25)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Drugs"
        Me.TextBox2.Location = New System.Drawing.Point(170, 57)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 1
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Lab/Scan"
        Me.TextBox3.Location = New System.Drawing.Point(170, 89)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 2
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "OPD Charges"
        Me.TextBox4.Location = New System.Drawing.Point(170, 121)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 3
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Misc"
        Me.TextBox5.Location = New System.Drawing.Point(170, 153)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 4
        'ITalk_Button_22
        Me.ITalk_Button_22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_22.Location = New System.Drawing.Point(920, 250)
        Me.ITalk_Button_22.Name = "ITalk_Button_22"
        Me.ITalk_Button_22.Size = New System.Drawing.Size(260, 30)
        Me.ITalk_Button_22.TabIndex = 8
        Me.ITalk_Button_22.Text = "Export to Excel"
        'MetroTabPage3: daily expenses
        Me.MetroTabPage3.Controls.Add(Me.ITalk_Button_12)
        Me.MetroTabPage3.Controls.Add(Me.Label6)
        Me.MetroTabPage3.Controls.Add(Me.ComboBox2)
        Me.MetroTabPage3.Controls.Add(Me.DateTimePicker1)
        Me.MetroTabPage3.Controls.Add(Me.DateTimePicker2)
        Me.MetroTabPage3.Controls.Add(Me.Button1)
        Me.MetroTabPage3.Controls.Add(Me.ITalk_Button_23)
        Me.MetroTabPage3.Controls.Add(Me.GroupBox2)
        Me.MetroTabPage3.Controls.Add(Me.GroupBox4)
        Me.MetroTabPage3.Controls.Add(Me.GroupBox3)
        Me.MetroTabPage3.Location = New System.Drawing.Point(4, 22)
        Me.MetroTabPage3.Name = "MetroTabPage3"
        Me.MetroTabPage3.Size = New System.Drawing.Size(1192, 628)
        Me.MetroTabPage3.TabIndex = 2
        Me.MetroTabPage3.Text = "Expenses"
        'ITalk_Button_12
        Me.ITalk_Button_12.Location = New System.Drawing.Point(10, 10)
        Me.ITalk_Button_12.Name = "ITalk_Button_12"
        Me.ITalk_Button_12.Size = New System.Drawing.Size(130, 30)
        Me.ITalk_Button_12.TabIndex = 0
        Me.ITalk_Button_12.Text = "Post Expense"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(150, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Posted by or description, from, to:"
        'ComboBox2
        Me.ComboBox2.Location = New System.Drawing.Point(330, 15)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox2.TabIndex = 1
        'DateTimePicker1, DateTimePicker2: MM/dd/yyyy, as '%m/%d/%Y' parses them
        Me.DateTimePicker1.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(590, 15)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker1.TabIndex = 2
        Me.DateTimePicker2.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(710, 15)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker2.TabIndex = 3
        'Button1
        Me.Button1.Location = New System.Drawing.Point(830, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 26)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Search"
        'ITalk_Button_23
        Me.ITalk_Button_23.Location = New System.Drawing.Point(930, 10)
        Me.ITalk_Button_23.Name = "ITalk_Button_23"
        Me.ITalk_Button_23.Size = New System.Drawing.Size(110, 30)
        Me.ITalk_Button_23.TabIndex = 5
        Me.ITalk_Button_23.Text = "Show All"
        'GroupBox2
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ListView6)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(900, 565)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Daily Expenses"
        'ListView6: columns in the order process_statement fills the sub-items
        Me.ListView6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40})
        Me.ListView6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView6.FullRowSelect = True
        Me.ListView6.GridLines = True
        Me.ListView6.Name = "ListView6"
        Me.ListView6.TabIndex = 0
        Me.ListView6.View = System.Windows.Forms.View.Details
        Me.ColumnHeader36.Text = "Date"
        Me.ColumnHeader36.Width = 100
        Me.ColumnHeader37.Text = "Reference ID"
        Me.ColumnHeader37.Width = 120
        Me.ColumnHeader38.Text = "Amount"
        Me.ColumnHeader38.Width = 100
        Me.ColumnHeader39.Text = "Description"
        Me.ColumnHeader39.Width = 300
        Me.ColumnHeader40.Text = "Posted By"
        Me.ColumnHeader40.Width = 120
        'GroupBox4
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Location = New System.Drawing.Point(920, 50)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(260, 70)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Total Expenses"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(10, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "0"
        'GroupBox3
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.ITalk_Button_25)
        Me.GroupBox3.Location = New System.Drawing.Point(920, 130)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(260, 70)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Export"
        'ITalk_Button_25
        Me.ITalk_Button_25.Location = New System.Drawing.Point(10, 25)
        Me.ITalk_Button_25.Name = "ITalk_Button_25"
        Me.ITalk_Button_25.Size = New System.Drawing.Size(240, 30)
        Me.ITalk_Button_25.TabIndex = 0
        Me.ITalk_Button_25.Text = "Export to Excel"
        'MetroTabPage4: company or payer statement
        Me.MetroTabPage4.Controls.Add(Me.Label10)
        Me.MetroTabPage4.Controls.Add(Me.ComboBox3)
        Me.MetroTabPage4.Controls.Add(Me.Label9)
        Me.MetroTabPage4.Controls.Add(Me.DateTimePicker3)
        Me.MetroTabPage4.Controls.Add(Me.DateTimePicker4)
        Me.MetroTabPage4.Controls.Add(Me.Button2)
        Me.MetroTabPage4.Controls.Add(Me.ITalk_Button_24)
        Me.MetroTabPage4.Controls.Add(Me.ITalk_TabControl2)
        Me.MetroTabPage4.Location = New System.Drawing.Point(4, 22)
        Me.MetroTabPage4.Name = "MetroTabPage4"
        Me.MetroTabPage4.Size = New System.Drawing.Size(1192, 628)
        Me.MetroTabPage4.TabIndex = 3
        Me.MetroTabPage4.Text = "Company Statement"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Company:"
        'ComboBox3
        Me.ComboBox3.Location = New System.Drawing.Point(75, 15)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox3.TabIndex = 0
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(335, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "From, to:"
        'DateTimePicker3, DateTimePicker4: long dates, as '%W, %M %d, %Y' parses them
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.DateTimePicker3.Location = New System.Drawing.Point(395, 15)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(220, 20)
        Me.DateTimePicker3.TabIndex = 1
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.DateTimePicker4.Location = New System.Drawing.Point(625, 15)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(220, 20)
        Me.DateTimePicker4.TabIndex = 2
        'Button2
        Me.Button2.Location = New System.Drawing.Point(855, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 26)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Generate"
        'ITalk_Button_24
        Me.ITalk_Button_24.Location = New System.Drawing.Point(955, 10)
        Me.ITalk_Button_24.Name = "ITalk_Button_24"
        Me.ITalk_Button_24.Size = New System.Drawing.Size(130, 30)
        Me.ITalk_Button_24.TabIndex = 4
        Me.ITalk_Button_24.Text = "Export to Excel"
        'ITalk_TabControl2
        Me.ITalk_TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage6)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage7)
        Me.ITalk_TabControl2.Location = New System.Drawing.Point(10, 50)
        Me.ITalk_TabControl2.Name = "ITalk_TabControl2"
        Me.ITalk_TabControl2.SelectedIndex = 0
        Me.ITalk_TabControl2.Size = New System.Drawing.Size(1170, 565)
        Me.ITalk_TabControl2.TabIndex = 5
        Me.TabPage6.Controls.Add(Me.DataGridView1)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Payments"
        Me.TabPage7.Controls.Add(Me.DataGridView2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Drugs and Tests"
        'DataGridView1: cells by index as loadallvalues and loadamount_figures fill them
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column11, Me.Column1, Me.Column9, Me.Column10, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.TabIndex = 0
        Me.Column11.HeaderText = "No."
        Me.Column11.Name = "Column11"
        Me.Column1.HeaderText = "Date"
        Me.Column1.Name = "Column1"
        Me.Column9.HeaderText = "Reg No"
        Me.Column9.Name = "Column9"
        Me.Column10.HeaderText = "Visit ID"
        Me.Column10.Name = "Column10"
        Me.Column2.HeaderText = "Payer No."
        Me.Column2.Name = "Column2"
        Me.Column3.HeaderText = "Name"
        Me.Column3.Name = "Column3"
        Me.Column4.HeaderText = "Registration/Consultation"
        Me.Column4.Name = "Column4"
        Me.Column5.HeaderText = "Drugs"
        Me.Column5.Name = "Column5"
        Me.Column6.HeaderText = "Lab/Scan"
        Me.Column6.Name = "Column6"
        Me.Column7.HeaderText = "OPD Charges"
        Me.Column7.Name = "Column7"
        Me.Column8.HeaderText = "Misc"
        Me.Column8.Name = "Column8"
        'DataGridView2: cells by index as loadallvalues2 and loaditemslist fill them
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.TabIndex = 0
        Me.DataGridViewTextBoxColumn1.HeaderText = "No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Reg No"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Payer No."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Drugs"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tests"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        'runmerge, runmerge2: the exports report each row written
        Me.runmerge.WorkerReportsProgress = True
        Me.runmerge2.WorkerReportsProgress = True
        'accounts_main
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 700)
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ITalk_MenuStrip1)
        Me.MainMenuStrip = Me.ITalk_MenuStrip1
        Me.Name = "accounts_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts"
        Me.ITalk_MenuStrip1.ResumeLayout(False)
        Me.ITalk_MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MetroTabControl1.ResumeLayout(False)
        Me.MetroTabPage1.ResumeLayout(False)
        Me.ITalk_Panel1.ResumeLayout(False)
        Me.ITalk_Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.MetroTabPage2.ResumeLayout(False)
        Me.MetroTabPage2.PerformLayout()
        Me.ITalk_TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MetroTabPage3.ResumeLayout(False)
        Me.MetroTabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.MetroTabPage4.ResumeLayout(False)
        Me.MetroTabPage4.PerformLayout()
        Me.ITalk_TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents ITalk_MenuStrip1 As iTalk.iTalk_MenuStrip
    Friend WithEvents HomeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripMenuItem
    Friend WithEvents ClinicalsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents RadiologyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents LogOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents MetroTabControl1 As MetroFramework.Controls.MetroTabControl
    Friend WithEvents MetroTabPage1 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ITalk_Panel1 As iTalk.iTalk_Panel
    Friend WithEvents MetroLabel11 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel50 As MetroFramework.Controls.MetroLabel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents MetroTextBox11 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTabPage2 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents ITalk_Button_11 As iTalk.iTalk_Button_1
    Friend WithEvents ITalk_TabControl1 As iTalk.iTalk_TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents MetroTabPage3 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents ITalk_Button_12 As iTalk.iTalk_Button_1
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents DateTimePicker9 As DateTimePicker
    Friend WithEvents Label71 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents DateTimePicker10 As DateTimePicker
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ITalk_Button_21 As iTalk.iTalk_Button_2
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ListView2 As ListView
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ListView3 As ListView
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ListView4 As ListView
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ListView5 As ListView
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
End Class
