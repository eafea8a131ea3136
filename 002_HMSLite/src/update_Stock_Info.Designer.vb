<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class update_Stock_Info
    Inherits MetroFramework.Forms.MetroForm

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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MetroRadioButton2 = New MetroFramework.Controls.MetroRadioButton()
        Me.MetroRadioButton1 = New MetroFramework.Controls.MetroRadioButton()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.MetroTextBox6 = New MetroFramework.Controls.MetroTextBox()
        Me.MetroPanel1 = New MetroFramework.Controls.MetroPanel()
        Me.ITalk_Label10 = New HMS_Lite.iTalk.iTalk_Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_12 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Label14 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label12 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label1 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label11 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ITalk_Label2 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label4 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label3 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label5 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label6 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label8 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label7 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label9 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label13 = New HMS_Lite.iTalk.iTalk_Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MetroPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(122, 22)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(340, 32)
        Me.ComboBox1.TabIndex = 0
        '
        'MetroRadioButton2
        '
        Me.MetroRadioButton2.AutoSize = True
        Me.MetroRadioButton2.Location = New System.Drawing.Point(237, 425)
        Me.MetroRadioButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroRadioButton2.Name = "MetroRadioButton2"
        Me.MetroRadioButton2.Size = New System.Drawing.Size(39, 15)
        Me.MetroRadioButton2.TabIndex = 95
        Me.MetroRadioButton2.Text = "No"
        Me.MetroRadioButton2.UseCustomBackColor = True
        Me.MetroRadioButton2.UseCustomForeColor = True
        Me.MetroRadioButton2.UseSelectable = True
        '
        'MetroRadioButton1
        '
        Me.MetroRadioButton1.AutoSize = True
        Me.MetroRadioButton1.Location = New System.Drawing.Point(191, 425)
        Me.MetroRadioButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroRadioButton1.Name = "MetroRadioButton1"
        Me.MetroRadioButton1.Size = New System.Drawing.Size(40, 15)
        Me.MetroRadioButton1.TabIndex = 94
        Me.MetroRadioButton1.Text = "Yes"
        Me.MetroRadioButton1.UseCustomBackColor = True
        Me.MetroRadioButton1.UseCustomForeColor = True
        Me.MetroRadioButton1.UseSelectable = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(417, 233)
        Me.NumericUpDown3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(44, 33)
        Me.NumericUpDown3.TabIndex = 7
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(271, 233)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(44, 33)
        Me.NumericUpDown2.TabIndex = 6
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(122, 104)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(341, 32)
        Me.ComboBox3.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(122, 64)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(341, 32)
        Me.ComboBox2.TabIndex = 1
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.DecimalPlaces = 2
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.NumericUpDown6.Location = New System.Drawing.Point(121, 313)
        Me.NumericUpDown6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(341, 32)
        Me.NumericUpDown6.TabIndex = 10
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 2
        Me.NumericUpDown5.Enabled = False
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.NumericUpDown5.Location = New System.Drawing.Point(324, 273)
        Me.NumericUpDown5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(139, 32)
        Me.NumericUpDown5.TabIndex = 9
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.NumericUpDown4.Location = New System.Drawing.Point(122, 273)
        Me.NumericUpDown4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(124, 32)
        Me.NumericUpDown4.TabIndex = 8
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(122, 233)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(44, 33)
        Me.NumericUpDown1.TabIndex = 5
        '
        'MetroTextBox6
        '
        '
        '
        '
        Me.MetroTextBox6.CustomButton.Image = Nothing
        Me.MetroTextBox6.CustomButton.Location = New System.Drawing.Point(315, 2)
        Me.MetroTextBox6.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox6.CustomButton.Name = ""
        Me.MetroTextBox6.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox6.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox6.CustomButton.TabIndex = 1
        Me.MetroTextBox6.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox6.CustomButton.UseSelectable = True
        Me.MetroTextBox6.CustomButton.Visible = False
        Me.MetroTextBox6.Lines = New String(-1) {}
        Me.MetroTextBox6.Location = New System.Drawing.Point(122, 390)
        Me.MetroTextBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox6.MaxLength = 32767
        Me.MetroTextBox6.Name = "MetroTextBox6"
        Me.MetroTextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox6.SelectedText = ""
        Me.MetroTextBox6.SelectionLength = 0
        Me.MetroTextBox6.SelectionStart = 0
        Me.MetroTextBox6.ShortcutsEnabled = True
        Me.MetroTextBox6.Size = New System.Drawing.Size(341, 28)
        Me.MetroTextBox6.TabIndex = 11
        Me.MetroTextBox6.UseSelectable = True
        Me.MetroTextBox6.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox6.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroPanel1
        '
        Me.MetroPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label10)
        Me.MetroPanel1.Controls.Add(Me.DateTimePicker1)
        Me.MetroPanel1.Controls.Add(Me.GroupBox1)
        Me.MetroPanel1.Controls.Add(Me.MetroRadioButton2)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Button_11)
        Me.MetroPanel1.Controls.Add(Me.MetroRadioButton1)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Button_12)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label14)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown2)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown3)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown6)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label12)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label1)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label11)
        Me.MetroPanel1.Controls.Add(Me.ComboBox1)
        Me.MetroPanel1.Controls.Add(Me.ComboBox7)
        Me.MetroPanel1.Controls.Add(Me.ComboBox4)
        Me.MetroPanel1.Controls.Add(Me.ComboBox3)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label2)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label4)
        Me.MetroPanel1.Controls.Add(Me.ComboBox2)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label3)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label5)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown5)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label6)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown4)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label8)
        Me.MetroPanel1.Controls.Add(Me.NumericUpDown1)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label7)
        Me.MetroPanel1.Controls.Add(Me.MetroTextBox6)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label9)
        Me.MetroPanel1.Controls.Add(Me.ITalk_Label13)
        Me.MetroPanel1.HorizontalScrollbarBarColor = True
        Me.MetroPanel1.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroPanel1.HorizontalScrollbarSize = 10
        Me.MetroPanel1.Location = New System.Drawing.Point(23, 63)
        Me.MetroPanel1.Name = "MetroPanel1"
        Me.MetroPanel1.Size = New System.Drawing.Size(482, 555)
        Me.MetroPanel1.TabIndex = 97
        Me.MetroPanel1.UseCustomBackColor = True
        Me.MetroPanel1.UseCustomForeColor = True
        Me.MetroPanel1.VerticalScrollbarBarColor = True
        Me.MetroPanel1.VerticalScrollbarHighlightOnWheel = False
        Me.MetroPanel1.VerticalScrollbarSize = 10
        '
        'ITalk_Label10
        '
        Me.ITalk_Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label10.AutoSize = True
        Me.ITalk_Label10.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label10.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label10.Location = New System.Drawing.Point(12, 356)
        Me.ITalk_Label10.Name = "ITalk_Label10"
        Me.ITalk_Label10.Size = New System.Drawing.Size(90, 16)
        Me.ITalk_Label10.TabIndex = 97
        Me.ITalk_Label10.Text = "Expiring Date:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = "MM/yy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(120, 353)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(340, 26)
        Me.DateTimePicker1.TabIndex = 98
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(122, 443)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 59)
        Me.GroupBox1.TabIndex = 96
        Me.GroupBox1.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RadioButton2.ForeColor = System.Drawing.Color.Red
        Me.RadioButton2.Location = New System.Drawing.Point(174, 23)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(115, 20)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Adjusting Out"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RadioButton1.ForeColor = System.Drawing.Color.Red
        Me.RadioButton1.Location = New System.Drawing.Point(32, 23)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(105, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Adjusting In"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ITalk_Button_11
        '
        Me.ITalk_Button_11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_11.Image = Nothing
        Me.ITalk_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_11.Location = New System.Drawing.Point(121, 508)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_11.TabIndex = 13
        Me.ITalk_Button_11.Text = "Update"
        Me.ITalk_Button_11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_12
        '
        Me.ITalk_Button_12.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_12.Image = Nothing
        Me.ITalk_Button_12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_12.Location = New System.Drawing.Point(296, 508)
        Me.ITalk_Button_12.Name = "ITalk_Button_12"
        Me.ITalk_Button_12.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_12.TabIndex = 14
        Me.ITalk_Button_12.Text = "Close"
        Me.ITalk_Button_12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Label14
        '
        Me.ITalk_Label14.AutoSize = True
        Me.ITalk_Label14.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label14.Location = New System.Drawing.Point(121, 425)
        Me.ITalk_Label14.Name = "ITalk_Label14"
        Me.ITalk_Label14.Size = New System.Drawing.Size(47, 15)
        Me.ITalk_Label14.TabIndex = 93
        Me.ITalk_Label14.Text = "Critical:"
        '
        'ITalk_Label12
        '
        Me.ITalk_Label12.AutoSize = True
        Me.ITalk_Label12.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label12.Location = New System.Drawing.Point(321, 237)
        Me.ITalk_Label12.Name = "ITalk_Label12"
        Me.ITalk_Label12.Size = New System.Drawing.Size(98, 15)
        Me.ITalk_Label12.TabIndex = 89
        Me.ITalk_Label12.Text = "Maxi Stock Level:"
        '
        'ITalk_Label1
        '
        Me.ITalk_Label1.AutoSize = True
        Me.ITalk_Label1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label1.Location = New System.Drawing.Point(13, 25)
        Me.ITalk_Label1.Name = "ITalk_Label1"
        Me.ITalk_Label1.Size = New System.Drawing.Size(71, 16)
        Me.ITalk_Label1.TabIndex = 31
        Me.ITalk_Label1.Text = "Item Code:"
        '
        'ITalk_Label11
        '
        Me.ITalk_Label11.AutoSize = True
        Me.ITalk_Label11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label11.Location = New System.Drawing.Point(171, 238)
        Me.ITalk_Label11.Name = "ITalk_Label11"
        Me.ITalk_Label11.Size = New System.Drawing.Size(96, 15)
        Me.ITalk_Label11.TabIndex = 90
        Me.ITalk_Label11.Text = "Mini Stock Level:"
        '
        'ComboBox7
        '
        Me.ComboBox7.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"PCS", "KG", "LT", "STRIP", "PACK", "METER", "GRAM", "BOX", "PAIRS", "SACHET", "BOTTLE"})
        Me.ComboBox7.Location = New System.Drawing.Point(121, 187)
        Me.ComboBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(341, 32)
        Me.ComboBox7.TabIndex = 4
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(122, 146)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(341, 32)
        Me.ComboBox4.TabIndex = 3
        '
        'ITalk_Label2
        '
        Me.ITalk_Label2.AutoSize = True
        Me.ITalk_Label2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label2.Location = New System.Drawing.Point(13, 67)
        Me.ITalk_Label2.Name = "ITalk_Label2"
        Me.ITalk_Label2.Size = New System.Drawing.Size(95, 16)
        Me.ITalk_Label2.TabIndex = 76
        Me.ITalk_Label2.Text = "Product Name:"
        '
        'ITalk_Label4
        '
        Me.ITalk_Label4.AutoSize = True
        Me.ITalk_Label4.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label4.Location = New System.Drawing.Point(13, 152)
        Me.ITalk_Label4.Name = "ITalk_Label4"
        Me.ITalk_Label4.Size = New System.Drawing.Size(88, 16)
        Me.ITalk_Label4.TabIndex = 78
        Me.ITalk_Label4.Text = "Product Cate:"
        '
        'ITalk_Label3
        '
        Me.ITalk_Label3.AutoSize = True
        Me.ITalk_Label3.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label3.Location = New System.Drawing.Point(13, 110)
        Me.ITalk_Label3.Name = "ITalk_Label3"
        Me.ITalk_Label3.Size = New System.Drawing.Size(95, 16)
        Me.ITalk_Label3.TabIndex = 78
        Me.ITalk_Label3.Text = "Generic Name:"
        '
        'ITalk_Label5
        '
        Me.ITalk_Label5.AutoSize = True
        Me.ITalk_Label5.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label5.Location = New System.Drawing.Point(12, 195)
        Me.ITalk_Label5.Name = "ITalk_Label5"
        Me.ITalk_Label5.Size = New System.Drawing.Size(42, 16)
        Me.ITalk_Label5.TabIndex = 77
        Me.ITalk_Label5.Text = "UOM:"
        '
        'ITalk_Label6
        '
        Me.ITalk_Label6.AutoSize = True
        Me.ITalk_Label6.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label6.Location = New System.Drawing.Point(12, 279)
        Me.ITalk_Label6.Name = "ITalk_Label6"
        Me.ITalk_Label6.Size = New System.Drawing.Size(33, 16)
        Me.ITalk_Label6.TabIndex = 75
        Me.ITalk_Label6.Text = "Qty:"
        '
        'ITalk_Label8
        '
        Me.ITalk_Label8.AutoSize = True
        Me.ITalk_Label8.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label8.Location = New System.Drawing.Point(252, 281)
        Me.ITalk_Label8.Name = "ITalk_Label8"
        Me.ITalk_Label8.Size = New System.Drawing.Size(73, 16)
        Me.ITalk_Label8.TabIndex = 74
        Me.ITalk_Label8.Text = "Cost Price:"
        '
        'ITalk_Label7
        '
        Me.ITalk_Label7.AutoSize = True
        Me.ITalk_Label7.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label7.Location = New System.Drawing.Point(12, 237)
        Me.ITalk_Label7.Name = "ITalk_Label7"
        Me.ITalk_Label7.Size = New System.Drawing.Size(90, 16)
        Me.ITalk_Label7.TabIndex = 73
        Me.ITalk_Label7.Text = "Reorder Level:"
        '
        'ITalk_Label9
        '
        Me.ITalk_Label9.AutoSize = True
        Me.ITalk_Label9.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label9.Location = New System.Drawing.Point(12, 321)
        Me.ITalk_Label9.Name = "ITalk_Label9"
        Me.ITalk_Label9.Size = New System.Drawing.Size(85, 16)
        Me.ITalk_Label9.TabIndex = 79
        Me.ITalk_Label9.Text = "Selling Price:"
        '
        'ITalk_Label13
        '
        Me.ITalk_Label13.AutoSize = True
        Me.ITalk_Label13.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ITalk_Label13.Location = New System.Drawing.Point(12, 395)
        Me.ITalk_Label13.Name = "ITalk_Label13"
        Me.ITalk_Label13.Size = New System.Drawing.Size(60, 16)
        Me.ITalk_Label13.TabIndex = 80
        Me.ITalk_Label13.Text = "Barcode:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(532, 421)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(326, 197)
        Me.GroupBox2.TabIndex = 98
        Me.GroupBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(32, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Ignore if quantity is Zero (0)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(27, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Crediting Account:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(27, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Debiting Account:"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(30, 136)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(273, 33)
        Me.ComboBox6.TabIndex = 0
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(30, 75)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(273, 33)
        Me.ComboBox5.TabIndex = 0
        '
        'update_Stock_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 641)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MetroPanel1)
        Me.Name = "update_Stock_Info"
        Me.Style = MetroFramework.MetroColorStyle.Green
        Me.Text = "Stock Info"
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MetroPanel1.ResumeLayout(False)
        Me.MetroPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label1 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents MetroRadioButton2 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents MetroRadioButton1 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents ITalk_Label14 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ITalk_Label12 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label11 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MetroTextBox6 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents ITalk_Label13 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label9 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label7 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label8 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label6 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label5 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label3 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Label2 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Button_11 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ITalk_Button_12 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents MetroPanel1 As MetroFramework.Controls.MetroPanel
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label4 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label10 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
End Class
