''' <summary>
''' SpotrebaPC-ProvozPC: start-up, recording, settings, overviews, registration, window.
''' </summary>
Public Class SpotrebaPCTests
    Inherits NovySpoustec

    ''' <summary>
    ''' The other program's default Form1, renewed for each test by NoveFormy.
    ''' </summary>
    Private Function Hlavni() As SpotrebaPC_ProvozPC.Form1
        Return SpotrebaPC_ProvozPC.My.MyProject.Forms.Form1
    End Function

    <Fact>
    Public Sub StartKopirujeSablonyAPoprveJenBezDatabaze()
        ' In the empty folder, adresyAcesty copies the templates and databases and sets
        ' SpustilPoprve to 1. A second call, with the databases now present, sets it to 0.
        Hlavni.adresyAcesty()
        For Each soubor In {"setAVP-PC.nvi", "setAVP-PCSitove.nvi", "apavp.kau", "db/AutoVypinacPC-data.mdb", "db/AutoVypinacPC-ticky.mdb"}
            Assert.True(File.Exists(Slozka & "/" & soubor), soubor)
        Next
        Assert.Equal(1.0F, Hlavni.SpustilPoprve)
        Hlavni.adresyAcesty()
        Assert.Equal(0.0F, Hlavni.SpustilPoprve)
    End Sub

    <Fact>
    Public Sub ZaznamProvozuSezeniADenProJednuMinutu()
        Nastaveni(2, "120", 3, "Kc", 4, "5")
        Vyvolej(Hlavni, "OnLoad")
        ' The session row is keyed by the start time. At load, start and stop are the same minute.
        Dim sezeni As DataRow = Dotaz("data", "SELECT * FROM casy WHERE datum='" & Hlavni.CasSpusteniProgramu & "'").Rows(0)
        Assert.Equal(avp_bg.cas.CasTedMujDatum() & " " & avp_bg.cas.CasTedMujHM(), sezeni("casStart"))
        Assert.Equal(sezeni("casStart"), sezeni("casStop"))
        Assert.Equal(Environment.UserName, sezeni("uzivatel"))

        Vyvolej(Hlavni.TimerTick, "OnTick")
        Vyvolej(Hlavni.TimerTick, "OnTick")
        ' The day's total row is dated with "23:59:59c" after today's date.
        Dim den As String = "datum='" & avp_bg.cas.CasTedMujDatum() & " 23:59:59c'"
        ' Two ticks within one clock minute still leave the day's total at 0.
        Assert.Equal(0L, Dotaz("data", "SELECT tick FROM casy WHERE " & den).Rows(0)(0))
        ' The next clock minute: its stamp is not in casyticku yet.
        Dotaz("ticky", "DELETE FROM casyticku")
        Vyvolej(Hlavni.TimerTick, "OnTick")

        sezeni = Dotaz("data", "SELECT * FROM casy WHERE datum='" & Hlavni.CasSpusteniProgramu & "'").Rows(0)
        ' Two clock minutes: the session counts each once, not each 20-second tick.
        Assert.Equal({2L, "00:00", "0:02"}, {sezeni("tick"), sezeni("casRozdil"), sezeni("provozHod")})
        Dim celkem As DataRow = Dotaz("data", "SELECT * FROM casy WHERE " & den).Rows(0)
        ' One tick is one minute, so 120 W × 1 min = 2 Wh = 0.002 kWh, and 0.002 × 5 = 0.01.
        Assert.Equal({1L, "0:01", 0.002, 0.01}, {celkem("tick"), celkem("provozHod"), celkem("spotreba"), celkem("castka")})
        Assert.Equal("0 hod. 01 min.", Hlavni.LabelProvozCas.Text)
        Assert.Empty(Zpravy)
    End Sub

    <Fact>
    Public Sub PrevodyTickuAVypocetSpotreby()
        ' The last case in a culture with a decimal point.
        For Each pripad In {({135, 2.0, "15", "cs-CZ"}), ({120, 2.0, "00", "cs-CZ"}), ({65, 1.0, "05", "cs-CZ"}), ({135, 2.0, "15", "en-US"})}
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(CStr(pripad(3)))
            ' Ticks convert as minutes: 135 gives 2 hours and "15", 120 gives "00" and 65 gives 1
            ' hour and "05". Minutes always have two digits.
            Hlavni.tikani = pripad(0)
            Hlavni.PrevodTickNaCas()
            Assert.Equal({pripad(1), pripad(2)}, {Hlavni.hodinyZticku, Hlavni.minutyZticku})
            Hlavni.tickZCelehoDne = pripad(0)
            Hlavni.PrevodTickNaCasCelkovy()
            Assert.Equal({pripad(1), pripad(2)}, {Hlavni.hodinyZtickuCelkovy, Hlavni.minutyZtickuCelkovy})
        Next
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")

        ' 90 minutes at 120 W is 180 Wh, or 0,18 kW in the label. At 5 for "Kc" this is 0,9 Kč,
        ' and at 0,2 for "Euro" it is 0,036 €. "USD" gives "0 ".
        Hlavni.tickZCelehoDne = 90
        Hlavni.PoleNastaveni(2) = "120"
        Hlavni.PoleNastaveni(4) = "5"
        Hlavni.PoleNastaveni(5) = "0,2"
        For Each pripad In {({"Kc", "0,9 Kč"}), ({"Euro", "0,036 €"}), ({"USD", "0 "})}
            Hlavni.PoleNastaveni(3) = pripad(0)
            Hlavni.prepocetNaSpotrebuCastkuProLabel()
            Assert.Equal("0,18kW  (180W)      " & pripad(1), Hlavni.LabelDenniUdaje.Text)
        Next
    End Sub

    <Fact>
    Public Sub DnyProgramuPocitajiJenLetosniCelkoveRadky()
        Hlavni.adresyAcesty()
        Dim rok As Integer = Now.Year
        ' Of the four rows, only this year's two rows ending in "23:59:59c" count, giving 2. Last
        ' year's total and the plain time row are skipped.
        For Each datum In {"01.01." & rok & " 23:59:59c", "02.01." & rok & " 23:59:59c", "31.12." & (rok - 1) & " 23:59:59c", "02.01." & rok & " 10:00:00"}
            Dotaz("data", "INSERT INTO casy (datum, tick) VALUES ('" & datum & "', 1)")
        Next
        Hlavni.CelkemDniProgramuPocetPocitam()
        Assert.Equal(2.0F, Hlavni.CelkemDniProgramu)
    End Sub

    <Fact>
    Public Sub KratkySouborNastaveniNechaNacteneRadky()
        File.WriteAllLines(Slozka & "/setAVP-PC.nvi", {"herni", "250", "Euro"})
        Hlavni.PoleNastaveni(4) = "5"
        Hlavni.NactiNastaveni()
        ' PoleNastaveni is filled from index 1, so index 0 is skipped.
        Assert.Equal({"herni", "250", "Euro", "5"}, Hlavni.PoleNastaveni.Skip(1).Take(4))
        Assert.Single(Zpravy)
    End Sub

    <Fact>
    Public Sub RazitkaTickuNechavajiTriNejnovejsi()
        Hlavni.adresyAcesty()
        For i As Integer = 1 To 5
            ' Stamps 1 to 5 are from year 2000, never the current minute. The call adds ID 6,
            ' keeps only the newest three and sets PovoleniZapsatCelkovyTick to 1.
            Dotaz("ticky", "INSERT INTO casyticku (casTicku) VALUES ('01.01.2000 00:0" & i & "')")
        Next
        Hlavni.PisuDatumTickuDoVedlejsiDatabaze()
        Assert.Equal({4L, 5L, 6L}, Dotaz("ticky", "SELECT ID FROM casyticku ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal(1.0F, Hlavni.PovoleniZapsatCelkovyTick)
    End Sub

    <Fact>
    Public Sub NastaveniUlozitAZnovuNacist()
        Hlavni.adresyAcesty()
        Dim okno As SpotrebaPC_ProvozPC.nastaveni = SpotrebaPC_ProvozPC.My.MyProject.Forms.nastaveni
        okno.Show()
        okno.RadioButtonHerni.Checked = True
        okno.RadioButtonEuro.Checked = True
        okno.TextBoxEuro.Text = "0,3"
        okno.RadioButtonCasPevny.Checked = True
        okno.ComboBoxHodina.Text = "22"
        okno.ComboBoxMinuta.Text = "30"
        okno.CheckBoxJednorazove.Checked = True
        okno.ButtonUlozit.PerformClick()
        Assert.True(okno.IsDisposed)
        Dim radky() As String = File.ReadAllLines(Slozka & "/setAVP-PC.nvi")
        Assert.Equal({"herni", "250", "Euro", "5,5", "0,3", "caspevny", "22", "30"}, radky.Take(8))
        Assert.Equal("AnoJednorazove", radky(20))

        ' The disposed form is replaced by a new default instance, which shows the values read
        ' back from the saved file.
        okno = SpotrebaPC_ProvozPC.My.MyProject.Forms.nastaveni
        okno.Show()
        Assert.True(okno.RadioButtonHerni.Checked And okno.RadioButtonEuro.Checked And okno.CheckBoxJednorazove.Checked)
        Assert.Equal({"0,3", "22", "30"}, {okno.TextBoxEuro.Text, okno.ComboBoxHodina.Text, okno.ComboBoxMinuta.Text})
    End Sub

    <Fact>
    Public Sub NastaveniOdmitneNeciselnouANulovouCenu()
        Hlavni.adresyAcesty()
        Dim okno As SpotrebaPC_ProvozPC.nastaveni = SpotrebaPC_ProvozPC.My.MyProject.Forms.nastaveni
        okno.Show()
        okno.RadioButtonKancelarsky.Checked = True
        ' "abc" fails as a number and "0" is not above zero. Each is refused with its own message,
        ' and the form stays open.
        For Each cena In {"abc", "0"}
            okno.TextBoxKoruny.Text = cena
            okno.ButtonUlozit.PerformClick()
        Next
        Assert.Equal({"Chyba vstupních hodnot", "Číslo musí být větší jak nula"}, Zpravy)
        Assert.False(okno.IsDisposed)
        ' The relative path resolves to the template in the base directory, where Zacatek set the
        ' current directory, so the saved file is unchanged.
        Assert.Equal(File.ReadAllLines("setAVP-PC.nvi"), File.ReadAllLines(Slozka & "/setAVP-PC.nvi"))
    End Sub

    <Fact>
    Public Sub EscMinimalizujeAZavreNastaveni()
        Hlavni.Show()
        Dim okno As SpotrebaPC_ProvozPC.nastaveni = SpotrebaPC_ProvozPC.My.MyProject.Forms.nastaveni
        okno.Show()
        ' Pockej lets the message loop run, so that minimizing and closing the settings form take
        ' effect.
        Vyvolej(Hlavni, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Pockej(1000)
        Assert.Equal(FormWindowState.Minimized, Hlavni.WindowState)
        Assert.True(okno.IsDisposed)
    End Sub

    <Fact>
    Public Sub KonecZavreOkno()
        Dim okno As SpotrebaPC_ProvozPC.Form1 = Hlavni()
        okno.Show()
        okno.KonecToolStripMenuItem.PerformClick()
        Assert.True(okno.IsDisposed)
    End Sub

    <Fact>
    Public Sub PrehledyUkazujiZaznamenanyRadek()
        Vyvolej(Hlavni, "OnLoad")
        Dim okno As SpotrebaPC_ProvozPC.prehledy = SpotrebaPC_ProvozPC.My.MyProject.Forms.prehledy
        okno.Show()
        ' The overview grid contains the session row that OnLoad wrote.
        Assert.Contains(okno.DataGridViewCasy.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("datum").Value = Hlavni.CasSpusteniProgramu)
    End Sub

    <Fact>
    Public Sub RegistraceOdmitneKlic()
        Hlavni.Show()
        Dim okno As SpotrebaPC_ProvozPC.FormRegistrace = SpotrebaPC_ProvozPC.My.MyProject.Forms.FormRegistrace
        okno.Show()
        For Each klic In {"", "LJ000001", StrDup(80, "A"c)}
            okno.Tklic.Text = klic
            okno.ButtonRegistrovat.PerformClick()
            Assert.Equal(klic, File.ReadAllText(Slozka & "/apavp.kau"))
            Assert.Equal(0.0F, Hlavni.PovoleniProgramu)
            Assert.True(Hlavni.Lnezaregistrovano.Visible)
            Assert.False(okno.Lzaregistrovano.Visible)
        Next
    End Sub
End Class
