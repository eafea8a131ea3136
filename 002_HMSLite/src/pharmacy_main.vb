' Partial form class that creates its controls on construction, holds a few zeroed fields and two
' new ListView instances, and releases its component container when disposed.
Imports System.ComponentModel
Imports System.Drawing.Text
Imports MetroFramework
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Ratio As Single = 0.0F
    Protected CurrRow As Integer = 0

    Private lisst As New ListView
    Private lisstinventory As New ListView

    Dim buttonlocationX As Integer = 0

    Dim buttonlocationY As Integer = 0

    Dim checkbuttonlocation As Integer = 0
    Dim colorcheck As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit Dispose call, not during finalization,
            ' and are skipped when the container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form still disposes even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
