<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class consultation
    Inherits Syncfusion.WinForms.Controls.SfForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(consultation))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ITalk_TabControl1 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.MetroLabel2 = New MetroFramework.Controls.MetroLabel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MetroLabel6 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel5 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel4 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel3 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel1 = New MetroFramework.Controls.MetroLabel()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.MetroLabel29 = New MetroFramework.Controls.MetroLabel()
        Me.ITalk_Button_211 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.MetroLabel30 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel31 = New MetroFramework.Controls.MetroLabel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListView11 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MetroLabel28 = New MetroFramework.Controls.MetroLabel()
        Me.ITalk_Button_210 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.MetroLabel27 = New MetroFramework.Controls.MetroLabel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ListView10 = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MetroLabel26 = New MetroFramework.Controls.MetroLabel()
        Me.ITalk_Button_29 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ListView9 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ITalk_TabControl2 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ITalk_Button_22 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ITalk_Button_23 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ITalk_Button_24 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ITalk_Button_25 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ITalk_Button_26 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ITalk_Button_27 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ListView7 = New System.Windows.Forms.ListView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ITalk_Button_28 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.MetroLabel25 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel24 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel23 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel22 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel21 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel20 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel19 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel18 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel17 = New MetroFramework.Controls.MetroLabel()
        Me.ListView8 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ContextMenuallergy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenudiagcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenutreatment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ITalk_Button_213 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ITalk_TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ITalk_TabControl2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.ContextMenuallergy.SuspendLayout()
        Me.ContextMenudiagcon.SuspendLayout()
        Me.ContextMenutreatment.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(2, 597)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1220, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(2, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1214, 540)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.ITalk_TabControl1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1206, 507)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Observation"
        '
        'ITalk_TabControl1
        '
        Me.ITalk_TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.ITalk_TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage5)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage6)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage14)
        Me.ITalk_TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.ITalk_TabControl1.ItemSize = New System.Drawing.Size(44, 135)
        Me.ITalk_TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.ITalk_TabControl1.Multiline = True
        Me.ITalk_TabControl1.Name = "ITalk_TabControl1"
        Me.ITalk_TabControl1.SelectedIndex = 0
        Me.ITalk_TabControl1.Size = New System.Drawing.Size(1200, 501)
        Me.ITalk_TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.ITalk_TabControl1.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Controls.Add(Me.RadioButton2)
        Me.TabPage5.Controls.Add(Me.RadioButton1)
        Me.TabPage5.Controls.Add(Me.TextBox3)
        Me.TabPage5.Controls.Add(Me.TextBox2)
        Me.TabPage5.Controls.Add(Me.TextBox1)
        Me.TabPage5.Controls.Add(Me.ComboBox2)
        Me.TabPage5.Controls.Add(Me.NumericUpDown1)
        Me.TabPage5.Controls.Add(Me.MetroLabel2)
        Me.TabPage5.Controls.Add(Me.ComboBox1)
        Me.TabPage5.Controls.Add(Me.MetroLabel6)
        Me.TabPage5.Controls.Add(Me.MetroLabel5)
        Me.TabPage5.Controls.Add(Me.MetroLabel4)
        Me.TabPage5.Controls.Add(Me.MetroLabel3)
        Me.TabPage5.Controls.Add(Me.MetroLabel1)
        Me.TabPage5.Location = New System.Drawing.Point(139, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1057, 493)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "History and Examination"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox12)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox11)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(286, 335)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(673, 129)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'CheckBox12
        '
        Me.CheckBox12.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox12.Location = New System.Drawing.Point(265, 90)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(247, 33)
        Me.CheckBox12.TabIndex = 6
        Me.CheckBox12.Text = "Loss of Bowel Control"
        Me.CheckBox12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox6.Location = New System.Drawing.Point(265, 53)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(247, 33)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "Loss of bradder control"
        Me.CheckBox6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox10.Location = New System.Drawing.Point(13, 90)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox10.TabIndex = 8
        Me.CheckBox10.Text = "Diarrhoea"
        Me.CheckBox10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'CheckBox11
        '
        Me.CheckBox11.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox11.Location = New System.Drawing.Point(139, 90)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox11.TabIndex = 5
        Me.CheckBox11.Text = "Flu"
        Me.CheckBox11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox7.Location = New System.Drawing.Point(139, 53)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Text = "Cold"
        Me.CheckBox7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox8.Location = New System.Drawing.Point(13, 53)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox8.TabIndex = 2
        Me.CheckBox8.Text = "Abdominal Pains"
        Me.CheckBox8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox4.Location = New System.Drawing.Point(391, 16)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(122, 33)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Dizziness"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox3.Location = New System.Drawing.Point(265, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "Cough"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox2.Location = New System.Drawing.Point(139, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "Nausea"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(13, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 33)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Headache"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1051, 28)
        Me.Panel5.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1051, 28)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "History and Examination"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton2
        '
        Me.RadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.RadioButton2.Location = New System.Drawing.Point(468, 281)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(176, 43)
        Me.RadioButton2.TabIndex = 8
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "No"
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.RadioButton1.Location = New System.Drawing.Point(286, 281)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(176, 43)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Yes"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.TextBox3.Location = New System.Drawing.Point(286, 217)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(673, 52)
        Me.TextBox3.TabIndex = 6
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.TextBox2.Location = New System.Drawing.Point(286, 153)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(673, 52)
        Me.TextBox2.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.TextBox1.Location = New System.Drawing.Point(286, 89)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(673, 52)
        Me.TextBox1.TabIndex = 4
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.ComboBox2.Location = New System.Drawing.Point(726, 50)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(233, 29)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Tag = ""
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(651, 50)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(63, 29)
        Me.NumericUpDown1.TabIndex = 2
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroLabel2.Location = New System.Drawing.Point(615, 53)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(26, 19)
        Me.MetroLabel2.TabIndex = 13
        Me.MetroLabel2.Text = "for"
        Me.MetroLabel2.UseCustomBackColor = True
        Me.MetroLabel2.UseCustomForeColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(286, 50)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(320, 29)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Tag = ""
        '
        'MetroLabel6
        '
        Me.MetroLabel6.AutoSize = True
        Me.MetroLabel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MetroLabel6.Location = New System.Drawing.Point(147, 289)
        Me.MetroLabel6.Name = "MetroLabel6"
        Me.MetroLabel6.Size = New System.Drawing.Size(108, 19)
        Me.MetroLabel6.TabIndex = 2
        Me.MetroLabel6.Text = "Smoking History:"
        Me.MetroLabel6.UseCustomBackColor = True
        Me.MetroLabel6.UseCustomForeColor = True
        '
        'MetroLabel5
        '
        Me.MetroLabel5.AutoSize = True
        Me.MetroLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MetroLabel5.Location = New System.Drawing.Point(139, 217)
        Me.MetroLabel5.Name = "MetroLabel5"
        Me.MetroLabel5.Size = New System.Drawing.Size(116, 19)
        Me.MetroLabel5.TabIndex = 2
        Me.MetroLabel5.Text = "Examination Note:"
        Me.MetroLabel5.UseCustomBackColor = True
        Me.MetroLabel5.UseCustomForeColor = True
        '
        'MetroLabel4
        '
        Me.MetroLabel4.AutoSize = True
        Me.MetroLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MetroLabel4.Location = New System.Drawing.Point(169, 153)
        Me.MetroLabel4.Name = "MetroLabel4"
        Me.MetroLabel4.Size = New System.Drawing.Size(86, 19)
        Me.MetroLabel4.TabIndex = 2
        Me.MetroLabel4.Text = "History Note:"
        Me.MetroLabel4.UseCustomBackColor = True
        Me.MetroLabel4.UseCustomForeColor = True
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MetroLabel3.Location = New System.Drawing.Point(110, 89)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(145, 19)
        Me.MetroLabel3.TabIndex = 2
        Me.MetroLabel3.Text = "Chief Complaint Notes:"
        Me.MetroLabel3.UseCustomBackColor = True
        Me.MetroLabel3.UseCustomForeColor = True
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MetroLabel1.Location = New System.Drawing.Point(144, 50)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(111, 19)
        Me.MetroLabel1.TabIndex = 2
        Me.MetroLabel1.Text = "Chief Complaint :"
        Me.MetroLabel1.UseCustomBackColor = True
        Me.MetroLabel1.UseCustomForeColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.Panel14)
        Me.TabPage6.Controls.Add(Me.Panel16)
        Me.TabPage6.Controls.Add(Me.Panel17)
        Me.TabPage6.Controls.Add(Me.Panel18)
        Me.TabPage6.Controls.Add(Me.Panel19)
        Me.TabPage6.Controls.Add(Me.Panel4)
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.Location = New System.Drawing.Point(139, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1057, 493)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Vitals"
        '
        'Panel14
        '
        Me.Panel14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel14.BackColor = System.Drawing.Color.MintCream
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.TextBox9)
        Me.Panel14.Controls.Add(Me.Label13)
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Location = New System.Drawing.Point(17, 308)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(515, 74)
        Me.Panel14.TabIndex = 28
        '
        'TextBox9
        '
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox9.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.TextBox9.Location = New System.Drawing.Point(105, 0)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(406, 70)
        Me.TextBox9.TabIndex = 4
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Weight"
        '
        'Panel15
        '
        Me.Panel15.Location = New System.Drawing.Point(1, 90)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(772, 93)
        Me.Panel15.TabIndex = 2
        '
        'Panel16
        '
        Me.Panel16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel16.BackColor = System.Drawing.Color.LavenderBlush
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.TextBox11)
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Location = New System.Drawing.Point(17, 402)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(515, 74)
        Me.Panel16.TabIndex = 29
        '
        'TextBox11
        '
        Me.TextBox11.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox11.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.TextBox11.Location = New System.Drawing.Point(105, 0)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(406, 70)
        Me.TextBox11.TabIndex = 5
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 17)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Height"
        '
        'Panel17
        '
        Me.Panel17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel17.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.TextBox12)
        Me.Panel17.Controls.Add(Me.Label15)
        Me.Panel17.Location = New System.Drawing.Point(17, 218)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(515, 74)
        Me.Panel17.TabIndex = 26
        '
        'TextBox12
        '
        Me.TextBox12.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox12.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.TextBox12.Location = New System.Drawing.Point(105, 0)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(406, 70)
        Me.TextBox12.TabIndex = 3
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 17)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Temperature"
        '
        'Panel18
        '
        Me.Panel18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel18.BackColor = System.Drawing.Color.Beige
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.TextBox13)
        Me.Panel18.Controls.Add(Me.Label16)
        Me.Panel18.Location = New System.Drawing.Point(17, 131)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(515, 74)
        Me.Panel18.TabIndex = 25
        '
        'TextBox13
        '
        Me.TextBox13.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox13.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.TextBox13.Location = New System.Drawing.Point(105, 0)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(406, 70)
        Me.TextBox13.TabIndex = 2
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 17)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Blood Pressure"
        '
        'Panel19
        '
        Me.Panel19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel19.BackColor = System.Drawing.Color.Cornsilk
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.TextBox14)
        Me.Panel19.Controls.Add(Me.Label17)
        Me.Panel19.Location = New System.Drawing.Point(17, 40)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(515, 74)
        Me.Panel19.TabIndex = 27
        '
        'TextBox14
        '
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Right
        Me.TextBox14.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.TextBox14.Location = New System.Drawing.Point(105, 0)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(406, 70)
        Me.TextBox14.TabIndex = 1
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Pulse"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1051, 28)
        Me.Panel4.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1051, 28)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Vitals"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(590, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(409, 159)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calculated BMI"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Segoe UI", 30.0!)
        Me.TextBox4.Location = New System.Drawing.Point(19, 34)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(372, 103)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage14.Controls.Add(Me.GroupBox11)
        Me.TabPage14.Controls.Add(Me.Panel3)
        Me.TabPage14.Controls.Add(Me.ListView11)
        Me.TabPage14.Location = New System.Drawing.Point(139, 4)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(1057, 493)
        Me.TabPage14.TabIndex = 2
        Me.TabPage14.Text = "Allergies"
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.BackColor = System.Drawing.Color.MintCream
        Me.GroupBox11.Controls.Add(Me.MetroLabel29)
        Me.GroupBox11.Controls.Add(Me.ITalk_Button_211)
        Me.GroupBox11.Controls.Add(Me.ComboBox18)
        Me.GroupBox11.Controls.Add(Me.ComboBox19)
        Me.GroupBox11.Controls.Add(Me.TextBox6)
        Me.GroupBox11.Controls.Add(Me.MetroLabel30)
        Me.GroupBox11.Controls.Add(Me.MetroLabel31)
        Me.GroupBox11.Controls.Add(Me.GroupBox9)
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox11.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 41)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1044, 100)
        Me.GroupBox11.TabIndex = 33
        Me.GroupBox11.TabStop = False
        '
        'MetroLabel29
        '
        Me.MetroLabel29.AutoSize = True
        Me.MetroLabel29.BackColor = System.Drawing.Color.MintCream
        Me.MetroLabel29.Location = New System.Drawing.Point(6, 22)
        Me.MetroLabel29.Name = "MetroLabel29"
        Me.MetroLabel29.Size = New System.Drawing.Size(57, 19)
        Me.MetroLabel29.TabIndex = 28
        Me.MetroLabel29.Text = "Allergy :"
        Me.MetroLabel29.UseCustomBackColor = True
        Me.MetroLabel29.UseCustomForeColor = True
        '
        'ITalk_Button_211
        '
        Me.ITalk_Button_211.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_211.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_211.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_211.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_211.Image = Nothing
        Me.ITalk_Button_211.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_211.Location = New System.Drawing.Point(937, 31)
        Me.ITalk_Button_211.Name = "ITalk_Button_211"
        Me.ITalk_Button_211.Size = New System.Drawing.Size(101, 47)
        Me.ITalk_Button_211.TabIndex = 32
        Me.ITalk_Button_211.Text = "Add to Save"
        Me.ITalk_Button_211.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox18
        '
        Me.ComboBox18.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"ACE inhibitors", "ARBs (angiotensin II receptor blockers)", "Aspirin", "Cephalosporins", "Codeine", "Erythromycins", "Heparins", "Morphine", "NSAIDs", "Penicillins", "Statins", "Sulfonamides ", "Beef", "Caffeine", "Chocolate", "Dairy food", "Eggs", "Fish", "Milk protein", "Peanuts", "Shellfish", "Soy", "Strawberries", "Wheat", "Adhesive tape", "Bee stings", "Dust", "Latex", "Mold", "Pollen", "Ragweed "})
        Me.ComboBox18.Location = New System.Drawing.Point(6, 44)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(205, 25)
        Me.ComboBox18.TabIndex = 1
        '
        'ComboBox19
        '
        Me.ComboBox19.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"Unknown", "Anaemia", "Anaphylaxis", "Angioedema", "Arrhythmia", "Bronchospasm", "Cough", "Diarrhea", "Dystonia", "Fever", "Flushing", "GI upset ", "Headache", "Hepatotoxicity", "Hives", "Hypertension", "Itching", "Mental status change", "Musculoskeletal pain", "Myalgia", "Rash "})
        Me.ComboBox19.Location = New System.Drawing.Point(222, 44)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(208, 25)
        Me.ComboBox19.TabIndex = 2
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.TextBox6.Location = New System.Drawing.Point(711, 36)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(212, 47)
        Me.TextBox6.TabIndex = 4
        '
        'MetroLabel30
        '
        Me.MetroLabel30.AutoSize = True
        Me.MetroLabel30.BackColor = System.Drawing.Color.MintCream
        Me.MetroLabel30.Location = New System.Drawing.Point(222, 22)
        Me.MetroLabel30.Name = "MetroLabel30"
        Me.MetroLabel30.Size = New System.Drawing.Size(66, 19)
        Me.MetroLabel30.TabIndex = 28
        Me.MetroLabel30.Text = "Reaction :"
        Me.MetroLabel30.UseCustomBackColor = True
        Me.MetroLabel30.UseCustomForeColor = True
        '
        'MetroLabel31
        '
        Me.MetroLabel31.AutoSize = True
        Me.MetroLabel31.BackColor = System.Drawing.Color.MintCream
        Me.MetroLabel31.Location = New System.Drawing.Point(711, 14)
        Me.MetroLabel31.Name = "MetroLabel31"
        Me.MetroLabel31.Size = New System.Drawing.Size(75, 19)
        Me.MetroLabel31.TabIndex = 28
        Me.MetroLabel31.Text = "Comment :"
        Me.MetroLabel31.UseCustomBackColor = True
        Me.MetroLabel31.UseCustomForeColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton12)
        Me.GroupBox9.Controls.Add(Me.RadioButton8)
        Me.GroupBox9.Controls.Add(Me.RadioButton11)
        Me.GroupBox9.Location = New System.Drawing.Point(436, 19)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(260, 66)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Severity"
        '
        'RadioButton12
        '
        Me.RadioButton12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton12.Location = New System.Drawing.Point(173, 20)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(79, 39)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Severe"
        Me.RadioButton12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton12.UseVisualStyleBackColor = False
        '
        'RadioButton8
        '
        Me.RadioButton8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton8.Location = New System.Drawing.Point(87, 20)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(80, 39)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Moderate"
        Me.RadioButton8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton8.UseVisualStyleBackColor = False
        '
        'RadioButton11
        '
        Me.RadioButton11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton11.Location = New System.Drawing.Point(9, 20)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(72, 39)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Mild"
        Me.RadioButton11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton11.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1051, 35)
        Me.Panel3.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1051, 35)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Allergies"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView11
        '
        Me.ListView11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView11.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.ListView11.FullRowSelect = True
        Me.ListView11.GridLines = True
        Me.ListView11.Location = New System.Drawing.Point(6, 144)
        Me.ListView11.MultiSelect = False
        Me.ListView11.Name = "ListView11"
        Me.ListView11.OwnerDraw = True
        Me.ListView11.Size = New System.Drawing.Size(1045, 343)
        Me.ListView11.TabIndex = 0
        Me.ListView11.UseCompatibleStateImageBehavior = False
        Me.ListView11.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Allergen"
        Me.ColumnHeader3.Width = 255
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Reaction"
        Me.ColumnHeader4.Width = 228
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Severity"
        Me.ColumnHeader5.Width = 202
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Comment"
        Me.ColumnHeader6.Width = 295
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1206, 507)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Diagnosis"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.MetroLabel28)
        Me.GroupBox6.Controls.Add(Me.ITalk_Button_210)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox6.Controls.Add(Me.MetroLabel27)
        Me.GroupBox6.Controls.Add(Me.GroupBox10)
        Me.GroupBox6.Controls.Add(Me.ComboBox17)
        Me.GroupBox6.Controls.Add(Me.ListView10)
        Me.GroupBox6.Controls.Add(Me.Panel2)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 220)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1183, 271)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        '
        'MetroLabel28
        '
        Me.MetroLabel28.AutoSize = True
        Me.MetroLabel28.BackColor = System.Drawing.SystemColors.Control
        Me.MetroLabel28.Location = New System.Drawing.Point(662, 58)
        Me.MetroLabel28.Name = "MetroLabel28"
        Me.MetroLabel28.Size = New System.Drawing.Size(43, 19)
        Me.MetroLabel28.TabIndex = 33
        Me.MetroLabel28.Text = "Date :"
        Me.MetroLabel28.UseCustomBackColor = True
        Me.MetroLabel28.UseCustomForeColor = True
        '
        'ITalk_Button_210
        '
        Me.ITalk_Button_210.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_210.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_210.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_210.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_210.Image = Nothing
        Me.ITalk_Button_210.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_210.Location = New System.Drawing.Point(978, 72)
        Me.ITalk_Button_210.Name = "ITalk_Button_210"
        Me.ITalk_Button_210.Size = New System.Drawing.Size(198, 36)
        Me.ITalk_Button_210.TabIndex = 26
        Me.ITalk_Button_210.Text = "Add to Save"
        Me.ITalk_Button_210.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(662, 80)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(250, 29)
        Me.DateTimePicker1.TabIndex = 28
        '
        'MetroLabel27
        '
        Me.MetroLabel27.AutoSize = True
        Me.MetroLabel27.BackColor = System.Drawing.SystemColors.Control
        Me.MetroLabel27.Location = New System.Drawing.Point(6, 57)
        Me.MetroLabel27.Name = "MetroLabel27"
        Me.MetroLabel27.Size = New System.Drawing.Size(73, 19)
        Me.MetroLabel27.TabIndex = 32
        Me.MetroLabel27.Text = "Condition :"
        Me.MetroLabel27.UseCustomBackColor = True
        Me.MetroLabel27.UseCustomForeColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.MintCream
        Me.GroupBox10.Controls.Add(Me.RadioButton7)
        Me.GroupBox10.Controls.Add(Me.RadioButton9)
        Me.GroupBox10.Controls.Add(Me.RadioButton10)
        Me.GroupBox10.Location = New System.Drawing.Point(304, 51)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(306, 61)
        Me.GroupBox10.TabIndex = 30
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Status"
        '
        'RadioButton7
        '
        Me.RadioButton7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton7.Location = New System.Drawing.Point(202, 21)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton7.TabIndex = 27
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "History of"
        Me.RadioButton7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'RadioButton9
        '
        Me.RadioButton9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton9.Location = New System.Drawing.Point(104, 21)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton9.TabIndex = 27
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Inactive"
        Me.RadioButton9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton9.UseVisualStyleBackColor = False
        '
        'RadioButton10
        '
        Me.RadioButton10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton10.Location = New System.Drawing.Point(6, 21)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton10.TabIndex = 26
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Active"
        Me.RadioButton10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton10.UseVisualStyleBackColor = False
        '
        'ComboBox17
        '
        Me.ComboBox17.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(6, 79)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(284, 29)
        Me.ComboBox17.TabIndex = 29
        Me.ComboBox17.Tag = ""
        '
        'ListView10
        '
        Me.ListView10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView10.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListView10.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.ListView10.FullRowSelect = True
        Me.ListView10.GridLines = True
        Me.ListView10.Location = New System.Drawing.Point(6, 114)
        Me.ListView10.Name = "ListView10"
        Me.ListView10.OwnerDraw = True
        Me.ListView10.Size = New System.Drawing.Size(1170, 156)
        Me.ListView10.TabIndex = 28
        Me.ListView10.UseCompatibleStateImageBehavior = False
        Me.ListView10.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Condition"
        Me.ColumnHeader10.Width = 417
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Status"
        Me.ColumnHeader11.Width = 383
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Date"
        Me.ColumnHeader12.Width = 335
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1177, 28)
        Me.Panel2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1177, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Condition"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.MetroLabel26)
        Me.GroupBox5.Controls.Add(Me.ITalk_Button_29)
        Me.GroupBox5.Controls.Add(Me.ListView9)
        Me.GroupBox5.Controls.Add(Me.GroupBox8)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.ComboBox16)
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1183, 221)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'MetroLabel26
        '
        Me.MetroLabel26.AutoSize = True
        Me.MetroLabel26.BackColor = System.Drawing.SystemColors.Control
        Me.MetroLabel26.Location = New System.Drawing.Point(7, 61)
        Me.MetroLabel26.Name = "MetroLabel26"
        Me.MetroLabel26.Size = New System.Drawing.Size(71, 19)
        Me.MetroLabel26.TabIndex = 27
        Me.MetroLabel26.Text = "Diagnosis :"
        Me.MetroLabel26.UseCustomBackColor = True
        Me.MetroLabel26.UseCustomForeColor = True
        '
        'ITalk_Button_29
        '
        Me.ITalk_Button_29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_29.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_29.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_29.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_29.Image = Nothing
        Me.ITalk_Button_29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_29.Location = New System.Drawing.Point(978, 65)
        Me.ITalk_Button_29.Name = "ITalk_Button_29"
        Me.ITalk_Button_29.Size = New System.Drawing.Size(199, 36)
        Me.ITalk_Button_29.TabIndex = 26
        Me.ITalk_Button_29.Text = "Add to Save"
        Me.ITalk_Button_29.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ListView9
        '
        Me.ListView9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView9.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.ListView9.FullRowSelect = True
        Me.ListView9.GridLines = True
        Me.ListView9.Location = New System.Drawing.Point(7, 118)
        Me.ListView9.Name = "ListView9"
        Me.ListView9.OwnerDraw = True
        Me.ListView9.Size = New System.Drawing.Size(1170, 97)
        Me.ListView9.TabIndex = 2
        Me.ListView9.UseCompatibleStateImageBehavior = False
        Me.ListView9.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Diagnosis"
        Me.ColumnHeader7.Width = 361
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Order"
        Me.ColumnHeader8.Width = 348
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Certainty"
        Me.ColumnHeader9.Width = 256
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Beige
        Me.GroupBox8.Controls.Add(Me.RadioButton5)
        Me.GroupBox8.Controls.Add(Me.RadioButton6)
        Me.GroupBox8.Location = New System.Drawing.Point(535, 56)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(204, 58)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Certainty"
        '
        'RadioButton5
        '
        Me.RadioButton5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton5.Location = New System.Drawing.Point(104, 19)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton5.TabIndex = 27
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Presumed"
        Me.RadioButton5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton6.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton6.TabIndex = 26
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Confirmed"
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Cornsilk
        Me.GroupBox7.Controls.Add(Me.RadioButton3)
        Me.GroupBox7.Controls.Add(Me.RadioButton4)
        Me.GroupBox7.Location = New System.Drawing.Point(305, 53)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(204, 61)
        Me.GroupBox7.TabIndex = 25
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Order"
        '
        'RadioButton3
        '
        Me.RadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton3.Location = New System.Drawing.Point(104, 21)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton3.TabIndex = 27
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Secondary"
        Me.RadioButton3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton4.Location = New System.Drawing.Point(6, 21)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(92, 32)
        Me.RadioButton4.TabIndex = 26
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Primary"
        Me.RadioButton4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'ComboBox16
        '
        Me.ComboBox16.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(7, 83)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(284, 29)
        Me.ComboBox16.TabIndex = 24
        Me.ComboBox16.Tag = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1177, 28)
        Me.Panel1.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.OrangeRed
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1177, 28)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Diagnosis"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ITalk_TabControl2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1206, 507)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Investigation"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ITalk_TabControl2
        '
        Me.ITalk_TabControl2.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.ITalk_TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage7)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage8)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage9)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage10)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage11)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage12)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage13)
        Me.ITalk_TabControl2.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.ITalk_TabControl2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_TabControl2.ItemSize = New System.Drawing.Size(44, 135)
        Me.ITalk_TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.ITalk_TabControl2.Multiline = True
        Me.ITalk_TabControl2.Name = "ITalk_TabControl2"
        Me.ITalk_TabControl2.SelectedIndex = 0
        Me.ITalk_TabControl2.Size = New System.Drawing.Size(1200, 491)
        Me.ITalk_TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.ITalk_TabControl2.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.ITalk_Button_21)
        Me.TabPage7.Controls.Add(Me.Panel6)
        Me.TabPage7.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage7.Controls.Add(Me.ListView1)
        Me.TabPage7.Controls.Add(Me.ComboBox3)
        Me.TabPage7.Location = New System.Drawing.Point(139, 4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "HAEMATOLOGY"
        '
        'ITalk_Button_21
        '
        Me.ITalk_Button_21.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_21.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_21.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_21.Image = Nothing
        Me.ITalk_Button_21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_21.Location = New System.Drawing.Point(335, 219)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(138, 29)
        Me.ITalk_Button_21.TabIndex = 14
        Me.ITalk_Button_21.Text = "Add"
        Me.ITalk_Button_21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1051, 28)
        Me.Panel6.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1051, 28)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Haematology"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(20, 38)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1012, 172)
        Me.FlowLayoutPanel1.TabIndex = 16
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(20, 258)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1012, 217)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Lid5A7E7T.png")
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(20, 219)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(309, 29)
        Me.ComboBox3.TabIndex = 13
        Me.ComboBox3.Tag = ""
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage8.Controls.Add(Me.FlowLayoutPanel2)
        Me.TabPage8.Controls.Add(Me.Panel7)
        Me.TabPage8.Controls.Add(Me.ITalk_Button_22)
        Me.TabPage8.Controls.Add(Me.ComboBox4)
        Me.TabPage8.Controls.Add(Me.ListView2)
        Me.TabPage8.Location = New System.Drawing.Point(139, 4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "IMMUNOLOGY"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(21, 39)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1009, 172)
        Me.FlowLayoutPanel2.TabIndex = 19
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1051, 28)
        Me.Panel7.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1051, 28)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Immunology"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Button_22
        '
        Me.ITalk_Button_22.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_22.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_22.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_22.Image = Nothing
        Me.ITalk_Button_22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_22.Location = New System.Drawing.Point(341, 222)
        Me.ITalk_Button_22.Name = "ITalk_Button_22"
        Me.ITalk_Button_22.Size = New System.Drawing.Size(138, 29)
        Me.ITalk_Button_22.TabIndex = 17
        Me.ITalk_Button_22.Text = "Add"
        Me.ITalk_Button_22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(21, 222)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(314, 29)
        Me.ComboBox4.TabIndex = 16
        Me.ComboBox4.Tag = ""
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView2.LargeImageList = Me.ImageList1
        Me.ListView2.Location = New System.Drawing.Point(21, 257)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(1009, 217)
        Me.ListView2.SmallImageList = Me.ImageList1
        Me.ListView2.TabIndex = 15
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.List
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.FlowLayoutPanel3)
        Me.TabPage9.Controls.Add(Me.Panel8)
        Me.TabPage9.Controls.Add(Me.ITalk_Button_23)
        Me.TabPage9.Controls.Add(Me.ComboBox5)
        Me.TabPage9.Controls.Add(Me.ListView3)
        Me.TabPage9.Location = New System.Drawing.Point(139, 4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "CHEMICAL PATHOLOGY"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(21, 41)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(1009, 172)
        Me.FlowLayoutPanel3.TabIndex = 22
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1051, 28)
        Me.Panel8.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1051, 28)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Chemical Pathology"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Button_23
        '
        Me.ITalk_Button_23.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_23.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_23.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_23.Image = Nothing
        Me.ITalk_Button_23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_23.Location = New System.Drawing.Point(339, 221)
        Me.ITalk_Button_23.Name = "ITalk_Button_23"
        Me.ITalk_Button_23.Size = New System.Drawing.Size(138, 29)
        Me.ITalk_Button_23.TabIndex = 20
        Me.ITalk_Button_23.Text = "Add"
        Me.ITalk_Button_23.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox5
        '
        Me.ComboBox5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(21, 221)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(312, 29)
        Me.ComboBox5.TabIndex = 19
        Me.ComboBox5.Tag = ""
        '
        'ListView3
        '
        Me.ListView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView3.LargeImageList = Me.ImageList1
        Me.ListView3.Location = New System.Drawing.Point(21, 258)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(1009, 219)
        Me.ListView3.SmallImageList = Me.ImageList1
        Me.ListView3.TabIndex = 18
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.List
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage10.Controls.Add(Me.FlowLayoutPanel4)
        Me.TabPage10.Controls.Add(Me.Panel9)
        Me.TabPage10.Controls.Add(Me.ITalk_Button_24)
        Me.TabPage10.Controls.Add(Me.ComboBox6)
        Me.TabPage10.Controls.Add(Me.ListView4)
        Me.TabPage10.Location = New System.Drawing.Point(139, 4)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage10.TabIndex = 3
        Me.TabPage10.Text = "ENDOCRINOLOGY"
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(20, 40)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(1008, 172)
        Me.FlowLayoutPanel4.TabIndex = 23
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1051, 28)
        Me.Panel9.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1051, 28)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Endocrinology"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Button_24
        '
        Me.ITalk_Button_24.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_24.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_24.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_24.Image = Nothing
        Me.ITalk_Button_24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_24.Location = New System.Drawing.Point(347, 226)
        Me.ITalk_Button_24.Name = "ITalk_Button_24"
        Me.ITalk_Button_24.Size = New System.Drawing.Size(129, 29)
        Me.ITalk_Button_24.TabIndex = 20
        Me.ITalk_Button_24.Text = "Add"
        Me.ITalk_Button_24.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox6
        '
        Me.ComboBox6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(20, 226)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(321, 29)
        Me.ComboBox6.TabIndex = 19
        Me.ComboBox6.Tag = ""
        '
        'ListView4
        '
        Me.ListView4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView4.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView4.LargeImageList = Me.ImageList1
        Me.ListView4.Location = New System.Drawing.Point(20, 267)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(1008, 205)
        Me.ListView4.SmallImageList = Me.ImageList1
        Me.ListView4.TabIndex = 18
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.List
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage11.Controls.Add(Me.FlowLayoutPanel5)
        Me.TabPage11.Controls.Add(Me.Panel10)
        Me.TabPage11.Controls.Add(Me.ITalk_Button_25)
        Me.TabPage11.Controls.Add(Me.ComboBox7)
        Me.TabPage11.Controls.Add(Me.ListView5)
        Me.TabPage11.Location = New System.Drawing.Point(139, 4)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage11.TabIndex = 4
        Me.TabPage11.Text = "HISTOLOGY"
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(22, 41)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(1011, 172)
        Me.FlowLayoutPanel5.TabIndex = 32
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1051, 28)
        Me.Panel10.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1051, 28)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Histology"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Button_25
        '
        Me.ITalk_Button_25.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_25.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_25.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_25.Image = Nothing
        Me.ITalk_Button_25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_25.Location = New System.Drawing.Point(345, 223)
        Me.ITalk_Button_25.Name = "ITalk_Button_25"
        Me.ITalk_Button_25.Size = New System.Drawing.Size(133, 29)
        Me.ITalk_Button_25.TabIndex = 24
        Me.ITalk_Button_25.Text = "Add"
        Me.ITalk_Button_25.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox7
        '
        Me.ComboBox7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(22, 223)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(313, 29)
        Me.ComboBox7.TabIndex = 23
        Me.ComboBox7.Tag = ""
        '
        'ListView5
        '
        Me.ListView5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView5.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView5.LargeImageList = Me.ImageList1
        Me.ListView5.Location = New System.Drawing.Point(22, 264)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(1011, 212)
        Me.ListView5.SmallImageList = Me.ImageList1
        Me.ListView5.TabIndex = 22
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.List
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage12.Controls.Add(Me.FlowLayoutPanel6)
        Me.TabPage12.Controls.Add(Me.Panel11)
        Me.TabPage12.Controls.Add(Me.ITalk_Button_26)
        Me.TabPage12.Controls.Add(Me.ComboBox8)
        Me.TabPage12.Controls.Add(Me.ListView6)
        Me.TabPage12.Location = New System.Drawing.Point(139, 4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage12.TabIndex = 5
        Me.TabPage12.Text = "MICROBIOLOGY"
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(19, 37)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(1011, 172)
        Me.FlowLayoutPanel6.TabIndex = 33
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1051, 28)
        Me.Panel11.TabIndex = 31
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1051, 28)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Microbiology"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Button_26
        '
        Me.ITalk_Button_26.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_26.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_26.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_26.Image = Nothing
        Me.ITalk_Button_26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_26.Location = New System.Drawing.Point(360, 219)
        Me.ITalk_Button_26.Name = "ITalk_Button_26"
        Me.ITalk_Button_26.Size = New System.Drawing.Size(115, 29)
        Me.ITalk_Button_26.TabIndex = 24
        Me.ITalk_Button_26.Text = "Add"
        Me.ITalk_Button_26.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox8
        '
        Me.ComboBox8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(19, 219)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(335, 29)
        Me.ComboBox8.TabIndex = 23
        Me.ComboBox8.Tag = ""
        '
        'ListView6
        '
        Me.ListView6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView6.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView6.LargeImageList = Me.ImageList1
        Me.ListView6.Location = New System.Drawing.Point(19, 259)
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(1011, 215)
        Me.ListView6.SmallImageList = Me.ImageList1
        Me.ListView6.TabIndex = 22
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.List
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage13.Controls.Add(Me.FlowLayoutPanel7)
        Me.TabPage13.Controls.Add(Me.Panel12)
        Me.TabPage13.Controls.Add(Me.ITalk_Button_27)
        Me.TabPage13.Controls.Add(Me.ComboBox9)
        Me.TabPage13.Controls.Add(Me.ListView7)
        Me.TabPage13.Location = New System.Drawing.Point(139, 4)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(1057, 483)
        Me.TabPage13.TabIndex = 6
        Me.TabPage13.Text = "ULTRASOUND"
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(23, 41)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(1011, 172)
        Me.FlowLayoutPanel7.TabIndex = 34
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(3, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1051, 28)
        Me.Panel12.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1051, 28)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ultrasound"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Button_27
        '
        Me.ITalk_Button_27.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_27.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_27.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_27.Image = Nothing
        Me.ITalk_Button_27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_27.Location = New System.Drawing.Point(349, 228)
        Me.ITalk_Button_27.Name = "ITalk_Button_27"
        Me.ITalk_Button_27.Size = New System.Drawing.Size(130, 29)
        Me.ITalk_Button_27.TabIndex = 24
        Me.ITalk_Button_27.Text = "Add"
        Me.ITalk_Button_27.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox9
        '
        Me.ComboBox9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(23, 228)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(320, 29)
        Me.ComboBox9.TabIndex = 23
        Me.ComboBox9.Tag = ""
        '
        'ListView7
        '
        Me.ListView7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView7.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ListView7.LargeImageList = Me.ImageList1
        Me.ListView7.Location = New System.Drawing.Point(23, 267)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(1011, 210)
        Me.ListView7.SmallImageList = Me.ImageList1
        Me.ListView7.TabIndex = 22
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.List
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1206, 507)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Treatment"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListView8)
        Me.SplitContainer1.Size = New System.Drawing.Size(1200, 501)
        Me.SplitContainer1.SplitterDistance = 344
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.ListBox2)
        Me.GroupBox4.Controls.Add(Me.ITalk_Button_28)
        Me.GroupBox4.Controls.Add(Me.ITalk_Button_11)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox4.Controls.Add(Me.ComboBox13)
        Me.GroupBox4.Controls.Add(Me.ComboBox12)
        Me.GroupBox4.Controls.Add(Me.ComboBox11)
        Me.GroupBox4.Controls.Add(Me.ComboBox14)
        Me.GroupBox4.Controls.Add(Me.ComboBox15)
        Me.GroupBox4.Controls.Add(Me.ComboBox10)
        Me.GroupBox4.Controls.Add(Me.MetroLabel25)
        Me.GroupBox4.Controls.Add(Me.MetroLabel24)
        Me.GroupBox4.Controls.Add(Me.MetroLabel23)
        Me.GroupBox4.Controls.Add(Me.MetroLabel22)
        Me.GroupBox4.Controls.Add(Me.MetroLabel21)
        Me.GroupBox4.Controls.Add(Me.MetroLabel20)
        Me.GroupBox4.Controls.Add(Me.MetroLabel19)
        Me.GroupBox4.Controls.Add(Me.MetroLabel18)
        Me.GroupBox4.Controls.Add(Me.MetroLabel17)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 501)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'ListBox2
        '
        Me.ListBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 17
        Me.ListBox2.Location = New System.Drawing.Point(99, 45)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(230, 72)
        Me.ListBox2.TabIndex = 69
        '
        'ITalk_Button_28
        '
        Me.ITalk_Button_28.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_28.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_28.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_28.Image = Nothing
        Me.ITalk_Button_28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_28.Location = New System.Drawing.Point(177, 449)
        Me.ITalk_Button_28.Name = "ITalk_Button_28"
        Me.ITalk_Button_28.Size = New System.Drawing.Size(141, 40)
        Me.ITalk_Button_28.TabIndex = 19
        Me.ITalk_Button_28.Text = "Clear"
        Me.ITalk_Button_28.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_11
        '
        Me.ITalk_Button_11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_11.Image = Nothing
        Me.ITalk_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_11.Location = New System.Drawing.Point(31, 449)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(140, 40)
        Me.ITalk_Button_11.TabIndex = 18
        Me.ITalk_Button_11.Text = "Add"
        Me.ITalk_Button_11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.TextBox5.Location = New System.Drawing.Point(17, 379)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(312, 64)
        Me.TextBox5.TabIndex = 9
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.BackColor = System.Drawing.Color.AliceBlue
        Me.NumericUpDown9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.NumericUpDown9.Location = New System.Drawing.Point(99, 253)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(230, 25)
        Me.NumericUpDown9.TabIndex = 6
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.BackColor = System.Drawing.Color.Snow
        Me.NumericUpDown8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.NumericUpDown8.Location = New System.Drawing.Point(99, 122)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(230, 25)
        Me.NumericUpDown8.TabIndex = 2
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.Color.LavenderBlush
        Me.ComboBox13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"Intramuscular", "Intravenous", "Oral", "Per Vaginal", "Sub Cutaneous", "Per Rectum", "Sub Lingual", "Nasograstric", "Intradermal", "Intraperitoneal", "Intrathecal", "Intrasseous", "Tropical", "Nasal", "Inhalation"})
        Me.ComboBox13.Location = New System.Drawing.Point(99, 220)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(230, 25)
        Me.ComboBox13.TabIndex = 5
        Me.ComboBox13.Tag = ""
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"Immediately", "Once a day", "Twice a day", "Thrice a day", "Four times a day", "Every Hour", "Every 2 Hours", "Every 3 Hours", "Every 4 Hours", "Every 6 Hours", "Every 8 Hours", "Every 12 Hours", "On alternate days", "Once a week", "Twice a week", "Thrice a week", "Every 2 weeks", "Every 3 weeks", "Once a month", "Five times a day", "Four days a week", "Five days a week", "Six days a week"})
        Me.ComboBox12.Location = New System.Drawing.Point(99, 187)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(230, 25)
        Me.ComboBox12.TabIndex = 4
        Me.ComboBox12.Tag = ""
        '
        'ComboBox11
        '
        Me.ComboBox11.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ComboBox11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"Capsule(s)", "Tablet(s)", "ml", "mg", "IU", "Drop", "Tablespoon", "Teaspoon", "Unit(s)", "Puff(s)"})
        Me.ComboBox11.Location = New System.Drawing.Point(99, 154)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(230, 25)
        Me.ComboBox11.TabIndex = 3
        Me.ComboBox11.Tag = ""
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.Color.Lavender
        Me.ComboBox14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"Day(s)", "Week(s)", "Month(s)"})
        Me.ComboBox14.Location = New System.Drawing.Point(99, 286)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(230, 25)
        Me.ComboBox14.TabIndex = 7
        Me.ComboBox14.Tag = ""
        '
        'ComboBox15
        '
        Me.ComboBox15.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ComboBox15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Before Meals", "Empty Stomach", "After Meals", "In the Morning", "In the Evening", "At Bedtime", "As Directed", "Immediately"})
        Me.ComboBox15.Location = New System.Drawing.Point(99, 319)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(230, 25)
        Me.ComboBox15.TabIndex = 8
        Me.ComboBox15.Tag = ""
        '
        'ComboBox10
        '
        Me.ComboBox10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(99, 20)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(230, 25)
        Me.ComboBox10.TabIndex = 1
        Me.ComboBox10.Tag = ""
        '
        'MetroLabel25
        '
        Me.MetroLabel25.AutoSize = True
        Me.MetroLabel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel25.ForeColor = System.Drawing.Color.White
        Me.MetroLabel25.Location = New System.Drawing.Point(17, 357)
        Me.MetroLabel25.Name = "MetroLabel25"
        Me.MetroLabel25.Size = New System.Drawing.Size(140, 19)
        Me.MetroLabel25.TabIndex = 3
        Me.MetroLabel25.Text = "Additional Instructions:"
        Me.MetroLabel25.UseCustomBackColor = True
        Me.MetroLabel25.UseCustomForeColor = True
        '
        'MetroLabel24
        '
        Me.MetroLabel24.AutoSize = True
        Me.MetroLabel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel24.ForeColor = System.Drawing.Color.White
        Me.MetroLabel24.Location = New System.Drawing.Point(17, 325)
        Me.MetroLabel24.Name = "MetroLabel24"
        Me.MetroLabel24.Size = New System.Drawing.Size(76, 19)
        Me.MetroLabel24.TabIndex = 3
        Me.MetroLabel24.Text = "Instructions:"
        Me.MetroLabel24.UseCustomBackColor = True
        Me.MetroLabel24.UseCustomForeColor = True
        '
        'MetroLabel23
        '
        Me.MetroLabel23.AutoSize = True
        Me.MetroLabel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel23.ForeColor = System.Drawing.Color.White
        Me.MetroLabel23.Location = New System.Drawing.Point(58, 286)
        Me.MetroLabel23.Name = "MetroLabel23"
        Me.MetroLabel23.Size = New System.Drawing.Size(35, 19)
        Me.MetroLabel23.TabIndex = 3
        Me.MetroLabel23.Text = "Unit:"
        Me.MetroLabel23.UseCustomBackColor = True
        Me.MetroLabel23.UseCustomForeColor = True
        '
        'MetroLabel22
        '
        Me.MetroLabel22.AutoSize = True
        Me.MetroLabel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel22.ForeColor = System.Drawing.Color.White
        Me.MetroLabel22.Location = New System.Drawing.Point(31, 256)
        Me.MetroLabel22.Name = "MetroLabel22"
        Me.MetroLabel22.Size = New System.Drawing.Size(62, 19)
        Me.MetroLabel22.TabIndex = 3
        Me.MetroLabel22.Text = "Duration:"
        Me.MetroLabel22.UseCustomBackColor = True
        Me.MetroLabel22.UseCustomForeColor = True
        '
        'MetroLabel21
        '
        Me.MetroLabel21.AutoSize = True
        Me.MetroLabel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel21.ForeColor = System.Drawing.Color.White
        Me.MetroLabel21.Location = New System.Drawing.Point(43, 219)
        Me.MetroLabel21.Name = "MetroLabel21"
        Me.MetroLabel21.Size = New System.Drawing.Size(50, 19)
        Me.MetroLabel21.TabIndex = 3
        Me.MetroLabel21.Text = "Route :"
        Me.MetroLabel21.UseCustomBackColor = True
        Me.MetroLabel21.UseCustomForeColor = True
        '
        'MetroLabel20
        '
        Me.MetroLabel20.AutoSize = True
        Me.MetroLabel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel20.ForeColor = System.Drawing.Color.White
        Me.MetroLabel20.Location = New System.Drawing.Point(17, 190)
        Me.MetroLabel20.Name = "MetroLabel20"
        Me.MetroLabel20.Size = New System.Drawing.Size(76, 19)
        Me.MetroLabel20.TabIndex = 3
        Me.MetroLabel20.Text = "Frequency :"
        Me.MetroLabel20.UseCustomBackColor = True
        Me.MetroLabel20.UseCustomForeColor = True
        '
        'MetroLabel19
        '
        Me.MetroLabel19.AutoSize = True
        Me.MetroLabel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel19.ForeColor = System.Drawing.Color.White
        Me.MetroLabel19.Location = New System.Drawing.Point(54, 159)
        Me.MetroLabel19.Name = "MetroLabel19"
        Me.MetroLabel19.Size = New System.Drawing.Size(39, 19)
        Me.MetroLabel19.TabIndex = 3
        Me.MetroLabel19.Text = "Unit :"
        Me.MetroLabel19.UseCustomBackColor = True
        Me.MetroLabel19.UseCustomForeColor = True
        '
        'MetroLabel18
        '
        Me.MetroLabel18.AutoSize = True
        Me.MetroLabel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel18.ForeColor = System.Drawing.Color.White
        Me.MetroLabel18.Location = New System.Drawing.Point(48, 127)
        Me.MetroLabel18.Name = "MetroLabel18"
        Me.MetroLabel18.Size = New System.Drawing.Size(45, 19)
        Me.MetroLabel18.TabIndex = 3
        Me.MetroLabel18.Text = "Dose :"
        Me.MetroLabel18.UseCustomBackColor = True
        Me.MetroLabel18.UseCustomForeColor = True
        '
        'MetroLabel17
        '
        Me.MetroLabel17.AutoSize = True
        Me.MetroLabel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroLabel17.ForeColor = System.Drawing.Color.White
        Me.MetroLabel17.Location = New System.Drawing.Point(8, 24)
        Me.MetroLabel17.Name = "MetroLabel17"
        Me.MetroLabel17.Size = New System.Drawing.Size(85, 19)
        Me.MetroLabel17.TabIndex = 3
        Me.MetroLabel17.Text = "Drug Name :"
        Me.MetroLabel17.UseCustomBackColor = True
        Me.MetroLabel17.UseCustomForeColor = True
        '
        'ListView8
        '
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader13})
        Me.ListView8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ListView8.FullRowSelect = True
        Me.ListView8.GridLines = True
        Me.ListView8.Location = New System.Drawing.Point(0, 0)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.OwnerDraw = True
        Me.ListView8.Size = New System.Drawing.Size(852, 501)
        Me.ListView8.TabIndex = 0
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Drug"
        Me.ColumnHeader1.Width = 311
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Medication/Dosage"
        Me.ColumnHeader2.Width = 416
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Instructions"
        Me.ColumnHeader13.Width = 188
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 26)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.Label25)
        Me.Panel13.Location = New System.Drawing.Point(5, 6)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(831, 39)
        Me.Panel13.TabIndex = 47
        Me.Panel13.Visible = False
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(827, 35)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "X"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Visible = False
        '
        'ContextMenuallergy
        '
        Me.ContextMenuallergy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuallergy.Name = "ContextMenuStrip1"
        Me.ContextMenuallergy.Size = New System.Drawing.Size(118, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripMenuItem1.Text = "Remove"
        '
        'ContextMenudiagcon
        '
        Me.ContextMenudiagcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenudiagcon.Name = "ContextMenuStrip1"
        Me.ContextMenudiagcon.Size = New System.Drawing.Size(118, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripMenuItem2.Text = "Remove"
        '
        'ContextMenutreatment
        '
        Me.ContextMenutreatment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem1})
        Me.ContextMenutreatment.Name = "ContextMenutreatment"
        Me.ContextMenutreatment.Size = New System.Drawing.Size(118, 26)
        '
        'RemoveToolStripMenuItem1
        '
        Me.RemoveToolStripMenuItem1.Name = "RemoveToolStripMenuItem1"
        Me.RemoveToolStripMenuItem1.Size = New System.Drawing.Size(117, 22)
        Me.RemoveToolStripMenuItem1.Text = "Remove"
        '
        'ITalk_Button_213
        '
        Me.ITalk_Button_213.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_213.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_213.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_213.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_213.Image = Nothing
        Me.ITalk_Button_213.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_213.Location = New System.Drawing.Point(1061, 5)
        Me.ITalk_Button_213.Name = "ITalk_Button_213"
        Me.ITalk_Button_213.Size = New System.Drawing.Size(155, 40)
        Me.ITalk_Button_213.TabIndex = 3
        Me.ITalk_Button_213.Text = "Save"
        Me.ITalk_Button_213.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'RadioButton13
        '
        Me.RadioButton13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton13.Location = New System.Drawing.Point(953, 1)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(102, 23)
        Me.RadioButton13.TabIndex = 48
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Request Lab"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton14.Location = New System.Drawing.Point(953, 23)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(105, 23)
        Me.RadioButton14.TabIndex = 48
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "To Pharmacy"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton15.Location = New System.Drawing.Point(838, 1)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(60, 23)
        Me.RadioButton15.TabIndex = 48
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "None"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Enabled = False
        Me.RadioButton16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RadioButton16.Location = New System.Drawing.Point(838, 23)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(111, 23)
        Me.RadioButton16.TabIndex = 48
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "Admit Patient"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'consultation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 621)
        Me.Controls.Add(Me.RadioButton16)
        Me.Controls.Add(Me.RadioButton15)
        Me.Controls.Add(Me.RadioButton14)
        Me.Controls.Add(Me.RadioButton13)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.ITalk_Button_213)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "consultation"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Style.MdiChild.IconHorizontalAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Style.MdiChild.IconVerticalAlignment = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.Text = "Consultation"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ITalk_TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ITalk_TabControl2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.ContextMenuallergy.ResumeLayout(False)
        Me.ContextMenudiagcon.ResumeLayout(False)
        Me.ContextMenutreatment.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
