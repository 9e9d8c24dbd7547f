''' <summary>
''' The program's own message box: the title, a bold header line and the message, right to left.
''' The plain kind has «تایید» and ShowDialog returns OK. The Yes/No kind
''' (MessageBoxDialogueType.MessageBox_YesNo) has «بله» and «خیر» and
''' returns Yes or No; closing the window counts as No.
''' </summary>
Public Class MessageBoxDialogue

    Public Sub New(ByVal Title As String, ByVal Header As String, ByVal Message As String)
        Me.New(BO.MessageBoxDialogueType.MessageBox_OK, Title, Header, Message)
    End Sub

    Public Sub New(ByVal DialogueType As BO.MessageBoxDialogueType, ByVal Title As String, ByVal Header As String, ByVal Message As String)

        ' This call is required by the designer.
        InitializeComponent()

        Me.Text = Title
        LblHeader.Text = Header
        LblMessage.Text = Message
        ' The labels grow to the lines their text wraps to, and the buttons sit under them.
        LblHeader.Height = TextRenderer.MeasureText(Header, LblHeader.Font, New Size(LblHeader.Width, 0), TextFormatFlags.WordBreak).Height
        LblMessage.Height = TextRenderer.MeasureText(Message, LblMessage.Font, New Size(LblMessage.Width, 0), TextFormatFlags.WordBreak).Height
        LblMessage.Top = LblHeader.Bottom + 12
        BtnOK.Top = LblMessage.Bottom + 20
        BtnYes.Top = BtnOK.Top
        BtnNo.Top = BtnOK.Top
        Me.ClientSize = New Size(Me.ClientSize.Width, BtnOK.Bottom + 12)
        If DialogueType = BO.MessageBoxDialogueType.MessageBox_YesNo Then
            BtnOK.Visible = False
            BtnYes.Visible = True
            BtnNo.Visible = True
            Me.AcceptButton = BtnYes
            Me.CancelButton = BtnNo
        End If
    End Sub

    ''' <summary>
    ''' Closing a Yes/No box with the window's close button answers No rather than Cancel.
    ''' </summary>
    Private Sub MessageBoxDialogue_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BtnNo.Visible AndAlso Me.DialogResult <> Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
    End Sub
End Class
