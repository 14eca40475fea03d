''' <summary>
''' Loading moves the form to -50,-50, then hides and minimizes it so it runs unseen, and a failed
''' move is ignored. Clicking its progress bar does nothing.
''' </summary>
Public Class VyuzitiCPUpozadiPocita

    Private Sub VyuzitiCPUpozadiPocita_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            'presunu to mimo obrazovku
            Me.Left = -50
            Me.Top = -50
        Catch ex As Exception

        End Try
        Me.Hide()
        Me.Visible = False
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ProgressBarCPUT_Click(sender As Object, e As System.EventArgs) Handles ProgressBarCPUT.Click

    End Sub

End Class
