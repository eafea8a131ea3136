' Declares the fields of the main_form window: the controls it shows, a set of MySQL data-access
' objects, two background workers, and a shared login name and role. Every control field is
' WithEvents, so a method whose Handles clause names one of them is wired to that control's
' events. The MySQL command, reader, connection, adapter and table are each a single private
' field, so all methods of the form that use them share one instance of each and must not
' interleave their use. The two Shared strings hold one value for the whole application rather
' than one per open form.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this and the following controls are declared WithEvents, assigning a new control to
    ''' the field detaches Handles-based handlers from the old instance and attaches them to the new
    ''' one; setting the field to Nothing leaves those handlers unattached.
    ''' </summary>
    Friend WithEvents ITalk_StatusStrip1 As HMS_Lite.iTalk.iTalk_StatusStrip
    Friend WithEvents MetroTabControl1 As MetroFramework.Controls.MetroTabControl
    Friend WithEvents MetroTabPage1 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ITalk_Button_11 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox1 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents ITalk_MenuStrip2 As HMS_Lite.iTalk.iTalk_MenuStrip
    Friend WithEvents NewRegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITalk_Button_21 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents MetroTabPage2 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ITalk_Button_12 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox2 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents ITalk_MenuStrip3 As HMS_Lite.iTalk.iTalk_MenuStrip
    ''' <summary>
    ''' MetroGrid derives from the standard DataGridView, so the usual DataSource binding and row
    ''' and cell access apply to it and to the other MetroGrid fields.
    ''' </summary>
    Friend WithEvents MetroGrid1 As MetroFramework.Controls.MetroGrid
    Friend WithEvents MetroTabPage3 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents MetroTextBox3 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroGrid3 As MetroFramework.Controls.MetroGrid
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ITalk_TabControl1 As HMS_Lite.iTalk.iTalk_TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ITalk_Button_22 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ITalk_Button_14 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents MetroLabel1 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel4 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel3 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel2 As MetroFramework.Controls.MetroLabel
    ''' <summary>
    ''' The ColumnHeader fields below only appear as visible columns when a ListView's View is
    ''' Details; in the other views only each item's first text is shown.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents MetroLabel6 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel5 As MetroFramework.Controls.MetroLabel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MetroComboBox1 As MetroFramework.Controls.MetroComboBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox4 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox5 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks shapes such as LineShape1 cannot sit directly on a form; they are drawn inside a
    ''' ShapeContainer, which is itself a control placed on the form.
    ''' </summary>
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ITalk_Label1 As HMS_Lite.iTalk.iTalk_Label
    Friend WithEvents ITalk_Button_24 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents ITalk_Button_23 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' The DevExpress SplashScreenManager shows and closes a splash or wait form around long work;
    ''' a wait form it displays runs on its own thread, separate from the form's UI thread.
    ''' </summary>
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents MetroGrid2 As MetroFramework.Controls.MetroGrid
    Friend WithEvents NewRegistrationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ContextMenuStrip1 and ContextMenuStrip2 each carry one or more menu items declared here; a
    ''' context menu only appears for a control whose ContextMenuStrip property points at it.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewAndEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells in an image column hold Image values; a cell whose value is Nothing shows the column's
    ''' placeholder image instead of being blank unless the column is configured otherwise.
    ''' </summary>
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MetroLabel12 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel11 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel10 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel9 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel8 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel7 As MetroFramework.Controls.MetroLabel
    Friend WithEvents ViewPatientPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ColumnHeader1 to ColumnHeader6 are matched to ListView columns by their position in the
    ''' owning ListView's Columns collection, not by their number in the name.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DoWork of userlogs and loadaudit runs on a thread-pool thread, so controls must not be
    ''' touched there directly; results reach the form through ProgressChanged or
    ''' RunWorkerCompleted, which run on the UI thread. Calling RunWorkerAsync while a worker is
    ''' still busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents userlogs As System.ComponentModel.BackgroundWorker
    Friend WithEvents loadaudit As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Images in an ImageList are looked up by index or key; all images in it are scaled to its
    ''' single ImageSize.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents HomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClinicalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiologyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOGOUTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITalk_MenuStrip1 As HMS_Lite.iTalk.iTalk_MenuStrip

    ''' <summary>
    ''' One command object shared by the form; reusing it means its CommandText and Parameters left
    ''' from a previous query stay in place until replaced or cleared.
    ''' </summary>
    Private cmd As MySqlCommand
    ''' <summary>
    ''' MySql.Data allows only one open data reader per connection, so this reader must be closed
    ''' before mysqlconn runs another command, otherwise the next ExecuteReader or ExecuteNonQuery
    ''' on that connection fails.
    ''' </summary>
    Private dr As MySqlDataReader
    ''' <summary>
    ''' A single connection shared across the form; it starts as Nothing, so it has to be created
    ''' before cmd or da use it, and a reader or adapter left mid-use keeps it busy.
    ''' </summary>
    Private mysqlconn As MySqlConnection
    ''' <summary>
    ''' A data adapter opens the connection for Fill if it is closed and closes it again afterwards,
    ''' but leaves an already open connection open.
    ''' </summary>
    Private da As MySqlDataAdapter
    ''' <summary>
    ''' Starts as Nothing; Fill adds rows to whatever table it is given, so reusing the same
    ''' DataTable without clearing it or creating a new one appends rows instead of replacing them.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Shared, so it is one value for the application, readable as main_form.loginnamee without a
    ''' form instance, and it keeps its value after the form closes; it is Nothing until first
    ''' assigned.
    ''' </summary>
    Public Shared loginnamee As String
    ''' <summary>
    ''' Like loginnamee this is Shared and starts as Nothing, so any comparison against a role must
    ''' allow for it not having been set yet.
    ''' </summary>
    Public Shared loginrole As String

    ''' <summary>
    ''' An Integer field starts at 0, which is also the index of the first grid row, so 0 cannot by
    ''' itself mean that no row has been chosen.
    ''' </summary>
    Private rowIndex As Integer

End Class
