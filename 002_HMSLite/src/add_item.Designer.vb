Partial Class add_item
    Inherits MetroFramework.Forms.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ControlRenderer1 As HMS_Lite.iTalk.ControlRenderer = New HMS_Lite.iTalk.ControlRenderer()
        Dim MSColorTable1 As HMS_Lite.iTalk.MSColorTable = New HMS_Lite.iTalk.MSColorTable()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MetroTextBox4 = New MetroFramework.Controls.MetroTextBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.MetroTextBox6 = New MetroFramework.Controls.MetroTextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.MetroRadioButton1 = New MetroFramework.Controls.MetroRadioButton()
        Me.MetroRadioButton2 = New MetroFramework.Controls.MetroRadioButton()
        Me.automa = New System.ComponentModel.BackgroundWorker()
        Me.MetroTextBox1 = New MetroFramework.Controls.MetroTextBox()
        Me.MetroCheckBox1 = New MetroFramework.Controls.MetroCheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MetroTextBox2 = New MetroFramework.Controls.MetroTextBox()
        Me.ITalk_Label4 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label16 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label15 = New HMS_Lite.iTalk.iTalk_Label()
        Me.MetroPanel1 = New MetroFramework.Controls.MetroPanel()
        Me.ITalk_Label1 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label2 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ITalk_Label10 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label19 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label3 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label5 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label6 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Button_14 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Label8 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Label7 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label9 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label13 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label11 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label12 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label14 = New HMS_Lite.iTalk.iTalk_Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MetroTextBox8 = New MetroFramework.Controls.MetroTextBox()
        Me.MetroTextBox3 = New MetroFramework.Controls.MetroTextBox()
        Me.ITalk_Label20 = New HMS_Lite.iTalk.iTalk_Label()
        Me.MetroTextBox7 = New MetroFramework.Controls.MetroTextBox()
        Me.ITalk_Label17 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label18 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pblist = New System.Windows.Forms.ProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label124 = New System.Windows.Forms.Label()
        Me.ITalk_Button_22 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_13 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_12 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_StatusStrip1 = New HMS_Lite.iTalk.iTalk_StatusStrip()
        Me.tableid = New HMS_Lite.iTalk.iTalk_Label()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MetroPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(97, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Item"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(97, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Receive Stock"
        '
        'MetroTextBox4
        '
        '
        '
        '
        Me.MetroTextBox4.CustomButton.Image = Nothing
        Me.MetroTextBox4.CustomButton.Location = New System.Drawing.Point(395, 2)
        Me.MetroTextBox4.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox4.CustomButton.Name = ""
        Me.MetroTextBox4.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox4.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox4.CustomButton.TabIndex = 1
        Me.MetroTextBox4.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox4.CustomButton.UseSelectable = True
        Me.MetroTextBox4.CustomButton.Visible = False
        Me.MetroTextBox4.Lines = New String(-1) {}
        Me.MetroTextBox4.Location = New System.Drawing.Point(120, 16)
        Me.MetroTextBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox4.MaxLength = 32767
        Me.MetroTextBox4.Name = "MetroTextBox4"
        Me.MetroTextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox4.SelectedText = ""
        Me.MetroTextBox4.SelectionLength = 0
        Me.MetroTextBox4.SelectionStart = 0
        Me.MetroTextBox4.ShortcutsEnabled = True
        Me.MetroTextBox4.Size = New System.Drawing.Size(421, 28)
        Me.MetroTextBox4.TabIndex = 8
        Me.MetroTextBox4.UseSelectable = True
        Me.MetroTextBox4.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox4.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(696, 153)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(44, 22)
        Me.NumericUpDown1.TabIndex = 11
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDown2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(746, 153)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(44, 22)
        Me.NumericUpDown2.TabIndex = 12
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDown3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(796, 153)
        Me.NumericUpDown3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(44, 22)
        Me.NumericUpDown3.TabIndex = 13
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDown4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(218, 173)
        Me.NumericUpDown4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(144, 22)
        Me.NumericUpDown4.TabIndex = 5
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDown5.DecimalPlaces = 2
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(218, 202)
        Me.NumericUpDown5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(144, 22)
        Me.NumericUpDown5.TabIndex = 6
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NumericUpDown6.DecimalPlaces = 2
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown6.Location = New System.Drawing.Point(218, 234)
        Me.NumericUpDown6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(144, 22)
        Me.NumericUpDown6.TabIndex = 7
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = "MM/yy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(696, 219)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(144, 22)
        Me.DateTimePicker1.TabIndex = 15
        '
        'MetroTextBox6
        '
        Me.MetroTextBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.MetroTextBox6.CustomButton.Image = Nothing
        Me.MetroTextBox6.CustomButton.Location = New System.Drawing.Point(118, 2)
        Me.MetroTextBox6.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox6.CustomButton.Name = ""
        Me.MetroTextBox6.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox6.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox6.CustomButton.TabIndex = 1
        Me.MetroTextBox6.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox6.CustomButton.UseSelectable = True
        Me.MetroTextBox6.CustomButton.Visible = False
        Me.MetroTextBox6.Lines = New String(-1) {}
        Me.MetroTextBox6.Location = New System.Drawing.Point(696, 183)
        Me.MetroTextBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox6.MaxLength = 32767
        Me.MetroTextBox6.Name = "MetroTextBox6"
        Me.MetroTextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox6.SelectedText = ""
        Me.MetroTextBox6.SelectionLength = 0
        Me.MetroTextBox6.SelectionStart = 0
        Me.MetroTextBox6.ShortcutsEnabled = True
        Me.MetroTextBox6.Size = New System.Drawing.Size(144, 28)
        Me.MetroTextBox6.TabIndex = 14
        Me.MetroTextBox6.UseSelectable = True
        Me.MetroTextBox6.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox6.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(218, 12)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox1.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(218, 44)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox2.TabIndex = 1
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(218, 76)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox3.TabIndex = 2
        '
        'MetroRadioButton1
        '
        Me.MetroRadioButton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MetroRadioButton1.AutoSize = True
        Me.MetroRadioButton1.ForeColor = System.Drawing.Color.White
        Me.MetroRadioButton1.Location = New System.Drawing.Point(461, 145)
        Me.MetroRadioButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroRadioButton1.Name = "MetroRadioButton1"
        Me.MetroRadioButton1.Size = New System.Drawing.Size(40, 15)
        Me.MetroRadioButton1.TabIndex = 14
        Me.MetroRadioButton1.Text = "Yes"
        Me.MetroRadioButton1.UseCustomBackColor = True
        Me.MetroRadioButton1.UseCustomForeColor = True
        Me.MetroRadioButton1.UseSelectable = True
        '
        'MetroRadioButton2
        '
        Me.MetroRadioButton2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MetroRadioButton2.AutoSize = True
        Me.MetroRadioButton2.ForeColor = System.Drawing.Color.White
        Me.MetroRadioButton2.Location = New System.Drawing.Point(507, 145)
        Me.MetroRadioButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroRadioButton2.Name = "MetroRadioButton2"
        Me.MetroRadioButton2.Size = New System.Drawing.Size(39, 15)
        Me.MetroRadioButton2.TabIndex = 15
        Me.MetroRadioButton2.Text = "No"
        Me.MetroRadioButton2.UseCustomBackColor = True
        Me.MetroRadioButton2.UseCustomForeColor = True
        Me.MetroRadioButton2.UseSelectable = True
        '
        'MetroTextBox1
        '
        '
        '
        '
        Me.MetroTextBox1.CustomButton.Image = Nothing
        Me.MetroTextBox1.CustomButton.Location = New System.Drawing.Point(395, 2)
        Me.MetroTextBox1.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox1.CustomButton.Name = ""
        Me.MetroTextBox1.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox1.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox1.CustomButton.TabIndex = 1
        Me.MetroTextBox1.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox1.CustomButton.UseSelectable = True
        Me.MetroTextBox1.CustomButton.Visible = False
        Me.MetroTextBox1.Lines = New String(-1) {}
        Me.MetroTextBox1.Location = New System.Drawing.Point(120, 49)
        Me.MetroTextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox1.MaxLength = 32767
        Me.MetroTextBox1.Name = "MetroTextBox1"
        Me.MetroTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox1.SelectedText = ""
        Me.MetroTextBox1.SelectionLength = 0
        Me.MetroTextBox1.SelectionStart = 0
        Me.MetroTextBox1.ShortcutsEnabled = True
        Me.MetroTextBox1.Size = New System.Drawing.Size(421, 28)
        Me.MetroTextBox1.TabIndex = 9
        Me.MetroTextBox1.UseSelectable = True
        Me.MetroTextBox1.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox1.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroCheckBox1
        '
        Me.MetroCheckBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.MetroCheckBox1.AutoSize = True
        Me.MetroCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.MetroCheckBox1.ForeColor = System.Drawing.Color.Black
        Me.MetroCheckBox1.Location = New System.Drawing.Point(238, 74)
        Me.MetroCheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroCheckBox1.Name = "MetroCheckBox1"
        Me.MetroCheckBox1.Size = New System.Drawing.Size(49, 15)
        Me.MetroCheckBox1.TabIndex = 19
        Me.MetroCheckBox1.Text = "Auto"
        Me.MetroCheckBox1.UseCustomBackColor = True
        Me.MetroCheckBox1.UseCustomForeColor = True
        Me.MetroCheckBox1.UseSelectable = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.MetroTextBox2)
        Me.GroupBox1.Controls.Add(Me.MetroTextBox1)
        Me.GroupBox1.Controls.Add(Me.ITalk_Label4)
        Me.GroupBox1.Controls.Add(Me.ITalk_Label16)
        Me.GroupBox1.Controls.Add(Me.ITalk_Label15)
        Me.GroupBox1.Controls.Add(Me.MetroTextBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(590, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(557, 126)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'MetroTextBox2
        '
        '
        '
        '
        Me.MetroTextBox2.CustomButton.Image = Nothing
        Me.MetroTextBox2.CustomButton.Location = New System.Drawing.Point(395, 2)
        Me.MetroTextBox2.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox2.CustomButton.Name = ""
        Me.MetroTextBox2.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox2.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox2.CustomButton.TabIndex = 1
        Me.MetroTextBox2.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox2.CustomButton.UseSelectable = True
        Me.MetroTextBox2.CustomButton.Visible = False
        Me.MetroTextBox2.Lines = New String(-1) {}
        Me.MetroTextBox2.Location = New System.Drawing.Point(120, 85)
        Me.MetroTextBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox2.MaxLength = 32767
        Me.MetroTextBox2.Name = "MetroTextBox2"
        Me.MetroTextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox2.SelectedText = ""
        Me.MetroTextBox2.SelectionLength = 0
        Me.MetroTextBox2.SelectionStart = 0
        Me.MetroTextBox2.ShortcutsEnabled = True
        Me.MetroTextBox2.Size = New System.Drawing.Size(421, 28)
        Me.MetroTextBox2.TabIndex = 10
        Me.MetroTextBox2.UseSelectable = True
        Me.MetroTextBox2.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox2.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ITalk_Label4
        '
        Me.ITalk_Label4.AutoSize = True
        Me.ITalk_Label4.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label4.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label4.Location = New System.Drawing.Point(10, 26)
        Me.ITalk_Label4.Name = "ITalk_Label4"
        Me.ITalk_Label4.Size = New System.Drawing.Size(70, 15)
        Me.ITalk_Label4.TabIndex = 3
        Me.ITalk_Label4.Text = "Invoice No.:"
        '
        'ITalk_Label16
        '
        Me.ITalk_Label16.AutoSize = True
        Me.ITalk_Label16.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label16.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label16.Location = New System.Drawing.Point(10, 87)
        Me.ITalk_Label16.Name = "ITalk_Label16"
        Me.ITalk_Label16.Size = New System.Drawing.Size(59, 15)
        Me.ITalk_Label16.TabIndex = 4
        Me.ITalk_Label16.Text = "Batch No."
        '
        'ITalk_Label15
        '
        Me.ITalk_Label15.AutoSize = True
        Me.ITalk_Label15.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label15.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label15.Location = New System.Drawing.Point(10, 54)
        Me.ITalk_Label15.Name = "ITalk_Label15"
        Me.ITalk_Label15.Size = New System.Drawing.Size(50, 15)
        Me.ITalk_Label15.TabIndex = 4
        Me.ITalk_Label15.Text = "Supplier"
        '
        'MetroPanel1
        '
        Me.MetroPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MetroPanel1.Controls.Add(Me.GroupBox1)
        Me.MetroPanel1.Controls.Add(Me.MetroRadioButton2)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label1)
        Me.MetroPanel1.Controls.Add(Me.MetroRadioButton1)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label2)
        Me.MetroPanel1.Controls.Add(Me.ComboBox5)
        Me.MetroPanel1.Controls.Add(Me.ComboBox4)
        Me.MetroPanel1.Controls.Add(Me.ComboBox3)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label10)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label19)
        Me.MetroPanel1.Controls.Add(Me.ComboBox2)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label3)
        Me.MetroPanel1.Controls.Add(Me.ComboBox1)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label5)
        Me.MetroPanel1.Controls.Add(Me.DateTimePicker1)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label6)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Button_14)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label8)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Button_11)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label7)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown3)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label9)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown2)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label13)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown6)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label11)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown5)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label12)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown4)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label14)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown1)
        Me.MetroPanel1.Controls.Add(Me.MetroTextBox6)
        Me.MetroPanel1.Controls.Add(Me.Panel1)
        Me.MetroPanel1.HorizontalScrollbarBarColor = True
        Me.MetroPanel1.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroPanel1.HorizontalScrollbarSize = 10
        Me.MetroPanel1.Location = New System.Drawing.Point(20, 92)
        Me.MetroPanel1.Name = "MetroPanel1"
        Me.MetroPanel1.Size = New System.Drawing.Size(1157, 266)
        Me.MetroPanel1.TabIndex = 21
        Me.MetroPanel1.UseCustomBackColor = True
        Me.MetroPanel1.UseCustomForeColor = True
        Me.MetroPanel1.UseStyleColors = True
        Me.MetroPanel1.VerticalScrollbarBarColor = True
        Me.MetroPanel1.VerticalScrollbarHighlightOnWheel = False
        Me.MetroPanel1.VerticalScrollbarSize = 10
        '
        'ITalk_Label1
        '
        Me.ITalk_Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label1.AutoSize = True
        Me.ITalk_Label1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label1.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label1.Location = New System.Drawing.Point(114, 12)
        Me.ITalk_Label1.Name = "ITalk_Label1"
        Me.ITalk_Label1.Size = New System.Drawing.Size(71, 16)
        Me.ITalk_Label1.TabIndex = 3
        Me.ITalk_Label1.Text = "Item Code:"
        '
        'ITalk_Label2
        '
        Me.ITalk_Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label2.AutoSize = True
        Me.ITalk_Label2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label2.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label2.Location = New System.Drawing.Point(114, 44)
        Me.ITalk_Label2.Name = "ITalk_Label2"
        Me.ITalk_Label2.Size = New System.Drawing.Size(95, 16)
        Me.ITalk_Label2.TabIndex = 3
        Me.ITalk_Label2.Text = "Product Name:"
        '
        'ComboBox5
        '
        Me.ComboBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"PCS", "KG", "LT", "STRIP", "PACK", "METER", "GRAM", "BOX", "PAIRS", "SACHET", "BOTTLE"})
        Me.ComboBox5.Location = New System.Drawing.Point(218, 137)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(144, 24)
        Me.ComboBox5.TabIndex = 4
        '
        'ComboBox4
        '
        Me.ComboBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(218, 106)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox4.TabIndex = 3
        '
        'ITalk_Label10
        '
        Me.ITalk_Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label10.AutoSize = True
        Me.ITalk_Label10.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label10.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label10.Location = New System.Drawing.Point(591, 222)
        Me.ITalk_Label10.Name = "ITalk_Label10"
        Me.ITalk_Label10.Size = New System.Drawing.Size(90, 16)
        Me.ITalk_Label10.TabIndex = 4
        Me.ITalk_Label10.Text = "Expiring Date:"
        '
        'ITalk_Label19
        '
        Me.ITalk_Label19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label19.AutoSize = True
        Me.ITalk_Label19.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label19.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label19.Location = New System.Drawing.Point(114, 109)
        Me.ITalk_Label19.Name = "ITalk_Label19"
        Me.ITalk_Label19.Size = New System.Drawing.Size(89, 16)
        Me.ITalk_Label19.TabIndex = 3
        Me.ITalk_Label19.Text = "Product Cat. :"
        '
        'ITalk_Label3
        '
        Me.ITalk_Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label3.AutoSize = True
        Me.ITalk_Label3.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label3.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label3.Location = New System.Drawing.Point(114, 79)
        Me.ITalk_Label3.Name = "ITalk_Label3"
        Me.ITalk_Label3.Size = New System.Drawing.Size(95, 16)
        Me.ITalk_Label3.TabIndex = 3
        Me.ITalk_Label3.Text = "Generic Name:"
        '
        'ITalk_Label5
        '
        Me.ITalk_Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label5.AutoSize = True
        Me.ITalk_Label5.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label5.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label5.Location = New System.Drawing.Point(113, 145)
        Me.ITalk_Label5.Name = "ITalk_Label5"
        Me.ITalk_Label5.Size = New System.Drawing.Size(42, 16)
        Me.ITalk_Label5.TabIndex = 3
        Me.ITalk_Label5.Text = "UOM:"
        '
        'ITalk_Label6
        '
        Me.ITalk_Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label6.AutoSize = True
        Me.ITalk_Label6.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label6.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label6.Location = New System.Drawing.Point(113, 176)
        Me.ITalk_Label6.Name = "ITalk_Label6"
        Me.ITalk_Label6.Size = New System.Drawing.Size(33, 16)
        Me.ITalk_Label6.TabIndex = 3
        Me.ITalk_Label6.Text = "Qty:"
        '
        'ITalk_Button_14
        '
        Me.ITalk_Button_14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Button_14.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ITalk_Button_14.Image = Nothing
        Me.ITalk_Button_14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_14.Location = New System.Drawing.Point(378, 172)
        Me.ITalk_Button_14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ITalk_Button_14.Name = "ITalk_Button_14"
        Me.ITalk_Button_14.Size = New System.Drawing.Size(190, 37)
        Me.ITalk_Button_14.TabIndex = 17
        Me.ITalk_Button_14.Text = "Refresh List"
        Me.ITalk_Button_14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Label8
        '
        Me.ITalk_Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label8.AutoSize = True
        Me.ITalk_Label8.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label8.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label8.Location = New System.Drawing.Point(113, 205)
        Me.ITalk_Label8.Name = "ITalk_Label8"
        Me.ITalk_Label8.Size = New System.Drawing.Size(73, 16)
        Me.ITalk_Label8.TabIndex = 3
        Me.ITalk_Label8.Text = "Cost Price:"
        '
        'ITalk_Button_11
        '
        Me.ITalk_Button_11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Button_11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ITalk_Button_11.Image = Nothing
        Me.ITalk_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_11.Location = New System.Drawing.Point(378, 217)
        Me.ITalk_Button_11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(190, 37)
        Me.ITalk_Button_11.TabIndex = 16
        Me.ITalk_Button_11.Text = "Add to Cart"
        Me.ITalk_Button_11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Label7
        '
        Me.ITalk_Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label7.AutoSize = True
        Me.ITalk_Label7.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label7.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label7.Location = New System.Drawing.Point(693, 136)
        Me.ITalk_Label7.Name = "ITalk_Label7"
        Me.ITalk_Label7.Size = New System.Drawing.Size(53, 16)
        Me.ITalk_Label7.TabIndex = 3
        Me.ITalk_Label7.Text = "Reorder"
        '
        'ITalk_Label9
        '
        Me.ITalk_Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label9.AutoSize = True
        Me.ITalk_Label9.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label9.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label9.Location = New System.Drawing.Point(113, 238)
        Me.ITalk_Label9.Name = "ITalk_Label9"
        Me.ITalk_Label9.Size = New System.Drawing.Size(85, 16)
        Me.ITalk_Label9.TabIndex = 4
        Me.ITalk_Label9.Text = "Selling Price:"
        '
        'ITalk_Label13
        '
        Me.ITalk_Label13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label13.AutoSize = True
        Me.ITalk_Label13.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label13.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label13.Location = New System.Drawing.Point(591, 185)
        Me.ITalk_Label13.Name = "ITalk_Label13"
        Me.ITalk_Label13.Size = New System.Drawing.Size(60, 16)
        Me.ITalk_Label13.TabIndex = 4
        Me.ITalk_Label13.Text = "Barcode:"
        '
        'ITalk_Label11
        '
        Me.ITalk_Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label11.AutoSize = True
        Me.ITalk_Label11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label11.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label11.Location = New System.Drawing.Point(744, 137)
        Me.ITalk_Label11.Name = "ITalk_Label11"
        Me.ITalk_Label11.Size = New System.Drawing.Size(31, 15)
        Me.ITalk_Label11.TabIndex = 3
        Me.ITalk_Label11.Text = "Mini"
        '
        'ITalk_Label12
        '
        Me.ITalk_Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label12.AutoSize = True
        Me.ITalk_Label12.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label12.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label12.Location = New System.Drawing.Point(795, 137)
        Me.ITalk_Label12.Name = "ITalk_Label12"
        Me.ITalk_Label12.Size = New System.Drawing.Size(33, 15)
        Me.ITalk_Label12.TabIndex = 3
        Me.ITalk_Label12.Text = "Maxi"
        '
        'ITalk_Label14
        '
        Me.ITalk_Label14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label14.AutoSize = True
        Me.ITalk_Label14.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label14.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label14.Location = New System.Drawing.Point(391, 145)
        Me.ITalk_Label14.Name = "ITalk_Label14"
        Me.ITalk_Label14.Size = New System.Drawing.Size(47, 15)
        Me.ITalk_Label14.TabIndex = 4
        Me.ITalk_Label14.Text = "Critical:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.MetroTextBox8)
        Me.Panel1.Controls.Add(Me.MetroTextBox3)
        Me.Panel1.Controls.Add(Me.ITalk_Label20)
        Me.Panel1.Controls.Add(Me.MetroTextBox7)
        Me.Panel1.Controls.Add(Me.ITalk_Label17)
        Me.Panel1.Controls.Add(Me.ITalk_Label18)
        Me.Panel1.Location = New System.Drawing.Point(869, 153)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(278, 100)
        Me.Panel1.TabIndex = 21
        '
        'MetroTextBox8
        '
        Me.MetroTextBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.MetroTextBox8.CustomButton.Image = Nothing
        Me.MetroTextBox8.CustomButton.Location = New System.Drawing.Point(100, 2)
        Me.MetroTextBox8.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox8.CustomButton.Name = ""
        Me.MetroTextBox8.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox8.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox8.CustomButton.TabIndex = 1
        Me.MetroTextBox8.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox8.CustomButton.UseSelectable = True
        Me.MetroTextBox8.CustomButton.Visible = False
        Me.MetroTextBox8.FontSize = MetroFramework.MetroTextBoxSize.Tall
        Me.MetroTextBox8.FontWeight = MetroFramework.MetroTextBoxWeight.Bold
        Me.MetroTextBox8.Lines = New String() {"0"}
        Me.MetroTextBox8.Location = New System.Drawing.Point(143, 30)
        Me.MetroTextBox8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox8.MaxLength = 32767
        Me.MetroTextBox8.Name = "MetroTextBox8"
        Me.MetroTextBox8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox8.ReadOnly = True
        Me.MetroTextBox8.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox8.SelectedText = ""
        Me.MetroTextBox8.SelectionLength = 0
        Me.MetroTextBox8.SelectionStart = 0
        Me.MetroTextBox8.ShortcutsEnabled = True
        Me.MetroTextBox8.Size = New System.Drawing.Size(126, 28)
        Me.MetroTextBox8.TabIndex = 12
        Me.MetroTextBox8.TabStop = False
        Me.MetroTextBox8.Text = "0"
        Me.MetroTextBox8.UseSelectable = True
        Me.MetroTextBox8.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox8.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroTextBox3
        '
        Me.MetroTextBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.MetroTextBox3.CustomButton.Image = Nothing
        Me.MetroTextBox3.CustomButton.Location = New System.Drawing.Point(100, 2)
        Me.MetroTextBox3.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox3.CustomButton.Name = ""
        Me.MetroTextBox3.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox3.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox3.CustomButton.TabIndex = 1
        Me.MetroTextBox3.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox3.CustomButton.UseSelectable = True
        Me.MetroTextBox3.CustomButton.Visible = False
        Me.MetroTextBox3.FontSize = MetroFramework.MetroTextBoxSize.Tall
        Me.MetroTextBox3.FontWeight = MetroFramework.MetroTextBoxWeight.Bold
        Me.MetroTextBox3.Lines = New String() {"0"}
        Me.MetroTextBox3.Location = New System.Drawing.Point(11, 30)
        Me.MetroTextBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox3.MaxLength = 32767
        Me.MetroTextBox3.Name = "MetroTextBox3"
        Me.MetroTextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox3.ReadOnly = True
        Me.MetroTextBox3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox3.SelectedText = ""
        Me.MetroTextBox3.SelectionLength = 0
        Me.MetroTextBox3.SelectionStart = 0
        Me.MetroTextBox3.ShortcutsEnabled = True
        Me.MetroTextBox3.Size = New System.Drawing.Size(126, 28)
        Me.MetroTextBox3.TabIndex = 12
        Me.MetroTextBox3.TabStop = False
        Me.MetroTextBox3.Text = "0"
        Me.MetroTextBox3.UseSelectable = True
        Me.MetroTextBox3.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox3.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ITalk_Label20
        '
        Me.ITalk_Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label20.AutoSize = True
        Me.ITalk_Label20.BackColor = System.Drawing.Color.Yellow
        Me.ITalk_Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label20.Location = New System.Drawing.Point(140, 9)
        Me.ITalk_Label20.Name = "ITalk_Label20"
        Me.ITalk_Label20.Size = New System.Drawing.Size(72, 16)
        Me.ITalk_Label20.TabIndex = 4
        Me.ITalk_Label20.Text = "Sales Total"
        '
        'MetroTextBox7
        '
        Me.MetroTextBox7.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.MetroTextBox7.CustomButton.Image = Nothing
        Me.MetroTextBox7.CustomButton.Location = New System.Drawing.Point(191, 2)
        Me.MetroTextBox7.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox7.CustomButton.Name = ""
        Me.MetroTextBox7.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox7.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox7.CustomButton.TabIndex = 1
        Me.MetroTextBox7.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox7.CustomButton.UseSelectable = True
        Me.MetroTextBox7.CustomButton.Visible = False
        Me.MetroTextBox7.FontSize = MetroFramework.MetroTextBoxSize.Tall
        Me.MetroTextBox7.FontWeight = MetroFramework.MetroTextBoxWeight.Bold
        Me.MetroTextBox7.Lines = New String() {"0"}
        Me.MetroTextBox7.Location = New System.Drawing.Point(52, 65)
        Me.MetroTextBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox7.MaxLength = 32767
        Me.MetroTextBox7.Name = "MetroTextBox7"
        Me.MetroTextBox7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox7.ReadOnly = True
        Me.MetroTextBox7.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox7.SelectedText = ""
        Me.MetroTextBox7.SelectionLength = 0
        Me.MetroTextBox7.SelectionStart = 0
        Me.MetroTextBox7.ShortcutsEnabled = True
        Me.MetroTextBox7.Size = New System.Drawing.Size(217, 28)
        Me.MetroTextBox7.TabIndex = 12
        Me.MetroTextBox7.TabStop = False
        Me.MetroTextBox7.Text = "0"
        Me.MetroTextBox7.UseSelectable = True
        Me.MetroTextBox7.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox7.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ITalk_Label17
        '
        Me.ITalk_Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label17.AutoSize = True
        Me.ITalk_Label17.BackColor = System.Drawing.Color.Yellow
        Me.ITalk_Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label17.Location = New System.Drawing.Point(8, 9)
        Me.ITalk_Label17.Name = "ITalk_Label17"
        Me.ITalk_Label17.Size = New System.Drawing.Size(90, 16)
        Me.ITalk_Label17.TabIndex = 4
        Me.ITalk_Label17.Text = "Inventory Total"
        '
        'ITalk_Label18
        '
        Me.ITalk_Label18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label18.AutoSize = True
        Me.ITalk_Label18.BackColor = System.Drawing.Color.Red
        Me.ITalk_Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label18.Location = New System.Drawing.Point(8, 72)
        Me.ITalk_Label18.Name = "ITalk_Label18"
        Me.ITalk_Label18.Size = New System.Drawing.Size(38, 16)
        Me.ITalk_Label18.TabIndex = 4
        Me.ITalk_Label18.Text = "Profit"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(20, 364)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1157, 238)
        Me.ListView1.TabIndex = 23
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "No."
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Item Code"
        Me.ColumnHeader1.Width = 134
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Product Name"
        Me.ColumnHeader2.Width = 199
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Generic Name"
        Me.ColumnHeader3.Width = 268
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Barcode"
        Me.ColumnHeader4.Width = 162
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "UOM"
        Me.ColumnHeader5.Width = 123
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Qty"
        Me.ColumnHeader6.Width = 111
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "C.P"
        Me.ColumnHeader7.Width = 72
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Old S.P"
        Me.ColumnHeader8.Width = 81
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "New S.P"
        Me.ColumnHeader9.Width = 79
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Exp Date"
        Me.ColumnHeader10.Width = 113
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Mini Stk Level"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Max Stk Level"
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Reorder Level"
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Critical"
        Me.ColumnHeader15.Width = 0
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Category"
        Me.ColumnHeader16.Width = 130
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 48)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'pblist
        '
        Me.pblist.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pblist.Location = New System.Drawing.Point(867, 71)
        Me.pblist.Name = "pblist"
        Me.pblist.Size = New System.Drawing.Size(166, 10)
        Me.pblist.TabIndex = 26
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(1040, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(0, 16)
        Me.Label3.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(871, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(0, 16)
        Me.Label4.TabIndex = 27
        '
        'Button14
        '
        Me.Button14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button14.Location = New System.Drawing.Point(1147, 473)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(30, 82)
        Me.Button14.TabIndex = 29
        Me.Button14.Text = "<"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel10.Controls.Add(Me.ListView2)
        Me.Panel10.Controls.Add(Me.Label124)
        Me.Panel10.Location = New System.Drawing.Point(20, 364)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1157, 284)
        Me.Panel10.TabIndex = 28
        Me.Panel10.Visible = False
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32})
        Me.ListView2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(4, 34)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(1148, 240)
        Me.ListView2.TabIndex = 24
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "No."
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Item Code"
        Me.ColumnHeader18.Width = 134
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Product Name"
        Me.ColumnHeader19.Width = 199
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Generic Name"
        Me.ColumnHeader20.Width = 268
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Barcode"
        Me.ColumnHeader21.Width = 162
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "UOM"
        Me.ColumnHeader22.Width = 123
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Qty"
        Me.ColumnHeader23.Width = 111
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "C.P"
        Me.ColumnHeader24.Width = 72
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Old S.P"
        Me.ColumnHeader25.Width = 81
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "New S.P"
        Me.ColumnHeader26.Width = 79
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Exp Date"
        Me.ColumnHeader27.Width = 113
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Mini Stk Level"
        Me.ColumnHeader28.Width = 0
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Max Stk Level"
        Me.ColumnHeader29.Width = 0
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Reorder Level"
        Me.ColumnHeader30.Width = 0
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Critical"
        Me.ColumnHeader31.Width = 0
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Category"
        Me.ColumnHeader32.Width = 130
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(6, 3)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(161, 28)
        Me.Label124.TabIndex = 15
        Me.Label124.Text = "Duplicate Items"
        '
        'ITalk_Button_22
        '
        Me.ITalk_Button_22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_22.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_22.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_22.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_22.Image = Nothing
        Me.ITalk_Button_22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_22.Location = New System.Drawing.Point(1036, 36)
        Me.ITalk_Button_22.Name = "ITalk_Button_22"
        Me.ITalk_Button_22.Size = New System.Drawing.Size(139, 32)
        Me.ITalk_Button_22.TabIndex = 30
        Me.ITalk_Button_22.Text = "Excel Template"
        Me.ITalk_Button_22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_13
        '
        Me.ITalk_Button_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_13.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_13.Image = Nothing
        Me.ITalk_Button_13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_13.Location = New System.Drawing.Point(867, 36)
        Me.ITalk_Button_13.Name = "ITalk_Button_13"
        Me.ITalk_Button_13.Size = New System.Drawing.Size(166, 32)
        Me.ITalk_Button_13.TabIndex = 25
        Me.ITalk_Button_13.Text = "Import Excel"
        Me.ITalk_Button_13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_12
        '
        Me.ITalk_Button_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_12.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ITalk_Button_12.Image = Nothing
        Me.ITalk_Button_12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_12.Location = New System.Drawing.Point(20, 608)
        Me.ITalk_Button_12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ITalk_Button_12.Name = "ITalk_Button_12"
        Me.ITalk_Button_12.Size = New System.Drawing.Size(190, 37)
        Me.ITalk_Button_12.TabIndex = 22
        Me.ITalk_Button_12.Text = "Clear All"
        Me.ITalk_Button_12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_21
        '
        Me.ITalk_Button_21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_21.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_21.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_21.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_21.Image = Nothing
        Me.ITalk_Button_21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_21.Location = New System.Drawing.Point(1010, 608)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_21.TabIndex = 24
        Me.ITalk_Button_21.Text = "Receive to Shop"
        Me.ITalk_Button_21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_StatusStrip1
        '
        Me.ITalk_StatusStrip1.Location = New System.Drawing.Point(20, 653)
        Me.ITalk_StatusStrip1.Name = "ITalk_StatusStrip1"
        ControlRenderer1.ColorTable = MSColorTable1
        ControlRenderer1.RoundedEdges = True
        Me.ITalk_StatusStrip1.Renderer = ControlRenderer1
        Me.ITalk_StatusStrip1.Size = New System.Drawing.Size(1160, 22)
        Me.ITalk_StatusStrip1.SizingGrip = False
        Me.ITalk_StatusStrip1.TabIndex = 22
        Me.ITalk_StatusStrip1.Text = "ITalk_StatusStrip1"
        '
        'tableid
        '
        Me.tableid.AutoSize = True
        Me.tableid.BackColor = System.Drawing.Color.Transparent
        Me.tableid.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tableid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.tableid.Location = New System.Drawing.Point(420, 57)
        Me.tableid.Name = "tableid"
        Me.tableid.Size = New System.Drawing.Size(0, 15)
        Me.tableid.TabIndex = 3
        '
        'add_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 700)
        Me.Controls.Add(Me.ITalk_Button_22)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pblist)
        Me.Controls.Add(Me.ITalk_Button_13)
        Me.Controls.Add(Me.ITalk_Button_12)
        Me.Controls.Add(Me.ITalk_Button_21)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.MetroCheckBox1)
        Me.Controls.Add(Me.ITalk_StatusStrip1)
        Me.Controls.Add(Me.tableid)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MetroPanel1)
        Me.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "add_item"
        Me.Padding = New System.Windows.Forms.Padding(20, 74, 20, 25)
        Me.Style = MetroFramework.MetroColorStyle.Green
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MetroPanel1.ResumeLayout(False)
        Me.MetroPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
