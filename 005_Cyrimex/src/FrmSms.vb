' Declares the control fields, per-instance state, constructor and disposal for a Windows Forms
' window. The controls are Friend WithEvents, so handlers elsewhere in the partial class can bind
' to them with Handles clauses. The state fields are created fresh with each form instance, so two
' open forms never share them. Disposal releases the components container only when disposing, and
' always calls the base form's Dispose.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Threading
Imports BLL
Imports System.ServiceModel
Imports System.Globalization.PersianCalendar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSms
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to each control, and assigning a new object to one of
    ''' these fields moves its handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents RBAllCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents LblAllCustomer As System.Windows.Forms.Label
    Friend WithEvents LblCusCellPhone As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInNumbers As System.Windows.Forms.TextBox
    Friend WithEvents RbTextSend As System.Windows.Forms.RadioButton
    Friend WithEvents RbTemplateSend As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CmbNumbersSend As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTemplatesSend As System.Windows.Forms.ComboBox
    Friend WithEvents BtnChargeAccount As System.Windows.Forms.Button
    Friend WithEvents LblInNumbers As System.Windows.Forms.Label
    Friend WithEvents LblPrivateNumberHelp As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents DGVSent As System.Windows.Forms.DataGridView
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnUnsub As System.Windows.Forms.Button
    Friend WithEvents BtnSettingLoad As System.Windows.Forms.Button
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GrpBackup As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BtnBackUpPanel As System.Windows.Forms.Button
    Friend WithEvents PnlBackUp As System.Windows.Forms.Panel
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LblDayQty As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ChkIAccept As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblSignatureAccept As System.Windows.Forms.Label
    Friend WithEvents PnlLoading As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TimerChangePanel As System.Windows.Forms.Timer
    Friend WithEvents BtnDivert As System.Windows.Forms.Button
    Friend WithEvents BtnExcelInput As System.Windows.Forms.Button

    Private CancelLoad As Boolean = False
    ''' <summary>
    ''' Class-level Dim makes these Private; both objects are built when the form is constructed, so
    ''' they are not Nothing unless reassigned.
    ''' </summary>
    Dim tm As New TMAccess()
    Dim dt As New DataTable()
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned; any code that reads it must allow
    ''' for that.
    ''' </summary>
    Dim SendNumbers As String()

    ''' <summary>
    ''' As a Byte it starts at 0 and can only hold 0 to 255; with Visual Basic's default overflow
    ''' checking, assigning 256 raises an OverflowException.
    ''' </summary>
    Dim ActivePanel As Byte = 0

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since the fields are declared
    ''' without initializers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' On the finalizer path disposing is False, so managed components are left alone; the
            ' Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
