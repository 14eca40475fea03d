''' <summary>
''' Dialog that adds 10, 30 or 60 to VypinacProMinusPevnyNedel on Form1's default instance and
''' closes, working like Vypnu but on that other field; ButtonOK closes it without changing
''' anything.
''' </summary>
Public Class VypnuOdpocet

    Private Sub VypnuOdpocet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load puts the window back to normal state, whatever state it was in before.
        Me.WindowState = FormWindowState.Normal
    End Sub
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub ButtonOdlozit10m_Click(sender As Object, e As EventArgs) Handles ButtonOdlozit10m.Click
        Form1.VypinacProMinusPevnyNedel = Form1.VypinacProMinusPevnyNedel + 10
        Me.Close()
    End Sub

    Private Sub ButtonOdlozit30m_Click(sender As Object, e As EventArgs) Handles ButtonOdlozit30m.Click
        Form1.VypinacProMinusPevnyNedel = Form1.VypinacProMinusPevnyNedel + 30
        Me.Close()
    End Sub

    Private Sub ButtonOdlozit60m_Click(sender As Object, e As EventArgs) Handles ButtonOdlozit60m.Click
        ' Form1 reads the field directly, so the larger value is there as soon as this handler
        ' returns.
        Form1.VypinacProMinusPevnyNedel = Form1.VypinacProMinusPevnyNedel + 60
        Me.Close()
    End Sub
End Class
