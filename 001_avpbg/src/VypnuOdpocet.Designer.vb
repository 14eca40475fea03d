<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VypnuOdpocet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VypnuOdpocet))
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonOdlozit60m = New System.Windows.Forms.Button()
        Me.ButtonOdlozit30m = New System.Windows.Forms.Button()
        Me.ButtonOdlozit10m = New System.Windows.Forms.Button()
        Me.LabelZpravaVypnu = New System.Windows.Forms.Label()
        Me.LabelVysvetleniMinuty = New System.Windows.Forms.Label()
        Me.LabelVysvetleniNastaveni = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ButtonOK
        '
        Me.ButtonOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonOK.Location = New System.Drawing.Point(282, 118)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(45, 41)
        Me.ButtonOK.TabIndex = 9
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonOdlozit60m
        '
        Me.ButtonOdlozit60m.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonOdlozit60m.Location = New System.Drawing.Point(180, 118)
        Me.ButtonOdlozit60m.Name = "ButtonOdlozit60m"
        Me.ButtonOdlozit60m.Size = New System.Drawing.Size(78, 41)
        Me.ButtonOdlozit60m.TabIndex = 8
        Me.ButtonOdlozit60m.Text = "Odložit o 60min."
        Me.ButtonOdlozit60m.UseVisualStyleBackColor = True
        '
        'ButtonOdlozit30m
        '
        Me.ButtonOdlozit30m.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonOdlozit30m.Location = New System.Drawing.Point(96, 118)
        Me.ButtonOdlozit30m.Name = "ButtonOdlozit30m"
        Me.ButtonOdlozit30m.Size = New System.Drawing.Size(78, 41)
        Me.ButtonOdlozit30m.TabIndex = 7
        Me.ButtonOdlozit30m.Text = "Odložit o 30min."
        Me.ButtonOdlozit30m.UseVisualStyleBackColor = True
        '
        'ButtonOdlozit10m
        '
        Me.ButtonOdlozit10m.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonOdlozit10m.Location = New System.Drawing.Point(12, 118)
        Me.ButtonOdlozit10m.Name = "ButtonOdlozit10m"
        Me.ButtonOdlozit10m.Size = New System.Drawing.Size(78, 41)
        Me.ButtonOdlozit10m.TabIndex = 6
        Me.ButtonOdlozit10m.Text = "Odložit o 10min."
        Me.ButtonOdlozit10m.UseVisualStyleBackColor = True
        '
        'LabelZpravaVypnu
        '
        Me.LabelZpravaVypnu.AutoSize = True
        Me.LabelZpravaVypnu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelZpravaVypnu.Location = New System.Drawing.Point(78, 9)
        Me.LabelZpravaVypnu.Name = "LabelZpravaVypnu"
        Me.LabelZpravaVypnu.Size = New System.Drawing.Size(180, 24)
        Me.LabelZpravaVypnu.TabIndex = 5
        Me.LabelZpravaVypnu.Text = "Vypnu PC za: 0 min."
        '
        'LabelVysvetleniMinuty
        '
        Me.LabelVysvetleniMinuty.AutoSize = True
        Me.LabelVysvetleniMinuty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelVysvetleniMinuty.Location = New System.Drawing.Point(9, 54)
        Me.LabelVysvetleniMinuty.Name = "LabelVysvetleniMinuty"
        Me.LabelVysvetleniMinuty.Size = New System.Drawing.Size(336, 15)
        Me.LabelVysvetleniMinuty.TabIndex = 10
        Me.LabelVysvetleniMinuty.Text = "V nastavení máte starý čas, proto se počítač vypne za 60 min."
        '
        'LabelVysvetleniNastaveni
        '
        Me.LabelVysvetleniNastaveni.AutoSize = True
        Me.LabelVysvetleniNastaveni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelVysvetleniNastaveni.Location = New System.Drawing.Point(155, 71)
        Me.LabelVysvetleniNastaveni.Name = "LabelVysvetleniNastaveni"
        Me.LabelVysvetleniNastaveni.Size = New System.Drawing.Size(178, 15)
        Me.LabelVysvetleniNastaveni.TabIndex = 11
        Me.LabelVysvetleniNastaveni.Text = "V nastavení můžete čas změnit."
        '
        'VypnuOdpocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 171)
        Me.Controls.Add(Me.LabelVysvetleniNastaveni)
        Me.Controls.Add(Me.LabelVysvetleniMinuty)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonOdlozit60m)
        Me.Controls.Add(Me.ButtonOdlozit30m)
        Me.Controls.Add(Me.ButtonOdlozit10m)
        Me.Controls.Add(Me.LabelZpravaVypnu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VypnuOdpocet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vypnu PC"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonOdlozit60m As System.Windows.Forms.Button
    Friend WithEvents ButtonOdlozit30m As System.Windows.Forms.Button
    Friend WithEvents ButtonOdlozit10m As System.Windows.Forms.Button
    Friend WithEvents LabelZpravaVypnu As System.Windows.Forms.Label
    Friend WithEvents LabelVysvetleniMinuty As System.Windows.Forms.Label
    Friend WithEvents LabelVysvetleniNastaveni As System.Windows.Forms.Label
End Class
