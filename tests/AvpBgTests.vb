''' <summary>
''' avp-bg: the time of today's shutdown, the warnings, the countdown, the shutdown itself and the
''' wait for a low CPU load.
''' </summary>
Public Class AvpBgTests
    Inherits NovySpoustec
    ''' <summary>
    ''' Offset in minutes between the times written to the settings and the times the program should
    ''' act on. It is 120 from 22:00, -120 before 02:00 and 0 otherwise. CasZa subtracts it and
    ''' CasPricitacPevnyNedel adds it back, so a time a few minutes away never lands on the other
    ''' side of midnight.
    ''' </summary>
    Private ReadOnly posun As Integer

    ''' <summary>
    ''' The base constructor runs Zacatek first, so the fresh folder exists and the default forms
    ''' are cleared before Pozadi is first touched here.
    ''' </summary>
    Public Sub New()
        ' Near midnight the times are set two hours off and the postponement makes up for it.
        posun = If(Now.Hour >= 22, 120, If(Now.Hour < 2, -120, 0))
        Pozadi.CasPricitacPevnyNedel = posun
    End Sub

    ''' <summary>
    ''' The default instance is created anew on first access after NoveFormy has set it to Nothing,
    ''' so each test works with its own Form1.
    ''' </summary>
    Private Function Pozadi() As avp_bg.Form1
        Return avp_bg.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Hour and minute of the time that lies the given minutes from now.
    ''' </summary>
    Private Function CasZa(ByVal minuty As Integer) As String()
        ' At 23:10 with posun 120, CasZa(20) writes 21:30. The form adds the 120 back and gets
        ' 23:30, which is 20 minutes ahead.
        Dim cas As Date = Now.AddMinutes(minuty - posun)
        Return {Format(cas, "HH"), Format(cas, "mm")}
    End Function

    Private Sub NastaveniCasZa(ByVal minuty As Integer, ByVal ParamArray dalsi() As Object)
        Nastaveni({7, CasZa(minuty)(0), 8, CasZa(minuty)(1), 14, "10", 11, "neakt"}.Concat(dalsi).ToArray())
    End Sub

    <Fact>
    Public Sub CasVypnutiZRadku7a8ZeDneAVyjimky()
        ' Gives 1 for Monday through 7 for Sunday.
        Dim den As Integer = Weekday(Now, FirstDayOfWeek.Monday)
        Dim casyDnu As String = String.Join(";", Enumerable.Repeat("01:00", 7))
        ' Each of the seven entries is 5 characters plus a separator, so entry d starts at 6d-5.
        ' On Wednesday (d=3) this is position 13. Only today's entry is set 20 minutes ahead; the
        ' other six stay at "01:00".
        Mid(casyDnu, 6 * den - 5, 5) = String.Join(":", CasZa(20))
        ' Seven characters with "1" only at today's place. For d=3 it gives "0010000".
        Dim jenDnes As String = StrDup(den - 1, "0"c) & "1" & StrDup(7 - den, "0"c)
        For Each pripad In {({30, 18, "nedel"}), ({20, 16, jenDnes}), ({Integer.MaxValue, 16, jenDnes.Replace("1", "x").Replace("0", "1").Replace("x", "0")}),
                            ({Integer.MaxValue, 15, avp_bg.cas.CasTedMujDatum()}), ({Integer.MaxValue, 10, "nevyp"})}
            ' The case's pair comes last, so it replaces the "anodel" or the mask set earlier in
            ' the same call.
            NastaveniCasZa(30, 18, "anodel", 16, jenDnes, 17, casyDnu, pripad(1), pripad(2))
            Pozadi.NactiNastaveni()
            Assert.Equal(pripad(0), Pozadi.MinutDoVypnuti())
        Next
        ' With line 6 "cassitovy" the schedule is the network copy's.
        NastaveniCasZa(40)
        ' The network copy keeps the 40-minute time. The local file is then rewritten with 30, so
        ' a result of 40 can only come from the network copy.
        File.Copy(Slozka & "/setAVP-PC.nvi", Slozka & "/setAVP-PCSitove.nvi", True)
        NastaveniCasZa(30, 6, "cassitovy")
        Pozadi.NactiNastaveni()
        Assert.Equal(40, Pozadi.MinutDoVypnuti())
    End Sub

    <Fact>
    Public Sub VarovaniAOdlozeniPosunouCas()
        NastaveniCasZa(5)
        Vyvolej(Pozadi, "OnLoad")
        Vyvolej(Pozadi.TimerMinuta, "OnTick")
        Dim okno As avp_bg.Vypnu = avp_bg.My.MyProject.Forms.Vypnu
        Assert.True(okno.Visible)
        Assert.Equal("Vypnu PC za: 5 min.", okno.LabelZpravaVypnu.Text)
        ' Postponing adds 10 to the 5 minutes left, giving 15.
        okno.ButtonOdlozit10m.PerformClick()
        Assert.Equal(15, Pozadi.MinutDoVypnuti())
        NastaveniCasZa(5, 14, "15")
        Vyvolej(Pozadi.TimerMinuta, "OnTick")
        Assert.True(avp_bg.My.MyProject.Forms.Vypnu.Visible)
        Assert.Equal("Vypnu PC za: 15 min.", avp_bg.My.MyProject.Forms.Vypnu.LabelZpravaVypnu.Text)
    End Sub

    <Fact>
    Public Sub PozdniStartOdpocitava60Minut()
        ' A time already past at load opens the countdown window at 60 minutes instead of the
        ' warning.
        NastaveniCasZa(-5)
        Vyvolej(Pozadi, "OnLoad")
        Assert.True(avp_bg.My.MyProject.Forms.VypnuOdpocet.Visible)
        Assert.Equal("Vypnu PC za: 60 min.", avp_bg.My.MyProject.Forms.VypnuOdpocet.LabelZpravaVypnu.Text)
        ' Each minute tick lowers the countdown by one: 60 becomes 59.
        Vyvolej(Pozadi.TimerMinuta, "OnTick")
        Assert.Equal(59, Pozadi.VypinacProMinusPevnyNedel)
        Assert.Equal("Vypnu PC za: 59 min.", avp_bg.My.MyProject.Forms.VypnuOdpocet.LabelZpravaVypnu.Text)
    End Sub

    <Fact>
    Public Sub VeCasKopirujeVypinaJednorazoveAVypne()
        Directory.CreateDirectory(Slozka & "/db")
        File.Copy("db/AutoVypinacPC-data.mdb", Slozka & "/db/AutoVypinacPC-data.mdb")
        Dim kopie As String = Path.Combine(Path.GetTempPath(), "avp-kopie.mdb")
        ' Deleted first, so that File.Exists below proves the copy was made during this test.
        File.Delete(kopie)
        ' Loading with the time 1 minute ahead avoids the late-start countdown. The file is then
        ' rewritten to 0 so that the tick reaches the shutdown time.
        NastaveniCasZa(1, 19, "anokopirovat", 20, kopie, 21, "AnoJednorazove")
        Vyvolej(Pozadi, "OnLoad")
        NastaveniCasZa(0, 19, "anokopirovat", 20, kopie, 21, "AnoJednorazove")
        Vyvolej(Pozadi.TimerMinuta, "OnTick")
        Assert.Equal("shutdown.exe -s -t 0", ZaznamStandIn().Trim())
        Assert.True(File.Exists(kopie))
        Assert.Equal("nevyp", File.ReadAllLines(Slozka & "/setAVP-PC.nvi")(9))
    End Sub

    <Fact>
    Public Sub NizkeVytizeniCPUVypneVysokeVraciOdpocet()
        NastaveniCasZa(0, 11, "anoakt", 12, "101", 13, "2")
        Pozadi.NactiNastaveni()
        Pozadi.VeCasVypnuti()
        Dim okno As avp_bg.VyuzitiCPU = avp_bg.My.MyProject.Forms.VyuzitiCPU
        Assert.True(okno.Visible And okno.TimerMysSouradnice.Enabled And Pozadi.TimerMerimVyuzitiCPU.Enabled)
        Vyvolej(Pozadi.TimerMerimVyuzitiCPU, "OnTick")
        Assert.Equal("1s.", okno.LabelSekundy.Text)
        Pozadi.PoleNastaveni(12) = "0"
        Vyvolej(Pozadi.TimerMerimVyuzitiCPU, "OnTick")
        Assert.Equal("2s.", okno.LabelSekundy.Text)
        Assert.Equal("Čekám na menší vytížení jak 0% po dobu 2s.", okno.LabelCekam.Text)
        Pozadi.PoleNastaveni(12) = "101"
        ' The third tick does not shut down but the fourth does, two ticks after the 0% tick, so
        ' the count of seconds started over there.
        Vyvolej(Pozadi.TimerMerimVyuzitiCPU, "OnTick")
        ' ZaznamStandIn waits up to five seconds and returns "" when nothing was logged.
        Assert.Equal("", ZaznamStandIn())
        Vyvolej(Pozadi.TimerMerimVyuzitiCPU, "OnTick")
        Assert.Equal("shutdown.exe -s -t 0", ZaznamStandIn().Trim())
    End Sub

    <Fact>
    Public Sub PohybMysiZavreMereniAOdlozi()
        NastaveniCasZa(0, 11, "anoakt", 12, "101", 13, "60")
        Pozadi.NactiNastaveni()
        Pozadi.VeCasVypnuti()
        Dim okno As avp_bg.VyuzitiCPU = avp_bg.My.MyProject.Forms.VyuzitiCPU
        ' The recorded first X lies 100 pixels from the pointer, so the mouse timer's tick sees a
        ' large movement.
        Pozadi.pohybMysiPrvniVstupX = Control.MousePosition.X + 100
        Vyvolej(okno.TimerMysSouradnice, "OnTick")
        Assert.True(okno.IsDisposed)
        Assert.False(okno.TimerMysSouradnice.Enabled Or Pozadi.TimerMerimVyuzitiCPU.Enabled)
        Assert.Equal(65, Pozadi.VypinacProMinusPevnyNedel)
        Assert.Equal({"Pro velký pohyb myši bylo odpočítávání odloženo o hodinu"}, Zpravy)
    End Sub

    <Fact>
    Public Sub NahledVNastaveniUkazujeVytizeniANevypne()
        ' With no pairs the template is written unchanged.
        Nastaveni()
        Dim oknoNastaveni As SpotrebaPC_ProvozPC.nastaveni = SpotrebaPC_ProvozPC.My.MyProject.Forms.nastaveni
        oknoNastaveni.Show()
        ' Opening the measuring window from the settings form runs the measuring timer without the
        ' mouse timer.
        Vyvolej(oknoNastaveni.ButtonZobrazVyuzitiCPU, "OnClick")
        Dim okno As avp_bg.VyuzitiCPU = avp_bg.My.MyProject.Forms.VyuzitiCPU
        Assert.True(okno.Visible And Pozadi.TimerMerimVyuzitiCPU.Enabled)
        Assert.False(okno.TimerMysSouradnice.Enabled)
        For i As Integer = 1 To 3
            Pockej(300)
            Vyvolej(Pozadi.TimerMerimVyuzitiCPU, "OnTick")
        Next
        Assert.Matches("^\d+%$", okno.LabelProcenta.Text)
        Assert.NotEqual("00%", okno.LabelProcenta.Text)
        ' The preview never runs shutdown.
        Assert.Equal("", ZaznamStandIn())
    End Sub
End Class
