Partial Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pharmacy_main))
        Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label44.AutoSize = True
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Font = New System.Drawing.Font("Arial", 10.0!)
        Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label44.Location = New System.Drawing.Point(380, 449)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(185, 16)
        Label44.TabIndex = 13
        Label44.Text = "Total Amount (Selling Price):"
        Label44.Visible = False
        '
        'Label25
        '
        Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label25.AutoSize = True
        Label25.BackColor = System.Drawing.Color.Transparent
        Label25.Font = New System.Drawing.Font("Arial", 10.0!)
        Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label25.Location = New System.Drawing.Point(137, 449)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(172, 16)
        Label25.TabIndex = 13
        Label25.Text = "Total Amount (Cost Price):"
        Label25.Visible = False
        '
        'Label23
        '
        Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label23.AutoSize = True
        Label23.BackColor = System.Drawing.Color.Transparent
        Label23.Font = New System.Drawing.Font("Arial", 10.0!)
        Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label23.Location = New System.Drawing.Point(1, 449)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(84, 16)
        Label23.TabIndex = 13
        Label23.Text = "Total Count:"
        '
        'ITalk_Button_18
        '
        ITalk_Button_18.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_18.Font = New System.Drawing.Font("Arial", 9.0!)
        ITalk_Button_18.Image = My.Resources.Resources.receives
        ITalk_Button_18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_18.Location = New System.Drawing.Point(4, 19)
        ITalk_Button_18.Name = "ITalk_Button_18"
        ITalk_Button_18.Size = New System.Drawing.Size(148, 64)
        ITalk_Button_18.TabIndex = 25
        ITalk_Button_18.Text = "Receive Stock"
        ITalk_Button_18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'MetroTabPage8
        '
        MetroTabPage8.Controls.Add(expiredlistview)
        MetroTabPage8.Controls.Add(MetroLabel1)
        MetroTabPage8.Controls.Add(MetroLabel4)
        MetroTabPage8.Controls.Add(Label38)
        MetroTabPage8.Controls.Add(Label31)
        MetroTabPage8.Controls.Add(ComboBox4)
        MetroTabPage8.Controls.Add(ComboBox6)
        MetroTabPage8.Controls.Add(ITalk_Button_19)
        MetroTabPage8.HorizontalScrollbarBarColor = True
        MetroTabPage8.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage8.HorizontalScrollbarSize = 10
        MetroTabPage8.Location = New System.Drawing.Point(4, 38)
        MetroTabPage8.Name = "MetroTabPage8"
        MetroTabPage8.Size = New System.Drawing.Size(971, 469)
        MetroTabPage8.TabIndex = 2
        MetroTabPage8.Text = "View All Expired Stock"
        MetroTabPage8.VerticalScrollbarBarColor = True
        MetroTabPage8.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage8.VerticalScrollbarSize = 10
        '
        'expiredlistview
        '
        expiredlistview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        expiredlistview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader235, Me.ColumnHeader236, Me.ColumnHeader237, Me.ColumnHeader238, Me.ColumnHeader239, Me.ColumnHeader240, Me.ColumnHeader242, Me.ColumnHeader241})
        expiredlistview.Font = New System.Drawing.Font("Arial", 9.0!)
        expiredlistview.FullRowSelect = True
        expiredlistview.GridLines = True
        expiredlistview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        expiredlistview.LargeImageList = ImageList1
        expiredlistview.Location = New System.Drawing.Point(13, 73)
        expiredlistview.Name = "expiredlistview"
        expiredlistview.Size = New System.Drawing.Size(955, 373)
        expiredlistview.SmallImageList = ImageList1
        expiredlistview.TabIndex = 28
        expiredlistview.UseCompatibleStateImageBehavior = False
        expiredlistview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader235
        '
        Me.ColumnHeader235.Text = "Itemcode"
        Me.ColumnHeader235.Width = 117
        '
        'ColumnHeader236
        '
        Me.ColumnHeader236.Text = "Product Name"
        Me.ColumnHeader236.Width = 203
        '
        'ColumnHeader237
        '
        Me.ColumnHeader237.Text = "Generic Name"
        Me.ColumnHeader237.Width = 239
        '
        'ColumnHeader238
        '
        Me.ColumnHeader238.Text = "Qty"
        Me.ColumnHeader238.Width = 101
        '
        'ColumnHeader239
        '
        Me.ColumnHeader239.Text = "Selling Price"
        Me.ColumnHeader239.Width = 152
        '
        'ColumnHeader240
        '
        Me.ColumnHeader240.Text = "Exp Date"
        Me.ColumnHeader240.Width = 168
        '
        'ColumnHeader242
        '
        Me.ColumnHeader242.Text = "Time Left"
        Me.ColumnHeader242.Width = 100
        '
        'ColumnHeader241
        '
        Me.ColumnHeader241.Text = "Critical"
        Me.ColumnHeader241.Width = 77
        '
        'MetroLabel1
        '
        MetroLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        MetroLabel1.AutoSize = True
        MetroLabel1.BackColor = System.Drawing.Color.White
        MetroLabel1.FontWeight = MetroFramework.MetroLabelWeight.Regular
        MetroLabel1.Location = New System.Drawing.Point(54, 449)
        MetroLabel1.Name = "MetroLabel1"
        MetroLabel1.Size = New System.Drawing.Size(17, 19)
        MetroLabel1.TabIndex = 15
        MetroLabel1.Text = "0"
        MetroLabel1.UseCustomBackColor = True
        MetroLabel1.UseCustomForeColor = True
        '
        'MetroLabel4
        '
        MetroLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        MetroLabel4.AutoSize = True
        MetroLabel4.BackColor = System.Drawing.Color.White
        MetroLabel4.FontWeight = MetroFramework.MetroLabelWeight.Regular
        MetroLabel4.Location = New System.Drawing.Point(3, 449)
        MetroLabel4.Name = "MetroLabel4"
        MetroLabel4.Size = New System.Drawing.Size(45, 19)
        MetroLabel4.TabIndex = 14
        MetroLabel4.Text = "Total :"
        MetroLabel4.UseCustomBackColor = True
        MetroLabel4.UseCustomForeColor = True
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.BackColor = System.Drawing.Color.White
        Label38.Font = New System.Drawing.Font("Arial", 10.0!)
        Label38.Location = New System.Drawing.Point(253, 13)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(62, 16)
        Label38.TabIndex = 12
        Label38.Text = "Duration"
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.BackColor = System.Drawing.Color.White
        Label31.Font = New System.Drawing.Font("Arial", 10.0!)
        Label31.Location = New System.Drawing.Point(409, 13)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(49, 16)
        Label31.TabIndex = 12
        Label31.Text = "Period"
        '
        'ComboBox4
        '
        ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox4.FormattingEnabled = True
        ComboBox4.Location = New System.Drawing.Point(257, 36)
        ComboBox4.Name = "ComboBox4"
        ComboBox4.Size = New System.Drawing.Size(150, 26)
        ComboBox4.TabIndex = 11
        '
        'ComboBox6
        '
        ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox6.FormattingEnabled = True
        ComboBox6.Items.AddRange(New Object() {"Day(s)", "Week(s)", "Month(s)", "Year(s)"})
        ComboBox6.Location = New System.Drawing.Point(413, 36)
        ComboBox6.Name = "ComboBox6"
        ComboBox6.Size = New System.Drawing.Size(150, 26)
        ComboBox6.TabIndex = 11
        '
        'ITalk_Button_19
        '
        ITalk_Button_19.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_19.Image = Nothing
        ITalk_Button_19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_19.Location = New System.Drawing.Point(569, 36)
        ITalk_Button_19.Name = "ITalk_Button_19"
        ITalk_Button_19.Size = New System.Drawing.Size(121, 26)
        ITalk_Button_19.TabIndex = 25
        ITalk_Button_19.Text = "Load"
        ITalk_Button_19.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroTabPage9
        '
        MetroTabPage9.Controls.Add(ITalk_Listview5)
        MetroTabPage9.Controls.Add(MetroTextBox4)
        MetroTabPage9.Controls.Add(Label40)
        MetroTabPage9.Controls.Add(Label41)
        MetroTabPage9.Controls.Add(ITalk_Button_110)
        MetroTabPage9.HorizontalScrollbarBarColor = True
        MetroTabPage9.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage9.HorizontalScrollbarSize = 10
        MetroTabPage9.Location = New System.Drawing.Point(4, 38)
        MetroTabPage9.Name = "MetroTabPage9"
        MetroTabPage9.Size = New System.Drawing.Size(971, 469)
        MetroTabPage9.TabIndex = 3
        MetroTabPage9.Text = "Stock Manual Updates"
        MetroTabPage9.VerticalScrollbarBarColor = True
        MetroTabPage9.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage9.VerticalScrollbarSize = 10
        '
        'ITalk_Listview5
        '
        ITalk_Listview5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Listview5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader243, Me.ColumnHeader244, Me.ColumnHeader250, Me.ColumnHeader245, Me.ColumnHeader247, Me.ColumnHeader252, Me.ColumnHeader246, Me.ColumnHeader251, Me.ColumnHeader248, Me.ColumnHeader249, Me.ColumnHeader253})
        ITalk_Listview5.Font = New System.Drawing.Font("Arial", 9.0!)
        ITalk_Listview5.FullRowSelect = True
        ITalk_Listview5.GridLines = True
        ITalk_Listview5.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ITalk_Listview5.LargeImageList = ImageList1
        ITalk_Listview5.Location = New System.Drawing.Point(8, 68)
        ITalk_Listview5.Name = "ITalk_Listview5"
        ITalk_Listview5.Size = New System.Drawing.Size(955, 373)
        ITalk_Listview5.SmallImageList = ImageList1
        ITalk_Listview5.TabIndex = 28
        ITalk_Listview5.UseCompatibleStateImageBehavior = False
        ITalk_Listview5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader243
        '
        Me.ColumnHeader243.Text = "Old Productname"
        Me.ColumnHeader243.Width = 117
        '
        'ColumnHeader244
        '
        Me.ColumnHeader244.Text = "Product Name"
        Me.ColumnHeader244.Width = 203
        '
        'ColumnHeader250
        '
        Me.ColumnHeader250.Text = "Old Generic Name"
        Me.ColumnHeader250.Width = 175
        '
        'ColumnHeader245
        '
        Me.ColumnHeader245.Text = "Generic Name"
        Me.ColumnHeader245.Width = 175
        '
        'ColumnHeader247
        '
        Me.ColumnHeader247.Text = "Old Sell Price"
        Me.ColumnHeader247.Width = 152
        '
        'ColumnHeader252
        '
        Me.ColumnHeader252.Text = "New Sell Price"
        Me.ColumnHeader252.Width = 116
        '
        'ColumnHeader246
        '
        Me.ColumnHeader246.Text = "Old Qty"
        Me.ColumnHeader246.Width = 101
        '
        'ColumnHeader251
        '
        Me.ColumnHeader251.Text = "Qty Added"
        Me.ColumnHeader251.Width = 100
        '
        'ColumnHeader248
        '
        Me.ColumnHeader248.Text = "Updated On"
        Me.ColumnHeader248.Width = 168
        '
        'ColumnHeader249
        '
        Me.ColumnHeader249.Text = "Updated By"
        Me.ColumnHeader249.Width = 119
        '
        'ColumnHeader253
        '
        Me.ColumnHeader253.Text = "Process Executed"
        Me.ColumnHeader253.Width = 0
        '
        'MetroTextBox4
        '
        MetroTextBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        MetroTextBox4.CustomButton.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        MetroTextBox4.CustomButton.Location = New System.Drawing.Point(420, 1)
        MetroTextBox4.CustomButton.Name = ""
        MetroTextBox4.CustomButton.Size = New System.Drawing.Size(25, 25)
        MetroTextBox4.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        MetroTextBox4.CustomButton.TabIndex = 1
        MetroTextBox4.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        MetroTextBox4.CustomButton.UseSelectable = True
        MetroTextBox4.FontSize = MetroFramework.MetroTextBoxSize.Medium
        MetroTextBox4.Lines = New String(-1) {}
        MetroTextBox4.Location = New System.Drawing.Point(262, 28)
        MetroTextBox4.MaxLength = 32767
        MetroTextBox4.Name = "MetroTextBox4"
        MetroTextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        MetroTextBox4.PromptText = "Product && Generic Search"
        MetroTextBox4.ScrollBars = System.Windows.Forms.ScrollBars.None
        MetroTextBox4.SelectedText = ""
        MetroTextBox4.SelectionLength = 0
        MetroTextBox4.SelectionStart = 0
        MetroTextBox4.ShortcutsEnabled = True
        MetroTextBox4.ShowButton = True
        MetroTextBox4.Size = New System.Drawing.Size(446, 27)
        MetroTextBox4.Style = MetroFramework.MetroColorStyle.Orange
        MetroTextBox4.TabIndex = 18
        MetroTextBox4.UseSelectable = True
        MetroTextBox4.WaterMark = "Product && Generic Search"
        MetroTextBox4.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        MetroTextBox4.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'Label40
        '
        Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label40.AutoSize = True
        Label40.BackColor = System.Drawing.Color.Transparent
        Label40.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Label40.ForeColor = System.Drawing.Color.DimGray
        Label40.Location = New System.Drawing.Point(106, 444)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(40, 16)
        Label40.TabIndex = 17
        Label40.Text = "xxxx"
        '
        'Label41
        '
        Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label41.AutoSize = True
        Label41.BackColor = System.Drawing.Color.Transparent
        Label41.Font = New System.Drawing.Font("Arial", 10.0!)
        Label41.ForeColor = System.Drawing.Color.DimGray
        Label41.Location = New System.Drawing.Point(3, 444)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(84, 16)
        Label41.TabIndex = 16
        Label41.Text = "Total Count:"
        '
        'ITalk_Button_110
        '
        ITalk_Button_110.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_110.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_110.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_110.Image = Nothing
        ITalk_Button_110.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_110.Location = New System.Drawing.Point(844, 16)
        ITalk_Button_110.Name = "ITalk_Button_110"
        ITalk_Button_110.Size = New System.Drawing.Size(121, 39)
        ITalk_Button_110.TabIndex = 25
        ITalk_Button_110.Text = "Reload"
        ITalk_Button_110.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Panel5
        '
        ITalk_Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Panel5.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel5.Controls.Add(PictureBox6)
        ITalk_Panel5.Controls.Add(Label42)
        ITalk_Panel5.Location = New System.Drawing.Point(237, 3)
        ITalk_Panel5.Name = "ITalk_Panel5"
        ITalk_Panel5.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel5.Size = New System.Drawing.Size(984, 43)
        ITalk_Panel5.TabIndex = 4
        ITalk_Panel5.Text = "ITalk_Panel5"
        '
        'PictureBox6
        '
        PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        PictureBox6.Location = New System.Drawing.Point(948, 6)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New System.Drawing.Size(33, 28)
        PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox6.TabIndex = 5
        PictureBox6.TabStop = False
        '
        'Label42
        '
        Label42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label42.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Label42.ForeColor = System.Drawing.Color.White
        Label42.Location = New System.Drawing.Point(8, 9)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(936, 23)
        Label42.TabIndex = 5
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITalk_Panel2
        '
        ITalk_Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ITalk_Panel2.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel2.Controls.Add(ITalk_Button_15)
        ITalk_Panel2.Controls.Add(ITalk_Button_14)
        ITalk_Panel2.Controls.Add(ITalk_Button_13)
        ITalk_Panel2.Controls.Add(ITalk_Button_11)
        ITalk_Panel2.Controls.Add(ITalk_Button_12)
        ITalk_Panel2.Location = New System.Drawing.Point(3, 3)
        ITalk_Panel2.Name = "ITalk_Panel2"
        ITalk_Panel2.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel2.Size = New System.Drawing.Size(228, 560)
        ITalk_Panel2.TabIndex = 3
        ITalk_Panel2.Text = "ITalk_Panel2"
        '
        'ITalk_Button_15
        '
        ITalk_Button_15.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_15.Image = My.Resources.Resources.stock_take
        ITalk_Button_15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_15.Location = New System.Drawing.Point(29, 345)
        ITalk_Button_15.Name = "ITalk_Button_15"
        ITalk_Button_15.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_15.TabIndex = 8
        ITalk_Button_15.Text = "Stock Take"
        ITalk_Button_15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ITalk_Button_14
        '
        ITalk_Button_14.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_14.Image = My.Resources.Resources._64_invent1
        ITalk_Button_14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_14.Location = New System.Drawing.Point(29, 265)
        ITalk_Button_14.Name = "ITalk_Button_14"
        ITalk_Button_14.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_14.TabIndex = 7
        ITalk_Button_14.Text = "      Stock Update Logs"
        ITalk_Button_14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ITalk_Button_13
        '
        ITalk_Button_13.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_13.Image = My.Resources.Resources._64_calender
        ITalk_Button_13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_13.Location = New System.Drawing.Point(29, 182)
        ITalk_Button_13.Name = "ITalk_Button_13"
        ITalk_Button_13.Size = New System.Drawing.Size(167, 77)
        ITalk_Button_13.TabIndex = 6
        ITalk_Button_13.Text = "Expired Stock"
        ITalk_Button_13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ITalk_Button_11
        '
        ITalk_Button_11.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_11.Image = My.Resources.Resources.receives
        ITalk_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_11.Location = New System.Drawing.Point(29, 102)
        ITalk_Button_11.Name = "ITalk_Button_11"
        ITalk_Button_11.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_11.TabIndex = 5
        ITalk_Button_11.Text = "Receive Stock"
        ITalk_Button_11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ITalk_Button_12
        '
        ITalk_Button_12.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_12.Image = My.Resources.Resources._64_invent
        ITalk_Button_12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_12.Location = New System.Drawing.Point(29, 22)
        ITalk_Button_12.Name = "ITalk_Button_12"
        ITalk_Button_12.Size = New System.Drawing.Size(167, 74)
        ITalk_Button_12.TabIndex = 4
        ITalk_Button_12.Text = "Stock"
        ITalk_Button_12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroTabPage3
        '
        MetroTabPage3.Controls.Add(MetroTabControl3)
        MetroTabPage3.Controls.Add(ITalk_Panel6)
        MetroTabPage3.Controls.Add(ITalk_Panel3)
        MetroTabPage3.HorizontalScrollbarBarColor = True
        MetroTabPage3.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage3.HorizontalScrollbarSize = 10
        MetroTabPage3.Location = New System.Drawing.Point(4, 38)
        MetroTabPage3.Name = "MetroTabPage3"
        MetroTabPage3.Size = New System.Drawing.Size(1224, 566)
        MetroTabPage3.TabIndex = 2
        MetroTabPage3.Text = "Sales"
        MetroTabPage3.VerticalScrollbarBarColor = True
        MetroTabPage3.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage3.VerticalScrollbarSize = 10
        '
        'MetroTabControl3
        '
        MetroTabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        MetroTabControl3.Controls.Add(MetroTabPage7)
        MetroTabControl3.Controls.Add(MetroTabPage10)
        MetroTabControl3.Controls.Add(MetroTabPage11)
        MetroTabControl3.Controls.Add(MetroTabPage12)
        MetroTabControl3.Location = New System.Drawing.Point(237, 52)
        MetroTabControl3.Name = "MetroTabControl3"
        MetroTabControl3.SelectedIndex = 0
        MetroTabControl3.Size = New System.Drawing.Size(981, 511)
        MetroTabControl3.TabIndex = 6
        MetroTabControl3.UseSelectable = True
        '
        'MetroTabPage7
        '
        MetroTabPage7.Controls.Add(ITalk_Button_22)
        MetroTabPage7.Controls.Add(ITalk_Button_111)
        MetroTabPage7.Controls.Add(MetroCheckBox1)
        MetroTabPage7.Controls.Add(Label2)
        MetroTabPage7.Controls.Add(Label10)
        MetroTabPage7.Controls.Add(ITalk_Panel7)
        MetroTabPage7.Controls.Add(SplitContainer1)
        MetroTabPage7.Controls.Add(PictureBox18)
        MetroTabPage7.Controls.Add(ListBox2)
        MetroTabPage7.Controls.Add(Button13)
        MetroTabPage7.Controls.Add(Button12)
        MetroTabPage7.Controls.Add(Button6)
        MetroTabPage7.Controls.Add(Button5)
        MetroTabPage7.Controls.Add(CheckBox7)
        MetroTabPage7.Controls.Add(DateTimePicker1)
        MetroTabPage7.Controls.Add(ComboBox2)
        MetroTabPage7.Controls.Add(ComboBox1)
        MetroTabPage7.Controls.Add(Label5)
        MetroTabPage7.Controls.Add(Label4)
        MetroTabPage7.Controls.Add(Label8)
        MetroTabPage7.Controls.Add(Label6)
        MetroTabPage7.Controls.Add(Label9)
        MetroTabPage7.Controls.Add(Label7)
        MetroTabPage7.Controls.Add(Label3)
        MetroTabPage7.Controls.Add(EaN13Barcode1)
        MetroTabPage7.HorizontalScrollbarBarColor = True
        MetroTabPage7.HorizontalScrollbarHighlightOnWheel = False
        MetroTabPage7.HorizontalScrollbarSize = 10
        MetroTabPage7.Location = New System.Drawing.Point(4, 38)
        MetroTabPage7.Name = "MetroTabPage7"
        MetroTabPage7.Size = New System.Drawing.Size(973, 469)
        MetroTabPage7.TabIndex = 0
        MetroTabPage7.Text = "Counter Sale"
        MetroTabPage7.VerticalScrollbarBarColor = True
        MetroTabPage7.VerticalScrollbarHighlightOnWheel = False
        MetroTabPage7.VerticalScrollbarSize = 10
        '
        'ITalk_Button_22
        '
        ITalk_Button_22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_22.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_22.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        ITalk_Button_22.ForeColor = System.Drawing.Color.White
        ITalk_Button_22.Image = Nothing
        ITalk_Button_22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_22.Location = New System.Drawing.Point(786, 426)
        ITalk_Button_22.Name = "ITalk_Button_22"
        ITalk_Button_22.Size = New System.Drawing.Size(171, 40)
        ITalk_Button_22.TabIndex = 76
        ITalk_Button_22.Text = "Process Pay - F2"
        ITalk_Button_22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_111
        '
        ITalk_Button_111.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ITalk_Button_111.BackColor = System.Drawing.Color.Transparent
        ITalk_Button_111.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ITalk_Button_111.Image = Nothing
        ITalk_Button_111.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ITalk_Button_111.Location = New System.Drawing.Point(642, 426)
        ITalk_Button_111.Name = "ITalk_Button_111"
        ITalk_Button_111.Size = New System.Drawing.Size(138, 40)
        ITalk_Button_111.TabIndex = 75
        ITalk_Button_111.Text = "Save"
        ITalk_Button_111.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroCheckBox1
        '
        MetroCheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        MetroCheckBox1.AutoSize = True
        MetroCheckBox1.Location = New System.Drawing.Point(574, 433)
        MetroCheckBox1.Name = "MetroCheckBox1"
        MetroCheckBox1.Size = New System.Drawing.Size(62, 30)
        MetroCheckBox1.TabIndex = 74
        MetroCheckBox1.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Receipt"
        MetroCheckBox1.UseSelectable = True
        '
        'Label2
        '
        Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Label2.ForeColor = System.Drawing.Color.DimGray
        Label2.Location = New System.Drawing.Point(570, 367)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(57, 24)
        Label2.TabIndex = 73
        Label2.Text = "Total"
        '
        'Label10
        '
        Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label10.Location = New System.Drawing.Point(633, 347)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(132, 63)
        Label10.TabIndex = 72
        Label10.Text = "0.00"
        '
        'ITalk_Panel7
        '
        ITalk_Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        ITalk_Panel7.BackColor = System.Drawing.Color.Transparent
        ITalk_Panel7.Controls.Add(GroupBox15)
        ITalk_Panel7.Controls.Add(TextBox26)
        ITalk_Panel7.Controls.Add(GroupBox1)
        ITalk_Panel7.Controls.Add(TextBox4)
        ITalk_Panel7.Controls.Add(Label48)
        ITalk_Panel7.Controls.Add(Label29)
        ITalk_Panel7.Controls.Add(TextBox5)
        ITalk_Panel7.Controls.Add(TextBox1)
        ITalk_Panel7.Controls.Add(Label30)
        ITalk_Panel7.Controls.Add(TextBox29)
        ITalk_Panel7.Location = New System.Drawing.Point(14, 347)
        ITalk_Panel7.Name = "ITalk_Panel7"
        ITalk_Panel7.Padding = New System.Windows.Forms.Padding(5)
        ITalk_Panel7.Size = New System.Drawing.Size(550, 117)
        ITalk_Panel7.TabIndex = 71
        ITalk_Panel7.Text = "ITalk_Panel7"
        '
        'GroupBox15
        '
        GroupBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GroupBox15.BackColor = System.Drawing.Color.White
        GroupBox15.Controls.Add(TextBox3)
        GroupBox15.Controls.Add(Label28)
        GroupBox15.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox15.Location = New System.Drawing.Point(146, 11)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(120, 94)
        GroupBox15.TabIndex = 52
        GroupBox15.TabStop = False
        '
        'TextBox3
        '
        TextBox3.BackColor = System.Drawing.Color.White
        TextBox3.Font = New System.Drawing.Font("Arial", 18.0!)
        TextBox3.Location = New System.Drawing.Point(4, 48)
        TextBox3.Name = "TextBox3"
        TextBox3.ReadOnly = True
        TextBox3.Size = New System.Drawing.Size(113, 35)
        TextBox3.TabIndex = 19
        '
        'Label28
        '
        Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label28.AutoSize = True
        Label28.BackColor = System.Drawing.Color.Transparent
        Label28.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(89, Byte), Integer))
        Label28.Location = New System.Drawing.Point(0, 17)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(68, 21)
        Label28.TabIndex = 10
        Label28.Text = "Change"
        '
        'TextBox26
        '
        TextBox26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox26.BackColor = System.Drawing.Color.White
        TextBox26.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox26.Location = New System.Drawing.Point(360, 79)
        TextBox26.Name = "TextBox26"
        TextBox26.Size = New System.Drawing.Size(107, 26)
        TextBox26.TabIndex = 50
        TextBox26.TabStop = False
        '
        'GroupBox1
        '
        GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(89, Byte), Integer))
        GroupBox1.Controls.Add(Label27)
        GroupBox1.Controls.Add(TextBox2)
        GroupBox1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox1.Location = New System.Drawing.Point(8, 11)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(132, 94)
        GroupBox1.TabIndex = 43
        GroupBox1.TabStop = False
        '
        'Label27
        '
        Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label27.AutoSize = True
        Label27.BackColor = System.Drawing.Color.Transparent
        Label27.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.Color.White
        Label27.Location = New System.Drawing.Point(6, 17)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(115, 21)
        Label27.TabIndex = 10
        Label27.Text = "Amt Received" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox2
        '
        TextBox2.BackColor = System.Drawing.Color.White
        TextBox2.Font = New System.Drawing.Font("Arial", 18.0!)
        TextBox2.Location = New System.Drawing.Point(5, 48)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New System.Drawing.Size(120, 35)
        TextBox2.TabIndex = 19
        '
        'TextBox4
        '
        TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox4.BackColor = System.Drawing.Color.Khaki
        TextBox4.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox4.Location = New System.Drawing.Point(467, 79)
        TextBox4.Name = "TextBox4"
        TextBox4.ReadOnly = True
        TextBox4.Size = New System.Drawing.Size(57, 26)
        TextBox4.TabIndex = 49
        '
        'Label48
        '
        Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label48.AutoSize = True
        Label48.BackColor = System.Drawing.Color.Transparent
        Label48.Font = New System.Drawing.Font("Arial", 10.0!)
        Label48.ForeColor = System.Drawing.Color.White
        Label48.Location = New System.Drawing.Point(265, 50)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(93, 16)
        Label48.TabIndex = 46
        Label48.Text = "Total Amount:"
        '
        'Label29
        '
        Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label29.AutoSize = True
        Label29.BackColor = System.Drawing.Color.Transparent
        Label29.Font = New System.Drawing.Font("Arial", 10.0!)
        Label29.ForeColor = System.Drawing.Color.White
        Label29.Location = New System.Drawing.Point(265, 13)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(95, 16)
        Label29.TabIndex = 45
        Label29.Text = "Total Product:"
        '
        'TextBox5
        '
        TextBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox5.BackColor = System.Drawing.Color.White
        TextBox5.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox5.Location = New System.Drawing.Point(360, 44)
        TextBox5.Name = "TextBox5"
        TextBox5.ReadOnly = True
        TextBox5.Size = New System.Drawing.Size(182, 26)
        TextBox5.TabIndex = 48
        '
        'TextBox1
        '
        TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox1.BackColor = System.Drawing.Color.White
        TextBox1.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox1.Location = New System.Drawing.Point(360, 10)
        TextBox1.Name = "TextBox1"
        TextBox1.ReadOnly = True
        TextBox1.Size = New System.Drawing.Size(182, 26)
        TextBox1.TabIndex = 47
        '
        'Label30
        '
        Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label30.AutoSize = True
        Label30.BackColor = System.Drawing.Color.Transparent
        Label30.Font = New System.Drawing.Font("Arial", 10.0!)
        Label30.ForeColor = System.Drawing.Color.White
        Label30.Location = New System.Drawing.Point(265, 86)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(67, 16)
        Label30.TabIndex = 44
        Label30.Text = "Discount:"
        '
        'TextBox29
        '
        TextBox29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        TextBox29.BackColor = System.Drawing.Color.Khaki
        TextBox29.Font = New System.Drawing.Font("Arial", 12.0!)
        TextBox29.Location = New System.Drawing.Point(523, 79)
        TextBox29.Name = "TextBox29"
        TextBox29.ReadOnly = True
        TextBox29.Size = New System.Drawing.Size(19, 26)
        TextBox29.TabIndex = 51
        TextBox29.Text = "%"
        '
        'SplitContainer1
        '
        SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        SplitContainer1.Location = New System.Drawing.Point(15, 135)
        SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        SplitContainer1.Panel1.AutoScroll = True
        SplitContainer1.Panel1.Controls.Add(FlowLayoutPanel1)
        '
        'SplitContainer1.Panel2
        '
        SplitContainer1.Panel2.Controls.Add(Panel1)
        SplitContainer1.Panel2.Controls.Add(ITalk_Listview6)
        SplitContainer1.Size = New System.Drawing.Size(943, 206)
        SplitContainer1.SplitterDistance = 284
        SplitContainer1.TabIndex = 70
        '
        'FlowLayoutPanel1
        '
        FlowLayoutPanel1.AutoScroll = True
        FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New System.Drawing.Size(282, 204)
        FlowLayoutPanel1.TabIndex = 1
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.Thistle
        Panel1.Location = New System.Drawing.Point(63, 35)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(200, 100)
        Panel1.TabIndex = 1
        '
        'ITalk_Listview6
        '
        ITalk_Listview6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader296, Me.ColumnHeader297, Me.ColumnHeader299, Me.ColumnHeader300, Me.ColumnHeader301, Me.ColumnHeader302, Me.ColumnHeader303, Me.ColumnHeader298})
        ITalk_Listview6.Dock = System.Windows.Forms.DockStyle.Fill
        ITalk_Listview6.Font = New System.Drawing.Font("Arial", 11.0!)
        ITalk_Listview6.FullRowSelect = True
        ITalk_Listview6.GridLines = True
        ITalk_Listview6.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ITalk_Listview6.Location = New System.Drawing.Point(0, 0)
        ITalk_Listview6.Name = "ITalk_Listview6"
        ITalk_Listview6.Size = New System.Drawing.Size(653, 204)
        ITalk_Listview6.TabIndex = 0
        ITalk_Listview6.UseCompatibleStateImageBehavior = False
        ITalk_Listview6.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader296
        '
        Me.ColumnHeader296.Text = "No."
        Me.ColumnHeader296.Width = 50
        '
        'ColumnHeader297
        '
        Me.ColumnHeader297.Text = "Product Name"
        Me.ColumnHeader297.Width = 277
        '
        'ColumnHeader299
        '
        Me.ColumnHeader299.Text = "Qty"
        Me.ColumnHeader299.Width = 100
        '
        'ColumnHeader300
        '
        Me.ColumnHeader300.Text = "UOM"
        Me.ColumnHeader300.Width = 100
        '
        'ColumnHeader301
        '
        Me.ColumnHeader301.Text = "Price"
        Me.ColumnHeader301.Width = 143
        '
        'ColumnHeader302
        '
        Me.ColumnHeader302.Text = "Amount"
        Me.ColumnHeader302.Width = 77
        '
        'ColumnHeader303
        '
        Me.ColumnHeader303.Text = "C.P"
        Me.ColumnHeader303.Width = 0
        '
        'ColumnHeader298
        '
        Me.ColumnHeader298.Text = "From"
        Me.ColumnHeader298.Width = 0
        '
        'PictureBox18
        '
        PictureBox18.BackColor = System.Drawing.Color.White
        PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        PictureBox18.Image = My.Resources.Resources.pngfind_com_bar_code_png_2987837
        PictureBox18.Location = New System.Drawing.Point(25, 58)
        PictureBox18.Name = "PictureBox18"
        PictureBox18.Size = New System.Drawing.Size(88, 43)
        PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox18.TabIndex = 69
        PictureBox18.TabStop = False
        '
        'ListBox2
        '
        ListBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListBox2.FormattingEnabled = True
        ListBox2.ItemHeight = 17
        ListBox2.Location = New System.Drawing.Point(141, 58)
        ListBox2.Name = "ListBox2"
        ListBox2.Size = New System.Drawing.Size(261, 38)
        ListBox2.TabIndex = 68
        '
        'Button13
        '
        Button13.BackColor = System.Drawing.Color.White
        Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Button13.Location = New System.Drawing.Point(336, 103)
        Button13.Name = "Button13"
        Button13.Size = New System.Drawing.Size(66, 22)
        Button13.TabIndex = 67
        Button13.Text = "Go"
        Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Button12.Location = New System.Drawing.Point(20, 102)
        Button12.Name = "Button12"
        Button12.Size = New System.Drawing.Size(99, 23)
        Button12.TabIndex = 66
        Button12.Text = "<"
        Button12.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Button6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Button6.BackColor = System.Drawing.Color.White
        Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Button6.Location = New System.Drawing.Point(849, 98)
        Button6.Name = "Button6"
        Button6.Size = New System.Drawing.Size(110, 26)
        Button6.TabIndex = 65
        Button6.Text = "Select Customer"
        Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Button5.BackColor = System.Drawing.Color.White
        Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Button5.Location = New System.Drawing.Point(697, 69)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(30, 26)
        Button5.TabIndex = 62
        Button5.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        CheckBox7.AutoSize = True
        CheckBox7.BackColor = System.Drawing.Color.DarkSlateGray
        CheckBox7.ForeColor = System.Drawing.Color.White
        CheckBox7.Location = New System.Drawing.Point(141, 106)
        CheckBox7.Name = "CheckBox7"
        CheckBox7.Size = New System.Drawing.Size(117, 17)
        CheckBox7.TabIndex = 61
        CheckBox7.Text = "Barcode Mode (F1)"
        CheckBox7.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        DateTimePicker1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker1.Font = New System.Drawing.Font("Arial", 9.75!)
        DateTimePicker1.Location = New System.Drawing.Point(717, 42)
        DateTimePicker1.Name = "DateTimePicker1"
        DateTimePicker1.Size = New System.Drawing.Size(242, 22)
        DateTimePicker1.TabIndex = 60
        '
        'ComboBox2
        '
        ComboBox2.Font = New System.Drawing.Font("Arial", 10.0!)
        ComboBox2.FormattingEnabled = True
        ComboBox2.Location = New System.Drawing.Point(141, 33)
        ComboBox2.Name = "ComboBox2"
        ComboBox2.Size = New System.Drawing.Size(261, 24)
        ComboBox2.TabIndex = 58
        '
        'ComboBox1
        '
        ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!)
        ComboBox1.FormattingEnabled = True
        ComboBox1.Location = New System.Drawing.Point(727, 70)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New System.Drawing.Size(232, 24)
        ComboBox1.TabIndex = 59
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Font = New System.Drawing.Font("Arial", 10.0!)
        Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label5.Location = New System.Drawing.Point(22, 36)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(101, 16)
        Label5.TabIndex = 53
        Label5.Text = "Product Name:"
        '
        'Label4
        '
        Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.Font = New System.Drawing.Font("Arial", 10.0!)
        Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Label4.Location = New System.Drawing.Point(579, 74)
        Label4.Name = "Label4"
    End Sub

End Class
