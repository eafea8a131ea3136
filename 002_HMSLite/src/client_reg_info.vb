' Holds the registration form's fields and lifetime plumbing: a Syncfusion SfForm whose
' constructor builds the controls, whose Dispose releases the components container, and whose
' fields hold the on-screen controls, MySQL command objects, a few public strings, and webcam
' capture state. InitializeComponent fills in the control fields, so any member that touches them
' works only after the constructor has run. The camera wrapper and the picture folder path are set
' by field initializers instead, which run before the constructor body and so before any control
' exists.
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms
Imports MySql.Data.MySqlClient


Imports System.Net.Mail
Imports System.Drawing.Imaging


Imports System.Text.RegularExpressions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class client_reg_info
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' InitializeComponent must run here before anything reads a control field, because until then
    ''' every control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base SfForm is still disposed if disposing the components
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone; components stays Nothing if no non-visual components were added, hence
            ' the null check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers written with Handles clauses attach automatically, and
    ''' if a field is reassigned the handlers move from the old control to the new one.
    ''' </summary>
    Friend WithEvents SplitButton1 As Syncfusion.Windows.Forms.Tools.SplitButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox1 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox2 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MetroComboBox1 As MetroFramework.Controls.MetroComboBox
    Friend WithEvents MetroTextBox3 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroComboBox2 As MetroFramework.Controls.MetroComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox4 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox5 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox6 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox7 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents MetroTextBox8 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox9 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox10 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MetroTextBox13 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox12 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroTextBox11 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Toolstripitem4 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem5 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ITalk_Button_11 As HMS_Lite.iTalk.iTalk_Button_1
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents SplitButton2 As Syncfusion.Windows.Forms.Tools.SplitButton
    Friend WithEvents Toolstripitem6 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem7 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem8 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents ComboBoxcameralist As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Toolstripitem1 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem2 As Syncfusion.Windows.Forms.Tools.toolstripitem
    Friend WithEvents Toolstripitem3 As Syncfusion.Windows.Forms.Tools.toolstripitem

    ''' <summary>
    ''' These three start as Nothing and are shared by every method of the form; with MySQL
    ''' Connector/NET an open reader blocks further commands on the same connection until it is
    ''' closed.
    ''' </summary>
    Private cmd As MySqlCommand
    Private dr As MySqlDataReader
    Private mysqlconn As MySqlConnection


    ''' <summary>
    ''' Public, so other forms can read or set it directly; like the other String fields here it is
    ''' Nothing until assigned.
    ''' </summary>
    Public reg_noo_temp As String
    ''' <summary>
    ''' Starts at 0, the Integer default, until some code sets it.
    ''' </summary>
    Dim savestatus As Integer

    Public reg_date_date As String

    Public barcodetext As String

    ''' <summary>
    ''' The snapshot folder beside the program.
    ''' </summary>
    Dim MyPicturesFolder As String = IO.Path.Combine(Application.StartupPath, "Temp_Pictures")

    Dim vidCapture As Emgu.CV.Capture
    ''' <summary>
    ''' The field initializer creates it, so each form instance has its own capture object from the
    ''' start, and being WithEvents lets its events be bound with Handles clauses.
    ''' </summary>
    Private WithEvents cam As DSCamCapture = New DSCamCapture()
    ''' <summary>
    ''' Bgr with Byte means three byte channels per pixel in blue, green, red order, so a 640 by 480
    ''' frame holds 921,600 bytes of pixel data.
    ''' </summary>
    Dim imgFrame As Emgu.CV.Image(Of Emgu.CV.Structure.Bgr, Byte)
    ''' <summary>
    ''' Being Private, the event can only be raised or subscribed to from within this class.
    ''' </summary>
    Private Event FrameSaved As FrameSavedEventHandler
    Dim framesavedcurrent As String
End Class
