Partial Class client_reg_info
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBoxcameralist = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MetroComboBox1 = New MetroFramework.Controls.MetroComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MetroTextBox3 = New MetroFramework.Controls.MetroTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MetroTextBox1 = New MetroFramework.Controls.MetroTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MetroTextBox2 = New MetroFramework.Controls.MetroTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MetroComboBox2 = New MetroFramework.Controls.MetroComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MetroTextBox4 = New MetroFramework.Controls.MetroTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MetroTextBox5 = New MetroFramework.Controls.MetroTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MetroTextBox6 = New MetroFramework.Controls.MetroTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MetroTextBox7 = New MetroFramework.Controls.MetroTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MetroTextBox8 = New MetroFramework.Controls.MetroTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MetroTextBox9 = New MetroFramework.Controls.MetroTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MetroTextBox10 = New MetroFramework.Controls.MetroTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MetroTextBox11 = New MetroFramework.Controls.MetroTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.MetroTextBox12 = New MetroFramework.Controls.MetroTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MetroTextBox13 = New MetroFramework.Controls.MetroTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.SplitButton1 = New Syncfusion.Windows.Forms.Tools.SplitButton()
        Me.Toolstripitem1 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem2 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem3 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem4 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem5 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.SplitButton2 = New Syncfusion.Windows.Forms.Tools.SplitButton()
        Me.Toolstripitem6 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem7 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        Me.Toolstripitem8 = New Syncfusion.Windows.Forms.Tools.toolstripitem()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        'ShapeContainer1: behind every other control; its lines underline the section captions
        'and divide the action row.
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2, Me.LineShape3, Me.LineShape4, Me.LineShape5, Me.LineShape6})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1100, 700)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        'LineShape1
        Me.LineShape1.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 285
        Me.LineShape1.X2 = 685
        Me.LineShape1.Y1 = 32
        Me.LineShape1.Y2 = 32
        'LineShape2
        Me.LineShape2.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 695
        Me.LineShape2.X2 = 1090
        Me.LineShape2.Y1 = 32
        Me.LineShape2.Y2 = 32
        'LineShape3
        Me.LineShape3.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 10
        Me.LineShape3.X2 = 1090
        Me.LineShape3.Y1 = 643
        Me.LineShape3.Y2 = 643
        'LineShape4
        Me.LineShape4.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 285
        Me.LineShape4.X2 = 685
        Me.LineShape4.Y1 = 302
        Me.LineShape4.Y2 = 302
        'LineShape5
        Me.LineShape5.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 695
        Me.LineShape5.X2 = 1090
        Me.LineShape5.Y1 = 302
        Me.LineShape5.Y2 = 302
        'LineShape6
        Me.LineShape6.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 695
        Me.LineShape6.X2 = 1090
        Me.LineShape6.Y1 = 422
        Me.LineShape6.Y2 = 422
        'PictureBox1
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.no_image
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 220)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        'Button6
        Me.Button6.Location = New System.Drawing.Point(10, 236)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(125, 28)
        Me.Button6.TabIndex = 31
        Me.Button6.Text = "Connect"
        'Button1
        Me.Button1.Location = New System.Drawing.Point(145, 236)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 28)
        Me.Button1.TabIndex = 32
        Me.Button1.Text = "Capture"
        'Button2
        Me.Button2.Location = New System.Drawing.Point(10, 268)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 28)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Upload Photo"
        'Button3
        Me.Button3.Location = New System.Drawing.Point(145, 268)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(125, 28)
        Me.Button3.TabIndex = 34
        Me.Button3.Text = "Reset Photo"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 313)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Camera"
        'ComboBoxcameralist
        Me.ComboBoxcameralist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxcameralist.Location = New System.Drawing.Point(90, 310)
        Me.ComboBoxcameralist.Name = "ComboBoxcameralist"
        Me.ComboBoxcameralist.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxcameralist.TabIndex = 35
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 343)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Frame Size"
        'ComboBox14
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Location = New System.Drawing.Point(90, 340)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox14.TabIndex = 36
        'Button5
        Me.Button5.Location = New System.Drawing.Point(10, 370)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(125, 28)
        Me.Button5.TabIndex = 37
        Me.Button5.Text = "Connect"
        'Button4
        Me.Button4.Location = New System.Drawing.Point(145, 370)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(125, 28)
        Me.Button4.TabIndex = 38
        Me.Button4.Text = "Capture"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(285, 10)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Personal Details"
        'Panel1
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.MetroComboBox1)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.MetroTextBox3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.MetroTextBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.MetroTextBox2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.MetroComboBox2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.NumericUpDown1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Location = New System.Drawing.Point(285, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 232)
        Me.Panel1.TabIndex = 1
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Facility *"
        'MetroComboBox1
        Me.MetroComboBox1.Location = New System.Drawing.Point(115, 8)
        Me.MetroComboBox1.Name = "MetroComboBox1"
        Me.MetroComboBox1.Size = New System.Drawing.Size(270, 21)
        Me.MetroComboBox1.TabIndex = 0
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Reg No. *"
        'MetroTextBox3
        Me.MetroTextBox3.Location = New System.Drawing.Point(115, 40)
        Me.MetroTextBox3.Name = "MetroTextBox3"
        Me.MetroTextBox3.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox3.TabIndex = 1
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Surname *"
        'MetroTextBox1
        Me.MetroTextBox1.Location = New System.Drawing.Point(115, 72)
        Me.MetroTextBox1.Name = "MetroTextBox1"
        Me.MetroTextBox1.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox1.TabIndex = 2
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Other Names *"
        'MetroTextBox2
        Me.MetroTextBox2.Location = New System.Drawing.Point(115, 104)
        Me.MetroTextBox2.Name = "MetroTextBox2"
        Me.MetroTextBox2.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox2.TabIndex = 3
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Gender *"
        'MetroComboBox2
        Me.MetroComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MetroComboBox2.Items.AddRange(New Object() {"Male", "Female"})
        Me.MetroComboBox2.Location = New System.Drawing.Point(115, 136)
        Me.MetroComboBox2.Name = "MetroComboBox2"
        Me.MetroComboBox2.Size = New System.Drawing.Size(270, 21)
        Me.MetroComboBox2.TabIndex = 4
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Age *"
        'NumericUpDown1
        Me.NumericUpDown1.Location = New System.Drawing.Point(115, 168)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown1.TabIndex = 5
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Date of Birth"
        'DateTimePicker1: MM/dd/yyyy, the text the dob column keeps and its readers parse
        Me.DateTimePicker1.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(115, 200)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker1.TabIndex = 6
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(695, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Contact Details"
        'Panel3
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.MetroTextBox4)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.MetroTextBox5)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.MetroTextBox6)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.MetroTextBox7)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Location = New System.Drawing.Point(695, 38)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(395, 232)
        Me.Panel3.TabIndex = 2
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Postal Address"
        'MetroTextBox4
        Me.MetroTextBox4.Location = New System.Drawing.Point(115, 8)
        Me.MetroTextBox4.Name = "MetroTextBox4"
        Me.MetroTextBox4.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox4.TabIndex = 0
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Home Address"
        'MetroTextBox5
        Me.MetroTextBox5.Location = New System.Drawing.Point(115, 40)
        Me.MetroTextBox5.Name = "MetroTextBox5"
        Me.MetroTextBox5.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox5.TabIndex = 1
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Telephone"
        'MetroTextBox6
        Me.MetroTextBox6.Location = New System.Drawing.Point(115, 72)
        Me.MetroTextBox6.Name = "MetroTextBox6"
        Me.MetroTextBox6.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox6.TabIndex = 2
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 107)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Email"
        'MetroTextBox7
        Me.MetroTextBox7.Location = New System.Drawing.Point(115, 104)
        Me.MetroTextBox7.Name = "MetroTextBox7"
        Me.MetroTextBox7.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox7.TabIndex = 3
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 139)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Region"
        'ComboBox1
        Me.ComboBox1.Location = New System.Drawing.Point(115, 136)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox1.TabIndex = 4
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 171)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "District"
        'ComboBox2
        Me.ComboBox2.Location = New System.Drawing.Point(115, 168)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox2.TabIndex = 5
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(285, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Other Details"
        'Panel4
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.ComboBox3)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.ComboBox5)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.ComboBox4)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.MetroTextBox8)
        Me.Panel4.Location = New System.Drawing.Point(285, 308)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(400, 230)
        Me.Panel4.TabIndex = 3
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Occupation"
        'ComboBox3
        Me.ComboBox3.Location = New System.Drawing.Point(115, 8)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox3.TabIndex = 0
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Marital Status"
        'ComboBox5
        Me.ComboBox5.Items.AddRange(New Object() {"Single", "Married", "Divorced", "Widowed"})
        Me.ComboBox5.Location = New System.Drawing.Point(115, 40)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox5.TabIndex = 1
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Religion"
        'ComboBox4
        Me.ComboBox4.Items.AddRange(New Object() {"Christian", "Muslim", "Traditional", "Other"})
        Me.ComboBox4.Location = New System.Drawing.Point(115, 72)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(270, 21)
        Me.ComboBox4.TabIndex = 2
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 107)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Other Info"
        'MetroTextBox8
        Me.MetroTextBox8.Location = New System.Drawing.Point(115, 104)
        Me.MetroTextBox8.Multiline = True
        Me.MetroTextBox8.Name = "MetroTextBox8"
        Me.MetroTextBox8.Size = New System.Drawing.Size(270, 110)
        Me.MetroTextBox8.TabIndex = 3
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(695, 280)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Next of Kin"
        'Panel2
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.MetroTextBox9)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.MetroTextBox10)
        Me.Panel2.Location = New System.Drawing.Point(695, 308)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(395, 72)
        Me.Panel2.TabIndex = 4
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Name"
        'MetroTextBox9
        Me.MetroTextBox9.Location = New System.Drawing.Point(115, 8)
        Me.MetroTextBox9.Name = "MetroTextBox9"
        Me.MetroTextBox9.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox9.TabIndex = 0
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Address"
        'MetroTextBox10
        Me.MetroTextBox10.Location = New System.Drawing.Point(115, 40)
        Me.MetroTextBox10.Name = "MetroTextBox10"
        Me.MetroTextBox10.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox10.TabIndex = 1
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(695, 400)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Payment"
        'Panel5
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Location = New System.Drawing.Point(695, 428)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(395, 150)
        Me.Panel5.TabIndex = 5
        'GroupBox1: the payee type is stored as the checked button's caption
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.MetroTextBox11)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.MetroTextBox12)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.MetroTextBox13)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 150)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payee Type"
        'RadioButton1
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Self Pay"
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(115, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Company"
        'RadioButton3
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(220, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Insurance"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 53)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Payer Name"
        'MetroTextBox11
        Me.MetroTextBox11.Location = New System.Drawing.Point(115, 50)
        Me.MetroTextBox11.Name = "MetroTextBox11"
        Me.MetroTextBox11.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox11.TabIndex = 3
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 85)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Payer No."
        'MetroTextBox12
        Me.MetroTextBox12.Location = New System.Drawing.Point(115, 82)
        Me.MetroTextBox12.Name = "MetroTextBox12"
        Me.MetroTextBox12.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox12.TabIndex = 4
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 117)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Location / ID"
        'MetroTextBox13
        Me.MetroTextBox13.Location = New System.Drawing.Point(115, 114)
        Me.MetroTextBox13.Name = "MetroTextBox13"
        Me.MetroTextBox13.Size = New System.Drawing.Size(270, 20)
        Me.MetroTextBox13.TabIndex = 5
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(285, 661)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Visit Date"
        'DateTimePicker2: MM/dd/yyyy, as the visit's end date is written
        Me.DateTimePicker2.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(350, 658)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker2.TabIndex = 6
        'SplitButton1: its caption is the visit type startvisit stores (client_reg_info.StartVisit.vb)
        Me.SplitButton1.DropDownItems.Add(Me.Toolstripitem1)
        Me.SplitButton1.DropDownItems.Add(Me.Toolstripitem2)
        Me.SplitButton1.DropDownItems.Add(Me.Toolstripitem3)
        Me.SplitButton1.DropDownItems.Add(Me.Toolstripitem4)
        Me.SplitButton1.DropDownItems.Add(Me.Toolstripitem5)
        Me.SplitButton1.Location = New System.Drawing.Point(475, 652)
        Me.SplitButton1.Name = "SplitButton1"
        Me.SplitButton1.Size = New System.Drawing.Size(190, 32)
        Me.SplitButton1.TabIndex = 7
        Me.SplitButton1.Text = "Start OPD Visit"
        'Toolstripitem1
        Me.Toolstripitem1.Name = "Toolstripitem1"
        Me.Toolstripitem1.Text = "Start OPD Visit"
        'Toolstripitem2
        Me.Toolstripitem2.Name = "Toolstripitem2"
        Me.Toolstripitem2.Text = "Start Lab Visit"
        'Toolstripitem3
        Me.Toolstripitem3.Name = "Toolstripitem3"
        Me.Toolstripitem3.Text = "Start Pharmacy Visit"
        'Toolstripitem4, Toolstripitem5: the code names no further visit type, so they stay hidden
        Me.Toolstripitem4.Name = "Toolstripitem4"
        Me.Toolstripitem4.Visible = False
        Me.Toolstripitem5.Name = "Toolstripitem5"
        Me.Toolstripitem5.Visible = False
        'ITalk_Button_11
        Me.ITalk_Button_11.Location = New System.Drawing.Point(680, 652)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(120, 32)
        Me.ITalk_Button_11.TabIndex = 8
        Me.ITalk_Button_11.Text = "Save"
        'SplitButton2: shown once the patient is saved (client_reg_info.SaveRegistration.vb)
        Me.SplitButton2.DropDownItems.Add(Me.Toolstripitem6)
        Me.SplitButton2.DropDownItems.Add(Me.Toolstripitem7)
        Me.SplitButton2.DropDownItems.Add(Me.Toolstripitem8)
        Me.SplitButton2.Location = New System.Drawing.Point(815, 652)
        Me.SplitButton2.Name = "SplitButton2"
        Me.SplitButton2.Size = New System.Drawing.Size(220, 32)
        Me.SplitButton2.TabIndex = 9
        Me.SplitButton2.Text = "Print Registration Card"
        Me.SplitButton2.Visible = False
        'Toolstripitem6
        Me.Toolstripitem6.Name = "Toolstripitem6"
        Me.Toolstripitem6.Text = "Print Registration Card"
        'Toolstripitem7
        Me.Toolstripitem7.Name = "Toolstripitem7"
        Me.Toolstripitem7.Text = "Barcode Card Print"
        'Toolstripitem8
        Me.Toolstripitem8.Name = "Toolstripitem8"
        Me.Toolstripitem8.Text = "Print Supplementary Sheet"
        'client_reg_info: the caption "New Patient" is the new-patient mode; viewregpatient
        '(main_form.PatientQueues.vb) replaces it to open a saved patient.
        'No font scaling: the lines are drawn at fixed places under the captions.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1100, 700)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.ComboBoxcameralist)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ComboBox14)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.SplitButton1)
        Me.Controls.Add(Me.ITalk_Button_11)
        Me.Controls.Add(Me.SplitButton2)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "client_reg_info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Patient"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
