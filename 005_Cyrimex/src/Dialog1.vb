' A keyed lookup dialog. The constructor fills a grid from the base query through TMAccess and
' applies column captions and widths. Each edit of the key box reruns that query with a LIKE
' filter on the key field and rebinds the grid. Choosing a row copies its second cell into Cuid
' and closes the dialog with OK. The Up and Down keys move focus between the key box and the grid,
' so the whole search can be done from the keyboard.
Imports BO

Public Class Dialog1

    Private _strsql As String
    Private _keyfieldname As String
    Private dt As New DataTable
    Private tm As New TMAccess
    Private _headers As String()()
    Private i As Integer
    ''' <summary>
    ''' Holds the selected row's value after an OK close. It stays empty when the dialog is
    ''' cancelled.
    ''' </summary>
    Public Cuid As String = ""

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Each headers entry is {caption, width as text}, and entry i styles grid column i. There must
    ''' be no more entries than the query returns columns. For example, {"Code","80"} titles column
    ''' 0 "Code" and makes it 80 pixels wide.
    ''' </summary>
    Public Sub New(ByVal strsql As String, ByVal keylabel As String, ByVal dialogtitle As String,
                    ByVal headers As String()(), ByVal keyfieldname As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _strsql = strsql
        _keyfieldname = keyfieldname
        _headers = headers
        LblCriteria.Text = keylabel
        Me.Text = dialogtitle
        dt = tm.FillDataTable(strsql)
        DGV.DataSource = dt
        For i = 0 To headers.Length - 1
            DGV.Columns(i).HeaderText = headers(i)(0)
            DGV.Columns(i).Width = CInt(headers(i)(1))
        Next
        TxtKey.Focus()
    End Sub
    ''' <summary>
    ''' Locks the grid against resizing, reordering, adding and deleting, and narrows the row header
    ''' to 20 pixels.
    ''' </summary>
    Private Sub DGVRefresh()
        DGV.AllowUserToResizeColumns = False
        DGV.AllowUserToResizeRows = False
        DGV.AllowUserToAddRows = False
        DGV.AllowUserToDeleteRows = False
        DGV.AllowUserToOrderColumns = False
        DGV.RowHeadersWidth = 20
        DGV.Refresh()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If DGV.SelectedRows.Count > 0 Then
            ' The second column, not the first, supplies the returned value, so the base query
            ' must place the identifier there.
            Cuid = DGV.SelectedRows(0).Cells(1).Value.ToString()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
            Return
        End If
        ' With no row selected, pressing OK counts as a cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TxtKey_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtKey.KeyUp
        If e.KeyCode = Keys.Down Then
            DGV.Focus()
        End If
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Up Then
            If DGV.RowCount > 0 Then
                ' Up is handled only from the top row, so focus returns to the filter box instead
                ' of leaving the grid.
                If DGV.Rows(0).Selected Then
                    TxtKey.Focus()
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            If DGV.SelectedRows.Count > 0 Then
                Cuid = DGV.SelectedRows(0).Cells(1).Value.ToString()
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub TxtKey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKey.TextChanged
        ' The clause is appended to the end of the base query, so that query must not already end
        ' in WHERE or ORDER BY. Quotes are doubled: typing O'Ne gives "... where <key> Like
        ' '%O''Ne%'".
        Dim strsql As String = _strsql + " where " + _keyfieldname + " Like '%" + TxtKey.Text.Replace("'", "''") + "%'"
        dt = tm.FillDataTable(strsql)
        DGV.DataSource = dt
        ' Rebinding regenerates the columns, so the captions and widths must be applied again
        ' after every search.
        For i = 0 To _headers.Length - 1
            DGV.Columns(i).HeaderText = _headers(i)(0)
            DGV.Columns(i).Width = CInt(_headers(i)(1))
        Next
    End Sub

    Private Sub DGV_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick
        If DGV.SelectedRows.Count > 0 Then
            Cuid = DGV.SelectedRows(0).Cells(1).Value.ToString()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
