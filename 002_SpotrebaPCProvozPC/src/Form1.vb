''' <summary>
''' Tracks how long the computer runs each day and estimates its energy use and cost, storing both
''' in two Jet databases under the common application data folder. On load it prepares folders,
''' files and access rights, registers and starts a background executable, reads settings, inserts a
''' row for this session and shows today's totals. A timer then records minute stamps in a separate
''' ticks database, updates the session row and a per-day summary row keyed by the date plus "
''' 23:59:59c", and refreshes the labels. The fields tikani, tickZCelehoDne and
''' PovoleniZapsatCelkovyTick carry state between those steps, so the per-minute guard must run
''' before either counter is incremented. A registration check derives a code from WMI baseboard
''' data, compares it with the key file and falls back to code lists reached through kody.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Main database; its table casy holds one row per program session plus one summary row per
    ''' day.
    ''' </summary>
    Public sqlspojeni As New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db\AutoVypinacPC-data.mdb")
    ''' <summary>
    ''' Settings file read line by line by NactiNastaveni into PoleNastaveni.
    ''' </summary>
    Public cestaSetPCnvi As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\setAVP-PC.nvi"
    ''' <summary>
    ''' Key file read by NacteniKliceZeSouboru for the registration check.
    ''' </summary>
    Public cestaApavpKau As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\apavp.kau"
    Public DataSetMuj As New DataSet
    ''' <summary>
    ''' Second database whose table casyticku holds recent minute stamps; it only decides whether
    ''' the current clock minute has already been counted.
    ''' </summary>
    Public sqlspojeniTicku As New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db\AutoVypinacPC-ticky.mdb")
    Public DataSetMujTicku As New DataSet
    ''' <summary>
    ''' Minutes counted for this session; it grows only on a timer tick that finds a new minute
    ''' stamp, and PrevodTickNaCas turns it into hours and minutes.
    ''' </summary>
    Public tikani As Double = 0
    Public CasAktualni As String = ""
    Public DatumAktualni As String = ""
    Public CasSpusteniProgramu As String = ""
    ''' <summary>
    ''' Hours and minutes of this session from PrevodTickNaCas; the minute field is a String so it
    ''' can hold a leading zero such as "05".
    ''' </summary>
    Public hodinyZticku As Double = 0
    Public minutyZticku As String = 0
    ''' <summary>
    ''' Hours and minutes of today's total from PrevodTickNaCasCelkovy, shown in LabelProvozCas and
    ''' written to the summary row.
    ''' </summary>
    Public hodinyZtickuCelkovy As Double = 0
    Public minutyZtickuCelkovy As String = 0
    ''' <summary>
    ''' Matching stamp read from the ticks database; empty when the current minute is not recorded
    ''' yet.
    ''' </summary>
    Public TickZapsanDoVedlejsiDatabaze As String = ""
    ''' <summary>
    ''' Datum of today's summary row when DatumCelehoDneJeAnoNe finds one; empty means the row must
    ''' still be inserted.
    ''' </summary>
    Public ZapisCelehoDne As String = ""
    ''' <summary>
    ''' Today's total minute count as read from the summary row; 0 when that row does not exist.
    ''' </summary>
    Public tickZCelehoDne As Single = 0
    ''' <summary>
    ''' Set to 1 by the first timer tick; ZapisPredCasemCelyDen adds to the day total only after
    ''' that.
    ''' </summary>
    Public TimerTickProbehlJednou As Single = 0
    ''' <summary>
    ''' New day total that ZapsatTickProvozHoddoCelkovehoDne writes into the tick column.
    ''' </summary>
    Public PrictenyTickCelkovy As String = ""
    ''' <summary>
    ''' 1 only when the current tick recorded a new minute stamp; it gates both the session counter
    ''' and the day total.
    ''' </summary>
    Public PovoleniZapsatCelkovyTick As Single = 0
    ''' <summary>
    ''' ID of the ticks row holding the current minute stamp; SmazemeStareDatumyZvedlejsiDatabaze
    ''' uses it to decide on pruning.
    ''' </summary>
    Public IDposledniVedlejsiDatabaze As String = ""
    ''' <summary>
    ''' Settings by line number 1 to 21, index 0 unused; index 2 feeds the energy formula, index 3
    ''' selects "Kc" or "Euro", and indexes 4 and 5 are the matching rates.
    ''' </summary>
    Public PoleNastaveni(21) As String

    ''' <summary>
    ''' 1 when adresyAcesty had to copy the main database in, which makes Form1_Load start
    ''' TimerPoprve.
    ''' </summary>
    Public SpustilPoprve As Single = 0

    ''' <summary>
    ''' Baseboard data padded by SNdesky to 36 characters; Nothing if the WMI query fails.
    ''' </summary>
    Public SNdeskyText As String = Nothing
    ''' <summary>
    ''' Code derived from SNdeskyText as twelve six-character groups joined by "-".
    ''' </summary>
    Public SNprogramuText As String = Nothing
    ''' <summary>
    ''' Whole key file, lines joined with CRLF.
    ''' </summary>
    Public KlicZeSouboru As String = Nothing
    ''' <summary>
    ''' 1 once either the derived code or a listed bulk code matches the key.
    ''' </summary>
    Public PovoleniProgramu As Single = 0
    ''' <summary>
    ''' Bulk code lists indexed 1 to 1000, one per two-letter key prefix, scanned by
    ''' porovnaniHromadnychSNload.
    ''' </summary>
    Public poleKoduLJ(1000), poleKoduLD(1000), poleKoduLT(1000), poleKoduLC(1000), poleKoduLP(1000), poleKoduLS(1000), poleKoduLE(1000), poleKoduLO(1000), poleKoduLV(1000), poleKoduLL(1000), poleKoduLN(1000), poleKoduLA(1000) As String
    ''' <summary>
    ''' Number of day summary rows in the current year, counted only when the program is not
    ''' registered.
    ''' </summary>
    Public CelkemDniProgramu As Single = 0
    ''' <summary>
    ''' Kept apart from DataSetMuj so the day count does not clear the timer's data.
    ''' </summary>
    Public DataSetMujLoad As New DataSet

#Region "Ošetřování adresářů pro práci s programem"
    ''' <summary>
    ''' Program folder whose rights prava changes; UserAccount is the account the rules name.
    ''' </summary>
    Private FolderPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC"
    Private UserAccount As String = "Everyone"
    Private FolderInfo As New System.IO.DirectoryInfo(FolderPath)
    Private FolderAcl As New System.Security.AccessControl.DirectorySecurity
#End Region

#Region "FORM ONLOAD a zakládání složek programu"
    Private Sub KonecToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KonecToolStripMenuItem.Click
        ' Closing the main form ends the application in the usual WinForms startup model.
        Me.Close()
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Minimizing closes the prehledy and nastaveni forms, so a later menu click shows them
        ' again freshly.
        If WindowState = FormWindowState.Minimized Then
            prehledy.Hide()
            prehledy.Close()
            nastaveni.Hide()
            nastaveni.Close()
        End If

    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape minimizes the window, which through Form1_Resize also closes the other two forms.
        Select Case e.KeyCode
            Case Keys.Escape
                Me.WindowState = FormWindowState.Minimized
        End Select
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' adresyAcesty must run first: every later step needs the folders, the copied databases,
        ' the settings file and avp-bg.exe in place.
        adresyAcesty()
        prava()
        ZapisStartDoRegistru()
        spustitAVPbg()
        ' Settings must be loaded before prepocetNaSpotrebuCastkuProLabel, which reads the rate
        ' and power entries.
        NactiNastaveni()
        ' This session's row is keyed by the start's date and time.
        CasSpusteniProgramu = Format(Now, "dd.MM.yyyy HH:mm:ss")
        ' CasSpusteniProgramu has to be set first, because this insert and every later ZapisTick
        ' update locate the session row by it.
        zapisCasPrvni()
        ' Shows the day total stored so far, before the first timer tick.
        NactemeCelkovyTickZcelehoDne()
        PrevodTickNaCasCelkovy()
        LabelProvozCas.Text = hodinyZtickuCelkovy & " hod. " & minutyZtickuCelkovy & " min."
        prepocetNaSpotrebuCastkuProLabel()

        ' On a first start TimerPoprve opens the settings form once the main form is running.
        If SpustilPoprve = 1 Then
            TimerPoprve.Enabled = True
        Else
        End If
        '-------registrace programu----------
        SNgenerovani()
        If PovoleniProgramu = 1 Then
            Lnezaregistrovano.Visible = False
        Else

        End If
        ' The day count is only needed while the program is unregistered.
        If PovoleniProgramu = 1 Then

        Else
            CelkemDniProgramuPocetPocitam()
        End If
    End Sub

    Public Sub adresyAcesty()
        ' Any exception ends the whole routine at that step and is shown as a message, so files
        ' after a failed copy are not copied in that run.
        Try
            '-------vytváření složek programu------
            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC") Then
            Else
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC")
            End If

            If System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db") Then
            Else
                System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db")
            End If

            '-------kopírování souborů pro registr - apavp.kau, setAVP-PC.nvi, setAVP-PCSitove.nvi------
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\setAVP-PC.nvi") Then
            Else
                System.IO.File.Copy("setAVP-PC.nvi", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\setAVP-PC.nvi")
            End If

            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\apavp.kau") Then
            Else
                System.IO.File.Copy("apavp.kau", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\apavp.kau")
            End If
            ' The network settings file is seeded from the same bundled setAVP-PC.nvi.
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\setAVP-PCSitove.nvi") Then
            Else
                System.IO.File.Copy("setAVP-PC.nvi", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\setAVP-PCSitove.nvi")
            End If
            '-------kopírování souborů databáze------
            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db\AutoVypinacPC-data.mdb") Then
                SpustilPoprve = 0
            Else
                System.IO.File.Copy("db\AutoVypinacPC-data.mdb", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db\AutoVypinacPC-data.mdb")
                SpustilPoprve = 1
            End If

            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db\AutoVypinacPC-ticky.mdb") Then

            Else
                System.IO.File.Copy("db\AutoVypinacPC-ticky.mdb", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\db\AutoVypinacPC-ticky.mdb")

            End If

            If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\avp-bg.exe") Then
            Else
                System.IO.File.Copy("avp-bg.exe", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\avp-bg.exe")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub prava()

        ' Grants Modify to UserAccount on the db folder, inherited by subfolders and files, then
        ' Modify on three files; any failure skips the rest of this block silently.
        Try
            FolderAcl.AddAccessRule(New System.Security.AccessControl. _
                                FileSystemAccessRule(UserAccount, _
                                                System.Security.AccessControl. _
                                                FileSystemRights.Modify, _
                                                Security.AccessControl. _
                                                InheritanceFlags. _
                                                ContainerInherit Or _
                                                System.Security. _
                                                AccessControl. _
                                                InheritanceFlags.ObjectInherit, _
                                                Security.AccessControl. _
                                                PropagationFlags.None, _
                                                Security.AccessControl. _
                                                AccessControlType.Allow))
            Dim slozkaDb As New System.IO.DirectoryInfo(FolderPath & "\db")
            ' FolderAcl holds only the rule added above when it is applied to the db folder.
            slozkaDb.SetAccessControl(FolderAcl)
            povolitZapisSouboru(cestaSetPCnvi)
            povolitZapisSouboru(cestaApavpKau)
            povolitZapisSouboru(FolderPath & "\setAVP-PCSitove.nvi")
        Catch ex As Exception

        End Try

        ' Runs even if the first block failed; it removes UserAccount's Modify allow rules from
        ' the top program folder and ignores errors.
        Try
            Dim aclSlozky As System.Security.AccessControl.DirectorySecurity = FolderInfo.GetAccessControl()
            aclSlozky.RemoveAccessRuleAll(New System.Security.AccessControl.FileSystemAccessRule(UserAccount, _
                                                System.Security.AccessControl.FileSystemRights.Modify, _
                                                System.Security.AccessControl.AccessControlType.Allow))
            FolderInfo.SetAccessControl(aclSlozky)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub povolitZapisSouboru(ByVal cesta As String)
        ' A missing file is skipped; the rule is added to the file's existing ACL rather than
        ' replacing it.
        If System.IO.File.Exists(cesta) Then
            Dim aclSouboru As System.Security.AccessControl.FileSecurity = System.IO.File.GetAccessControl(cesta)
            aclSouboru.AddAccessRule(New System.Security.AccessControl.FileSystemAccessRule(UserAccount, _
                                                System.Security.AccessControl.FileSystemRights.Modify, _
                                                System.Security.AccessControl.AccessControlType.Allow))
            System.IO.File.SetAccessControl(cesta, aclSouboru)
        End If
    End Sub


#End Region

#Region "Timer pro zapisování času"
    ''' <summary>
    ''' Fires every 20 000 ms, so that no clock minute is missed. It writes the minute stamp, adds
    ''' one to the session counter on the first tick of a clock minute only, writes the session
    ''' row and the day total, and refreshes the labels from the stored day total.
    ''' </summary>
    Private Sub TimerTick_Tick(sender As Object, e As EventArgs) Handles TimerTick.Tick
        '----------timer pro zaznamenávání času počitače----------
        ' PrevodTickNaCas reads ticks as minutes, so like the day total the session counter counts
        ' a clock minute once, when its minute stamp is new.
        PisuDatumTickuDoVedlejsiDatabaze()
        ' Only the first tick inside a clock minute finds permission 1, so the session counter
        ' grows by one per minute even though the timer fires several times in it.
        If PovoleniZapsatCelkovyTick = 1 Then
            tikani = tikani + 1
        End If
        TimerTickProbehlJednou = 1
        PrevodTickNaCas()
        ZapisTick()
        ZapisPredCasemCelyDen()
        NactemeCelkovyTickZcelehoDne()
        PrevodTickNaCasCelkovy()
        LabelProvozCas.Text = hodinyZtickuCelkovy & " hod. " & minutyZtickuCelkovy & " min."
        prepocetNaSpotrebuCastkuProLabel()
    End Sub

    'v tomto místě zapíšeme delší ticky a provozní hodiny (provozHod) do celkového času "20xx.xx.xx 23:59:59c"
    Public Sub ZapisPredCasemCelyDen()
        ' On any database error a message box is shown and the labels are still refreshed
        ' afterwards by the caller.
        Try
            DatumCelehoDneJeAnoNe()
            ' A datum longer than two characters means today's summary row exists; otherwise it is
            ' created with zeros, and the minute in which it is created is not added to it.
            If Len(ZapisCelehoDne) > 2 Then
                ' Reloading the stored total before adding keeps it correct even if the row was
                ' changed since the last tick.
                NactemeCelkovyTickZcelehoDne()
                PrevodTickNaCasCelkovy()
                If TimerTickProbehlJednou = 1 Then
                    If PovoleniZapsatCelkovyTick = 1 Then
                        ' The new total is stored in both fields, then converted again so
                        ' provozHod matches it; stored 89 becomes 90, which converts to 1 hour 30
                        ' minutes.
                        PrictenyTickCelkovy = tickZCelehoDne + 1
                        tickZCelehoDne = tickZCelehoDne + 1
                        PrevodTickNaCasCelkovy()
                        ZapsatTickProvozHoddoCelkovehoDne()
                    Else

                    End If
                Else

                End If
            Else
                PridameCelyDenSnulovymiHodnotami()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub


    Public Sub zapisCasPrvni()

        ' CasTedMujHM and CasTedMujDatum supply the current time and date in the form the
        ' databases are keyed on.
        CasAktualni = CasTedMujHM()
        DatumAktualni = CasTedMujDatum()

        Dim spojenyDatumCasHM As String
        spojenyDatumCasHM = ""
        spojenyDatumCasHM = CasTedMujDatum() & " " & CasTedMujHM()
        Dim casPrvni As String = CasAktualni
        Dim uzivatel As String = ""

        uzivatel = Environment.UserName

        Try
            DataSetMuj.Clear()
            ' Starts the session row with stop equal to start, zero difference, tick 0 and
            ' provozHod "0:00"; ZapisTick fills these in on later ticks.
            Dim prikaz As New OleDb.OleDbCommand("INSERT INTO casy (datum, casStart, casStop, casRozdil, tick, uzivatel,provozHod) VALUES (@CasSpusteniProgramu, @spojenyDatumCasHM, @spojenyDatumCasHM,'00:00',0,@uzivatel,'0:00') ", sqlspojeni)
            prikaz.Parameters.AddWithValue(CasSpusteniProgramu, CasSpusteniProgramu)
            prikaz.Parameters.AddWithValue(spojenyDatumCasHM, spojenyDatumCasHM)
            prikaz.Parameters.AddWithValue(uzivatel, uzivatel)

            Dim prikazKonec As OleDb.OleDbDataAdapter
            If sqlspojeni.State = ConnectionState.Closed Then
                sqlspojeni.Open()
            End If
            prikazKonec = New OleDb.OleDbDataAdapter(prikaz)
            ' Fill executes the command; an INSERT returns no rows, so the DataSet stays empty.
            prikazKonec.Fill(DataSetMuj, "casy")

            sqlspojeni.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try

    End Sub


    ''' <summary>
    ''' Updates this session's row: stop time, elapsed time, minute count and hours:minutes, located
    ''' by the start key in CasSpusteniProgramu.
    ''' </summary>
    Public Sub ZapisTick()

        DataSetMuj.Clear()

        Dim datumDoDotazu As String
        datumDoDotazu = ""
        datumDoDotazu = CasTedMujDatum() & " " & CasTedMujHM()

        Dim vstupniDatumDoDotazu As String
        vstupniDatumDoDotazu = ""
        ' The first 16 characters of "dd.MM.yyyy HH:mm:ss" drop the seconds, so both ends of the
        ' difference are at minute resolution.
        vstupniDatumDoDotazu = Mid(CasSpusteniProgramu, 1, 16)

        Dim tickovani As String
        tickovani = ""
        Dim rozdil As Single = 0
        ' The TimeSpan text ends in ":00" seconds, which the next two lines cut off; "01:25:00"
        ' becomes "01:25" and "1.02:05:00" becomes "1.02:05". A CDate failure here is outside the
        ' Try and reaches the caller.
        tickovani = CDate(datumDoDotazu).Subtract(CDate(vstupniDatumDoDotazu)).ToString
        rozdil = Len(tickovani) - 3
        tickovani = Mid(tickovani, 1, rozdil)


        Dim provozHodinCelkovy As String
        provozHodinCelkovy = ""
        ' Depends on PrevodTickNaCas having run first, as the timer does, so the text matches
        ' tikani.
        provozHodinCelkovy = hodinyZticku & ":" & minutyZticku

        Try
            Dim prikaz As New OleDb.OleDbCommand("UPDATE casy SET casStop=@casStop, casRozdil=@casRozdil, tick=@tikani, provozHod=@provozHodin WHERE datum=@CasSpusteniProgramu", sqlspojeni)
            ' OleDb binds parameters by position, so these calls follow the placeholder order
            ' casStop, casRozdil, tick, provozHod, datum.
            prikaz.Parameters.AddWithValue(datumDoDotazu, datumDoDotazu)
            prikaz.Parameters.AddWithValue(tickovani, tickovani)
            prikaz.Parameters.AddWithValue(tikani, tikani)
            prikaz.Parameters.AddWithValue(provozHodinCelkovy, provozHodinCelkovy)
            prikaz.Parameters.AddWithValue(CasSpusteniProgramu, CasSpusteniProgramu)

            Dim prikazKonec As OleDb.OleDbDataAdapter
            If sqlspojeni.State = ConnectionState.Closed Then
                sqlspojeni.Open()
            End If
            prikazKonec = New OleDb.OleDbDataAdapter(prikaz)
            prikazKonec.Fill(DataSetMuj, "casy")

            sqlspojeni.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Public Sub PrevodTickNaCas()

        Dim tick As String = tikani
        Dim hodinyText As String = ""

        Dim nalezenOddelovac As Single = 0
        Dim hodiny As Single = 0
        Dim poziceOddelovace As Single = 0
        Dim minuty As Single = 0

        ' Ticks are read as minutes, so tick / 60 gives hours with a fraction, and its text is
        ' split at the current culture's decimal separator. Example: 135 ticks give "2,25", so
        ' hours are 2 and minutes 135 - 120 = 15.
        hodinyText = tick / 60

        nalezenOddelovac = 0
        ' The loop keeps the position of the last separator found in the text.
        For g As Integer = 1 To Len(hodinyText)
            If Mid(hodinyText, g, 1) = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                nalezenOddelovac = 1
                poziceOddelovace = g
            Else
            End If
        Next g

        ' With no separator the hours are whole: 120 ticks give "2", so 2 hours and "00" minutes.
        If nalezenOddelovac = 1 Then
            hodiny = Mid(hodinyText, 1, poziceOddelovace - 1)
            minuty = hodiny * 60
            minutyZticku = tick - minuty
            ' Pads one-digit minutes: 125 ticks give 2 hours and 125 - 120 = 5, stored as "05".
            If minutyZticku < 10 Then
                minutyZticku = "0" & minutyZticku
            End If
            hodinyZticku = hodiny
        Else
            hodinyZticku = hodinyText
            minutyZticku = "00"
        End If

    End Sub


    ''' <summary>
    ''' Same conversion as PrevodTickNaCas, applied to the day total; 90 ticks give "1,5" in a comma
    ''' culture, so 1 hour and 30 minutes.
    ''' </summary>
    Public Sub PrevodTickNaCasCelkovy()

        Dim tick As String = tickZCelehoDne
        Dim hodinyText As String = ""

        Dim nalezenOddelovac As Single = 0
        Dim hodiny As Single = 0
        Dim poziceOddelovace As Single = 0
        Dim minuty As Single = 0

        hodinyText = tick / 60

        nalezenOddelovac = 0
        For g As Integer = 1 To Len(hodinyText)
            If Mid(hodinyText, g, 1) = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                nalezenOddelovac = 1
                poziceOddelovace = g
            Else
            End If
        Next g

        If nalezenOddelovac = 1 Then
            hodiny = Mid(hodinyText, 1, poziceOddelovace - 1)
            minuty = hodiny * 60
            minutyZtickuCelkovy = tick - minuty
            If minutyZtickuCelkovy < 10 Then
                minutyZtickuCelkovy = "0" & minutyZtickuCelkovy
            End If
            hodinyZtickuCelkovy = hodiny
        Else
            hodinyZtickuCelkovy = hodinyText
            minutyZtickuCelkovy = "00"
        End If

    End Sub

    Public Sub PisuDatumTickuDoVedlejsiDatabaze()
        ' Decides once per timer tick whether this clock minute is new, before any counter is
        ' touched.
        Try
            NactuSiDatumTickuZvedlejsiDatabaze()
            ' Stamp already present: a tick earlier in this minute counted it, so counting is
            ' disabled.
            If Len(TickZapsanDoVedlejsiDatabaze) > 2 Then
                PovoleniZapsatCelkovyTick = 0
            Else
                ' New minute: counting is allowed, the stamp is recorded so later ticks in this
                ' minute see it, and old stamps are pruned.
                PovoleniZapsatCelkovyTick = 1
                ZapisemeDatumCelkovehoTickuDoVedlejsiDatabaze()
                SmazemeStareDatumyZvedlejsiDatabaze()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Looks up today's summary row by its "date 23:59:59c" key.
    ''' </summary>
    Public Sub DatumCelehoDneJeAnoNe()
        DataSetMuj.Clear()

        Dim textCelkovehoDotazu As String = "SELECT datum FROM casy WHERE datum=@datum"

        Dim prikaz As New System.Data.OleDb.OleDbCommand(textCelkovehoDotazu, sqlspojeni)
        prikaz.Parameters.AddWithValue("@datum", CasTedMujDatum() & " 23:59:59c")

        If sqlspojeni.State = System.Data.ConnectionState.Closed Then

            sqlspojeni.Open()

        End If

        Dim prikazDataAdapter As New System.Data.OleDb.OleDbDataAdapter(prikaz)
        prikazDataAdapter.Fill(DataSetMuj, "casy")
        Dim cteni As OleDb.OleDbDataReader = prikaz.ExecuteReader

        ZapisCelehoDne = ""
        ' Keeps the datum of the last matching row; no row leaves the field empty.
        While cteni.Read
            ZapisCelehoDne = cteni("datum")
        End While

        sqlspojeni.Close()
    End Sub

    ''' <summary>
    ''' Reads today's stored total into tickZCelehoDne; no summary row leaves it 0.
    ''' </summary>
    Public Sub NactemeCelkovyTickZcelehoDne()
        DataSetMuj.Clear()

        Dim textCelkovehoDotazu As String = "SELECT tick FROM casy WHERE datum=@datum"

        Dim prikaz As New System.Data.OleDb.OleDbCommand(textCelkovehoDotazu, sqlspojeni)
        prikaz.Parameters.AddWithValue("@datum", CasTedMujDatum() & " 23:59:59c")

        If sqlspojeni.State = System.Data.ConnectionState.Closed Then

            sqlspojeni.Open()

        End If

        Dim prikazDataAdapter As New System.Data.OleDb.OleDbDataAdapter(prikaz)
        prikazDataAdapter.Fill(DataSetMuj, "casy")
        Dim cteni As OleDb.OleDbDataReader = prikaz.ExecuteReader

        tickZCelehoDne = 0
        While cteni.Read
            tickZCelehoDne = cteni("tick")
        End While

        sqlspojeni.Close()
    End Sub

    'ZDE už se jedná o vedlejší ticky které se napočítají jen při zapnutí a spuštění programu
    Public Sub ZapsatTickProvozHoddoCelkovehoDne()
        DataSetMuj.Clear()
        Dim provozHodinCelkovyOK As String = ""
        provozHodinCelkovyOK = hodinyZtickuCelkovy & ":" & minutyZtickuCelkovy

        Dim spotrebaKwHCelkovy As Double = 0
        Dim vahaJednotka As Double = 0
        Dim castka As Double = 0

        ' Only "Kc" and "Euro" set a rate. Any other value leaves the rate at 0, so the stored
        ' amount is 0.
        Select Case PoleNastaveni(3)
            Case "Kc"
                vahaJednotka = PoleNastaveni(4)
            Case "Euro"
                vahaJednotka = PoleNastaveni(5)
        End Select

        spotrebaKwHCelkovy = 0
        ' Energy is ticks × (PoleNastaveni(2) / 60) / 1000. With 90 ticks and 120 in
        ' PoleNastaveni(2) this is 90 × 2 / 1000 = 0.18, rounded to four places.
        spotrebaKwHCelkovy = tickZCelehoDne * (PoleNastaveni(2) / 60)
        spotrebaKwHCelkovy = spotrebaKwHCelkovy / 1000
        ' Format returns text that is converted back to Double, which rounds to four places in the
        ' current culture.
        spotrebaKwHCelkovy = Format(spotrebaKwHCelkovy, "0.0000")

        ' With 0.18 energy and a rate of 5, the amount is 0.9, rounded to three places.
        castka = spotrebaKwHCelkovy * vahaJednotka
        castka = Format(castka, "0.000")

        Dim prikaz As New OleDb.OleDbCommand("UPDATE casy SET tick=@PrictenyTickCelkovy, provozHod=@provozHodinCelkovy, spotreba=@spotrebaDen, castka=@castka WHERE datum=@datum", sqlspojeni)
        ' Positional binding again: tick, provozHod, spotreba, castka, then the summary row key.
        prikaz.Parameters.AddWithValue(PrictenyTickCelkovy, PrictenyTickCelkovy)
        prikaz.Parameters.AddWithValue(provozHodinCelkovyOK, provozHodinCelkovyOK)
        prikaz.Parameters.AddWithValue(spotrebaKwHCelkovy, spotrebaKwHCelkovy)
        prikaz.Parameters.AddWithValue(castka, castka)
        prikaz.Parameters.AddWithValue("@datum", CasTedMujDatum() & " 23:59:59c")

        Dim prikazKonec As OleDb.OleDbDataAdapter
        If sqlspojeni.State = ConnectionState.Closed Then
            sqlspojeni.Open()
        End If
        prikazKonec = New OleDb.OleDbDataAdapter(prikaz)
        prikazKonec.Fill(DataSetMuj, "casy")

        sqlspojeni.Close()
    End Sub

    ''' <summary>
    ''' Creates today's summary row with zero totals, user "---celkem---" and the date alone in
    ''' casStart and casStop, so later ticks can update it.
    ''' </summary>
    Public Sub PridameCelyDenSnulovymiHodnotami()
        DataSetMuj.Clear()
        Dim prikaz As New OleDb.OleDbCommand("INSERT INTO casy (datum, casStart, casStop, tick, uzivatel, provozHod, spotreba, castka) VALUES (@datum, @casStart, @casStop,0,'---celkem---','0:00',0,0) ", sqlspojeni)
        prikaz.Parameters.AddWithValue("@datum", CasTedMujDatum() & " 23:59:59c")
        prikaz.Parameters.AddWithValue("@casStart", CasTedMujDatum())
        prikaz.Parameters.AddWithValue("@casStop", CasTedMujDatum())
        If sqlspojeni.State = ConnectionState.Closed Then
            sqlspojeni.Open()
        End If
        Dim prikazKonec As New OleDb.OleDbDataAdapter(prikaz)
        prikazKonec.Fill(DataSetMuj, "casy")
        sqlspojeni.Close()
    End Sub


    ''' <summary>
    ''' Queries the ticks database for the current minute stamp; the result goes into
    ''' TickZapsanDoVedlejsiDatabaze, empty when absent.
    ''' </summary>
    Public Sub NactuSiDatumTickuZvedlejsiDatabaze()
        DataSetMujTicku.Clear()

        Dim textCelkovehoDotazu As String = "SELECT casTicku FROM casyticku WHERE casTicku=@casTicku"

        Dim prikaz As New System.Data.OleDb.OleDbCommand(textCelkovehoDotazu, sqlspojeniTicku)
        prikaz.Parameters.AddWithValue("@casTicku", CasTedMujDatum() & " " & CasTedMujHM())
        If sqlspojeniTicku.State = System.Data.ConnectionState.Closed Then
            sqlspojeniTicku.Open()
        End If

        Dim prikazDataAdapter As New System.Data.OleDb.OleDbDataAdapter(prikaz)
        prikazDataAdapter.Fill(DataSetMujTicku, "casyticku")
        Dim cteni As OleDb.OleDbDataReader = prikaz.ExecuteReader
        TickZapsanDoVedlejsiDatabaze = ""
        While cteni.Read
            TickZapsanDoVedlejsiDatabaze = cteni("casTicku")
        End While

        sqlspojeniTicku.Close()

    End Sub

    ''' <summary>
    ''' Records the current minute stamp so further ticks in the same minute find it.
    ''' </summary>
    Public Sub ZapisemeDatumCelkovehoTickuDoVedlejsiDatabaze()
        DataSetMujTicku.Clear()

        Dim prikaz As New OleDb.OleDbCommand("INSERT INTO casyticku (casTicku) VALUES (@casTicku) ", sqlspojeniTicku)
        prikaz.Parameters.AddWithValue("@casTicku", CasTedMujDatum() & " " & CasTedMujHM())
        Dim prikazKonec As OleDb.OleDbDataAdapter
        If sqlspojeniTicku.State = ConnectionState.Closed Then
            sqlspojeniTicku.Open()
        End If
        prikazKonec = New OleDb.OleDbDataAdapter(prikaz)
        prikazKonec.Fill(DataSetMujTicku, "casyticku")

        sqlspojeniTicku.Close()
    End Sub

    ''' <summary>
    ''' Reads the ID of the row holding the current stamp and prunes the table when that ID is above
    ''' 5.
    ''' </summary>
    Public Sub SmazemeStareDatumyZvedlejsiDatabaze()

        DataSetMujTicku.Clear()
        Dim textCelkovehoDotazu As String = "SELECT ID,casTicku FROM casyticku WHERE casTicku=@casTicku"
        Dim prikaz As New System.Data.OleDb.OleDbCommand(textCelkovehoDotazu, sqlspojeniTicku)
        prikaz.Parameters.AddWithValue("@casTicku", CasTedMujDatum() & " " & CasTedMujHM())
        If sqlspojeniTicku.State = System.Data.ConnectionState.Closed Then
            sqlspojeniTicku.Open()
        End If
        Dim prikazDataAdapter As New System.Data.OleDb.OleDbDataAdapter(prikaz)
        prikazDataAdapter.Fill(DataSetMujTicku, "casyTicku")
        Dim cteni As OleDb.OleDbDataReader = prikaz.ExecuteReader
        IDposledniVedlejsiDatabaze = ""
        While cteni.Read
            IDposledniVedlejsiDatabaze = cteni("ID")
        End While
        sqlspojeniTicku.Close()

        ' The String ID is converted to a number for the comparison.
        If IDposledniVedlejsiDatabaze > 5 Then
            SmazatStareIDzVedlejsiDatabaze()
        End If

    End Sub

    ''' <summary>
    ''' Deletes stamps with an ID below the current one minus 2; with current ID 10 rows below 8 go
    ''' and 8, 9 and 10 stay.
    ''' </summary>
    Public Sub SmazatStareIDzVedlejsiDatabaze()

        Dim IDposledniVedlejsiDatabazeMensi As Double = 0
        IDposledniVedlejsiDatabazeMensi = IDposledniVedlejsiDatabaze - 2

        Dim prikaz As New OleDb.OleDbCommand("DELETE FROM casyticku WHERE ID<@IDposledniVedlejsiDatabazeMensi", sqlspojeniTicku)
        prikaz.Parameters.AddWithValue(IDposledniVedlejsiDatabazeMensi, IDposledniVedlejsiDatabazeMensi)

        Dim prikazKonec As OleDb.OleDbDataAdapter
        If sqlspojeniTicku.State = ConnectionState.Closed Then
            sqlspojeniTicku.Open()
        End If
        prikazKonec = New OleDb.OleDbDataAdapter(prikaz)
        prikazKonec.Fill(DataSetMuj, "casyticku")

        sqlspojeniTicku.Close()

    End Sub
#End Region

#Region "Načtení nastavení"

    ''' <summary>
    ''' Reads exactly 21 lines into entries 1 to 21 through file number 2; a shorter file throws at
    ''' LineInput, the message is shown and the remaining entries keep their old values.
    ''' </summary>
    Public Sub NactiNastaveni()
        Try
            FileOpen(2, cestaSetPCnvi, OpenMode.Input)
            For i As Integer = 1 To 21
                PoleNastaveni(i) = LineInput(2)
            Next i
            ' FileClose without arguments closes every file opened with FileOpen.
            FileClose()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            FileClose()
        End Try


    End Sub

#End Region

#Region "Dále již nelezící do teto tridy - zapisuje dopočítanou spotřebu energie pro dnešní den"

    ''' <summary>
    ''' Shows today's energy and cost with the same formula as ZapsatTickProvozHoddoCelkovehoDne; 90
    ''' ticks with 120 in entry 2 show 0.18 and 180. Errors are ignored, so bad settings leave the
    ''' label unchanged.
    ''' </summary>
    Public Sub prepocetNaSpotrebuCastkuProLabel()

        Try
            Dim spotrebaKwH As Double = 0
            Dim spotrebaKw As Double = 0
            Dim vahaJednotka As Double = 0
            Dim modul As String = ""
            modul = ""

            ' Only "Kc" and "Euro" set a rate and currency sign; any other value shows amount 0
            ' with no sign.
            Select Case PoleNastaveni(3)
                Case "Kc"
                    vahaJednotka = PoleNastaveni(4)
                    modul = "Kč"
                Case "Euro"
                    vahaJednotka = PoleNastaveni(5)
                    modul = "€"
            End Select

            Dim castka As Double = 0
            castka = 0
            spotrebaKwH = tickZCelehoDne * (PoleNastaveni(2) / 60)
            spotrebaKwH = spotrebaKwH / 1000
            spotrebaKwH = Format(spotrebaKwH, "0.0000")
            ' The second figure is the rounded energy times 1000, shown with the "W" suffix.
            spotrebaKw = spotrebaKwH * 1000

            castka = spotrebaKwH * vahaJednotka
            castka = Format(castka, "0.000")

            LabelDenniUdaje.Text = spotrebaKwH & "kW  (" & spotrebaKw & "W)      " & castka & " " & modul

        Catch ex As Exception

        End Try

    End Sub

#End Region
#Region "Zápis Výchozy"
    Public Sub ZapisStartDoRegistru()

        ' Adds an autostart entry for avp-bg.exe in the machine Run key, and in the user Run key
        ' if that fails; if both fail nothing is reported.
        Try
            My.Computer.Registry.LocalMachine.OpenSubKey _
            ("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue("avp-bg provoz", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\avp-bg.exe")
        Catch ex As Exception
            Try
                My.Computer.Registry.CurrentUser.OpenSubKey _
                   ("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue("avp-bg provoz", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\avp-bg.exe")
            Catch ex2 As Exception

            End Try

        End Try

    End Sub

    Public Sub spustitAVPbg()

        ' Not wrapped in Try, so a failed start raises an exception out of Form1_Load.
        System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\AutoVypinacPC\avp-bg.exe")


    End Sub

    Private Sub TimerPoprve_Tick(sender As Object, e As EventArgs) Handles TimerPoprve.Tick
        ' Disabling the timer first is what makes this one-shot, because the modal MsgBox keeps
        ' processing messages and the timer could fire again.
        TimerPoprve.Enabled = False
        nastaveni.Show()
        MsgBox("Zvolte typ vašeho počítače", MsgBoxStyle.Information, "První spuštění")

    End Sub


#End Region

#Region "Zobrazení forem prehledy a nastaveni"
    ''' <summary>
    ''' Shows the overview form, restores it if minimized, and hides the settings form so only one
    ''' is visible.
    ''' </summary>
    Private Sub PřehledyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PřehledyToolStripMenuItem.Click
        prehledy.Show()
        If prehledy.WindowState = FormWindowState.Minimized Then
            prehledy.WindowState = FormWindowState.Normal
        End If
        If nastaveni.Visible = True Then
            nastaveni.Hide()

        Else

        End If
    End Sub

    ''' <summary>
    ''' Shows the settings form and closes the overview form if it is visible.
    ''' </summary>
    Private Sub NastaveníToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NastaveníToolStripMenuItem.Click
        nastaveni.Show()
        If prehledy.Visible = True Then
            prehledy.Visible = False
            prehledy.Close()
        Else

        End If
    End Sub

#End Region

#Region "Odkaz na internetové stránky programu"
    ''' <summary>
    ''' Opens the program's web page through the shell's default handler.
    ''' </summary>
    Private Sub StránkyOProgramuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StránkyOProgramuToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.pc-nastroje.example/spotrebapc-provozpc")
    End Sub
#End Region

#Region "generovani SN radek pro registraci SW"
    ''' <summary>
    ''' The order is required: each step reads what the previous one stored in SNdeskyText,
    ''' SNprogramuText and KlicZeSouboru.
    ''' </summary>
    Public Sub SNgenerovani()

        SNdesky()
        SNdeskyNaSNprogramu()
        NacteniKliceZeSouboru()
        PorovnaniKlice()

    End Sub

    Public Sub SNdesky() ' nacteni SN desky

        Dim delkaSNdesky As Double
        Dim plnitSNdesky As String

        Try
            ' Late-bound WMI query of Win32_BaseBoard; any failure is ignored and leaves
            ' SNdeskyText unchanged.
            Dim objWMIService, objItems, objItem
            Dim z As String : z = vbNullString
            Dim y As Double
            objWMIService = GetObject("WinMgmts:")
            plnitSNdesky = vbNullString
            objItems = objWMIService.instancesOf("Win32_BaseBoard")
            ' For each board the serial number, product, version and manufacturer are appended; a
            ' comma follows each board when there is more than one.
            For Each objItem In objItems
                z = z + objItem.SerialNumber
                z = z + objItem.Product
                z = z + objItem.Version
                z = z + objItem.Manufacturer
                If objItems.count > 1 Then z += ","
            Next

            delkaSNdesky = Len(z)
            ' Padding length: each case appends a fixed text of exactly y characters, so the
            ' result is 36 characters. With 30 characters of board data y is 6. When the data
            ' already has 36 or more characters no case matches and nothing is added.
            y = 36 - delkaSNdesky

            Select Case y

                Case 1
                    plnitSNdesky = ("c")
                Case 2
                    plnitSNdesky = ("ch")
                Case 3
                    plnitSNdesky = ("chy")
                Case 4
                    plnitSNdesky = ("chyb")
                Case 5
                    plnitSNdesky = ("chybi")
                Case 6
                    plnitSNdesky = ("chybi ")
                Case 7
                    plnitSNdesky = ("chybi 7")
                Case 8
                    plnitSNdesky = ("chybi 8 ")
                Case 9
                    plnitSNdesky = ("chybi 9 z")
                Case 10
                    plnitSNdesky = ("chybi 10 z")
                Case 11
                    plnitSNdesky = ("chybi 11 zn")
                Case 12
                    plnitSNdesky = ("chybi 12 zna")
                Case 13
                    plnitSNdesky = ("chybi 13 znak")
                Case 14
                    plnitSNdesky = ("chybi 14 znaku")
                Case 15
                    plnitSNdesky = ("chybi 15 znaku!")
                Case 16
                    plnitSNdesky = ("chybi 16 znaku! ")
                Case 17
                    plnitSNdesky = ("chybi 17 znaku! v")
                Case 18
                    plnitSNdesky = ("chybi 18 znaku! v ")
                Case 19
                    plnitSNdesky = ("chybi 19 znaku! v t")
                Case 20
                    plnitSNdesky = ("chybi 20 znaku! v to")
                Case 21
                    plnitSNdesky = ("chybi 21 znaku! v tom")
                Case 22
                    plnitSNdesky = ("chybi 22 znaku! v tomt")
                Case 23
                    plnitSNdesky = ("chybi 23 znaku! v tomto")
                Case 24
                    plnitSNdesky = ("chybi 24 znaku! v tomto ")
                Case 25
                    plnitSNdesky = ("chybi 25 znaku! v tomto k")
                Case 26
                    plnitSNdesky = ("chybi 26 znaku! v tomto kl")
                Case 27
                    plnitSNdesky = ("chybi 27 znaku! v tomto kli")
                Case 28
                    plnitSNdesky = ("chybi 28 znaku! v tomto klic")
                Case 29
                    plnitSNdesky = ("chybi 29 znaku! v tomto klici")
                Case 30
                    plnitSNdesky = ("chybi 30 znaku! v tomto klici ")
                Case 31
                    plnitSNdesky = ("chybi 31 znaku! v tomto klici ?")
                Case 32
                    plnitSNdesky = ("chybi 32 znaku! v tomto klici ? ")
                Case 33
                    plnitSNdesky = ("chybi 33 znaku! v tomto klici ? A")
                Case 34
                    plnitSNdesky = ("chybi 34 znaku! v tomto klici ? An")
                Case 35
                    plnitSNdesky = ("chybi 35 znaku! v tomto klici ? Ano")
                Case 36
                    plnitSNdesky = ("chybi 36 znaku! v tomto klici ? Ano,")
            End Select

            z += plnitSNdesky
            SNdeskyText = z


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Turns the first 36 characters of SNdeskyText into the program code that PorovnaniKlice
    ''' compares with the key.
    ''' </summary>
    Public Sub SNdeskyNaSNprogramu()

        Dim radek1, radek1out As String
        Dim radek2, radek2out As String
        Dim radek3, radek3out As String
        Dim radek4, radek4out As String
        Dim radek5, radek5out As String
        Dim radek6 As String
        Dim radek7 As String

        Try
            Dim plnotucnenina, plnototucneni, zustatekKlice As String
            Dim delkaSNdesky As Double
            Dim i As Integer

            plnototucneni = vbNullString
            plnototucneni = Mid(SNdeskyText, 1, 36) 'přičítá i mezery, pro odstranění používej trim
            delkaSNdesky = Len(plnototucneni)
            plnotucnenina = plnototucneni
            zustatekKlice = vbNullString
            ' Each character is passed through prevadecMuj and the results are joined.
            For i = 1 To 36
                zustatekKlice = zustatekKlice & prevadecMuj(Mid(plnotucnenina, i, 1))
            Next

            ' Twelve six-character groups cover the first 72 characters of the mapped text;
            ' shorter text gives shorter or empty groups.
            radek1 = Mid(zustatekKlice, 1, 6)
            radek2 = Mid(zustatekKlice, 7, 6)
            radek3 = Mid(zustatekKlice, 13, 6)
            radek4 = Mid(zustatekKlice, 19, 6)
            radek5 = Mid(zustatekKlice, 25, 6)
            radek6 = Mid(zustatekKlice, 31, 6)
            radek7 = Mid(zustatekKlice, 37, 6)
            radek1out = Mid(zustatekKlice, 43, 6)
            radek2out = Mid(zustatekKlice, 49, 6)
            radek3out = Mid(zustatekKlice, 55, 6)
            radek4out = Mid(zustatekKlice, 61, 6)
            radek5out = Mid(zustatekKlice, 67, 6)

            zustatekKlice = vbNullString
            zustatekKlice = radek1 & "-" & radek2 & "-" & radek3 & "-" & radek4 & "-" & radek5 & "-" & radek6 & "-" & radek7 & "-" & radek1out & "-" & radek2out & "-" & radek3out & "-" & radek4out & "-" & radek5out

            SNprogramuText = zustatekKlice

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Appends every line of the key file to KlicZeSouboru with CRLF; the field is not reset here,
    ''' so a repeat call adds to the earlier text.
    ''' </summary>
    Public Sub NacteniKliceZeSouboru()

        Dim nacteniKlice As String = Nothing

        Try
            FileOpen(1, cestaApavpKau, OpenMode.Input)
            Do Until EOF(1)
                nacteniKlice = LineInput(1)
                KlicZeSouboru += nacteniKlice & vbCrLf
            Loop
            FileClose(1)
        Catch ex As Exception

        End Try

    End Sub

    Public Sub PorovnaniKlice()

        Dim SNsirky1, SNsirky2, SNsirky3, SNsirky4, SNsirky5, SNsirky6, SNsirky7, SNsirky8, SNsirky9 As String
        Dim textZeSouboru, SNnastaveni As String
        Dim SNzSouboru As String

        Try
            SNzSouboru = vbNullString
            textZeSouboru = vbNullString
            textZeSouboru = KlicZeSouboru
            ' Nine eight-character pieces start every nine characters, skipping one separator
            ' between them, and are named in a shuffled order so joining SNsirky1 to SNsirky9
            ' reorders them.
            SNsirky5 = Mid(textZeSouboru, 1, 8)
            SNsirky9 = Mid(textZeSouboru, 10, 8)
            SNsirky1 = Mid(textZeSouboru, 19, 8)
            SNsirky8 = Mid(textZeSouboru, 28, 8)
            SNsirky2 = Mid(textZeSouboru, 37, 8)
            SNsirky7 = Mid(textZeSouboru, 46, 8)
            SNsirky6 = Mid(textZeSouboru, 55, 8)
            SNsirky3 = Mid(textZeSouboru, 64, 8)
            SNsirky4 = Mid(textZeSouboru, 73, 8)

            SNnastaveni = vbNullString
            SNnastaveni = SNsirky1 & SNsirky2 & SNsirky3 & SNsirky4 & SNsirky5 & SNsirky6 & SNsirky7 & SNsirky8 & SNsirky9

            SNzSouboru = vbNullString

            Dim i As Integer

            ' Reads the 72-character string in two-character pairs through prevadecMujKlicSeriove;
            ' pairs past position 72 are empty.
            For i = 1 To 95 Step 2
                SNzSouboru = SNzSouboru & prevadecMujKlicSeriove(Mid(SNnastaveni, i, 2))
            Next

            Dim kodProgramu As String = vbNullString
            kodProgramu = Mid(SNzSouboru, 1, 6) & "-" & Mid(SNzSouboru, 7, 6) & "-" & Mid(SNzSouboru, 13, 6) & "-" & Mid(SNzSouboru, 19, 6) & "-" & Mid(SNzSouboru, 25, 6) & "-" & Mid(SNzSouboru, 31, 6) & "-" & Mid(SNzSouboru, 37, 6) & "-" & Mid(SNzSouboru, 43, 6) & "-" & Mid(SNzSouboru, 49, 6) & "-" & Mid(SNzSouboru, 55, 6) & "-" & Mid(SNzSouboru, 61, 6) & "-" & Mid(SNzSouboru, 67, 6)

            ' The decoded key, grouped like SNprogramuText, must match it exactly to register the
            ' program.
            If kodProgramu = SNprogramuText Then
                PovoleniProgramu = 1
                FormRegistrace.Tklic.ReadOnly = True
                FormRegistrace.Lzaregistrovano.Visible = True

            Else
                ' No match with the board-derived code: a bulk code can still register the
                ' program.
                porovnaniHromadnychSNload()
                If PovoleniProgramu = 1 Then
                Else
                    PovoleniProgramu = 0
                    FormRegistrace.Lzaregistrovano.Visible = False

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    Public Sub porovnaniHromadnychSNload()

        Try
            Dim SNzSouboru As String = ""
            ' Uses the first eight characters of the trimmed key text; its first two characters
            ' select which list is searched.
            SNzSouboru = Trim(KlicZeSouboru)
            SNzSouboru = Mid(SNzSouboru, 1, 8)

            Select Case Mid(SNzSouboru, 1, 2)
                Case "LJ"

                    ' Calls kody.PlnimSnLJ and then scans poleKoduLJ for an exact match; the other
                    ' cases follow the same pattern.
                    kody.PlnimSnLJ()

                    For i = 1 To 1000
                        If poleKoduLJ(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LD"

                    kody.PlnimSnLD()

                    For i = 1 To 1000
                        If poleKoduLD(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LT"

                    kody.PlnimSnLT()

                    For i = 1 To 1000
                        If poleKoduLT(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i

                Case "LC"

                    kody.PlnimSnLC()

                    For i = 1 To 1000
                        If poleKoduLC(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LP"


                    kody.PlnimSnLP()

                    For i = 1 To 1000
                        If poleKoduLP(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LS"


                    kody.PlnimSnLS()

                    For i = 1 To 1000
                        If poleKoduLS(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LE"

                    kody.PlnimSnLE()

                    For i = 1 To 1000
                        If poleKoduLE(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LO"

                    kody.PlnimSnLO()

                    For i = 1 To 1000
                        If poleKoduLO(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LV"

                    kody.PlnimSnLV()

                    For i = 1 To 1000
                        If poleKoduLV(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LL"

                    kody.PlnimSnLL()

                    For i = 1 To 1000
                        If poleKoduLL(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LN"

                    kody.PlnimSnLN()

                    For i = 1 To 1000
                        If poleKoduLN(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
                Case "LA"


                    kody.PlnimSnLA()

                    For i = 1 To 1000
                        If poleKoduLA(i) = SNzSouboru Then
                            zaregistrovanoZloadu()
                        End If
                    Next i
            End Select

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Marks the program registered and locks the key box on FormRegistrace; several matches just
    ''' repeat the same assignments.
    ''' </summary>
    Public Sub zaregistrovanoZloadu()
        PovoleniProgramu = 1
        FormRegistrace.Tklic.ReadOnly = True
        FormRegistrace.Lzaregistrovano.Visible = True
    End Sub
#End Region

#Region "Pocítání dnů od počátku instalace programu"
    ''' <summary>
    ''' Counts this year's day summary rows, identified by the year followed by " 23:59:59c" in
    ''' datum.
    ''' </summary>
    Public Sub CelkemDniProgramuPocetPocitam()

        Try
            DataSetMujLoad.Clear()
            Dim rokTed As String
            rokTed = Date.Now.Year.ToString
            Dim textCelkovehoDotazu As String = "SELECT tick FROM casy WHERE datum like @vstupniDatumDoDotazu"

            Dim prikaz As New System.Data.OleDb.OleDbCommand(textCelkovehoDotazu, sqlspojeni)

            ' The % wildcards let LIKE find the year text anywhere in datum.
            prikaz.Parameters.AddWithValue(rokTed, "%" & rokTed & " 23:59:59c" & "%")

            If sqlspojeni.State = System.Data.ConnectionState.Closed Then
                sqlspojeni.Open()
            End If

            Dim prikazDataAdapter As New System.Data.OleDb.OleDbDataAdapter(prikaz)
            prikazDataAdapter.Fill(DataSetMujLoad, "casy")
            Dim cteni As OleDb.OleDbDataReader = prikaz.ExecuteReader
            CelkemDniProgramu = 0

            ' Each row read adds one day; errors are ignored and the count may stay 0.
            While cteni.Read
                CelkemDniProgramu = CelkemDniProgramu + 1
            End While
            sqlspojeni.Close()

        Catch ex As Exception

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Opens the registration form, whose controls PorovnaniKlice has already set.
    ''' </summary>
    Private Sub RegistraceToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RegistraceToolStripMenuItem1.Click
        FormRegistrace.Show()
    End Sub
End Class
