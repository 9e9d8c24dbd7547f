Imports System.Data.OleDb
''' <summary>
''' The product suggestion list under an invoice line's description box. While the user types in
''' the box it lists the products whose name contains the text. A click on a name, or Down then
''' Enter, puts that name in the box; Escape closes the list. blnlv is True while the pointer is
''' over the open list or the keyboard has moved into it, so the box's own name lookup on
''' LostFocus waits until a name is chosen.
''' </summary>
Public Class LVX
    Inherits ListView
    Implements IMessageFilter

    Private WithEvents Box As TextBox
    Private tm As New TMAccess

    Public Sub New(ByVal DescriptionBox As TextBox)
        Box = DescriptionBox
        View = View.Details
        HeaderStyle = ColumnHeaderStyle.None
        FullRowSelect = True
        MultiSelect = False
        RightToLeft = RightToLeft.Yes
        RightToLeftLayout = True
        Font = Box.Font
        Columns.Add("", Box.Width - 25)
        SetBounds(Box.Left, Box.Bottom, Box.Width, 100)
        Visible = False
        Box.Parent.Controls.Add(Me)
        BringToFront()
        Application.AddMessageFilter(Me)
    End Sub

    Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Box.TextChanged
        ' Text set by code while the user is elsewhere (a line loaded from the grid, a name chosen
        ' here) opens no list.
        If Not Box.Focused Then Exit Sub
        Items.Clear()
        If Box.Text.Trim <> "" Then
            Dim dt As DataTable = tm.ExecuteReader("Select Name From Stuff Where Name Like @Name Order By Name", New OleDbParameter("@Name", "%" & Box.Text.Trim & "%"))
            For Each dr As DataRow In dt.Rows
                Items.Add(dr(0).ToString)
            Next
        End If
        Visible = Items.Count > 0
    End Sub

    Private Sub Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Box.KeyDown
        If e.KeyCode = Keys.Down AndAlso Visible Then
            blnlv = True
            Items(0).Selected = True
            Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            Hide()
        End If
    End Sub

    Private Sub Box_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Box.LostFocus
        If Not blnlv Then Hide()
    End Sub

    Private Sub Pick()
        If SelectedItems.Count > 0 Then Box.Text = SelectedItems(0).Text
        Hide()
        Box.Focus()
        Box.SelectionStart = Box.TextLength
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseClick(e)
        Pick()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter Then
            Pick()
        ElseIf e.KeyCode = Keys.Escape Then
            Hide()
            Box.Focus()
        End If
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        If Not Visible Then blnlv = False
    End Sub

    ''' <summary>
    ''' Follows the pointer on every mouse move of the program, so blnlv already tells where a
    ''' click will land when the box loses focus to it.
    ''' </summary>
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg = &H200 AndAlso Visible AndAlso Not Focused Then
            blnlv = RectangleToScreen(ClientRectangle).Contains(Control.MousePosition)
        End If
        Return False
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Application.RemoveMessageFilter(Me)
        MyBase.Dispose(disposing)
    End Sub
End Class
