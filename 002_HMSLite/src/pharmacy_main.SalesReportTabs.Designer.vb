Partial Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pharmacy_main))
        '
        'Label91
        '
        Label91.BackColor = System.Drawing.Color.Transparent
        Label91.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label91.Location = New System.Drawing.Point(175, 411)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(132, 63)
        Label91.TabIndex = 39
        Label91.Text = "0.00"
        '
        'ITalk_Button_25
        '
        ITalk_Button_25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_25.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_25.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_25.ForeColor = System.Drawing.Color.White
        ITalk_Button_25.Image = My.Resources.Resources.excel
        ITalk_Button_25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_25.Location = New System.Drawing.Point(804, 6)
        ITalk_Button_25.Name = "ITalk_Button_25"
        ITalk_Button_25.Size = New System.Drawing.Size(166, 40)
        ITalk_Button_25.TabIndex = 38
        ITalk_Button_25.Text = "Export"
        ITalk_Button_25.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_119
        '
        ITalk_Button_119.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_119.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_119.Image = Nothing
        ITalk_Button_119.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_119.Location = New System.Drawing.Point(271, 24)
        ITalk_Button_119.Name = "ITalk_Button_119"
        ITalk_Button_119.Size = New System.Drawing.Size(117, 24)
        ITalk_Button_119.TabIndex = 37
        ITalk_Button_119.Text = "Load"
        ITalk_Button_119.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label85
        '
        Label85.AutoSize = True
        Label85.BackColor = System.Drawing.Color.White
        Label85.Location = New System.Drawing.Point(323, 62)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(16, 13)
        Label85.TabIndex = 36
        Label85.Text = "to"
        '
        'DateTimePicker7
        '
        DateTimePicker7.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker7.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker7.Location = New System.Drawing.Point(344, 57)
        DateTimePicker7.Name = "DateTimePicker7"
        DateTimePicker7.Size = New System.Drawing.Size(239, 22)
        DateTimePicker7.TabIndex = 35
        '
        'DateTimePicker4
        '
        DateTimePicker4.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker4.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker4.Location = New System.Drawing.Point(79, 57)
        DateTimePicker4.Name = "DateTimePicker4"
        DateTimePicker4.Size = New System.Drawing.Size(239, 22)
        DateTimePicker4.TabIndex = 34
        '
        'CheckBox4
        '
        CheckBox4.AutoSize = True
        CheckBox4.BackColor = System.Drawing.Color.Transparent
        CheckBox4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CheckBox4.Location = New System.Drawing.Point(3, 61)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New System.Drawing.Size(70, 17)
        CheckBox4.TabIndex = 33
        CheckBox4.Text = "Use Date"
        CheckBox4.UseVisualStyleBackColor = False
        '
        'Label81
        '
        Label81.AutoSize = True
        Label81.BackColor = System.Drawing.Color.White
        Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.Location = New System.Drawing.Point(3, 8)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(91, 13)
        Label81.TabIndex = 32
        Label81.Text = "Select Teller/User"
        '
        'ComboBox12
        '
        ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox12.FormattingEnabled = True
        ComboBox12.Location = New System.Drawing.Point(3, 24)
        ComboBox12.Name = "ComboBox12"
        ComboBox12.Size = New System.Drawing.Size(262, 24)
        ComboBox12.TabIndex = 31
        '
        'MetroTabPage14
        '
        MetroTabPage14.Controls.Add(ITalk_Listview11)
        MetroTabPage14.Controls.Add(Label12)
        MetroTabPage14.Controls.Add(Label13)
        MetroTabPage14.Controls.Add(ITalk_Button_26)
        MetroTabPage14.Controls.Add(ITalk_Button_123)
        MetroTabPage14.Controls.Add(Label43)
        MetroTabPage14.Controls.Add(DateTimePicker3)
        MetroTabPage14.Controls.Add(DateTimePicker5)
        MetroTabPage14.Controls.Add(CheckBox1)
        MetroTabPage14.Controls.Add(Label63)
        MetroTabPage14.Controls.Add(ComboBox8)
        MetroTabPage14.HorizontalScrollbarBarColor = True
        MetroTabPage14.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage14.HorizontalScrollbarSize = 10
        MetroTabPage14.Location = New System.Drawing.Point(4, 38)
        MetroTabPage14.Name = "MetroTabPage14"
        MetroTabPage14.Size = New System.Drawing.Size(973, 469)
        MetroTabPage14.TabIndex = 1
        MetroTabPage14.Text = "Product Sales"
        MetroTabPage14.VerticalScrollbarBarColor = True
        MetroTabPage14.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage14.VerticalScrollbarSize = 10
        '
        'ITalk_Listview11
        '
        ITalk_Listview11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Listview11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader339, ColumnHeader340, ColumnHeader341, ColumnHeader342, ColumnHeader343, ColumnHeader344, ColumnHeader345, ColumnHeader346, ColumnHeader347})
        ITalk_Listview11.Font = New System.Drawing.Font("Arial", 11.0!)
        ITalk_Listview11.FullRowSelect = True
        ITalk_Listview11.GridLines = True
        ITalk_Listview11.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ITalk_Listview11.Location = New System.Drawing.Point(8, 95)
        ITalk_Listview11.Name = "ITalk_Listview11"
        ITalk_Listview11.Size = New System.Drawing.Size(957, 309)
        ITalk_Listview11.TabIndex = 62
        ITalk_Listview11.UseCompatibleStateImageBehavior = False
        ITalk_Listview11.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader339
        '
        ColumnHeader339.Text = "Bill No."
        ColumnHeader339.Width = 89
        '
        'ColumnHeader340
        '
        ColumnHeader340.Text = "Product Name"
        ColumnHeader340.Width = 277
        '
        'ColumnHeader341
        '
        ColumnHeader341.Text = "Qty"
        ColumnHeader341.Width = 100
        '
        'ColumnHeader342
        '
        ColumnHeader342.Text = "UOM"
        ColumnHeader342.Width = 100
        '
        'ColumnHeader343
        '
        ColumnHeader343.Text = "Expiring"
        ColumnHeader343.Width = 152
        '
        'ColumnHeader344
        '
        ColumnHeader344.Text = "Price"
        ColumnHeader344.Width = 143
        '
        'ColumnHeader345
        '
        ColumnHeader345.Text = "Total"
        ColumnHeader345.Width = 77
        '
        'ColumnHeader346
        '
        ColumnHeader346.Text = "Teller"
        ColumnHeader346.Width = 120
        '
        'ColumnHeader347
        '
        ColumnHeader347.Text = "Date"
        ColumnHeader347.Width = 100
        '
        'Label12
        '
        Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Label12.ForeColor = System.Drawing.Color.DimGray
        Label12.Location = New System.Drawing.Point(2, 425)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(185, 24)
        Label12.TabIndex = 61
        Label12.Text = "Total Amount GH₵"
        '
        'Label13
        '
        Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label13.Location = New System.Drawing.Point(179, 405)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(132, 63)
        Label13.TabIndex = 60
        Label13.Text = "0.00"
        '
        'ITalk_Button_26
        '
        ITalk_Button_26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_26.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_26.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_26.ForeColor = System.Drawing.Color.White
        ITalk_Button_26.Image = My.Resources.Resources.excel
        ITalk_Button_26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_26.Location = New System.Drawing.Point(797, 18)
        ITalk_Button_26.Name = "ITalk_Button_26"
        ITalk_Button_26.Size = New System.Drawing.Size(166, 40)
        ITalk_Button_26.TabIndex = 59
        ITalk_Button_26.Text = "Export"
        ITalk_Button_26.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_123
        '
        ITalk_Button_123.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_123.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_123.Image = Nothing
        ITalk_Button_123.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_123.Location = New System.Drawing.Point(275, 28)
        ITalk_Button_123.Name = "ITalk_Button_123"
        ITalk_Button_123.Size = New System.Drawing.Size(117, 24)
        ITalk_Button_123.TabIndex = 58
        ITalk_Button_123.Text = "Load"
        ITalk_Button_123.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.BackColor = System.Drawing.Color.White
        Label43.Location = New System.Drawing.Point(327, 68)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(16, 13)
        Label43.TabIndex = 57
        Label43.Text = "to"
        '
        'DateTimePicker3
        '
        DateTimePicker3.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker3.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker3.Location = New System.Drawing.Point(348, 63)
        DateTimePicker3.Name = "DateTimePicker3"
        DateTimePicker3.Size = New System.Drawing.Size(239, 22)
        DateTimePicker3.TabIndex = 56
        '
        'DateTimePicker5
        '
        DateTimePicker5.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker5.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker5.Location = New System.Drawing.Point(83, 63)
        DateTimePicker5.Name = "DateTimePicker5"
        DateTimePicker5.Size = New System.Drawing.Size(239, 22)
        DateTimePicker5.TabIndex = 55
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.BackColor = System.Drawing.Color.Transparent
        CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CheckBox1.Location = New System.Drawing.Point(7, 67)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(70, 17)
        CheckBox1.TabIndex = 54
        CheckBox1.Text = "Use Date"
        CheckBox1.UseVisualStyleBackColor = False
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.BackColor = System.Drawing.Color.White
        Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.Location = New System.Drawing.Point(7, 12)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(76, 13)
        Label63.TabIndex = 53
        Label63.Text = "Select Product"
        '
        'ComboBox8
        '
        ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox8.FormattingEnabled = True
        ComboBox8.Location = New System.Drawing.Point(7, 28)
        ComboBox8.Name = "ComboBox8"
        ComboBox8.Size = New System.Drawing.Size(262, 24)
        ComboBox8.TabIndex = 52
        '
        'MetroTabPage15
        '
        MetroTabPage15.Controls.Add(ITalk_Listview12)
        MetroTabPage15.Controls.Add(Label64)
        MetroTabPage15.Controls.Add(Label65)
        MetroTabPage15.Controls.Add(ITalk_Button_27)
        MetroTabPage15.Controls.Add(ITalk_Button_124)
        MetroTabPage15.Controls.Add(Label66)
        MetroTabPage15.Controls.Add(DateTimePicker6)
        MetroTabPage15.Controls.Add(DateTimePicker8)
        MetroTabPage15.Controls.Add(CheckBox2)
        MetroTabPage15.Controls.Add(Label67)
        MetroTabPage15.Controls.Add(ComboBox9)
        MetroTabPage15.HorizontalScrollbarBarColor = True
        MetroTabPage15.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage15.HorizontalScrollbarSize = 10
        MetroTabPage15.Location = New System.Drawing.Point(4, 38)
        MetroTabPage15.Name = "MetroTabPage15"
        MetroTabPage15.Size = New System.Drawing.Size(973, 469)
        MetroTabPage15.TabIndex = 2
        MetroTabPage15.Text = "Category Sales"
        MetroTabPage15.VerticalScrollbarBarColor = True
        MetroTabPage15.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage15.VerticalScrollbarSize = 10
        '
        'ITalk_Listview12
        '
        ITalk_Listview12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Listview12.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader348, ColumnHeader349, ColumnHeader350, ColumnHeader351, ColumnHeader352, ColumnHeader353, ColumnHeader354, ColumnHeader355, ColumnHeader356})
        ITalk_Listview12.Font = New System.Drawing.Font("Arial", 11.0!)
        ITalk_Listview12.FullRowSelect = True
        ITalk_Listview12.GridLines = True
        ITalk_Listview12.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ITalk_Listview12.Location = New System.Drawing.Point(11, 96)
        ITalk_Listview12.Name = "ITalk_Listview12"
        ITalk_Listview12.Size = New System.Drawing.Size(957, 300)
        ITalk_Listview12.TabIndex = 73
        ITalk_Listview12.UseCompatibleStateImageBehavior = False
        ITalk_Listview12.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader348
        '
        ColumnHeader348.Text = "Bill No."
        ColumnHeader348.Width = 89
        '
        'ColumnHeader349
        '
        ColumnHeader349.Text = "Product Name"
        ColumnHeader349.Width = 277
        '
        'ColumnHeader350
        '
        ColumnHeader350.Text = "Qty"
        ColumnHeader350.Width = 100
        '
        'ColumnHeader351
        '
        ColumnHeader351.Text = "UOM"
        ColumnHeader351.Width = 100
        '
        'ColumnHeader352
        '
        ColumnHeader352.Text = "Expiring"
        ColumnHeader352.Width = 152
        '
        'ColumnHeader353
        '
        ColumnHeader353.Text = "Price"
        ColumnHeader353.Width = 143
        '
        'ColumnHeader354
        '
        ColumnHeader354.Text = "Total"
        ColumnHeader354.Width = 77
        '
        'ColumnHeader355
        '
        ColumnHeader355.Text = "Teller"
        ColumnHeader355.Width = 120
        '
        'ColumnHeader356
        '
        ColumnHeader356.Text = "Date"
        ColumnHeader356.Width = 100
        '
        'Label64
        '
        Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label64.AutoSize = True
        Label64.BackColor = System.Drawing.Color.Transparent
        Label64.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Label64.ForeColor = System.Drawing.Color.DimGray
        Label64.Location = New System.Drawing.Point(5, 419)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(185, 24)
        Label64.TabIndex = 72
        Label64.Text = "Total Amount GH₵"
        '
        'Label65
        '
        Label65.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label65.AutoSize = True
        Label65.BackColor = System.Drawing.Color.Transparent
        Label65.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label65.Location = New System.Drawing.Point(182, 399)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(132, 63)
        Label65.TabIndex = 71
        Label65.Text = "0.00"
        '
        'ITalk_Button_27
        '
        ITalk_Button_27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_27.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_27.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_27.ForeColor = System.Drawing.Color.White
        ITalk_Button_27.Image = My.Resources.Resources.excel
        ITalk_Button_27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_27.Location = New System.Drawing.Point(800, 10)
        ITalk_Button_27.Name = "ITalk_Button_27"
        ITalk_Button_27.Size = New System.Drawing.Size(166, 40)
        ITalk_Button_27.TabIndex = 70
        ITalk_Button_27.Text = "Export"
        ITalk_Button_27.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_124
        '
        ITalk_Button_124.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_124.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_124.Image = Nothing
        ITalk_Button_124.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_124.Location = New System.Drawing.Point(278, 26)
        ITalk_Button_124.Name = "ITalk_Button_124"
        ITalk_Button_124.Size = New System.Drawing.Size(117, 24)
        ITalk_Button_124.TabIndex = 69
        ITalk_Button_124.Text = "Load"
        ITalk_Button_124.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.BackColor = System.Drawing.Color.White
        Label66.Location = New System.Drawing.Point(330, 65)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(16, 13)
        Label66.TabIndex = 68
        Label66.Text = "to"
        '
        'DateTimePicker6
        '
        DateTimePicker6.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker6.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker6.Location = New System.Drawing.Point(351, 60)
        DateTimePicker6.Name = "DateTimePicker6"
        DateTimePicker6.Size = New System.Drawing.Size(239, 22)
        DateTimePicker6.TabIndex = 67
        '
        'DateTimePicker8
        '
        DateTimePicker8.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker8.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker8.Location = New System.Drawing.Point(86, 60)
        DateTimePicker8.Name = "DateTimePicker8"
        DateTimePicker8.Size = New System.Drawing.Size(239, 22)
        DateTimePicker8.TabIndex = 66
        '
        'CheckBox2
        '
        CheckBox2.AutoSize = True
        CheckBox2.BackColor = System.Drawing.Color.Transparent
        CheckBox2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CheckBox2.Location = New System.Drawing.Point(10, 64)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New System.Drawing.Size(70, 17)
        CheckBox2.TabIndex = 65
        CheckBox2.Text = "Use Date"
        CheckBox2.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.BackColor = System.Drawing.Color.White
        Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.Location = New System.Drawing.Point(10, 10)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(124, 13)
        Label67.TabIndex = 64
        Label67.Text = "Select Product Category"
        '
        'ComboBox9
        '
        ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox9.FormattingEnabled = True
        ComboBox9.Location = New System.Drawing.Point(10, 26)
        ComboBox9.Name = "ComboBox9"
        ComboBox9.Size = New System.Drawing.Size(262, 24)
        ComboBox9.TabIndex = 63
        '
        'ITalk_Panel9
        '
        ITalk_Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Panel9.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel9.Controls.Add(PictureBox2)
        ITalk_Panel9.Controls.Add(Label11)
        ITalk_Panel9.Location = New System.Drawing.Point(238, 3)
        ITalk_Panel9.Name = "ITalk_Panel9"
        ITalk_Panel9.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel9.Size = New System.Drawing.Size(984, 43)
        ITalk_Panel9.TabIndex = 6
        ITalk_Panel9.Text = "ITalk_Panel9"
        '
        'PictureBox2
        '
        PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(948, 6)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(33, 28)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox2.TabIndex = 5
        PictureBox2.TabStop = False
        '
        'Label11
        '
        Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label11.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Label11.ForeColor = System.Drawing.Color.White
        Label11.Location = New System.Drawing.Point(8, 9)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(936, 23)
        Label11.TabIndex = 5
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Panel4
        '
        ITalk_Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ITalk_Panel4.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel4.Controls.Add(ITalk_Button_120)
        ITalk_Panel4.Controls.Add(ITalk_Button_121)
        ITalk_Panel4.Controls.Add(ITalk_Button_122)
        ITalk_Panel4.Location = New System.Drawing.Point(3, 3)
        ITalk_Panel4.Name = "ITalk_Panel4"
        ITalk_Panel4.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel4.Size = New System.Drawing.Size(228, 563)
        ITalk_Panel4.TabIndex = 4
        ITalk_Panel4.Text = "ITalk_Panel4"
        '
        'ITalk_Button_120
        '
        ITalk_Button_120.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_120.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_120.Image = My.Resources.Resources.catsale
        ITalk_Button_120.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_120.Location = New System.Drawing.Point(29, 182)
        ITalk_Button_120.Name = "ITalk_Button_120"
        ITalk_Button_120.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_120.TabIndex = 15
        ITalk_Button_120.Text = "Category Sales"
        ITalk_Button_120.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ITalk_Button_121
        '
        ITalk_Button_121.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_121.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_121.Image = My.Resources.Resources.productsale64
        ITalk_Button_121.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_121.Location = New System.Drawing.Point(29, 102)
        ITalk_Button_121.Name = "ITalk_Button_121"
        ITalk_Button_121.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_121.TabIndex = 14
        ITalk_Button_121.Text = "Product Sales"
        ITalk_Button_121.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ITalk_Button_122
        '
        ITalk_Button_122.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_122.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        ITalk_Button_122.Image = My.Resources.Resources.daysale
        ITalk_Button_122.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_122.Location = New System.Drawing.Point(29, 22)
        ITalk_Button_122.Name = "ITalk_Button_122"
        ITalk_Button_122.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_122.TabIndex = 13
        ITalk_Button_122.Text = "Day Sales"
        ITalk_Button_122.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'MetroTabPage16
        '
        MetroTabPage16.Controls.Add(ITalk_Button_28)
        MetroTabPage16.Controls.Add(Panel64)
        MetroTabPage16.Controls.Add(Label68)
        MetroTabPage16.Controls.Add(Label69)
        MetroTabPage16.Controls.Add(MetroTextBox1)
        MetroTabPage16.Controls.Add(ComboBox10)
        MetroTabPage16.Controls.Add(ComboBox11)
        MetroTabPage16.Controls.Add(ITalk_TabControl1)
        MetroTabPage16.Controls.Add(ListView2)
        MetroTabPage16.HorizontalScrollbarBarColor = True
        MetroTabPage16.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage16.HorizontalScrollbarSize = 10
        MetroTabPage16.Location = New System.Drawing.Point(4, 38)
        MetroTabPage16.Name = "MetroTabPage16"
        MetroTabPage16.Size = New System.Drawing.Size(1224, 566)
        MetroTabPage16.TabIndex = 4
        MetroTabPage16.Text = "Summary Report"
        MetroTabPage16.VerticalScrollbarBarColor = True
        MetroTabPage16.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage16.VerticalScrollbarSize = 10
        '
        'ITalk_Button_28
        '
        ITalk_Button_28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_28.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_28.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_28.ForeColor = System.Drawing.Color.White
        ITalk_Button_28.Image = Nothing
        ITalk_Button_28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_28.Location = New System.Drawing.Point(1048, 516)
        ITalk_Button_28.Name = "ITalk_Button_28"
        ITalk_Button_28.Size = New System.Drawing.Size(169, 40)
        ITalk_Button_28.TabIndex = 48
        ITalk_Button_28.Text = "Print"
        ITalk_Button_28.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel64
        '
        Panel64.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel64.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Panel64.Controls.Add(DateTimePicker9)
        Panel64.Controls.Add(TextBox11)
        Panel64.Controls.Add(Label70)
        Panel64.Controls.Add(Label71)
        Panel64.Controls.Add(Button3)
        Panel64.Controls.Add(DateTimePicker10)
        Panel64.Location = New System.Drawing.Point(338, 8)
        Panel64.Name = "Panel64"
        Panel64.Size = New System.Drawing.Size(883, 70)
        Panel64.TabIndex = 44
        '
        'DateTimePicker9
        '
        DateTimePicker9.Anchor = System.Windows.Forms.AnchorStyles.Top
        DateTimePicker9.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker9.CustomFormat = "dddd, MMMM dd, yyyy"
        DateTimePicker9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker9.Location = New System.Drawing.Point(256, 27)
        DateTimePicker9.Name = "DateTimePicker9"
        DateTimePicker9.Size = New System.Drawing.Size(229, 25)
        DateTimePicker9.TabIndex = 36
        '
        'TextBox11
        '
        TextBox11.Anchor = System.Windows.Forms.AnchorStyles.Top
        TextBox11.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        TextBox11.Location = New System.Drawing.Point(13, 27)
        TextBox11.Name = "TextBox11"
        TextBox11.ReadOnly = True
        TextBox11.Size = New System.Drawing.Size(226, 25)
        TextBox11.TabIndex = 39
        '
        'Label70
        '
        Label70.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label70.AutoSize = True
        Label70.ForeColor = System.Drawing.Color.White
        Label70.Location = New System.Drawing.Point(10, 12)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(35, 13)
        Label70.TabIndex = 38
        Label70.Text = "Name"
        '
        'Label71
        '
        Label71.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label71.AutoSize = True
        Label71.ForeColor = System.Drawing.Color.White
        Label71.Location = New System.Drawing.Point(491, 33)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(16, 13)
        Label71.TabIndex = 37
        Label71.Text = "to"
        '
        'Button3
        '
        Button3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Button3.BackColor = System.Drawing.Color.DarkOrange
        Button3.ForeColor = System.Drawing.Color.White
        Button3.Location = New System.Drawing.Point(751, 22)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(118, 35)
        Button3.TabIndex = 3
        Button3.Text = "Search"
        Button3.UseVisualStyleBackColor = False
        '
        'DateTimePicker10
        '
        DateTimePicker10.Anchor = System.Windows.Forms.AnchorStyles.Top
        DateTimePicker10.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker10.CustomFormat = "dddd, MMMM dd, yyyy"
        DateTimePicker10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker10.Location = New System.Drawing.Point(512, 27)
        DateTimePicker10.Name = "DateTimePicker10"
        DateTimePicker10.Size = New System.Drawing.Size(233, 25)
        DateTimePicker10.TabIndex = 36
        '
        'Label68
        '
        Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label68.AutoSize = True
        Label68.BackColor = System.Drawing.Color.Transparent
        Label68.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Label68.ForeColor = System.Drawing.Color.DimGray
        Label68.Location = New System.Drawing.Point(334, 524)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(135, 24)
        Label68.TabIndex = 43
        Label68.Text = "Total Amount"
        '
        'Label69
        '
        Label69.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label69.AutoSize = True
        Label69.BackColor = System.Drawing.Color.Transparent
        Label69.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label69.Location = New System.Drawing.Point(464, 504)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(132, 63)
        Label69.TabIndex = 42
        Label69.Text = "0.00"
        '
        'MetroTextBox1
        '
        '
        '
        '
        MetroTextBox1.CustomButton.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        MetroTextBox1.CustomButton.Location = New System.Drawing.Point(303, 1)
        MetroTextBox1.CustomButton.Name = ""
        MetroTextBox1.CustomButton.Size = New System.Drawing.Size(25, 25)
        MetroTextBox1.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        MetroTextBox1.CustomButton.TabIndex = 1
        MetroTextBox1.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        MetroTextBox1.CustomButton.UseSelectable = True
        MetroTextBox1.FontSize = MetroFramework.MetroTextBoxSize.Medium
        MetroTextBox1.Lines = New String(-1) {}
        MetroTextBox1.Location = New System.Drawing.Point(3, 62)
        MetroTextBox1.MaxLength = 32767
        MetroTextBox1.Name = "MetroTextBox1"
        MetroTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        MetroTextBox1.PromptText = "Product && Generic Search"
        MetroTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
        MetroTextBox1.SelectedText = ""
        MetroTextBox1.SelectionLength = 0
        MetroTextBox1.SelectionStart = 0
        MetroTextBox1.ShortcutsEnabled = True
        MetroTextBox1.ShowButton = True
        MetroTextBox1.Size = New System.Drawing.Size(329, 27)
        MetroTextBox1.Style = MetroFramework.MetroColorStyle.Orange
        MetroTextBox1.TabIndex = 15
        MetroTextBox1.UseSelectable = True
        MetroTextBox1.WaterMark = "Product && Generic Search"
        MetroTextBox1.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        MetroTextBox1.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ComboBox10
        '
        ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox10.FormattingEnabled = True
        ComboBox10.Location = New System.Drawing.Point(3, 32)
        ComboBox10.Name = "ComboBox10"
        ComboBox10.Size = New System.Drawing.Size(329, 25)
        ComboBox10.TabIndex = 4
        '
        'ComboBox11
        '
        ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox11.FormattingEnabled = True
        ComboBox11.Location = New System.Drawing.Point(3, 3)
        ComboBox11.Name = "ComboBox11"
        ComboBox11.Size = New System.Drawing.Size(329, 25)
        ComboBox11.TabIndex = 3
        '
        'ITalk_TabControl1
        '
        ITalk_TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        ITalk_TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_TabControl1.Controls.Add(TabPage1)
        ITalk_TabControl1.Controls.Add(TabPage2)
        ITalk_TabControl1.Controls.Add(TabPage3)
        ITalk_TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        ITalk_TabControl1.ItemSize = New System.Drawing.Size(44, 135)
        ITalk_TabControl1.Location = New System.Drawing.Point(338, 84)
        ITalk_TabControl1.Multiline = True
        ITalk_TabControl1.Name = "ITalk_TabControl1"
        ITalk_TabControl1.SelectedIndex = 0
        ITalk_TabControl1.Size = New System.Drawing.Size(883, 422)
        ITalk_TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        ITalk_TabControl1.TabIndex = 47
        '
        'TabPage1
        '
        TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        TabPage1.Controls.Add(GroupBox4)
        TabPage1.Controls.Add(TextBox82)
        TabPage1.Controls.Add(TextBox81)
        TabPage1.Controls.Add(TextBox14)
        TabPage1.Controls.Add(TextBox15)
        TabPage1.Controls.Add(TextBox16)
        TabPage1.Controls.Add(TextBox17)
        TabPage1.Controls.Add(Label74)
        TabPage1.Controls.Add(Label75)
        TabPage1.Controls.Add(Label76)
        TabPage1.Controls.Add(Label77)
        TabPage1.Controls.Add(Label78)
        TabPage1.Controls.Add(Label79)
        TabPage1.Controls.Add(PictureBox5)
        TabPage1.Location = New System.Drawing.Point(139, 4)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(3)
        TabPage1.Size = New System.Drawing.Size(740, 414)
        TabPage1.TabIndex = 0
        TabPage1.Text = "OTHER INFO"
        '
        'GroupBox4
        '
        GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        GroupBox4.Controls.Add(Label72)
        GroupBox4.Controls.Add(TextBox12)
        GroupBox4.Controls.Add(TextBox13)
        GroupBox4.Controls.Add(Label73)
        GroupBox4.ForeColor = System.Drawing.Color.White
        GroupBox4.Location = New System.Drawing.Point(235, 255)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(471, 104)
        GroupBox4.TabIndex = 58
        GroupBox4.TabStop = False
        GroupBox4.Text = "Nearest Relative"
        '
        'Label72
        '
        Label72.Anchor = System.Windows.Forms.AnchorStyles.None
        Label72.AutoSize = True
        Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label72.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label72.ForeColor = System.Drawing.Color.White
        Label72.Location = New System.Drawing.Point(37, 31)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(38, 13)
        Label72.TabIndex = 39
        Label72.Text = "Name:"
        '
        'TextBox12
        '
        TextBox12.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox12.BackColor = System.Drawing.Color.White
        TextBox12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox12.Location = New System.Drawing.Point(85, 55)
        TextBox12.Name = "TextBox12"
        TextBox12.Size = New System.Drawing.Size(357, 23)
        TextBox12.TabIndex = 32
        '
        'TextBox13
        '
        TextBox13.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox13.BackColor = System.Drawing.Color.White
        TextBox13.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TextBox13.Location = New System.Drawing.Point(85, 27)
        TextBox13.Name = "TextBox13"
        TextBox13.Size = New System.Drawing.Size(357, 22)
        TextBox13.TabIndex = 29
        '
        'Label73
        '
        Label73.Anchor = System.Windows.Forms.AnchorStyles.None
        Label73.AutoSize = True
        Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label73.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label73.ForeColor = System.Drawing.Color.White
        Label73.Location = New System.Drawing.Point(25, 60)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(50, 13)
        Label73.TabIndex = 43
        Label73.Text = "Address:"
        '
        'TextBox82
        '
        TextBox82.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox82.BackColor = System.Drawing.Color.White
        TextBox82.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox82.Location = New System.Drawing.Point(320, 206)
        TextBox82.Name = "TextBox82"
        TextBox82.Size = New System.Drawing.Size(357, 23)
        TextBox82.TabIndex = 51
        '
        'TextBox81
        '
        TextBox81.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox81.BackColor = System.Drawing.Color.White
        TextBox81.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox81.Location = New System.Drawing.Point(320, 176)
        TextBox81.Name = "TextBox81"
        TextBox81.Size = New System.Drawing.Size(357, 23)
        TextBox81.TabIndex = 50
        '
        'TextBox14
        '
        TextBox14.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox14.BackColor = System.Drawing.Color.White
        TextBox14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TextBox14.Location = New System.Drawing.Point(320, 148)
        TextBox14.Name = "TextBox14"
        TextBox14.Size = New System.Drawing.Size(357, 22)
        TextBox14.TabIndex = 49
        '
        'TextBox15
        '
        TextBox15.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox15.BackColor = System.Drawing.Color.White
        TextBox15.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TextBox15.Location = New System.Drawing.Point(320, 118)
        TextBox15.Name = "TextBox15"
        TextBox15.Size = New System.Drawing.Size(357, 22)
        TextBox15.TabIndex = 48
        '
        'TextBox16
        '
        TextBox16.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox16.BackColor = System.Drawing.Color.White
        TextBox16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TextBox16.Location = New System.Drawing.Point(320, 89)
        TextBox16.Name = "TextBox16"
        TextBox16.Size = New System.Drawing.Size(357, 22)
        TextBox16.TabIndex = 47
        '
        'TextBox17
        '
        TextBox17.Anchor = System.Windows.Forms.AnchorStyles.None
        TextBox17.BackColor = System.Drawing.Color.White
        TextBox17.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TextBox17.Location = New System.Drawing.Point(320, 59)
        TextBox17.Name = "TextBox17"
        TextBox17.Size = New System.Drawing.Size(357, 22)
        TextBox17.TabIndex = 45
        '
        'Label74
        '
        Label74.Anchor = System.Windows.Forms.AnchorStyles.None
        Label74.AutoSize = True
        Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Label74.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label74.ForeColor = System.Drawing.Color.Black
        Label74.Location = New System.Drawing.Point(242, 180)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(61, 13)
        Label74.TabIndex = 57
        Label74.Text = "Mobile No.:"
        '
        'Label75
        '
        Label75.Anchor = System.Windows.Forms.AnchorStyles.None
        Label75.AutoSize = True
        Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Label75.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label75.ForeColor = System.Drawing.Color.Black
        Label75.Location = New System.Drawing.Point(269, 216)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(35, 13)
        Label75.TabIndex = 56
        Label75.Text = "Email:"
        '
        'Label76
        '
        Label76.Anchor = System.Windows.Forms.AnchorStyles.None
        Label76.AutoSize = True
        Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Label76.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label76.ForeColor = System.Drawing.Color.Black
        Label76.Location = New System.Drawing.Point(272, 118)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(29, 13)
        Label76.TabIndex = 54
        Label76.Text = "Sex:"
        '
        'Label77
        '
        Label77.Anchor = System.Windows.Forms.AnchorStyles.None
        Label77.AutoSize = True
        Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Label77.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label77.ForeColor = System.Drawing.Color.Black
        Label77.Location = New System.Drawing.Point(272, 89)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(30, 13)
        Label77.TabIndex = 52
        Label77.Text = "Age:"
        '
        'Label78
        '
        Label78.Anchor = System.Windows.Forms.AnchorStyles.None
        Label78.AutoSize = True
        Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Label78.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label78.ForeColor = System.Drawing.Color.Black
        Label78.Location = New System.Drawing.Point(269, 152)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(34, 13)
        Label78.TabIndex = 55
        Label78.Text = "Date:"
        '
        'Label79
        '
        Label79.Anchor = System.Windows.Forms.AnchorStyles.None
        Label79.AutoSize = True
        Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Label79.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Label79.ForeColor = System.Drawing.Color.Black
        Label79.Location = New System.Drawing.Point(265, 63)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(38, 13)
        Label79.TabIndex = 53
        Label79.Text = "Name:"
        '
        'PictureBox5
        '
        PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        PictureBox5.BackColor = System.Drawing.Color.White
        PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox5.Image = CType(My.Resources.Resources.no_image, System.Drawing.Image)
        PictureBox5.Location = New System.Drawing.Point(34, 56)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New System.Drawing.Size(149, 170)
        PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox5.TabIndex = 46
        PictureBox5.TabStop = False
        '
        'TabPage2
        '
        TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        TabPage2.Controls.Add(ListView1)
        TabPage2.Controls.Add(GroupBox2)
    End Sub

End Class
