<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRegistrace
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
        Me.LabelKlic = New System.Windows.Forms.Label()
        Me.Tklic = New System.Windows.Forms.TextBox()
        Me.ButtonRegistrovat = New System.Windows.Forms.Button()
        Me.Lzaregistrovano = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelKlic
        '
        Me.LabelKlic.AutoSize = True
        Me.LabelKlic.Location = New System.Drawing.Point(12, 15)
        Me.LabelKlic.Name = "LabelKlic"
        Me.LabelKlic.Size = New System.Drawing.Size(90, 13)
        Me.LabelKlic.TabIndex = 0
        Me.LabelKlic.Text = "Registrační klíč:"
        '
        'Tklic
        '
        Me.Tklic.Location = New System.Drawing.Point(12, 34)
        Me.Tklic.Name = "Tklic"
        Me.Tklic.Size = New System.Drawing.Size(560, 20)
        Me.Tklic.TabIndex = 1
        '
        'ButtonRegistrovat
        '
        Me.ButtonRegistrovat.Location = New System.Drawing.Point(472, 64)
        Me.ButtonRegistrovat.Name = "ButtonRegistrovat"
        Me.ButtonRegistrovat.Size = New System.Drawing.Size(100, 28)
        Me.ButtonRegistrovat.TabIndex = 2
        Me.ButtonRegistrovat.Text = "&Registrovat"
        Me.ButtonRegistrovat.UseVisualStyleBackColor = True
        '
        'Lzaregistrovano
        '
        Me.Lzaregistrovano.AutoSize = True
        Me.Lzaregistrovano.ForeColor = System.Drawing.Color.Green
        Me.Lzaregistrovano.Location = New System.Drawing.Point(12, 72)
        Me.Lzaregistrovano.Name = "Lzaregistrovano"
        Me.Lzaregistrovano.Size = New System.Drawing.Size(160, 13)
        Me.Lzaregistrovano.TabIndex = 3
        Me.Lzaregistrovano.Text = "Program je zaregistrován."
        Me.Lzaregistrovano.Visible = False
        '
        'FormRegistrace
        '
        Me.AcceptButton = Me.ButtonRegistrovat
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 104)
        Me.Controls.Add(Me.Lzaregistrovano)
        Me.Controls.Add(Me.ButtonRegistrovat)
        Me.Controls.Add(Me.Tklic)
        Me.Controls.Add(Me.LabelKlic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRegistrace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registrace"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelKlic As System.Windows.Forms.Label
    Friend WithEvents Tklic As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRegistrovat As System.Windows.Forms.Button
    Friend WithEvents Lzaregistrovano As System.Windows.Forms.Label
End Class
