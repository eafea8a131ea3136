<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class all_transaction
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(all_transaction))
        Me.MetroTabControl1 = New MetroFramework.Controls.MetroTabControl()
        Me.MetroTabPage1 = New MetroFramework.Controls.MetroTabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ITalk_Listview3 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ITalk_Listview2 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader100 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader106 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader108 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader109 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader168 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MetroTabPage4 = New MetroFramework.Controls.MetroTabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.ITalk_Button_12 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ITalk_Button_214 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.MetroTextBox6 = New MetroFramework.Controls.MetroTextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewSaleHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ITalk_Panel18 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.ITalk_Button_133 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewItemSaleHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetroTabControl1.SuspendLayout()
        Me.MetroTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MetroTabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ITalk_Panel18.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroTabControl1
        '
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage1)
        Me.MetroTabControl1.Controls.Add(Me.MetroTabPage4)
        Me.MetroTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroTabControl1.Location = New System.Drawing.Point(220, 0)
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 0
        Me.MetroTabControl1.Size = New System.Drawing.Size(845, 545)
        Me.MetroTabControl1.Style = MetroFramework.MetroColorStyle.Green
        Me.MetroTabControl1.TabIndex = 25
        Me.MetroTabControl1.UseSelectable = True
        '
        'MetroTabPage1
        '
        Me.MetroTabPage1.Controls.Add(Me.GroupBox1)
        Me.MetroTabPage1.Controls.Add(Me.ITalk_Listview2)
        Me.MetroTabPage1.HorizontalScrollbarBarColor = True
        Me.MetroTabPage1.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage1.HorizontalScrollbarSize = 10
        Me.MetroTabPage1.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage1.Name = "MetroTabPage1"
        Me.MetroTabPage1.Size = New System.Drawing.Size(837, 503)
        Me.MetroTabPage1.TabIndex = 0
        Me.MetroTabPage1.Text = "Counter Sale"
        Me.MetroTabPage1.VerticalScrollbarBarColor = True
        Me.MetroTabPage1.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage1.VerticalScrollbarSize = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ITalk_Listview3)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(3, 298)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(831, 202)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detailed items by Transaction "
        '
        'ITalk_Listview3
        '
        Me.ITalk_Listview3.CheckBoxes = True
        Me.ITalk_Listview3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.ITalk_Listview3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITalk_Listview3.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.ITalk_Listview3.FullRowSelect = True
        Me.ITalk_Listview3.GridLines = True
        Me.ITalk_Listview3.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ITalk_Listview3.Location = New System.Drawing.Point(3, 19)
        Me.ITalk_Listview3.Name = "ITalk_Listview3"
        Me.ITalk_Listview3.Size = New System.Drawing.Size(825, 180)
        Me.ITalk_Listview3.TabIndex = 29
        Me.ITalk_Listview3.UseCompatibleStateImageBehavior = False
        Me.ITalk_Listview3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Bill No."
        Me.ColumnHeader11.Width = 89
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Product Name"
        Me.ColumnHeader12.Width = 322
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Qty"
        Me.ColumnHeader13.Width = 77
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "UOM"
        Me.ColumnHeader14.Width = 101
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Price"
        Me.ColumnHeader16.Width = 130
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Total Price"
        Me.ColumnHeader17.Width = 102
        '
        'ITalk_Listview2
        '
        Me.ITalk_Listview2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Listview2.CheckBoxes = True
        Me.ITalk_Listview2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader100, Me.ColumnHeader106, Me.ColumnHeader108, Me.ColumnHeader109, Me.ColumnHeader168})
        Me.ITalk_Listview2.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.ITalk_Listview2.FullRowSelect = True
        Me.ITalk_Listview2.GridLines = True
        Me.ITalk_Listview2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ITalk_Listview2.Location = New System.Drawing.Point(3, 3)
        Me.ITalk_Listview2.Name = "ITalk_Listview2"
        Me.ITalk_Listview2.Size = New System.Drawing.Size(831, 289)
        Me.ITalk_Listview2.TabIndex = 27
        Me.ITalk_Listview2.UseCompatibleStateImageBehavior = False
        Me.ITalk_Listview2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = "Bill No."
        Me.ColumnHeader100.Width = 128
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = "Total"
        Me.ColumnHeader106.Width = 111
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = "Teller"
        Me.ColumnHeader108.Width = 144
        '
        'ColumnHeader109
        '
        Me.ColumnHeader109.Text = "Date"
        Me.ColumnHeader109.Width = 225
        '
        'ColumnHeader168
        '
        Me.ColumnHeader168.Text = "CustomerID"
        Me.ColumnHeader168.Width = 267
        '
        'MetroTabPage4
        '
        Me.MetroTabPage4.Controls.Add(Me.GroupBox5)
        Me.MetroTabPage4.Controls.Add(Me.ITalk_Button_12)
        Me.MetroTabPage4.Controls.Add(Me.Label3)
        Me.MetroTabPage4.Controls.Add(Me.ITalk_Button_214)
        Me.MetroTabPage4.Controls.Add(Me.MetroTextBox6)
        Me.MetroTabPage4.Controls.Add(Me.ListView1)
        Me.MetroTabPage4.HorizontalScrollbarBarColor = True
        Me.MetroTabPage4.HorizontalScrollbarHighlightOnWheel = False
        Me.MetroTabPage4.HorizontalScrollbarSize = 10
        Me.MetroTabPage4.Location = New System.Drawing.Point(4, 38)
        Me.MetroTabPage4.Name = "MetroTabPage4"
        Me.MetroTabPage4.Size = New System.Drawing.Size(837, 503)
        Me.MetroTabPage4.TabIndex = 3
        Me.MetroTabPage4.Text = "Check Qty Sold Against Qty Left"
        Me.MetroTabPage4.VerticalScrollbarBarColor = True
        Me.MetroTabPage4.VerticalScrollbarHighlightOnWheel = False
        Me.MetroTabPage4.VerticalScrollbarSize = 10
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox5.Controls.Add(Me.RadioButton4)
        Me.GroupBox5.Controls.Add(Me.RadioButton3)
        Me.GroupBox5.Location = New System.Drawing.Point(261, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(257, 46)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filter"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RadioButton4.Location = New System.Drawing.Point(136, 17)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(92, 18)
        Me.RadioButton4.TabIndex = 19
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Qty in Store"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RadioButton3.Location = New System.Drawing.Point(46, 17)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(72, 18)
        Me.RadioButton3.TabIndex = 19
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Qty Sold"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'ITalk_Button_12
        '
        Me.ITalk_Button_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_12.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_12.Image = Nothing
        Me.ITalk_Button_12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_12.Location = New System.Drawing.Point(545, 7)
        Me.ITalk_Button_12.Name = "ITalk_Button_12"
        Me.ITalk_Button_12.Size = New System.Drawing.Size(141, 40)
        Me.ITalk_Button_12.TabIndex = 18
        Me.ITalk_Button_12.Text = "Export List"
        Me.ITalk_Button_12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 482)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "XXX"
        '
        'ITalk_Button_214
        '
        Me.ITalk_Button_214.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_214.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_214.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_214.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_214.Image = Nothing
        Me.ITalk_Button_214.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_214.Location = New System.Drawing.Point(692, 7)
        Me.ITalk_Button_214.Name = "ITalk_Button_214"
        Me.ITalk_Button_214.Size = New System.Drawing.Size(139, 40)
        Me.ITalk_Button_214.TabIndex = 16
        Me.ITalk_Button_214.Text = "Reload"
        Me.ITalk_Button_214.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MetroTextBox6
        '
        Me.MetroTextBox6.CustomButton.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        Me.MetroTextBox6.CustomButton.Location = New System.Drawing.Point(200, 1)
        Me.MetroTextBox6.CustomButton.Name = ""
        Me.MetroTextBox6.CustomButton.Size = New System.Drawing.Size(25, 25)
        Me.MetroTextBox6.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox6.CustomButton.TabIndex = 1
        Me.MetroTextBox6.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox6.CustomButton.UseSelectable = True
        Me.MetroTextBox6.FontSize = MetroFramework.MetroTextBoxSize.Medium
        Me.MetroTextBox6.Lines = New String(-1) {}
        Me.MetroTextBox6.Location = New System.Drawing.Point(5, 15)
        Me.MetroTextBox6.MaxLength = 32767
        Me.MetroTextBox6.Name = "MetroTextBox6"
        Me.MetroTextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox6.PromptText = "Product Search"
        Me.MetroTextBox6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox6.SelectedText = ""
        Me.MetroTextBox6.SelectionLength = 0
        Me.MetroTextBox6.SelectionStart = 0
        Me.MetroTextBox6.ShortcutsEnabled = True
        Me.MetroTextBox6.ShowButton = True
        Me.MetroTextBox6.Size = New System.Drawing.Size(226, 27)
        Me.MetroTextBox6.Style = MetroFramework.MetroColorStyle.Green
        Me.MetroTextBox6.TabIndex = 15
        Me.MetroTextBox6.UseSelectable = True
        Me.MetroTextBox6.WaterMark = "Product Search"
        Me.MetroTextBox6.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox6.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(5, 59)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(826, 414)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Product"
        Me.ColumnHeader29.Width = 336
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Qty in STORE"
        Me.ColumnHeader30.Width = 210
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Qty SOLD"
        Me.ColumnHeader31.Width = 235
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewSaleHistoryToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 26)
        '
        'ViewSaleHistoryToolStripMenuItem
        '
        Me.ViewSaleHistoryToolStripMenuItem.Name = "ViewSaleHistoryToolStripMenuItem"
        Me.ViewSaleHistoryToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ViewSaleHistoryToolStripMenuItem.Text = "View Sale History"
        '
        'ITalk_Panel18
        '
        Me.ITalk_Panel18.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Panel18.Controls.Add(Me.GroupBox3)
        Me.ITalk_Panel18.Dock = System.Windows.Forms.DockStyle.Left
        Me.ITalk_Panel18.Location = New System.Drawing.Point(0, 0)
        Me.ITalk_Panel18.Name = "ITalk_Panel18"
        Me.ITalk_Panel18.Padding = New System.Windows.Forms.Padding(5)
        Me.ITalk_Panel18.Size = New System.Drawing.Size(220, 545)
        Me.ITalk_Panel18.TabIndex = 24
        Me.ITalk_Panel18.Text = "ITalk_Panel18"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ITalk_Button_11)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker7)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker4)
        Me.GroupBox3.Controls.Add(Me.ITalk_Button_133)
        Me.GroupBox3.Controls.Add(Me.ComboBox12)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(210, 535)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Search Filter"
        '
        'ITalk_Button_11
        '
        Me.ITalk_Button_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Button_11.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_11.Image = CType(resources.GetObject("ITalk_Button_11.Image"), System.Drawing.Image)
        Me.ITalk_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_11.Location = New System.Drawing.Point(32, 487)
        Me.ITalk_Button_11.Name = "ITalk_Button_11"
        Me.ITalk_Button_11.Size = New System.Drawing.Size(147, 41)
        Me.ITalk_Button_11.TabIndex = 34
        Me.ITalk_Button_11.Text = "Print"
        Me.ITalk_Button_11.TextAlignment = System.Drawing.StringAlignment.Center
        Me.ITalk_Button_11.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 185)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "From"
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DateTimePicker7.Location = New System.Drawing.Point(7, 237)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.Size = New System.Drawing.Size(197, 20)
        Me.DateTimePicker7.TabIndex = 31
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CheckBox4.Location = New System.Drawing.Point(7, 161)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(80, 21)
        Me.CheckBox4.TabIndex = 33
        Me.CheckBox4.Text = "Use Date"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DateTimePicker4.Location = New System.Drawing.Point(6, 201)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(197, 20)
        Me.DateTimePicker4.TabIndex = 30
        '
        'ITalk_Button_133
        '
        Me.ITalk_Button_133.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_133.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ITalk_Button_133.Image = CType(resources.GetObject("ITalk_Button_133.Image"), System.Drawing.Image)
        Me.ITalk_Button_133.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_133.Location = New System.Drawing.Point(32, 105)
        Me.ITalk_Button_133.Name = "ITalk_Button_133"
        Me.ITalk_Button_133.Size = New System.Drawing.Size(147, 30)
        Me.ITalk_Button_133.TabIndex = 32
        Me.ITalk_Button_133.Text = "Search"
        Me.ITalk_Button_133.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(5, 75)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(200, 24)
        Me.ComboBox12.TabIndex = 31
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(20, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(57, 21)
        Me.RadioButton2.TabIndex = 30
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Teller"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(97, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(82, 21)
        Me.RadioButton1.TabIndex = 30
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Customer"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewItemSaleHistoryToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(192, 26)
        '
        'ViewItemSaleHistoryToolStripMenuItem
        '
        Me.ViewItemSaleHistoryToolStripMenuItem.Name = "ViewItemSaleHistoryToolStripMenuItem"
        Me.ViewItemSaleHistoryToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ViewItemSaleHistoryToolStripMenuItem.Text = "View Item Sale History"
        '
        'all_transaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 545)
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.ITalk_Panel18)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "all_transaction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "All Transaction"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MetroTabControl1.ResumeLayout(False)
        Me.MetroTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.MetroTabPage4.ResumeLayout(False)
        Me.MetroTabPage4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ITalk_Panel18.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ITalk_Panel18 As HMS_Lite.iTalk.iTalk_Panel
    Friend WithEvents MetroTabControl1 As MetroFramework.Controls.MetroTabControl
    Friend WithEvents MetroTabPage1 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ITalk_Listview3 As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ITalk_Listview2 As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents ColumnHeader100 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader106 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader108 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader109 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader168 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ITalk_Button_133 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ITalk_Button_11 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents MetroTabPage4 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MetroTextBox6 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents ITalk_Button_214 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewSaleHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITalk_Button_12 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewItemSaleHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
