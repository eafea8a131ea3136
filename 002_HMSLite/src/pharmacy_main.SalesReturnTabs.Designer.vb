Partial Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pharmacy_main))
        Label4.Size = New System.Drawing.Size(113, 16)
        Label4.TabIndex = 52
        Label4.Text = "Customer Name:"
        Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Font = New System.Drawing.Font("Arial", 10.0!)
        Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label8.Location = New System.Drawing.Point(579, 12)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(74, 16)
        Label8.TabIndex = 51
        Label8.Text = "Employee:"
        Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.Font = New System.Drawing.Font("Arial", 10.0!)
        Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label6.Location = New System.Drawing.Point(579, 45)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(42, 16)
        Label6.TabIndex = 54
        Label6.Text = "Date:"
        Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label9.Location = New System.Drawing.Point(714, 12)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(35, 16)
        Label9.TabIndex = 57
        Label9.Text = "XXX"
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label7.Location = New System.Drawing.Point(138, 9)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(35, 16)
        Label7.TabIndex = 56
        Label7.Text = "XXX"
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Font = New System.Drawing.Font("Arial", 10.0!)
        Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label3.Location = New System.Drawing.Point(22, 9)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(51, 16)
        Label3.TabIndex = 55
        Label3.Text = "Bill No:"
        EaN13Barcode1.BackColor = System.Drawing.Color.White
        EaN13Barcode1.BarHeight = CType(0, Double)
        EaN13Barcode1.BarWidth = 0.33
        EaN13Barcode1.Font = New System.Drawing.Font("Arial", 18.0!)
        EaN13Barcode1.Location = New System.Drawing.Point(381, 170)
        EaN13Barcode1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        EaN13Barcode1.Name = "EaN13Barcode1"
        EaN13Barcode1.ShowBarcodeText = False
        EaN13Barcode1.ShowCheckSum = False
        EaN13Barcode1.Size = New System.Drawing.Size(210, 128)
        EaN13Barcode1.TabIndex = 77
        EaN13Barcode1.Value = "000000000000"
        MetroTabPage10.Controls.Add(ITalk_Button_23)
        MetroTabPage10.Controls.Add(savedbills_list)
        MetroTabPage10.Controls.Add(Label39)
        MetroTabPage10.Controls.Add(ComboBox5)
        MetroTabPage10.Controls.Add(Label32)
        MetroTabPage10.Controls.Add(Label33)
        MetroTabPage10.Controls.Add(Label34)
        MetroTabPage10.Controls.Add(Label35)
        MetroTabPage10.Controls.Add(Label36)
        MetroTabPage10.Controls.Add(Label37)
        MetroTabPage10.Controls.Add(Button2)
        MetroTabPage10.HorizontalScrollbarBarColor = True
        MetroTabPage10.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage10.HorizontalScrollbarSize = 10
        MetroTabPage10.Location = New System.Drawing.Point(4, 38)
        MetroTabPage10.Name = "MetroTabPage10"
        MetroTabPage10.Size = New System.Drawing.Size(973, 469)
        MetroTabPage10.TabIndex = 1
        MetroTabPage10.Text = "Sales Return"
        MetroTabPage10.VerticalScrollbarBarColor = True
        MetroTabPage10.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage10.VerticalScrollbarSize = 10
        ITalk_Button_23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_23.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_23.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_23.ForeColor = System.Drawing.Color.White
        ITalk_Button_23.Image = Nothing
        ITalk_Button_23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_23.Location = New System.Drawing.Point(779, 427)
        ITalk_Button_23.Name = "ITalk_Button_23"
        ITalk_Button_23.Size = New System.Drawing.Size(186, 40)
        ITalk_Button_23.TabIndex = 77
        ITalk_Button_23.Text = "Return Ticked Items"
        ITalk_Button_23.TextAlignment = System.Drawing.StringAlignment.Center
        savedbills_list.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        savedbills_list.CheckBoxes = True
        savedbills_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader304, ColumnHeader305, ColumnHeader306, ColumnHeader307, ColumnHeader312, ColumnHeader308, ColumnHeader309, ColumnHeader310})
        savedbills_list.Font = New System.Drawing.Font("Arial", 11.0!)
        savedbills_list.FullRowSelect = True
        savedbills_list.GridLines = True
        savedbills_list.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        savedbills_list.Location = New System.Drawing.Point(8, 72)
        savedbills_list.Name = "savedbills_list"
        savedbills_list.Size = New System.Drawing.Size(957, 349)
        savedbills_list.TabIndex = 49
        savedbills_list.UseCompatibleStateImageBehavior = False
        savedbills_list.View = System.Windows.Forms.View.Details
        ColumnHeader304.Text = "No."
        ColumnHeader304.Width = 50
        ColumnHeader305.Text = "Product Name"
        ColumnHeader305.Width = 277
        ColumnHeader306.Text = "Qty"
        ColumnHeader306.Width = 100
        ColumnHeader307.Text = "UOM"
        ColumnHeader307.Width = 100
        ColumnHeader312.Text = "Expiring"
        ColumnHeader312.Width = 152
        ColumnHeader308.Text = "Price"
        ColumnHeader308.Width = 143
        ColumnHeader309.Text = "Amount"
        ColumnHeader309.Width = 77
        ColumnHeader310.Text = "C.P"
        ColumnHeader310.Width = 0
        Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label39.AutoSize = True
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label39.ForeColor = System.Drawing.Color.DimGray
        Label39.Location = New System.Drawing.Point(694, 45)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(32, 16)
        Label39.TabIndex = 47
        Label39.Text = "xxx"
        ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox5.Font = New System.Drawing.Font("Arial", 9.75!)
        ComboBox5.FormattingEnabled = True
        ComboBox5.Location = New System.Drawing.Point(110, 10)
        ComboBox5.Name = "ComboBox5"
        ComboBox5.Size = New System.Drawing.Size(377, 24)
        ComboBox5.TabIndex = 46
        Label32.AutoSize = True
        Label32.BackColor = System.Drawing.Color.Transparent
        Label32.Font = New System.Drawing.Font("Arial", 10.0!)
        Label32.ForeColor = System.Drawing.Color.DimGray
        Label32.Location = New System.Drawing.Point(10, 44)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(113, 16)
        Label32.TabIndex = 45
        Label32.Text = "Customer Name:"
        Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label33.AutoSize = True
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Font = New System.Drawing.Font("Arial", 10.0!)
        Label33.ForeColor = System.Drawing.Color.DimGray
        Label33.Location = New System.Drawing.Point(617, 13)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(74, 16)
        Label33.TabIndex = 41
        Label33.Text = "Employee:"
        Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label34.AutoSize = True
        Label34.BackColor = System.Drawing.Color.Transparent
        Label34.Font = New System.Drawing.Font("Arial", 10.0!)
        Label34.ForeColor = System.Drawing.Color.DimGray
        Label34.Location = New System.Drawing.Point(617, 44)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(42, 16)
        Label34.TabIndex = 40
        Label34.Text = "Date:"
        Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label35.AutoSize = True
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label35.ForeColor = System.Drawing.Color.DimGray
        Label35.Location = New System.Drawing.Point(693, 13)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(32, 16)
        Label35.TabIndex = 43
        Label35.Text = "xxx"
        Label36.AutoSize = True
        Label36.BackColor = System.Drawing.Color.Transparent
        Label36.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label36.ForeColor = System.Drawing.Color.DimGray
        Label36.Location = New System.Drawing.Point(126, 44)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(32, 16)
        Label36.TabIndex = 42
        Label36.Text = "xxx"
        Label37.AutoSize = True
        Label37.BackColor = System.Drawing.Color.Transparent
        Label37.Font = New System.Drawing.Font("Arial", 10.0!)
        Label37.ForeColor = System.Drawing.Color.DimGray
        Label37.Location = New System.Drawing.Point(10, 13)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(85, 16)
        Label37.TabIndex = 44
        Label37.Text = "Previous Bill"
        Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Button2.Location = New System.Drawing.Point(489, 9)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(39, 26)
        Button2.TabIndex = 48
        Button2.UseVisualStyleBackColor = True
        MetroTabPage11.Controls.Add(Label56)
        MetroTabPage11.Controls.Add(Label57)
        MetroTabPage11.Controls.Add(Label49)
        MetroTabPage11.Controls.Add(ComboBox7)
        MetroTabPage11.Controls.Add(Label50)
        MetroTabPage11.Controls.Add(Label51)
        MetroTabPage11.Controls.Add(Label52)
        MetroTabPage11.Controls.Add(Label53)
        MetroTabPage11.Controls.Add(Label54)
        MetroTabPage11.Controls.Add(Label55)
        MetroTabPage11.Controls.Add(ITalk_Button_24)
        MetroTabPage11.Controls.Add(ITalk_Panel8)
        MetroTabPage11.Controls.Add(Button1)
        MetroTabPage11.Controls.Add(processedbills_list)
        MetroTabPage11.HorizontalScrollbarBarColor = True
        MetroTabPage11.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage11.HorizontalScrollbarSize = 10
        MetroTabPage11.Location = New System.Drawing.Point(4, 38)
        MetroTabPage11.Name = "MetroTabPage11"
        MetroTabPage11.Size = New System.Drawing.Size(973, 469)
        MetroTabPage11.TabIndex = 2
        MetroTabPage11.Text = "Processed Bill"
        MetroTabPage11.UseCustomBackColor = True
        MetroTabPage11.VerticalScrollbarBarColor = True
        MetroTabPage11.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage11.VerticalScrollbarSize = 10
        Label56.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label56.AutoSize = True
        Label56.BackColor = System.Drawing.Color.Transparent
        Label56.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Label56.ForeColor = System.Drawing.Color.DimGray
        Label56.Location = New System.Drawing.Point(568, 366)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(57, 24)
        Label56.TabIndex = 74
        Label56.Text = "Total"
        Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label57.AutoSize = True
        Label57.BackColor = System.Drawing.Color.Transparent
        Label57.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label57.Location = New System.Drawing.Point(631, 346)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(132, 63)
        Label57.TabIndex = 73
        Label57.Text = "0.00"
        Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label49.AutoSize = True
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label49.ForeColor = System.Drawing.Color.DimGray
        Label49.Location = New System.Drawing.Point(662, 41)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(32, 16)
        Label49.TabIndex = 46
        Label49.Text = "xxx"
        ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox7.Font = New System.Drawing.Font("Arial", 9.75!)
        ComboBox7.FormattingEnabled = True
        ComboBox7.Location = New System.Drawing.Point(117, 9)
        ComboBox7.Name = "ComboBox7"
        ComboBox7.Size = New System.Drawing.Size(313, 24)
        ComboBox7.TabIndex = 45
        Label50.AutoSize = True
        Label50.BackColor = System.Drawing.Color.Transparent
        Label50.Font = New System.Drawing.Font("Arial", 10.0!)
        Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label50.Location = New System.Drawing.Point(16, 43)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(113, 16)
        Label50.TabIndex = 44
        Label50.Text = "Customer Name:"
        Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label51.AutoSize = True
        Label51.BackColor = System.Drawing.Color.Transparent
        Label51.Font = New System.Drawing.Font("Arial", 10.0!)
        Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label51.Location = New System.Drawing.Point(585, 9)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(74, 16)
        Label51.TabIndex = 40
        Label51.Text = "Employee:"
        Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label52.AutoSize = True
        Label52.BackColor = System.Drawing.Color.Transparent
        Label52.Font = New System.Drawing.Font("Arial", 10.0!)
        Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label52.Location = New System.Drawing.Point(585, 40)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(42, 16)
        Label52.TabIndex = 39
        Label52.Text = "Date:"
        Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label53.AutoSize = True
        Label53.BackColor = System.Drawing.Color.Transparent
        Label53.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label53.ForeColor = System.Drawing.Color.DimGray
        Label53.Location = New System.Drawing.Point(661, 9)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(32, 16)
        Label53.TabIndex = 42
        Label53.Text = "xxx"
        Label54.AutoSize = True
        Label54.BackColor = System.Drawing.Color.Transparent
        Label54.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label54.ForeColor = System.Drawing.Color.DimGray
        Label54.Location = New System.Drawing.Point(132, 43)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(32, 16)
        Label54.TabIndex = 41
        Label54.Text = "xxx"
        Label55.AutoSize = True
        Label55.BackColor = System.Drawing.Color.Transparent
        Label55.Font = New System.Drawing.Font("Arial", 10.0!)
        Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label55.Location = New System.Drawing.Point(16, 12)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(85, 16)
        Label55.TabIndex = 43
        Label55.Text = "Previous Bill"
        ITalk_Button_24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_24.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_24.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_24.ForeColor = System.Drawing.Color.White
        ITalk_Button_24.Image = Nothing
        ITalk_Button_24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_24.Location = New System.Drawing.Point(572, 424)
        ITalk_Button_24.Name = "ITalk_Button_24"
        ITalk_Button_24.Size = New System.Drawing.Size(383, 37)
        ITalk_Button_24.TabIndex = 75
        ITalk_Button_24.Text = "Print"
        ITalk_Button_24.TextAlignment = System.Drawing.StringAlignment.Center
        ITalk_Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ITalk_Panel8.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel8.Controls.Add(TextBox30)
        ITalk_Panel8.Controls.Add(GroupBox3)
        ITalk_Panel8.Controls.Add(TextBox8)
        ITalk_Panel8.Controls.Add(Label60)
        ITalk_Panel8.Controls.Add(Label61)
        ITalk_Panel8.Controls.Add(TextBox9)
        ITalk_Panel8.Controls.Add(TextBox10)
        ITalk_Panel8.Controls.Add(Label62)
        ITalk_Panel8.Location = New System.Drawing.Point(13, 344)
        ITalk_Panel8.Name = "ITalk_Panel8"
        ITalk_Panel8.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel8.Size = New System.Drawing.Size(550, 117)
        ITalk_Panel8.TabIndex = 72
        ITalk_Panel8.Text = "ITalk_Panel8"
        TextBox30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox30.BackColor = System.Drawing.Color.Khaki
        TextBox30.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox30.Location = New System.Drawing.Point(522, 80)
        TextBox30.Name = "TextBox30"
        TextBox30.ReadOnly = True
        TextBox30.Size = New System.Drawing.Size(19, 26)
        TextBox30.TabIndex = 49
        TextBox30.Text = "%"
        GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GroupBox3.BackColor = System.Drawing.Color.Gold
        GroupBox3.Controls.Add(Label58)
        GroupBox3.Controls.Add(Label59)
        GroupBox3.Controls.Add(TextBox6)
        GroupBox3.Controls.Add(TextBox7)
        GroupBox3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.Location = New System.Drawing.Point(9, 12)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(293, 94)
        GroupBox3.TabIndex = 42
        GroupBox3.TabStop = False
        Label58.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label58.AutoSize = True
        Label58.BackColor = System.Drawing.Color.Transparent
        Label58.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label58.Location = New System.Drawing.Point(152, 16)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(70, 21)
        Label58.TabIndex = 10
        Label58.Text = "Balance"
        Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label59.AutoSize = True
        Label59.BackColor = System.Drawing.Color.Transparent
        Label59.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label59.Location = New System.Drawing.Point(12, 11)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(79, 42)
        Label59.TabIndex = 10
        Label59.Text = "Amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Received" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        TextBox6.BackColor = System.Drawing.Color.White
        TextBox6.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox6.Location = New System.Drawing.Point(8, 56)
        TextBox6.Name = "TextBox6"
        TextBox6.ReadOnly = True
        TextBox6.Size = New System.Drawing.Size(113, 26)
        TextBox6.TabIndex = 19
        TextBox7.BackColor = System.Drawing.Color.White
        TextBox7.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox7.Location = New System.Drawing.Point(156, 55)
        TextBox7.Name = "TextBox7"
        TextBox7.ReadOnly = True
        TextBox7.Size = New System.Drawing.Size(113, 26)
        TextBox7.TabIndex = 19
        TextBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox8.BackColor = System.Drawing.Color.White
        TextBox8.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox8.Location = New System.Drawing.Point(412, 80)
        TextBox8.Name = "TextBox8"
        TextBox8.ReadOnly = True
        TextBox8.Size = New System.Drawing.Size(111, 26)
        TextBox8.TabIndex = 48
        Label60.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label60.AutoSize = True
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Font = New System.Drawing.Font("Arial", 10.0!)
        Label60.ForeColor = System.Drawing.Color.White
        Label60.Location = New System.Drawing.Point(316, 49)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(89, 16)
        Label60.TabIndex = 45
        Label60.Text = "Total Amount"
        Label61.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label61.AutoSize = True
        Label61.BackColor = System.Drawing.Color.Transparent
        Label61.Font = New System.Drawing.Font("Arial", 10.0!)
        Label61.ForeColor = System.Drawing.Color.White
        Label61.Location = New System.Drawing.Point(316, 12)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(91, 16)
        Label61.TabIndex = 44
        Label61.Text = "Total Product"
        TextBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox9.BackColor = System.Drawing.Color.White
        TextBox9.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox9.Location = New System.Drawing.Point(412, 45)
        TextBox9.Name = "TextBox9"
        TextBox9.ReadOnly = True
        TextBox9.Size = New System.Drawing.Size(129, 26)
        TextBox9.TabIndex = 47
        TextBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox10.BackColor = System.Drawing.Color.White
        TextBox10.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox10.Location = New System.Drawing.Point(412, 11)
        TextBox10.Name = "TextBox10"
        TextBox10.ReadOnly = True
        TextBox10.Size = New System.Drawing.Size(129, 26)
        TextBox10.TabIndex = 46
        Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label62.AutoSize = True
        Label62.BackColor = System.Drawing.Color.Transparent
        Label62.Font = New System.Drawing.Font("Arial", 10.0!)
        Label62.ForeColor = System.Drawing.Color.White
        Label62.Location = New System.Drawing.Point(316, 85)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(67, 16)
        Label62.TabIndex = 43
        Label62.Text = "Discount:"
        Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Button1.Location = New System.Drawing.Point(431, 9)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(36, 26)
        Button1.TabIndex = 47
        Button1.UseVisualStyleBackColor = True
        processedbills_list.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        processedbills_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader311, ColumnHeader313, ColumnHeader314, ColumnHeader315, ColumnHeader316, ColumnHeader317})
        processedbills_list.Font = New System.Drawing.Font("Arial", 11.0!)
        processedbills_list.FullRowSelect = True
        processedbills_list.GridLines = True
        processedbills_list.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        processedbills_list.Location = New System.Drawing.Point(13, 68)
        processedbills_list.Name = "processedbills_list"
        processedbills_list.Size = New System.Drawing.Size(942, 271)
        processedbills_list.TabIndex = 2
        processedbills_list.UseCompatibleStateImageBehavior = False
        processedbills_list.View = System.Windows.Forms.View.Details
        ColumnHeader311.Text = "No."
        ColumnHeader311.Width = 50
        ColumnHeader313.Text = "Product Name"
        ColumnHeader313.Width = 277
        ColumnHeader314.Text = "Qty"
        ColumnHeader314.Width = 100
        ColumnHeader315.Text = "UOM"
        ColumnHeader315.Width = 100
        ColumnHeader316.Text = "Price"
        ColumnHeader316.Width = 143
        ColumnHeader317.Text = "Amount"
        ColumnHeader317.Width = 0
        MetroTabPage12.Controls.Add(ITalk_Listview9)
        MetroTabPage12.Controls.Add(DateTimePicker2)
        MetroTabPage12.Controls.Add(ITalk_Button_118)
        MetroTabPage12.Controls.Add(ITalk_Button_117)
        MetroTabPage12.Controls.Add(ITalk_Button_116)
        MetroTabPage12.HorizontalScrollbarBarColor = True
        MetroTabPage12.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage12.HorizontalScrollbarSize = 10
        MetroTabPage12.Location = New System.Drawing.Point(4, 38)
        MetroTabPage12.Name = "MetroTabPage12"
        MetroTabPage12.Size = New System.Drawing.Size(973, 469)
        MetroTabPage12.TabIndex = 3
        MetroTabPage12.Text = "Return History"
        MetroTabPage12.VerticalScrollbarBarColor = True
        MetroTabPage12.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage12.VerticalScrollbarSize = 10
        ITalk_Listview9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Listview9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader318, ColumnHeader319, ColumnHeader320, ColumnHeader321, ColumnHeader322, ColumnHeader323, ColumnHeader324, ColumnHeader326, ColumnHeader327, ColumnHeader328, ColumnHeader329})
        ITalk_Listview9.Font = New System.Drawing.Font("Arial", 11.0!)
        ITalk_Listview9.FullRowSelect = True
        ITalk_Listview9.GridLines = True
        ITalk_Listview9.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ITalk_Listview9.Location = New System.Drawing.Point(8, 60)
        ITalk_Listview9.Name = "ITalk_Listview9"
        ITalk_Listview9.Size = New System.Drawing.Size(957, 406)
        ITalk_Listview9.TabIndex = 50
        ITalk_Listview9.UseCompatibleStateImageBehavior = False
        ITalk_Listview9.View = System.Windows.Forms.View.Details
        ColumnHeader318.Text = "Bill No."
        ColumnHeader318.Width = 89
        ColumnHeader319.Text = "Product Name"
        ColumnHeader319.Width = 277
        ColumnHeader320.Text = "Qty"
        ColumnHeader320.Width = 100
        ColumnHeader321.Text = "UOM"
        ColumnHeader321.Width = 100
        ColumnHeader322.Text = "Expiring"
        ColumnHeader322.Width = 152
        ColumnHeader323.Text = "Price"
        ColumnHeader323.Width = 143
        ColumnHeader324.Text = "Amount"
        ColumnHeader324.Width = 0
        ColumnHeader326.Text = "Date Returned"
        ColumnHeader326.Width = 120
        ColumnHeader327.Text = "Customer"
        ColumnHeader327.Width = 100
        ColumnHeader328.Text = "Sold By"
        ColumnHeader328.Width = 120
        ColumnHeader329.Text = "Returned By"
        ColumnHeader329.Width = 120
        DateTimePicker2.CustomFormat = "MM/dd/yyyy"
        DateTimePicker2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        DateTimePicker2.Location = New System.Drawing.Point(9, 20)
        DateTimePicker2.Name = "DateTimePicker2"
        DateTimePicker2.Size = New System.Drawing.Size(164, 23)
        DateTimePicker2.TabIndex = 28
        ITalk_Button_118.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_118.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_118.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_118.Image = Nothing
        ITalk_Button_118.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_118.Location = New System.Drawing.Point(850, 15)
        ITalk_Button_118.Name = "ITalk_Button_118"
        ITalk_Button_118.Size = New System.Drawing.Size(115, 34)
        ITalk_Button_118.TabIndex = 29
        ITalk_Button_118.Text = "Reload"
        ITalk_Button_118.TextAlignment = System.Drawing.StringAlignment.Center
        ITalk_Button_117.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_117.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_117.Image = Nothing
        ITalk_Button_117.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_117.Location = New System.Drawing.Point(308, 14)
        ITalk_Button_117.Name = "ITalk_Button_117"
        ITalk_Button_117.Size = New System.Drawing.Size(123, 34)
        ITalk_Button_117.TabIndex = 29
        ITalk_Button_117.Text = "List All"
        ITalk_Button_117.TextAlignment = System.Drawing.StringAlignment.Center
        ITalk_Button_116.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_116.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_116.Image = Nothing
        ITalk_Button_116.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_116.Location = New System.Drawing.Point(179, 14)
        ITalk_Button_116.Name = "ITalk_Button_116"
        ITalk_Button_116.Size = New System.Drawing.Size(123, 34)
        ITalk_Button_116.TabIndex = 29
        ITalk_Button_116.Text = "Query"
        ITalk_Button_116.TextAlignment = System.Drawing.StringAlignment.Center
        ITalk_Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Panel6.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel6.Controls.Add(PictureBox1)
        ITalk_Panel6.Controls.Add(Label1)
        ITalk_Panel6.Location = New System.Drawing.Point(237, 3)
        ITalk_Panel6.Name = "ITalk_Panel6"
        ITalk_Panel6.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel6.Size = New System.Drawing.Size(984, 43)
        ITalk_Panel6.TabIndex = 5
        ITalk_Panel6.Text = "ITalk_Panel6"
        PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(948, 6)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(33, 28)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 5
        PictureBox1.TabStop = False
        Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(8, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(936, 23)
        Label1.TabIndex = 5
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ITalk_Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ITalk_Panel3.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel3.Controls.Add(Panel3)
        ITalk_Panel3.Controls.Add(ITalk_Button_112)
        ITalk_Panel3.Controls.Add(ITalk_Button_113)
        ITalk_Panel3.Controls.Add(ITalk_Button_114)
        ITalk_Panel3.Controls.Add(ITalk_Button_125)
        ITalk_Panel3.Controls.Add(ITalk_Button_115)
        ITalk_Panel3.Location = New System.Drawing.Point(3, 3)
        ITalk_Panel3.Name = "ITalk_Panel3"
        ITalk_Panel3.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel3.Size = New System.Drawing.Size(228, 563)
        ITalk_Panel3.TabIndex = 4
        ITalk_Panel3.Text = "ITalk_Panel3"
        Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel3.Controls.Add(ITalk_Button_126)
        Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel3.Location = New System.Drawing.Point(5, 458)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(218, 100)
        Panel3.TabIndex = 21
        ITalk_Button_126.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_126.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_126.Image = My.Resources.Resources.Untitled_2_Recovered
        ITalk_Button_126.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_126.Location = New System.Drawing.Point(22, 18)
        ITalk_Button_126.Name = "ITalk_Button_126"
        ITalk_Button_126.Size = New System.Drawing.Size(174, 65)
        ITalk_Button_126.TabIndex = 0
        ITalk_Button_126.Text = "Saved Bills"
        ITalk_Button_126.TextAlignment = System.Drawing.StringAlignment.Far
        ITalk_Button_112.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_112.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_112.Image = My.Resources.Resources._64_reverse
        ITalk_Button_112.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_112.Location = New System.Drawing.Point(29, 238)
        ITalk_Button_112.Name = "ITalk_Button_112"
        ITalk_Button_112.Size = New System.Drawing.Size(174, 65)
        ITalk_Button_112.TabIndex = 12
        ITalk_Button_112.Text = "Return History"
        ITalk_Button_112.TextAlignment = System.Drawing.StringAlignment.Far
        ITalk_Button_113.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_113.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_113.Image = My.Resources.Resources.sale_return
        ITalk_Button_113.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_113.Location = New System.Drawing.Point(29, 166)
        ITalk_Button_113.Name = "ITalk_Button_113"
        ITalk_Button_113.Size = New System.Drawing.Size(174, 65)
        ITalk_Button_113.TabIndex = 11
        ITalk_Button_113.Text = "Sales Returned"
        ITalk_Button_113.TextAlignment = System.Drawing.StringAlignment.Far
        ITalk_Button_114.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_114.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_114.Image = My.Resources.Resources._64_noname
        ITalk_Button_114.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_114.Location = New System.Drawing.Point(29, 94)
        ITalk_Button_114.Name = "ITalk_Button_114"
        ITalk_Button_114.Size = New System.Drawing.Size(174, 65)
        ITalk_Button_114.TabIndex = 10
        ITalk_Button_114.Text = "Process Bill"
        ITalk_Button_114.TextAlignment = System.Drawing.StringAlignment.Far
        ITalk_Button_125.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_125.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_125.Image = My.Resources.Resources.move
        ITalk_Button_125.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        ITalk_Button_125.Location = New System.Drawing.Point(155, 23)
        ITalk_Button_125.Name = "ITalk_Button_125"
        ITalk_Button_125.Size = New System.Drawing.Size(48, 65)
        ITalk_Button_125.TabIndex = 9
        ITalk_Button_125.TextAlignment = System.Drawing.StringAlignment.Center
        ITalk_Button_115.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_115.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_115.Image = My.Resources.Resources._64_counterbill
        ITalk_Button_115.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_115.Location = New System.Drawing.Point(29, 22)
        ITalk_Button_115.Name = "ITalk_Button_115"
        ITalk_Button_115.Size = New System.Drawing.Size(120, 65)
        ITalk_Button_115.TabIndex = 9
        ITalk_Button_115.Text = "C. Sale"
        ITalk_Button_115.TextAlignment = System.Drawing.StringAlignment.Far
        MetroTabPage4.Controls.Add(MetroTabControl4)
        MetroTabPage4.Controls.Add(ITalk_Panel9)
        MetroTabPage4.Controls.Add(ITalk_Panel4)
        MetroTabPage4.HorizontalScrollbarBarColor = True
        MetroTabPage4.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage4.HorizontalScrollbarSize = 10
        MetroTabPage4.Location = New System.Drawing.Point(4, 38)
        MetroTabPage4.Name = "MetroTabPage4"
        MetroTabPage4.Size = New System.Drawing.Size(1224, 566)
        MetroTabPage4.TabIndex = 3
        MetroTabPage4.Text = "Reports"
        MetroTabPage4.VerticalScrollbarBarColor = True
        MetroTabPage4.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage4.VerticalScrollbarSize = 10
        MetroTabControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        MetroTabControl4.Controls.Add(MetroTabPage13)
        MetroTabControl4.Controls.Add(MetroTabPage14)
        MetroTabControl4.Controls.Add(MetroTabPage15)
        MetroTabControl4.Location = New System.Drawing.Point(238, 52)
        MetroTabControl4.Name = "MetroTabControl4"
        MetroTabControl4.SelectedIndex = 2
        MetroTabControl4.Size = New System.Drawing.Size(981, 511)
        MetroTabControl4.TabIndex = 7
        MetroTabControl4.UseSelectable = True
        MetroTabPage13.Controls.Add(ITalk_Listview10)
        MetroTabPage13.Controls.Add(Label90)
        MetroTabPage13.Controls.Add(Label91)
        MetroTabPage13.Controls.Add(ITalk_Button_25)
        MetroTabPage13.Controls.Add(ITalk_Button_119)
        MetroTabPage13.Controls.Add(Label85)
        MetroTabPage13.Controls.Add(DateTimePicker7)
        MetroTabPage13.Controls.Add(DateTimePicker4)
        MetroTabPage13.Controls.Add(CheckBox4)
        MetroTabPage13.Controls.Add(Label81)
        MetroTabPage13.Controls.Add(ComboBox12)
        MetroTabPage13.HorizontalScrollbarBarColor = True
        MetroTabPage13.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage13.HorizontalScrollbarSize = 10
        MetroTabPage13.Location = New System.Drawing.Point(4, 38)
        MetroTabPage13.Name = "MetroTabPage13"
        MetroTabPage13.Size = New System.Drawing.Size(973, 469)
        MetroTabPage13.TabIndex = 0
        MetroTabPage13.Text = "Day Sales"
        MetroTabPage13.VerticalScrollbarBarColor = True
        MetroTabPage13.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage13.VerticalScrollbarSize = 10
        ITalk_Listview10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Listview10.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader325, ColumnHeader330, ColumnHeader331, ColumnHeader332, ColumnHeader333, ColumnHeader334, ColumnHeader335, ColumnHeader336, ColumnHeader337, ColumnHeader338})
        ITalk_Listview10.Font = New System.Drawing.Font("Arial", 11.0!)
        ITalk_Listview10.FullRowSelect = True
        ITalk_Listview10.GridLines = True
        ITalk_Listview10.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ITalk_Listview10.Location = New System.Drawing.Point(2, 89)
        ITalk_Listview10.Name = "ITalk_Listview10"
        ITalk_Listview10.Size = New System.Drawing.Size(957, 320)
        ITalk_Listview10.TabIndex = 51
        ITalk_Listview10.UseCompatibleStateImageBehavior = False
        ITalk_Listview10.View = System.Windows.Forms.View.Details
        ColumnHeader325.Text = "Bill No."
        ColumnHeader325.Width = 89
        ColumnHeader330.Text = "Product Name"
        ColumnHeader330.Width = 277
        ColumnHeader331.Text = "Qty"
        ColumnHeader331.Width = 100
        ColumnHeader332.Text = "UOM"
        ColumnHeader332.Width = 100
        ColumnHeader333.Text = "Expiring"
        ColumnHeader333.Width = 152
        ColumnHeader334.Text = "Price"
        ColumnHeader334.Width = 143
        ColumnHeader335.Text = "Total"
        ColumnHeader335.Width = 77
        ColumnHeader336.Text = "Teller"
        ColumnHeader336.Width = 120
        ColumnHeader337.Text = "Date"
        ColumnHeader337.Width = 100
        ColumnHeader338.Text = "Customer ID"
        ColumnHeader338.Width = 120
        Label90.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label90.AutoSize = True
        Label90.BackColor = System.Drawing.Color.Transparent
        Label90.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Label90.ForeColor = System.Drawing.Color.DimGray
        Label90.Location = New System.Drawing.Point(-2, 431)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(185, 24)
        Label90.TabIndex = 40
        Label90.Text = "Total Amount GH₵"
        Label91.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label91.AutoSize = True
    End Sub

End Class
