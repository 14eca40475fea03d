''' <summary>
''' Loading the form starts Form1's CPU-measuring timer and closes two other forms. Its own timer
''' closes the form when the mouse strays from a stored point, and every close stops both timers and
''' resets fields on Form1.
''' </summary>
Public Class VyuzitiCPU
    Private Sub VyuzitiCPU_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.MerimVyuzitiCPUproVypnutiPevnyNedel = 0
        Form1.TimerMerimVyuzitiCPU.Enabled = False
        TimerMysSouradnice.Enabled = False
        Form1.VypinacProMinusPevnyNedel = 65
    End Sub

    Private Sub VyuzitiCPU_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Form1.Vypinam = 0
        Form1.TimerMerimVyuzitiCPU.Enabled = True

        'skryté diagy
        Vypnu.Close()
        VypnuOdpocet.Close()
    End Sub

    Private Sub TimerMysSouradnice_Tick(sender As System.Object, e As System.EventArgs) Handles TimerMysSouradnice.Tick
        ' The tolerance is 50 pixels either side of the stored point, with the bounds allowed: for
        ' a stored X of 400, an X of 349 or 451 closes the form, while 350 to 450 does not.
        If MousePosition.X < Form1.pohybMysiPrvniVstupX - 50 Or MousePosition.X > Form1.pohybMysiPrvniVstupX + 50 Then
            TimerMysSouradnice.Enabled = False
            Form1.TimerMerimVyuzitiCPU.Enabled = False
            Me.Close()
            ' The message appears only after Close has already run the FormClosing handler.
            MsgBox("Pro velký pohyb myši bylo odpočítávání odloženo o hodinu", MsgBoxStyle.Information, "Aktivita uživatele")
        ElseIf MousePosition.Y < Form1.pohybMysiPrvniVstupY - 50 Or MousePosition.Y > Form1.pohybMysiPrvniVstupY + 50 Then
            TimerMysSouradnice.Enabled = False
            Form1.TimerMerimVyuzitiCPU.Enabled = False
            Me.Close()
            MsgBox("Pro velký pohyb myši bylo odpočítávání odloženo o hodinu", MsgBoxStyle.Information, "Aktivita uživatele")
        End If
    End Sub
End Class
