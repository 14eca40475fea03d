''' <summary>
''' Dialog that adds 10, 30 or 60 to CasPricitacPevnyNedel on Form1's default instance, depending on
''' the button pressed, and then closes; ButtonOK closes it with no change.
''' </summary>
Public Class Vypnu

    Private Sub Vypnu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load puts the window back to normal state, so the dialog never opens minimized or
        ' maximized.
        Me.WindowState = FormWindowState.Normal
    End Sub
    Private Sub ButtonOdlozit10m_Click(sender As Object, e As EventArgs) Handles ButtonOdlozit10m.Click
        ' Additions add up across openings: pressing 10 now and 30 later raises the field by 40.
        Form1.CasPricitacPevnyNedel = Form1.CasPricitacPevnyNedel + 10
        Me.Close()
    End Sub

    Private Sub ButtonOdlozit30m_Click(sender As Object, e As EventArgs) Handles ButtonOdlozit30m.Click
        Form1.CasPricitacPevnyNedel = Form1.CasPricitacPevnyNedel + 30
        Me.Close()
    End Sub

    Private Sub ButtonOdlozit60m_Click(sender As Object, e As EventArgs) Handles ButtonOdlozit60m.Click
        Form1.CasPricitacPevnyNedel = Form1.CasPricitacPevnyNedel + 60
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
