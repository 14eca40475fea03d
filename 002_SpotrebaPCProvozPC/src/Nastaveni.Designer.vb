Partial Class nastaveni
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(nastaveni))
        Me.RadioButtonKancelarsky = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHerni = New System.Windows.Forms.RadioButton()
        Me.RadioButtonNotebook = New System.Windows.Forms.RadioButton()
        Me.RadioButtonKc = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEuro = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxKoruny = New System.Windows.Forms.TextBox()
        Me.TextBoxEuro = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBoxTypPC = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxVlastniSpotrebaCislo = New System.Windows.Forms.TextBox()
        Me.RadioButtonVlastniSpotreba = New System.Windows.Forms.RadioButton()
        Me.GroupBoxMena = New System.Windows.Forms.GroupBox()
        Me.GroupBoxVypinac = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ButtonZmenitRozlisvaniAnoNe = New System.Windows.Forms.Button()
        Me.CheckBoxJednorazove = New System.Windows.Forms.CheckBox()
        Me.TextBoxCestaKopie = New System.Windows.Forms.TextBox()
        Me.ButtonSlozkaKopie = New System.Windows.Forms.Button()
        Me.CheckBoxKopirovatDBanoNe = New System.Windows.Forms.CheckBox()
        Me.TextBoxSlozkaCesta = New System.Windows.Forms.TextBox()
        Me.ButtonSlozka = New System.Windows.Forms.Button()
        Me.LabelDvojtecka = New System.Windows.Forms.Label()
        Me.ComboBoxMinuta = New System.Windows.Forms.ComboBox()
        Me.ComboBoxHodina = New System.Windows.Forms.ComboBox()
        Me.RadioButtonCasSitovy = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCasPevny = New System.Windows.Forms.RadioButton()
        Me.ButtonUlozit = New System.Windows.Forms.Button()
        Me.LabelUlozitOtaznik = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonZavrit = New System.Windows.Forms.Button()
        Me.ButtonDalsiNastaveni = New System.Windows.Forms.Button()
        Me.TimerPosuvSirkyOknaVelke = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPosuvSirkyOknaMale = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxNastaveniDalsi = New System.Windows.Forms.GroupBox()
        Me.GroupBoxDnyVtydnu = New System.Windows.Forms.GroupBox()
        Me.LabelOtaznikDnu = New System.Windows.Forms.Label()
        Me.CheckBoxRozlisovatJednDnyAnoNe = New System.Windows.Forms.CheckBox()
        Me.ButtonVsechnyDnyStejne = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBoxNeMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxNeHod = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBoxSoMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSoHod = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBoxPaMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPaHod = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBoxCtMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCtHod = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxStMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxStHod = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxUtMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxUtHod = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxPoMin = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPoHod = New System.Windows.Forms.ComboBox()
        Me.CheckBoxNe = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPa = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCt = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSt = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUt = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPo = New System.Windows.Forms.CheckBox()
        Me.ButtonZobrazVyuzitiCPU = New System.Windows.Forms.Button()
        Me.LabelSekundyPoPracDobe = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonIgnorovatVypnutiDnes = New System.Windows.Forms.Button()
        Me.LabelVypneDnesAnoNe = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxVarovaniPredemMinuty = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxVytizenostSekundy = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxVytizenostProcenta = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBoxVyuzitiCPU = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVypinatPocitac = New System.Windows.Forms.CheckBox()
        Me.ButtonIndDny = New System.Windows.Forms.Button()
        Me.LabelRozlisujemeDnyAnoNe = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.LabelPozorNevypinam = New System.Windows.Forms.Label()
        Me.TimerBlikaOtaznik = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxTypPC.SuspendLayout()
        Me.GroupBoxMena.SuspendLayout()
        Me.GroupBoxVypinac.SuspendLayout()
        Me.GroupBoxNastaveniDalsi.SuspendLayout()
        Me.GroupBoxDnyVtydnu.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButtonKancelarsky
        '
        Me.RadioButtonKancelarsky.AutoSize = True
        Me.RadioButtonKancelarsky.Location = New System.Drawing.Point(14, 36)
        Me.RadioButtonKancelarsky.Name = "RadioButtonKancelarsky"
        Me.RadioButtonKancelarsky.Size = New System.Drawing.Size(166, 24)
        Me.RadioButtonKancelarsky.TabIndex = 0
        Me.RadioButtonKancelarsky.Text = "k&ancelářský (běžný)"
        Me.RadioButtonKancelarsky.UseVisualStyleBackColor = True
        '
        'RadioButtonHerni
        '
        Me.RadioButtonHerni.AutoSize = True
        Me.RadioButtonHerni.Location = New System.Drawing.Point(14, 59)
        Me.RadioButtonHerni.Name = "RadioButtonHerni"
        Me.RadioButtonHerni.Size = New System.Drawing.Size(132, 24)
        Me.RadioButtonHerni.TabIndex = 1
        Me.RadioButtonHerni.Text = "&herní (výkonný)"
        Me.RadioButtonHerni.UseVisualStyleBackColor = True
        '
        'RadioButtonNotebook
        '
        Me.RadioButtonNotebook.AutoSize = True
        Me.RadioButtonNotebook.Location = New System.Drawing.Point(14, 82)
        Me.RadioButtonNotebook.Name = "RadioButtonNotebook"
        Me.RadioButtonNotebook.Size = New System.Drawing.Size(94, 24)
        Me.RadioButtonNotebook.TabIndex = 2
        Me.RadioButtonNotebook.Text = "&notebook"
        Me.RadioButtonNotebook.UseVisualStyleBackColor = True
        '
        'RadioButtonKc
        '
        Me.RadioButtonKc.AutoSize = True
        Me.RadioButtonKc.Location = New System.Drawing.Point(14, 35)
        Me.RadioButtonKc.Name = "RadioButtonKc"
        Me.RadioButtonKc.Size = New System.Drawing.Size(45, 24)
        Me.RadioButtonKc.TabIndex = 5
        Me.RadioButtonKc.Text = "&Kč"
        Me.RadioButtonKc.UseVisualStyleBackColor = True
        '
        'RadioButtonEuro
        '
        Me.RadioButtonEuro.AutoSize = True
        Me.RadioButtonEuro.Location = New System.Drawing.Point(14, 60)
        Me.RadioButtonEuro.Name = "RadioButtonEuro"
        Me.RadioButtonEuro.Size = New System.Drawing.Size(36, 24)
        Me.RadioButtonEuro.TabIndex = 7
        Me.RadioButtonEuro.Text = "&€"
        Me.RadioButtonEuro.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(86, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "cena 1kWh:"
        '
        'TextBoxKoruny
        '
        Me.TextBoxKoruny.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBoxKoruny.Location = New System.Drawing.Point(180, 39)
        Me.TextBoxKoruny.Name = "TextBoxKoruny"
        Me.TextBoxKoruny.Size = New System.Drawing.Size(55, 22)
        Me.TextBoxKoruny.TabIndex = 6
        Me.TextBoxKoruny.Text = "5,5"
        Me.TextBoxKoruny.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxEuro
        '
        Me.TextBoxEuro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBoxEuro.Location = New System.Drawing.Point(180, 62)
        Me.TextBoxEuro.Name = "TextBoxEuro"
        Me.TextBoxEuro.Size = New System.Drawing.Size(55, 22)
        Me.TextBoxEuro.TabIndex = 8
        Me.TextBoxEuro.Text = "0,2"
        Me.TextBoxEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(86, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "cena 1kWh:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(231, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Kč"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(233, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "€"
        '
        'GroupBoxTypPC
        '
        Me.GroupBoxTypPC.Controls.Add(Me.Label1)
        Me.GroupBoxTypPC.Controls.Add(Me.TextBoxVlastniSpotrebaCislo)
        Me.GroupBoxTypPC.Controls.Add(Me.RadioButtonVlastniSpotreba)
        Me.GroupBoxTypPC.Controls.Add(Me.RadioButtonHerni)
        Me.GroupBoxTypPC.Controls.Add(Me.RadioButtonKancelarsky)
        Me.GroupBoxTypPC.Controls.Add(Me.RadioButtonNotebook)
        Me.GroupBoxTypPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxTypPC.Location = New System.Drawing.Point(27, 12)
        Me.GroupBoxTypPC.Name = "GroupBoxTypPC"
        Me.GroupBoxTypPC.Size = New System.Drawing.Size(339, 144)
        Me.GroupBoxTypPC.TabIndex = 1
        Me.GroupBoxTypPC.TabStop = False
        Me.GroupBoxTypPC.Text = "Typ počítače:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(241, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "(Wh)"
        '
        'TextBoxVlastniSpotrebaCislo
        '
        Me.TextBoxVlastniSpotrebaCislo.Location = New System.Drawing.Point(161, 103)
        Me.TextBoxVlastniSpotrebaCislo.Name = "TextBoxVlastniSpotrebaCislo"
        Me.TextBoxVlastniSpotrebaCislo.Size = New System.Drawing.Size(74, 26)
        Me.TextBoxVlastniSpotrebaCislo.TabIndex = 4
        Me.TextBoxVlastniSpotrebaCislo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioButtonVlastniSpotreba
        '
        Me.RadioButtonVlastniSpotreba.AutoSize = True
        Me.RadioButtonVlastniSpotreba.Location = New System.Drawing.Point(14, 104)
        Me.RadioButtonVlastniSpotreba.Name = "RadioButtonVlastniSpotreba"
        Me.RadioButtonVlastniSpotreba.Size = New System.Drawing.Size(142, 24)
        Me.RadioButtonVlastniSpotreba.TabIndex = 3
        Me.RadioButtonVlastniSpotreba.TabStop = True
        Me.RadioButtonVlastniSpotreba.Text = "&vlastní spotřeba:"
        Me.RadioButtonVlastniSpotreba.UseVisualStyleBackColor = True
        '
        'GroupBoxMena
        '
        Me.GroupBoxMena.Controls.Add(Me.Label7)
        Me.GroupBoxMena.Controls.Add(Me.RadioButtonKc)
        Me.GroupBoxMena.Controls.Add(Me.RadioButtonEuro)
        Me.GroupBoxMena.Controls.Add(Me.Label6)
        Me.GroupBoxMena.Controls.Add(Me.Label4)
        Me.GroupBoxMena.Controls.Add(Me.TextBoxEuro)
        Me.GroupBoxMena.Controls.Add(Me.TextBoxKoruny)
        Me.GroupBoxMena.Controls.Add(Me.Label5)
        Me.GroupBoxMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxMena.Location = New System.Drawing.Point(27, 177)
        Me.GroupBoxMena.Name = "GroupBoxMena"
        Me.GroupBoxMena.Size = New System.Drawing.Size(339, 102)
        Me.GroupBoxMena.TabIndex = 2
        Me.GroupBoxMena.TabStop = False
        Me.GroupBoxMena.Text = "Měna:"
        '
        'GroupBoxVypinac
        '
        Me.GroupBoxVypinac.Controls.Add(Me.Label21)
        Me.GroupBoxVypinac.Controls.Add(Me.ButtonZmenitRozlisvaniAnoNe)
        Me.GroupBoxVypinac.Controls.Add(Me.CheckBoxJednorazove)
        Me.GroupBoxVypinac.Controls.Add(Me.TextBoxCestaKopie)
        Me.GroupBoxVypinac.Controls.Add(Me.ButtonSlozkaKopie)
        Me.GroupBoxVypinac.Controls.Add(Me.CheckBoxKopirovatDBanoNe)
        Me.GroupBoxVypinac.Controls.Add(Me.TextBoxSlozkaCesta)
        Me.GroupBoxVypinac.Controls.Add(Me.ButtonSlozka)
        Me.GroupBoxVypinac.Controls.Add(Me.LabelDvojtecka)
        Me.GroupBoxVypinac.Controls.Add(Me.ComboBoxMinuta)
        Me.GroupBoxVypinac.Controls.Add(Me.ComboBoxHodina)
        Me.GroupBoxVypinac.Controls.Add(Me.RadioButtonCasSitovy)
        Me.GroupBoxVypinac.Controls.Add(Me.RadioButtonCasPevny)
        Me.GroupBoxVypinac.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxVypinac.Location = New System.Drawing.Point(27, 304)
        Me.GroupBoxVypinac.Name = "GroupBoxVypinac"
        Me.GroupBoxVypinac.Size = New System.Drawing.Size(339, 197)
        Me.GroupBoxVypinac.TabIndex = 3
        Me.GroupBoxVypinac.TabStop = False
        Me.GroupBoxVypinac.Text = "Vypínat počítač:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(126, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(207, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "- po vypnutí PC se nebude dál PC vypínat"
        '
        'ButtonZmenitRozlisvaniAnoNe
        '
        Me.ButtonZmenitRozlisvaniAnoNe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonZmenitRozlisvaniAnoNe.ForeColor = System.Drawing.Color.Olive
        Me.ButtonZmenitRozlisvaniAnoNe.Location = New System.Drawing.Point(147, 38)
        Me.ButtonZmenitRozlisvaniAnoNe.Name = "ButtonZmenitRozlisvaniAnoNe"
        Me.ButtonZmenitRozlisvaniAnoNe.Size = New System.Drawing.Size(169, 41)
        Me.ButtonZmenitRozlisvaniAnoNe.TabIndex = 10
        Me.ButtonZmenitRozlisvaniAnoNe.Text = "změnit rozlišování jednotlivých dnů?"
        Me.ButtonZmenitRozlisvaniAnoNe.UseVisualStyleBackColor = True
        Me.ButtonZmenitRozlisvaniAnoNe.Visible = False
        '
        'CheckBoxJednorazove
        '
        Me.CheckBoxJednorazove.AutoSize = True
        Me.CheckBoxJednorazove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxJednorazove.Location = New System.Drawing.Point(14, 19)
        Me.CheckBoxJednorazove.Name = "CheckBoxJednorazove"
        Me.CheckBoxJednorazove.Size = New System.Drawing.Size(119, 24)
        Me.CheckBoxJednorazove.TabIndex = 8
        Me.CheckBoxJednorazove.Text = "Jednorázově"
        Me.CheckBoxJednorazove.UseVisualStyleBackColor = True
        '
        'TextBoxCestaKopie
        '
        Me.TextBoxCestaKopie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBoxCestaKopie.Location = New System.Drawing.Point(14, 165)
        Me.TextBoxCestaKopie.Name = "TextBoxCestaKopie"
        Me.TextBoxCestaKopie.ReadOnly = True
        Me.TextBoxCestaKopie.Size = New System.Drawing.Size(302, 22)
        Me.TextBoxCestaKopie.TabIndex = 17
        Me.TextBoxCestaKopie.Text = "\\"
        '
        'ButtonSlozkaKopie
        '
        Me.ButtonSlozkaKopie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonSlozkaKopie.Location = New System.Drawing.Point(218, 138)
        Me.ButtonSlozkaKopie.Name = "ButtonSlozkaKopie"
        Me.ButtonSlozkaKopie.Size = New System.Drawing.Size(98, 23)
        Me.ButtonSlozkaKopie.TabIndex = 16
        Me.ButtonSlozkaKopie.Text = "vybrat složku"
        Me.ButtonSlozkaKopie.UseVisualStyleBackColor = True
        '
        'CheckBoxKopirovatDBanoNe
        '
        Me.CheckBoxKopirovatDBanoNe.AutoSize = True
        Me.CheckBoxKopirovatDBanoNe.Location = New System.Drawing.Point(14, 137)
        Me.CheckBoxKopirovatDBanoNe.Name = "CheckBoxKopirovatDBanoNe"
        Me.CheckBoxKopirovatDBanoNe.Size = New System.Drawing.Size(128, 24)
        Me.CheckBoxKopirovatDBanoNe.TabIndex = 15
        Me.CheckBoxKopirovatDBanoNe.Text = "kopírovat časy"
        Me.CheckBoxKopirovatDBanoNe.UseVisualStyleBackColor = True
        '
        'TextBoxSlozkaCesta
        '
        Me.TextBoxSlozkaCesta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBoxSlozkaCesta.Location = New System.Drawing.Point(14, 109)
        Me.TextBoxSlozkaCesta.Name = "TextBoxSlozkaCesta"
        Me.TextBoxSlozkaCesta.ReadOnly = True
        Me.TextBoxSlozkaCesta.Size = New System.Drawing.Size(302, 22)
        Me.TextBoxSlozkaCesta.TabIndex = 14
        Me.TextBoxSlozkaCesta.Text = "\\"
        '
        'ButtonSlozka
        '
        Me.ButtonSlozka.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonSlozka.Location = New System.Drawing.Point(218, 82)
        Me.ButtonSlozka.Name = "ButtonSlozka"
        Me.ButtonSlozka.Size = New System.Drawing.Size(98, 23)
        Me.ButtonSlozka.TabIndex = 13
        Me.ButtonSlozka.Text = "vybrat s&ložku"
        Me.ButtonSlozka.UseVisualStyleBackColor = True
        '
        'LabelDvojtecka
        '
        Me.LabelDvojtecka.AutoSize = True
        Me.LabelDvojtecka.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelDvojtecka.Location = New System.Drawing.Point(227, 48)
        Me.LabelDvojtecka.Name = "LabelDvojtecka"
        Me.LabelDvojtecka.Size = New System.Drawing.Size(16, 24)
        Me.LabelDvojtecka.TabIndex = 20
        Me.LabelDvojtecka.Text = ":"
        '
        'ComboBoxMinuta
        '
        Me.ComboBoxMinuta.AllowDrop = True
        Me.ComboBoxMinuta.FormattingEnabled = True
        Me.ComboBoxMinuta.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxMinuta.Location = New System.Drawing.Point(245, 48)
        Me.ComboBoxMinuta.MaxLength = 2
        Me.ComboBoxMinuta.Name = "ComboBoxMinuta"
        Me.ComboBoxMinuta.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxMinuta.TabIndex = 11
        '
        'ComboBoxHodina
        '
        Me.ComboBoxHodina.FormattingEnabled = True
        Me.ComboBoxHodina.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxHodina.Location = New System.Drawing.Point(180, 48)
        Me.ComboBoxHodina.MaxLength = 2
        Me.ComboBoxHodina.Name = "ComboBoxHodina"
        Me.ComboBoxHodina.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxHodina.TabIndex = 10
        '
        'RadioButtonCasSitovy
        '
        Me.RadioButtonCasSitovy.AutoSize = True
        Me.RadioButtonCasSitovy.Location = New System.Drawing.Point(14, 80)
        Me.RadioButtonCasSitovy.Name = "RadioButtonCasSitovy"
        Me.RadioButtonCasSitovy.Size = New System.Drawing.Size(205, 24)
        Me.RadioButtonCasSitovy.TabIndex = 12
        Me.RadioButtonCasSitovy.TabStop = True
        Me.RadioButtonCasSitovy.Text = "časy brát ze &síťové složky"
        Me.RadioButtonCasSitovy.UseVisualStyleBackColor = True
        '
        'RadioButtonCasPevny
        '
        Me.RadioButtonCasPevny.AutoSize = True
        Me.RadioButtonCasPevny.Location = New System.Drawing.Point(14, 52)
        Me.RadioButtonCasPevny.Name = "RadioButtonCasPevny"
        Me.RadioButtonCasPevny.Size = New System.Drawing.Size(105, 24)
        Me.RadioButtonCasPevny.TabIndex = 9
        Me.RadioButtonCasPevny.TabStop = True
        Me.RadioButtonCasPevny.Text = "v daný &čas:"
        Me.RadioButtonCasPevny.UseVisualStyleBackColor = True
        '
        'ButtonUlozit
        '
        Me.ButtonUlozit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonUlozit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonUlozit.Location = New System.Drawing.Point(56, 542)
        Me.ButtonUlozit.Name = "ButtonUlozit"
        Me.ButtonUlozit.Size = New System.Drawing.Size(121, 36)
        Me.ButtonUlozit.TabIndex = 50
        Me.ButtonUlozit.Text = "&Uložit a zavřít"
        Me.ButtonUlozit.UseVisualStyleBackColor = False
        '
        'LabelUlozitOtaznik
        '
        Me.LabelUlozitOtaznik.AutoSize = True
        Me.LabelUlozitOtaznik.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelUlozitOtaznik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelUlozitOtaznik.Location = New System.Drawing.Point(169, 533)
        Me.LabelUlozitOtaznik.Name = "LabelUlozitOtaznik"
        Me.LabelUlozitOtaznik.Size = New System.Drawing.Size(26, 29)
        Me.LabelUlozitOtaznik.TabIndex = 18
        Me.LabelUlozitOtaznik.Text = "?"
        Me.LabelUlozitOtaznik.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.nvi"
        Me.OpenFileDialog1.Filter = "Jen AVP nastavení|*.nvi"
        Me.OpenFileDialog1.Title = "Výběr adresáře s nastavením času"
        '
        'ButtonZavrit
        '
        Me.ButtonZavrit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonZavrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonZavrit.Location = New System.Drawing.Point(222, 542)
        Me.ButtonZavrit.Name = "ButtonZavrit"
        Me.ButtonZavrit.Size = New System.Drawing.Size(121, 36)
        Me.ButtonZavrit.TabIndex = 51
        Me.ButtonZavrit.Text = "&Zavřít bez uložení"
        Me.ButtonZavrit.UseVisualStyleBackColor = False
        '
        'ButtonDalsiNastaveni
        '
        Me.ButtonDalsiNastaveni.BackColor = System.Drawing.Color.White
        Me.ButtonDalsiNastaveni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonDalsiNastaveni.Location = New System.Drawing.Point(117, 507)
        Me.ButtonDalsiNastaveni.Name = "ButtonDalsiNastaveni"
        Me.ButtonDalsiNastaveni.Size = New System.Drawing.Size(259, 23)
        Me.ButtonDalsiNastaveni.TabIndex = 15
        Me.ButtonDalsiNastaveni.Text = "Zobrazit &další možnosti nastavení >>>"
        Me.ButtonDalsiNastaveni.UseVisualStyleBackColor = False
        '
        'TimerPosuvSirkyOknaVelke
        '
        Me.TimerPosuvSirkyOknaVelke.Interval = 14
        '
        'TimerPosuvSirkyOknaMale
        '
        Me.TimerPosuvSirkyOknaMale.Interval = 14
        '
        'GroupBoxNastaveniDalsi
        '
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.GroupBoxDnyVtydnu)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.ButtonZobrazVyuzitiCPU)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.LabelSekundyPoPracDobe)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.GroupBox1)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label13)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.ComboBoxVarovaniPredemMinuty)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label12)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label11)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.ComboBoxVytizenostSekundy)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label10)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label9)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.ComboBoxVytizenostProcenta)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label3)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.Label8)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.CheckBoxVyuzitiCPU)
        Me.GroupBoxNastaveniDalsi.Controls.Add(Me.CheckBoxVypinatPocitac)
        Me.GroupBoxNastaveniDalsi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxNastaveniDalsi.Location = New System.Drawing.Point(397, 12)
        Me.GroupBoxNastaveniDalsi.Name = "GroupBoxNastaveniDalsi"
        Me.GroupBoxNastaveniDalsi.Size = New System.Drawing.Size(325, 404)
        Me.GroupBoxNastaveniDalsi.TabIndex = 4
        Me.GroupBoxNastaveniDalsi.TabStop = False
        Me.GroupBoxNastaveniDalsi.Text = "Další možnosti nastavení"
        Me.GroupBoxNastaveniDalsi.Visible = False
        '
        'GroupBoxDnyVtydnu
        '
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.LabelOtaznikDnu)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxRozlisovatJednDnyAnoNe)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ButtonVsechnyDnyStejne)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label20)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxNeMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxNeHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label19)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxSoMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxSoHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label18)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxPaMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxPaHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label17)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxCtMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxCtHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label16)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxStMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxStHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label15)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxUtMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxUtHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.Label14)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxPoMin)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.ComboBoxPoHod)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxNe)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxSo)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxPa)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxCt)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxSt)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxUt)
        Me.GroupBoxDnyVtydnu.Controls.Add(Me.CheckBoxPo)
        Me.GroupBoxDnyVtydnu.Location = New System.Drawing.Point(14, 31)
        Me.GroupBoxDnyVtydnu.Name = "GroupBoxDnyVtydnu"
        Me.GroupBoxDnyVtydnu.Size = New System.Drawing.Size(298, 367)
        Me.GroupBoxDnyVtydnu.TabIndex = 5
        Me.GroupBoxDnyVtydnu.TabStop = False
        Me.GroupBoxDnyVtydnu.Text = "Dny v týdnu"
        Me.GroupBoxDnyVtydnu.Visible = False
        '
        'LabelOtaznikDnu
        '
        Me.LabelOtaznikDnu.AutoSize = True
        Me.LabelOtaznikDnu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelOtaznikDnu.ForeColor = System.Drawing.Color.Red
        Me.LabelOtaznikDnu.Location = New System.Drawing.Point(245, 26)
        Me.LabelOtaznikDnu.Name = "LabelOtaznikDnu"
        Me.LabelOtaznikDnu.Size = New System.Drawing.Size(21, 24)
        Me.LabelOtaznikDnu.TabIndex = 42
        Me.LabelOtaznikDnu.Text = "?"
        Me.LabelOtaznikDnu.Visible = False
        '
        'CheckBoxRozlisovatJednDnyAnoNe
        '
        Me.CheckBoxRozlisovatJednDnyAnoNe.AutoSize = True
        Me.CheckBoxRozlisovatJednDnyAnoNe.Location = New System.Drawing.Point(53, 29)
        Me.CheckBoxRozlisovatJednDnyAnoNe.Name = "CheckBoxRozlisovatJednDnyAnoNe"
        Me.CheckBoxRozlisovatJednDnyAnoNe.Size = New System.Drawing.Size(200, 24)
        Me.CheckBoxRozlisovatJednDnyAnoNe.TabIndex = 0
        Me.CheckBoxRozlisovatJednDnyAnoNe.Text = "Rozlišovat jednotlivé dny"
        Me.CheckBoxRozlisovatJednDnyAnoNe.UseVisualStyleBackColor = True
        '
        'ButtonVsechnyDnyStejne
        '
        Me.ButtonVsechnyDnyStejne.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonVsechnyDnyStejne.Location = New System.Drawing.Point(75, 313)
        Me.ButtonVsechnyDnyStejne.Name = "ButtonVsechnyDnyStejne"
        Me.ButtonVsechnyDnyStejne.Size = New System.Drawing.Size(155, 43)
        Me.ButtonVsechnyDnyStejne.TabIndex = 22
        Me.ButtonVsechnyDnyStejne.Text = "Nastavit všem dnům stejný čas"
        Me.ButtonVsechnyDnyStejne.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(185, 269)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 24)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = ":"
        '
        'ComboBoxNeMin
        '
        Me.ComboBoxNeMin.AllowDrop = True
        Me.ComboBoxNeMin.FormattingEnabled = True
        Me.ComboBoxNeMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxNeMin.Location = New System.Drawing.Point(203, 269)
        Me.ComboBoxNeMin.MaxLength = 2
        Me.ComboBoxNeMin.Name = "ComboBoxNeMin"
        Me.ComboBoxNeMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxNeMin.TabIndex = 21
        '
        'ComboBoxNeHod
        '
        Me.ComboBoxNeHod.FormattingEnabled = True
        Me.ComboBoxNeHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxNeHod.Location = New System.Drawing.Point(138, 269)
        Me.ComboBoxNeHod.MaxLength = 2
        Me.ComboBoxNeHod.Name = "ComboBoxNeHod"
        Me.ComboBoxNeHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxNeHod.TabIndex = 20
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(185, 235)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 24)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = ":"
        '
        'ComboBoxSoMin
        '
        Me.ComboBoxSoMin.AllowDrop = True
        Me.ComboBoxSoMin.FormattingEnabled = True
        Me.ComboBoxSoMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxSoMin.Location = New System.Drawing.Point(203, 235)
        Me.ComboBoxSoMin.MaxLength = 2
        Me.ComboBoxSoMin.Name = "ComboBoxSoMin"
        Me.ComboBoxSoMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxSoMin.TabIndex = 18
        '
        'ComboBoxSoHod
        '
        Me.ComboBoxSoHod.FormattingEnabled = True
        Me.ComboBoxSoHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxSoHod.Location = New System.Drawing.Point(138, 235)
        Me.ComboBoxSoHod.MaxLength = 2
        Me.ComboBoxSoHod.Name = "ComboBoxSoHod"
        Me.ComboBoxSoHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxSoHod.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(185, 201)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 24)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = ":"
        '
        'ComboBoxPaMin
        '
        Me.ComboBoxPaMin.AllowDrop = True
        Me.ComboBoxPaMin.FormattingEnabled = True
        Me.ComboBoxPaMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxPaMin.Location = New System.Drawing.Point(203, 201)
        Me.ComboBoxPaMin.MaxLength = 2
        Me.ComboBoxPaMin.Name = "ComboBoxPaMin"
        Me.ComboBoxPaMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxPaMin.TabIndex = 15
        '
        'ComboBoxPaHod
        '
        Me.ComboBoxPaHod.FormattingEnabled = True
        Me.ComboBoxPaHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxPaHod.Location = New System.Drawing.Point(138, 201)
        Me.ComboBoxPaHod.MaxLength = 2
        Me.ComboBoxPaHod.Name = "ComboBoxPaHod"
        Me.ComboBoxPaHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxPaHod.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(185, 167)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 24)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = ":"
        '
        'ComboBoxCtMin
        '
        Me.ComboBoxCtMin.AllowDrop = True
        Me.ComboBoxCtMin.FormattingEnabled = True
        Me.ComboBoxCtMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxCtMin.Location = New System.Drawing.Point(203, 167)
        Me.ComboBoxCtMin.MaxLength = 2
        Me.ComboBoxCtMin.Name = "ComboBoxCtMin"
        Me.ComboBoxCtMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxCtMin.TabIndex = 12
        '
        'ComboBoxCtHod
        '
        Me.ComboBoxCtHod.FormattingEnabled = True
        Me.ComboBoxCtHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxCtHod.Location = New System.Drawing.Point(138, 167)
        Me.ComboBoxCtHod.MaxLength = 2
        Me.ComboBoxCtHod.Name = "ComboBoxCtHod"
        Me.ComboBoxCtHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxCtHod.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(185, 133)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 24)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = ":"
        '
        'ComboBoxStMin
        '
        Me.ComboBoxStMin.AllowDrop = True
        Me.ComboBoxStMin.FormattingEnabled = True
        Me.ComboBoxStMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxStMin.Location = New System.Drawing.Point(203, 133)
        Me.ComboBoxStMin.MaxLength = 2
        Me.ComboBoxStMin.Name = "ComboBoxStMin"
        Me.ComboBoxStMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxStMin.TabIndex = 9
        '
        'ComboBoxStHod
        '
        Me.ComboBoxStHod.FormattingEnabled = True
        Me.ComboBoxStHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxStHod.Location = New System.Drawing.Point(138, 133)
        Me.ComboBoxStHod.MaxLength = 2
        Me.ComboBoxStHod.Name = "ComboBoxStHod"
        Me.ComboBoxStHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxStHod.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(185, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 24)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = ":"
        '
        'ComboBoxUtMin
        '
        Me.ComboBoxUtMin.AllowDrop = True
        Me.ComboBoxUtMin.FormattingEnabled = True
        Me.ComboBoxUtMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxUtMin.Location = New System.Drawing.Point(203, 99)
        Me.ComboBoxUtMin.MaxLength = 2
        Me.ComboBoxUtMin.Name = "ComboBoxUtMin"
        Me.ComboBoxUtMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxUtMin.TabIndex = 6
        '
        'ComboBoxUtHod
        '
        Me.ComboBoxUtHod.FormattingEnabled = True
        Me.ComboBoxUtHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxUtHod.Location = New System.Drawing.Point(138, 99)
        Me.ComboBoxUtHod.MaxLength = 2
        Me.ComboBoxUtHod.Name = "ComboBoxUtHod"
        Me.ComboBoxUtHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxUtHod.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(185, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 24)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = ":"
        '
        'ComboBoxPoMin
        '
        Me.ComboBoxPoMin.AllowDrop = True
        Me.ComboBoxPoMin.FormattingEnabled = True
        Me.ComboBoxPoMin.Items.AddRange(New Object() {"00", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBoxPoMin.Location = New System.Drawing.Point(203, 65)
        Me.ComboBoxPoMin.MaxLength = 2
        Me.ComboBoxPoMin.Name = "ComboBoxPoMin"
        Me.ComboBoxPoMin.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxPoMin.TabIndex = 3
        '
        'ComboBoxPoHod
        '
        Me.ComboBoxPoHod.FormattingEnabled = True
        Me.ComboBoxPoHod.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxPoHod.Location = New System.Drawing.Point(138, 65)
        Me.ComboBoxPoHod.MaxLength = 2
        Me.ComboBoxPoHod.Name = "ComboBoxPoHod"
        Me.ComboBoxPoHod.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxPoHod.TabIndex = 2
        '
        'CheckBoxNe
        '
        Me.CheckBoxNe.AutoSize = True
        Me.CheckBoxNe.Checked = True
        Me.CheckBoxNe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNe.Location = New System.Drawing.Point(53, 271)
        Me.CheckBoxNe.Name = "CheckBoxNe"
        Me.CheckBoxNe.Size = New System.Drawing.Size(76, 24)
        Me.CheckBoxNe.TabIndex = 19
        Me.CheckBoxNe.Text = "neděle"
        Me.CheckBoxNe.UseVisualStyleBackColor = True
        '
        'CheckBoxSo
        '
        Me.CheckBoxSo.AutoSize = True
        Me.CheckBoxSo.Checked = True
        Me.CheckBoxSo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSo.Location = New System.Drawing.Point(53, 237)
        Me.CheckBoxSo.Name = "CheckBoxSo"
        Me.CheckBoxSo.Size = New System.Drawing.Size(77, 24)
        Me.CheckBoxSo.TabIndex = 16
        Me.CheckBoxSo.Text = "sobota"
        Me.CheckBoxSo.UseVisualStyleBackColor = True
        '
        'CheckBoxPa
        '
        Me.CheckBoxPa.AutoSize = True
        Me.CheckBoxPa.Checked = True
        Me.CheckBoxPa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPa.Location = New System.Drawing.Point(53, 203)
        Me.CheckBoxPa.Name = "CheckBoxPa"
        Me.CheckBoxPa.Size = New System.Drawing.Size(68, 24)
        Me.CheckBoxPa.TabIndex = 13
        Me.CheckBoxPa.Text = "pátek"
        Me.CheckBoxPa.UseVisualStyleBackColor = True
        '
        'CheckBoxCt
        '
        Me.CheckBoxCt.AutoSize = True
        Me.CheckBoxCt.Checked = True
        Me.CheckBoxCt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxCt.Location = New System.Drawing.Point(53, 169)
        Me.CheckBoxCt.Name = "CheckBoxCt"
        Me.CheckBoxCt.Size = New System.Drawing.Size(75, 24)
        Me.CheckBoxCt.TabIndex = 10
        Me.CheckBoxCt.Text = "čtvrtek"
        Me.CheckBoxCt.UseVisualStyleBackColor = True
        '
        'CheckBoxSt
        '
        Me.CheckBoxSt.AutoSize = True
        Me.CheckBoxSt.Checked = True
        Me.CheckBoxSt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSt.Location = New System.Drawing.Point(53, 135)
        Me.CheckBoxSt.Name = "CheckBoxSt"
        Me.CheckBoxSt.Size = New System.Drawing.Size(73, 24)
        Me.CheckBoxSt.TabIndex = 7
        Me.CheckBoxSt.Text = "středa"
        Me.CheckBoxSt.UseVisualStyleBackColor = True
        '
        'CheckBoxUt
        '
        Me.CheckBoxUt.AutoSize = True
        Me.CheckBoxUt.Checked = True
        Me.CheckBoxUt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxUt.Location = New System.Drawing.Point(53, 101)
        Me.CheckBoxUt.Name = "CheckBoxUt"
        Me.CheckBoxUt.Size = New System.Drawing.Size(63, 24)
        Me.CheckBoxUt.TabIndex = 4
        Me.CheckBoxUt.Text = "úterý"
        Me.CheckBoxUt.UseVisualStyleBackColor = True
        '
        'CheckBoxPo
        '
        Me.CheckBoxPo.AutoSize = True
        Me.CheckBoxPo.Checked = True
        Me.CheckBoxPo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPo.Location = New System.Drawing.Point(53, 67)
        Me.CheckBoxPo.Name = "CheckBoxPo"
        Me.CheckBoxPo.Size = New System.Drawing.Size(79, 24)
        Me.CheckBoxPo.TabIndex = 1
        Me.CheckBoxPo.Text = "pondělí"
        Me.CheckBoxPo.UseVisualStyleBackColor = True
        '
        'ButtonZobrazVyuzitiCPU
        '
        Me.ButtonZobrazVyuzitiCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonZobrazVyuzitiCPU.Location = New System.Drawing.Point(48, 207)
        Me.ButtonZobrazVyuzitiCPU.Name = "ButtonZobrazVyuzitiCPU"
        Me.ButtonZobrazVyuzitiCPU.Size = New System.Drawing.Size(235, 23)
        Me.ButtonZobrazVyuzitiCPU.TabIndex = 4
        Me.ButtonZobrazVyuzitiCPU.Text = "Z&obraz aktuální vytížení procesoru"
        Me.ButtonZobrazVyuzitiCPU.UseVisualStyleBackColor = True
        '
        'LabelSekundyPoPracDobe
        '
        Me.LabelSekundyPoPracDobe.AutoSize = True
        Me.LabelSekundyPoPracDobe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelSekundyPoPracDobe.Location = New System.Drawing.Point(101, 106)
        Me.LabelSekundyPoPracDobe.Name = "LabelSekundyPoPracDobe"
        Me.LabelSekundyPoPracDobe.Size = New System.Drawing.Size(118, 13)
        Me.LabelSekundyPoPracDobe.TabIndex = 12
        Me.LabelSekundyPoPracDobe.Text = "(10s po pracovní době)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonIgnorovatVypnutiDnes)
        Me.GroupBox1.Controls.Add(Me.LabelVypneDnesAnoNe)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 313)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 85)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'ButtonIgnorovatVypnutiDnes
        '
        Me.ButtonIgnorovatVypnutiDnes.Location = New System.Drawing.Point(15, 17)
        Me.ButtonIgnorovatVypnutiDnes.Name = "ButtonIgnorovatVypnutiDnes"
        Me.ButtonIgnorovatVypnutiDnes.Size = New System.Drawing.Size(227, 30)
        Me.ButtonIgnorovatVypnutiDnes.TabIndex = 6
        Me.ButtonIgnorovatVypnutiDnes.Text = "Dnes vypnutí PC &ignorovat"
        Me.ButtonIgnorovatVypnutiDnes.UseVisualStyleBackColor = True
        '
        'LabelVypneDnesAnoNe
        '
        Me.LabelVypneDnesAnoNe.AutoSize = True
        Me.LabelVypneDnesAnoNe.Location = New System.Drawing.Point(41, 52)
        Me.LabelVypneDnesAnoNe.Name = "LabelVypneDnesAnoNe"
        Me.LabelVypneDnesAnoNe.Size = New System.Drawing.Size(175, 20)
        Me.LabelVypneDnesAnoNe.TabIndex = 12
        Me.LabelVypneDnesAnoNe.Text = "(dnes se počítač vypne)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(153, 273)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "min. předem"
        '
        'ComboBoxVarovaniPredemMinuty
        '
        Me.ComboBoxVarovaniPredemMinuty.AllowDrop = True
        Me.ComboBoxVarovaniPredemMinuty.FormattingEnabled = True
        Me.ComboBoxVarovaniPredemMinuty.Items.AddRange(New Object() {"1", "5", "10", "15", "20", "25", "30", "45"})
        Me.ComboBoxVarovaniPredemMinuty.Location = New System.Drawing.Point(104, 270)
        Me.ComboBoxVarovaniPredemMinuty.MaxLength = 2
        Me.ComboBoxVarovaniPredemMinuty.Name = "ComboBoxVarovaniPredemMinuty"
        Me.ComboBoxVarovaniPredemMinuty.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxVarovaniPredemMinuty.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 247)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(254, 20)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "zobrazit varování před vypnutím PC"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(275, 177)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "s"
        '
        'ComboBoxVytizenostSekundy
        '
        Me.ComboBoxVytizenostSekundy.AllowDrop = True
        Me.ComboBoxVytizenostSekundy.FormattingEnabled = True
        Me.ComboBoxVytizenostSekundy.Items.AddRange(New Object() {"10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "70", "80", "90"})
        Me.ComboBoxVytizenostSekundy.Location = New System.Drawing.Point(232, 173)
        Me.ComboBoxVytizenostSekundy.MaxLength = 2
        Me.ComboBoxVytizenostSekundy.Name = "ComboBoxVytizenostSekundy"
        Me.ComboBoxVytizenostSekundy.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxVytizenostSekundy.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(36, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(184, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "doba měření využití CPU:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(274, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "%"
        '
        'ComboBoxVytizenostProcenta
        '
        Me.ComboBoxVytizenostProcenta.AllowDrop = True
        Me.ComboBoxVytizenostProcenta.FormattingEnabled = True
        Me.ComboBoxVytizenostProcenta.Items.AddRange(New Object() {"10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "95"})
        Me.ComboBoxVytizenostProcenta.Location = New System.Drawing.Point(232, 140)
        Me.ComboBoxVytizenostProcenta.MaxLength = 2
        Me.ComboBoxVytizenostProcenta.Name = "ComboBoxVytizenostProcenta"
        Me.ComboBoxVytizenostProcenta.Size = New System.Drawing.Size(43, 28)
        Me.ComboBoxVytizenostProcenta.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "menší vytíženost CPU jak:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(56, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(203, 20)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "menší vytíženosti procesoru"
        '
        'CheckBoxVyuzitiCPU
        '
        Me.CheckBoxVyuzitiCPU.AutoSize = True
        Me.CheckBoxVyuzitiCPU.Checked = True
        Me.CheckBoxVyuzitiCPU.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxVyuzitiCPU.Location = New System.Drawing.Point(40, 60)
        Me.CheckBoxVyuzitiCPU.Name = "CheckBoxVyuzitiCPU"
        Me.CheckBoxVyuzitiCPU.Size = New System.Drawing.Size(227, 24)
        Me.CheckBoxVyuzitiCPU.TabIndex = 1
        Me.CheckBoxVyuzitiCPU.Text = "vypnout &PC až po delší době"
        Me.CheckBoxVyuzitiCPU.UseVisualStyleBackColor = True
        '
        'CheckBoxVypinatPocitac
        '
        Me.CheckBoxVypinatPocitac.AutoSize = True
        Me.CheckBoxVypinatPocitac.Checked = True
        Me.CheckBoxVypinatPocitac.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxVypinatPocitac.Location = New System.Drawing.Point(40, 31)
        Me.CheckBoxVypinatPocitac.Name = "CheckBoxVypinatPocitac"
        Me.CheckBoxVypinatPocitac.Size = New System.Drawing.Size(248, 24)
        Me.CheckBoxVypinatPocitac.TabIndex = 0
        Me.CheckBoxVypinatPocitac.Text = "aktivní &funkce vypínání počítače"
        Me.CheckBoxVypinatPocitac.UseVisualStyleBackColor = True
        '
        'ButtonIndDny
        '
        Me.ButtonIndDny.BackColor = System.Drawing.Color.White
        Me.ButtonIndDny.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonIndDny.Location = New System.Drawing.Point(468, 422)
        Me.ButtonIndDny.Name = "ButtonIndDny"
        Me.ButtonIndDny.Size = New System.Drawing.Size(188, 23)
        Me.ButtonIndDny.TabIndex = 49
        Me.ButtonIndDny.Text = "Zobrazit &jednotlivé dny"
        Me.ButtonIndDny.UseVisualStyleBackColor = False
        '
        'LabelRozlisujemeDnyAnoNe
        '
        Me.LabelRozlisujemeDnyAnoNe.AutoSize = True
        Me.LabelRozlisujemeDnyAnoNe.Location = New System.Drawing.Point(490, 448)
        Me.LabelRozlisujemeDnyAnoNe.Name = "LabelRozlisujemeDnyAnoNe"
        Me.LabelRozlisujemeDnyAnoNe.Size = New System.Drawing.Size(140, 13)
        Me.LabelRozlisujemeDnyAnoNe.TabIndex = 52
        Me.LabelRozlisujemeDnyAnoNe.Text = "(rozlišování dnů VYPNUTO)"
        Me.LabelRozlisujemeDnyAnoNe.Visible = False
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.CheckFileExists = False
        Me.OpenFileDialog2.CheckPathExists = False
        Me.OpenFileDialog2.FileName = "PC.mdb"
        Me.OpenFileDialog2.Filter = "Jen  MDB db|*.mdb"
        Me.OpenFileDialog2.Title = "Výběr adresáře pro kopii db"
        '
        'LabelPozorNevypinam
        '
        Me.LabelPozorNevypinam.AutoSize = True
        Me.LabelPozorNevypinam.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelPozorNevypinam.ForeColor = System.Drawing.Color.Red
        Me.LabelPozorNevypinam.Location = New System.Drawing.Point(69, 287)
        Me.LabelPozorNevypinam.Name = "LabelPozorNevypinam"
        Me.LabelPozorNevypinam.Size = New System.Drawing.Size(261, 20)
        Me.LabelPozorNevypinam.TabIndex = 53
        Me.LabelPozorNevypinam.Text = "Funkce vypínání PC je vypnuta !"
        Me.LabelPozorNevypinam.Visible = False
        '
        'TimerBlikaOtaznik
        '
        Me.TimerBlikaOtaznik.Interval = 1000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(692, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "10.0.0.19"
        '
        'nastaveni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 590)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelPozorNevypinam)
        Me.Controls.Add(Me.LabelRozlisujemeDnyAnoNe)
        Me.Controls.Add(Me.ButtonIndDny)
        Me.Controls.Add(Me.ButtonDalsiNastaveni)
        Me.Controls.Add(Me.ButtonZavrit)
        Me.Controls.Add(Me.ButtonUlozit)
        Me.Controls.Add(Me.GroupBoxVypinac)
        Me.Controls.Add(Me.GroupBoxMena)
        Me.Controls.Add(Me.GroupBoxTypPC)
        Me.Controls.Add(Me.LabelUlozitOtaznik)
        Me.Controls.Add(Me.GroupBoxNastaveniDalsi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "nastaveni"
        Me.Text = "Nastavení"
        Me.GroupBoxTypPC.ResumeLayout(False)
        Me.GroupBoxTypPC.PerformLayout()
        Me.GroupBoxMena.ResumeLayout(False)
        Me.GroupBoxMena.PerformLayout()
        Me.GroupBoxVypinac.ResumeLayout(False)
        Me.GroupBoxVypinac.PerformLayout()
        Me.GroupBoxNastaveniDalsi.ResumeLayout(False)
        Me.GroupBoxNastaveniDalsi.PerformLayout()
        Me.GroupBoxDnyVtydnu.ResumeLayout(False)
        Me.GroupBoxDnyVtydnu.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
