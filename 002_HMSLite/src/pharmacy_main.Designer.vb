Partial Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pharmacy_main))
        '
        'ColumnHeader133
        '
        Me.ColumnHeader133.Text = "Date"
        Me.ColumnHeader133.Width = 100
        '
        'ColumnHeader139
        '
        Me.ColumnHeader139.Text = "Bill Nos."
        Me.ColumnHeader139.Width = 89
        '
        'ColumnHeader140
        '
        Me.ColumnHeader140.Text = "Product Name"
        Me.ColumnHeader140.Width = 322
        '
        'ColumnHeader141
        '
        Me.ColumnHeader141.Text = "Qty"
        Me.ColumnHeader141.Width = 77
        '
        'ColumnHeader142
        '
        Me.ColumnHeader142.Text = "UOM"
        Me.ColumnHeader142.Width = 101
        '
        'ColumnHeader144
        '
        Me.ColumnHeader144.Text = "Price"
        Me.ColumnHeader144.Width = 168
        '
        'ColumnHeader145
        '
        Me.ColumnHeader145.Text = "Amount"
        Me.ColumnHeader145.Width = 77
        '
        'ColumnHeader146
        '
        Me.ColumnHeader146.Text = "Teller"
        Me.ColumnHeader146.Width = 130
        '
        'ColumnHeader147
        '
        Me.ColumnHeader147.Text = "Date"
        Me.ColumnHeader147.Width = 100
        '
        'ColumnHeader156
        '
        Me.ColumnHeader156.Text = "Bill Nos."
        Me.ColumnHeader156.Width = 89
        '
        'ColumnHeader157
        '
        Me.ColumnHeader157.Text = "Product Name"
        Me.ColumnHeader157.Width = 270
        '
        'ColumnHeader161
        '
        Me.ColumnHeader161.Text = "Qty"
        Me.ColumnHeader161.Width = 77
        '
        'ColumnHeader162
        '
        Me.ColumnHeader162.Text = "UOM"
        Me.ColumnHeader162.Width = 101
        '
        'ColumnHeader163
        '
        Me.ColumnHeader163.Text = "Price"
        Me.ColumnHeader163.Width = 168
        '
        'ColumnHeader164
        '
        Me.ColumnHeader164.Text = "Amount"
        Me.ColumnHeader164.Width = 77
        '
        'ColumnHeader167
        '
        Me.ColumnHeader167.Text = "Profit Made"
        Me.ColumnHeader167.Width = 87
        '
        'ColumnHeader165
        '
        Me.ColumnHeader165.Text = "Teller"
        Me.ColumnHeader165.Width = 130
        '
        'ColumnHeader166
        '
        Me.ColumnHeader166.Text = "Date"
        Me.ColumnHeader166.Width = 100
        '
        'ColumnHeader158
        '
        Me.ColumnHeader158.Text = "S/No"
        Me.ColumnHeader158.Width = 45
        '
        'ColumnHeader159
        '
        Me.ColumnHeader159.Text = "Product Name"
        Me.ColumnHeader159.Width = 283
        '
        'ColumnHeader160
        '
        Me.ColumnHeader160.Text = "Qty"
        Me.ColumnHeader160.Width = 134
        '
        'ColumnHeader209
        '
        Me.ColumnHeader209.Text = "UOM"
        Me.ColumnHeader209.Width = 101
        '
        'ColumnHeader210
        '
        Me.ColumnHeader210.Text = "Expiring"
        Me.ColumnHeader210.Width = 0
        '
        'ColumnHeader211
        '
        Me.ColumnHeader211.Text = "Price"
        Me.ColumnHeader211.Width = 143
        '
        'ColumnHeader212
        '
        Me.ColumnHeader212.Text = "Amount"
        Me.ColumnHeader212.Width = 77
        '
        'ColumnHeader213
        '
        Me.ColumnHeader213.Text = "Logged Date"
        Me.ColumnHeader213.Width = 141
        '
        'ColumnHeader214
        '
        Me.ColumnHeader214.Text = "Item Code"
        Me.ColumnHeader214.Width = 166
        '
        'ColumnHeader215
        '
        Me.ColumnHeader215.Text = "Product Name"
        Me.ColumnHeader215.Width = 174
        '
        'ColumnHeader216
        '
        Me.ColumnHeader216.Text = "Qty"
        Me.ColumnHeader216.Width = 65
        '
        'ColumnHeader217
        '
        Me.ColumnHeader217.Text = "Transfered From"
        Me.ColumnHeader217.Width = 138
        '
        'ColumnHeader218
        '
        Me.ColumnHeader218.Text = "Transfered To"
        Me.ColumnHeader218.Width = 126
        '
        'ColumnHeader219
        '
        Me.ColumnHeader219.Text = "Log Details"
        Me.ColumnHeader219.Width = 447
        '
        'ColumnHeader222
        '
        Me.ColumnHeader222.Text = "Performed By"
        Me.ColumnHeader222.Width = 149
        '
        'ColumnHeader197
        '
        Me.ColumnHeader197.Text = "S/No"
        Me.ColumnHeader197.Width = 117
        '
        'ColumnHeader205
        '
        Me.ColumnHeader205.Text = "Item Code"
        Me.ColumnHeader205.Width = 163
        '
        'ColumnHeader198
        '
        Me.ColumnHeader198.Text = "Product Name"
        Me.ColumnHeader198.Width = 274
        '
        'ColumnHeader199
        '
        Me.ColumnHeader199.Text = "Qty"
        Me.ColumnHeader199.Width = 138
        '
        'ColumnHeader200
        '
        Me.ColumnHeader200.Text = "UOM"
        Me.ColumnHeader200.Width = 101
        '
        'ColumnHeader203
        '
        Me.ColumnHeader203.Text = "CostPrice"
        Me.ColumnHeader203.Width = 0
        '
        'ColumnHeader202
        '
        Me.ColumnHeader202.Text = "SellPrice"
        Me.ColumnHeader202.Width = 0
        '
        'ColumnHeader201
        '
        Me.ColumnHeader201.Text = "Comment"
        Me.ColumnHeader201.Width = 369
        '
        'ColumnHeader204
        '
        Me.ColumnHeader204.Text = "Amount"
        Me.ColumnHeader204.Width = 0
        '
        'MetroTabControl1
        '
        Me.MetroTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage1)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage2)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage3)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage4)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage16)
        Me.MetroTabControl1.Location = New System.Drawing.Point(5, 91)
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 2
        Me.MetroTabControl1.Size = New System.Drawing.Size(1232, 608)
        Me.MetroTabControl1.Style = MetroFramework.MetroColorStyle.Green
        Me.MetroTabControl1.TabIndex = 4
        Me.MetroTabControl1.UseSelectable = True
        '
        'MetroTabPage1
        '
        Me.MetroTabPage1.Controls.Add(Me.Panel8)
        Me.MetroTabPage1.Controls.Add(Me.ITalk_Panel1)
        Me.MetroTabPage1.HorizontalScrollbarBarColor = True
        Me.MetroTabPage1.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage1.HorizontalScrollbarSize = 10
        Me.MetroTabPage1.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage1.Name = "MetroTabPage1"
        Me.MetroTabPage1.Size = New System.Drawing.Size(1224, 566)
        Me.MetroTabPage1.TabIndex = 0
        Me.MetroTabPage1.Text = "Home"
        Me.MetroTabPage1.VerticalScrollbarBarColor = True
        Me.MetroTabPage1.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage1.VerticalScrollbarSize = 10
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.MetroTile11)
        Me.Panel8.Controls.Add(Me.MetroTile9)
        Me.Panel8.Controls.Add(Me.MetroLabel10)
        Me.Panel8.Controls.Add(Me.MetroLabel9)
        Me.Panel8.Controls.Add(Me.ShapeContainer1)
        Me.Panel8.Controls.Add(Me.MetroTile7)
        Me.Panel8.Controls.Add(Me.MetroTile8)
        Me.Panel8.Controls.Add(Me.MetroTile5)
        Me.Panel8.Controls.Add(Me.MetroTile4)
        Me.Panel8.Controls.Add(Me.PictureBox14)
        Me.Panel8.Location = New System.Drawing.Point(234, 10)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(987, 554)
        Me.Panel8.TabIndex = 3
        Me.Panel8.TabStop = True
        '
        'MetroTile11
        '
        Me.MetroTile11.ActiveControl = Nothing
        Me.MetroTile11.BackColor = System.Drawing.Color.RoyalBlue
        Me.MetroTile11.ForeColor = System.Drawing.Color.White
        Me.MetroTile11.Location = New System.Drawing.Point(40, 330)
        Me.MetroTile11.Name = "MetroTile11"
        Me.MetroTile11.Size = New System.Drawing.Size(183, 183)
        Me.MetroTile11.Style = MetroFramework.MetroColorStyle.Red
        Me.MetroTile11.TabIndex = 30
        Me.MetroTile11.Text = "Sales"
        Me.MetroTile11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MetroTile11.TileImage = My.Resources.Resources.sell_1
        Me.MetroTile11.TileImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroTile11.UseCustomBackColor = True
        Me.MetroTile11.UseCustomForeColor = True
        Me.MetroTile11.UseSelectable = True
        Me.MetroTile11.UseStyleColors = True
        Me.MetroTile11.UseTileImage = True
        '
        'MetroTile9
        '
        Me.MetroTile9.ActiveControl = Nothing
        Me.MetroTile9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroTile9.Location = New System.Drawing.Point(766, 330)
        Me.MetroTile9.Name = "MetroTile9"
        Me.MetroTile9.Size = New System.Drawing.Size(183, 183)
        Me.MetroTile9.Style = MetroFramework.MetroColorStyle.Pink
        Me.MetroTile9.TabIndex = 28
        Me.MetroTile9.Text = "Receive Items"
        Me.MetroTile9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MetroTile9.TileImage = My.Resources.Resources.to_cart_cart
        Me.MetroTile9.TileImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroTile9.UseSelectable = True
        Me.MetroTile9.UseStyleColors = True
        Me.MetroTile9.UseTileImage = True
        '
        'MetroLabel10
        '
        Me.MetroLabel10.AutoSize = True
        Me.MetroLabel10.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel10.FontSize = MetroFramework.MetroLabelSize.Tall
        Me.MetroLabel10.FontWeight = MetroFramework.MetroLabelWeight.Regular
        Me.MetroLabel10.ForeColor = System.Drawing.Color.DimGray
        Me.MetroLabel10.Location = New System.Drawing.Point(622, 126)
        Me.MetroLabel10.Name = "MetroLabel10"
        Me.MetroLabel10.Size = New System.Drawing.Size(90, 25)
        Me.MetroLabel10.TabIndex = 27
        Me.MetroLabel10.Text = "Reporting"
        Me.MetroLabel10.UseCustomBackColor = True
        Me.MetroLabel10.UseCustomForeColor = True
        '
        'MetroLabel9
        '
        Me.MetroLabel9.AutoSize = True
        Me.MetroLabel9.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel9.FontSize = MetroFramework.MetroLabelSize.Tall
        Me.MetroLabel9.FontWeight = MetroFramework.MetroLabelWeight.Regular
        Me.MetroLabel9.ForeColor = System.Drawing.Color.DimGray
        Me.MetroLabel9.Location = New System.Drawing.Point(40, 105)
        Me.MetroLabel9.Name = "MetroLabel9"
        Me.MetroLabel9.Size = New System.Drawing.Size(165, 25)
        Me.MetroLabel9.TabIndex = 26
        Me.MetroLabel9.Text = "Stock Management"
        Me.MetroLabel9.UseCustomBackColor = True
        Me.MetroLabel9.UseCustomForeColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(983, 550)
        Me.ShapeContainer1.TabIndex = 22
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.DimGray
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 40
        Me.LineShape2.X2 = 956
        Me.LineShape2.Y1 = 71
        Me.LineShape2.Y2 = 71
        '
        'MetroTile7
        '
        Me.MetroTile7.ActiveControl = Nothing
        Me.MetroTile7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroTile7.Location = New System.Drawing.Point(229, 144)
        Me.MetroTile7.Name = "MetroTile7"
        Me.MetroTile7.Size = New System.Drawing.Size(172, 369)
        Me.MetroTile7.Style = MetroFramework.MetroColorStyle.Red
        Me.MetroTile7.TabIndex = 23
        Me.MetroTile7.Text = "Stock Take"
        Me.MetroTile7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MetroTile7.TileImage = My.Resources.Resources.transferio
        Me.MetroTile7.TileImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroTile7.UseSelectable = True
        Me.MetroTile7.UseStyleColors = True
        Me.MetroTile7.UseTileImage = True
        '
        'MetroTile8
        '
        Me.MetroTile8.ActiveControl = Nothing
        Me.MetroTile8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroTile8.Location = New System.Drawing.Point(462, 154)
        Me.MetroTile8.Name = "MetroTile8"
        Me.MetroTile8.Size = New System.Drawing.Size(487, 170)
        Me.MetroTile8.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTile8.TabIndex = 24
        Me.MetroTile8.Text = "All Transaction"
        Me.MetroTile8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MetroTile8.TileImage = My.Resources.Resources.all_transact
        Me.MetroTile8.TileImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroTile8.UseSelectable = True
        Me.MetroTile8.UseTileImage = True
        '
        'MetroTile5
        '
        Me.MetroTile5.ActiveControl = Nothing
        Me.MetroTile5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroTile5.Location = New System.Drawing.Point(462, 330)
        Me.MetroTile5.Name = "MetroTile5"
        Me.MetroTile5.Size = New System.Drawing.Size(298, 183)
        Me.MetroTile5.Style = MetroFramework.MetroColorStyle.Purple
        Me.MetroTile5.TabIndex = 20
        Me.MetroTile5.Text = "Reports"
        Me.MetroTile5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MetroTile5.TileImage = My.Resources.Resources.reportio
        Me.MetroTile5.TileImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroTile5.UseSelectable = True
        Me.MetroTile5.UseStyleColors = True
        Me.MetroTile5.UseTileImage = True
        '
        'MetroTile4
        '
        Me.MetroTile4.ActiveControl = Nothing
        Me.MetroTile4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroTile4.Location = New System.Drawing.Point(40, 144)
        Me.MetroTile4.Name = "MetroTile4"
        Me.MetroTile4.Size = New System.Drawing.Size(183, 180)
        Me.MetroTile4.Style = MetroFramework.MetroColorStyle.Magenta
        Me.MetroTile4.TabIndex = 20
        Me.MetroTile4.Text = "Inventory"
        Me.MetroTile4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MetroTile4.TileImage = My.Resources.Resources.inventoryio
        Me.MetroTile4.TileImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroTile4.UseSelectable = True
        Me.MetroTile4.UseStyleColors = True
        Me.MetroTile4.UseTileImage = True
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Image = My.Resources.Resources._21
        Me.PictureBox14.Location = New System.Drawing.Point(1, -2)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(271, 81)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.TabIndex = 21
        Me.PictureBox14.TabStop = False
        '
        'ITalk_Panel1
        '
        Me.ITalk_Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Panel1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Panel1.Controls.Add(Me.MetroLabel11)
        Me.ITalk_Panel1.Controls.Add(Me.MetroLabel50)
        Me.ITalk_Panel1.Controls.Add(Me.PictureBox3)
        Me.ITalk_Panel1.Controls.Add(Me.MetroTextBox11)
        Me.ITalk_Panel1.Location = New System.Drawing.Point(0, 3)
        Me.ITalk_Panel1.Name = "ITalk_Panel1"
        Me.ITalk_Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.ITalk_Panel1.Size = New System.Drawing.Size(228, 567)
        Me.ITalk_Panel1.TabIndex = 2
        Me.ITalk_Panel1.Text = "ITalk_Panel1"
        '
        'MetroLabel11
        '
        Me.MetroLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel11.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel11.ForeColor = System.Drawing.Color.White
        Me.MetroLabel11.Location = New System.Drawing.Point(9, 531)
        Me.MetroLabel11.Name = "MetroLabel11"
        Me.MetroLabel11.Size = New System.Drawing.Size(210, 23)
        Me.MetroLabel11.TabIndex = 23
        Me.MetroLabel11.Text = "Default User"
        Me.MetroLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroLabel11.UseCustomBackColor = True
        Me.MetroLabel11.UseCustomForeColor = True
        '
        'MetroLabel50
        '
        Me.MetroLabel50.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel50.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel50.ForeColor = System.Drawing.Color.White
        Me.MetroLabel50.Location = New System.Drawing.Point(8, 506)
        Me.MetroLabel50.Name = "MetroLabel50"
        Me.MetroLabel50.Size = New System.Drawing.Size(210, 23)
        Me.MetroLabel50.TabIndex = 22
        Me.MetroLabel50.Text = "Default User"
        Me.MetroLabel50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MetroLabel50.UseCustomBackColor = True
        Me.MetroLabel50.UseCustomForeColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Image = My.Resources.Resources.PILLUSTRATION_03_645x645
        Me.PictureBox3.Location = New System.Drawing.Point(10, 303)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(207, 198)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 21
        Me.PictureBox3.TabStop = False
        '
        'MetroTextBox11
        '
        Me.MetroTextBox11.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.MetroTextBox11.CustomButton.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        Me.MetroTextBox11.CustomButton.Location = New System.Drawing.Point(181, 1)
        Me.MetroTextBox11.CustomButton.Name = ""
        Me.MetroTextBox11.CustomButton.Size = New System.Drawing.Size(25, 25)
        Me.MetroTextBox11.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox11.CustomButton.TabIndex = 1
        Me.MetroTextBox11.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox11.CustomButton.UseSelectable = True
        Me.MetroTextBox11.FontSize = MetroFramework.MetroTextBoxSize.Medium
        Me.MetroTextBox11.Lines = New String(-1) {}
        Me.MetroTextBox11.Location = New System.Drawing.Point(10, 9)
        Me.MetroTextBox11.MaxLength = 32767
        Me.MetroTextBox11.Name = "MetroTextBox11"
        Me.MetroTextBox11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox11.PromptText = "Product && Generic Search"
        Me.MetroTextBox11.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox11.SelectedText = ""
        Me.MetroTextBox11.SelectionLength = 0
        Me.MetroTextBox11.SelectionStart = 0
        Me.MetroTextBox11.ShortcutsEnabled = True
        Me.MetroTextBox11.ShowButton = True
        Me.MetroTextBox11.Size = New System.Drawing.Size(207, 27)
        Me.MetroTextBox11.Style = MetroFramework.MetroColorStyle.Green
        Me.MetroTextBox11.TabIndex = 14
        Me.MetroTextBox11.UseSelectable = True
        Me.MetroTextBox11.WaterMark = "Product && Generic Search"
        Me.MetroTextBox11.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox11.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroTabPage2
        '
        Me.MetroTabPage2.Controls.Add(Me.MetroTabControl2)
        Me.MetroTabPage2.Controls.Add(Me.ITalk_Panel5)
        Me.MetroTabPage2.Controls.Add(Me.ITalk_Panel2)
        Me.MetroTabPage2.HorizontalScrollbarBarColor = True
        Me.MetroTabPage2.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage2.HorizontalScrollbarSize = 10
        Me.MetroTabPage2.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage2.Name = "MetroTabPage2"
        Me.MetroTabPage2.Size = New System.Drawing.Size(1224, 566)
        Me.MetroTabPage2.TabIndex = 1
        Me.MetroTabPage2.Text = "Inventory"
        Me.MetroTabPage2.VerticalScrollbarBarColor = True
        Me.MetroTabPage2.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage2.VerticalScrollbarSize = 10
        '
        'MetroTabControl2
        '
        Me.MetroTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroTabControl2.Controls.Add(Me.MetroTabPage5)
        Me.MetroTabControl2.Controls.Add(Me.MetroTabPage6)
        Me.MetroTabControl2.Controls.Add(Me.MetroTabPage8)
        Me.MetroTabControl2.Controls.Add(Me.MetroTabPage9)
        Me.MetroTabControl2.Location = New System.Drawing.Point(242, 52)
        Me.MetroTabControl2.Name = "MetroTabControl2"
        Me.MetroTabControl2.SelectedIndex = 0
        Me.MetroTabControl2.Size = New System.Drawing.Size(979, 511)
        Me.MetroTabControl2.Style = MetroFramework.MetroColorStyle.Green
        Me.MetroTabControl2.TabIndex = 12
        Me.MetroTabControl2.UseSelectable = True
        '
        'MetroTabPage5
        '
        Me.MetroTabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MetroTabPage5.Controls.Add(Me.Button14)
        Me.MetroTabPage5.Controls.Add(Me.Panel10)
        Me.MetroTabPage5.Controls.Add(Me.CheckBox10)
        Me.MetroTabPage5.Controls.Add(Me.MetroTextBox6)
        Me.MetroTabPage5.Controls.Add(Me.MetroLabel3)
        Me.MetroTabPage5.Controls.Add(Me.MetroLabel2)
        Me.MetroTabPage5.Controls.Add(Me.CheckBox11)
        Me.MetroTabPage5.Controls.Add(Me.ITalk_Button_17)
        Me.MetroTabPage5.Controls.Add(Me.inventory_list)
        Me.MetroTabPage5.Controls.Add(Me.ITalk_Button_16)
        Me.MetroTabPage5.Controls.Add(Me.ITalk_Button_21)
        Me.MetroTabPage5.HorizontalScrollbarBarColor = True
        Me.MetroTabPage5.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage5.HorizontalScrollbarSize = 10
        Me.MetroTabPage5.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage5.Name = "MetroTabPage5"
        Me.MetroTabPage5.Size = New System.Drawing.Size(971, 469)
        Me.MetroTabPage5.TabIndex = 0
        Me.MetroTabPage5.Text = "Stocks"
        Me.MetroTabPage5.UseCustomBackColor = True
        Me.MetroTabPage5.UseCustomForeColor = True
        Me.MetroTabPage5.VerticalScrollbarBarColor = True
        Me.MetroTabPage5.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage5.VerticalScrollbarSize = 10
        '
        'Button14
        '
        Me.Button14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button14.Location = New System.Drawing.Point(942, 187)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(30, 82)
        Me.Button14.TabIndex = 21
        Me.Button14.Text = "<"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel10.Controls.Add(Me.ITalk_Listview2)
        Me.Panel10.Controls.Add(Me.Label124)
        Me.Panel10.Location = New System.Drawing.Point(907, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(61, 466)
        Me.Panel10.TabIndex = 20
        Me.Panel10.Visible = False
        '
        'ITalk_Listview2
        '
        Me.ITalk_Listview2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Listview2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader189, Me.ColumnHeader190, Me.ColumnHeader191, Me.ColumnHeader192, Me.ColumnHeader193})
        Me.ITalk_Listview2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ITalk_Listview2.FullRowSelect = True
        Me.ITalk_Listview2.GridLines = True
        Me.ITalk_Listview2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ITalk_Listview2.Location = New System.Drawing.Point(7, 32)
        Me.ITalk_Listview2.Name = "ITalk_Listview2"
        Me.ITalk_Listview2.Size = New System.Drawing.Size(48, 429)
        Me.ITalk_Listview2.TabIndex = 28
        Me.ITalk_Listview2.UseCompatibleStateImageBehavior = False
        Me.ITalk_Listview2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "Itemcode"
        Me.ColumnHeader85.Width = 117
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "Product Name"
        Me.ColumnHeader86.Width = 203
        '
        'ColumnHeader189
        '
        Me.ColumnHeader189.Text = "Generic Name"
        Me.ColumnHeader189.Width = 239
        '
        'ColumnHeader190
        '
        Me.ColumnHeader190.Text = "Qty"
        Me.ColumnHeader190.Width = 101
        '
        'ColumnHeader191
        '
        Me.ColumnHeader191.Text = "Selling Price"
        Me.ColumnHeader191.Width = 152
        '
        'ColumnHeader192
        '
        Me.ColumnHeader192.Text = "Exp Date"
        Me.ColumnHeader192.Width = 168
        '
        'ColumnHeader193
        '
        Me.ColumnHeader193.Text = "Critical"
        Me.ColumnHeader193.Width = 77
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
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CheckBox10.Location = New System.Drawing.Point(10, 49)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox10.TabIndex = 19
        Me.CheckBox10.Text = "Check Duplicates"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'MetroTextBox6
        '
        Me.MetroTextBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.MetroTextBox6.CustomButton.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        Me.MetroTextBox6.CustomButton.Location = New System.Drawing.Point(355, 1)
        Me.MetroTextBox6.CustomButton.Name = ""
        Me.MetroTextBox6.CustomButton.Size = New System.Drawing.Size(25, 25)
        Me.MetroTextBox6.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox6.CustomButton.TabIndex = 1
        Me.MetroTextBox6.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox6.CustomButton.UseSelectable = True
        Me.MetroTextBox6.FontSize = MetroFramework.MetroTextBoxSize.Medium
        Me.MetroTextBox6.Lines = New String(-1) {}
        Me.MetroTextBox6.Location = New System.Drawing.Point(315, 17)
        Me.MetroTextBox6.MaxLength = 32767
        Me.MetroTextBox6.Name = "MetroTextBox6"
        Me.MetroTextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox6.PromptText = "Product && Generic Search"
        Me.MetroTextBox6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox6.SelectedText = ""
        Me.MetroTextBox6.SelectionLength = 0
        Me.MetroTextBox6.SelectionStart = 0
        Me.MetroTextBox6.ShortcutsEnabled = True
        Me.MetroTextBox6.ShowButton = True
        Me.MetroTextBox6.Size = New System.Drawing.Size(381, 27)
        Me.MetroTextBox6.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTextBox6.TabIndex = 14
        Me.MetroTextBox6.UseSelectable = True
        Me.MetroTextBox6.WaterMark = "Product && Generic Search"
        Me.MetroTextBox6.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox6.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroLabel3
        '
        Me.MetroLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.FontWeight = MetroFramework.MetroLabelWeight.Regular
        Me.MetroLabel3.Location = New System.Drawing.Point(60, 448)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(17, 19)
        Me.MetroLabel3.TabIndex = 8
        Me.MetroLabel3.Text = "0"
        Me.MetroLabel3.UseCustomBackColor = True
        Me.MetroLabel3.UseCustomForeColor = True
        '
        'MetroLabel2
        '
        Me.MetroLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.FontWeight = MetroFramework.MetroLabelWeight.Regular
        Me.MetroLabel2.Location = New System.Drawing.Point(9, 448)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(45, 19)
        Me.MetroLabel2.TabIndex = 8
        Me.MetroLabel2.Text = "Total :"
        Me.MetroLabel2.UseCustomBackColor = True
        Me.MetroLabel2.UseCustomForeColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CheckBox11.Location = New System.Drawing.Point(124, 49)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(201, 17)
        Me.CheckBox11.TabIndex = 23
        Me.CheckBox11.Text = "Export Detailed (Might Take a While)"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'ITalk_Button_17
        '
        Me.ITalk_Button_17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_17.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_17.Image = My.Resources.Resources._32
        Me.ITalk_Button_17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_17.Location = New System.Drawing.Point(832, 6)
        Me.ITalk_Button_17.Name = "ITalk_Button_17"
        Me.ITalk_Button_17.Size = New System.Drawing.Size(133, 39)
        Me.ITalk_Button_17.TabIndex = 26
        Me.ITalk_Button_17.Text = "Quick Add"
        Me.ITalk_Button_17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'inventory_list
        '
        Me.inventory_list.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.inventory_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader78, Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader81, Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84})
        Me.inventory_list.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.inventory_list.FullRowSelect = True
        Me.inventory_list.GridLines = True
        Me.inventory_list.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.inventory_list.LargeImageList = Me.ImageList1
        Me.inventory_list.Location = New System.Drawing.Point(10, 72)
        Me.inventory_list.Name = "inventory_list"
        Me.inventory_list.Size = New System.Drawing.Size(955, 373)
        Me.inventory_list.SmallImageList = Me.ImageList1
        Me.inventory_list.TabIndex = 27
        Me.inventory_list.UseCompatibleStateImageBehavior = False
        Me.inventory_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "Itemcode"
        Me.ColumnHeader78.Width = 117
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "Product Name"
        Me.ColumnHeader79.Width = 203
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "Generic Name"
        Me.ColumnHeader80.Width = 239
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "Qty"
        Me.ColumnHeader81.Width = 101
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "Selling Price"
        Me.ColumnHeader82.Width = 152
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "Exp Date"
        Me.ColumnHeader83.Width = 168
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "Critical"
        Me.ColumnHeader84.Width = 77
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Warning-icon.png")
        Me.ImageList1.Images.SetKeyName(1, "Bright_idea_lightbulb_solution_bulb-512.png")
        Me.ImageList1.Images.SetKeyName(2, "arrowin.png")
        Me.ImageList1.Images.SetKeyName(3, "arrowout.png")
        Me.ImageList1.Images.SetKeyName(4, "collaboration.png")
        '
        'ITalk_Button_16
        '
        Me.ITalk_Button_16.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_16.Image = My.Resources.Resources.refresh
        Me.ITalk_Button_16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_16.Location = New System.Drawing.Point(9, 6)
        Me.ITalk_Button_16.Name = "ITalk_Button_16"
        Me.ITalk_Button_16.Size = New System.Drawing.Size(121, 39)
        Me.ITalk_Button_16.TabIndex = 24
        Me.ITalk_Button_16.Text = "Reload"
        Me.ITalk_Button_16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ITalk_Button_21
        '
        Me.ITalk_Button_21.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_21.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_21.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_21.Image = My.Resources.Resources.excel
        Me.ITalk_Button_21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_21.Location = New System.Drawing.Point(136, 6)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(123, 39)
        Me.ITalk_Button_21.TabIndex = 25
        Me.ITalk_Button_21.Text = "Export"
        Me.ITalk_Button_21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroTabPage6
        '
        Me.MetroTabPage6.Controls.Add(Me.receivestock_list)
        Me.MetroTabPage6.Controls.Add(Me.Label14)
        Me.MetroTabPage6.Controls.Add(Me.Label15)
        Me.MetroTabPage6.Controls.Add(Me.Label16)
        Me.MetroTabPage6.Controls.Add(Me.ComboBox3)
        Me.MetroTabPage6.Controls.Add(Me.Label19)
        Me.MetroTabPage6.Controls.Add(Me.Label47)
        Me.MetroTabPage6.Controls.Add(Me.Label22)
        Me.MetroTabPage6.Controls.Add(Me.Label45)
        Me.MetroTabPage6.Controls.Add(Me.Label20)
        Me.MetroTabPage6.Controls.Add(Me.Label26)
        Me.MetroTabPage6.Controls.Add(Me.Label21)
        Me.MetroTabPage6.Controls.Add(Me.Label24)
        Me.MetroTabPage6.Controls.Add(Me.Label17)
        Me.MetroTabPage6.Controls.Add(Me.Label46)
        Me.MetroTabPage6.Controls.Add(Me.Label18)
        Me.MetroTabPage6.Controls.Add(Me.Label44)
        Me.MetroTabPage6.Controls.Add(Me.Label25)
        Me.MetroTabPage6.Controls.Add(Me.Label23)
        Me.MetroTabPage6.Controls.Add(Me.ITalk_Button_18)
        Me.MetroTabPage6.HorizontalScrollbarBarColor = True
        Me.MetroTabPage6.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage6.HorizontalScrollbarSize = 10
        Me.MetroTabPage6.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage6.Name = "MetroTabPage6"
        Me.MetroTabPage6.Size = New System.Drawing.Size(971, 469)
        Me.MetroTabPage6.TabIndex = 1
        Me.MetroTabPage6.Text = "Stock Receiving"
        Me.MetroTabPage6.VerticalScrollbarBarColor = True
        Me.MetroTabPage6.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage6.VerticalScrollbarSize = 10
        '
        'receivestock_list
        '
        Me.receivestock_list.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.receivestock_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader194, Me.ColumnHeader195, Me.ColumnHeader206, Me.ColumnHeader207, Me.ColumnHeader230, Me.ColumnHeader208, Me.ColumnHeader231, Me.ColumnHeader220, Me.ColumnHeader229, Me.ColumnHeader232, Me.ColumnHeader233})
        Me.receivestock_list.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.receivestock_list.FullRowSelect = True
        Me.receivestock_list.GridLines = True
        Me.receivestock_list.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.receivestock_list.LargeImageList = Me.ImageList1
        Me.receivestock_list.Location = New System.Drawing.Point(4, 99)
        Me.receivestock_list.Name = "receivestock_list"
        Me.receivestock_list.Size = New System.Drawing.Size(967, 347)
        Me.receivestock_list.SmallImageList = Me.ImageList1
        Me.receivestock_list.TabIndex = 28
        Me.receivestock_list.UseCompatibleStateImageBehavior = False
        Me.receivestock_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader194
        '
        Me.ColumnHeader194.Text = "Itemcode"
        Me.ColumnHeader194.Width = 117
        '
        'ColumnHeader195
        '
        Me.ColumnHeader195.Text = "Product Name"
        Me.ColumnHeader195.Width = 203
        '
        'ColumnHeader206
        '
        Me.ColumnHeader206.Text = "Generic Name"
        Me.ColumnHeader206.Width = 239
        '
        'ColumnHeader207
        '
        Me.ColumnHeader207.Text = "Qty"
        Me.ColumnHeader207.Width = 101
        '
        'ColumnHeader230
        '
        Me.ColumnHeader230.Text = "Cost Price"
        Me.ColumnHeader230.Width = 152
        '
        'ColumnHeader208
        '
        Me.ColumnHeader208.Text = "Selling Price"
        Me.ColumnHeader208.Width = 152
        '
        'ColumnHeader231
        '
        Me.ColumnHeader231.Text = "Stock Value"
        Me.ColumnHeader231.Width = 77
        '
        'ColumnHeader220
        '
        Me.ColumnHeader220.Text = "Exp Date"
        Me.ColumnHeader220.Width = 168
        '
        'ColumnHeader229
        '
        Me.ColumnHeader229.Text = "Date Added"
        Me.ColumnHeader229.Width = 77
        '
        'ColumnHeader232
        '
        Me.ColumnHeader232.Text = "id"
        Me.ColumnHeader232.Width = 0
        '
        'ColumnHeader233
        '
        Me.ColumnHeader233.Text = "Critical"
        Me.ColumnHeader233.Width = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(229, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 15)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Select Invoice No.:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(229, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 15)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Date Received:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(229, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Received By:"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(342, 8)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(474, 24)
        Me.ComboBox3.TabIndex = 14
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(339, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "xxxx"
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(820, 450)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 16)
        Me.Label47.TabIndex = 15
        Me.Label47.Text = "0"
        Me.Label47.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(339, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 16)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "xxxx"
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(562, 450)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 16)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "0"
        Me.Label45.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(339, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "xxxx"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(304, 450)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 16)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "0"
        Me.Label26.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(776, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "xxxx"
        Me.Label21.Visible = False
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(83, 450)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 16)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(673, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 15)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Invoice No:"
        Me.Label17.Visible = False
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(638, 449)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(186, 16)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = "Total Amount (Selling Profit):"
        Me.Label46.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(229, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 15)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Supplier:"
        '
    End Sub

End Class
