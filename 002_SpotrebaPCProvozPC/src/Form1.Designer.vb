<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NabídkaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PřehledyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NastaveníToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KonecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistraceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistraceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StránkyOProgramuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerTick = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPoprve = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxSpotreba = New System.Windows.Forms.GroupBox()
        Me.LabelDenniUdaje = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelProvozCas = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Lnezaregistrovano = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBoxSpotreba.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NabídkaToolStripMenuItem, Me.RegistraceToolStripMenuItem, Me.StránkyOProgramuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(435, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NabídkaToolStripMenuItem
        '
        Me.NabídkaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PřehledyToolStripMenuItem, Me.NastaveníToolStripMenuItem, Me.KonecToolStripMenuItem})
        Me.NabídkaToolStripMenuItem.Name = "NabídkaToolStripMenuItem"
        Me.NabídkaToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.NabídkaToolStripMenuItem.Text = "&Nabídka"
        '
        'PřehledyToolStripMenuItem
        '
        Me.PřehledyToolStripMenuItem.Name = "PřehledyToolStripMenuItem"
        Me.PřehledyToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.PřehledyToolStripMenuItem.Text = "&Přehledy"
        '
        'NastaveníToolStripMenuItem
        '
        Me.NastaveníToolStripMenuItem.Name = "NastaveníToolStripMenuItem"
        Me.NastaveníToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.NastaveníToolStripMenuItem.Text = "&Nastavení"
        '
        'KonecToolStripMenuItem
        '
        Me.KonecToolStripMenuItem.Name = "KonecToolStripMenuItem"
        Me.KonecToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.KonecToolStripMenuItem.Text = "&Konec"
        '
        'RegistraceToolStripMenuItem
        '
        Me.RegistraceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistraceToolStripMenuItem1})
        Me.RegistraceToolStripMenuItem.Name = "RegistraceToolStripMenuItem"
        Me.RegistraceToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.RegistraceToolStripMenuItem.Text = "&Jiné"
        '
        'RegistraceToolStripMenuItem1
        '
        Me.RegistraceToolStripMenuItem1.Name = "RegistraceToolStripMenuItem1"
        Me.RegistraceToolStripMenuItem1.Size = New System.Drawing.Size(128, 22)
        Me.RegistraceToolStripMenuItem1.Text = "&Registrace"
        '
        'StránkyOProgramuToolStripMenuItem
        '
        Me.StránkyOProgramuToolStripMenuItem.Name = "StránkyOProgramuToolStripMenuItem"
        Me.StránkyOProgramuToolStripMenuItem.Size = New System.Drawing.Size(124, 20)
        Me.StránkyOProgramuToolStripMenuItem.Text = "&Stránky o programu"
        '
        'TimerTick
        '
        Me.TimerTick.Enabled = True
        Me.TimerTick.Interval = 20000
        '
        'TimerPoprve
        '
        Me.TimerPoprve.Interval = 1500
        '
        'GroupBoxSpotreba
        '
        Me.GroupBoxSpotreba.Controls.Add(Me.LabelDenniUdaje)
        Me.GroupBoxSpotreba.Controls.Add(Me.Label2)
        Me.GroupBoxSpotreba.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBoxSpotreba.Location = New System.Drawing.Point(61, 113)
        Me.GroupBoxSpotreba.Name = "GroupBoxSpotreba"
        Me.GroupBoxSpotreba.Size = New System.Drawing.Size(346, 100)
        Me.GroupBoxSpotreba.TabIndex = 13
        Me.GroupBoxSpotreba.TabStop = False
        Me.GroupBoxSpotreba.Text = "Orientační spotřeba:"
        '
        'LabelDenniUdaje
        '
        Me.LabelDenniUdaje.AutoSize = True
        Me.LabelDenniUdaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelDenniUdaje.Location = New System.Drawing.Point(76, 28)
        Me.LabelDenniUdaje.Name = "LabelDenniUdaje"
        Me.LabelDenniUdaje.Size = New System.Drawing.Size(154, 20)
        Me.LabelDenniUdaje.TabIndex = 10
        Me.LabelDenniUdaje.Text = "0kW     (0W)        0Kč"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "dnes:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Počítač je dnes v provozu: "
        '
        'LabelProvozCas
        '
        Me.LabelProvozCas.AutoSize = True
        Me.LabelProvozCas.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelProvozCas.Location = New System.Drawing.Point(225, 59)
        Me.LabelProvozCas.Name = "LabelProvozCas"
        Me.LabelProvozCas.Size = New System.Drawing.Size(109, 24)
        Me.LabelProvozCas.TabIndex = 12
        Me.LabelProvozCas.Text = "0hod. 0min."
        Me.LabelProvozCas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(360, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "(celkem)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.PC_jenPC2
        Me.PictureBox1.Location = New System.Drawing.Point(0, 180)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(91, 91)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.PC_jenHod
        Me.PictureBox2.Location = New System.Drawing.Point(307, 143)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'Lnezaregistrovano
        '
        Me.Lnezaregistrovano.AutoSize = True
        Me.Lnezaregistrovano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Lnezaregistrovano.ForeColor = System.Drawing.Color.Firebrick
        Me.Lnezaregistrovano.Location = New System.Drawing.Point(290, 24)
        Me.Lnezaregistrovano.Name = "Lnezaregistrovano"
        Me.Lnezaregistrovano.Size = New System.Drawing.Size(145, 13)
        Me.Lnezaregistrovano.TabIndex = 63
        Me.Lnezaregistrovano.Text = "NEZAREGISTROVANÁ VERZE"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 271)
        Me.Controls.Add(Me.Lnezaregistrovano)
        Me.Controls.Add(Me.GroupBoxSpotreba)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelProvozCas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(451, 309)
        Me.MinimumSize = New System.Drawing.Size(451, 309)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Spotřeba PC - Provoz PC"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxSpotreba.ResumeLayout(False)
        Me.GroupBoxSpotreba.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NabídkaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PřehledyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NastaveníToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KonecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerTick As Timer
    Friend WithEvents TimerPoprve As Timer
    Friend WithEvents GroupBoxSpotreba As GroupBox
    Friend WithEvents LabelDenniUdaje As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelProvozCas As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents StránkyOProgramuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Lnezaregistrovano As Label
    Friend WithEvents RegistraceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RegistraceToolStripMenuItem1 As ToolStripMenuItem
End Class
