<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
    Inherits System.Windows.Forms.Form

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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ITalk_TabControl1 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_12 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ITalk_TextBox_Small1 = New HMS_Lite.iTalk.iTalk_TextBox_Small()
        Me.ITalk_TextBox_Big3 = New HMS_Lite.iTalk.iTalk_TextBox_Big()
        Me.ITalk_TextBox_Big2 = New HMS_Lite.iTalk.iTalk_TextBox_Big()
        Me.ITalk_TextBox_Big4 = New HMS_Lite.iTalk.iTalk_TextBox_Big()
        Me.ITalk_TextBox_Big1 = New HMS_Lite.iTalk.iTalk_TextBox_Big()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ITalk_GroupBox1 = New HMS_Lite.iTalk.iTalk_GroupBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ITalk_GroupBox3 = New HMS_Lite.iTalk.iTalk_GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox2 = New HMS_Lite.iTalk.iTalk_GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ITalk_TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.ITalk_GroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ITalk_GroupBox3.SuspendLayout()
        Me.ITalk_GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ITalk_TabControl1
        '
        Me.ITalk_TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage3)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage1)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage2)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage4)
        Me.ITalk_TabControl1.Controls.Add(Me.TabPage5)
        Me.ITalk_TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITalk_TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.ITalk_TabControl1.ItemSize = New System.Drawing.Size(44, 135)
        Me.ITalk_TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.ITalk_TabControl1.Multiline = True
        Me.ITalk_TabControl1.Name = "ITalk_TabControl1"
        Me.ITalk_TabControl1.SelectedIndex = 0
        Me.ITalk_TabControl1.Size = New System.Drawing.Size(965, 412)
        Me.ITalk_TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.ITalk_TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.ITalk_Button_21)
        Me.TabPage3.Controls.Add(Me.ITalk_Button_12)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.ITalk_TextBox_Small1)
        Me.TabPage3.Controls.Add(Me.ITalk_TextBox_Big3)
        Me.TabPage3.Controls.Add(Me.ITalk_TextBox_Big2)
        Me.TabPage3.Controls.Add(Me.ITalk_TextBox_Big4)
        Me.TabPage3.Controls.Add(Me.ITalk_TextBox_Big1)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Location = New System.Drawing.Point(139, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(822, 404)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Company   Details"
        '
        'ITalk_Button_21
        '
        Me.ITalk_Button_21.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_21.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_21.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_21.Image = Nothing
        Me.ITalk_Button_21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_21.Location = New System.Drawing.Point(565, 333)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_21.TabIndex = 7
        Me.ITalk_Button_21.Text = "Clear"
        Me.ITalk_Button_21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_12
        '
        Me.ITalk_Button_12.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_12.Image = Nothing
        Me.ITalk_Button_12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_12.Location = New System.Drawing.Point(565, 287)
        Me.ITalk_Button_12.Name = "ITalk_Button_12"
        Me.ITalk_Button_12.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_12.TabIndex = 6
        Me.ITalk_Button_12.Text = "Browse"
        Me.ITalk_Button_12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(523, 29)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(231, 250)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Upload Business Logo"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(3, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(225, 231)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label8.Location = New System.Drawing.Point(32, 331)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Email"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(32, 262)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Tel. No."
        '
        'ITalk_TextBox_Small1
        '
        Me.ITalk_TextBox_Small1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_TextBox_Small1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.ITalk_TextBox_Small1.ForeColor = System.Drawing.Color.DimGray
        Me.ITalk_TextBox_Small1.Location = New System.Drawing.Point(34, 161)
        Me.ITalk_TextBox_Small1.MaxLength = 32767
        Me.ITalk_TextBox_Small1.Multiline = True
        Me.ITalk_TextBox_Small1.Name = "ITalk_TextBox_Small1"
        Me.ITalk_TextBox_Small1.ReadOnly = False
        Me.ITalk_TextBox_Small1.Size = New System.Drawing.Size(422, 97)
        Me.ITalk_TextBox_Small1.TabIndex = 2
        Me.ITalk_TextBox_Small1.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.ITalk_TextBox_Small1.UseSystemPasswordChar = False
        '
        'ITalk_TextBox_Big3
        '
        Me.ITalk_TextBox_Big3.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_TextBox_Big3.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.ITalk_TextBox_Big3.ForeColor = System.Drawing.Color.DimGray
        Me.ITalk_TextBox_Big3.Image = Nothing
        Me.ITalk_TextBox_Big3.Location = New System.Drawing.Point(34, 351)
        Me.ITalk_TextBox_Big3.MaxLength = 32767
        Me.ITalk_TextBox_Big3.Multiline = False
        Me.ITalk_TextBox_Big3.Name = "ITalk_TextBox_Big3"
        Me.ITalk_TextBox_Big3.ReadOnly = False
        Me.ITalk_TextBox_Big3.Size = New System.Drawing.Size(422, 41)
        Me.ITalk_TextBox_Big3.TabIndex = 1
        Me.ITalk_TextBox_Big3.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.ITalk_TextBox_Big3.UseSystemPasswordChar = False
        '
        'ITalk_TextBox_Big2
        '
        Me.ITalk_TextBox_Big2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_TextBox_Big2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.ITalk_TextBox_Big2.ForeColor = System.Drawing.Color.DimGray
        Me.ITalk_TextBox_Big2.Image = Nothing
        Me.ITalk_TextBox_Big2.Location = New System.Drawing.Point(34, 282)
        Me.ITalk_TextBox_Big2.MaxLength = 32767
        Me.ITalk_TextBox_Big2.Multiline = False
        Me.ITalk_TextBox_Big2.Name = "ITalk_TextBox_Big2"
        Me.ITalk_TextBox_Big2.ReadOnly = False
        Me.ITalk_TextBox_Big2.Size = New System.Drawing.Size(422, 41)
        Me.ITalk_TextBox_Big2.TabIndex = 1
        Me.ITalk_TextBox_Big2.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.ITalk_TextBox_Big2.UseSystemPasswordChar = False
        '
        'ITalk_TextBox_Big4
        '
        Me.ITalk_TextBox_Big4.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_TextBox_Big4.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.ITalk_TextBox_Big4.ForeColor = System.Drawing.Color.DimGray
        Me.ITalk_TextBox_Big4.Image = Nothing
        Me.ITalk_TextBox_Big4.Location = New System.Drawing.Point(35, 97)
        Me.ITalk_TextBox_Big4.MaxLength = 32767
        Me.ITalk_TextBox_Big4.Multiline = False
        Me.ITalk_TextBox_Big4.Name = "ITalk_TextBox_Big4"
        Me.ITalk_TextBox_Big4.ReadOnly = False
        Me.ITalk_TextBox_Big4.Size = New System.Drawing.Size(422, 41)
        Me.ITalk_TextBox_Big4.TabIndex = 1
        Me.ITalk_TextBox_Big4.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.ITalk_TextBox_Big4.UseSystemPasswordChar = False
        '
        'ITalk_TextBox_Big1
        '
        Me.ITalk_TextBox_Big1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_TextBox_Big1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.ITalk_TextBox_Big1.ForeColor = System.Drawing.Color.DimGray
        Me.ITalk_TextBox_Big1.Image = Nothing
        Me.ITalk_TextBox_Big1.Location = New System.Drawing.Point(35, 29)
        Me.ITalk_TextBox_Big1.MaxLength = 32767
        Me.ITalk_TextBox_Big1.Multiline = False
        Me.ITalk_TextBox_Big1.Name = "ITalk_TextBox_Big1"
        Me.ITalk_TextBox_Big1.ReadOnly = False
        Me.ITalk_TextBox_Big1.Size = New System.Drawing.Size(422, 41)
        Me.ITalk_TextBox_Big1.TabIndex = 1
        Me.ITalk_TextBox_Big1.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.ITalk_TextBox_Big1.UseSystemPasswordChar = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label10.Location = New System.Drawing.Point(31, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Name of Business"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(31, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(31, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Contact Person"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.ITalk_GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(139, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(822, 404)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Set Receipt Printer"
        '
        'ITalk_GroupBox1
        '
        Me.ITalk_GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox1.Controls.Add(Me.CheckBox16)
        Me.ITalk_GroupBox1.Controls.Add(Me.GroupBox1)
        Me.ITalk_GroupBox1.Controls.Add(Me.CheckBox1)
        Me.ITalk_GroupBox1.Controls.Add(Me.ComboBox1)
        Me.ITalk_GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox1.Location = New System.Drawing.Point(84, 8)
        Me.ITalk_GroupBox1.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox1.Name = "ITalk_GroupBox1"
        Me.ITalk_GroupBox1.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox1.Size = New System.Drawing.Size(634, 244)
        Me.ITalk_GroupBox1.TabIndex = 1
        Me.ITalk_GroupBox1.Text = "Select Receipt Printer"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(42, 198)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(253, 20)
        Me.CheckBox16.TabIndex = 3
        Me.CheckBox16.Text = "Set All Countersales into Barcode mode"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(9, 105)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 58)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(179, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(41, 20)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "A4"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(33, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(101, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Mini Receipts"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(9, 81)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 18)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Print Receipt"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(9, 47)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(617, 24)
        Me.ComboBox1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.ITalk_GroupBox3)
        Me.TabPage2.Controls.Add(Me.ITalk_GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(139, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(822, 404)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Set SMS ID and Email"
        '
        'ITalk_GroupBox3
        '
        Me.ITalk_GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox3.Controls.Add(Me.TextBox3)
        Me.ITalk_GroupBox3.Controls.Add(Me.TextBox4)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label3)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label4)
        Me.ITalk_GroupBox3.Location = New System.Drawing.Point(255, 14)
        Me.ITalk_GroupBox3.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox3.Name = "ITalk_GroupBox3"
        Me.ITalk_GroupBox3.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox3.Size = New System.Drawing.Size(229, 159)
        Me.ITalk_GroupBox3.TabIndex = 1
        Me.ITalk_GroupBox3.Text = "EMAIL CREDENTIALS"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox3.Location = New System.Drawing.Point(8, 110)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(213, 23)
        Me.TextBox3.TabIndex = 7
        Me.TextBox3.UseSystemPasswordChar = True
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox4.Location = New System.Drawing.Point(8, 64)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(213, 23)
        Me.TextBox4.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Email"
        '
        'ITalk_GroupBox2
        '
        Me.ITalk_GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox2.Controls.Add(Me.TextBox2)
        Me.ITalk_GroupBox2.Controls.Add(Me.TextBox1)
        Me.ITalk_GroupBox2.Controls.Add(Me.Label2)
        Me.ITalk_GroupBox2.Controls.Add(Me.Label1)
        Me.ITalk_GroupBox2.Location = New System.Drawing.Point(10, 12)
        Me.ITalk_GroupBox2.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox2.Name = "ITalk_GroupBox2"
        Me.ITalk_GroupBox2.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox2.Size = New System.Drawing.Size(229, 161)
        Me.ITalk_GroupBox2.TabIndex = 0
        Me.ITalk_GroupBox2.Text = "SMS CREDENTIALS"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox2.Location = New System.Drawing.Point(8, 112)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(213, 23)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox1.Location = New System.Drawing.Point(8, 66)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(213, 23)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Sender ID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "KEY"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.ITalk_Button_11)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Location = New System.Drawing.Point(139, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(822, 404)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Clear Records"
        '
        'ITalk_Button_11
        '
        Me.ITalk_Button_11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_11.Image = Nothing
        Me.ITalk_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_11.Location = New System.Drawing.Point(255, 278)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(316, 52)
        Me.ITalk_Button_11.TabIndex = 3
        Me.ITalk_Button_11.Text = "Clear Data from Selected"
        Me.ITalk_Button_11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.CheckBox19)
        Me.GroupBox2.Controls.Add(Me.CheckBox18)
        Me.GroupBox2.Controls.Add(Me.CheckBox15)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(808, 264)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CheckBox19.ForeColor = System.Drawing.Color.White
        Me.CheckBox19.Location = New System.Drawing.Point(13, 113)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(61, 23)
        Me.CheckBox19.TabIndex = 3
        Me.CheckBox19.Text = "Logs"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CheckBox18.ForeColor = System.Drawing.Color.White
        Me.CheckBox18.Location = New System.Drawing.Point(13, 89)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(159, 23)
        Me.CheckBox18.TabIndex = 1
        Me.CheckBox18.Text = "Returned Item List"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CheckBox15.ForeColor = System.Drawing.Color.White
        Me.CheckBox15.Location = New System.Drawing.Point(13, 66)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(133, 23)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.Text = "Journal Entries"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CheckBox5.ForeColor = System.Drawing.Color.White
        Me.CheckBox5.Location = New System.Drawing.Point(13, 44)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(64, 23)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "Sales"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(13, 21)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(140, 23)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Retail Inventory"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GroupBox4.Location = New System.Drawing.Point(93, 258)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(625, 120)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Select Store Type"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.RadioButton3.Location = New System.Drawing.Point(61, 28)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(201, 21)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Pharmacy/Over the Counter"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.RadioButton4.Location = New System.Drawing.Point(61, 55)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(165, 21)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Super Market/Mini Mart"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.RadioButton5.Location = New System.Drawing.Point(61, 82)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(121, 21)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Electronic Shop"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.RadioButton6.Location = New System.Drawing.Point(355, 28)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(61, 21)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Other"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.Button1)
        Me.TabPage5.Controls.Add(Me.Button18)
        Me.TabPage5.Location = New System.Drawing.Point(139, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(822, 404)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Backup and Restore"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button18.FlatAppearance.BorderSize = 2
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button18.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Button18.Image = My.Resources.Resources.iconfinder_Orange_Backup_B_66624
        Me.Button18.Location = New System.Drawing.Point(240, 110)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(138, 145)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "BACKUP TO HDD"
        Me.Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.iconfinder_Green_Backup_66589
        Me.Button1.Location = New System.Drawing.Point(440, 110)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 145)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "RESTORE FROM HDD"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 412)
        Me.Controls.Add(Me.ITalk_TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "settings"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.ITalk_TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.ITalk_GroupBox1.ResumeLayout(False)
        Me.ITalk_GroupBox1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ITalk_GroupBox3.ResumeLayout(False)
        Me.ITalk_GroupBox3.PerformLayout()
        Me.ITalk_GroupBox2.ResumeLayout(False)
        Me.ITalk_GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ITalk_TabControl1 As HMS_Lite.iTalk.iTalk_TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ITalk_GroupBox1 As HMS_Lite.iTalk.iTalk_GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_GroupBox3 As HMS_Lite.iTalk.iTalk_GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ITalk_GroupBox2 As HMS_Lite.iTalk.iTalk_GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ITalk_TextBox_Small1 As HMS_Lite.iTalk.iTalk_TextBox_Small
    Friend WithEvents ITalk_TextBox_Big1 As HMS_Lite.iTalk.iTalk_TextBox_Big
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ITalk_TextBox_Big3 As HMS_Lite.iTalk.iTalk_TextBox_Big
    Friend WithEvents ITalk_TextBox_Big2 As HMS_Lite.iTalk.iTalk_TextBox_Big
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ITalk_Button_11 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ITalk_TextBox_Big4 As HMS_Lite.iTalk.iTalk_TextBox_Big
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ITalk_Button_21 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents ITalk_Button_12 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
