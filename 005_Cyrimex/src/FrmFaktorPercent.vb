' Declares the controls and per-instance state of a Windows Forms form as a partial class, so its
' members can be split across several source files. The controls are Friend WithEvents fields, so
' methods with Handles clauses can respond to their events. The remaining fields hold plain state
' that keeps its value between event handler calls.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Mail
Imports System.Windows.Forms
Imports System.Net.NetworkInformation
Imports System.ServiceModel
Imports BLL
Imports System.Drawing.Point


Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, assigning a new control to one of the fields moves any
    ''' Handles-bound handlers to the new instance. Friend access lets any code in the same assembly
    ''' reach the controls.
    ''' </summary>
    Friend WithEvents LblWriter As System.Windows.Forms.Label
    Friend WithEvents Txtoffval As System.Windows.Forms.TextBox
    Friend WithEvents txtoff As System.Windows.Forms.TextBox
    Friend WithEvents TxtSumVal As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum As System.Windows.Forms.TextBox
    Friend WithEvents TxtPay As System.Windows.Forms.TextBox
    Friend WithEvents txtModVal As System.Windows.Forms.TextBox
    Friend WithEvents TxtPayVal As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents TxtDate As System.Windows.Forms.TextBox
    Friend WithEvents LblForms As System.Windows.Forms.Label
    Friend WithEvents LblNewBill As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents LblPubtitle As System.Windows.Forms.Label
    Friend WithEvents LblPubAddress As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Tram As System.Windows.Forms.CheckBox
    Friend WithEvents TxtHeader As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TxtComments As System.Windows.Forms.TextBox
    Friend WithEvents Comments As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblTel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnInVisible As System.Windows.Forms.Button
    Friend WithEvents BtnVisible As System.Windows.Forms.Button
    Friend WithEvents TxtOwner As System.Windows.Forms.TextBox
    Friend WithEvents TxtTel As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents GRPPrint As System.Windows.Forms.GroupBox
    Friend WithEvents RBA5 As System.Windows.Forms.RadioButton
    Friend WithEvents RBA4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TxtDate2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtTo As System.Windows.Forms.TextBox
    Friend WithEvents TxtFrom As System.Windows.Forms.TextBox
    Friend WithEvents RBRange As System.Windows.Forms.RadioButton
    Friend WithEvents RBCurrent As System.Windows.Forms.RadioButton
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblCuSignature As System.Windows.Forms.Label
    Friend WithEvents LblSeSignature As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly, but a slow handler freezes the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GrpLoad As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtDet1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum8 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The field keeps a stream open across calls, so the code that opens it must also close or
    ''' dispose it, or the file stays locked.
    ''' </summary>
    Dim fsRead As FileStream
    Dim objTest As Object


    ''' <summary>
    ''' These flags start as False until something sets them.
    ''' </summary>
    Dim Edit As Boolean
    Dim Save As Boolean

#Region "Public Variables"
    ''' <summary>
    ''' These public fields start at 0 and can be read or written by any code that holds a reference
    ''' to the form.
    ''' </summary>
    Public BNo As Integer
    Public Stp As Integer
    Public CuPage As Integer
    Public LstPage As Integer

#End Region

#Region "Private variables"
    Private Measure As String
    ''' <summary>
    ''' A Byte holds only 0 to 255, so assigning 256 or -1 raises an OverflowException under checked
    ''' conversions rather than wrapping.
    ''' </summary>
    Private TaxPer As Byte
    ''' <summary>
    ''' These 64-bit fields default to 0.
    ''' </summary>
    Private GUA5 As Long
    Private GLA5 As Long
    Private GUA4 As Long
    Private GLA4 As Long
    Private CU As Long
    Private CL As Long
    Private FL As Long
    Private FU As Long
    ''' <summary>
    ''' String fields default to Nothing, not to an empty string. Concatenating with &amp; treats
    ''' Nothing as empty, but calling a member such as Length on it throws a NullReferenceException.
    ''' </summary>
    Private TDet As String
    Private TQty As String
    Private TUni As String
    Private TPri As String
    Private TOff As String
    Private TTax As String
    Private TSum As String
    Private TSOff As String
    Private TSTax As String
    Private SName As String
    Private ANo As String
    Private RegNo As String
    Private State As String
    Private City As String
    Private PCode As String
    Private Tel As String
    Private Personality As String
    Private RegNo2 As String
    ''' <summary>
    ''' A Char field defaults to Chr(0).
    ''' </summary>
    Private ftype As Char
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch controls. ProgressChanged and
    ''' RunWorkerCompleted come back on the UI thread when the worker is started from it.
    ''' </summary>
    Private _worker As System.ComponentModel.BackgroundWorker
    Private BPage As Boolean


    Private Tim As Boolean
    Private TTim As Boolean
#End Region

#Region "New Print Eng"

    Private imageformat As System.Drawing.Imaging.ImageFormat

#Region "Export To PDF Variables"
    Private pErr As PDFCreator.clsPDFCreatorError
    ''' <summary>
    ''' A PrintDocument does its drawing in PrintPage, and further pages are produced only while the
    ''' handler sets HasMorePages to True.
    ''' </summary>
    Private pdpdf As System.Drawing.Printing.PrintDocument

#End Region
#End Region

End Class
