' Manages the extra-settings part of the settings form. Typing into its time combo boxes is undone
' by restoring the stored values from Form1.PoleNastaveni. Two timers animate the form between a
' narrow width of 402 and a wide width of 752. Other handlers toggle the panels for per-day
' shutdown times, one-off shutdown and the database copy path. Several handlers that change a
' setting also show LabelUlozitOtaznik, which the close button hides again.
' NactiNastaveniSitoveSoubor does not touch the UI: it reads twenty lines from the file named in
' PoleNastaveni(9) and, if the first line is longer than one character, writes them to
' cestaSetPCnviSitove.
Partial Public Class nastaveni
    Inherits System.Windows.Forms.Form

#Region "Nastaveni deklarace"


#Region "ComboBoxVytizenostSekundy_TextUpdate"
    Private Sub ComboBoxVytizenostSekundy_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVytizenostSekundy.TextUpdate
        ' Whatever the user types is replaced at once by the stored value from PoleNastaveni(13),
        ' so typing cannot change this field.
        ComboBoxVytizenostSekundy.Text = Form1.PoleNastaveni(13)

    End Sub
#End Region

#Region "ComboBoxVarovaniPredemMinuty_TextUpdate"
    Private Sub ComboBoxVarovaniPredemMinuty_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVarovaniPredemMinuty.TextUpdate
        ' Same guard as the seconds combo, using PoleNastaveni(14) as the stored value.
        ComboBoxVarovaniPredemMinuty.Text = Form1.PoleNastaveni(14)
    End Sub
#End Region

#Region "PO, UT, ST, CT a PA ComboBox_TextUpdate"
    Private Sub ComboBoxPoHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPoHod.TextUpdate
        ' PoleNastaveni(17) packs all seven days' times into one string read with 1-based Mid.
        ' Each value is 2 characters and the next starts 3 characters later, so a day takes 6
        ' characters: Monday's hour at 1, its minute at 4, Tuesday's hour at 7. A string shorter
        ' than 41 characters gives short or empty fields for the later days.
        ComboBoxPoHod.Text = Mid(Form1.PoleNastaveni(17), 1, 2)
    End Sub

    Private Sub ComboBoxPoMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPoMin.TextUpdate
        ComboBoxPoMin.Text = Mid(Form1.PoleNastaveni(17), 4, 2)
    End Sub

    Private Sub ComboBoxUtHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxUtHod.TextUpdate
        ComboBoxUtHod.Text = Mid(Form1.PoleNastaveni(17), 7, 2)
    End Sub

    Private Sub ComboBoxUtMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxUtMin.TextUpdate
        ComboBoxUtMin.Text = Mid(Form1.PoleNastaveni(17), 10, 2)
    End Sub

    Private Sub ComboBoxStHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStHod.TextUpdate
        ComboBoxStHod.Text = Mid(Form1.PoleNastaveni(17), 13, 2)
    End Sub

    Private Sub ComboBoxStMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStMin.TextUpdate
        ComboBoxStMin.Text = Mid(Form1.PoleNastaveni(17), 16, 2)
    End Sub

    Private Sub ComboBoxCtHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCtHod.TextUpdate
        ComboBoxCtHod.Text = Mid(Form1.PoleNastaveni(17), 19, 2)
    End Sub

    Private Sub ComboBoxCtMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCtMin.TextUpdate
        ComboBoxCtMin.Text = Mid(Form1.PoleNastaveni(17), 22, 2)
    End Sub

    Private Sub ComboBoxPaHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPaHod.TextUpdate
        ComboBoxPaHod.Text = Mid(Form1.PoleNastaveni(17), 25, 2)
    End Sub

    Private Sub ComboBoxPaMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPaMin.TextUpdate
        ComboBoxPaMin.Text = Mid(Form1.PoleNastaveni(17), 28, 2)
    End Sub

    Private Sub ComboBoxSoHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSoHod.TextUpdate
        ComboBoxSoHod.Text = Mid(Form1.PoleNastaveni(17), 31, 2)
    End Sub

    Private Sub ComboBoxSoMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSoMin.TextUpdate
        ComboBoxSoMin.Text = Mid(Form1.PoleNastaveni(17), 34, 2)
    End Sub

    Private Sub ComboBoxNeHod_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxNeHod.TextUpdate
        ' Sunday is the last day: hour at 37, minute at 40, which together need the full 41
        ' characters.
        ComboBoxNeHod.Text = Mid(Form1.PoleNastaveni(17), 37, 2)
    End Sub

    Private Sub ComboBoxNeMin_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxNeMin.TextUpdate
        ComboBoxNeMin.Text = Mid(Form1.PoleNastaveni(17), 40, 2)
    End Sub
#End Region

    Private Sub ButtonZavrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZavrit.Click
        ' Clears the mark that the change handlers in this file show.
        LabelUlozitOtaznik.Visible = False
        Close()
    End Sub

    Private Sub ButtonDalsiNastaveni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDalsiNastaveni.Click
        ' Only the two resting widths start an animation: 402 widens and 752 narrows. Any other
        ' width, such as a click while a timer is still moving the form, matches no case and does
        ' nothing. Both branches reset the interval to 14 because the tick handlers slow it to 45
        ' near the end.
        Select Case Width
            Case 402
                TimerPosuvSirkyOknaVelke.Interval = 14
                TimerPosuvSirkyOknaVelke.Enabled = True
            Case 752
                TimerPosuvSirkyOknaMale.Interval = 14
                TimerPosuvSirkyOknaMale.Enabled = True
        End Select
        'V Timeru se rozsiri sirka formu na 752
    End Sub

#Region "TimerPosuvSirkyOknaVelke_Tick"
    Private Sub TimerPosuvSirkyOknaVelke_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPosuvSirkyOknaVelke.Tick

        ' Starting from 402, thirty-one steps of 10 reach exactly 712. The next If then runs in
        ' the same tick and adds 2 (714), and nineteen more ticks of 2 reach 752. The end lands
        ' exactly on 752 only because the start is 402 and the steps are 10 then 2.
        If Width < 712 Then
            Width = Width + 10
        End If

        ' The extra group box and its label appear as soon as the fast phase ends. The slower 45
        ' ms interval then covers the last 40 pixels.
        If Width >= 712 Then
            TimerPosuvSirkyOknaVelke.Interval = 45
            Width = Width + 2
            GroupBoxNastaveniDalsi.Visible = True
            LabelRozlisujemeDnyAnoNe.Visible = True
        End If

        ' Stopping here leaves the width at 752, the value the toggle button checks for to start
        ' narrowing.
        If Width >= 752 Then
            TimerPosuvSirkyOknaVelke.Enabled = False
            ButtonDalsiNastaveni.Text = "Skrýt &další možnosti nastavení <<<"
        End If
    End Sub
#End Region

#Region "TimerPosuvSirkyOknaMale_Tick"
    Private Sub TimerPosuvSirkyOknaMale_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPosuvSirkyOknaMale.Tick

        ' Starting from 752, thirty-one steps of 10 reach 442. The same tick then subtracts 2
        ' (440), and nineteen more ticks of 2 reach 402.
        If Width > 442 Then
            Width = Width - 10
        End If

        If Width <= 442 Then
            TimerPosuvSirkyOknaMale.Interval = 45
            Width = Width - 2

        End If

        ' Unlike the widening timer, the extra controls are hidden only at the very end, so they
        ' stay visible while the form narrows.
        If Width <= 402 Then
            GroupBoxNastaveniDalsi.Visible = False
            LabelRozlisujemeDnyAnoNe.Visible = False
            TimerPosuvSirkyOknaMale.Enabled = False
            ButtonDalsiNastaveni.Text = "Zobrazit &další možnosti nastavení >>>"
        End If
    End Sub
#End Region

    'NEVYPINAT POCITAC
    ''' <summary>
    ''' Toggles the skip for the current day only. An empty string means no skip. A date left over
    ''' from an earlier day does not match today's, so the next click turns the skip on again
    ''' instead of off.
    ''' </summary>
    Private Sub ButtonIgnorovatVypnutiDnes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIgnorovatVypnutiDnes.Click
        LabelUlozitOtaznik.Visible = True
        If DnesIgnorovatVypDatum = cas.CasTedMujDatum Then
            LabelVypneDnesAnoNe.Text = "(dnes se počítač vypne)"
            DnesIgnorovatVypDatum = ""
        Else
            DnesIgnorovatVypDatum = cas.CasTedMujDatum
            LabelVypneDnesAnoNe.Text = "(dnes se počítač NEVYPNE)"
        End If
    End Sub

    Private Sub ComboBoxVytizenostSekundy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVytizenostSekundy.SelectedIndexChanged
        ' Uses the combo's Text, which after a selection holds the chosen item; for example, 30
        ' gives "(30s po pracovní době)".
        LabelSekundyPoPracDobe.Text = "(" & ComboBoxVytizenostSekundy.Text & "s po pracovní době)"
    End Sub

#Region "Vsechny dny stejne a mam 5dni v tydnu atd."
    Private Sub ButtonVsechnyDnyStejne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVsechnyDnyStejne.Click
        ' Turns on all seven day check boxes and copies Monday's hour and minute to the other six
        ' days. Monday's combo boxes are the source, so they must be set first.
        CheckBoxPo.Checked = True
        CheckBoxUt.Checked = True
        CheckBoxSt.Checked = True
        CheckBoxCt.Checked = True
        CheckBoxPa.Checked = True
        CheckBoxSo.Checked = True
        CheckBoxNe.Checked = True

        ComboBoxUtHod.Text = ComboBoxPoHod.Text
        ComboBoxUtMin.Text = ComboBoxPoMin.Text

        ComboBoxStHod.Text = ComboBoxPoHod.Text
        ComboBoxStMin.Text = ComboBoxPoMin.Text

        ComboBoxCtHod.Text = ComboBoxPoHod.Text
        ComboBoxCtMin.Text = ComboBoxPoMin.Text

        ComboBoxPaHod.Text = ComboBoxPoHod.Text
        ComboBoxPaMin.Text = ComboBoxPoMin.Text

        ComboBoxSoHod.Text = ComboBoxPoHod.Text
        ComboBoxSoMin.Text = ComboBoxPoMin.Text

        ComboBoxNeHod.Text = ComboBoxPoHod.Text
        ComboBoxNeMin.Text = ComboBoxPoMin.Text
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ButtonIndDny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIndDny.Click
        ' While the day list is open, the main-panel controls are taken out of the tab order, so
        ' Tab skips them.
        If GroupBoxDnyVtydnu.Visible = False Then
            GroupBoxDnyVtydnu.Visible = True
            ButtonIndDny.Text = "Skrýt &jednotlivé dny"
            CheckBoxVypinatPocitac.TabStop = False
            CheckBoxVyuzitiCPU.TabStop = False
            ComboBoxVytizenostProcenta.TabStop = False
            ComboBoxVytizenostSekundy.TabStop = False
            ButtonZobrazVyuzitiCPU.TabStop = False
            ComboBoxVarovaniPredemMinuty.TabStop = False
            ButtonIgnorovatVypnutiDnes.TabStop = False
        Else
            GroupBoxDnyVtydnu.Visible = False
            ButtonIndDny.Text = "Zobrazit &jednotlivé dny"
            CheckBoxVypinatPocitac.TabStop = True
            CheckBoxVyuzitiCPU.TabStop = True
            ComboBoxVytizenostProcenta.TabStop = True
            ComboBoxVytizenostSekundy.TabStop = True
            ButtonZobrazVyuzitiCPU.TabStop = True
            ComboBoxVarovaniPredemMinuty.TabStop = True
            ButtonIgnorovatVypnutiDnes.TabStop = True
            ' Restores the tab stops and moves focus back to this button once the group is hidden.
            ButtonIndDny.Focus()
        End If

    End Sub
#End Region

    Private Sub ComboBoxHodina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxHodina.SelectedIndexChanged
    End Sub

    Private Sub ComboBoxMinuta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMinuta.SelectedIndexChanged
    End Sub

    Private Sub ComboBoxPoHod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPoHod.SelectedIndexChanged

        ' Both Monday combos rebuild the same caption, so after each selection the button shows
        ' the Monday time it will copy; for example, 22 and 30 give "(22:30)".
        ButtonVsechnyDnyStejne.Text = "Nastavit všem dnům stejný čas (" & ComboBoxPoHod.Text & ":" & ComboBoxPoMin.Text & ")"
    End Sub

    Private Sub ComboBoxPoMin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPoMin.SelectedIndexChanged

        ButtonVsechnyDnyStejne.Text = "Nastavit všem dnům stejný čas (" & ComboBoxPoHod.Text & ":" & ComboBoxPoMin.Text & ")"
    End Sub

    Private Sub CheckBoxRozlisovatJednDnyAnoNe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRozlisovatJednDnyAnoNe.CheckedChanged
        ' With per-day times on, the single hour:minute pair is hidden and the button to edit the
        ' days appears. With it off, the reverse holds, so only one way of setting the time is
        ' visible at once.
        If CheckBoxRozlisovatJednDnyAnoNe.Checked = True Then
            LabelRozlisujemeDnyAnoNe.Text = "(rozlišování dnů ZAPNUTO)"
            ButtonZmenitRozlisvaniAnoNe.Visible = True
            ComboBoxHodina.Visible = False
            ComboBoxMinuta.Visible = False
            LabelDvojtecka.Visible = False
        Else
            LabelRozlisujemeDnyAnoNe.Text = "(rozlišování dnů VYPNUTO)"
            ButtonZmenitRozlisvaniAnoNe.Visible = False
            ComboBoxHodina.Visible = True
            ComboBoxMinuta.Visible = True
            LabelDvojtecka.Visible = True
        End If
    End Sub

#Region "Kopirovat DB"

    Private Sub ButtonZobrazVyuzitiCPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZobrazVyuzitiCPU.Click
        VyuzitiCPU.Show()
    End Sub

    Private Sub ButtonSlozkaKopie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlozkaKopie.Click
        ' Cancelling the dialog changes nothing. On OK the path is stored in PoleNastaveni(20)
        ' first and the text box is filled from there, so both hold the same string. Copying is
        ' switched on because a target was just chosen.
        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.PoleNastaveni(20) = OpenFileDialog2.FileName
            TextBoxCestaKopie.Text = Form1.PoleNastaveni(20)
            CheckBoxKopirovatDBanoNe.Checked = True
            LabelUlozitOtaznik.Visible = True
        End If
    End Sub

    Private Sub CheckBoxKopirovatDBanoNe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKopirovatDBanoNe.CheckedChanged

    End Sub

#End Region

#Region "Sitovy soubor nastaveni"


    Public Sub NactiNastaveniSitoveSoubor()

        Try
            ' File number 2 is used for both the read and the write. PoleNastaveni(9) holds the
            ' path of the source file.
            FileOpen(2, Form1.PoleNastaveni(9), OpenMode.Input)

            ' Reads lines into elements 1 to 20. LineInput throws at end of file, so a file with
            ' fewer than 20 lines jumps to the Catch. The elements already read keep the new
            ' lines, and the rest keep whatever they held before.
            For ConfigPromenna = 1 To 20

                PoleNastaveniSitoveSoubor(ConfigPromenna) = LineInput(2)
            Next
            FileClose()
        Catch ex As Exception
            ' FileClose with no argument closes every file opened through FileOpen, so number 2 is
            ' released whichever step failed.
            FileClose()
        End Try


        Try

            ' A first element of 0 or 1 characters skips the write and leaves the target file as
            ' it was. This includes an element that was never filled, since Len of Nothing is 0.
            If Len(PoleNastaveniSitoveSoubor(1)) > 1 Then
                FileOpen(2, cestaSetPCnviSitove, OpenMode.Output)

                ' The 20 elements are joined with vbNewLine, and PrintLine adds one more line
                ' break. The target therefore gets the same 20 lines in the same order as the
                ' source.
                PrintLine(2, PoleNastaveniSitoveSoubor(1) & vbNewLine & PoleNastaveniSitoveSoubor(2) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(3) & vbNewLine & PoleNastaveniSitoveSoubor(4) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(5) & vbNewLine & PoleNastaveniSitoveSoubor(6) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(7) & vbNewLine & PoleNastaveniSitoveSoubor(8) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(9) & vbNewLine & PoleNastaveniSitoveSoubor(10) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(11) & vbNewLine & PoleNastaveniSitoveSoubor(12) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(13) & vbNewLine & PoleNastaveniSitoveSoubor(14) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(15) & vbNewLine & PoleNastaveniSitoveSoubor(16) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(17) & vbNewLine & PoleNastaveniSitoveSoubor(18) & vbNewLine & _
                          PoleNastaveniSitoveSoubor(19) & vbNewLine & PoleNastaveniSitoveSoubor(20))
                FileClose(2)
            End If

        Catch ex As Exception
            ' A failed write is handled like a failed read: every open file is closed and the
            ' method returns normally.
            FileClose()
        End Try

    End Sub
#End Region

    Private Sub CheckBoxVypinatPocitac_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVypinatPocitac.CheckedChanged
        ' The warning label is visible exactly when shutting down is switched off.
        If CheckBoxVypinatPocitac.Checked = True Then
            LabelPozorNevypinam.Visible = False
        Else
            LabelPozorNevypinam.Visible = True
        End If
    End Sub

#Region "Nastaveni zmena, mam 5 dni v tydnu blink"
    Private Sub ButtonZmenitRozlisvaniAnoNe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZmenitRozlisvaniAnoNe.Click
        ' A width of 750 or less means the extra panel is not fully open, so both buttons are
        ' clicked from code. The first starts widening only if the width is exactly 402. The
        ' second toggles the day list whatever its current state. When the form is wide, the day
        ' list is opened only if it is hidden.
        If Width <= 750 Then
            ButtonDalsiNastaveni.PerformClick()
            ButtonIndDny.PerformClick()
        Else
            If GroupBoxDnyVtydnu.Visible = False Then
                ButtonIndDny.PerformClick()
            End If
        End If
        ' A running blink timer is switched to 350 ms, while a stopped one is started with its
        ' current interval.
        If TimerBlikaOtaznik.Enabled = True Then
            TimerBlikaOtaznik.Interval = 350
        Else
            TimerBlikaOtaznik.Enabled = True
        End If
        CheckBoxRozlisovatJednDnyAnoNe.ForeColor = Color.Red

    End Sub

    Private Sub TimerBlikaOtaznik_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBlikaOtaznik.Tick
        ' Flipping visibility on every tick makes the question mark blink at the timer's interval.
        If LabelOtaznikDnu.Visible = False Then
            LabelOtaznikDnu.Visible = True
        Else
            LabelOtaznikDnu.Visible = False
        End If
    End Sub

#End Region


#End Region

#Region "Nastaveni Pridano rucne"
    Private Sub CheckBoxJednorazove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxJednorazove.CheckedChanged

    End Sub

    ''' <summary>
    ''' The mark is set on key press and mouse click rather than in CheckedChanged, whose handler is
    ''' empty, so changing Checked from code does not show it.
    ''' </summary>
    Private Sub CheckBoxJednorazove_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBoxJednorazove.KeyPress
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxJednorazove_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxJednorazove.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub


    Private Sub RadioButtonCasPevny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCasPevny.CheckedChanged
    End Sub
#End Region

#Region "NastaveniCenyEnergie"
    Private Sub TextBoxEuro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEuro.TextChanged


    End Sub

    Private Sub TextBoxKoruny_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxKoruny.TextChanged


    End Sub
#End Region

#Region "Jednorazove vypnuti"
    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click
        ' Clicking this label flips the check box, acting as a second caption. Checked is changed
        ' from code here, so the KeyPress and MouseClick handlers do not run and the mark is shown
        ' explicitly.
        If CheckBoxJednorazove.Checked = False Then
            CheckBoxJednorazove.Checked = True
        Else
            CheckBoxJednorazove.Checked = False
        End If
        LabelUlozitOtaznik.Visible = True
    End Sub

#End Region

    Private Sub OpenFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog2.FileOk


    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub


End Class
