''' <summary>
''' The key typed into Tklic is written to apavp.kau and checked against this machine again by
''' Form1.SNgenerovani, which shows Lzaregistrovano when it matches.
''' </summary>
Public Class FormRegistrace

    Private Sub ButtonRegistrovat_Click(sender As Object, e As EventArgs) Handles ButtonRegistrovat.Click
        System.IO.File.WriteAllText(Form1.cestaApavpKau, Tklic.Text)
        ' NacteniKliceZeSouboru appends to KlicZeSouboru, so the old key goes first.
        Form1.KlicZeSouboru = Nothing
        Form1.SNgenerovani()
        Form1.Lnezaregistrovano.Visible = (Form1.PovoleniProgramu <> 1)
    End Sub
End Class
