' Moves the settings form's choices to and from Form1.PoleNastaveni, a shared string array whose
' slots 1 to 21 each hold one setting, and writes those slots to the file named by
' Form1.cestaSetPCnvi. ulozitNastaveni reads every control into its slot and then rewrites the
' whole file. ZadejPredvolbyZnastaveni does the reverse: it copies slots back into the controls
' and decodes the fixed-position day strings in slots 16 and 17. The many small event handlers
' show LabelUlozitOtaznik once the user touches a setting, and a few also select a related radio
' button. Both methods and the file's line order follow the same slot numbers, so a new or moved
' setting has to change both methods together.
Partial Public Class nastaveni
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills slots 1 to 21 from the controls in slot order, then truncates and rewrites the
    ''' settings file. The array is updated before the file is opened, so if the write fails the
    ''' in-memory settings and the file on disk differ.
    ''' </summary>
    Sub ulozitNastaveni()

        Try
            'Typ počítače:

            If RadioButtonKancelarsky.Checked = True Then Form1.PoleNastaveni(1) = "kancelarsky"            '1
            If RadioButtonHerni.Checked = True Then Form1.PoleNastaveni(1) = "herni"
            If RadioButtonNotebook.Checked = True Then Form1.PoleNastaveni(1) = "notebook"
            If RadioButtonVlastniSpotreba.Checked = True Then Form1.PoleNastaveni(1) = "vlastni"

            ' Only surrounding spaces are removed; the custom consumption number is stored as text
            ' and is not checked to be numeric here.
            Form1.PoleNastaveni(2) = Trim(TextBoxVlastniSpotrebaCislo.Text)                                 '2

            'Měrná jednotka: Kc nebo Euro
            If RadioButtonKc.Checked = True Then Form1.PoleNastaveni(3) = "Kc"                              ' 3
            If RadioButtonEuro.Checked = True Then Form1.PoleNastaveni(3) = "Euro"

            ' Slots 4 and 5 hold the trimmed texts of the two price boxes, one for each currency.
            Form1.PoleNastaveni(4) = Trim(TextBoxKoruny.Text)                                               ' 4
            Form1.PoleNastaveni(5) = Trim(TextBoxEuro.Text)                                                 ' 5

            'Čas: pevný nebo síťový
            If RadioButtonCasPevny.Checked = True Then Form1.PoleNastaveni(6) = "caspevny"                ' 6
            If RadioButtonCasSitovy.Checked = True Then Form1.PoleNastaveni(6) = "cassitovy"

            'Čas vypnutí PC:
            Form1.PoleNastaveni(7) = ComboBoxHodina.Text                                                ' 7
            Form1.PoleNastaveni(8) = ComboBoxMinuta.Text                                                ' 8

            ' Slot 9 also changes as soon as a file is picked in ButtonSlozka_Click, before any
            ' save happens.
            Form1.PoleNastaveni(9) = TextBoxSlozkaCesta.Text                                            ' 9

            'Vypínat PC až když není vytížený CPU:
            If CheckBoxVypinatPocitac.Checked = True Then Form1.PoleNastaveni(10) = "anovyp" Else Form1.PoleNastaveni(10) = "nevyp" ' 10
            If CheckBoxVyuzitiCPU.Checked = True Then Form1.PoleNastaveni(11) = "anoakt" Else Form1.PoleNastaveni(11) = "neakt"     ' 11

            Form1.PoleNastaveni(12) = ComboBoxVytizenostProcenta.Text                                   ' 12
            Form1.PoleNastaveni(13) = ComboBoxVytizenostSekundy.Text                                    ' 13
            Form1.PoleNastaveni(14) = ComboBoxVarovaniPredemMinuty.Text                                 ' 14
            ' Slot 15 stores DnesIgnorovatVypDatum as it is. On load it is compared with
            ' CasTedMujDatum(), so both must produce text in the same format for the comparison to
            ' match.
            Form1.PoleNastaveni(15) = DnesIgnorovatVypDatum                                             ' 15

            ' Builds a 7-character mask with Monday first. For example, only Monday and Friday
            ' checked gives "1000100", and character n is read back as day n.
            Dim tmpDni As String = ""
            ' The first day uses plain assignment rather than &=, so the mask always starts fresh
            ' at one character.
            If CheckBoxPo.Checked = True Then tmpDni = "1" Else tmpDni = "0"
            If CheckBoxUt.Checked = True Then tmpDni &= "1" Else tmpDni &= "0"
            If CheckBoxSt.Checked = True Then tmpDni &= "1" Else tmpDni &= "0"
            If CheckBoxCt.Checked = True Then tmpDni &= "1" Else tmpDni &= "0"
            If CheckBoxPa.Checked = True Then tmpDni &= "1" Else tmpDni &= "0"
            If CheckBoxSo.Checked = True Then tmpDni &= "1" Else tmpDni &= "0"
            If CheckBoxNe.Checked = True Then tmpDni &= "1" Else tmpDni &= "0"

            Form1.PoleNastaveni(16) = tmpDni

            ' tímhletím uděláme string, který uchovává časy vypínání ve všech dnech, pokud je zadá uživatel a aplikace je má zahrnout:
            Dim tmpVsechnydny As String = ""
            ' Joins seven "HH:MM" pairs, Monday to Sunday, with ";". With two-character texts the
            ' result is 41 characters, for example "22:30;22:30;…". The loader reads these by
            ' fixed offsets, so every hour and minute text must be exactly two characters; a
            ' one-character "7" shifts every later day by one position.
            tmpVsechnydny = ComboBoxPoHod.Text & ":" & ComboBoxPoMin.Text & ";" & ComboBoxUtHod.Text & ":" & ComboBoxUtMin.Text & _
                ";" & ComboBoxStHod.Text & ":" & ComboBoxStMin.Text & ";" & ComboBoxCtHod.Text & ":" & ComboBoxCtMin.Text & _
                ";" & ComboBoxPaHod.Text & ":" & ComboBoxPaMin.Text & ";" & ComboBoxSoHod.Text & ":" & ComboBoxSoMin.Text & _
                ";" & ComboBoxNeHod.Text & ":" & ComboBoxNeMin.Text

            Form1.PoleNastaveni(17) = tmpVsechnydny

            ' Slot 18 decides whether the per-day times apply. The label that describes this state
            ' is refreshed only on load, not here.
            If CheckBoxRozlisovatJednDnyAnoNe.Checked = True Then Form1.PoleNastaveni(18) = "anodel" Else Form1.PoleNastaveni(18) = "nedel"           ' 18

            ' Slots 19 and 20 hold the copy switch and its target path; the path is stored
            ' untrimmed.
            If CheckBoxKopirovatDBanoNe.Checked = True Then Form1.PoleNastaveni(19) = "anokopirovat" Else Form1.PoleNastaveni(19) = "nekopirovat"  ' 19

            Form1.PoleNastaveni(20) = TextBoxCestaKopie.Text                                                                                        ' 20

            ' Slot 21 uses mixed-case words; the loader's Case labels must use the same spelling.
            If CheckBoxJednorazove.Checked = True Then Form1.PoleNastaveni(21) = "AnoJednorazove" Else Form1.PoleNastaveni(21) = "NeJednorazove"    ' 21

            '-----------------------------------------------------------------------------------------------

            FileOpen(2, Form1.cestaSetPCnvi, OpenMode.Output)                   ' ukládání
            ' File number 2 was opened for Output, which empties any existing file. PrintLine then
            ' writes the 21 slots joined by vbCrLf and adds a final line break, so the file has
            ' one line per slot in slot order and slot 0 is not written.
            PrintLine(2, Form1.PoleNastaveni(1) & vbCrLf _
                              & Form1.PoleNastaveni(2) & vbCrLf _
                              & Form1.PoleNastaveni(3) & vbCrLf _
                              & Form1.PoleNastaveni(4) & vbCrLf _
                              & Form1.PoleNastaveni(5) & vbCrLf _
                              & Form1.PoleNastaveni(6) & vbCrLf _
                              & Form1.PoleNastaveni(7) & vbCrLf _
                              & Form1.PoleNastaveni(8) & vbCrLf _
                              & Form1.PoleNastaveni(9) & vbCrLf _
                              & Form1.PoleNastaveni(10) & vbCrLf _
                              & Form1.PoleNastaveni(11) & vbCrLf _
                              & Form1.PoleNastaveni(12) & vbCrLf _
                              & Form1.PoleNastaveni(13) & vbCrLf _
                              & Form1.PoleNastaveni(14) & vbCrLf _
                              & Form1.PoleNastaveni(15) & vbCrLf _
                              & Form1.PoleNastaveni(16) & vbCrLf _
                              & Form1.PoleNastaveni(17) & vbCrLf _
                              & Form1.PoleNastaveni(18) & vbCrLf _
                              & Form1.PoleNastaveni(19) & vbCrLf _
                              & Form1.PoleNastaveni(20) & vbCrLf _
                              & Form1.PoleNastaveni(21))
            ' Releases file number 2 so the file can be opened again, for example by a later save.
            FileClose(2)
        Catch ex As Exception
            ' Any failure in the conversions or the file write only shows its message; the method
            ' returns normally, and the caller is not told that saving failed.
            MessageBox.Show(ex.Message)
            ' FileClose with no arguments closes every file opened through FileOpen. This also
            ' closes file 2 if the exception happened after it was opened.
            FileClose()
        End Try


    End Sub

    ''' <summary>
    ''' Pushes slot values into the controls without reading the file, so the array must already be
    ''' filled before this is called. A slot value that matches no Case leaves that control's state
    ''' as it was.
    ''' </summary>
    Sub ZadejPredvolbyZnastaveni()
        ' zadávají se předvolby uchovávají se v poli a jako text se zadají do kontrolek:

        Select Case Form1.PoleNastaveni(1)               '1
            Case "kancelarsky"
                RadioButtonKancelarsky.Checked = True
            Case "herni"
                RadioButtonHerni.Checked = True
            Case "notebook"
                RadioButtonNotebook.Checked = True
            Case "vlastni"
                RadioButtonVlastniSpotreba.Checked = True
        End Select

        ' The text boxes and combo boxes below take their slot text as it is, with no conversion
        ' or checks.
        TextBoxVlastniSpotrebaCislo.Text = Form1.PoleNastaveni(2)       '2

        Select Case Form1.PoleNastaveni(3)              '3
            Case "Kc"
                RadioButtonKc.Checked = True
            Case "Euro"
                RadioButtonEuro.Checked = True
        End Select

        TextBoxKoruny.Text = Form1.PoleNastaveni(4)                 '4
        TextBoxEuro.Text = Form1.PoleNastaveni(5)                   '5

        ' Slot 6 chooses between a fixed time and the file-based mode that ButtonSlozka_Click also
        ' selects.
        Select Case Form1.PoleNastaveni(6)              '6
            Case "caspevny"
                RadioButtonCasPevny.Checked = True
            Case "cassitovy"
                RadioButtonCasSitovy.Checked = True
        End Select


        ' These assignments come from code, whereas the TextUpdate handlers near the end of the
        ' file revert edits the user types. As a result, the loaded values stay in the boxes.
        ComboBoxHodina.Text = Form1.PoleNastaveni(7)            ' 7
        ComboBoxMinuta.Text = Form1.PoleNastaveni(8)            ' 8

        TextBoxSlozkaCesta.Text = Form1.PoleNastaveni(9)            ' 9

        ' Only "anovyp" and "nevyp" are recognised; any other value leaves the checkbox as it was.
        Select Case Form1.PoleNastaveni(10)                                       '10
            Case "anovyp"
                CheckBoxVypinatPocitac.Checked = True

            Case "nevyp"
                CheckBoxVypinatPocitac.Checked = False

        End Select

        Select Case Form1.PoleNastaveni(11)                                       '11
            Case "anoakt"
                CheckBoxVyuzitiCPU.Checked = True

            Case "neakt"
                CheckBoxVyuzitiCPU.Checked = False

        End Select

        ' Slot 12 is also the value that ComboBoxVytizenostProcenta_TextUpdate restores when the
        ' user types into that box.
        ComboBoxVytizenostProcenta.Text = Form1.PoleNastaveni(12)     '12
        ComboBoxVytizenostSekundy.Text = Form1.PoleNastaveni(13)      '13
        ComboBoxVarovaniPredemMinuty.Text = Form1.PoleNastaveni(14)   '14

        ' Equality means the stored date is today. For example, if both sides give the same date
        ' text, the label says the computer will not shut down today.
        If Form1.PoleNastaveni(15) = CasTedMujDatum() Then
            LabelVypneDnesAnoNe.Text = "(dnes se počítač NEVYPNE)"
        Else
            LabelVypneDnesAnoNe.Text = "(dnes se počítač vypne)"
        End If

        ' Mid returns an empty string when the start position is past the end of the text. A mask
        ' shorter than 7 characters therefore unchecks the missing days instead of raising an
        ' error.
        If Mid(Form1.PoleNastaveni(16), 1, 1) = "1" Then CheckBoxPo.Checked = True Else CheckBoxPo.Checked = False
        If Mid(Form1.PoleNastaveni(16), 2, 1) = "1" Then CheckBoxUt.Checked = True Else CheckBoxUt.Checked = False
        If Mid(Form1.PoleNastaveni(16), 3, 1) = "1" Then CheckBoxSt.Checked = True Else CheckBoxSt.Checked = False
        If Mid(Form1.PoleNastaveni(16), 4, 1) = "1" Then CheckBoxCt.Checked = True Else CheckBoxCt.Checked = False
        If Mid(Form1.PoleNastaveni(16), 5, 1) = "1" Then CheckBoxPa.Checked = True Else CheckBoxPa.Checked = False
        If Mid(Form1.PoleNastaveni(16), 6, 1) = "1" Then CheckBoxSo.Checked = True Else CheckBoxSo.Checked = False
        If Mid(Form1.PoleNastaveni(16), 7, 1) = "1" Then CheckBoxNe.Checked = True Else CheckBoxNe.Checked = False

        ' Day k, counting Monday as 0, has its hour at position 6k+1 and its minute at 6k+4. For
        ' example, Wednesday (k=2) reads positions 13 and 16; with "22:30;…" Monday gets "22" from
        ' position 1 and "30" from position 4.
        ComboBoxPoHod.Text = Mid(Form1.PoleNastaveni(17), 1, 2)
        ComboBoxPoMin.Text = Mid(Form1.PoleNastaveni(17), 4, 2)

        ComboBoxUtHod.Text = Mid(Form1.PoleNastaveni(17), 7, 2)
        ComboBoxUtMin.Text = Mid(Form1.PoleNastaveni(17), 10, 2)

        ComboBoxStHod.Text = Mid(Form1.PoleNastaveni(17), 13, 2)
        ComboBoxStMin.Text = Mid(Form1.PoleNastaveni(17), 16, 2)

        ComboBoxCtHod.Text = Mid(Form1.PoleNastaveni(17), 19, 2)
        ComboBoxCtMin.Text = Mid(Form1.PoleNastaveni(17), 22, 2)

        ComboBoxPaHod.Text = Mid(Form1.PoleNastaveni(17), 25, 2)
        ComboBoxPaMin.Text = Mid(Form1.PoleNastaveni(17), 28, 2)

        ComboBoxSoHod.Text = Mid(Form1.PoleNastaveni(17), 31, 2)
        ComboBoxSoMin.Text = Mid(Form1.PoleNastaveni(17), 34, 2)

        ComboBoxNeHod.Text = Mid(Form1.PoleNastaveni(17), 37, 2)
        ComboBoxNeMin.Text = Mid(Form1.PoleNastaveni(17), 40, 2)
        ' Uses the Monday combos' text, so it comes after they are filled from slot 17.
        ButtonVsechnyDnyStejne.Text = "Nastavit všem dnům stejný čas (" & ComboBoxPoHod.Text & ":" & ComboBoxPoMin.Text & ")"

        ' Besides the checkbox, this also sets the label text describing whether day-by-day times
        ' are on.
        Select Case Form1.PoleNastaveni(18)                                       '18
            Case "nedel"
                CheckBoxRozlisovatJednDnyAnoNe.Checked = False
                LabelRozlisujemeDnyAnoNe.Text = "(rozlišování dnů VYPNUTO)"
            Case "anodel"
                CheckBoxRozlisovatJednDnyAnoNe.Checked = True
                LabelRozlisujemeDnyAnoNe.Text = "(rozlišování dnů ZAPNUTO)"
        End Select

        ' Slot 19 is restored here and slot 20, the copy path, right after it.
        Select Case Form1.PoleNastaveni(19)                                       '19
            Case "anokopirovat"
                CheckBoxKopirovatDBanoNe.Checked = True

            Case "nekopirovat"
                CheckBoxKopirovatDBanoNe.Checked = False

        End Select

        TextBoxCestaKopie.Text = Form1.PoleNastaveni(20)  '20

        ' The labels must be spelled exactly as ulozitNastaveni writes them to slot 21.
        Select Case Form1.PoleNastaveni(21)                                       '21
            Case "AnoJednorazove"
                CheckBoxJednorazove.Checked = True

            Case "NeJednorazove"
                CheckBoxJednorazove.Checked = False

        End Select

    End Sub

    ''' <summary>
    ''' Typing a custom consumption value also selects the custom option, so the typed number is the
    ''' one that applies when saved.
    ''' </summary>
    Private Sub TextBoxVlastniSpotrebaCislo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxVlastniSpotrebaCislo.KeyPress
        RadioButtonVlastniSpotreba.Checked = True
        ' A visible LabelUlozitOtaznik marks unsaved changes. Nothing in this file hides it again,
        ' including a successful save.
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub TextBoxKoruny_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxKoruny.KeyPress
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub TextBoxEuro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEuro.KeyPress
        LabelUlozitOtaznik.Visible = True
    End Sub

    ''' <summary>
    ''' These handlers react only to mouse clicks. Changing the same controls with the keyboard does
    ''' not show the unsaved-changes label.
    ''' </summary>
    Private Sub RadioButtonKancelarsky_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonKancelarsky.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub RadioButtonHerni_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonHerni.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub RadioButtonNotebook_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonNotebook.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub RadioButtonEuro_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonEuro.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub RadioButtonKc_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonKc.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub RadioButtonCasPevny_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonCasPevny.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub RadioButtonCasSitovy_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButtonCasSitovy.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    ''' <summary>
    ''' Clicking the fixed hour combo switches the time mode to fixed, so the chosen hour is the one
    ''' that takes effect.
    ''' </summary>
    Private Sub ComboBoxHodina_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxHodina.MouseClick
        LabelUlozitOtaznik.Visible = True
        RadioButtonCasPevny.Checked = True
    End Sub

    ''' <summary>
    ''' Same as the hour box: clicking the minute box also selects fixed-time mode.
    ''' </summary>
    Private Sub ComboBoxMinuta_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxMinuta.MouseClick
        LabelUlozitOtaznik.Visible = True
        RadioButtonCasPevny.Checked = True
    End Sub

    ''' <summary>
    ''' Each checkbox handler from here to the end of this group only reveals the unsaved-changes
    ''' label; the checked state itself is read when ulozitNastaveni runs.
    ''' </summary>
    Private Sub CheckBoxVypinatPocitac_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxVypinatPocitac.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxVyuzitiCPU_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxVyuzitiCPU.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxVytizenostProcenta_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxVytizenostProcenta.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxVytizenostSekundy_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxVytizenostSekundy.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxVarovaniPredemMinuty_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxVarovaniPredemMinuty.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxRozlisovatJednDnyAnoNe_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxRozlisovatJednDnyAnoNe.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    ''' <summary>
    ''' The day checkboxes feed the 7-character mask in slot 16 only when the settings are saved.
    ''' </summary>
    Private Sub CheckBoxPo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxPo.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxUt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxUt.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxSt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxSt.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxCt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxCt.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxPa_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxPa.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxSo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxSo.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub CheckBoxNe_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxNe.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    ''' <summary>
    ''' The per-day hour and minute boxes feed the slot 17 string. Clicking them only marks the form
    ''' as changed.
    ''' </summary>
    Private Sub ComboBoxPoHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxPoHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxPoMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxPoMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxUtHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxUtHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxUtMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxUtMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxStHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxStHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxStMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxStMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxCtHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxCtHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxCtMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxCtMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxPaHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxPaHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxPaMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxPaMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxSoHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSoHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxSoMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxSoMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxNeHod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxNeHod.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub

    Private Sub ComboBoxNeMin_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxNeMin.MouseClick
        LabelUlozitOtaznik.Visible = True
    End Sub


    ''' <summary>
    ''' The copy checkbox follows the same pattern; its path box is not watched by any handler here.
    ''' </summary>
    Private Sub CheckBoxKopirovatDBanoNe_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBoxKopirovatDBanoNe.MouseClick
        LabelUlozitOtaznik.Visible = True

    End Sub


    ''' <summary>
    ''' When the user confirms the dialog, the chosen file path goes into slot 9 at once, and
    ''' file-based time mode is selected. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub ButtonSlozka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlozka.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The array is updated right away, but the file on disk changes only when
            ' ulozitNastaveni runs.
            Form1.PoleNastaveni(9) = OpenFileDialog1.FileName
            TextBoxSlozkaCesta.Text = Form1.PoleNastaveni(9)
            RadioButtonCasSitovy.Checked = True
            LabelUlozitOtaznik.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Any typed edit is replaced by the text of slot 7, the last loaded or saved hour, so typing
    ''' cannot change the value. Picking from the list is what changes the value.
    ''' </summary>
    Private Sub ComboBoxHodina_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxHodina.TextUpdate
        ComboBoxHodina.Text = Form1.PoleNastaveni(7)
    End Sub

    ''' <summary>
    ''' Same rule as the hour box, but restoring slot 8.
    ''' </summary>
    Private Sub ComboBoxMinuta_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMinuta.TextUpdate
        ComboBoxMinuta.Text = Form1.PoleNastaveni(8)
    End Sub

    ''' <summary>
    ''' Same rule for the CPU-load percentage, restoring slot 12.
    ''' </summary>
    Private Sub ComboBoxVytizenostProcenta_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVytizenostProcenta.TextUpdate
        ComboBoxVytizenostProcenta.Text = Form1.PoleNastaveni(12)
    End Sub

End Class
