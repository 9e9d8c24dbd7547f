' Declares part of a Windows Forms dialog: designer-declared controls, a Dispose override that
' releases them, and per-form fields for an OLE DB Jet connection string, a data table and two
' printer settings objects. Field initializers run before the constructor body, which only builds
' the designer controls.
Imports System.Drawing.Printing

Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPrices
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TxtPreFactorHeader As System.Windows.Forms.TextBox
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo2 As System.Windows.Forms.TextBox
    Friend WithEvents ChkSeparateLine As System.Windows.Forms.CheckBox
    Friend WithEvents ChkColorNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCodeActive As System.Windows.Forms.CheckBox

#Region "Fields & Constructor"
    ''' <summary>
    ''' AddF is appended right after "data source=", so it must hold a complete database file path.
    ''' </summary>
    Dim strConString As String = "provider=microsoft.jet.oledb.4.0;data source= " & AddF
    Dim tm As New TMAccess
    Dim dt As New DataTable

    ''' <summary>
    ''' Two separate PrinterSettings let two printers be configured independently.
    ''' </summary>
    Dim FishPrinter As New PrinterSettings
    Dim FPrinter As New PrinterSettings

    Public Sub New()
        InitializeComponent()
    End Sub
#End Region


End Class
