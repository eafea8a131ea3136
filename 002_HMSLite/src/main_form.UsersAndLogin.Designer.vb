Partial Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main_form))
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MetroTabPage4.Controls.Add(Me.MetroGrid11)
        Me.MetroTabPage4.Controls.Add(Me.GroupBox5)
        Me.MetroTabPage4.HorizontalScrollbarBarColor = True
        Me.MetroTabPage4.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage4.HorizontalScrollbarSize = 10
        Me.MetroTabPage4.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage4.Name = "MetroTabPage4"
        Me.MetroTabPage4.Size = New System.Drawing.Size(1252, 506)
        Me.MetroTabPage4.TabIndex = 3
        Me.MetroTabPage4.Text = "Visit History"
        Me.MetroTabPage4.VerticalScrollbarBarColor = True
        Me.MetroTabPage4.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage4.VerticalScrollbarSize = 10
        '
        'MetroGrid11
        '
        Me.MetroGrid11.AllowUserToAddRows = False
        Me.MetroGrid11.AllowUserToDeleteRows = False
        Me.MetroGrid11.AllowUserToResizeRows = False
        Me.MetroGrid11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MetroGrid11.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MetroGrid11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MetroGrid11.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.MetroGrid11.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MetroGrid11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.MetroGrid11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MetroGrid11.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn40, Me.DataGridViewImageColumn2, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MetroGrid11.DefaultCellStyle = DataGridViewCellStyle25
        Me.MetroGrid11.EnableHeadersVisualStyles = False
        Me.MetroGrid11.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MetroGrid11.GridColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MetroGrid11.Location = New System.Drawing.Point(0, 85)
        Me.MetroGrid11.MultiSelect = False
        Me.MetroGrid11.Name = "MetroGrid11"
        Me.MetroGrid11.ReadOnly = True
        Me.MetroGrid11.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MetroGrid11.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.MetroGrid11.RowHeadersVisible = False
        Me.MetroGrid11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.MetroGrid11.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MetroGrid11.Size = New System.Drawing.Size(1249, 419)
        Me.MetroGrid11.Style = MetroFramework.MetroColorStyle.Silver
        Me.MetroGrid11.TabIndex = 47
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "No"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 50
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Image"
        Me.DataGridViewImageColumn2.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Reg No."
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Visit_ID"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Gender"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Age"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Date of Birth"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 150
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Visit Date"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "End Date"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.SeaGreen
        Me.GroupBox5.Controls.Add(Me.ITalk_Button_13)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.MetroTextBox6)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1252, 80)
        Me.GroupBox5.TabIndex = 46
        Me.GroupBox5.TabStop = False
        '
        'ITalk_Button_13
        '
        Me.ITalk_Button_13.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_13.Image = Nothing
        Me.ITalk_Button_13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_13.Location = New System.Drawing.Point(439, 39)
        Me.ITalk_Button_13.Name = "ITalk_Button_13"
        Me.ITalk_Button_13.Size = New System.Drawing.Size(136, 31)
        Me.ITalk_Button_13.TabIndex = 2
        Me.ITalk_Button_13.Text = "Search"
        Me.ITalk_Button_13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(11, 13)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 22)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Visit History"
        '
        'MetroTextBox6
        '
        '
        '
        '
        Me.MetroTextBox6.CustomButton.Image = Nothing
        Me.MetroTextBox6.CustomButton.Location = New System.Drawing.Point(391, 2)
        Me.MetroTextBox6.CustomButton.Name = ""
        Me.MetroTextBox6.CustomButton.Size = New System.Drawing.Size(25, 25)
        Me.MetroTextBox6.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox6.CustomButton.TabIndex = 1
        Me.MetroTextBox6.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox6.CustomButton.UseSelectable = True
        Me.MetroTextBox6.CustomButton.Visible = False
        Me.MetroTextBox6.FontSize = MetroFramework.MetroTextBoxSize.Medium
        Me.MetroTextBox6.Lines = New String(-1) {}
        Me.MetroTextBox6.Location = New System.Drawing.Point(14, 40)
        Me.MetroTextBox6.MaxLength = 32767
        Me.MetroTextBox6.Name = "MetroTextBox6"
        Me.MetroTextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox6.PromptText = "Search by ID or Name"
        Me.MetroTextBox6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox6.SelectedText = ""
        Me.MetroTextBox6.SelectionLength = 0
        Me.MetroTextBox6.SelectionStart = 0
        Me.MetroTextBox6.ShortcutsEnabled = True
        Me.MetroTextBox6.Size = New System.Drawing.Size(419, 30)
        Me.MetroTextBox6.TabIndex = 0
        Me.MetroTextBox6.UseSelectable = True
        Me.MetroTextBox6.WaterMark = "Search by ID or Name"
        Me.MetroTextBox6.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox6.WaterMarkFont = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroTabPage5
        '
        Me.MetroTabPage5.Controls.Add(Me.ITalk_TabControl2)
        Me.MetroTabPage5.HorizontalScrollbarBarColor = True
        Me.MetroTabPage5.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage5.HorizontalScrollbarSize = 10
        Me.MetroTabPage5.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage5.Name = "MetroTabPage5"
        Me.MetroTabPage5.Size = New System.Drawing.Size(1252, 506)
        Me.MetroTabPage5.TabIndex = 4
        Me.MetroTabPage5.Text = "Users"
        Me.MetroTabPage5.VerticalScrollbarBarColor = True
        Me.MetroTabPage5.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage5.VerticalScrollbarSize = 10
        '
        'ITalk_TabControl2
        '
        Me.ITalk_TabControl2.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.ITalk_TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage16)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage17)
        Me.ITalk_TabControl2.Controls.Add(Me.TabPage18)
        Me.ITalk_TabControl2.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.ITalk_TabControl2.ItemSize = New System.Drawing.Size(44, 135)
        Me.ITalk_TabControl2.Location = New System.Drawing.Point(-1, 3)
        Me.ITalk_TabControl2.Multiline = True
        Me.ITalk_TabControl2.Name = "ITalk_TabControl2"
        Me.ITalk_TabControl2.SelectedIndex = 0
        Me.ITalk_TabControl2.Size = New System.Drawing.Size(1254, 500)
        Me.ITalk_TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.ITalk_TabControl2.TabIndex = 2
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage16.Controls.Add(Me.ITalk_Button_26)
        Me.TabPage16.Controls.Add(Me.ITalk_Button_15)
        Me.TabPage16.Controls.Add(Me.ITalk_Button_25)
        Me.TabPage16.Controls.Add(Me.MetroLabel13)
        Me.TabPage16.Controls.Add(Me.GroupBox14)
        Me.TabPage16.Controls.Add(Me.MetroListView4)
        Me.TabPage16.Location = New System.Drawing.Point(139, 4)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(1111, 492)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "Login Accounts"
        '
        'ITalk_Button_26
        '
        Me.ITalk_Button_26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_26.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_26.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_26.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_26.Image = Nothing
        Me.ITalk_Button_26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_26.Location = New System.Drawing.Point(736, 441)
        Me.ITalk_Button_26.Name = "ITalk_Button_26"
        Me.ITalk_Button_26.Size = New System.Drawing.Size(359, 40)
        Me.ITalk_Button_26.TabIndex = 42
        Me.ITalk_Button_26.Text = "Update"
        Me.ITalk_Button_26.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_15
        '
        Me.ITalk_Button_15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_15.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_15.Image = Nothing
        Me.ITalk_Button_15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_15.Location = New System.Drawing.Point(574, 16)
        Me.ITalk_Button_15.Name = "ITalk_Button_15"
        Me.ITalk_Button_15.Size = New System.Drawing.Size(150, 40)
        Me.ITalk_Button_15.TabIndex = 41
        Me.ITalk_Button_15.Text = "Reload"
        Me.ITalk_Button_15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_25
        '
        Me.ITalk_Button_25.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_25.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_25.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_25.Image = Nothing
        Me.ITalk_Button_25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_25.Location = New System.Drawing.Point(6, 16)
        Me.ITalk_Button_25.Name = "ITalk_Button_25"
        Me.ITalk_Button_25.Size = New System.Drawing.Size(138, 40)
        Me.ITalk_Button_25.TabIndex = 40
        Me.ITalk_Button_25.Text = "Add User"
        Me.ITalk_Button_25.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroLabel13
        '
        Me.MetroLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MetroLabel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MetroLabel13.FontWeight = MetroFramework.MetroLabelWeight.Regular
        Me.MetroLabel13.Location = New System.Drawing.Point(733, 61)
        Me.MetroLabel13.Name = "MetroLabel13"
        Me.MetroLabel13.Size = New System.Drawing.Size(360, 23)
        Me.MetroLabel13.TabIndex = 39
        Me.MetroLabel13.Text = "XXXX"
        Me.MetroLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.ListView12)
        Me.GroupBox14.Location = New System.Drawing.Point(733, 96)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(362, 339)
        Me.GroupBox14.TabIndex = 38
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Permissions"
        '
        'ListView12
        '
        Me.ListView12.CheckBoxes = True
        Me.ListView12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView12.Location = New System.Drawing.Point(3, 16)
        Me.ListView12.Name = "ListView12"
        Me.ListView12.Size = New System.Drawing.Size(356, 320)
        Me.ListView12.TabIndex = 0
        Me.ListView12.UseCompatibleStateImageBehavior = False
        Me.ListView12.View = System.Windows.Forms.View.List
        '
        'MetroListView4
        '
        Me.MetroListView4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader149, Me.ColumnHeader150, Me.ColumnHeader152, Me.ColumnHeader151, Me.ColumnHeader220})
        Me.MetroListView4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.MetroListView4.ForeColor = System.Drawing.Color.Black
        Me.MetroListView4.FullRowSelect = True
        Me.MetroListView4.GridLines = True
        Me.MetroListView4.LargeImageList = Me.ImageList1
        Me.MetroListView4.Location = New System.Drawing.Point(6, 62)
        Me.MetroListView4.Name = "MetroListView4"
        Me.MetroListView4.OwnerDraw = True
        Me.MetroListView4.Size = New System.Drawing.Size(718, 424)
        Me.MetroListView4.SmallImageList = Me.ImageList1
        Me.MetroListView4.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroListView4.TabIndex = 37
        Me.MetroListView4.UseCompatibleStateImageBehavior = False
        Me.MetroListView4.UseCustomBackColor = True
        Me.MetroListView4.UseCustomForeColor = True
        Me.MetroListView4.UseSelectable = True
        Me.MetroListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader149
        '
        Me.ColumnHeader149.Text = "Name"
        Me.ColumnHeader149.Width = 213
        '
        'ColumnHeader150
        '
        Me.ColumnHeader150.Text = "Username"
        Me.ColumnHeader150.Width = 220
        '
        'ColumnHeader152
        '
        Me.ColumnHeader152.Text = "Role"
        Me.ColumnHeader152.Width = 158
        '
        'ColumnHeader151
        '
        Me.ColumnHeader151.Text = "Date and Time"
        Me.ColumnHeader151.Width = 245
        '
        'ColumnHeader220
        '
        Me.ColumnHeader220.Text = "Modules_Granted"
        Me.ColumnHeader220.Width = 0
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage17.Controls.Add(Me.ITalk_Button_16)
        Me.TabPage17.Controls.Add(Me.GroupBox7)
        Me.TabPage17.Controls.Add(Me.MetroListView1)
        Me.TabPage17.Location = New System.Drawing.Point(139, 4)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(1111, 492)
        Me.TabPage17.TabIndex = 1
        Me.TabPage17.Text = "User Logs"
        '
        'ITalk_Button_16
        '
        Me.ITalk_Button_16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_16.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_16.Image = Nothing
        Me.ITalk_Button_16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_16.Location = New System.Drawing.Point(939, 9)
        Me.ITalk_Button_16.Name = "ITalk_Button_16"
        Me.ITalk_Button_16.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_16.TabIndex = 13
        Me.ITalk_Button_16.Text = "Reload"
        Me.ITalk_Button_16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.ListView5)
        Me.GroupBox7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(11, 45)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(290, 441)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Users"
        '
        'ListView5
        '
        Me.ListView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView5.Location = New System.Drawing.Point(3, 21)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(284, 417)
        Me.ListView5.TabIndex = 3
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.List
        '
        'MetroListView1
        '
        Me.MetroListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader154, Me.ColumnHeader153, Me.ColumnHeader155})
        Me.MetroListView1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.MetroListView1.FullRowSelect = True
        Me.MetroListView1.GridLines = True
        Me.MetroListView1.LargeImageList = Me.ImageList2
        Me.MetroListView1.Location = New System.Drawing.Point(308, 55)
        Me.MetroListView1.Name = "MetroListView1"
        Me.MetroListView1.OwnerDraw = True
        Me.MetroListView1.Size = New System.Drawing.Size(797, 428)
        Me.MetroListView1.SmallImageList = Me.ImageList2
        Me.MetroListView1.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroListView1.TabIndex = 11
        Me.MetroListView1.UseCompatibleStateImageBehavior = False
        Me.MetroListView1.UseCustomBackColor = True
        Me.MetroListView1.UseCustomForeColor = True
        Me.MetroListView1.UseSelectable = True
        Me.MetroListView1.UseStyleColors = True
        Me.MetroListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader154
        '
        Me.ColumnHeader154.Text = "Name"
        Me.ColumnHeader154.Width = 200
        '
        'ColumnHeader153
        '
        Me.ColumnHeader153.Text = "Username"
        Me.ColumnHeader153.Width = 238
        '
        'ColumnHeader155
        '
        Me.ColumnHeader155.Text = "Date and Time"
        Me.ColumnHeader155.Width = 245
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Warning-icon.png")
        Me.ImageList2.Images.SetKeyName(1, "Bright_idea_lightbulb_solution_bulb-512.png")
        Me.ImageList2.Images.SetKeyName(2, "arrowin.png")
        Me.ImageList2.Images.SetKeyName(3, "arrowout.png")
        Me.ImageList2.Images.SetKeyName(4, "collaboration.png")
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage18.Controls.Add(Me.ITalk_Button_17)
        Me.TabPage18.Controls.Add(Me.GroupBox8)
        Me.TabPage18.Controls.Add(Me.ListView11)
        Me.TabPage18.Location = New System.Drawing.Point(139, 4)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(1111, 492)
        Me.TabPage18.TabIndex = 2
        Me.TabPage18.Text = "Audit Trail"
        '
        'ITalk_Button_17
        '
        Me.ITalk_Button_17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_17.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_17.Image = Nothing
        Me.ITalk_Button_17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_17.Location = New System.Drawing.Point(939, 19)
        Me.ITalk_Button_17.Name = "ITalk_Button_17"
        Me.ITalk_Button_17.Size = New System.Drawing.Size(166, 40)
        Me.ITalk_Button_17.TabIndex = 18
        Me.ITalk_Button_17.Text = "Reload"
        Me.ITalk_Button_17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.ListView4)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(290, 442)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Username"
        '
        'ListView4
        '
        Me.ListView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView4.Location = New System.Drawing.Point(3, 21)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(284, 418)
        Me.ListView4.TabIndex = 3
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.List
        '
        'ListView11
        '
        Me.ListView11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader206, Me.ColumnHeader207, Me.ColumnHeader208})
        Me.ListView11.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.ListView11.FullRowSelect = True
        Me.ListView11.GridLines = True
        Me.ListView11.LargeImageList = Me.ImageList2
        Me.ListView11.Location = New System.Drawing.Point(302, 65)
        Me.ListView11.Name = "ListView11"
        Me.ListView11.Size = New System.Drawing.Size(803, 418)
        Me.ListView11.SmallImageList = Me.ImageList2
        Me.ListView11.TabIndex = 16
        Me.ListView11.UseCompatibleStateImageBehavior = False
        Me.ListView11.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader206
        '
        Me.ColumnHeader206.Text = "Username"
        Me.ColumnHeader206.Width = 162
        '
        'ColumnHeader207
        '
        Me.ColumnHeader207.Text = "Action"
        Me.ColumnHeader207.Width = 302
        '
        'ColumnHeader208
        '
        Me.ColumnHeader208.Text = "Date and Time"
        Me.ColumnHeader208.Width = 244
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel11.Controls.Add(Me.ITalk_Label1)
        Me.Panel11.Controls.Add(Me.PictureBox16)
        Me.Panel11.Controls.Add(Me.StatusStrip1)
        Me.Panel11.Controls.Add(Me.Panel6)
        Me.Panel11.Controls.Add(Me.PictureBox2)
        Me.Panel11.Location = New System.Drawing.Point(2, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1261, 299)
        Me.Panel11.TabIndex = 9
        '
        'ITalk_Label1
        '
        Me.ITalk_Label1.AutoSize = True
        Me.ITalk_Label1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Label1.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.ITalk_Label1.ForeColor = System.Drawing.Color.White
        Me.ITalk_Label1.Location = New System.Drawing.Point(18, 29)
        Me.ITalk_Label1.Name = "ITalk_Label1"
        Me.ITalk_Label1.Size = New System.Drawing.Size(112, 32)
        Me.ITalk_Label1.TabIndex = 8
        Me.ITalk_Label1.Text = "HMS Lite"
        '
        'PictureBox16
        '
        Me.PictureBox16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PictureBox16.Location = New System.Drawing.Point(17, 110)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(164, 146)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.TabIndex = 7
        Me.PictureBox16.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 277)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1261, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(165, 17)
        Me.ToolStripStatusLabel3.Text = "Bluefield Solutions 2020"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.ITalk_Button_24)
        Me.Panel6.Controls.Add(Me.ITalk_Button_23)
        Me.Panel6.Controls.Add(Me.MetroComboBox1)
        Me.Panel6.Controls.Add(Me.PictureBox4)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.MetroTextBox4)
        Me.Panel6.Controls.Add(Me.MetroTextBox5)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.ShapeContainer2)
        Me.Panel6.Location = New System.Drawing.Point(777, -36)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(459, 244)
        Me.Panel6.TabIndex = 2
        '
        'ITalk_Button_24
        '
        Me.ITalk_Button_24.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_24.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_24.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_24.Image = Nothing
        Me.ITalk_Button_24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_24.Location = New System.Drawing.Point(298, 202)
        Me.ITalk_Button_24.Name = "ITalk_Button_24"
        Me.ITalk_Button_24.Size = New System.Drawing.Size(126, 30)
        Me.ITalk_Button_24.TabIndex = 20
        Me.ITalk_Button_24.Text = "Close"
        Me.ITalk_Button_24.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_23
        '
        Me.ITalk_Button_23.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_23.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_23.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_23.Image = Nothing
        Me.ITalk_Button_23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_23.Location = New System.Drawing.Point(170, 202)
        Me.ITalk_Button_23.Name = "ITalk_Button_23"
        Me.ITalk_Button_23.Size = New System.Drawing.Size(122, 30)
        Me.ITalk_Button_23.TabIndex = 20
        Me.ITalk_Button_23.Text = "Login"
        Me.ITalk_Button_23.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroComboBox1
        '
        Me.MetroComboBox1.FormattingEnabled = True
        Me.MetroComboBox1.ItemHeight = 23
        Me.MetroComboBox1.Items.AddRange(New Object() {"REGISTRATION", "OPD", "DOCTOR", "LAB/SCAN", "PHARMACY", "PHARMACY USER", "ACCOUNTS"})
        Me.MetroComboBox1.Location = New System.Drawing.Point(168, 57)
        Me.MetroComboBox1.Name = "MetroComboBox1"
        Me.MetroComboBox1.Size = New System.Drawing.Size(256, 29)
        Me.MetroComboBox1.TabIndex = 18
        Me.MetroComboBox1.UseSelectable = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(63, 63)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(76, 149)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Password:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(76, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Username:"
        '
        'MetroTextBox4
        '
        Me.MetroTextBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.MetroTextBox4.CustomButton.Image = Nothing
        Me.MetroTextBox4.CustomButton.Location = New System.Drawing.Point(226, 2)
        Me.MetroTextBox4.CustomButton.Name = ""
        Me.MetroTextBox4.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.MetroTextBox4.CustomButton.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTextBox4.CustomButton.TabIndex = 1
        Me.MetroTextBox4.CustomButton.TabStop = False
        Me.MetroTextBox4.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox4.CustomButton.UseSelectable = True
        Me.MetroTextBox4.CustomButton.UseStyleColors = True
        Me.MetroTextBox4.CustomButton.Visible = False
        Me.MetroTextBox4.FontSize = MetroFramework.MetroTextBoxSize.Medium
        Me.MetroTextBox4.Lines = New String(-1) {}
        Me.MetroTextBox4.Location = New System.Drawing.Point(168, 139)
        Me.MetroTextBox4.MaxLength = 32767
        Me.MetroTextBox4.Name = "MetroTextBox4"
        Me.MetroTextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.MetroTextBox4.PromptText = "Enter Password"
        Me.MetroTextBox4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox4.SelectedText = ""
        Me.MetroTextBox4.SelectionLength = 0
        Me.MetroTextBox4.SelectionStart = 0
        Me.MetroTextBox4.ShortcutsEnabled = True
        Me.MetroTextBox4.Size = New System.Drawing.Size(256, 32)
        Me.MetroTextBox4.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTextBox4.TabIndex = 14
        Me.MetroTextBox4.UseSelectable = True
        Me.MetroTextBox4.UseSystemPasswordChar = True
        Me.MetroTextBox4.WaterMark = "Enter Password"
        Me.MetroTextBox4.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox4.WaterMarkFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTextBox5
        '
        Me.MetroTextBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        '
        '
        Me.MetroTextBox5.CustomButton.Image = Nothing
        Me.MetroTextBox5.CustomButton.Location = New System.Drawing.Point(226, 2)
        Me.MetroTextBox5.CustomButton.Name = ""
        Me.MetroTextBox5.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.MetroTextBox5.CustomButton.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTextBox5.CustomButton.TabIndex = 1
        Me.MetroTextBox5.CustomButton.TabStop = False
        Me.MetroTextBox5.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox5.CustomButton.UseSelectable = True
        Me.MetroTextBox5.CustomButton.Visible = False
        Me.MetroTextBox5.DisplayIcon = True
        Me.MetroTextBox5.FontSize = MetroFramework.MetroTextBoxSize.Medium
        Me.MetroTextBox5.Lines = New String(-1) {}
        Me.MetroTextBox5.Location = New System.Drawing.Point(168, 97)
        Me.MetroTextBox5.MaxLength = 32767
        Me.MetroTextBox5.Name = "MetroTextBox5"
        Me.MetroTextBox5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox5.PromptText = "Enter Username"
        Me.MetroTextBox5.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox5.SelectedText = ""
        Me.MetroTextBox5.SelectionLength = 0
        Me.MetroTextBox5.SelectionStart = 0
        Me.MetroTextBox5.ShortcutsEnabled = True
        Me.MetroTextBox5.Size = New System.Drawing.Size(256, 32)
        Me.MetroTextBox5.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTextBox5.TabIndex = 13
        Me.MetroTextBox5.UseSelectable = True
        Me.MetroTextBox5.WaterMark = "Enter Username"
        Me.MetroTextBox5.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox5.WaterMarkFont = New System.Drawing.Font("Tahoma", 9.0!)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(75, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(157, 22)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "HMS Lite Login:"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(455, 240)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 79
        Me.LineShape1.X2 = 450
        Me.LineShape1.Y1 = 46
        Me.LineShape1.Y2 = 46
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.PngItem_555498
        Me.PictureBox2.Location = New System.Drawing.Point(205, -169)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(595, 560)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewAndEditToolStripMenuItem, Me.ViewPatientPageToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 48)
        '
        'ViewAndEditToolStripMenuItem
        '
        Me.ViewAndEditToolStripMenuItem.Name = "ViewAndEditToolStripMenuItem"
        Me.ViewAndEditToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ViewAndEditToolStripMenuItem.Text = "View and Edit"
        '
        'ViewPatientPageToolStripMenuItem
        '
        Me.ViewPatientPageToolStripMenuItem.Name = "ViewPatientPageToolStripMenuItem"
        Me.ViewPatientPageToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ViewPatientPageToolStripMenuItem.Text = "View Patient Page"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ViewVisitDetailsToolStripMenuItem, Me.CloseVisitToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(163, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.ToolStripMenuItem1.Text = "Capture Vitals"
        '
        'ViewVisitDetailsToolStripMenuItem
        '
        Me.ViewVisitDetailsToolStripMenuItem.Name = "ViewVisitDetailsToolStripMenuItem"
        Me.ViewVisitDetailsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ViewVisitDetailsToolStripMenuItem.Text = "View Visit Details"
        '
        'CloseVisitToolStripMenuItem1
        '
        Me.CloseVisitToolStripMenuItem1.Name = "CloseVisitToolStripMenuItem1"
        Me.CloseVisitToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.CloseVisitToolStripMenuItem1.Text = "Close Visit"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewVisitDetialsToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(163, 26)
        '
        'ViewVisitDetialsToolStripMenuItem
        '
        Me.ViewVisitDetialsToolStripMenuItem.Name = "ViewVisitDetialsToolStripMenuItem"
        Me.ViewVisitDetialsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ViewVisitDetialsToolStripMenuItem.Text = "View Visit Detials"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(163, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(162, 22)
        Me.ToolStripMenuItem2.Text = "View Visit Detials"
        '
        'logintable_CMS
        '
        Me.logintable_CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem1, Me.ToolStripMenuItem13, Me.GiveAdminPrivilegeToolStripMenuItem, Me.TakeAdminPrivilegeToolStripMenuItem, Me.ResetPasswordToolStripMenuItem})
        Me.logintable_CMS.Name = "logintable_CMS"
        Me.logintable_CMS.Size = New System.Drawing.Size(185, 114)
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem13.Text = "Delete"
        '
        'GiveAdminPrivilegeToolStripMenuItem
        '
        Me.GiveAdminPrivilegeToolStripMenuItem.Name = "GiveAdminPrivilegeToolStripMenuItem"
        Me.GiveAdminPrivilegeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.GiveAdminPrivilegeToolStripMenuItem.Text = "Give Admin Privilege"
        '
        'TakeAdminPrivilegeToolStripMenuItem
        '
        Me.TakeAdminPrivilegeToolStripMenuItem.Name = "TakeAdminPrivilegeToolStripMenuItem"
        Me.TakeAdminPrivilegeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.TakeAdminPrivilegeToolStripMenuItem.Text = "Take Admin Privilege"
        '
        'ResetPasswordToolStripMenuItem
        '
        Me.ResetPasswordToolStripMenuItem.Name = "ResetPasswordToolStripMenuItem"

    End Sub

End Class
