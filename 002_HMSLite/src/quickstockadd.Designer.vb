<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class quickstockadd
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
        Me.MetroRadioButton2 = New MetroFramework.Controls.MetroRadioButton()
        Me.ITalk_Label1 = New HMS_Lite.iTalk.iTalk_Label()
        Me.MetroRadioButton1 = New MetroFramework.Controls.MetroRadioButton()
        Me.ITalk_Label2 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ITalk_Label19 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ITalk_Label3 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ITalk_Label5 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label6 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label8 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label9 = New HMS_Lite.iTalk.iTalk_Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.ITalk_Label14 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.automa = New System.ComponentModel.BackgroundWorker()
        Me.MetroCheckBox1 = New MetroFramework.Controls.MetroCheckBox()
        Me.MetroTextBox1 = New MetroFramework.Controls.MetroTextBox()
        Me.ITalk_Label4 = New HMS_Lite.iTalk.iTalk_Label()
        Me.ITalk_Label10 = New HMS_Lite.iTalk.iTalk_Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MetroRadioButton2
        '
        Me.MetroRadioButton2.AutoSize = True
        Me.MetroRadioButton2.ForeColor = System.Drawing.Color.Black
        Me.MetroRadioButton2.Location = New System.Drawing.Point(225, 394)
        Me.MetroRadioButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroRadioButton2.Name = "MetroRadioButton2"
        Me.MetroRadioButton2.Size = New System.Drawing.Size(39, 15)
        Me.MetroRadioButton2.TabIndex = 12
        Me.MetroRadioButton2.Text = "No"
        Me.MetroRadioButton2.UseCustomBackColor = True
        Me.MetroRadioButton2.UseCustomForeColor = True
        Me.MetroRadioButton2.UseSelectable = True
        '
        'ITalk_Label1
        '
        Me.ITalk_Label1.AutoSize = True
        Me.ITalk_Label1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label1.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label1.Location = New System.Drawing.Point(6, 27)
        Me.ITalk_Label1.Name = "ITalk_Label1"
        Me.ITalk_Label1.Size = New System.Drawing.Size(71, 16)
        Me.ITalk_Label1.TabIndex = 23
        Me.ITalk_Label1.Text = "Item Code:"
        '
        'MetroRadioButton1
        '
        Me.MetroRadioButton1.AutoSize = True
        Me.MetroRadioButton1.ForeColor = System.Drawing.Color.Black
        Me.MetroRadioButton1.Location = New System.Drawing.Point(179, 394)
        Me.MetroRadioButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroRadioButton1.Name = "MetroRadioButton1"
        Me.MetroRadioButton1.Size = New System.Drawing.Size(40, 15)
        Me.MetroRadioButton1.TabIndex = 11
        Me.MetroRadioButton1.Text = "Yes"
        Me.MetroRadioButton1.UseCustomBackColor = True
        Me.MetroRadioButton1.UseCustomForeColor = True
        Me.MetroRadioButton1.UseSelectable = True
        '
        'ITalk_Label2
        '
        Me.ITalk_Label2.AutoSize = True
        Me.ITalk_Label2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label2.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label2.Location = New System.Drawing.Point(6, 59)
        Me.ITalk_Label2.Name = "ITalk_Label2"
        Me.ITalk_Label2.Size = New System.Drawing.Size(95, 16)
        Me.ITalk_Label2.TabIndex = 24
        Me.ITalk_Label2.Text = "Product Name:"
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(110, 121)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox4.TabIndex = 4
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(110, 91)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox3.TabIndex = 3
        '
        'ITalk_Label19
        '
        Me.ITalk_Label19.AutoSize = True
        Me.ITalk_Label19.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label19.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label19.Location = New System.Drawing.Point(6, 124)
        Me.ITalk_Label19.Name = "ITalk_Label19"
        Me.ITalk_Label19.Size = New System.Drawing.Size(89, 16)
        Me.ITalk_Label19.TabIndex = 25
        Me.ITalk_Label19.Text = "Product Cat. :"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(110, 59)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox2.TabIndex = 2
        '
        'ITalk_Label3
        '
        Me.ITalk_Label3.AutoSize = True
        Me.ITalk_Label3.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label3.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label3.Location = New System.Drawing.Point(6, 94)
        Me.ITalk_Label3.Name = "ITalk_Label3"
        Me.ITalk_Label3.Size = New System.Drawing.Size(95, 16)
        Me.ITalk_Label3.TabIndex = 20
        Me.ITalk_Label3.Text = "Generic Name:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(110, 27)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox1.TabIndex = 1
        '
        'ITalk_Label5
        '
        Me.ITalk_Label5.AutoSize = True
        Me.ITalk_Label5.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label5.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label5.Location = New System.Drawing.Point(5, 192)
        Me.ITalk_Label5.Name = "ITalk_Label5"
        Me.ITalk_Label5.Size = New System.Drawing.Size(42, 16)
        Me.ITalk_Label5.TabIndex = 19
        Me.ITalk_Label5.Text = "UOM:"
        '
        'ITalk_Label6
        '
        Me.ITalk_Label6.AutoSize = True
        Me.ITalk_Label6.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label6.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label6.Location = New System.Drawing.Point(5, 223)
        Me.ITalk_Label6.Name = "ITalk_Label6"
        Me.ITalk_Label6.Size = New System.Drawing.Size(33, 16)
        Me.ITalk_Label6.TabIndex = 21
        Me.ITalk_Label6.Text = "Qty:"
        '
        'ITalk_Label8
        '
        Me.ITalk_Label8.AutoSize = True
        Me.ITalk_Label8.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label8.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label8.Location = New System.Drawing.Point(5, 272)
        Me.ITalk_Label8.Name = "ITalk_Label8"
        Me.ITalk_Label8.Size = New System.Drawing.Size(73, 16)
        Me.ITalk_Label8.TabIndex = 22
        Me.ITalk_Label8.Text = "Cost Price:"
        '
        'ITalk_Label9
        '
        Me.ITalk_Label9.AutoSize = True
        Me.ITalk_Label9.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label9.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label9.Location = New System.Drawing.Point(5, 312)
        Me.ITalk_Label9.Name = "ITalk_Label9"
        Me.ITalk_Label9.Size = New System.Drawing.Size(85, 16)
        Me.ITalk_Label9.TabIndex = 27
        Me.ITalk_Label9.Text = "Selling Price:"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.DecimalPlaces = 2
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 20.0!)
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown6.Location = New System.Drawing.Point(110, 308)
        Me.NumericUpDown6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(340, 38)
        Me.NumericUpDown6.TabIndex = 9
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 2
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 20.0!)
        Me.NumericUpDown5.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown5.Location = New System.Drawing.Point(110, 264)
        Me.NumericUpDown5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.ReadOnly = True
        Me.NumericUpDown5.Size = New System.Drawing.Size(340, 38)
        Me.NumericUpDown5.TabIndex = 8
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("Arial", 20.0!)
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown4.Location = New System.Drawing.Point(110, 220)
        Me.NumericUpDown4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(340, 38)
        Me.NumericUpDown4.TabIndex = 7
        '
        'ITalk_Label14
        '
        Me.ITalk_Label14.AutoSize = True
        Me.ITalk_Label14.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ITalk_Label14.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label14.Location = New System.Drawing.Point(109, 394)
        Me.ITalk_Label14.Name = "ITalk_Label14"
        Me.ITalk_Label14.Size = New System.Drawing.Size(47, 15)
        Me.ITalk_Label14.TabIndex = 28
        Me.ITalk_Label14.Text = "Critical:"
        '
        'ITalk_Button_21
        '
        Me.ITalk_Button_21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_21.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_21.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_21.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_21.Image = Nothing
        Me.ITalk_Button_21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_21.Location = New System.Drawing.Point(179, 419)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_21.TabIndex = 13
        Me.ITalk_Button_21.Text = "Add to Shop"
        Me.ITalk_Button_21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'automa
        '
        '
        'MetroCheckBox1
        '
        Me.MetroCheckBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.MetroCheckBox1.AutoSize = True
        Me.MetroCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.MetroCheckBox1.ForeColor = System.Drawing.Color.Black
        Me.MetroCheckBox1.Location = New System.Drawing.Point(110, 5)
        Me.MetroCheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroCheckBox1.Name = "MetroCheckBox1"
        Me.MetroCheckBox1.Size = New System.Drawing.Size(49, 15)
        Me.MetroCheckBox1.TabIndex = 36
        Me.MetroCheckBox1.Text = "Auto"
        Me.MetroCheckBox1.UseCustomBackColor = True
        Me.MetroCheckBox1.UseCustomForeColor = True
        Me.MetroCheckBox1.UseSelectable = True
        '
        'MetroTextBox1
        '
        '
        '
        '
        Me.MetroTextBox1.CustomButton.Image = Nothing
        Me.MetroTextBox1.CustomButton.Location = New System.Drawing.Point(314, 2)
        Me.MetroTextBox1.CustomButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox1.CustomButton.Name = ""
        Me.MetroTextBox1.CustomButton.Size = New System.Drawing.Size(23, 23)
        Me.MetroTextBox1.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox1.CustomButton.TabIndex = 1
        Me.MetroTextBox1.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox1.CustomButton.UseSelectable = True
        Me.MetroTextBox1.CustomButton.Visible = False
        Me.MetroTextBox1.ForeColor = System.Drawing.Color.Black
        Me.MetroTextBox1.Lines = New String(-1) {}
        Me.MetroTextBox1.Location = New System.Drawing.Point(110, 152)
        Me.MetroTextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MetroTextBox1.MaxLength = 32767
        Me.MetroTextBox1.Name = "MetroTextBox1"
        Me.MetroTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox1.SelectedText = ""
        Me.MetroTextBox1.SelectionLength = 0
        Me.MetroTextBox1.SelectionStart = 0
        Me.MetroTextBox1.ShortcutsEnabled = True
        Me.MetroTextBox1.Size = New System.Drawing.Size(340, 28)
        Me.MetroTextBox1.TabIndex = 5
        Me.MetroTextBox1.UseSelectable = True
        Me.MetroTextBox1.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox1.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ITalk_Label4
        '
        Me.ITalk_Label4.AutoSize = True
        Me.ITalk_Label4.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label4.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label4.Location = New System.Drawing.Point(5, 159)
        Me.ITalk_Label4.Name = "ITalk_Label4"
        Me.ITalk_Label4.Size = New System.Drawing.Size(60, 16)
        Me.ITalk_Label4.TabIndex = 19
        Me.ITalk_Label4.Text = "Barcode:"
        '
        'ITalk_Label10
        '
        Me.ITalk_Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ITalk_Label10.AutoSize = True
        Me.ITalk_Label10.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_Label10.ForeColor = System.Drawing.Color.Black
        Me.ITalk_Label10.Location = New System.Drawing.Point(5, 357)
        Me.ITalk_Label10.Name = "ITalk_Label10"
        Me.ITalk_Label10.Size = New System.Drawing.Size(90, 16)
        Me.ITalk_Label10.TabIndex = 37
        Me.ITalk_Label10.Text = "Expiring Date:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = "MM/yy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(110, 354)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(340, 26)
        Me.DateTimePicker1.TabIndex = 10
        '
        'ComboBox5
        '
        Me.ComboBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"PCS", "KG", "LT", "STRIP", "PACK", "METER", "GRAM", "BOX", "PAIRS", "SACHET", "BOTTLE"})
        Me.ComboBox5.Location = New System.Drawing.Point(110, 186)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(340, 24)
        Me.ComboBox5.TabIndex = 6
        '
        'quickstockadd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 472)
        Me.Controls.Add(Me.ITalk_Label10)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.MetroCheckBox1)
        Me.Controls.Add(Me.ITalk_Button_21)
        Me.Controls.Add(Me.MetroRadioButton2)
        Me.Controls.Add(Me.ITalk_Label1)
        Me.Controls.Add(Me.MetroRadioButton1)
        Me.Controls.Add(Me.ITalk_Label2)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ITalk_Label19)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ITalk_Label3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ITalk_Label4)
        Me.Controls.Add(Me.ITalk_Label5)
        Me.Controls.Add(Me.ITalk_Label6)
        Me.Controls.Add(Me.ITalk_Label8)
        Me.Controls.Add(Me.ITalk_Label9)
        Me.Controls.Add(Me.NumericUpDown6)
        Me.Controls.Add(Me.NumericUpDown5)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.ITalk_Label14)
        Me.Controls.Add(Me.MetroTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "quickstockadd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Add"
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroRadioButton2 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents ITalk_Label1 As iTalk.iTalk_Label
    Friend WithEvents MetroRadioButton1 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents ITalk_Label2 As iTalk.iTalk_Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label19 As iTalk.iTalk_Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label3 As iTalk.iTalk_Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label5 As iTalk.iTalk_Label
    Friend WithEvents ITalk_Label6 As iTalk.iTalk_Label
    Friend WithEvents ITalk_Label8 As iTalk.iTalk_Label
    Friend WithEvents ITalk_Label9 As iTalk.iTalk_Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ITalk_Label14 As iTalk.iTalk_Label
    Friend WithEvents ITalk_Button_21 As iTalk.iTalk_Button_2
    Friend WithEvents automa As System.ComponentModel.BackgroundWorker
    Friend WithEvents MetroCheckBox1 As MetroFramework.Controls.MetroCheckBox
    Friend WithEvents MetroTextBox1 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents ITalk_Label4 As iTalk.iTalk_Label
    Friend WithEvents ITalk_Label10 As iTalk.iTalk_Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
End Class
