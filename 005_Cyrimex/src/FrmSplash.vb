''' <summary>
''' Splash form whose click opens the Security dialog modally and hides the splash once that dialog
''' closes.
''' </summary>
Public Class FrmSplash

    Private Sub FrmSplash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Security.ShowDialog()
        Me.Hide()
    End Sub

    Private Sub FrmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub
End Class
