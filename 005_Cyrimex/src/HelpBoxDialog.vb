''' <summary>
''' A help window: the title, the question in bold, and one wrapped paragraph for each string of
''' the list, in a window FormWidth pixels wide.
''' </summary>
Public Class HelpBoxDialog

    Public Sub New(ByVal Title As String, ByVal Question As String, ByVal Paragraphs As List(Of String), ByVal FormWidth As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        Me.Text = Title
        Me.ClientSize = New Size(FormWidth, Me.ClientSize.Height)
        LblQuestion.Text = Question
        LblQuestion.Width = FormWidth - 24
        Dim y As Integer = LblQuestion.Bottom + 12
        For Each Paragraph As String In Paragraphs
            Dim lbl As New Label
            lbl.Text = Paragraph
            lbl.Location = New Point(12, y)
            lbl.Size = TextRenderer.MeasureText(Paragraph, Me.Font, New Size(FormWidth - 24, 0), TextFormatFlags.WordBreak)
            lbl.Width = FormWidth - 24
            Me.Controls.Add(lbl)
            y = lbl.Bottom + 10
        Next
        BtnOK.Location = New Point(FormWidth - 12 - BtnOK.Width, y + 8)
        Me.ClientSize = New Size(FormWidth, BtnOK.Bottom + 12)
    End Sub
End Class
