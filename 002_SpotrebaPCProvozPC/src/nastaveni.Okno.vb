' Settings window that loads stored settings into its controls when it opens, offers
' power-consumption presets, and saves only positive numeric input. The unsaved-changes label acts
' as shared state: while it is visible, closing is cancelled and routed through the save or close
' button instead. Saving writes the settings, has Form1 recalculate its displayed amount,
' optionally loads a network settings file, and then closes.
Partial Public Class nastaveni
    Inherits System.Windows.Forms.Form

    Private Sub nastaveni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If LabelUlozitOtaznik.Visible = True Then
            e.Cancel = True
            ' Answering Yes runs the save handler, so if validation fails the window stays open
            ' with the error message shown.
            Select Case MsgBox("Chcete uložit změny?", vbYesNo, "Uložit?")
                Case = MsgBoxResult.Yes
                    ButtonUlozit.PerformClick()
                Case = MsgBoxResult.No
                    ButtonZavrit.PerformClick()
            End Select
        End If
    End Sub
    Private Sub nastaveni_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape goes through Close, so the unsaved-changes prompt in FormClosing still
                ' applies.
                Me.Close()
        End Select
    End Sub
    Private Sub nastaveni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 402
        GroupBoxNastaveniDalsi.Visible = False
        GroupBoxDnyVtydnu.Visible = False
        LabelUlozitOtaznik.Visible = False
        ' Settings must be read before ZadejPredvolbyZnastaveni copies them into the controls.
        Form1.NactiNastaveni()
        ZadejPredvolbyZnastaveni()
        OpenFileDialog2.FileName = System.Environment.MachineName & ".mdb"
    End Sub
    Private Sub RadioButtonKancelarsky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonKancelarsky.CheckedChanged
        ' Each preset overwrites the custom wattage field, for example choosing the notebook
        ' option sets it to 40.
        TextBoxVlastniSpotrebaCislo.Text = 140
    End Sub
    Private Sub RadioButtonHerni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonHerni.CheckedChanged
        TextBoxVlastniSpotrebaCislo.Text = 250
    End Sub
    Private Sub RadioButtonNotebook_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonNotebook.CheckedChanged
        TextBoxVlastniSpotrebaCislo.Text = 40
    End Sub
    Private Sub ButtonUlozit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUlozit.Click
        If IsNumeric(TextBoxVlastniSpotrebaCislo.Text) = True And IsNumeric(TextBoxKoruny.Text) = True And IsNumeric(TextBoxEuro.Text) = True Then
            ' Only reached once all three fields are numeric, so these string-to-number
            ' comparisons can run.
            If TextBoxEuro.Text > 0 And TextBoxKoruny.Text > 0 And TextBoxVlastniSpotrebaCislo.Text > 0 Then
                ulozitNastaveni()
                Form1.prepocetNaSpotrebuCastkuProLabel()
                ' Hiding the label before Close lets FormClosing pass without prompting again.
                LabelUlozitOtaznik.Visible = False
                If RadioButtonCasSitovy.Checked = True Then
                    NactiNastaveniSitoveSoubor()
                End If
                Me.Close()
            Else
                MsgBox("Číslo musí být větší jak nula", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("Chyba vstupních hodnot", MsgBoxStyle.Critical)
        End If
    End Sub
End Class
