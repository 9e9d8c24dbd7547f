' Declares the form's shared state (a binary formatter, two printer settings objects, a Jet OLE DB
' connection string, a data table, paging counters and one-element string arrays), builds the
' form's controls in the constructor and releases its components on disposal.
Imports BLL
Imports BO
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Printing
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private bf As New BinaryFormatter
    Private PSFactor As New PrinterSettings
    Private PSFish As New PrinterSettings
    ''' <summary>
    ''' The connection string uses the Jet 4.0 provider, with AddF appended as the data source when
    ''' the field initializes, before the constructor runs.
    ''' </summary>
    Private strConString As String = "provider=microsoft.jet.oledb.4.0;data source= " & AddF
    Private dt As New DataTable
    Private tm As New TMAccess
    Private OWindow As Boolean = False
    Private ppage As Integer = 1
    Public PreFactor As Boolean = False
    Private PerChange As Boolean = True
    Private lastid As Long = 0
    Private lastrow As Long = 0
    Private HasMorePages As Boolean = True
    Private FontName As String = "B Yekan"

    ''' <summary>
    ''' Declaring upper bound 0 gives each of these four arrays exactly one element at start.
    ''' </summary>
    Private Det(0) As String
    Private Qua(0) As String
    Private Pri(0) As String
    Private Sum(0) As String
    Private STim As Boolean = False

    Private BlnRunEvent As Boolean = False
    Private BlnIsNew As Boolean = False

#Region " OwC Chart "


    Private preview As Boolean = False
    Private imagepath As String = ""
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is released only when disposing is True and it exists; the base
    ''' form's Dispose runs in both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
