''' <summary>
''' The hidden background helper. It reads the settings that the settings window of
''' SpotrebaPC-ProvozPC writes and checks once a minute the time set for today's shutdown: before
''' it Vypnu warns, at it the PC waits for a low CPU load (VyuzitiCPU) or is shut down.
''' </summary>
Public Class Form1
    Public slozkaProgramu As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC"
    Public cestaSetPCnvi As String = slozkaProgramu & "\setAVP-PC.nvi"
    Public cestaSetPCnviSitove As String = slozkaProgramu & "\setAVP-PCSitove.nvi"
    ''' <summary>
    ''' Slot n holds line n of the settings file; index 0 stays unused.
    ''' </summary>
    Public PoleNastaveni(21) As String

    ''' <summary>
    ''' Minutes added to today's time by Vypnu's postpone buttons.
    ''' </summary>
    Public CasPricitacPevnyNedel As Integer = 0
    ''' <summary>
    ''' Minutes left of the countdown that runs instead of today's time (started after the time,
    ''' or postponed by a mouse movement); 0 when no countdown runs.
    ''' </summary>
    Public VypinacProMinusPevnyNedel As Integer = 0
    ''' <summary>
    ''' 1 while the CPU load is measured for a shutdown, 0 for the preview of the settings window.
    ''' </summary>
    Public MerimVyuzitiCPUproVypnutiPevnyNedel As Integer = 0
    ''' <summary>
    ''' 1 once the warning before the current shutdown time has been shown.
    ''' </summary>
    Public Vypinam As Integer = 0
    Public pohybMysiPrvniVstupX As Integer = 0
    Public pohybMysiPrvniVstupY As Integer = 0

    Private Const ZadneVypnuti As Integer = Integer.MaxValue
    ''' <summary>
    ''' Minutes left at the previous check. More left now than then means the time was postponed,
    ''' so the warning may come again.
    ''' </summary>
    Private zbyvaloMinule As Integer = ZadneVypnuti
    Private sekundyPodLimitem As Integer = 0

    ''' <summary>
    ''' Only the started program runs the schedule: SpotrebaPC-ProvozPC creates this form without
    ''' showing it, just to measure the CPU load for its settings window.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NactiNastaveni()
        zbyvaloMinule = MinutDoVypnuti()
        If zbyvaloMinule <= 0 Then
            ' Started after today's time: the PC is shut down in 60 minutes instead.
            VypinacProMinusPevnyNedel = 60
            VypnuOdpocet.LabelZpravaVypnu.Text = "Vypnu PC za: 60 min."
            VypnuOdpocet.Show()
        End If
        TimerMinuta.Enabled = True
    End Sub

    ''' <summary>
    ''' The application shows its main form after Load; this one hides again at once.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Hide()
    End Sub

    Private Sub TimerMinuta_Tick(sender As Object, e As EventArgs) Handles TimerMinuta.Tick
        ' Read each minute, so a save in the settings window takes effect.
        NactiNastaveni()
        Dim zbyva As Integer
        If VypinacProMinusPevnyNedel > 0 Then
            VypinacProMinusPevnyNedel = VypinacProMinusPevnyNedel - 1
            zbyva = VypinacProMinusPevnyNedel
            Varovani(zbyva, VypnuOdpocet, VypnuOdpocet.LabelZpravaVypnu)
            If zbyva = 0 Then VeCasVypnuti()
        Else
            zbyva = MinutDoVypnuti()
            Varovani(zbyva, Vypnu, Vypnu.LabelZpravaVypnu)
            If zbyva <= 0 And zbyvaloMinule > 0 Then VeCasVypnuti()
        End If
        zbyvaloMinule = zbyva
    End Sub

    ''' <summary>
    ''' Reads setAVP-PC.nvi, and with line 6 "cassitovy" the network copy setAVP-PCSitove.nvi over
    ''' it. A missing or short file leaves the slots it lacks as they were.
    ''' </summary>
    Public Sub NactiNastaveni()
        NactiSoubor(cestaSetPCnvi)
        If PoleNastaveni(6) = "cassitovy" Then NactiSoubor(cestaSetPCnviSitove)
    End Sub

    Private Sub NactiSoubor(ByVal cesta As String)
        Try
            Dim radky() As String = System.IO.File.ReadAllLines(cesta)
            For i As Integer = 1 To Math.Min(21, radky.Length)
                PoleNastaveni(i) = radky(i - 1)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Minutes from now to today's shutdown, or ZadneVypnuti when there is none today: shutdown
    ''' off (line 10), today skipped (line 15), or with per-day times (line 18) today's day off in
    ''' line 16. The time is lines 7:8, or today's "HH:MM" of line 17 (Monday first), plus the
    ''' postponements.
    ''' </summary>
    Public Function MinutDoVypnuti() As Integer
        Try
            If PoleNastaveni(10) <> "anovyp" Or PoleNastaveni(15) = CasTedMujDatum() Then Return ZadneVypnuti
            Dim casVypnuti As String = PoleNastaveni(7) & ":" & PoleNastaveni(8)
            If PoleNastaveni(18) = "anodel" Then
                Dim den As Integer = Weekday(Now, FirstDayOfWeek.Monday)
                If Mid(PoleNastaveni(16), den, 1) <> "1" Then Return ZadneVypnuti
                casVypnuti = Mid(PoleNastaveni(17), 6 * den - 5, 5)
            End If
            Dim hodinyMinuty() As String = casVypnuti.Split(":"c)
            Return CInt(hodinyMinuty(0)) * 60 + CInt(hodinyMinuty(1)) - (Now.Hour * 60 + Now.Minute) + CasPricitacPevnyNedel
        Catch ex As Exception
            ' No valid time is set, so nothing is shut down.
            Return ZadneVypnuti
        End Try
    End Function

    ''' <summary>
    ''' With line 14's minutes or fewer left, the warning dialog is shown once; while it is open it
    ''' says "Vypnu PC za: N min.". A postponement lets it come again before the new time.
    ''' </summary>
    Private Sub Varovani(ByVal zbyva As Integer, ByVal okno As Form, ByVal zprava As Label)
        If zbyva > zbyvaloMinule Then Vypinam = 0
        Dim varovat As Boolean = zbyva > 0 And zbyva <= Val(PoleNastaveni(14)) And Vypinam = 0
        If varovat Or okno.Visible Then zprava.Text = "Vypnu PC za: " & zbyva & " min."
        If varovat Then
            Vypinam = 1
            okno.Show()
        End If
    End Sub

    ''' <summary>
    ''' At the time: with line 11 "anoakt" the PC waits for a low CPU load, else it is shut down.
    ''' </summary>
    Public Sub VeCasVypnuti()
        If PoleNastaveni(11) = "anoakt" Then
            MerimVyuzitiCPUproVypnutiPevnyNedel = 1
            sekundyPodLimitem = 0
            pohybMysiPrvniVstupX = MousePosition.X
            pohybMysiPrvniVstupY = MousePosition.Y
            VyuzitiCPU.Show()
            ' VyuzitiCPU_Load starts the measuring timer.
            VyuzitiCPU.TimerMysSouradnice.Enabled = True
        Else
            VypnoutPC()
        End If
    End Sub

    ''' <summary>
    ''' Every second while VyuzitiCPU is open: shows the load, and when measuring for a shutdown
    ''' counts the seconds under line 12's percent; a reading at or above it starts again. Line
    ''' 13's seconds in a row shut the PC down.
    ''' </summary>
    Private Sub TimerMerimVyuzitiCPU_Tick(sender As Object, e As EventArgs) Handles TimerMerimVyuzitiCPU.Tick
        VyuzitiCPUpozadiPocita.ProgressBarCPUT.Value = VyuzitiCPUpozadiPocita.PerformanceCounterCPUT.NextValue()
        Dim procenta As Integer = VyuzitiCPUpozadiPocita.ProgressBarCPUT.Value
        VyuzitiCPU.LabelProcenta.Text = procenta & "%"
        If MerimVyuzitiCPUproVypnutiPevnyNedel = 1 Then
            VyuzitiCPU.LabelCekam.Text = "Čekám na menší vytížení jak " & PoleNastaveni(12) & "% po dobu " & PoleNastaveni(13) & "s."
            If procenta < Val(PoleNastaveni(12)) Then sekundyPodLimitem = sekundyPodLimitem + 1 Else sekundyPodLimitem = 0
            VyuzitiCPU.LabelSekundy.Text = Val(PoleNastaveni(13)) - sekundyPodLimitem & "s."
            If sekundyPodLimitem >= Val(PoleNastaveni(13)) Then
                TimerMerimVyuzitiCPU.Enabled = False
                MerimVyuzitiCPUproVypnutiPevnyNedel = 0
                VypnoutPC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' With line 19 "anokopirovat" the times database is copied to the file of line 20 first; with
    ''' line 21 "AnoJednorazove" line 10 is written back as "nevyp", so the PC is shut down this
    ''' once only. Then Windows' shutdown.exe.
    ''' </summary>
    Public Sub VypnoutPC()
        Try
            If PoleNastaveni(19) = "anokopirovat" Then
                System.IO.File.Copy(slozkaProgramu & "\db\AutoVypinacPC-data.mdb", PoleNastaveni(20), True)
            End If
        Catch ex As Exception

        End Try
        Try
            If PoleNastaveni(21) = "AnoJednorazove" Then
                Dim radky() As String = System.IO.File.ReadAllLines(cestaSetPCnvi)
                radky(9) = "nevyp"
                System.IO.File.WriteAllLines(cestaSetPCnvi, radky)
            End If
        Catch ex As Exception

        End Try
        System.Diagnostics.Process.Start("shutdown.exe", "-s -t 0")
    End Sub
End Class
