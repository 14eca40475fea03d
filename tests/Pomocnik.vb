''' <summary>
''' What the tests share: a fresh program folder, the message boxes the code shows (caught and
''' closed, their texts kept), the private event handlers, and the two databases.
''' </summary>
Module Pomocnik
    Public ReadOnly Slozka As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/AutoVypinacPC"
    Public ReadOnly LogStandIn As String = Path.Combine(Path.GetTempPath(), "avp-stubs-test.log")
    Public ReadOnly Zpravy As New List(Of String)
    Private WithEvents lapacZprav As Timer

    ''' <summary>
    ''' A new program folder holding only an avp-bg.exe that ends at once, new forms, cs-CZ, the
    ''' stand-ins of stubs/ first on PATH and their log empty. Starts early in a clock minute.
    ''' </summary>
    Public Sub Zacatek()
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(stubs) Then Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("AVP_STUB_LOG", LogStandIn)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        File.Delete(LogStandIn)
        NoveFormy()
        If Directory.Exists(Slozka) Then Directory.Delete(Slozka, True)
        Directory.CreateDirectory(Slozka)
        File.WriteAllText(Slozka & "/avp-bg.exe", "#!/bin/sh" & vbLf)
        Process.Start("chmod", "+x " & Slozka & "/avp-bg.exe").WaitForExit()
        Zpravy.Clear()
        If lapacZprav Is Nothing Then lapacZprav = New Timer With {.Interval = 100, .Enabled = True}
        If Now.Second > 50 Then Threading.Thread.Sleep((61 - Now.Second) * 1000)
    End Sub

    ''' <summary>
    ''' After each test: its forms closed and its program folder gone, so that no test's stand-in
    ''' avp-bg.exe stays behind for the real program.
    ''' </summary>
    Public Sub Uklid()
        NoveFormy()
        If Directory.Exists(Slozka) Then Directory.Delete(Slozka, True)
    End Sub

    Public Sub NoveFormy()
        SpotrebaPC_ProvozPC.My.MyProject.Forms.Form1 = Nothing
        SpotrebaPC_ProvozPC.My.MyProject.Forms.nastaveni = Nothing
        SpotrebaPC_ProvozPC.My.MyProject.Forms.prehledy = Nothing
        SpotrebaPC_ProvozPC.My.MyProject.Forms.FormRegistrace = Nothing
        avp_bg.My.MyProject.Forms.Form1 = Nothing
        avp_bg.My.MyProject.Forms.Vypnu = Nothing
        avp_bg.My.MyProject.Forms.VypnuOdpocet = Nothing
        avp_bg.My.MyProject.Forms.VyuzitiCPU = Nothing
    End Sub

    Private Sub lapacZprav_Tick(sender As Object, e As EventArgs) Handles lapacZprav.Tick
        For Each okno As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If okno.GetType().Name = "MessageBoxForm" Then
                Zpravy.Add(okno.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(okno))
                okno.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the form's message loop for a while, so that message boxes are caught.
    ''' </summary>
    Public Sub Pockej(ByVal ms As Integer)
        Dim konec As Date = Now.AddMilliseconds(ms)
        Do While Now < konec
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Raises an event as its control does, through the control's protected On... method, so
    ''' that the handlers wired to it run, e.g. Vyvolej(f.TimerTick, "OnTick").
    ''' </summary>
    Public Sub Vyvolej(ByVal objekt As Object, ByVal metoda As String, Optional ByVal e As EventArgs = Nothing)
        objekt.GetType().GetMethod(metoda, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(objekt, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Writes setAVP-PC.nvi: the shipped template with the given lines replaced, as pairs of line
    ''' number and text.
    ''' </summary>
    Public Sub Nastaveni(ByVal ParamArray radkyAtexty() As Object)
        Dim radky() As String = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "setAVP-PC.nvi"))
        For i As Integer = 0 To radkyAtexty.Length - 1 Step 2
            radky(radkyAtexty(i) - 1) = radkyAtexty(i + 1)
        Next
        File.WriteAllLines(Slozka & "/setAVP-PC.nvi", radky)
    End Sub

    Public Function Dotaz(ByVal databaze As String, ByVal sql As String) As DataTable
        Using spojeni As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Slozka & "/db/AutoVypinacPC-" & databaze & ".mdb")
            spojeni.Open()
            Dim tabulka As New DataTable
            tabulka.Load(New Mono.Data.Sqlite.SqliteCommand(sql, spojeni).ExecuteReader())
            Return tabulka
        End Using
    End Function

    ''' <summary>
    ''' What the stand-ins of stubs/ recorded, waiting a little for the started process.
    ''' </summary>
    Public Function ZaznamStandIn() As String
        For i As Integer = 1 To 50
            If File.Exists(LogStandIn) AndAlso File.ReadAllText(LogStandIn) <> "" Then Return File.ReadAllText(LogStandIn)
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function
End Module

''' <summary>
''' Each test starts from a fresh program folder (Zacatek) and removes it afterwards (Uklid).
''' </summary>
Public MustInherit Class NovySpoustec
    Implements IDisposable

    Protected Sub New()
        Zacatek()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uklid()
    End Sub
End Class
