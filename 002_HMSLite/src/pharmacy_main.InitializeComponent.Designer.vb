<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ControlRenderer1 As HMS_Lite.iTalk.ControlRenderer = New HMS_Lite.iTalk.ControlRenderer()
        Dim MSColorTable1 As HMS_Lite.iTalk.MSColorTable = New HMS_Lite.iTalk.MSColorTable()
        Dim ControlRenderer2 As HMS_Lite.iTalk.ControlRenderer = New HMS_Lite.iTalk.ControlRenderer()
        Dim MSColorTable2 As HMS_Lite.iTalk.MSColorTable = New HMS_Lite.iTalk.MSColorTable()
        Me.ColumnHeader133 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader139 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader140 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader141 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader142 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader144 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader145 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader146 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader147 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader156 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader157 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader161 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader162 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader163 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader164 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader167 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader165 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader166 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader158 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader159 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader160 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader209 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader210 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader211 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader212 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader213 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader214 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader215 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader216 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader217 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader218 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader219 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader222 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader197 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader205 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader198 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader199 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader200 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader203 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader202 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader201 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader204 = New System.Windows.Forms.ColumnHeader()
        Me.MetroTabControl1 = New MetroFramework.Controls.MetroTabControl()
        Me.MetroTabPage1 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage2 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage3 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage4 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage16 = New MetroFramework.Controls.MetroTabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ITalk_Panel1 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.MetroTile11 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile9 = New MetroFramework.Controls.MetroTile()
        Me.MetroLabel10 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel9 = New MetroFramework.Controls.MetroLabel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.MetroTile7 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile8 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile5 = New MetroFramework.Controls.MetroTile()
        Me.MetroTile4 = New MetroFramework.Controls.MetroTile()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.MetroLabel11 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel50 = New MetroFramework.Controls.MetroLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MetroTextBox11 = New MetroFramework.Controls.MetroTextBox()
        Me.MetroTabControl2 = New MetroFramework.Controls.MetroTabControl()
        Me.ITalk_Panel5 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.ITalk_Panel2 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.MetroTabPage5 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage6 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage8 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage9 = New MetroFramework.Controls.MetroTabPage()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.MetroTextBox6 = New MetroFramework.Controls.MetroTextBox()
        Me.MetroLabel3 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel2 = New MetroFramework.Controls.MetroLabel()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.ITalk_Button_17 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.inventory_list = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ITalk_Button_16 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Listview2 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader189 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader190 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader191 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader192 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader193 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.receivestock_list = New HMS_Lite.iTalk.iTalk_Listview()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ITalk_Button_18 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ColumnHeader194 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader195 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader206 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader207 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader230 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader208 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader231 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader220 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader229 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader232 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader233 = New System.Windows.Forms.ColumnHeader()
        Me.expiredlistview = New HMS_Lite.iTalk.iTalk_Listview()
        Me.MetroLabel1 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel4 = New MetroFramework.Controls.MetroLabel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ITalk_Button_19 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ColumnHeader235 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader236 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader237 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader238 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader239 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader240 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader242 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader241 = New System.Windows.Forms.ColumnHeader()
        Me.ITalk_Listview5 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.MetroTextBox4 = New MetroFramework.Controls.MetroTextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ITalk_Button_110 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ColumnHeader243 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader244 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader250 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader245 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader247 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader252 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader246 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader251 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader248 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader249 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader253 = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ITalk_Button_15 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_14 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_13 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_11 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_12 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.MetroTabControl3 = New MetroFramework.Controls.MetroTabControl()
        Me.ITalk_Panel6 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.ITalk_Panel3 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.MetroTabPage7 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage10 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage11 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage12 = New MetroFramework.Controls.MetroTabPage()
        Me.ITalk_Button_22 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_111 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.MetroCheckBox1 = New MetroFramework.Controls.MetroCheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ITalk_Panel7 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EaN13Barcode1 = New MyBarcode.EAN13Barcode()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ITalk_Listview6 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader296 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader297 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader299 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader300 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader301 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader302 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader303 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader298 = New System.Windows.Forms.ColumnHeader()
        Me.ITalk_Button_23 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.savedbills_list = New HMS_Lite.iTalk.iTalk_Listview()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ColumnHeader304 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader305 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader306 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader307 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader312 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader308 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader309 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader310 = New System.Windows.Forms.ColumnHeader()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ITalk_Button_24 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Panel8 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.processedbills_list = New HMS_Lite.iTalk.iTalk_Listview()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.ColumnHeader311 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader313 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader314 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader315 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader316 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader317 = New System.Windows.Forms.ColumnHeader()
        Me.ITalk_Listview9 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.ITalk_Button_118 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_117 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_116 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ColumnHeader318 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader319 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader320 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader321 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader322 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader323 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader324 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader326 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader327 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader328 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader329 = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ITalk_Button_112 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_113 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_114 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_125 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_115 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_126 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.MetroTabControl4 = New MetroFramework.Controls.MetroTabControl()
        Me.ITalk_Panel9 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.ITalk_Panel4 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.MetroTabPage13 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage14 = New MetroFramework.Controls.MetroTabPage()
        Me.MetroTabPage15 = New MetroFramework.Controls.MetroTabPage()
        Me.ITalk_Listview10 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.ITalk_Button_25 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_119 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader325 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader330 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader331 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader332 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader333 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader334 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader335 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader336 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader337 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader338 = New System.Windows.Forms.ColumnHeader()
        Me.ITalk_Listview11 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ITalk_Button_26 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_123 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader339 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader340 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader341 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader342 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader343 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader344 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader345 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader346 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader347 = New System.Windows.Forms.ColumnHeader()
        Me.ITalk_Listview12 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ITalk_Button_27 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.ITalk_Button_124 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader348 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader349 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader350 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader351 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader352 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader353 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader354 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader355 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader356 = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ITalk_Button_120 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_121 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_122 = New HMS_Lite.iTalk.iTalk_Button_1()
        Me.ITalk_Button_28 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.MetroTextBox1 = New MetroFramework.Controls.MetroTextBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ITalk_TabControl1 = New HMS_Lite.iTalk.iTalk_TabControl()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ColumnHeader288 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader289 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader290 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader291 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader292 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader293 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader294 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader295 = New System.Windows.Forms.ColumnHeader()
        Me.inventory_cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecycleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewStockTrailOfProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.expiredlist = New System.ComponentModel.BackgroundWorker()
        Me.stockmanualupdates = New System.ComponentModel.BackgroundWorker()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.duplicateContextMenuStrip10 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.returnedills = New System.ComponentModel.BackgroundWorker()
        Me.sendtocounterbill = New System.ComponentModel.BackgroundWorker()
        Me.autosaved2_worker = New System.ComponentModel.BackgroundWorker()
        Me.autosaved_worker = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnHeader357 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader358 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader359 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader360 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader361 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader362 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader363 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader364 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader365 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader366 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader367 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader379 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader380 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader381 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader382 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader383 = New System.Windows.Forms.ColumnHeader()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader384 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader385 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader386 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader387 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader388 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader389 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader368 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader369 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader370 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader371 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader372 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader373 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader374 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader375 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader376 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader377 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader378 = New System.Windows.Forms.ColumnHeader()
        Me.loadtables = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ITalk_Listview3 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader390 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader391 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader392 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader393 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader394 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader395 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader396 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader169 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader170 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader171 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader108 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader109 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader168 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader110 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader111 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader112 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader113 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader114 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader115 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader116 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader117 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader118 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader119 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader120 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader121 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader143 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader122 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader123 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader124 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader125 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader126 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader127 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader128 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader129 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader130 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader131 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader132 = New System.Windows.Forms.ColumnHeader()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader134 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader135 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader136 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader137 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader138 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader149 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader150 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader151 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader152 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader153 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader154 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader155 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader172 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader173 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader174 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader175 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader176 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader177 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader178 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader179 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader180 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader181 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader182 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader183 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader184 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader185 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader186 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader187 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader188 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader254 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader255 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader256 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader257 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader258 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader259 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader260 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader261 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader262 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader263 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader264 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader265 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader266 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader267 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader268 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader269 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader270 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader271 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader272 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader273 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader274 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader275 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader276 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader277 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader278 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader279 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader280 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader281 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader282 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader283 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader284 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader285 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader286 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader287 = New System.Windows.Forms.ColumnHeader()
        Me.ITalk_MenuStrip1 = New HMS_Lite.iTalk.iTalk_MenuStrip()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ITalk_StatusStrip1 = New HMS_Lite.iTalk.iTalk_StatusStrip()
        Me.MetroTabControl1.SuspendLayout()
        Me.MetroTabPage1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.ITalk_Panel1.SuspendLayout()
        Me.MetroTabPage2.SuspendLayout()
        Me.MetroTabControl2.SuspendLayout()
        Me.MetroTabPage5.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.MetroTabPage6.SuspendLayout()
        Me.MetroTabPage8.SuspendLayout()
        Me.MetroTabPage9.SuspendLayout()
        Me.ITalk_Panel5.SuspendLayout()
        Me.ITalk_Panel2.SuspendLayout()
        Me.MetroTabPage3.SuspendLayout()
        Me.MetroTabControl3.SuspendLayout()
        Me.MetroTabPage7.SuspendLayout()
        Me.ITalk_Panel7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MetroTabPage10.SuspendLayout()
        Me.MetroTabPage11.SuspendLayout()
        Me.ITalk_Panel8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MetroTabPage12.SuspendLayout()
        Me.ITalk_Panel6.SuspendLayout()
        Me.ITalk_Panel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MetroTabPage4.SuspendLayout()
        Me.MetroTabControl4.SuspendLayout()
        Me.MetroTabPage13.SuspendLayout()
        Me.MetroTabPage14.SuspendLayout()
        Me.MetroTabPage15.SuspendLayout()
        Me.ITalk_Panel9.SuspendLayout()
        Me.ITalk_Panel4.SuspendLayout()
        Me.MetroTabPage16.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.ITalk_TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.inventory_cms.SuspendLayout()
        Me.duplicateContextMenuStrip10.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ITalk_StatusStrip1.SuspendLayout()
        Me.ITalk_MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(139, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(740, 414)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "BILLS"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader379, Me.ColumnHeader380, Me.ColumnHeader381, Me.ColumnHeader382, Me.ColumnHeader383})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 6)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(728, 196)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader379
        '
        Me.ColumnHeader379.Text = "Bill No."
        Me.ColumnHeader379.Width = 100
        '
        'ColumnHeader380
        '
        Me.ColumnHeader380.Text = "Total Amount"
        Me.ColumnHeader380.Width = 120
        '
        'ColumnHeader381
        '
        Me.ColumnHeader381.Text = "Employee"
        Me.ColumnHeader381.Width = 150
        '
        'ColumnHeader382
        '
        Me.ColumnHeader382.Text = "Date Processed"
        Me.ColumnHeader382.Width = 200
        '
        'ColumnHeader383
        '
        Me.ColumnHeader383.Text = "Customer"
        Me.ColumnHeader383.Width = 150
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ListView3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(728, 200)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bill Items"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader384, Me.ColumnHeader385, Me.ColumnHeader386, Me.ColumnHeader387, Me.ColumnHeader388, Me.ColumnHeader389})
        Me.ListView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.HideSelection = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.TabIndex = 0
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader384
        '
        Me.ColumnHeader384.Text = "Bill No."
        Me.ColumnHeader384.Width = 100
        '
        'ColumnHeader385
        '
        Me.ColumnHeader385.Text = "Product Name"
        Me.ColumnHeader385.Width = 260
        '
        'ColumnHeader386
        '
        Me.ColumnHeader386.Text = "Qty"
        Me.ColumnHeader386.Width = 70
        '
        'ColumnHeader387
        '
        Me.ColumnHeader387.Text = "UOM"
        Me.ColumnHeader387.Width = 80
        '
        'ColumnHeader388
        '
        Me.ColumnHeader388.Text = "Price"
        Me.ColumnHeader388.Width = 100
        '
        'ColumnHeader389
        '
        Me.ColumnHeader389.Text = "Total"
        Me.ColumnHeader389.Width = 100
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(139, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(740, 414)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ITEMS BOUGHT"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.ITalk_Listview3)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(728, 402)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Items Bought"
        '
        'ITalk_Listview3
        '
        Me.ITalk_Listview3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader390, Me.ColumnHeader391, Me.ColumnHeader392, Me.ColumnHeader393, Me.ColumnHeader394, Me.ColumnHeader395, Me.ColumnHeader396})
        Me.ITalk_Listview3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITalk_Listview3.FullRowSelect = True
        Me.ITalk_Listview3.GridLines = True
        Me.ITalk_Listview3.Name = "ITalk_Listview3"
        Me.ITalk_Listview3.TabIndex = 0
        Me.ITalk_Listview3.UseCompatibleStateImageBehavior = False
        Me.ITalk_Listview3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader390
        '
        Me.ColumnHeader390.Text = "Bill No."
        Me.ColumnHeader390.Width = 90
        '
        'ColumnHeader391
        '
        Me.ColumnHeader391.Text = "Product Name"
        Me.ColumnHeader391.Width = 200
        '
        'ColumnHeader392
        '
        Me.ColumnHeader392.Text = "Qty"
        Me.ColumnHeader392.Width = 60
        '
        'ColumnHeader393
        '
        Me.ColumnHeader393.Text = "UOM"
        Me.ColumnHeader393.Width = 70
        '
        'ColumnHeader394
        '
        Me.ColumnHeader394.Text = "Price"
        Me.ColumnHeader394.Width = 80
        '
        'ColumnHeader395
        '
        Me.ColumnHeader395.Text = "Amount"
        Me.ColumnHeader395.Width = 90
        '
        'ColumnHeader396
        '
        Me.ColumnHeader396.Text = "Date"
        Me.ColumnHeader396.Width = 180
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader357, Me.ColumnHeader358, Me.ColumnHeader359, Me.ColumnHeader360, Me.ColumnHeader361, Me.ColumnHeader362, Me.ColumnHeader363, Me.ColumnHeader364, Me.ColumnHeader365, Me.ColumnHeader366, Me.ColumnHeader367})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(3, 95)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(329, 468)
        Me.ListView2.TabIndex = 48
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader357
        '
        Me.ColumnHeader357.Text = "Name"
        Me.ColumnHeader357.Width = 200
        '
        'ColumnHeader358
        '
        Me.ColumnHeader358.Text = "Payee Info"
        Me.ColumnHeader358.Width = 120
        '
        'ColumnHeader359
        '
        Me.ColumnHeader359.Text = "Reg. No."
        Me.ColumnHeader359.Width = 90
        '
        'ColumnHeader360
        '
        Me.ColumnHeader360.Text = "Sex"
        Me.ColumnHeader360.Width = 60
        '
        'ColumnHeader361
        '
        Me.ColumnHeader361.Text = "Mobile No."
        Me.ColumnHeader361.Width = 100
        '
        'ColumnHeader362
        '
        Me.ColumnHeader362.Text = "Email"
        Me.ColumnHeader362.Width = 120
        '
        'ColumnHeader363
        '
        Me.ColumnHeader363.Text = "Nearest Relative"
        Me.ColumnHeader363.Width = 120
        '
        'ColumnHeader364
        '
        Me.ColumnHeader364.Text = "Relative Address"
        Me.ColumnHeader364.Width = 150
        '
        'ColumnHeader365
        '
        Me.ColumnHeader365.Text = "Date"
        Me.ColumnHeader365.Width = 120
        '
        'ColumnHeader366
        '
        Me.ColumnHeader366.Text = "Age"
        Me.ColumnHeader366.Width = 50
        '
        'ColumnHeader367
        '
        Me.ColumnHeader367.Text = "Image"
        Me.ColumnHeader367.Width = 0
        '
        'inventory_cms
        '
        Me.inventory_cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddStockToolStripMenuItem, Me.RecycleToolStripMenuItem, Me.ViewStockTrailOfProductToolStripMenuItem})
        Me.inventory_cms.Name = "inventory_cms"
        Me.inventory_cms.Size = New System.Drawing.Size(215, 70)
        '
        'AddStockToolStripMenuItem
        '
        Me.AddStockToolStripMenuItem.Name = "AddStockToolStripMenuItem"
        Me.AddStockToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AddStockToolStripMenuItem.Text = "Add Stock"
        '
        'RecycleToolStripMenuItem
        '
        Me.RecycleToolStripMenuItem.Name = "RecycleToolStripMenuItem"
        Me.RecycleToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RecycleToolStripMenuItem.Text = "Recycle"
        '
        'ViewStockTrailOfProductToolStripMenuItem
        '
        Me.ViewStockTrailOfProductToolStripMenuItem.Name = "ViewStockTrailOfProductToolStripMenuItem"
        Me.ViewStockTrailOfProductToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ViewStockTrailOfProductToolStripMenuItem.Text = "View Stock Trail of Product"
        '
        'duplicateContextMenuStrip10
        '
        Me.duplicateContextMenuStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem5})
        Me.duplicateContextMenuStrip10.Name = "duplicateContextMenuStrip10"
        Me.duplicateContextMenuStrip10.Size = New System.Drawing.Size(108, 26)
        '
        'DeleteToolStripMenuItem5
        '
        Me.DeleteToolStripMenuItem5.Name = "DeleteToolStripMenuItem5"
        Me.DeleteToolStripMenuItem5.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem5.Text = "Delete"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditRecordToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 48)
        '
        'EditRecordToolStripMenuItem
        '
        Me.EditRecordToolStripMenuItem.Name = "EditRecordToolStripMenuItem"
        Me.EditRecordToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.EditRecordToolStripMenuItem.Text = "Edit Record"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ITalk_StatusStrip1
        '
        Me.ITalk_StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.ITalk_StatusStrip1.Location = New System.Drawing.Point(2, 701)
        Me.ITalk_StatusStrip1.Name = "ITalk_StatusStrip1"
        ControlRenderer1.ColorTable = MSColorTable1
        ControlRenderer1.RoundedEdges = True
        Me.ITalk_StatusStrip1.Renderer = ControlRenderer1
        Me.ITalk_StatusStrip1.Size = New System.Drawing.Size(1240, 22)
        Me.ITalk_StatusStrip1.SizingGrip = False
        Me.ITalk_StatusStrip1.TabIndex = 5
        Me.ITalk_StatusStrip1.Text = "ITalk_StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(115, 17)
        Me.ToolStripStatusLabel1.Text = "Currently Logged In:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ITalk_MenuStrip1
        '
        Me.ITalk_MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HomeToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.LogOutToolStripMenuItem})
        Me.ITalk_MenuStrip1.Location = New System.Drawing.Point(2, 2)
        Me.ITalk_MenuStrip1.Name = "ITalk_MenuStrip1"
        ControlRenderer2.ColorTable = MSColorTable2
        ControlRenderer2.RoundedEdges = True
        Me.ITalk_MenuStrip1.Renderer = ControlRenderer2
        Me.ITalk_MenuStrip1.Size = New System.Drawing.Size(1240, 87)
        Me.ITalk_MenuStrip1.TabIndex = 0
        Me.ITalk_MenuStrip1.Text = "ITalk_MenuStrip1"
        '
        'HomeToolStripMenuItem
        '
        Me.HomeToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.HomeToolStripMenuItem.Image = My.Resources.Resources.home
        Me.HomeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.Size = New System.Drawing.Size(76, 83)
        Me.HomeToolStripMenuItem.Text = "Home"
        Me.HomeToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(40, 83)
        Me.ToolStripMenuItem2.Text = "       "
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(76, 83)
        Me.ToolStripMenuItem1.Text = "Settings"
        Me.ToolStripMenuItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LogOutToolStripMenuItem.Image = My.Resources.Resources.logoutt2
        Me.LogOutToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(76, 83)
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        Me.LogOutToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pharmacy_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1244, 725)
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.ITalk_StatusStrip1)
        Me.Controls.Add(Me.ITalk_MenuStrip1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.ITalk_MenuStrip1
        Me.Name = "pharmacy_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pharmacy"
        Me.MetroTabControl1.ResumeLayout(False)
        Me.MetroTabPage1.ResumeLayout(False)
        Me.MetroTabPage1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ITalk_Panel1.ResumeLayout(False)
        Me.ITalk_Panel1.PerformLayout()
        Me.MetroTabPage2.ResumeLayout(False)
        Me.MetroTabPage2.PerformLayout()
        Me.MetroTabControl2.ResumeLayout(False)
        Me.MetroTabPage5.ResumeLayout(False)
        Me.MetroTabPage5.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.MetroTabPage6.ResumeLayout(False)
        Me.MetroTabPage6.PerformLayout()
        Me.MetroTabPage8.ResumeLayout(False)
        Me.MetroTabPage8.PerformLayout()
        Me.MetroTabPage9.ResumeLayout(False)
        Me.MetroTabPage9.PerformLayout()
        Me.ITalk_Panel5.ResumeLayout(False)
        Me.ITalk_Panel5.PerformLayout()
        Me.ITalk_Panel2.ResumeLayout(False)
        Me.ITalk_Panel2.PerformLayout()
        Me.MetroTabPage3.ResumeLayout(False)
        Me.MetroTabPage3.PerformLayout()
        Me.MetroTabControl3.ResumeLayout(False)
        Me.MetroTabPage7.ResumeLayout(False)
        Me.MetroTabPage7.PerformLayout()
        Me.ITalk_Panel7.ResumeLayout(False)
        Me.ITalk_Panel7.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.MetroTabPage10.ResumeLayout(False)
        Me.MetroTabPage10.PerformLayout()
        Me.MetroTabPage11.ResumeLayout(False)
        Me.MetroTabPage11.PerformLayout()
        Me.ITalk_Panel8.ResumeLayout(False)
        Me.ITalk_Panel8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MetroTabPage12.ResumeLayout(False)
        Me.MetroTabPage12.PerformLayout()
        Me.ITalk_Panel6.ResumeLayout(False)
        Me.ITalk_Panel6.PerformLayout()
        Me.ITalk_Panel3.ResumeLayout(False)
        Me.ITalk_Panel3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MetroTabPage4.ResumeLayout(False)
        Me.MetroTabPage4.PerformLayout()
        Me.MetroTabControl4.ResumeLayout(False)
        Me.MetroTabPage13.ResumeLayout(False)
        Me.MetroTabPage13.PerformLayout()
        Me.MetroTabPage14.ResumeLayout(False)
        Me.MetroTabPage14.PerformLayout()
        Me.MetroTabPage15.ResumeLayout(False)
        Me.MetroTabPage15.PerformLayout()
        Me.ITalk_Panel9.ResumeLayout(False)
        Me.ITalk_Panel9.PerformLayout()
        Me.ITalk_Panel4.ResumeLayout(False)
        Me.ITalk_Panel4.PerformLayout()
        Me.MetroTabPage16.ResumeLayout(False)
        Me.MetroTabPage16.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.ITalk_TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.inventory_cms.ResumeLayout(False)
        Me.duplicateContextMenuStrip10.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ITalk_StatusStrip1.ResumeLayout(False)
        Me.ITalk_StatusStrip1.PerformLayout()
        Me.ITalk_MenuStrip1.ResumeLayout(False)
        Me.ITalk_MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ITalk_Button_16 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ColumnHeader78 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader79 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader80 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader81 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader82 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader83 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader84 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ITalk_Button_18 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ColumnHeader194 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader195 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader206 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader207 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader230 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader208 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader231 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader220 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader229 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader232 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader233 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MetroLabel4 As MetroFramework.Controls.MetroLabel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ITalk_Button_19 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ColumnHeader235 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader236 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader237 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader238 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader239 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader240 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader242 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader241 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ITalk_Button_110 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents ColumnHeader243 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader244 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader250 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader245 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader247 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader252 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader246 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader251 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader248 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader249 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader253 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ITalk_MenuStrip1 As HMS_Lite.iTalk.iTalk_MenuStrip
    Friend WithEvents HomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITalk_StatusStrip1 As HMS_Lite.iTalk.iTalk_StatusStrip
End Class
